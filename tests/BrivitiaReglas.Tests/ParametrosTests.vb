''' <summary>
''' Checks that a later SetValor under a differently cased name overwrites the earlier one, and that
''' any casing reads it back. A missing name gives the supplied default, or an empty string when no
''' default is given.
''' </summary>
<Collection("Base")>
Public Class ParametrosTests

    Public Sub New(ByVal bd As BaseDeDatos)
    End Sub

    <Fact>
    Public Sub UnParametroGrabadoSeLeeYUnoQueFaltaDaSuValorPorDefecto()
        Dim parametros As New Parametros()
        parametros.SetValor("UltimoPeriodo", "202401")
        parametros.SetValor("ULTIMOPERIODO", "202402")
        Assert.Equal("202402", New Parametros().GetValor("ultimoperiodo"))
        Assert.Equal("7", parametros.GetValorPD("NoExiste", "7"))
        Assert.Equal("", parametros.GetValor("NoExiste"))
        Assert.Equal("Empresa", Publicos.NombreEmpresa)
    End Sub

End Class
