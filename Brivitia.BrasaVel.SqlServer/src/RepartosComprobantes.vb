Imports Brivitia.Datos

''' <summary>
''' SQL of RepartosComprobantes: the sales documents each delivery (reparto) carries, with their CAE
''' and the document that cancelled them.
''' </summary>
Public Class RepartosComprobantes
    Inherits Comunes

    Private Const ClaveComprobante As String =
        " WHERE IdSucursal = @sucursal AND IdTipoComprobante = @tipo AND LetraComprobante = @letra AND CentroEmisor = @centro AND NumeroComprobante = @numero"

    Public Sub New(ByVal da As DataAccess)
        ' The DataAccess passed here is the one both updates run on.
        MyBase.New(da)
    End Sub

    ''' <summary>Points the delivery's row of a document at the document that replaces it, with its CAE.</summary>
    Public Sub RepartosComprobantes_UComprobante(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Integer, ByVal numero As Long,
                                                 ByVal idTipoComprobanteNuevo As String, ByVal letraNueva As String, ByVal centroEmisorNuevo As Integer, ByVal numeroNuevo As Long,
                                                 ByVal cae As String, ByVal caeVencimiento As Date?)
        ' The key columns are changed by the same statement that finds the row by its old key.
        ' Afterwards the row matches only the new document, and a second call with the old key
        ' matches no row. CObj makes the If typed Object, so a missing date goes in as Nothing
        ' instead of a default Date.
        EjecutarConParametros(_da, "UPDATE RepartosComprobantes SET IdTipoComprobante = @tipoNuevo, LetraComprobante = @letraNueva, CentroEmisor = @centroNuevo," &
                              " NumeroComprobante = @numeroNuevo, CAE = @cae, CAEVencimiento = @caeVto" & ClaveComprobante,
                              "@tipoNuevo", idTipoComprobanteNuevo, "@letraNueva", letraNueva, "@centroNuevo", centroEmisorNuevo, "@numeroNuevo", numeroNuevo,
                              "@cae", cae, "@caeVto", If(caeVencimiento.HasValue, CObj(caeVencimiento.Value), Nothing),
                              "@sucursal", idSucursal, "@tipo", idTipoComprobante, "@letra", letra, "@centro", centroEmisor, "@numero", numero)
    End Sub

    ''' <summary>Marks the delivery's row of a document as cancelled by another document.</summary>
    Public Sub RepartosComprobantes_UAnulado(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Integer, ByVal numero As Long,
                                             ByVal idTipoComprobanteAnula As String, ByVal letraAnula As String, ByVal centroEmisorAnula As Integer, ByVal numeroAnula As Long)
        ' Only the four Anula columns change, while the key and CAE stay, so the row still belongs
        ' to the original document and points to the one that cancelled it.
        EjecutarConParametros(_da, "UPDATE RepartosComprobantes SET IdTipoComprobanteAnula = @tipoAnula, LetraAnula = @letraAnula, CentroEmisorAnula = @centroAnula," &
                              " NumeroComprobanteAnula = @numeroAnula" & ClaveComprobante,
                              "@tipoAnula", idTipoComprobanteAnula, "@letraAnula", letraAnula, "@centroAnula", centroEmisorAnula, "@numeroAnula", numeroAnula,
                              "@sucursal", idSucursal, "@tipo", idTipoComprobante, "@letra", letra, "@centro", centroEmisor, "@numero", numero)
    End Sub

End Class
