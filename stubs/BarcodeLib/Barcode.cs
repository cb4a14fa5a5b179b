// Stand-in for the BarcodeLib barcode library, which no registry serves: only what the letter screens call.
// Encode draws the real Interleaved 2 of 5 symbol of the digits (start NNNN, each pair of digits with the first
// digit's widths in the bars and the second's in the spaces, stop WNN; wide elements three times the narrow one;
// an odd count of digits gets a leading zero), centred on an image of the size asked for, with the colours given;
// GetImageData returns that image in the format asked for.
using System;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;

namespace BarcodeLib
{
    public enum TYPE { Interleaved2of5 }

    public enum AlignmentPositions { CENTER, LEFT, RIGHT }

    public enum SaveTypes { PNG, JPG, BMP, GIF }

    public class Barcode
    {
        // Narrow (N) or wide (W) for each of the five elements of the digits 0 to 9.
        private static readonly string[] Patrones = { "NNWWN", "WNNNW", "NWNNW", "WWNNN", "NNWNW", "WNWNN", "NWWNN", "NNNWW", "WNNWN", "NWNWN" };
        private const int Ancho = 3;

        private Image _imagen;

        public AlignmentPositions Alignment { get; set; } = AlignmentPositions.CENTER;

        public bool IncludeLabel { get; set; }

        public Image EncodedImage => _imagen;

        /// <summary>The widths (in narrow units) of the bars and spaces of the symbol, starting with a bar.</summary>
        public static int[] Elementos(string datos)
        {
            if (string.IsNullOrEmpty(datos)) throw new ArgumentException("No hay datos para codificar.");
            foreach (char c in datos)
                if (c < '0' || c > '9') throw new ArgumentException("Interleaved 2 of 5 codifica sólo dígitos: " + datos);
            if (datos.Length % 2 == 1) datos = "0" + datos;
            var elementos = new System.Collections.Generic.List<int> { 1, 1, 1, 1 };
            for (int i = 0; i < datos.Length; i += 2)
            {
                string barras = Patrones[datos[i] - '0'], espacios = Patrones[datos[i + 1] - '0'];
                for (int j = 0; j < 5; j++)
                {
                    elementos.Add(barras[j] == 'W' ? Ancho : 1);
                    elementos.Add(espacios[j] == 'W' ? Ancho : 1);
                }
            }
            elementos.Add(Ancho);
            elementos.Add(1);
            elementos.Add(1);
            return elementos.ToArray();
        }

        public Image Encode(TYPE tipo, string datos, Color colorBarras, Color colorFondo, int ancho, int alto)
        {
            int[] elementos = Elementos(datos);
            int unidades = 0;
            foreach (int e in elementos) unidades += e;
            int modulo = Math.Max(1, ancho / unidades);
            int total = modulo * unidades;
            int x = Alignment == AlignmentPositions.LEFT ? 0 : Alignment == AlignmentPositions.RIGHT ? ancho - total : (ancho - total) / 2;
            var bmp = new Bitmap(Math.Max(ancho, total), alto);
            using (Graphics g = Graphics.FromImage(bmp))
            using (var pincel = new SolidBrush(colorBarras))
            {
                g.Clear(colorFondo);
                for (int i = 0; i < elementos.Length; i++)
                {
                    if (i % 2 == 0) g.FillRectangle(pincel, x, 0, elementos[i] * modulo, alto);
                    x += elementos[i] * modulo;
                }
            }
            _imagen = bmp;
            return bmp;
        }

        public byte[] GetImageData(SaveTypes formato)
        {
            if (_imagen == null) throw new InvalidOperationException("No hay un código dibujado.");
            ImageFormat f = formato == SaveTypes.JPG ? ImageFormat.Jpeg : formato == SaveTypes.BMP ? ImageFormat.Bmp : formato == SaveTypes.GIF ? ImageFormat.Gif : ImageFormat.Png;
            using (var ms = new MemoryStream())
            {
                _imagen.Save(ms, f);
                return ms.ToArray();
            }
        }
    }
}
