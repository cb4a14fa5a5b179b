/*
 * Tests mail logic that needs only the interfases database. Guardar stores a mail the way the IMAP
 * copy would, numbering it one past the mailbox's highest IdMensaje, and reads it back with its
 * attachments. The tests relink stored mails to customers, contacts and suppliers by address and
 * check lookups by mailbox, user and uid. They also list the mail mailboxes and check the results
 * returned when no server answers or no process matches.
 */
using Brivitia.Entidades;
using Brivitia.Reglas;
using System;
using System.Collections.Generic;
using System.Linq;
using Xunit;

namespace Interfases.Tests
{
    /// <summary>
    /// The mail code that needs no mail server: linking stored mails to customers and suppliers, the
    /// stored mails and mailboxes it rests on, and the answers when a server can't be reached.
    /// </summary>
    [Collection("Base")]
    public class CorreosTests
    {
        public CorreosTests(BaseDeDatos bd) { }

        /// <summary>Stores a mail the way the IMAP copy does: the next number of its mailbox.</summary>
        private static Mensaje Guardar(string bandeja, int uid, string remitente, string destinatarios, string tipoContacto = null,
            long? idCliente = null, List<MensajeAdjunto> adjuntos = null)
        {
            var regla = new Mensajes();
            // IdMensaje is the mailbox's highest code plus one, so an empty mailbox gives 1 and
            // the next mail 2; Adjuntos is true only when a list is passed.
            var m = new Mensaje
            {
                IdBandeja = bandeja,
                IdMensaje = regla.GetCodigoMaximo(bandeja) + 1,
                IdUsuario = "admin",
                Uids = uid,
                Asunto = "Pedido " + uid,
                Remitente = remitente,
                Destinatarios = destinatarios,
                CopiaPara = "",
                CopiaOculta = "",
                FechaEnvio = new DateTime(2024, 5, 2, 10, 30, 0),
                CuerpoTexto = "Texto",
                CuerpoHtml = "",
                TipoContacto = tipoContacto,
                IdCliente = idCliente,
                Adjuntos = adjuntos != null,
                ArchivosAdj = adjuntos ?? new List<MensajeAdjunto>()
            };
            regla.Insertar(m);
            // Read back with attachments, so the caller gets the stored row, IdMensaje included.
            return regla.GetUno(bandeja, "admin", uid, true);
        }

        [Fact]
        public void ReVincularUneCadaCorreoAlClienteContactoOProveedorDeSuDireccion()
        {
            // Inbound mails are matched by sender and the SENTS mail by its recipient; an unknown
            // address gets no link.
            var mensajes = new List<Mensaje>
            {
                Guardar("INBOX", 101, "Ana Gómez <ana@cliente.com>", "yo@empresa.com"),
                Guardar("SENTS", 102, "yo@empresa.com", "Compras <compras@perales.com>"),
                Guardar("INBOX", 103, "ventas@zeta.com", "yo@empresa.com"),
                Guardar("INBOX", 104, "nadie@otro.com", "yo@empresa.com"),
                // Already linked: a mail of a supplier's address stays with its customer.
                Guardar("INBOX", 105, "ventas@zeta.com", "yo@empresa.com", "CLI", 1),
            };

            new Correos.Imap("mail.invalid", 993, "u", "p", "admin").ReVincularCorreos(mensajes);

            var regla = new Mensajes();
            // Uid 102 is the only mail stored in SENTS; the rest are in INBOX.
            Func<int, Mensaje> leer = uid => regla.GetUno(uid == 102 ? "SENTS" : "INBOX", "admin", uid, false);
            Assert.Equal("CLI", leer(101).TipoContacto);
            Assert.Equal(2L, leer(101).IdCliente);
            Assert.Equal("CLI", leer(102).TipoContacto);
            // The sent mail is linked to customer 3 through its recipient.
            Assert.Equal(3L, leer(102).IdCliente);
            Assert.Equal("PRV", leer(103).TipoContacto);
            Assert.Equal(10L, leer(103).IdProveedor);
            // A supplier match sets only IdProveedor.
            Assert.Null(leer(103).IdCliente);
            Assert.Null(leer(104).TipoContacto);
            // A mail already linked keeps its customer even though its address is a supplier's,
            // and gains no supplier.
            Assert.Equal("CLI", leer(105).TipoContacto);
            Assert.Equal(1L, leer(105).IdCliente);
            Assert.Null(leer(105).IdProveedor);
        }

        [Fact]
        public void UnMensajeGuardadoSeEncuentraPorBandejaUsuarioYUidConSusAdjuntos()
        {
            var regla = new Mensajes();
            // An empty mailbox reports 0 as its highest code.
            Assert.Equal(0, regla.GetCodigoMaximo("ARCHIVO"));
            var adjuntos = new List<MensajeAdjunto>
            {
                new MensajeAdjunto { IdAdjunto = 1, NombAdjun = "factura.pdf" },
                new MensajeAdjunto { IdAdjunto = 2, NombAdjun = "remito.pdf" }
            };
            Guardar("ARCHIVO", 7, "ana@cliente.com", "yo@empresa.com", adjuntos: adjuntos);
            var leido = Guardar("ARCHIVO", 8, "ana@cliente.com", "yo@empresa.com");

            Assert.Equal(2, regla.GetCodigoMaximo("ARCHIVO"));
            Assert.Equal(2, leido.IdMensaje);
            Assert.True(regla.ExisteMensaje("ARCHIVO", "admin", 7));
            // The lookup is per user: the same uid under another user is not found.
            Assert.False(regla.ExisteMensaje("ARCHIVO", "otro", 7));
            var m = regla.GetUno("ARCHIVO", "admin", 7, true);
            Assert.Equal(1, m.IdMensaje);
            Assert.True(m.Adjuntos);
            Assert.Equal(new[] { "factura.pdf", "remito.pdf" }, m.ArchivosAdj.Select(a => a.NombAdjun));
            // The send date comes back unchanged from the table.
            Assert.Equal(new DateTime(2024, 5, 2, 10, 30, 0), m.FechaEnvio);

            m.Leido = true;
            regla.Actualizar(m);
            Assert.True(regla.GetUno("ARCHIVO", "admin", 7, false).Leido);
            // A uid with no stored mail throws instead of returning null.
            Assert.Throws<Brivitia.Ayudantes.BrivitiaException>(() => regla.GetUno("ARCHIVO", "admin", 9, false));
        }

        [Fact]
        public void LasBandejasDeCorreoSonLaEntradaYLosEnviados()
        {
            var bandejas = new Bandejas().GetTodos("CORREO");
            // Only the two mail mailboxes exist for CORREO, in this order, and the inbox's server
            // path equals its id.
            Assert.Equal(new[] { "INBOX", "SENTS" }, bandejas.Select(b => b.IdBandeja));
            Assert.Equal("INBOX", bandejas[0].RutaBandeja);
            Assert.Empty(new Bandejas().GetTodos("WHATSAPP"));
        }

        [Fact]
        public void SinServidorLaValidacionSmtpDaFalsoYLaConexionImapDevuelveElError()
        {
            // Nothing listens on port 9 of this machine.
            Assert.False(new Correos.Smtp("localhost", 9, false, "u", "p").ValidaServidor());
            // The failing connection returns its error as text instead of throwing.
            Assert.NotEqual("", new Correos.Imap("localhost", 9, "u", "p", "admin").Conectar());
        }

        [Fact]
        public void SinProcesoConEseNombreNoHayRuta()
        {
            // No running process has this name, so no path is returned.
            Assert.Null(new General().GetPathApp("ningun-proceso-con-este-nombre"));
        }
    }
}
