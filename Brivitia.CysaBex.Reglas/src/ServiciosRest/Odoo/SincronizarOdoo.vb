' Downloads partner and product lists from a REST service and hands each list, sorted by name, to
' a Clientes or Embarcaciones importer. SincronizarAutomaticamente runs the partner download and
' then the product download. Both go through [Get], which uses the base URL and token read in the
' constructor. Progress reaches callers only through events: [Get] raises the start event and the
' download stage events itself. The importers' stage, progress and error events are re-raised
' through the WithEvents handlers. Each download method raises the finish event after its import
' returns.
Option Strict On
Option Explicit On

Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Web.Script.Serialization
Imports Brivitia.Entidades.Extensiones
Imports Brivitia.CysaBex.Entidades.JSonEntidades
Imports Brivitia.CysaBex.Entidades.JSonEntidades.Odoo

Namespace ServiciosRest.Odoo

    Public Class SincronizarOdoo

#Region "Eventos"
        Public Event ComienzaImportarDesdeOdoo As EventHandler(Of ImportarDesdeOdooEventArgs)
        Protected Overridable Sub OnComienzaImportarDesdeOdoo(ByVal e As ImportarDesdeOdooEventArgs)
            RaiseEvent ComienzaImportarDesdeOdoo(Me, e)
        End Sub

        Public Event FinalizaImportarDesdeOdoo As EventHandler(Of ImportarDesdeOdooEventArgs)
        Protected Overridable Sub OnFinalizaImportarDesdeOdoo(ByVal e As ImportarDesdeOdooEventArgs)
            RaiseEvent FinalizaImportarDesdeOdoo(Me, e)
        End Sub

        Public Event ComienzaEtapaImportarDesdeOdoo As EventHandler(Of AvanceDesdeOdooEventArgs)
        Protected Overridable Sub OnComienzaEtapaImportarDesdeOdoo(ByVal e As AvanceDesdeOdooEventArgs)
            RaiseEvent ComienzaEtapaImportarDesdeOdoo(Me, e)
        End Sub

        Public Event FinalizaEtapaImportarDesdeOdoo As EventHandler(Of AvanceDesdeOdooEventArgs)
        Protected Overridable Sub OnFinalizaEtapaImportarDesdeOdoo(ByVal e As AvanceDesdeOdooEventArgs)
            RaiseEvent FinalizaEtapaImportarDesdeOdoo(Me, e)
        End Sub

        Public Event AvanceImportarDesdeOdoo As EventHandler(Of AvanceDesdeOdooEventArgs)
        Protected Overridable Sub OnAvanceImportarDesdeOdoo(ByVal e As AvanceDesdeOdooEventArgs)
            RaiseEvent AvanceImportarDesdeOdoo(Me, e)
        End Sub

        Public Event ErrorImportarDesdeOdoo As EventHandler(Of ErrorImportarDesdeOdooEventArgs)
        Protected Overridable Sub OnErrorImportarDesdeOdoo(ByVal e As ErrorImportarDesdeOdooEventArgs)
            RaiseEvent ErrorImportarDesdeOdoo(Me, e)
        End Sub

        ''' <summary>
        ''' One handler serves both importers, so a stage start from either is forwarded with the
        ''' same arguments, but with this object as sender instead of the importer.
        ''' </summary>
        Private Sub _rClientes_ComienzaEtapaImportarDesdeOdoo(ByVal sender As Object, ByVal e As AvanceDesdeOdooEventArgs) Handles _rClientes.ComienzaEtapaImportarDesdeOdoo, _rEmbarcaciones.ComienzaEtapaImportarDesdeOdoo
            OnComienzaEtapaImportarDesdeOdoo(e)
        End Sub

        Private Sub _rClientes_FinalizaEtapaImportarDesdeOdoo(ByVal sender As Object, ByVal e As AvanceDesdeOdooEventArgs) Handles _rClientes.FinalizaEtapaImportarDesdeOdoo, _rEmbarcaciones.FinalizaEtapaImportarDesdeOdoo
            OnFinalizaEtapaImportarDesdeOdoo(e)
        End Sub

        Private Sub _rClientes_AvanceImportarDesdeOdoo(ByVal sender As Object, ByVal e As AvanceDesdeOdooEventArgs) Handles _rClientes.AvanceImportarDesdeOdoo, _rEmbarcaciones.AvanceImportarDesdeOdoo
            OnAvanceImportarDesdeOdoo(e)
        End Sub

        Private Sub _rClientes_ErrorImportarDesdeOdoo(ByVal sender As Object, ByVal e As ErrorImportarDesdeOdooEventArgs) Handles _rClientes.ErrorImportarDesdeOdoo, _rEmbarcaciones.ErrorImportarDesdeOdoo
            OnErrorImportarDesdeOdoo(e)
        End Sub
#End Region

#Region "Atributos de la clase"
        ''' <summary>
        ''' Each download assigns a new instance here. Assigning a WithEvents field moves the
        ''' Handles wiring to the new object, so events from a previous importer stop being
        ''' forwarded.
        ''' </summary>
        Dim WithEvents _rClientes As Clientes
        Dim WithEvents _rEmbarcaciones As Embarcaciones
        Dim _serializer As JavaScriptSerializer
        Dim _token As String
        Dim _baseUri As String
#End Region

#Region "Propiedades"
        Public Property BaseUri As String
            Get
                Return _baseUri
            End Get
            Private Set(value As String)
                _baseUri = value
            End Set
        End Property
#End Region

#Region "Constructor"
        Public Sub New()
            ' The URL and token are copied once per instance, so every request made by this object
            ' uses the values current at construction.
            BaseUri = Publicos.CysabexSincroOdooTokenBaseURL
            _token = Publicos.CysabexSincroOdooToken
            _serializer = New JavaScriptSerializer()
            ' Raises the serializer's JSON length limit tenfold, from the default 2,097,152
            ' characters to 20,971,520, so large lists deserialize instead of throwing on size.
            _serializer.MaxJsonLength = _serializer.MaxJsonLength * 10
        End Sub
#End Region

#Region "Métodos"
        ''' <summary>
        ''' The partner download runs before the product download. An exception in the first stops
        ''' the second from running.
        ''' </summary>
        Public Sub SincronizarAutomaticamente(reenviarTodo As Boolean, sincronizaClientes As Boolean, sincronizaEmbarcaciones As Boolean)
            If sincronizaClientes Then
                DescargarClientes()
            End If
            If sincronizaEmbarcaciones Then
                DescargarEmbarcaciones()
            End If
        End Sub

        Private Sub DescargarEmbarcaciones()
            Dim res As ResultOdoo = [Get](OdooEndpoints.products, _token)
            ' Checks the status code carried inside the deserialized body. An HTTP failure status
            ' never reaches this check, because OpenRead throws a WebException for it first.
            If res.code <> 200 Then
                Throw New Exception(res.message)
            End If
            _rEmbarcaciones = New Embarcaciones
            ' OrderBy is deferred, so the sorting happens while the importer enumerates the list.
            _rEmbarcaciones.ImportarDesdeOdoo(res.data.products.OrderBy(Function(p) p.nombre))
            ' The finish count is the number of products in the reply, not a count of records the
            ' importer actually stored.
            OnFinalizaImportarDesdeOdoo(New ImportarDesdeOdooEventArgs(OdooEndpoints.products, OdooMetodos.GET, "Finalizado", res.data.products.CountSecure()))
        End Sub

        Private Sub DescargarClientes()
            Dim res As ResultOdoo = [Get](OdooEndpoints.partners, _token)
            If res.code <> 200 Then
                Throw New Exception(res.message)
            End If
            _rClientes = New Clientes
            _rClientes.ImportarDesdeOdoo(res.data.partners.OrderBy(Function(p) p.nombre))
            OnFinalizaImportarDesdeOdoo(New ImportarDesdeOdooEventArgs(OdooEndpoints.partners, OdooMetodos.GET, "Finalizado", res.data.partners.CountSecure()))
        End Sub

        ''' <summary>
        ''' Reads the whole response as UTF-8 and deserializes it into ResultOdoo. It raises, in
        ''' order: the import start event with count 0, the "Descargando" stage start, and the "Fin
        ''' Descarga" stage end. The stage end fires only after deserialization succeeds.
        ''' </summary>
        Private Function [Get](endpoint As OdooEndpoints, token As String) As ResultOdoo
            Using webClient As New WebClient()
                Try
                    OnComienzaImportarDesdeOdoo(New ImportarDesdeOdooEventArgs(endpoint, OdooMetodos.GET, "Iniciando", 0))
                    ' Setting Query this way means the token always travels in the query string,
                    ' as "{BaseUri}/partners?token=…" for the clients endpoint.
                    Dim uri As Uri = (New UriBuilder($"{BaseUri}/{endpoint}") With {.Query = $"token={token}"}).Uri
                    OnComienzaEtapaImportarDesdeOdoo(New AvanceDesdeOdooEventArgs(endpoint, OdooMetodos.GET, "Descargando", 0, 0, 0, 0, "Obteniendo"))
                    ' A non-success HTTP status makes OpenRead throw a WebException, which the
                    ' Catch block below handles.
                    Using stream As Stream = webClient.OpenRead(uri)
                        Using sr As StreamReader = New StreamReader(stream, New UTF8Encoding)
                            Dim content As String = sr.ReadToEnd()
                            Dim o As ResultOdoo = _serializer.Deserialize(Of ResultOdoo)(content)
                            ' Both endpoints share the ResultOdoo shape, so adding the two list
                            ' counts yields one figure whichever list the endpoint filled. For
                            ' example, 120 partners and an empty product list report 120.
                            OnFinalizaEtapaImportarDesdeOdoo(New AvanceDesdeOdooEventArgs(endpoint, OdooMetodos.GET, "Fin Descarga", o.data.partners.CountSecure() + o.data.products.CountSecure(), 0, 0, 0, "Obteniendo"))
                            Return o
                        End Using
                    End Using
                Catch ex As WebException
                    ' Only a 404 response becomes an exception with a readable message, keeping
                    ' the WebException as its inner exception. Any other status, a timeout, or a
                    ' failure with no response is rethrown as is.
                    If ex.Response IsNot Nothing AndAlso TypeOf ex.Response Is HttpWebResponse AndAlso CType(ex.Response, HttpWebResponse).StatusCode = HttpStatusCode.NotFound Then
                        Throw New Exception("No se han encontrado pedidos en la Web.", ex)
                    End If
                    Throw ex
                End Try
            End Using
        End Function
#End Region

    End Class

End Namespace
