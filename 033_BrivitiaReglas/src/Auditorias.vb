Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' Audit trail of a table's rows: each call copies the rows as they are now, with the operation,
''' the date and the user, into Auditoria&lt;tabla&gt;.
''' </summary>
Public Class Auditorias
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.NombreEntidad = "Auditorias"
        Me.da = accesoDatos
    End Sub

    ''' <summary>
    ''' Runs on the caller's connection and transaction, so the copy is kept or undone together with
    ''' the change it records.
    ''' </summary>
    Public Sub Insertar(ByVal tabla As String, ByVal operacion As OperacionesAuditorias, ByVal usuario As String, ByVal condicion As String, ByVal conTransaccion As Boolean)
        Dim sq As New Brivitia.SqlServer.Auditorias(da)
        If conTransaccion Then
            sq.Auditorias_I(tabla, operacion.ToString().Substring(0, 1), usuario, condicion)
        Else
            EjecutaConTransaccion(Sub() sq.Auditorias_I(tabla, operacion.ToString().Substring(0, 1), usuario, condicion))
        End If
    End Sub

    ''' <summary>The latest audit copy of the rows of tabla that meet condicion (no rows when there is none).</summary>
    Public Function GetUno(ByVal tabla As String, ByVal condicion As String) As DataTable
        Return New Brivitia.SqlServer.Auditorias(da).Auditorias_G1(tabla, condicion)
    End Function

End Class
