' Builds one HTML mail body per client that lists expiring or expired documents, taking its rows
' from a DataTable and counting recipient addresses along the way. ArmaClientesEnvio sorts the
' rows by IdCliente and only considers rows whose Envio column is true. For each new client it
' adds a header, then one dated line per document type whose global Publicos switch is on, whose
' row flag for the chosen modality is true, and whose date column is not blank. Only clients with
' at least one such line go into the returned list. The caller's counter is increased by
' reference, not returned.
Option Explicit On
Option Strict On

Imports Brivitia.Datos
Imports Brivitia.CysaBex.Entidades
Imports System.Text

Public Class EnvioMasivoDeDocumentacion
    Inherits Brivitia.Reglas.Base

    Private _categoriaFiscalEmpresa As Brivitia.Entidades.CategoriaFiscal

    Public Sub New()
        da = New DataAccess
    End Sub

    Public Sub New(accesoDatos As DataAccess)
        da = accesoDatos
    End Sub

    ''' <summary>
    ''' Carries the data for one outgoing mail; CuerpoCorreo holds the HTML fragment listing the
    ''' documents.
    ''' </summary>
    Public Class ClienteEnvioMail

        Public Sub New(idCliente As Long,
                       codigoCliente As Long,
                       nombreCliente As String,
                       correoElectronico As String,
                       idSucursalDefecto As Integer,
                       cuerpoCorreo As String)

            Me.IdCliente = idCliente
            Me.CodigoCliente = codigoCliente
            Me.NombreCliente = nombreCliente
            Me.CorreElectronico = correoElectronico
            Me.IdSucursalDefecto = idSucursalDefecto
            Me.CuerpoCorreo = cuerpoCorreo
        End Sub

        Public Property IdCliente As Long
        Public Property CodigoCliente As Long
        Public Property NombreCliente As String
        Public Property CorreElectronico As String
        Public Property IdSucursalDefecto As Integer
        Public Property CuerpoCorreo As String
    End Class

    ''' <summary>
    ''' Any modality other than ModalidadPorVencer is treated as expired in the header and in the
    ''' choice of flag columns.
    ''' </summary>
    Public Const ModalidadPorVencer As String = "A VENCER"
    Public Const ModalidadVencidas As String = "VENCIDOS"

    ''' <summary>
    ''' cantidadCorreos is added to and never reset, so any starting value the caller passes in is
    ''' kept.
    ''' </summary>
    Public Function ArmaClientesEnvio(dtEnvioMail As DataTable,
                                      ByRef cantidadCorreos As Integer,
                                      bcc As String,
                                      modalidad As String) As List(Of ClienteEnvioMail)
        Dim clientesMail As New List(Of ClienteEnvioMail)
        Dim registroCliente As DataRow
        ' -1 makes the first selected row always count as a new client.
        Dim idClientePasado As Long = -1
        Dim clienteMail As ClienteEnvioMail = Nothing
        Dim idCliente As Long
        Dim codigoCliente As Long
        Dim nombreCliente As String
        Dim correoElectronico As String
        Dim idSucursalDefecto As Integer
        Dim cuerpoCorreo As String

        ' Sorting puts each client's rows next to each other, which the change-of-client test
        ' below relies on.
        dtEnvioMail.DefaultView.Sort = "IdCliente"

        ' Iterates the DefaultView so the sort applies; Boolean.Parse throws if Envio is not text
        ' "True" or "False", as with a DBNull value.
        For Each fila As DataRowView In dtEnvioMail.DefaultView
            ' Recupera el cliente actual desde la fila
            registroCliente = fila.Row

            ' Verifica si la fila está seleccionada para envío
            If Boolean.Parse(fila("Envio").ToString) Then
                idCliente = Long.Parse(registroCliente(Cliente.Columnas.IdCliente.ToString).ToString)

                ' El id del cliente cambió
                If Not idCliente.Equals(idClientePasado) Then
                    ' Recupera los datos generales del cliente
                    codigoCliente = Long.Parse(registroCliente(Cliente.Columnas.CodigoCliente.ToString).ToString)
                    nombreCliente = registroCliente(Cliente.Columnas.NombreCliente.ToString).ToString
                    correoElectronico = registroCliente(Cliente.Columnas.CorreoElectronico.ToString).ToString
                    Dim cuerpoDocumentos As New StringBuilder

                    Dim algunoAMarcar As Boolean = False

                    ' With modality "A VENCER" the header reads "Documentación por Vencer:"
                    ' between line breaks; any other value gives "Vencida".
                    cuerpoDocumentos.AppendLine("<BR>").
                                     AppendFormat("&emsp;Documentación {0}:",
                                                  If(modalidad = ModalidadPorVencer,
                                                     "por Vencer",
                                                     "Vencida")).
                                     AppendLine("<BR>")

                    ' Each document block follows the same pattern: the flag column is chosen by
                    ' modality, for example AVencerMET or VencidoMET, and the date is parsed from
                    ' its text with the current culture and written as dd/MM/yyyy.
                    If Publicos.ControlaVtoMatriculaET Then
                        ' Verifica si le corresponde enviar aviso. Si está descontrolado no muestra nada
                        Dim campoADevolver As String = If(modalidad = ModalidadPorVencer,
                                                          "AVencerMET",
                                                          "VencidoMET")

                        ' The catch rethrows the exception unchanged, so a bad flag or date still
                        ' stops the whole build.
                        Try
                            If Boolean.Parse(registroCliente(campoADevolver).ToString) Then
                                ' Controlado por vencimiento
                                If Not String.IsNullOrWhiteSpace(registroCliente("FechaVtoMatricTramite").ToString) Then
                                    ' Tiene fecha de vencimiento
                                    cuerpoDocumentos.AppendFormat("&emsp;&emsp;&emsp;&emsp;Matrícula en trámite: {0:dd/MM/yyyy}<BR>",
                                                                  Date.Parse(registroCliente("FechaVtoMatricTramite").ToString)).
                                                     AppendLine("<BR>")
                                    algunoAMarcar = True
                                End If
                            End If
                        Catch ex As Exception
                            Throw

                        End Try
                    End If

                    If Publicos.ControlaVtoPoliza Then
                        ' Verifica si le corresponde enviar aviso. Si está descontrolado no muestra nada
                        Dim campoADevolver As String = If(modalidad = ModalidadPorVencer,
                                                          "AVencerP",
                                                          "VencidoP")

                        ' A blank date with a true flag adds nothing and does not mark the client.
                        If Boolean.Parse(registroCliente(campoADevolver).ToString) Then
                            ' Controlado por vencimiento
                            If Not String.IsNullOrWhiteSpace(registroCliente("FechaVtoPoliza").ToString) Then
                                ' Tiene fecha de vencimiento
                                cuerpoDocumentos.AppendFormat("&emsp;&emsp;&emsp;&emsp;Póliza: {0:dd/MM/yyyy}",
                                                              Date.Parse(registroCliente("FechaVtoPoliza").ToString)).
                                                 AppendLine("<BR>")
                                algunoAMarcar = True
                            End If
                        End If
                    End If

                    If Publicos.ControlaVtoCarnet Then
                        ' Verifica si le corresponde enviar aviso. Si está descontrolado no muestra nada
                        Dim campoADevolver As String = If(modalidad = ModalidadPorVencer,
                                                          "AVencerC",
                                                          "VencidoC")

                        If Boolean.Parse(registroCliente(campoADevolver).ToString) Then
                            ' Controlado por vencimiento
                            If Not String.IsNullOrWhiteSpace(registroCliente("FechaVtoCarnet").ToString) Then
                                ' Tiene fecha de vencimiento
                                cuerpoDocumentos.AppendFormat("&emsp;&emsp;&emsp;&emsp;Carnet: {0:dd/MM/yyyy}",
                                                              Date.Parse(registroCliente("FechaVtoCarnet").ToString)).
                                                 AppendLine("<BR>")
                                algunoAMarcar = True
                            End If
                        End If

                    End If

                    If Publicos.ControlaVtoMatricula Then
                        ' Verifica si le corresponde enviar aviso. Si está descontrolado no muestra nada
                        Dim campoADevolver As String = If(modalidad = ModalidadPorVencer,
                                                          "AVencerM",
                                                          "VencidoM")

                        If Boolean.Parse(registroCliente(campoADevolver).ToString) Then
                            ' Controlado por vencimiento
                            If Not String.IsNullOrWhiteSpace(registroCliente("FechaVencimientoMatricula").ToString) Then
                                ' Tiene fecha de vencimiento
                                cuerpoDocumentos.AppendFormat("&emsp;&emsp;&emsp;&emsp;Pago de Matrícula: {0:dd/MM/yyyy}",
                                                              Date.Parse(registroCliente("FechaVencimientoMatricula").ToString)).
                                                 AppendLine("<BR>")
                                algunoAMarcar = True
                            End If
                        End If
                    End If

                    If Publicos.ControlaVtoElementosSeguridad Then
                        ' Verifica si le corresponde enviar aviso. Si está descontrolado no muestra nada
                        Dim campoADevolver As String = If(modalidad = ModalidadPorVencer,
                                                          "AVencerES",
                                                          "VencidoES")

                        If Boolean.Parse(registroCliente(campoADevolver).ToString) Then
                            ' Controlado por vencimiento
                            If Not String.IsNullOrWhiteSpace(registroCliente("FechaVtoElemSeguridad").ToString) Then
                                ' Tiene fecha de vencimiento
                                cuerpoDocumentos.AppendFormat("&emsp;&emsp;&emsp;&emsp;Elementos de Seguridad: {0:dd/MM/yyyy}",
                                                              Date.Parse(registroCliente("FechaVtoElemSeguridad").ToString)).
                                                 AppendLine("<BR>")
                                algunoAMarcar = True
                            End If
                        End If
                    End If

                    ' The body is built even when nothing was marked; it is only used if
                    ' algunoAMarcar is true.
                    cuerpoCorreo = cuerpoDocumentos.ToString

                    If algunoAMarcar Then

                        clienteMail = New ClienteEnvioMail(idCliente,
                                                           codigoCliente,
                                                           nombreCliente,
                                                           correoElectronico,
                                                           idSucursalDefecto,
                                                           cuerpoCorreo)
                        clientesMail.Add(clienteMail)
                        ' The previous id is updated only when the client is added, so a client
                        ' with nothing to report has each of its following selected rows evaluated
                        ' again, while an added client's later rows are skipped.
                        idClientePasado = idCliente

                        ' Counts addresses separated by ';': "a@x;b@y" adds 2, and a trailing ';'
                        ' as in "a@x;" also adds 2 because of the empty last entry.
                        cantidadCorreos = cantidadCorreos + (clienteMail.CorreElectronico.Split(";"c)).Length
                    End If

                    ' Blind copies are counted on every new-client row that is evaluated,
                    ' including clients that were not added; a bcc of "x;y" across three evaluated
                    ' clients adds 6.
                    If Not String.IsNullOrWhiteSpace(bcc) Then
                        cantidadCorreos = cantidadCorreos + (bcc.Split(";"c)).Length
                    End If
                End If
            End If
        Next

        ' Clients come back in IdCliente order because of the view sort.
        Return clientesMail
    End Function

End Class
