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

    ''' <summary>
    ''' The audit copies of tabla saved from the day desde to the day hasta, of one operation (A, B, M or E, as
    ''' Insertar stores it) or of all when operacion is empty; each row's copies follow each other, oldest first
    ''' (ordered by the key column clave, then by date). The first column, Modificado, is blank: the report marks it.
    ''' </summary>
    Public Function GetPorFechas(ByVal tabla As String, ByVal clave As String, ByVal desde As Date, ByVal hasta As Date, ByVal operacion As String) As DataTable
        Dim sql As String = "SELECT ' ' AS Modificado, A.* FROM Auditoria" & tabla & " A WHERE A.FechaAuditoria >= @desde AND A.FechaAuditoria < @hasta"
        Dim pares As New List(Of Object) From {"@desde", desde.Date, "@hasta", hasta.Date.AddDays(1)}
        If Not String.IsNullOrEmpty(operacion) Then
            sql &= " AND A.OperacionAuditoria = @operacion"
            pares.AddRange({"@operacion", operacion})
        End If
        Return EjecutaConConexion(Function() Brivitia.SqlServer.ConsultarConParametros(da, sql & " ORDER BY A." & clave & ", A.FechaAuditoria", pares.ToArray()))
    End Function

End Class
