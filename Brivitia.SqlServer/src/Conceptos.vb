Imports Brivitia.Datos

''' <summary>
''' SQL de los conceptos de gasto (tabla Conceptos).
''' </summary>
Public Class Conceptos
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Public Function Conceptos_G1(ByVal idConcepto As Integer) As DataTable
        Return Consultar(_da, "SELECT IdConcepto, NombreConcepto, IdRubroConcepto, ImprimeProveedor, ImprimeDetalleComprobante FROM Conceptos WHERE IdConcepto = @id", "@id", idConcepto)
    End Function

End Class
