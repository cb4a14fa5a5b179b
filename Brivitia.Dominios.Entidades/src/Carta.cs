using System;

namespace Brivitia.Dominios.Entidades
{
    [Serializable()]
    public class Carta : Entidad
    {
        public string DiasDefault { get; set; }
        public bool EsHTML { get; set; }
        public string Firma { get; set; }
        public int IdCarta { get; set; }
        public bool MiraAnoEnCurso { get; set; }
        public string NombreCarta { get; set; }
        public int ProximaCarta { get; set; }
        public string Texto { get; set; }
        public string Texto2 { get; set; }
        public string Texto2RTF { get; set; }
        public string TextoRTF { get; set; }
        public string Tipo { get; set; }

        /// <summary>Which letters a list holds: those of the vehicles module.</summary>
        public enum TipoCarta
        {
            DOMINIOS = 1
        }

        public new enum Columnas
        {
            CartaSiguienteId,
            Codigo,
            ConMetodosPago,
            Dias,
            DiasDefault,
            DiasParaSiguienteCarta,
            EnlazaAIdCarta,
            EnvioSIAPMails,
            EsHTML,
            EsLiquidacionParcial,
            EsTasa,
            Firma,
            Id,
            IdCarta,
            IdCartaProx,
            IdEstadoCambiar,
            MiraAnoEnCurso,
            Nombre,
            NombreCarta,
            ProximaCarta,
            Texto,
            Texto1,
            Texto2,
            Texto2RTF,
            TextoRTF,
            Tipo
        }
    }
}
