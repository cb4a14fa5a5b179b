// Stand-in for a fiscal printer (a device that can't be had here). Run by socat on the far side of a
// pseudo-terminal: it reads the host's packets from standard input, answers each one on standard output
// in the protocol's framing, and writes what it received and answered to standard error.
//   socat pty,link=COM7,raw,echo=0 EXEC:"mono FiscalPrinterStandIn.exe hasar"
// Arguments: the dialect (epson or hasar: the header line reply differs) and --sin-papel (ticket paper out).
using System;
using System.IO;
using System.Linq;

namespace FiscalPrinterStandIn
{
    public static class Program
    {
        public static int Main(string[] args)
        {
            var impresora = new Impresora(args.Contains("epson") ? Dialecto.Epson : Dialecto.Hasar, args.Contains("--sin-papel"));
            var entrada = Console.OpenStandardInput();
            var salida = Console.OpenStandardOutput();
            Console.Error.WriteLine(Impresora.Listo);
            var paquete = new MemoryStream();
            int b, restoCrc = -1;
            while ((b = entrada.ReadByte()) >= 0)
            {
                if (restoCrc < 0)
                {
                    // Between packets only STX counts: the host's ACKs and anything else are dropped.
                    if (b == Trama.STX) { paquete.SetLength(0); paquete.WriteByte((byte)b); restoCrc = 0; }
                    continue;
                }
                paquete.WriteByte((byte)b);
                if (restoCrc == 0 && b == Trama.ETX) restoCrc = Trama.LargoCrc;
                else if (restoCrc > 0 && --restoCrc == 0)
                {
                    var recibido = paquete.ToArray();
                    var respuesta = impresora.Responder(recibido);
                    Console.Error.WriteLine("recibido:   " + Trama.Visible(recibido));
                    Console.Error.WriteLine("respondido: " + Trama.Visible(respuesta));
                    salida.Write(respuesta, 0, respuesta.Length);
                    salida.Flush();
                    restoCrc = -1;
                }
            }
            return 0;
        }
    }
}
