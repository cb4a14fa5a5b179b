using System;

namespace Brivitia.Dominios.Entidades
{
    [Serializable()]
    public class Inmobiliario : Entidad
    {
        public string Accion { get; set; }
        public string CUIT { get; set; }
        public int CantidadCuotasMorosas { get; set; }
        public string CodigoPostal { get; set; }
        public string Comuna { get; set; }
        public string Contribuyente { get; set; }
        public string CorreoElectronico { get; set; }
        public string Desde { get; set; }
        public decimal Deuda { get; set; }
        public string DomicilioPostal { get; set; }
        public DateTime FechaUltimaModificacion { get; set; }
        public string Hasta { get; set; }
        public int IdMunicipio { get; set; }
        public int IdTipoImpuesto { get; set; }
        public bool Importa { get; set; }
        public string Localidad { get; set; }
        public string NombreTipoImpuesto { get; set; }
        public string Observacion1 { get; set; }
        public string Observacion2 { get; set; }
        public string ObservacionTelefono { get; set; }
        public string ObservacionTelefono2 { get; set; }
        public long Partida { get; set; }
        public string Provincia { get; set; }
        public string Telefono { get; set; }
        public string Telefono2 { get; set; }
        public string TipoTelefono { get; set; }
        public string TipoTelefono2 { get; set; }
        public string Ubicacion { get; set; }
        public string Zona { get; set; }

        public new enum Columnas
        {
            CUIT,
            CantidadCuotasMorosas,
            CodigoPostal,
            Comuna,
            Contribuyente,
            CorreoElectronico,
            Desde,
            Deuda,
            DomicilioPostal,
            Hasta,
            IdMunicipio,
            IdTipoImpuesto,
            Localidad,
            Observacion1,
            Observacion2,
            ObservacionTelefono,
            ObservacionTelefono2,
            Partida,
            Provincia,
            Telefono,
            Telefono2,
            TipoTelefono,
            TipoTelefono2,
            Ubicacion,
            Zona
        }
    }
}
