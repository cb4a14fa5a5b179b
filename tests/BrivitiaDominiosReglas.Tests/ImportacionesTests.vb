Imports Brivitia.Dominios.Entidades
Imports Brivitia.Dominios.Reglas

''' <summary>
''' The accounts' import files of a tax type and municipality, read from fixed-width lines by the
''' entities and saved as the import screen saves them.
''' </summary>
<Collection("dominios")>
Public Class ImportacionesTests

    ''' <summary>
    ''' xUnit fills this parameter from a fixture, so asking for it makes the database ready before
    ''' any test of the class runs. The argument is not kept, because the tests reach the database
    ''' through BaseDominios's shared members.
    ''' </summary>
    Public Sub New(ByVal bd As BaseDominios)
    End Sub

    ''' <summary>
    ''' Builds one fixed-width field from valor's text. Numbers are padded on the left with zeros
    ''' and text on the right with spaces, so Campo(1200, 6, True) gives 001200 and Campo("DNI", 3)
    ''' gives DNI. Neither pad cuts a longer value, and such a value would shift every later field
    ''' of the line.
    ''' </summary>
    Private Shared Function Campo(ByVal valor As Object, ByVal ancho As Integer, Optional ByVal numero As Boolean = False) As String
        Dim texto As String = valor.ToString
        Return If(numero, texto.PadLeft(ancho, "0"c), texto.PadRight(ancho))
    End Function

    <Fact>
    Public Sub CuentasDeudasEInformeFechaSeImportanParaUnTipoYMunicipio()
        ' Fields of 10, 40, 3, 11, 30, 6, 3, 3, 4 and 25 characters make a 135-character line. The
        ' entity reads by position, so the asserts below check that the name, street and number
        ' came from the right offsets.
        Dim titular As String = Campo(7001, 10, True) & Campo("GOMEZ ANA", 40) & Campo("DNI", 3) & Campo(20111222, 11, True) & Campo("SAN MARTIN", 30) &
                                Campo(1200, 6, True) & Campo("", 3) & Campo("", 3) & Campo(2000, 4, True) & Campo("ROSARIO", 25)
        Dim cuenta As New Cuenta(titular, 1, 1) With {.Accion = "A", .Vigente = True, .Importa = True}
        Call New Cuentas().GrabarCuentas(New List(Of Cuenta) From {cuenta})

        ' Fields of 10, 8, 8, 12, 8 and 12 characters. The amounts are in cents, so 000000152550
        ' comes back as 1525.50 and 000000160000 as 1600, and the second date becomes
        ' Actualizacion2.
        Dim deuda As New Deuda(Campo(7001, 10, True) & "2024/001" & "20240310" & Campo(152550, 12, True) & "20240410" & Campo(160000, 12, True), 1, 1) With {.Accion = "A"}
        Call New Deudas().GrabarDeudas(New List(Of Deuda) From {deuda})

        ' Rows(0) fails by itself if the save wrote nothing, before any value is compared.
        Dim guardada As DataRow = BaseDominios.Consultar("SELECT * FROM Cuentas WHERE Cuenta = 7001").Rows(0)
        Assert.Equal("GOMEZ ANA", guardada("Nombre"))
        Assert.Equal("SAN MARTIN", guardada("Calle"))
        Assert.Equal(1200, CInt(guardada("Nro")))
        Dim periodo As DataRow = BaseDominios.Consultar("SELECT * FROM Deudas WHERE Cuenta = 7001").Rows(0)
        Assert.Equal("2024/001", periodo("Periodo"))
        Assert.Equal(1525.5D, CDec(periodo("Importe1")))
        Assert.Equal(1600D, CDec(periodo("Importe2")))
        Assert.Equal(#4/10/2024#, CDate(periodo("Actualizacion2")))

        ' The payments report writes the period paid: the amount, the date and the write-off.
        Dim informe As New Deuda(Campo(7001, 10, True) & "2024001" & Campo(160000, 12, True) & "20240502", 1, 1, False)
        ' The report names the period as 2024001, without the slash of the stored 2024/001, yet
        ' the update is expected on that stored row. Its 160000 cents become the 1600 collected,
        ' and 20240502 becomes the payment date.
        Call New Deudas().ActualizaInformeDeudas(New List(Of Deuda) From {informe})
        ' Read again, because the row taken before the update is a copy that does not see the
        ' change.
        periodo = BaseDominios.Consultar("SELECT * FROM Deudas WHERE Cuenta = 7001").Rows(0)
        Assert.Equal(#5/2/2024#, CDate(periodo("FechaPago")))
        Assert.Equal(1600D, CDec(periodo("ImporteCobrado")))
        Assert.True(CBool(periodo("DarDeBaja")))
    End Sub

End Class
