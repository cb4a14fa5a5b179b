Imports Brivitia.Reglas

''' <summary>
''' Rules over current-account payments. The query work is done by the SqlServer layer on the
''' same DataAccess.
''' </summary>
Public Class CuentasCorrientesPagos
    Inherits Base

    Public Sub New()
        MyBase.New()

        Me.NombreEntidad = "CuentasCorrientesPagos"
        da = New Datos.DataAccess
    End Sub

    Public Sub New(ByVal accesoDatos As Datos.DataAccess)
        MyBase.New()

        Me.NombreEntidad = "CuentasCorrientesPagos"
        da = accesoDatos
    End Sub

    ''' <summary>
    ''' A Nothing tipo is passed on unchanged to the data layer.
    ''' </summary>
    Public Function GetPagos(Periodo As Integer, tipo As Entidades.Liquidacion.TipoLiquidacion?) As DataTable
        Dim lCta As New SqlServer.CuentasCorrientesPagos(Me.da)
        Dim tabla As DataTable = lCta.GetPagos(Periodo, tipo)

        Return tabla
    End Function
    Public Function GetPagosInversionistas(Periodo As Integer) As DataTable
        Dim lCta As New SqlServer.CuentasCorrientesPagos(Me.da)
        Dim tabla As DataTable = lCta.GetPagosInversionistas(Periodo)

        Return tabla
    End Function
End Class
