Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' Correos guardados por bandeja y usuario, con los nombres de sus adjuntos. Cada bandeja numera
''' sus mensajes (IdMensaje); Uids es el identificador del mensaje en la carpeta del servidor.
''' </summary>
Public Class Mensajes
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New()
        NombreEntidad = "Mensajes"
        da = accesoDatos
    End Sub

    Public Function ExisteMensaje(ByVal idBandeja As String, ByVal idUsuario As String, ByVal uid As Integer) As Boolean
        Return EjecutaConConexion(Function() New SqlServer.Mensajes(da).Mensajes_GPorUid(idBandeja, idUsuario, uid).Rows.Count > 0)
    End Function

    ''' <summary>
    ''' El mensaje de la bandeja y el usuario con ese Uids; cargaAdjuntos carga también sus
    ''' adjuntos. Lanza una excepción si no existe.
    ''' </summary>
    Public Function GetUno(ByVal idBandeja As String, ByVal idUsuario As String, ByVal uid As Integer, ByVal cargaAdjuntos As Boolean) As Mensaje
        Return EjecutaConConexion(
            Function()
                Dim sql As New SqlServer.Mensajes(da)
                Dim m As Mensaje = CargaEntidad(sql.Mensajes_GPorUid(idBandeja, idUsuario, uid), AddressOf CargarUno, Function() New Mensaje,
                                                AccionesSiNoExisteRegistro.Excepcion,
                                                Function() "No existe el mensaje " & uid & " de la bandeja " & idBandeja & ".")
                If cargaAdjuntos Then
                    m.ArchivosAdj = CargaLista(sql.MensajesAdjuntos_G(m.IdBandeja, m.IdMensaje), AddressOf CargarAdjunto, Function() New MensajeAdjunto)
                End If
                Return m
            End Function)
    End Function

    ''' <summary>El mayor IdMensaje de la bandeja, o 0 si está vacía.</summary>
    Public Function GetCodigoMaximo(ByVal idBandeja As String) As Integer
        Dim dt As DataTable = EjecutaConConexion(Function() New SqlServer.Mensajes(da).Mensajes_GMaximo(idBandeja))
        If dt.Rows.Count = 0 OrElse IsDBNull(dt.Rows(0)(0)) Then Return 0
        Return CInt(dt.Rows(0)(0))
    End Function

    ''' <summary>Graba el mensaje y, con la misma clave, los adjuntos de ArchivosAdj.</summary>
    Public Overrides Sub Insertar(ByVal entidad As Entidad)
        Dim m As Mensaje = CType(entidad, Mensaje)
        EjecutaConTransaccion(
            Sub()
                Dim sql As New SqlServer.Mensajes(da)
                sql.Mensajes_I(m.IdBandeja, m.IdMensaje, m.IdUsuario, m.Uids, m.Asunto, m.Remitente, m.Destinatarios, m.CopiaPara, m.CopiaOculta,
                               m.FechaEnvio, m.CuerpoTexto, m.CuerpoHtml, m.Leido, m.TipoContacto, m.IdCliente, m.IdProveedor, m.Adjuntos)
                If m.ArchivosAdj IsNot Nothing Then
                    For Each a As MensajeAdjunto In m.ArchivosAdj
                        sql.MensajesAdjuntos_I(m.IdBandeja, m.IdMensaje, m.IdUsuario, a.IdAdjunto, a.NombAdjun)
                    Next
                End If
            End Sub)
    End Sub

    ''' <summary>Graba la lectura y el vínculo con el cliente o proveedor del mensaje.</summary>
    Public Overrides Sub Actualizar(ByVal entidad As Entidad)
        Dim m As Mensaje = CType(entidad, Mensaje)
        EjecutaConTransaccion(Sub() Call New SqlServer.Mensajes(da).Mensajes_U(m.IdBandeja, m.IdMensaje, m.Leido, m.TipoContacto, m.IdCliente, m.IdProveedor))
    End Sub

    Private Sub CargarUno(ByVal m As Mensaje, ByVal dr As DataRow)
        m.IdBandeja = dr("IdBandeja").ToString()
        m.IdMensaje = CInt(dr("IdMensaje"))
        m.IdUsuario = dr("IdUsuario").ToString()
        m.Uids = CInt(dr("Uids"))
        m.Asunto = dr("Asunto").ToString()
        m.Remitente = dr("Remitente").ToString()
        m.Destinatarios = dr("Destinatarios").ToString()
        m.CopiaPara = dr("CopiaPara").ToString()
        m.CopiaOculta = dr("CopiaOculta").ToString()
        If Not IsDBNull(dr("FechaEnvio")) Then m.FechaEnvio = CDate(dr("FechaEnvio"))
        m.CuerpoTexto = dr("CuerpoTexto").ToString()
        m.CuerpoHtml = dr("CuerpoHtml").ToString()
        m.Leido = CBool(dr("Leido"))
        ' Sin vínculo la columna es NULL y TipoContacto queda Nothing, como lo espera quien vuelve a buscar el contacto.
        If Not IsDBNull(dr("TipoContacto")) Then m.TipoContacto = dr("TipoContacto").ToString()
        If Not IsDBNull(dr("IdCliente")) Then m.IdCliente = CLng(dr("IdCliente"))
        If Not IsDBNull(dr("IdProveedor")) Then m.IdProveedor = CLng(dr("IdProveedor"))
        m.Adjuntos = CBool(dr("Adjuntos"))
    End Sub

    Private Sub CargarAdjunto(ByVal a As MensajeAdjunto, ByVal dr As DataRow)
        a.IdBandeja = dr("IdBandeja").ToString()
        a.IdMensaje = CInt(dr("IdMensaje"))
        a.IdUsuario = dr("IdUsuario").ToString()
        a.IdAdjunto = CInt(dr("IdAdjunto"))
        a.NombAdjun = dr("NombAdjun").ToString()
    End Sub

End Class
