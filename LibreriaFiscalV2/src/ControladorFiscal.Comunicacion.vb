Imports System.IO.Ports

Partial Public MustInherit Class ControladorFiscal

    Private ReadOnly m_recepcion As New Object

    ''' <summary>
    ''' Packet for a command with the next sequence number (NextSequence advances the counter).
    ''' </summary>
    Public Function CrearPaquete(ByVal Comando As ComandosFiscales) As PaqueteFiscal
        Return CrearPaquete(Comando, NextSequence)
    End Function

    ''' <summary>
    ''' Opens the port at the speed it holds (9600 until Comenzar sets another one) and keeps the
    ''' working mode. PortName is handed to the serial port as it is, for example "COM3".
    ''' </summary>
    Public Overridable Sub Comenzar(ByVal PortName As String)
        Try
            With Me.Port
                .Close()
                .Open(PortName, CType(.BaudRate, FiscalPort.BaudRates))
                .DtrEnable = (ProtocoloComunicacion = ProtocolosComunicacion.DTR)
            End With
        Catch ex As Exception
            Throw New ExcepcionFiscal(ex.Message, ex)
        End Try
    End Sub

    Public Overridable Sub Comenzar(ByVal Port As Integer, ByVal Velocidad As Integer)
        Comenzar(Port, Velocidad, ModoTrabajoLibreria)
    End Sub

    ''' <summary>
    ''' Sends the command and waits for its answer in every working mode. An answer whose status
    ''' words carry a printer or fiscal error raises ExcepcionFiscal, since its fields are not there.
    ''' </summary>
    Protected Function EnviarYRecibir(ByVal Comando As PaqueteFiscal) As PaqueteFiscal
        Dim l_Respuesta As PaqueteFiscal = Enviar(Comando)
        If l_Respuesta Is Nothing Then
            SyncLock m_recepcion
                l_Respuesta = If(Respuesta, Recibir())
            End SyncLock
        End If
        If HuboErrorImpresor OrElse HuboErrorFiscal Then
            Throw New ExcepcionFiscal("ESTADO DE ERROR: impresor " & l_Respuesta(1).ToString() & ", fiscal " & l_Respuesta(2).ToString())
        End If
        Return l_Respuesta
    End Function

    ''' <summary>
    ''' Header (lines 1 to 10) and trailer (11 to 20) lines stored in the printer. The text read
    ''' back is the first field after the status words.
    ''' </summary>
    Default Public Overridable Property EncabezadoPie(ByVal Linea As Integer) As String
        Get
            Return EnviarYRecibir(CrearPaquete(ComandosFiscales.OBTENER_ENCABEZADO_PIE).AgregarCampo(Linea)).ParseString(3)
        End Get
        Set(ByVal value As String)
            EnviarYRecibir(CrearPaquete(ComandosFiscales.ESTABLECER_ENCABEZADO_PIE).AgregarCampo(Linea).AgregarCampo(value))
        End Set
    End Property

    ''' <summary>
    ''' The printer's clock: date (yyMMdd) and time (HHmmss) as the two fields after the status words.
    ''' </summary>
    Public Overridable Property FechaYHora() As Date
        Get
            Dim l_Respuesta As PaqueteFiscal = EnviarYRecibir(CrearPaquete(ComandosFiscales.OBTENER_FECHA_HORA))
            Return FiscalUDFs.ToDateTime(l_Respuesta.ParseString(3), l_Respuesta.ParseString(4))
        End Get
        Set(ByVal value As Date)
            Dim p As PaqueteFiscal = CrearPaquete(ComandosFiscales.ESTABLECER_FECHA_HORA)
            EnviarYRecibir(p.AgregarCampo(value, CampoFiscal.FormatosCampoFiscal.FECHA).AgregarCampo(value, CampoFiscal.FormatosCampoFiscal.HORA))
        End Set
    End Property

    ''' <summary>
    ''' In POR_EVENTOS mode Enviar returns at once; the answer is read here when the port reports
    ''' data, and Respuesta holds it.
    ''' </summary>
    Private Sub m_fiscalPort_DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs) Handles m_fiscalPort.DataReceived
        If ModoTrabajoLibreria <> ModosTrabajoLibreria.POR_EVENTOS OrElse m_request Is Nothing Then Return
        SyncLock m_recepcion
            If Respuesta Is Nothing Then Recibir()
        End SyncLock
    End Sub

End Class
