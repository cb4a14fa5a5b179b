using System;
using System.Collections.Generic;

namespace Brivitia.Dominios.Entidades
{
    [Serializable()]
    public class Dato : Entidad
    {
        public System.Data.DataTable Alertas { get; set; }
        public int AnioVehiculo { get; set; }
        public string ChasisVehiculo { get; set; }
        public string CorreoElectronicoTenedor { get; set; }
        public string Documento { get; set; }
        public string Documento2 { get; set; }
        public string Domicilio { get; set; }
        public string Domicilio2 { get; set; }
        public EstadoRegistro EstadoRegistro { get; set; } = new EstadoRegistro();
        public DateTime FechaUltimaModificacion { get; set; }
        public System.Data.DataTable Gestiones { get; set; }
        public int IdDato { get; set; }
        public Brivitia.Entidades.Localidad Localidad { get; set; } = new Brivitia.Entidades.Localidad();
        public Brivitia.Entidades.Localidad Localidad2 { get; set; } = new Brivitia.Entidades.Localidad();
        public string MarcaVehiculo { get; set; }
        public string MotorVehiculo { get; set; }
        public string Observacion1 { get; set; }
        public string Observacion2 { get; set; }
        public string ObservacionTelefonoTenedor { get; set; }
        public string ObservacionTelefonoTenedor2 { get; set; }
        public System.Data.DataTable Pagos { get; set; }
        public string PatenteVehiculo { get; set; }
        public string Telefono { get; set; }
        public string Telefono2 { get; set; }
        public string Telefono2Tenedor { get; set; }
        public string TipoDocumento { get; set; }
        public string TipoDocumento2 { get; set; }
        public string TipoTelefonoTenedor { get; set; }
        public string TipoTelefonoTenedor2 { get; set; }
        public TipoVehiculo TipoVehiculo { get; set; } = new TipoVehiculo();
        public string Titular { get; set; }
        public string Titular2 { get; set; }
        public decimal totalDeuda { get; set; }

        public new enum Columnas
        {
            AnioVehiculo,
            ChasisVehiculo,
            CorreoElectronicoTenedor,
            IdDato,
            DOMICILIO,
            Documento,
            Documento2,
            Domicilio2,
            IdEstadoRegistro,
            FechaUltimaModificacion,
            IdLocalidad,
            IdLocalidad2,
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
            IdTipoVehiculo,
            Titular2,
            TotalDeuda
        }
    }
}
