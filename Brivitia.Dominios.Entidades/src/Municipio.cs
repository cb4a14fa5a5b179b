/*
 * A serializable municipality record with its tax id, contract dates, billing flags and figures,
 * contact data, logo image and locality. Localidad starts as a new object, so reading its members
 * on a fresh Municipio does not throw.
 */
using System;

namespace Brivitia.Dominios.Entidades
{
    [Serializable()]
    public class Municipio : Entidad
    {
        public long CuitMunicipio { get; set; }
        public DateTime FechaInicioContrato { get; set; }
        public DateTime FechaVencimientoContrato { get; set; }
        public bool HabilitadoParaCuentas { get; set; }
        public bool HabilitadoParaFacturacion { get; set; }
        public int IdMunicipio { get; set; }
        public Brivitia.Entidades.Localidad Localidad { get; set; } = new Brivitia.Entidades.Localidad();
        public System.Drawing.Image Logo { get; set; }
        public string MailContacto { get; set; }
        public string NombreContacto { get; set; }
        public string NombreIntendente { get; set; }
        public decimal PorcentajeFacturacion { get; set; }
        public decimal PromedioFacturacion { get; set; }
        public int Prorroga { get; set; }
        public string TelefonoContacto { get; set; }

        /// <summary>
        /// IdLocalidad and NombreLocalidad have no property of their own on this class, and Logo
        /// and Localidad have no member here.
        /// </summary>
        public new enum Columnas
        {
            CuitMunicipio,
            FechaInicioContrato,
            FechaVencimientoContrato,
            HabilitadoParaCuentas,
            HabilitadoParaFacturacion,
            IdLocalidad,
            IdMunicipio,
            MailContacto,
            NombreContacto,
            NombreIntendente,
            NombreLocalidad,
            PorcentajeFacturacion,
            PromedioFacturacion,
            Prorroga,
            TelefonoContacto
        }
    }
}
