Imports Brivitia.Datos

''' <summary>
''' SQL de las tablas Mensajes y MensajesAdjuntos: los correos guardados por bandeja y usuario, y
''' los nombres de sus adjuntos.
''' </summary>
Public Class Mensajes
    Inherits Comunes

    ''' <summary>
    ''' Adjuntos is only a flag kept on the message. The attachment names come from MensajesAdjuntos
    ''' through MensajesAdjuntos_G.
    ''' </summary>
    Private Const Columnas As String = "SELECT M.IdBandeja, M.IdMensaje, M.IdUsuario, M.Uids, M.Asunto, M.Remitente, M.Destinatarios, M.CopiaPara," &
                                       " M.CopiaOculta, M.FechaEnvio, M.CuerpoTexto, M.CuerpoHtml, M.Leido, M.TipoContacto, M.IdCliente," &
                                       " M.IdProveedor, M.Adjuntos FROM Mensajes M"

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>El mensaje de la bandeja y el usuario con ese identificador del servidor.</summary>
    Public Function Mensajes_GPorUid(ByVal idBandeja As String, ByVal idUsuario As String, ByVal uid As Integer) As DataTable
        ' All three values must match, so the same uid under another inbox or another user is not
        ' found.
        Return Consultar(_da, Columnas & " WHERE M.IdBandeja = @bandeja AND M.IdUsuario = @usuario AND M.Uids = @uid",
                         "@bandeja", idBandeja, "@usuario", idUsuario, "@uid", uid)
    End Function

    ''' <summary>El mayor IdMensaje de la bandeja (NULL si no tiene mensajes).</summary>
    Public Function Mensajes_GMaximo(ByVal idBandeja As String) As DataTable
        ' MAX over no rows still returns one row, with DBNull in the value, so readers must test
        ' for DBNull before converting. They must also read the column by the name in
        ' CodigoMaximoColumnAlias.
        Return Consultar(_da, "SELECT MAX(IdMensaje) AS " & CodigoMaximoColumnAlias & " FROM Mensajes WHERE IdBandeja = @bandeja", "@bandeja", idBandeja)
    End Function

    Public Sub Mensajes_I(ByVal idBandeja As String, ByVal idMensaje As Integer, ByVal idUsuario As String, ByVal uid As Integer, ByVal asunto As String,
                          ByVal remitente As String, ByVal destinatarios As String, ByVal copiaPara As String, ByVal copiaOculta As String,
                          ByVal fechaEnvio As Date, ByVal cuerpoTexto As String, ByVal cuerpoHtml As String, ByVal leido As Boolean,
                          ByVal tipoContacto As String, ByVal idCliente As Long?, ByVal idProveedor As Long?, ByVal adjuntos As Boolean)
        ' IdMensaje comes from the caller and is not generated by the INSERT. Mensajes_GMaximo
        ' gives the highest one in use for the inbox. idCliente and idProveedor are nullable so a
        ' message can be tied to a client, a provider or neither.
        Ejecutar(_da, "INSERT INTO Mensajes (IdBandeja, IdMensaje, IdUsuario, Uids, Asunto, Remitente, Destinatarios, CopiaPara, CopiaOculta, FechaEnvio," &
                      " CuerpoTexto, CuerpoHtml, Leido, TipoContacto, IdCliente, IdProveedor, Adjuntos)" &
                      " VALUES (@bandeja, @mensaje, @usuario, @uid, @asunto, @remitente, @destinatarios, @copiaPara, @copiaOculta, @fechaEnvio," &
                      " @cuerpoTexto, @cuerpoHtml, @leido, @tipoContacto, @idCliente, @idProveedor, @adjuntos)",
                 "@bandeja", idBandeja, "@mensaje", idMensaje, "@usuario", idUsuario, "@uid", uid, "@asunto", asunto, "@remitente", remitente,
                 "@destinatarios", destinatarios, "@copiaPara", copiaPara, "@copiaOculta", copiaOculta, "@fechaEnvio", fechaEnvio,
                 "@cuerpoTexto", cuerpoTexto, "@cuerpoHtml", cuerpoHtml, "@leido", leido, "@tipoContacto", tipoContacto,
                 "@idCliente", idCliente, "@idProveedor", idProveedor, "@adjuntos", adjuntos)
    End Sub

    ''' <summary>Cambia la lectura y el vínculo con el contacto del mensaje. Devuelve las filas cambiadas.</summary>
    Public Function Mensajes_U(ByVal idBandeja As String, ByVal idMensaje As Integer, ByVal leido As Boolean, ByVal tipoContacto As String,
                               ByVal idCliente As Long?, ByVal idProveedor As Long?) As Integer
        ' The WHERE uses only inbox and IdMensaje, not the user. All four columns are overwritten
        ' on every call, so callers must pass the current values of any they mean to keep. The
        ' result is 0 when no row matches.
        Return Ejecutar(_da, "UPDATE Mensajes SET Leido = @leido, TipoContacto = @tipoContacto, IdCliente = @idCliente, IdProveedor = @idProveedor" &
                             " WHERE IdBandeja = @bandeja AND IdMensaje = @mensaje",
                        "@leido", leido, "@tipoContacto", tipoContacto, "@idCliente", idCliente, "@idProveedor", idProveedor,
                        "@bandeja", idBandeja, "@mensaje", idMensaje)
    End Function

    Public Function MensajesAdjuntos_G(ByVal idBandeja As String, ByVal idMensaje As Integer) As DataTable
        ' Names come back in IdAdjunto order, which is the order of the ids given to
        ' MensajesAdjuntos_I.
        Return Consultar(_da, "SELECT A.IdBandeja, A.IdMensaje, A.IdUsuario, A.IdAdjunto, A.NombAdjun FROM MensajesAdjuntos A" &
                              " WHERE A.IdBandeja = @bandeja AND A.IdMensaje = @mensaje ORDER BY A.IdAdjunto",
                         "@bandeja", idBandeja, "@mensaje", idMensaje)
    End Function

    Public Sub MensajesAdjuntos_I(ByVal idBandeja As String, ByVal idMensaje As Integer, ByVal idUsuario As String, ByVal idAdjunto As Integer, ByVal nombAdjun As String)
        ' IdAdjunto is chosen by the caller. Nothing here sets the Adjuntos flag on the message
        ' row; that is written only by Mensajes_I.
        Ejecutar(_da, "INSERT INTO MensajesAdjuntos (IdBandeja, IdMensaje, IdUsuario, IdAdjunto, NombAdjun) VALUES (@bandeja, @mensaje, @usuario, @adjunto, @nombre)",
                 "@bandeja", idBandeja, "@mensaje", idMensaje, "@usuario", idUsuario, "@adjunto", idAdjunto, "@nombre", nombAdjun)
    End Sub

End Class
