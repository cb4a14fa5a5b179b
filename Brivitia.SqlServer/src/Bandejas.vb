Imports Brivitia.Datos

''' <summary>
''' SQL de la tabla Bandejas.
''' </summary>
Public Class Bandejas
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>Las bandejas de un medio (CORREO, ...).</summary>
    Public Function Bandejas_GPorTipo(ByVal tipoBandeja As String) As DataTable
        Return Consultar(_da, "SELECT B.IdBandeja, B.RutaBandeja, B.TipoBandeja FROM Bandejas B WHERE B.TipoBandeja = @tipo ORDER BY B.IdBandeja",
                         "@tipo", tipoBandeja)
    End Function

End Class
