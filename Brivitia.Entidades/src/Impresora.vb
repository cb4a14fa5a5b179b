''' <summary>
''' A printer (fiscal or not) of a branch and PC, with the issuing point it prints on.
''' </summary>
<Serializable()>
Public Class Impresora
    Inherits Entidad

    Public Property IdImpresora As Integer
    Public Property IdSucursal As Integer
    Public Property NombrePC As String
    Public Property IdTipoComprobante As String
    Public Property CentroEmisor As Short
End Class
