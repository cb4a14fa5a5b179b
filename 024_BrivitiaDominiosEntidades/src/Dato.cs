using System;
using System.Collections.Generic;

namespace Brivitia.Dominios.Entidades
{
    [Serializable()]
    public class Dato : Entidad
    {
        public List<Alerta> Alertas { get; set; } = new List<Alerta>();
        public int AnioVehiculo { get; set; }
        public string ChasisVehiculo { get; set; }
        public string CorreoElectronicoTenedor { get; set; }
        public string Documento { get; set; }
        public string Documento2 { get; set; }
        public string Domicilio { get; set; }
        public string Domicilio2 { get; set; }
        public EstadoRegistro EstadoRegistro { get; set; }
        public DateTime FechaUltimaModificacion { get; set; }
        public List<Gestion> Gestiones { get; set; } = new List<Gestion>();
        public int IdDato { get; set; }
        public Brivitia.Entidades.Localidad Localidad { get; set; }
        public Brivitia.Entidades.Localidad Localidad2 { get; set; }
        public string MarcaVehiculo { get; set; }
        public string MotorVehiculo { get; set; }
        public string Observacion1 { get; set; }
        public string Observacion2 { get; set; }
        public string ObservacionTelefonoTenedor { get; set; }
        public string ObservacionTelefonoTenedor2 { get; set; }
        public List<Pago> Pagos { get; set; } = new List<Pago>();
        public string PatenteVehiculo { get; set; }
        public string Telefono { get; set; }
        public string Telefono2 { get; set; }
        public string Telefono2Tenedor { get; set; }
        public string TipoDocumento { get; set; }
        public string TipoDocumento2 { get; set; }
        public string TipoTelefonoTenedor { get; set; }
        public string TipoTelefonoTenedor2 { get; set; }
        public TipoVehiculo TipoVehiculo { get; set; }
        public string Titular { get; set; }
        public string Titular2 { get; set; }
        public decimal totalDeuda { get; set; }

        public new enum Columnas
        {
            AnioVehiculo,
            ChasisVehiculo,
            CorreoElectronicoTenedor,
            DATO_ID,
            DOMICILIO,
            Documento,
            Documento2,
            Domicilio2,
            EstadoRegistro_Id,
            FechaUltimaModificacion,
            LOCALIDAD_ID,
            LocalidadTenedor_Id,
            MarcaVehiculo,
            MotorVehiculo,
            Observacion1,
            Observacion2,
            ObservacionTelefonoTenedor,
            ObservacionTelefonoTenedor2,
            PatenteVehiculo,
            TITULAR,
            Telefono,
            Telefono2,
            Telefono2Tenedor,
            TipoDocumento,
            TipoDocumento2,
            TipoTelefonoTenedor,
            TipoTelefonoTenedor2,
            TipoVehiculo_Id,
            Titular2,
            TotalDeuda
        }
    }
}
