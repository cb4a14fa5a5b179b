Imports Brivitia.Ayudantes

Public Class CriptografiaTests

    <Fact>
    Public Sub EncriptarYDesencriptarDevuelvenElTextoOriginal()
        Dim c As New Criptografia()
        Dim cifrado = c.Encriptar("clave del usuario ñandú")
        ' The plain text has non-ASCII letters (ñ, ú), so the round trip also checks that the text
        ' encoding keeps them.
        Assert.NotEqual("clave del usuario ñandú", cifrado)
        Assert.Equal("clave del usuario ñandú", c.Desencriptar(cifrado))
    End Sub

    <Fact>
    Public Sub EncriptarUsaUnVectorNuevoCadaVez()
        Dim c As New Criptografia()
        ' Two encryptions of the same text with the same object must differ. A fixed vector would
        ' make both results equal and fail this test.
        Assert.NotEqual(c.Encriptar("secreto"), c.Encriptar("secreto"))
    End Sub

    <Theory>
    <InlineData("corta")>
    <InlineData("una clave de mas de treinta y dos caracteres de largo")>
    Public Sub Cifrado128BitVuelveAlTextoConClavesCortasYLargas(clave As String)
        Dim c As New Criptografia()
        Dim cifrado = c.EncryptString128Bit("Servidor=central;Base=club", clave)
        Assert.NotEqual("Servidor=central;Base=club", cifrado)
        Assert.Equal("Servidor=central;Base=club", c.DecryptString128Bit(cifrado, clave))
    End Sub

    <Fact>
    Public Sub Cifrado128BitConOtraClaveNoDevuelveElTexto()
        Dim c As New Criptografia()
        Dim cifrado = c.EncryptString128Bit("texto reservado", "clave uno")
        ' A wrong key must end in a CryptographicException rather than in some other text coming
        ' back.
        Assert.Throws(Of System.Security.Cryptography.CryptographicException)(Function() c.DecryptString128Bit(cifrado, "clave dos"))
    End Sub

End Class
