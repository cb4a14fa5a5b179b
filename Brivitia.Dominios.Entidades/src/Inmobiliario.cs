using System;

namespace Brivitia.Dominios.Entidades
{
    [Serializable()]
    public class Inmobiliario : Entidad
    {
        public Inmobiliario()
        {
        }

        /// <summary>
        /// A property of a real-estate import line: Partida 10, Contribuyente 40, DomicilioPostal 40,
        /// CodigoPostal 8, Localidad 25, Provincia 20, Ubicacion 40, CUIT 11, Zona 5, Comuna 5,
        /// CantidadCuotasMorosas 3, Desde 7, Hasta 7, Deuda 12.
        /// </summary>
        public Inmobiliario(string linea, int idTipoImpuesto, int idMunicipio)
        {
            var l = new LineaFija(linea);
            Partida = l.Numero(10);
            Contribuyente = l.Texto(40);
            DomicilioPostal = l.Texto(40);
            CodigoPostal = l.Texto(8);
            Localidad = l.Texto(25);
            Provincia = l.Texto(20);
            Ubicacion = l.Texto(40);
            CUIT = l.Texto(11);
            Zona = l.Texto(5);
            Comuna = l.Texto(5);
            CantidadCuotasMorosas = (int)l.Numero(3);
            Desde = l.Texto(7);
            Hasta = l.Texto(7);
            Deuda = l.Importe(12);
            IdTipoImpuesto = idTipoImpuesto;
            IdMunicipio = idMunicipio;
        }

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
