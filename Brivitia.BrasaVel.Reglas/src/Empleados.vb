' Extends the base employee rules with a lookup that loads each row of the client's salespeople
' query into an Empleado through the inherited CargarUno.
Imports Brivitia.Reglas
Imports Brivitia.Entidades

Public Class Empleados
    Inherits Brivitia.Reglas.Empleados

    Public Function GetVendedoresDelCliente(idCliente As Long) As List(Of Empleado)
        Dim empleados As New List(Of Empleado)
        For Each dr As DataRow In New BrasaVel.SqlServer.Empleados(da).GetVendedoresDelCliente(idCliente).Rows
            Dim e As New Empleado
            Me.CargarUno(e, dr)
            empleados.Add(e)
        Next
        Return empleados
    End Function
End Class
