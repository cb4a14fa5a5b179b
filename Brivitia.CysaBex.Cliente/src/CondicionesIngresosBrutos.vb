Imports Brivitia.CysaBex.Entidades

''' <summary>
''' Gross-income-tax conditions. Forwards every call to the rules of the same name.
''' </summary>
Public Class CondicionesIngresosBrutos
    Inherits BaseClienteReglas(Of CysaBex.Reglas.CondicionesIngresosBrutos)

    Public Function GetUno(ByVal idCondicionIngresosBrutos As Short) As CondicionIngBrutos
        Return _reglas.GetUno(idCondicionIngresosBrutos)
    End Function

    Public Function GetCodigoMaximo() As Integer
        Return _reglas.GetCodigoMaximo()
    End Function

End Class
