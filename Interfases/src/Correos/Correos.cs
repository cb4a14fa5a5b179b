/*
 * Reads mail from an IMAP server into stored message records, saves copies of outgoing mail, opens
 * attachments and links messages to customers or suppliers by their addresses; POP3 and SMTP
 * wrappers cover counting and account checks. The shared base class holds server, port and
 * credentials. Most IMAP operations call Conectar first and Desconectar at the end, so each call
 * runs its own session on the one reused ImapClient. GetMensajesBandejas drives
 * _GetMensajesBandejas for every configured mailbox, and that method hands addresses found by
 * ExtraerCorreos to RecuperaDatosContacto, which fills the shared tipoContacto, idCliente and
 * idProveedor fields.
 */
using Brivitia.Entidades;
using Brivitia.Reglas;
using Brivitia.Reglas.ServiciosRest.TiendasWeb;
using HtmlAgilityPack;
using MailKit;
using MailKit.Net.Imap;
using MailKit.Net.Pop3;
using MailKit.Search;
using MimeKit;
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Net.Mail;
using System.Text.RegularExpressions;

namespace Correos
{
    /// <summary>
    /// Connection settings shared by the Imap, Pop3 and Smtp classes; each constructor fills the
    /// fields it needs.
    /// </summary>
    public class Correos
    {
        /// <summary>
        /// In Imap this also picks the transport: port 993 turns on SSL, any other port connects
        /// without it.
        /// </summary>
        public int _portServ;
        public string _Servidor = string.Empty;
        public string _username = string.Empty;
        public string _password = string.Empty;
        public string _idUsuario = string.Empty;
    }

    /// <summary>
    /// Clases que controlan la carga de correos de un servidor externo
    /// </summary>
    public class Imap : Correos
    {
        /// <summary>
        /// Created once in the constructor and reused across every connect and disconnect cycle of
        /// this instance.
        /// </summary>
        public ImapClient _client;
        public MailKit.IMailFolder _inbox;
        public int CantidadCorreos;

        // Declaración del evento
        public event EventHandler<ProcesoFinalizadoEventArgs> ProcesoFinalizado;

        /// <summary>
        /// Scratch values passed by ref to RecuperaDatosContacto inside _GetMensajesBandejas; they
        /// are overwritten for each message handled.
        /// </summary>
        public string tipoContacto = string.Empty;
        public long? idCliente = 0;
        public long? idProveedor = 0;
        #region Constructores
        /// <summary>
        /// Only stores settings; no network traffic happens until Conectar. usuario scopes every
        /// stored message lookup and insert made by this instance.
        /// </summary>
        public Imap(string imapServer, int port, string username, string password, string usuario)
        {
            _client = new ImapClient();
            _Servidor = imapServer;
            _portServ = port;
            _username = username;
            _password = password;
            _idUsuario = usuario;
        }
        #endregion

        /// <summary>
        /// Returns an empty string on success or the exception message on failure. When the client
        /// is already connected nothing is sent, so nested calls reuse the open session.
        /// </summary>
        public string Conectar()
        {
            string strRetorno = string.Empty;
            try
            {
                if (!_client.IsConnected)
                {
                    // Port 993 connects with SSL from the start; for example port 143 gives a
                    // plain connection.
                    _client.Connect(_Servidor, _portServ, _portServ == 993);

                    _client.Authenticate(_username, _password);
                }
            }
            catch(Exception ex)
            {
                strRetorno = ex.Message;
            }
            return strRetorno;
        }

        #region MetodosPrivados
        /// <summary>
        /// Passing true sends LOGOUT so the server ends the session; the ImapClient can be
        /// connected again afterwards.
        /// </summary>
        private void Desconectar()
        {
            _client.Disconnect(true);
        }
        #endregion

        #region MetodosPúblicos
        /// <summary>
        /// Cantidad de correos totales de la bandeja
        /// </summary>
        /// <param name="bandeja"></param>
        /// <returns></returns>
        public int GetCantidadMensajes(string bandeja)
        {
            Conectar();

            int valor = 0;
            var carpeta = _client.GetFolder(bandeja);

            if (carpeta != null)
            {
                carpeta.Open(FolderAccess.ReadOnly);
                // Count includes read and unread messages; opening read-only leaves flags
                // untouched.
                valor = carpeta.Count;
            }
           
            Desconectar();
            return valor;
        }

        /// <summary>
        /// Cantidad de correos no leídos de la bandeja
        /// </summary>
        /// <param name="bandeja"></param>
        /// <returns></returns>
        public int GetCantidadMensajesNoLeidos(string bandeja)
        {
            Conectar();

            int valor = 0;
            var carpeta = _client.GetFolder(bandeja);
            carpeta.Open(FolderAccess.ReadOnly);

            if (carpeta != null)
            {
                // NotSeen matches messages without the Seen flag, and the result is the number of
                // matching UIDs.
                valor = carpeta.Search(SearchQuery.NotSeen).Count;
            }

            Desconectar();
            return valor;
        }

        /// <summary>
        /// Alerta de mensajes nuevos en la bandeja
        /// </summary>
        /// <param name="bandeja"></param>
        /// <returns></returns>
        public int GetAlertaMensajesNuevo(string bandeja)
        {
            Conectar();
            
            var carpeta = _client.GetFolder(bandeja);
            carpeta.Open(FolderAccess.ReadOnly);

            // Count - 1 is the index of the newest message; with 10 messages it fetches index 9
            // alone and only its UID, which is returned as the alert value. An empty folder gives
            // 0.
            if (carpeta.Count > 0)
            {
                var mensajes = carpeta.Fetch(carpeta.Count - 1, carpeta.Count - 1, MessageSummaryItems.UniqueId);
                if (mensajes != null && mensajes.Count > 0)
                {
                    // Alertar del mensaje nuevo con su id
                    return (int)mensajes[0].UniqueId.Id;
                }
            }
            Desconectar();
            return 0;
        }


        public string GuardaCorreoSaliente(MailMessage _mensaje,long _idContacto, string _TipoContacto)
        {
            // MimeKit's explicit conversion turns the System.Net.Mail message into a MimeMessage
            // before it is appended to the sent folder. Returns an empty string on success or the
            // error text.
            return SaveToSentItems((MimeMessage)_mensaje,_idContacto, _TipoContacto);
        }

        /// <summary>
        /// Loads every mailbox of type CORREO, one session per mailbox. Only the last error text is
        /// kept; ProcesoFinalizado is raised once at the end with that text (empty when all
        /// succeeded), and the result is true only when no mailbox reported an error.
        /// </summary>
        public bool GetMensajesBandejas()
        {
            var bandejas = new Bandejas();
            string error = string.Empty;
            foreach (Bandeja item in bandejas.GetTodos("CORREO"))
            {
                string retorno = _GetMensajesBandejas(item.IdBandeja, item.RutaBandeja);
                if (retorno != string.Empty) error = retorno;
            }
            ProcesoFinalizado?.Invoke(this, new ProcesoFinalizadoEventArgs(error, 0, 0, 0));
            return error == string.Empty;
        }

        public int GetUltimoMensajesBandejas(string ruta)
        {
            int ultimoId = 0;

            Conectar();
            
            try
            {
                var carpeta = _client.GetFolder(ruta);
                carpeta.Open(FolderAccess.ReadOnly);
                // A max index of -1 means up to the last message, so this reads the newest UID. An
                // empty folder gives index -1 and throws, which the empty catch turns into 0.
                ultimoId = (int)carpeta.Fetch(carpeta.Count - 1, -1, MessageSummaryItems.UniqueId)[0].UniqueId.Id;
            }
            catch
            {

            }
            Desconectar();
            return ultimoId;
        }

        /// <summary>
        /// bandeja is the stored mailbox id while ruta is the server folder path. The Seen flag is
        /// set or cleared on the server first, then the stored record for the same user and UID
        /// gets the same read state. Any exception returns false, and the finally block disconnects
        /// in both cases.
        /// </summary>
        public bool MarcarMensajeLeido(string bandeja, int uid, string ruta, bool _estado)
        {
            Conectar();

            try
            {
                var carpeta = _client.GetFolder(ruta);
                if (carpeta != null)
                {
                    carpeta.Open(FolderAccess.ReadWrite);
                    // Every UID is scanned and compared with uid; silent mode (true) asks the
                    // server not to send back the updated flags.
                    foreach (var item in carpeta.Search(SearchQuery.All))
                    {
                        if(item.Id == uid)
                        {
                            if (_estado)
                                carpeta.AddFlags(item, MessageFlags.Seen, true);
                            else
                                carpeta.RemoveFlags(item, MessageFlags.Seen, true);
                        }
                    }
                    Mensaje ent = new Mensaje();
                    Mensajes reglaMensaje = new Mensajes();
                    ent = reglaMensaje.GetUno(bandeja, _idUsuario, uid,true);
                    ent.Leido = _estado;
                    reglaMensaje.Actualizar(ent);
                }
                return true;
            }
            catch
            {
                return false;
            }
            finally
            {
                Desconectar();
            }
        }

        /// <summary>
        /// Here bandeja is the server folder path. Only the server copy is removed; the stored
        /// record is not touched. Returns false on any exception.
        /// </summary>
        public bool EliminaMensajes(string bandeja, int uid)
        {
            Conectar();

            try
            {
                var carpeta = _client.GetFolder(bandeja);
                if (carpeta != null)
                {
                    carpeta.Open(FolderAccess.ReadWrite);
                    foreach (var item in carpeta.Search(SearchQuery.All))
                    {
                        if (item.Id == uid)
                        {
                            carpeta.AddFlags(item, MessageFlags.Deleted, true);
                            // Expunge permanently removes every message in the folder flagged
                            // Deleted, not just this one.
                            carpeta.Expunge();
                        }
                    }
                }
                return true;
            }
            catch
            {
                return false;
            }
            finally
            {
                Desconectar();
            }
        }


        /// <summary>
        /// Re-runs contact matching for already stored messages and saves them; no IMAP connection
        /// is opened.
        /// </summary>
        public void ReVincularCorreos(List<Mensaje> _Mensajes)
        {
            _ReVincularCorreos(_Mensajes);
        }


        #endregion

        #region MetodosPrivados
        /// <summary>
        /// Prefers the folder the server marks as Sent through SPECIAL-USE; otherwise tries Sent
        /// and then Enviados under the first personal namespace. When no existing folder is found
        /// the message is silently not saved. Errors come back as text, and Desconectar runs after
        /// the catch either way.
        /// </summary>
        private string SaveToSentItems(MimeMessage message, long _idContacto, string _TipoContacto)
        {
            Conectar();
            string RetMensaje = string.Empty;

            try
            {
                IMailFolder sentFolder = null;

                if (_client.Capabilities.HasFlag(ImapCapabilities.SpecialUse))
                {
                    sentFolder = _client.GetFolder(SpecialFolder.Sent);
                }

                if (sentFolder == null)
                {
                    // Fallback para servidores sin SPECIAL-USE
                    var personal = _client.PersonalNamespaces.FirstOrDefault();
                    if (personal != null)
                    {
                        // The namespace path is joined directly; a namespace path of INBOX. gives
                        // INBOX.Sent, an empty one gives Sent.
                        sentFolder = _client.GetFolder(personal.Path + "Sent");
                        if (!sentFolder.Exists)
                            sentFolder = _client.GetFolder(personal.Path + "Enviados");
                    }
                }

                if (sentFolder != null && sentFolder.Exists)
                {
                    // Appended with the Seen flag so the copy shows as already read.
                    sentFolder.Append(message, MessageFlags.Seen);
                    CargaMensajeEnviado(sentFolder, _idContacto, _TipoContacto);
                }
            }
            catch (Exception ex)
            {
                RetMensaje = $"Error al guardar la copia del correo: {ex.Message}";
            }
            Desconectar();
            return RetMensaje;
        }

        /// <summary>
        /// Treats the newest message in the sent folder as the one just appended, reads it back by
        /// UID and inserts it as a SENTS record. Returns true even when the folder is empty and
        /// nothing is inserted.
        /// </summary>
        private bool CargaMensajeEnviado(IMailFolder sentFolder, long _idContacto, string _tipoContacto)
        {
            MimeMessage message = new MimeMessage();

            sentFolder.Open(FolderAccess.ReadOnly);

            if (sentFolder.Count > 0)
            {
                var uids = sentFolder.Fetch(new[] { sentFolder.Count - 1 }, MessageSummaryItems.UniqueId);
                var uid = uids[0].UniqueId;
                message = sentFolder.GetMessage(uid);

                Mensaje entMen = new Mensaje();
                Mensajes regMen = new Mensajes();

                entMen.IdBandeja = "SENTS";
                // Ids are one above the current maximum for SENTS; a maximum of 41 gives 42.
                entMen.IdMensaje = regMen.GetCodigoMaximo("SENTS") + 1;
                entMen.Asunto = message.Subject;
                entMen.Remitente = message.From.ToString();
                entMen.Destinatarios = string.Join(";", message.To.Select(to => to.ToString()));
                entMen.CopiaPara = string.Join(";", message.Cc.Select(cc => cc.ToString()));
                entMen.CopiaOculta = string.Join(";", message.Bcc.Select(bcc => bcc.ToString()));
                // DateTime keeps the clock time of the message's own offset, unlike the local time
                // conversion used when mailboxes are loaded.
                entMen.FechaEnvio = message.Date.DateTime;
                entMen.CuerpoTexto = message.TextBody;
                entMen.CuerpoHtml = message.HtmlBody;
                entMen.Leido = true;
                entMen.IdUsuario = _idUsuario;
                entMen.Uids = (int)uid.Id;
                // A contact type of - is stored as empty. CLI sets only the customer id, PRV only
                // the supplier id, and any other value zeroes both.
                entMen.TipoContacto = _tipoContacto == "-" ? string.Empty : _tipoContacto;
                switch (_tipoContacto)
                {
                    case "CLI":
                        entMen.IdCliente = _idContacto;
                        entMen.IdProveedor = 0;
                        break;
                    case "PRV":
                        entMen.IdCliente = 0;
                        entMen.IdProveedor = _idContacto;
                        break;
                    default:
                        entMen.IdCliente = 0;
                        entMen.IdProveedor = 0;
                        break;
                }

                entMen.Adjuntos = message.Attachments.Count() > 0 ? true : false;

                entMen.ArchivosAdj = new List<MensajeAdjunto>();
                int cont = 1;
                foreach (var attachment in message.Attachments)
                {
                    var entA = new MensajeAdjunto();

                    // The name comes from Content-Disposition, falling back to the Content-Type
                    // name parameter.
                    var fileName = attachment.ContentDisposition?.FileName ?? attachment.ContentType.Name;
                    if (!string.IsNullOrEmpty(fileName))
                    {
                        entA.IdBandeja = entMen.IdBandeja;
                        entA.IdMensaje = entMen.IdMensaje;
                        entA.IdUsuario = _idUsuario;
                        entA.IdAdjunto = cont;
                        entA.NombAdjun = fileName;
                    }
                    // An attachment without any name is still added, with no fields set, and still
                    // advances cont, so numbers follow attachment position starting at 1.
                    entMen.ArchivosAdj.Add(entA);
                    cont++;
                }

                regMen.Insertar(entMen);
            }
            return true;
        }

        /// <summary>
        /// Returns true when the message lacks the Seen flag, meaning unread, and false when it is
        /// read or not found. Callers negate it to get Leido and call it while the folder at that
        /// path is open.
        /// </summary>
        private bool VerificaLesturaMensage(UniqueId uid, string bandeja)
        {
            bool noLeido = false;

            var mensaje = _client.GetFolder(bandeja).Fetch(new[] { uid }, MessageSummaryItems.Flags).FirstOrDefault();
            if(mensaje != null)
            {
                if (!mensaje.Flags.Value.HasFlag(MessageFlags.Seen))
                {
                    noLeido = true;
                }
            }

            return noLeido;
        }

        /// <summary>
        /// bandeja is the stored mailbox id (INBOX or SENTS) and ruta the server folder path. For
        /// each server UID, a stored message has its contact resolved when missing and its read
        /// state refreshed; an unknown one is downloaded, converted and inserted. An insert failure
        /// is recorded and the loop goes on; any other exception ends the loop. Returns the last
        /// error text or an empty string.
        /// </summary>
        public string _GetMensajesBandejas(string bandeja, string ruta)
        {
            Conectar();

            string retorno = string.Empty;
            try
            {
                var carpeta = _client.GetFolder(ruta);
                if (carpeta != null)
                {
                    carpeta.Open(FolderAccess.ReadOnly);
                    var uids = carpeta.Search(SearchQuery.All);
                    foreach (var uid in uids)
                    {
                        var entiMessage = new Mensaje();
                        Mensajes reglaMessage = new Mensajes();

                        // Stored messages are keyed by mailbox, user and UID.
                        if (reglaMessage.ExisteMensaje(bandeja, _idUsuario, (int)uid.Id))
                        {
                            entiMessage = reglaMessage.GetUno(bandeja, _idUsuario, (int)uid.Id, true);
                            // Contact matching runs only for records with no contact type at all.
                            if(entiMessage.TipoContacto == null)
                            {
                                tipoContacto = entiMessage.TipoContacto;
                                idCliente = entiMessage.IdCliente;
                                idProveedor = entiMessage.IdProveedor;
                                // INBOX messages are matched by sender and SENTS messages by
                                // recipients; other mailboxes keep their contact data as loaded.
                                switch (bandeja)
                                {
                                    case "INBOX":
                                        RecuperaDatosContacto(ref tipoContacto, ref idCliente, ref idProveedor, ExtraerCorreos(entiMessage.Remitente));
                                        entiMessage.TipoContacto = tipoContacto;
                                        entiMessage.IdCliente = idCliente;
                                        entiMessage.IdProveedor = idProveedor;
                                        break;
                                    case "SENTS":
                                        RecuperaDatosContacto(ref tipoContacto, ref idCliente, ref idProveedor, ExtraerCorreos(entiMessage.Destinatarios));
                                        entiMessage.TipoContacto = tipoContacto;
                                        entiMessage.IdCliente = idCliente;
                                        entiMessage.IdProveedor = idProveedor;
                                        break;
                                }
                            }

                            // The read state is copied from the server on every load, so changes
                            // made in other mail clients show up here.
                            entiMessage.Leido = !VerificaLesturaMensage(uid, ruta);
                            reglaMessage.Actualizar(entiMessage);
                        }
                        else
                        {
                            // Downloads the full message, bodies and attachments included.
                            var message = carpeta.GetMessage(uid);

                            entiMessage.IdBandeja = bandeja;
                            entiMessage.IdMensaje = reglaMessage.GetCodigoMaximo(bandeja) + 1;
                            // Single quotes are replaced by spaces in subject, addresses and text
                            // body before storing.
                            entiMessage.Asunto = (message.Subject ?? string.Empty).Replace("'"," ");
                            entiMessage.Remitente = message.From.ToString().Replace("'", " ");
                            entiMessage.Destinatarios = string.Join(";", message.To.Select(to => to.ToString())).Replace("'", " ");
                            entiMessage.CopiaPara = string.Join(";", message.Cc.Select(cc => cc.ToString())).Replace("'", " ");
                            entiMessage.CopiaOculta = string.Join(";", message.Bcc.Select(bcc => bcc.ToString())).Replace("'", " ");
                            // LocalDateTime converts the send date to this machine's time zone.
                            entiMessage.FechaEnvio = message.Date.LocalDateTime;
                            entiMessage.CuerpoTexto = string.IsNullOrEmpty(message.TextBody) ? string.Empty : message.TextBody.Replace("'", " ");
                            entiMessage.CuerpoHtml = string.Empty;
                            if (!string.IsNullOrEmpty(message.HtmlBody))
                            {
                                //  Mapeo de cuerpo Html
                                HtmlDocument doc = new HtmlDocument();
                                doc.LoadHtml(message.HtmlBody);
                                // Eliminar manualmente todos los nodos de tipo <script> y <style>
                                doc.DocumentNode.Descendants()
                                    .Where(n => n.Name == "script" || n.Name == "style")
                                    .ToList()
                                    .ForEach(n => n.Remove());
                                // After script and style nodes are removed with HtmlAgilityPack,
                                // single quotes are deleted from the HTML rather than replaced by
                                // spaces.
                                entiMessage.CuerpoHtml = doc.DocumentNode.OuterHtml.Replace("'", "");
                            }
                           
                            entiMessage.IdUsuario = _idUsuario;

                            tipoContacto = entiMessage.TipoContacto;
                            idCliente = entiMessage.IdCliente;
                            idProveedor = entiMessage.IdProveedor;
                            switch (bandeja)
                            {
                                case "INBOX":
                                    RecuperaDatosContacto(ref tipoContacto, ref idCliente, ref idProveedor, ExtraerCorreos(message.From.ToString()));
                                    entiMessage.TipoContacto = tipoContacto;
                                    entiMessage.IdCliente = idCliente;
                                    entiMessage.IdProveedor = idProveedor;
                                    break;
                                case "SENTS":
                                    // To.ToString() gives the full recipient list as text;
                                    // ExtraerCorreos pulls the bare addresses out of it.
                                    RecuperaDatosContacto(ref tipoContacto, ref idCliente, ref idProveedor, ExtraerCorreos(message.To.ToString()));
                                    entiMessage.TipoContacto = tipoContacto;
                                    entiMessage.IdCliente = idCliente;
                                    entiMessage.IdProveedor = idProveedor;
                                    break;
                            }

                            // UIDs are stored as int, so values above int.MaxValue wrap to
                            // negative numbers.
                            entiMessage.Uids = (int)uid.Id;
                            entiMessage.Leido = !VerificaLesturaMensage(uid,ruta);

                            entiMessage.Adjuntos = message.Attachments.Count() > 0 ? true : false;
              
                            entiMessage.ArchivosAdj = new List<MensajeAdjunto>();
                            int cont = 1;
                            foreach(var attachment in message.Attachments)
                            {
                                var entA = new MensajeAdjunto();
                               
                                var fileName = attachment.ContentDisposition?.FileName ?? attachment.ContentType.Name;
                                if (!string.IsNullOrEmpty(fileName))
                                {
                                    entA.IdBandeja = bandeja;
                                    entA.IdMensaje = entiMessage.IdMensaje;
                                    entA.IdUsuario = _idUsuario;
                                    entA.IdAdjunto = cont;
                                    entA.NombAdjun = fileName;
                                }
                                entiMessage.ArchivosAdj.Add(entA);
                                cont++;
                            }

                            // A failed insert only records the error, so one bad message does not
                            // stop the remaining UIDs.
                            try
                            {
                                reglaMessage.Insertar(entiMessage);
                            }
                            catch (Exception ex)
                            {
                                retorno = $"Error al cargar la copia del correo: {ex.Message}";
                            }
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                retorno = $"Error al guardar la copia del correo: {ex.Message}";
            }
            finally
            {
                Desconectar();
            }
            return retorno;
        }

        /// <summary>
        /// Downloads the message with the given UID from folder rutas, writes each MIME part whose
        /// file name equals nomArchivo (case-sensitive) into the temp folder and opens it with the
        /// program the shell associates with its type. Returns an empty string or the error text.
        /// </summary>
        public string _GetAdjuntoMensaje(string rutas, int uid, string nomArchivo)
        {

            Conectar();
            string retorno = string.Empty;

            try
            {
                var reglaMessage = new Mensajes();
                var carpeta = _client.GetFolder(rutas);

                carpeta.Open(FolderAccess.ReadOnly);
                var id = new UniqueId((uint)uid);
                var mensaje = carpeta.GetMessage(id);

                foreach (var attachment in mensaje.Attachments)
                {
                    // Intentar obtener el nombre del archivo
                    if (attachment is MimePart part)
                    {
                        string fileName = part.FileName;

                        if (nomArchivo == fileName)
                        {
                            // Guardar el archivo localmente
                            string filePath = RutaAdjuntoTemporal(fileName);
                            // Names that RutaAdjuntoTemporal rejects are skipped instead of
                            // written.
                            if (filePath == null)
                            {
                                continue;
                            }
                            // File.Create overwrites an existing temp file of the same name, so
                            // opening the same attachment twice reuses one file.
                            using (var stream = File.Create(filePath))
                            {
                                // DecodeTo undoes the transfer encoding, such as base64, and
                                // writes the raw file bytes.
                                part.Content.DecodeTo(stream);
                            }
                            if (File.Exists(filePath))
                            {
                                // UseShellExecute lets the operating system choose the program by
                                // file type instead of running the file itself.
                                Process.Start(new ProcessStartInfo(filePath) { UseShellExecute = true });
                            }
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                retorno = $"Error al guardar la copia del correo: {ex.Message}";
            }
            finally
            {
                Desconectar();
            }
            return retorno;
        }

        /// <summary>
        /// Builds a path in the temp folder from only the last segment of fileName, so a name like
        /// docs/report.pdf becomes report.pdf there. Returns null for empty names, . or .., or any
        /// result that does not land strictly inside the temp folder.
        /// </summary>
        private static string RutaAdjuntoTemporal(string fileName)
        {
            string carpeta = Path.GetFullPath(Path.GetTempPath());
            // The trailing separator keeps the prefix check from accepting a sibling folder whose
            // name starts with the temp folder's name.
            if (!carpeta.EndsWith(Path.DirectorySeparatorChar.ToString()))
                carpeta += Path.DirectorySeparatorChar;

            string nombre = Path.GetFileName(fileName);
            if (string.IsNullOrEmpty(nombre) || nombre == "." || nombre == "..")
                return null;

            string ruta = Path.GetFullPath(Path.Combine(carpeta, nombre));
            // The length check rejects a path equal to the folder itself.
            if (!ruta.StartsWith(carpeta, StringComparison.OrdinalIgnoreCase) || ruta.Length <= carpeta.Length)
                return null;

            return ruta;
        }

        /// <summary>
        /// Returns every address-shaped match in order of appearance, duplicates included; a
        /// display name followed by an address in angle brackets yields only the address. Text
        /// without addresses gives an empty list.
        /// </summary>
        private static List<string> ExtraerCorreos(string textoDelCorreo)
        {
            string patronCorreo = @"\b[A-Za-z0-9._%+-]+@[A-Za-z0-9.-]+\.[A-Z|a-z]{2,}\b";
            MatchCollection coincidencias = Regex.Matches(textoDelCorreo, patronCorreo);

            List<string> correosObtenidos = new List<string>();

            Console.WriteLine("Correos encontrados:");
            foreach (Match coincidencia in coincidencias)
            {
                correosObtenidos.Add(coincidencia.Value);
            }
            return correosObtenidos;
        }

        /// <summary>
        /// Only acts when the contact type is - or empty; otherwise all values stay as passed.
        /// Addresses are tried in order, and for each one customers, then customer contacts, then
        /// suppliers are queried; the first id other than 0 sets the type and its id and returns. A
        /// customer contact hit is stored as CLI with the contact's id in _IdCliente. No match
        /// leaves the values unchanged.
        /// </summary>
        private void RecuperaDatosContacto(ref string _TipoContacto, ref long? _IdCliente, ref long? _IdProveedor, List<string> _Correos)
        {
            foreach (string correo in _Correos)
            {
                if(_TipoContacto == "-" || string.IsNullOrEmpty(_TipoContacto))
                {
                    Clientes regClientes = new Clientes();
                    long idCliente = regClientes.GetFiltradoPorCorreo(correo);
                    if (idCliente != 0)
                    {
                        _TipoContacto = "CLI";
                        _IdCliente = idCliente;
                        return;
                    }

                    ClientesContactos regCliContactos = new ClientesContactos();
                    long idContacto = regCliContactos.GetFiltradoPorCorreo(correo);
                    if (idContacto != 0)
                    {
                        _TipoContacto = "CLI";
                        _IdCliente = idContacto;
                        return;
                    }

                    Proveedores regProveedores = new Proveedores();
                    long idProveedor = regProveedores.GetFiltradoPorCorreo(correo);
                    if (idProveedor != 0)
                    {
                        _TipoContacto = "PRV";
                        _IdProveedor = idProveedor;
                        return;
                    }
                }
            }
        }

        /// <summary>
        /// Each message is matched by sender (INBOX) or recipients (SENTS), then saved whatever its
        /// mailbox. An exception stops the remaining messages and is swallowed; those already saved
        /// stay saved.
        /// </summary>
        private void _ReVincularCorreos(List<Mensaje> _Mensajes)
        {
            try
            {
                Mensajes reglaMessage = new Mensajes();
                foreach (var entiMessage in _Mensajes) 
                {
                    string _TipoContacto = entiMessage.TipoContacto;
                    long? _IdCliente = entiMessage.IdCliente;
                    long? _IdProveedor = entiMessage.IdProveedor;
                    switch (entiMessage.IdBandeja)
                    {
                        case "INBOX":
                            RecuperaDatosContacto(ref _TipoContacto, ref _IdCliente, ref _IdProveedor, ExtraerCorreos(entiMessage.Remitente));
                            entiMessage.TipoContacto = _TipoContacto;
                            entiMessage.IdCliente = _IdCliente;
                            entiMessage.IdProveedor = _IdProveedor;
                            break;
                        case "SENTS":
                            RecuperaDatosContacto(ref _TipoContacto, ref _IdCliente, ref _IdProveedor, ExtraerCorreos(entiMessage.Destinatarios));
                            entiMessage.TipoContacto = _TipoContacto;
                            entiMessage.IdCliente = _IdCliente;
                            entiMessage.IdProveedor = _IdProveedor;
                            break;
                    }
                    reglaMessage.Actualizar(entiMessage);
                }
            }
            catch (Exception ex)
            {
                string strerror = $"Error al guardar la copia del correo: {ex.Message}";
            }
        }


        #endregion
    }

    /// <summary>
    /// Thin POP3 wrapper: Conectar must run before the count methods, and Desconectar also disposes
    /// the client, so the instance cannot connect again afterwards.
    /// </summary>
    public class Pop3 : Correos
    {

        public Pop3Client _client;

        #region Constructores
        public Pop3(string pop3Server, int port, string username, string password)
        {
            _client = new Pop3Client();
            _Servidor = pop3Server;
            _portServ = port;
            _username = username;
            _password = password;
        }
        #endregion

        #region MetodosPúblicos
        public void Conectar()
        {
            // Always uses SSL from the start, whatever the port.
            _client.Connect(_Servidor, _portServ, true);

            _client.Authenticate(_username, _password);
        }

        public void Desconectar()
        {
            _client.Disconnect(true);
            _client.Dispose();
        }

        public int GetCantidadTotalMensajes()
        {
            return _client.GetMessageCount();

        }

        /// <summary>
        /// Downloads each message just to count it, indices 0 to total - 1; the result matches
        /// GetMessageCount unless a download throws.
        /// </summary>
        public int GetCantidadMensajesTipos()
        {
            int valor = 0;

            int totalMessage = _client.GetMessageCount();

            for (int i = 0; i < totalMessage; i++)
            {
                var message = _client.GetMessage(i);

                valor++;
            }
            return valor;

        }

        #endregion
    }

    /// <summary>
    /// Clases que se encargan de salida de los correos
    /// </summary>
    public class Smtp : Correos
    {
        /// <summary>
        /// Outgoing settings kept in their own fields; the inherited server, port and credential
        /// fields are not set by this class.
        /// </summary>
        public string _ServidorSMTP = string.Empty;
        public string _UsuarioCorreo = string.Empty;
        public string _ClaveCorreo = string.Empty;
        public int _PuertoSalida;
        public bool _MailRequiereSSL;

        
        #region Constructores
        public Smtp(string ServidorSMTP, int PuertoSalida, bool MailRequiereSSL, string UsuarioSMTP, string ClaveSMTP)
        {
            _ServidorSMTP = ServidorSMTP;
            _PuertoSalida = PuertoSalida;
            _MailRequiereSSL = MailRequiereSSL;
            _UsuarioCorreo = UsuarioSMTP;
            _ClaveCorreo = ClaveSMTP;
        }
        #endregion

        #region MetodosPúblicos
        /// <summary>
        /// Opens a short SMTP session and logs in; true only when both the connection and
        /// authentication succeed. Any exception gives false, and the client is disposed in every
        /// case.
        /// </summary>
        public bool ValidaServidor()
        {
            bool isConnected = false;
            try
            {
                using (var client = new MailKit.Net.Smtp.SmtpClient())
                {
                    // When SSL is required the connection starts encrypted, as on port 465;
                    // otherwise Auto lets MailKit pick, using STARTTLS when the server offers it.
                    client.Connect(_ServidorSMTP, _PuertoSalida,_MailRequiereSSL ? MailKit.Security.SecureSocketOptions.SslOnConnect : MailKit.Security.SecureSocketOptions.Auto);
                      
                    client.Authenticate(_UsuarioCorreo, _ClaveCorreo);
                    isConnected = client.IsConnected;
                }
            }
            catch 
            {
                isConnected= false;
            }
            return isConnected;
        }
        #endregion
    }
}
