// Stand-in for a fiscal printer: the printer's side of the serial protocol. Each packet is
// STX, sequence, [ESC,] command, {FS field}, ETX and four hex digits of checksum (the sum of the bytes
// from STX to ETX). The answer repeats sequence, [ESC,] and command, then the printer status word and the
// fiscal status word (four hex digits each) and the command's fields. A packet whose checksum is wrong is
// answered with NAK; a repeated sequence number gets the previous answer again, as the printers do.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;

namespace FiscalPrinterStandIn
{
    public enum Dialecto { Epson, Hasar }

    public static class Trama
    {
        public const byte STX = 2, ETX = 3, ACK = 6, NAK = 0x15, ESC = 0x1B, FS = 0x1C;
        public const int LargoCrc = 4;
        public static readonly Encoding Texto = Encoding.GetEncoding(28591);

        public static string Crc(byte[] datos, int largo)
        {
            int suma = 0;
            for (int i = 0; i < largo; i++) suma += datos[i];
            var hex = suma.ToString("x4");
            return hex.Substring(hex.Length - LargoCrc);
        }

        /// <summary>The bytes with the control characters named, e.g. &lt;STX&gt;.</summary>
        public static string Visible(byte[] datos)
        {
            var nombres = new Dictionary<byte, string> { { STX, "STX" }, { ETX, "ETX" }, { ACK, "ACK" }, { NAK, "NAK" }, { ESC, "ESC" }, { FS, "FS" } };
            var s = new StringBuilder();
            foreach (var b in datos)
                s.Append(nombres.TryGetValue(b, out var n) ? "<" + n + ">" : b < 0x20 || b > 0x7E ? "<" + b.ToString("X2") + ">" : ((char)b).ToString());
            return s.ToString();
        }
    }

    public sealed class Impresora
    {
        public const string Listo = "impresora fiscal lista";

        // Printer status bits and fiscal status bits, as the protocol numbers them.
        const int SinPapelTicket = 1 << 5, OrImpresor = 1 << 15;
        const int ComandoDesconocido = 1 << 3, CampoInvalido = 1 << 4, EstadoInvalido = 1 << 5, Fiscalizada = 1 << 10,
                  FiscalAbierto = 1 << 12, DocumentoAbierto = 1 << 13, OrFiscal = 1 << 15;

        enum Documento { Ninguno, Fiscal, NoFiscal }

        readonly Dialecto dialecto;
        readonly bool sinPapel;
        readonly Dictionary<int, string> lineas = new Dictionary<int, string>();
        Documento abierto = Documento.Ninguno;
        int items, ultimoTicket, ultimaZ, ticketsDelDia;
        decimal total, pagado, totalDelDia;
        TimeSpan ajusteReloj = TimeSpan.Zero;
        string embarque = "";
        int ultimaSecuencia = -1;
        byte[] ultimaRespuesta;

        public Impresora(Dialecto dialecto, bool sinPapel)
        {
            this.dialecto = dialecto;
            this.sinPapel = sinPapel;
        }

        public byte[] Responder(byte[] paquete)
        {
            int etx = Array.LastIndexOf(paquete, Trama.ETX, paquete.Length - Trama.LargoCrc - 1);
            var crc = Trama.Texto.GetString(paquete, etx + 1, Trama.LargoCrc);
            if (etx < 3 || !string.Equals(crc, Trama.Crc(paquete, etx + 1), StringComparison.OrdinalIgnoreCase))
                return new[] { Trama.NAK };
            int secuencia = paquete[1];
            if (secuencia == ultimaSecuencia && ultimaRespuesta != null) return ultimaRespuesta;
            bool escape = paquete[2] == Trama.ESC;
            int comando = paquete[escape ? 3 : 2];
            var campos = Trama.Texto.GetString(paquete, 0, etx).Split((char)Trama.FS).Skip(1).ToArray();

            int fiscal = 0;
            var respuesta = new List<string>();
            if (sinPapel && Imprime(comando)) { }
            else fiscal = Ejecutar(comando, campos, respuesta);

            fiscal |= Fiscalizada | (abierto == Documento.Fiscal ? FiscalAbierto : 0) | (abierto != Documento.Ninguno ? DocumentoAbierto : 0);
            if ((fiscal & 0x1FF) != 0) fiscal |= OrFiscal;
            int impresor = sinPapel ? SinPapelTicket | OrImpresor : 0;

            var s = new MemoryStream();
            s.WriteByte(Trama.STX);
            s.WriteByte((byte)secuencia);
            if (escape) s.WriteByte(Trama.ESC);
            s.WriteByte((byte)comando);
            foreach (var campo in new[] { impresor.ToString("X4"), fiscal.ToString("X4") }.Concat(respuesta))
            {
                s.WriteByte(Trama.FS);
                var bytes = Trama.Texto.GetBytes(campo);
                s.Write(bytes, 0, bytes.Length);
            }
            s.WriteByte(Trama.ETX);
            var cuerpo = s.ToArray();
            var crcRespuesta = Trama.Texto.GetBytes(Trama.Crc(cuerpo, cuerpo.Length));
            s.Write(crcRespuesta, 0, crcRespuesta.Length);
            ultimaSecuencia = secuencia;
            ultimaRespuesta = s.ToArray();
            return ultimaRespuesta;
        }

        static bool Imprime(int comando) => comando != 0x2A && comando != 0x59 && comando != 0x5E && comando != 0x7F;

        /// <summary>Runs one command on the printer's state; returns the fiscal status error bits.</summary>
        int Ejecutar(int comando, string[] campos, List<string> respuesta)
        {
            switch (comando)
            {
                case 0x2A: // status
                    respuesta.Add(ultimoTicket.ToString("00000000"));
                    respuesta.Add(ultimaZ.ToString("0000"));
                    return 0;
                case 0x40: case 0x60: // open fiscal document
                    if (abierto != Documento.Ninguno) return EstadoInvalido;
                    abierto = Documento.Fiscal; items = 0; total = 0; pagado = 0;
                    return 0;
                case 0x41: // fiscal text
                    return abierto == Documento.Fiscal ? 0 : EstadoInvalido;
                case 0x42: case 0x62: // item (0x62 is also the customer data of a document not opened yet)
                    if (comando == 0x62 && abierto == Documento.Ninguno) return campos.Length >= 2 ? 0 : CampoInvalido;
                    if (abierto != Documento.Fiscal) return EstadoInvalido;
                    if (campos.Length < 5 || !Numero(campos[1], 1000, out var cantidad) || !Numero(campos[2], 100, out var precio)) return CampoInvalido;
                    items++;
                    // M adds the line; m (a void) and R (a discount, as Epson sends it) subtract it.
                    total += (campos[4] == "m" || campos[4] == "R" ? -1 : 1) * Math.Round(cantidad * precio, 2);
                    return 0;
                case 0x43: case 0x63: // subtotal
                    if (abierto != Documento.Fiscal) return EstadoInvalido;
                    respuesta.Add(items.ToString());
                    respuesta.Add(Importe(total));
                    respuesta.Add(Importe(pagado));
                    return 0;
                case 0x44: case 0x64: // payment, or a general discount (D) or surcharge (R) on Epson
                    if (abierto != Documento.Fiscal) return EstadoInvalido;
                    if (campos.Length < 3 || !Numero(campos[1], 100, out var monto)) return CampoInvalido;
                    switch (campos[2]) { case "C": pagado -= monto; break; case "D": total -= monto; break; case "R": total += monto; break; default: pagado += monto; break; }
                    respuesta.Add(Importe(total - pagado));
                    return 0;
                case 0x54: case 0x55: // Hasar general and last-item discount (m) or surcharge (M)
                    if (abierto != Documento.Fiscal) return EstadoInvalido;
                    if (campos.Length < 3 || !Numero(campos[1], 100, out var ajuste)) return CampoInvalido;
                    total += campos[2] == "m" ? -ajuste : ajuste;
                    respuesta.Add(Importe(total));
                    return 0;
                case 0x45: case 0x65: // close fiscal document
                    if (abierto != Documento.Fiscal) return EstadoInvalido;
                    abierto = Documento.Ninguno;
                    ultimoTicket++; ticketsDelDia++; totalDelDia += total;
                    respuesta.Add(ultimoTicket.ToString("00000000"));
                    return 0;
                case 0x98: // cancel the document in progress
                    if (abierto == Documento.Ninguno) return EstadoInvalido;
                    abierto = Documento.Ninguno;
                    return 0;
                case 0x48: case 0x47: case 0x80: // open non-fiscal or homologated document
                    if (abierto != Documento.Ninguno) return EstadoInvalido;
                    abierto = Documento.NoFiscal;
                    return 0;
                case 0x49: // non-fiscal text
                    return abierto == Documento.NoFiscal ? 0 : EstadoInvalido;
                case 0x4A: case 0x81: // close non-fiscal or homologated document
                    if (abierto != Documento.NoFiscal) return EstadoInvalido;
                    abierto = Documento.Ninguno;
                    return 0;
                case 0x39: // daily close: X reads the day's totals, Z also ends the day
                    if (abierto != Documento.Ninguno) return EstadoInvalido;
                    if (campos.Length < 1 || (campos[0] != "X" && campos[0] != "Z")) return CampoInvalido;
                    if (campos[0] == "Z") ultimaZ++;
                    respuesta.Add((campos[0] == "Z" ? ultimaZ : ultimaZ + 1).ToString("0000"));
                    respuesta.Add(ticketsDelDia.ToString());
                    respuesta.Add(Importe(totalDelDia));
                    if (campos[0] == "Z") { ticketsDelDia = 0; totalDelDia = 0; }
                    return 0;
                case 0x58: // set date and time (yyMMdd, HHmmss)
                    if (campos.Length < 2 || !DateTime.TryParseExact(campos[0] + campos[1], "yyMMddHHmmss", CultureInfo.InvariantCulture, DateTimeStyles.None, out var fecha))
                        return CampoInvalido;
                    ajusteReloj = fecha - DateTime.Now;
                    return 0;
                case 0x59: // date and time
                    var ahora = DateTime.Now + ajusteReloj;
                    respuesta.Add(ahora.ToString("yyMMdd"));
                    respuesta.Add(ahora.ToString("HHmmss"));
                    return 0;
                case 0x5D: // set a header (1-10) or trailer (11-20) line
                    if (campos.Length < 2 || !int.TryParse(campos[0], out var linea) || linea < 1 || linea > 20) return CampoInvalido;
                    lineas[linea] = campos[1];
                    return 0;
                case 0x5E: // read a header or trailer line; Epson repeats the line number first
                    if (campos.Length < 1 || !int.TryParse(campos[0], out var leida) || leida < 1 || leida > 20) return CampoInvalido;
                    if (dialecto == Dialecto.Epson) respuesta.Add(leida.ToString("00"));
                    respuesta.Add(lineas.TryGetValue(leida, out var texto) ? texto : "");
                    return 0;
                case 0x93: // shipping (remito) number
                    embarque = campos.LastOrDefault() ?? "";
                    return 0;
                case 0x94:
                    respuesta.Add(embarque);
                    return 0;
                case 0x7B: case 0x3A: case 0x3B: case 0x5C: // drawer, reports by date or number, transport
                    return abierto == Documento.Ninguno || comando == 0x7B ? 0 : EstadoInvalido;
                default:
                    return ComandoDesconocido;
            }
        }

        /// <summary>A number as the host writes it: with a dot, or (Epson) with implied decimals without one.</summary>
        bool Numero(string campo, int divisor, out decimal valor)
        {
            var ok = decimal.TryParse(campo.Trim(), NumberStyles.Number, CultureInfo.InvariantCulture, out valor);
            if (ok && campo.IndexOf('.') < 0 && dialecto == Dialecto.Epson) valor /= divisor;
            return ok;
        }

        static string Importe(decimal valor) => valor.ToString("0.00", CultureInfo.InvariantCulture);
    }
}
