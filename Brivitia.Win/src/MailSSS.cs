/*
 * Builds and sends one HTML mail with MailKit. CrearMail must run first, because it creates the
 * message and body that AgregarAdjunto and EnviarMail use. EnviarMail comes last: it turns the
 * body into the message's content and sends it. Every server setting is read from the application
 * parameters at the moment it is needed, through Parametro.
 */
using System.Collections.Generic;
using System.IO;
using MailKit.Net.Smtp;
using MailKit.Security;
using MimeKit;

namespace Brivitia.Win
{
    /// <summary>
    /// A mail sent through the company's SMTP server (MailKit), with the server, sender and login that the
    /// application parameters hold (MailServidor, MailDireccion, MailUsuario, MailPassword, MailPuertoSalida,
    /// MailRequiereSSL, MailRequiereAutenticacion). The body is HTML.
    /// </summary>
    public class MailSSS
    {
        private MimeMessage _mail;
        private BodyBuilder _cuerpo;

        /// <summary>
        /// Calling this again starts a new message and drops the recipients and attachments added
        /// before.
        /// </summary>
        public void CrearMail(string[] para, string asunto, string cuerpo, string[] copia, string[] copiaOculta)
        {
            _mail = new MimeMessage();
            _mail.From.Add(MailboxAddress.Parse(Parametro("MailDireccion")));
            Agregar(_mail.To, para);
            Agregar(_mail.Cc, copia);
            Agregar(_mail.Bcc, copiaOculta);
            _mail.Subject = asunto;
            _cuerpo = new BodyBuilder { HtmlBody = cuerpo };
        }

        public void AgregarAdjunto(string archivo)
        {
            // The file is read whole into memory here, when it is added, not at send time.
            _cuerpo.Attachments.Add(archivo, File.ReadAllBytes(archivo));
        }

        public void EnviarMail()
        {
            _mail.Body = _cuerpo.ToMessageBody();
            using (var cliente = new SmtpClient())
            {
                // Without the parameters, SSL is off and the port is 25. SslOnConnect opens TLS at
                // once, while Auto lets MailKit choose, such as STARTTLS when the server offers
                // it.
                bool ssl = bool.Parse(Parametro("MailRequiereSSL", bool.FalseString));
                cliente.Connect(Parametro("MailServidor"), int.Parse(Parametro("MailPuertoSalida", "25")),
                                ssl ? SecureSocketOptions.SslOnConnect : SecureSocketOptions.Auto);
                if (bool.Parse(Parametro("MailRequiereAutenticacion", bool.FalseString)))
                    cliente.Authenticate(Parametro("MailUsuario"), Parametro("MailPassword"));
                cliente.Send(_mail);
                cliente.Disconnect(true);
            }
        }

        /// <summary>
        /// Each entry may hold several addresses joined by ';', so one entry with two of them
        /// yields two mailboxes. Blank pieces are skipped, and a null list adds nothing.
        /// </summary>
        private static void Agregar(InternetAddressList lista, IEnumerable<string> direcciones)
        {
            if (direcciones == null) return;
            foreach (string direccion in direcciones)
                foreach (string una in direccion.Split(';'))
                    if (!string.IsNullOrWhiteSpace(una)) lista.Add(MailboxAddress.Parse(una.Trim()));
        }

        /// <summary>
        /// A new Parametros object is made for each lookup, with porDefecto passed as the fallback
        /// value.
        /// </summary>
        private static string Parametro(string id, string porDefecto = "")
        {
            return new Brivitia.Reglas.Parametros().GetValorPD(id, porDefecto);
        }
    }
}
