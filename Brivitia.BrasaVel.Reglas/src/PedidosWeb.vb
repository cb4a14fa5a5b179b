Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Runtime.Serialization.Json
Imports Brivitia.BrasaVel.Entidades

Public Class PedidosWeb
    Public Sub GetPedidosAsync(uri As Uri, callback As Action(Of List(Of PedidoWeb)))
        ' Obtiene todas las respuestas que no estén asociadas a un pedido ERP
        Dim webClient As New WebClient()
        AddHandler webClient.OpenReadCompleted, _
            Sub(sender, e)
                webClient.Dispose()
                If (callback Is Nothing) Then
                    If (e.Error Is Nothing AndAlso Not e.Cancelled) Then e.Result.Dispose()
                    Return
                End If
                Dim serializer As New DataContractJsonSerializer(GetType(List(Of PedidoWeb)))
                ' A failed or cancelled download has no result: callback gets Nothing, as for an answer that is no list.
                Dim r As List(Of PedidoWeb) = Nothing
                If (e.Error Is Nothing AndAlso Not e.Cancelled) Then
                    Using result As Stream = e.Result
                        r = TryCast(serializer.ReadObject(result), List(Of PedidoWeb))
                    End Using
                End If
                callback(r)
            End Sub
        webClient.OpenReadAsync(uri)
    End Sub

    ''' <summary>
    ''' Blocks until the whole list is downloaded and parsed.
    ''' </summary>
    Public Function GetPedidos(uri As Uri) As List(Of PedidoWeb)
        ' Obtiene todas las respuestas que no estén asociadas a un pedido ERP
        Using webClient As New WebClient()
            Using responseStream As Stream = webClient.OpenRead(uri)
                Dim serializer As New DataContractJsonSerializer(GetType(List(Of PedidoWeb)))
                Return TryCast(serializer.ReadObject(responseStream), List(Of PedidoWeb))
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Sent as its integer value in the URL, so these numbers must match the site's states: Enviado
    ''' becomes ".../estado/1".
    ''' </summary>
    Public Enum EstadoSiWeb As Integer
        Borrador = 0
        Enviado = 1
        Procesado = 2
    End Enum

    ''' <summary>Permite cambiar el estado de un pedido en la web para que pueda ser tomado por el otro servicio de la web</summary>
    Public Sub SetEstadoPedidoProcesado(pedido As Integer, estado As EstadoSiWeb)
        ' Actualiza el estado del pedido via WebService
        GetPUTResponse(New Uri(String.Format("http://www.pedidos.example/sistema/rest/index.php/api/pedido/id/{0}/estado/{1}", pedido, Convert.ToInt32(estado))), "", Nothing)
    End Sub

    Private Sub GetPUTResponse(uri As Uri, data As String, callback As Action(Of PedidoWebEstadoResponse))
        Dim request = DirectCast(WebRequest.Create(uri), HttpWebRequest)
        request.Method = "PUT"
        request.ContentType = "application/json; charset=utf-8"
        ' Write Request body
        Dim bytes As Byte()
        Dim encoding As New UTF8Encoding()
        bytes = encoding.GetBytes(data)
        ' Must be set before GetRequestStream. The status call passes an empty string, so the PUT
        ' has a zero-length body and all data travels in the URL.
        request.ContentLength = bytes.Length
        Using requestStream = request.GetRequestStream()
            requestStream.Write(bytes, 0, bytes.Length)
        End Using


        ' The response is read asynchronously, so this method returns before the site answers;
        ' with no callback the response is only disposed.
        request.BeginGetResponse(
            Sub(x)
                Try
                    Using response = DirectCast(request.EndGetResponse(x), HttpWebResponse)
                        If (callback IsNot Nothing) Then
                            Dim serializer As New DataContractJsonSerializer(GetType(PedidoWebEstadoResponse))
                            callback(TryCast(serializer.ReadObject(response.GetResponseStream()), PedidoWebEstadoResponse))
                        End If
                    End Using
                Catch ex As WebException
                    ' El sitio respondió con error o la red falló; no se llama al callback.
                End Try
            End Sub, Nothing)

    End Sub

End Class
