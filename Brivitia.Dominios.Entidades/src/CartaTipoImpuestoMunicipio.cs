using System;

namespace Brivitia.Dominios.Entidades
{
    [Serializable()]
    public class CartaTipoImpuestoMunicipio : Entidad
    {
        public int DiasDefault { get; set; }
        public string Encabezado { get; set; }
        public bool EsHTML { get; set; }
        public string Firma { get; set; }
        public int IdCarta { get; set; }
        public int IdMunicipio { get; set; }
        public int IdTipoImpuesto { get; set; }
        public string LabelDeudor { get; set; }
        public string LabelDomicilioDeudor { get; set; }
        public string LabelLocalidadDeudor { get; set; }
        public string LabelNomCatastral { get; set; }
        public string LocalidadCuenta { get; set; }
        public string LugaresCobro { get; set; }
        public bool MiraAnoEnCurso { get; set; }
        public bool MuestraLogoMunicipio { get; set; }
        public bool MuestraLogoSIAP { get; set; }
        public string NombreCarta { get; set; }
        public string NumeroCuenta { get; set; }
        public string PiePagina { get; set; }
        public int ProximaCarta { get; set; }
        public string Recuadro { get; set; }
        public string Texto { get; set; }
        public string Texto2 { get; set; }
        public string Texto2RTF { get; set; }
        public string TextoRTF { get; set; }
        public string TipoCuentaDescripcion { get; set; }
        public string UbicacionCuenta { get; set; }

        public new enum Columnas
        {
            DiasDefault,
            EsHTML,
            Idcarta,
            LocalidadCuenta,
            MuestraLogoMunicipio,
            MuestraLogoSIAP,
            NumeroCuenta,
            ProximaCarta,
            Recuadro,
            UbicacionCuenta,
            encabezado,
            firma,
            idmunicipio,
            idtipoimpuesto,
            labeldeudor,
            labeldomiciliodeudor,
            labellocalidaddeudor,
            labelnomcatastral,
            lugarescobro,
            MiraAnoEnCurso,
            nombrecarta,
            piepagina,
            texto,
            texto2,
            texto2rtf,
            textoRTF,
            tipocuentadescripcion
        }
    }
}
