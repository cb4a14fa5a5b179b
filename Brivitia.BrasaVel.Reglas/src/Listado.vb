' Builds the data for mass printing of documents. It passes the caller's filters to
' SqlServer.Listados and adds whether the company's fiscal category discriminates IVA. The
' category is looked up first through CategoriasFiscales, sharing this class's DataAccess. Then
' the connection is opened for the listing query and closed in Finally.
Option Explicit On
Option Strict On

Public Class Listado
    Inherits Base

#Region "Constructores"

    Public Sub New()
        MyBase.New()
        Me.NombreEntidad = "Listado"
        Me.da = New Brivitia.Datos.DataAccess
    End Sub

    ''' <summary>
    ''' Me.New sets NombreEntidad and creates a DataAccess, which is then replaced by the supplied
    ''' one.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As Datos.DataAccess)

        Me.New()
        Me.da = accesoDatos

    End Sub

#End Region

#Region "Metodos Generador"

    Public Function GetParaImpresionMasiva(ByVal idSucursal As Integer, ByVal fechaDesde As DateTime, ByVal fechaHasta As DateTime, ByVal impreso As Entidades.General.Impreso, ByVal TipoDocCliente As String, ByVal NroDocCliente As String, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Short, ByVal nroDesde As Long, ByVal nroHasta As Long, ByVal IdEstadoComprobante As String, ByVal GrabaLibro As String, ByVal AfectaCaja As String, ByVal TipoDocVendedor As String, ByVal NroDocVendedor As String, ByVal IdFormasPago As Integer, ByVal IdUsuario As String, ByVal NumeroReparto As Integer) As DataTable
        Try
            ' Runs before OpenConection. Its IvaDiscriminado value is slipped into the query
            ' arguments right after IdEstadoComprobante, so argument order must match
            ' SqlServer.Listados.
            Dim local As Brivitia.Entidades.CategoriaFiscal = New Brivitia.Reglas.CategoriasFiscales(da)._GetUno(Brivitia.Reglas.Publicos.CategoriaFiscalEmpresa)
            da.OpenConection()
            Dim sqlListados As New SqlServer.Listados(da)
            GetParaImpresionMasiva = sqlListados.GetParaImpresionMasiva(idSucursal, fechaDesde, fechaHasta, impreso, TipoDocCliente, NroDocCliente, idTipoComprobante, letra, centroEmisor, nroDesde, nroHasta, IdEstadoComprobante, local.IvaDiscriminado, GrabaLibro, AfectaCaja, TipoDocVendedor, NroDocVendedor, IdFormasPago, IdUsuario, NumeroReparto)
        Catch ex As Exception
            ' A plain Throw keeps the original stack trace.
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

#End Region

End Class
