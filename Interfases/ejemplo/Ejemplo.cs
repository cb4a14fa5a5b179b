// The README's example of Interfases' mail jobs: counts a mailbox's mails over IMAP and POP3, copies the mailboxes that
// table Bandejas names into table Mensajes, and validates the SMTP server. The server and mailbox come from App.config.
using System;
using System.Configuration;
using System.Data;

static class Ejemplo
{
    static int Main()
    {
        string servidor = ConfigurationManager.AppSettings["ServidorCorreo"];
        string usuario = ConfigurationManager.AppSettings["UsuarioCorreo"];
        string clave = ConfigurationManager.AppSettings["ClaveCorreo"];

        var imap = new Correos.Imap(servidor, 993, usuario, clave, "admin");
        string error = imap.Conectar();
        if (error != "") { Console.WriteLine("IMAP: " + error); return 1; }
        Console.WriteLine("INBOX: " + imap.GetCantidadMensajes("INBOX") + " mensajes, " + imap.GetCantidadMensajesNoLeidos("INBOX") + " sin leer");

        var pop3 = new Correos.Pop3(servidor, 995, usuario, clave);
        pop3.Conectar();
        Console.WriteLine("POP3: " + pop3.GetCantidadTotalMensajes() + " mensajes");
        pop3.Desconectar();

        imap.ProcesoFinalizado += (s, e) => Console.WriteLine("Copia terminada. En Mensajes:");
        imap.GetMensajesBandejas();
        var da = new Brivitia.Datos.DataAccess();
        da.OpenConection();
        foreach (DataRow r in da.GetDataTable("SELECT IdBandeja, IdMensaje, Remitente, Asunto, Adjuntos, TipoContacto, IdCliente, IdProveedor FROM Mensajes ORDER BY IdBandeja, IdMensaje").Rows)
            Console.WriteLine("  {0} {1}: {2} | {3} | adjuntos: {4} | contacto: {5} {6}{7}", r["IdBandeja"], r["IdMensaje"], r["Remitente"], r["Asunto"], r["Adjuntos"],
                r["TipoContacto"], r["IdCliente"], r["IdProveedor"]);
        da.CloseConection();

        bool smtp = new Correos.Smtp(servidor, 25, false, usuario, clave).ValidaServidor();
        Console.WriteLine("SMTP " + servidor + ":25 valido: " + smtp);
        return smtp ? 0 : 1;
    }
}
