/*
 * Runs the Correos classes against a live mail server whose host and account come from the
 * application settings. Before every test the constructor empties INBOX and Sent over IMAP and
 * appends two fresh unread mails built by Correo. It also deletes the stored attachments and
 * messages of the user correo. Guardados reads what the copy wrote into Mensajes, per mailbox and
 * in uid order. The tests compare those rows with the server's counts and flags after copying,
 * marking read or unread, deleting and saving an outgoing mail. POP3 gets a count check and SMTP a
 * login check.
 */
using Brivitia.Reglas;
using MailKit;
using MailKit.Net.Imap;
using MailKit.Search;
using MimeKit;
using System;
using System.Configuration;
using System.Data;
using System.Linq;
using System.Net.Mail;
using Xunit;

namespace Interfases.Tests
{
    /// <summary>
    /// The mail jobs against the local mail server of .ci/mail.sh (dovecot's IMAP and POP3 with SSL, postfix's SMTP).
    /// Each test starts from the tests' mailbox holding two unread mails in its inbox (one from a customer, one from a
    /// supplier with an attachment) and an empty Sent folder, and from no stored mail of the user "correo".
    /// </summary>
    [Collection("Base")]
    public class CorreosServidorTests
    {
        /// <summary>
        /// Read once from appSettings; every server call below uses the same host and account.
        /// </summary>
        private static readonly string Servidor = ConfigurationManager.AppSettings["ServidorCorreo"];
        private static readonly string Usuario = ConfigurationManager.AppSettings["UsuarioCorreo"];
        private static readonly string Clave = ConfigurationManager.AppSettings["ClaveCorreo"];
        /// <summary>
        /// The user id the stored mails are filed under; both the cleanup and Guardados filter on
        /// it.
        /// </summary>
        private const string IdUsuario = "correo";

        /// <summary>
        /// xUnit builds a new instance per test, so this reset runs before each one.
        /// </summary>
        public CorreosServidorTests(BaseDeDatos bd)
        {
            using (var cliente = new ImapClient())
            {
                // Port 993 with SSL on.
                cliente.Connect(Servidor, 993, true);
                cliente.Authenticate(Usuario, Clave);
                foreach (var ruta in new[] { "INBOX", "Sent" })
                {
                    var carpeta = cliente.GetFolder(ruta);
                    carpeta.Open(FolderAccess.ReadWrite);
                    // Every message is flagged Deleted silently and then expunged, leaving the
                    // folder empty.
                    carpeta.AddFlags(carpeta.Search(SearchQuery.All), MessageFlags.Deleted, true);
                    carpeta.Expunge();
                }
                // Appended without flags, so both arrive unread; the second one carries an
                // attachment.
                cliente.Inbox.Append(Correo("Ana Gómez <ana@cliente.com>", "Pedido de turnos", null));
                cliente.Inbox.Append(Correo("ventas@zeta.com", "Factura", "factura.pdf"));
                cliente.Disconnect(true);
            }
            var da = new Brivitia.Datos.DataAccess();
            // The attachment table is cleared before Mensajes, in both cases only for this user.
            foreach (var tabla in new[] { "MensajesAdjuntos", "Mensajes" })
            {
                var cmd = da.Command;
                // The table name comes from the fixed list above; the user id goes in as a
                // parameter.
                cmd.CommandText = "DELETE FROM " + tabla + " WHERE IdUsuario = @usuario";
                var p = cmd.CreateParameter();
                p.ParameterName = "@usuario";
                p.Value = IdUsuario;
                cmd.Parameters.Add(p);
                da.ExecuteNonQuery(cmd);
            }
        }

        private static MimeMessage Correo(string remitente, string asunto, string adjunto)
        {
            var cuerpo = new BodyBuilder { TextBody = asunto + ": texto." };
            // The attachment is a short fixed byte array; only its file name is checked later.
            if (adjunto != null) cuerpo.Attachments.Add(adjunto, new byte[] { 0x25, 0x50, 0x44, 0x46 });
            var m = new MimeMessage { Subject = asunto, Body = cuerpo.ToMessageBody() };
            m.From.Add(MailboxAddress.Parse(remitente));
            m.To.Add(MailboxAddress.Parse(Usuario + "@localhost"));
            return m;
        }

        private static Correos.Imap Imap() { return new Correos.Imap(Servidor, 993, Usuario, Clave, IdUsuario); }

        /// <summary>The mails stored for the user in a mailbox, by their server uid.</summary>
        private static DataRow[] Guardados(string bandeja)
        {
            // All rows are read and filtered in memory; Uids is ordered numerically, so inbox rows
            // follow the order in which the mails were appended.
            return new Brivitia.Datos.DataAccess().GetDataTable("SELECT IdBandeja, IdUsuario, Uids, Asunto, Leido, TipoContacto, IdCliente, IdProveedor, Adjuntos FROM Mensajes")
                .Select().Where(r => r["IdUsuario"].ToString() == IdUsuario && r["IdBandeja"].ToString() == bandeja)
                .OrderBy(r => Convert.ToInt32(r["Uids"])).ToArray();
        }

        [Fact]
        public void LosCorreosDeLasBandejasSeCopianUnaSolaVezEnMensajes()
        {
            var imap = Imap();
            Assert.Equal(2, imap.GetCantidadMensajes("INBOX"));
            Assert.Equal(2, imap.GetCantidadMensajesNoLeidos("INBOX"));
            int finalizados = 0;
            imap.ProcesoFinalizado += (s, e) => finalizados++;

            // Calling the copy twice and still finding two rows shows that a mail already stored
            // is not stored again; the event fires once per call.
            Assert.True(imap.GetMensajesBandejas());
            Assert.True(imap.GetMensajesBandejas());

            Assert.Equal(2, finalizados);
            var guardados = Guardados("INBOX");
            Assert.Equal(new[] { "Pedido de turnos", "Factura" }, guardados.Select(r => r["Asunto"].ToString()));
            // A null id concatenates as empty text, so "CLI 2 " is customer 2 with no supplier and
            // "PRV  10" is supplier 10 with no customer.
            Assert.Equal(new[] { "CLI 2 ", "PRV  10" }, guardados.Select(r => r["TipoContacto"] + " " + r["IdCliente"] + " " + r["IdProveedor"]));
            Assert.All(guardados, r => Assert.False(Convert.ToBoolean(r["Leido"])));
            Assert.Empty(Guardados("SENTS"));
            // The second row by uid is the mail with the attachment; the last-message and new-mail
            // queries both return its uid.
            int ultimo = Convert.ToInt32(guardados[1]["Uids"]);
            var conAdjunto = new Mensajes().GetUno("INBOX", IdUsuario, ultimo, true);
            Assert.True(conAdjunto.Adjuntos);
            Assert.Equal("factura.pdf", Assert.Single(conAdjunto.ArchivosAdj).NombAdjun);
            Assert.Equal(ultimo, imap.GetUltimoMensajesBandejas("INBOX"));
            Assert.Equal(ultimo, imap.GetAlertaMensajesNuevo("INBOX"));
        }

        [Fact]
        public void LaCopiaDeLasBandejasConOtraClaveNoSeDaPorBuena()
        {
            // Same account with another password.
            var imap = new Correos.Imap(Servidor, 993, Usuario, "otra", IdUsuario);
            string mensaje = null;
            imap.ProcesoFinalizado += (s, e) => mensaje = e.Mensaje;

            // The copy reports failure both through its result and through the ProcesoFinalizado
            // message, and stores nothing.
            Assert.False(imap.GetMensajesBandejas());

            Assert.NotEqual("", mensaje);
            Assert.Empty(Guardados("INBOX"));
        }

        [Fact]
        public void UnCorreoSeMarcaLeidoEnElServidorYEnMensajesYSeBorra()
        {
            var imap = Imap();
            imap.GetMensajesBandejas();
            int uid = Convert.ToInt32(Guardados("INBOX")[0]["Uids"]);

            // The arguments are the stored mailbox, the uid, the server folder and whether the
            // mail is read; the change reaches both the server flag and the stored row.
            Assert.True(imap.MarcarMensajeLeido("INBOX", uid, "INBOX", true));
            Assert.Equal(1, imap.GetCantidadMensajesNoLeidos("INBOX"));
            Assert.True(new Mensajes().GetUno("INBOX", IdUsuario, uid, false).Leido);

            // Deleting the mail just marked read leaves one mail on the server, and that one is
            // still unread.
            Assert.True(imap.EliminaMensajes("INBOX", uid));
            Assert.Equal(1, imap.GetCantidadMensajes("INBOX"));
            Assert.Equal(1, imap.GetCantidadMensajesNoLeidos("INBOX"));
        }

        [Fact]
        public void Pop3CuentaLosCorreosDelBuzon()
        {
            var pop3 = new Correos.Pop3(Servidor, 995, Usuario, Clave);
            pop3.Conectar();
            Assert.Equal(2, pop3.GetCantidadTotalMensajes());
            Assert.Equal(2, pop3.GetCantidadMensajesTipos());
            pop3.Desconectar();
        }

        [Fact]
        public void UnCorreoSalienteSeGuardaEnEnviadosYEnMensajesConSuContacto()
        {
            var imap = Imap();
            var correo = new MailMessage(Usuario + "@localhost", "compras@perales.com", "Presupuesto", "Adjunto el presupuesto.");

            // The sent mail's copy is stored with customer 3 and type CLI.
            Assert.Equal("", imap.GuardaCorreoSaliente(correo, 3, "CLI"));

            Assert.Equal(1, imap.GetCantidadMensajes("Sent"));
            var enviado = Assert.Single(Guardados("SENTS"));
            Assert.Equal("Presupuesto", enviado["Asunto"]);
            Assert.Equal("CLI 3", enviado["TipoContacto"] + " " + enviado["IdCliente"]);
            // The outgoing copy is stored as read.
            Assert.True(Convert.ToBoolean(enviado["Leido"]));

            int uid = Convert.ToInt32(enviado["Uids"]);
            // The stored mailbox is SENTS while the server folder is Sent; false marks the mail
            // unread in both places.
            Assert.True(imap.MarcarMensajeLeido("SENTS", uid, "Sent", false));
            Assert.Equal(1, imap.GetCantidadMensajesNoLeidos("Sent"));
            Assert.False(new Mensajes().GetUno("SENTS", IdUsuario, uid, false).Leido);
        }

        [Fact]
        public void ElServidorSmtpLocalSeValidaConSuClaveYNoConOtra()
        {
            // Port 25 without SSL; only the right password validates.
            Assert.True(new Correos.Smtp(Servidor, 25, false, Usuario, Clave).ValidaServidor());
            Assert.False(new Correos.Smtp(Servidor, 25, false, Usuario, "otra").ValidaServidor());
        }
    }
}
