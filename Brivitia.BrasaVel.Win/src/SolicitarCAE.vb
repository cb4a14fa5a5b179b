''' <summary>
''' CAE request form that keeps the inherited behavior, optionally for a reparto number range, but
''' supplies VentasSIGA as its sales rules.
''' </summary>
Public Class SolicitarCAE
    Inherits Brivitia.Win.SolicitarCAE

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal NumeroReparto As Integer, ByVal NumeroRepartoHasta As Integer)
        MyBase.New(NumeroReparto, NumeroRepartoHasta)
    End Sub

    Protected Overrides Function GetReglaVentas() As Brivitia.Reglas.Ventas
        Return New Brivitia.BrasaVel.Reglas.VentasSIGA
    End Function


End Class
