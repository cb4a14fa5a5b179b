using System;
using System.Globalization;

namespace Brivitia.Dominios.Entidades
{
    /// <summary>
    /// Reads the fields of a fixed-width import line: each read takes the next field of the given
    /// width (a field past the end of the line reads empty). Numbers are digits, amounts carry
    /// two implied decimals, dates are yyyyMMdd (blank or zeros: no date).
    /// </summary>
    internal sealed class LineaFija
    {
        private readonly string _linea;
        private int _posicion;

        public LineaFija(string linea)
        {
            _linea = linea ?? string.Empty;
        }

        /// <summary>The next field as it stands, blanks included.</summary>
        public string Campo(int ancho)
        {
            string campo = _posicion >= _linea.Length ? string.Empty : _linea.Substring(_posicion, Math.Min(ancho, _linea.Length - _posicion));
            _posicion += ancho;
            return campo;
        }

        public string Texto(int ancho)
        {
            return Campo(ancho).Trim();
        }

        public long Numero(int ancho)
        {
            string campo = Texto(ancho);
            return campo.Length == 0 ? 0 : long.Parse(campo, CultureInfo.InvariantCulture);
        }

        public decimal Importe(int ancho)
        {
            return Numero(ancho) / 100m;
        }

        public DateTime Fecha(int ancho)
        {
            string campo = Texto(ancho);
            if (campo.Length == 0 || campo.Trim('0').Length == 0) return default(DateTime);
            return DateTime.ParseExact(campo, "yyyyMMdd", CultureInfo.InvariantCulture);
        }
    }
}
