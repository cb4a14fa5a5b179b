''' <summary>
''' A line of expense of a settlement period, distributed to boats.
''' </summary>
<Serializable()>
Public Class LiquidacionDetalle
    Inherits Entidad

    Public Property PeriodoLiquidacion As Integer
    Public Property IdItem As Integer
    Public Property IdConcepto As Integer
    Public Property NombreConcepto As String
    Public Property IdRubroConcepto As Integer
    Public Property NombreRubroConcepto As String
    Public Property IdProveedor As Long
    Public Property NombreProveedor As String
    Public Property ImprimeProveedor As Boolean
    ''' <summary>
    ''' ImporteConcepto and ImporteDistribuido are separate Decimals, and nothing in this class ties
    ''' one to the other or computes either.
    ''' </summary>
    Public Property ImporteConcepto As Decimal
    Public Property ImporteDistribuido As Decimal
    Public Property IdSector As Integer
    Public Property IdEmbarcacion As Long

    ''' <summary>
    ''' Columnas lists all thirteen properties in the same order, so each member's implicit value is
    ''' its position: PeriodoLiquidacion is 0 and IdEmbarcacion is 12.
    ''' </summary>
    Public Enum Columnas
        PeriodoLiquidacion
        IdItem
        IdConcepto
        NombreConcepto
        IdRubroConcepto
        NombreRubroConcepto
        IdProveedor
        NombreProveedor
        ImprimeProveedor
        ImporteConcepto
        ImporteDistribuido
        IdSector
        IdEmbarcacion
    End Enum
End Class
