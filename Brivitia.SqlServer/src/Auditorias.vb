Imports Brivitia.Datos

''' <summary>
''' Audit copies of a table's rows: Auditoria&lt;tabla&gt; holds the operation, when and by whom,
''' then the columns of &lt;tabla&gt; in the same order.
''' </summary>
Public Class Auditorias
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>Copies the rows of tabla that meet condicion, as they are now, into its audit table.</summary>
    Public Sub Auditorias_I(ByVal tabla As String, ByVal operacion As String, ByVal usuario As String, ByVal condicion As String)
        Ejecutar(_da, "INSERT INTO Auditoria" & tabla & " SELECT @operacion, @fecha, @usuario, T.* FROM " & tabla & " T WHERE " & condicion,
                 "@operacion", operacion, "@fecha", DateTime.Now, "@usuario", usuario)
    End Sub

    ''' <summary>The latest audit copy of the rows of tabla that meet condicion.</summary>
    Public Function Auditorias_G1(ByVal tabla As String, ByVal condicion As String) As DataTable
        Return GetDataTable("SELECT TOP 1 * FROM Auditoria" & tabla & " WHERE " & condicion & " ORDER BY FechaAuditoria DESC")
    End Function

End Class
