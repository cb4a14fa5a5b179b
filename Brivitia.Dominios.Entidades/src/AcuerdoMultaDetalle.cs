using System;

namespace Brivitia.Dominios.Entidades
{
    [Serializable()]
    public class AcuerdoMultaDetalle : Entidad
    {
        public DateTime FechaCuota { get; set; }
        public DateTime FechaPago { get; set; }
        public string IdUsuario { get; set; }
        public short NumeroCuota { get; set; }
        public string Periodo { get; set; }
        public decimal importe { get; set; }
        public long? IdAlerta { get; set; }

        public new enum Columnas
        {
            Fecha,
            FechaPago,
            IdAcuerdo,
            Importe,
            NroExterno,
            Numero
        }
    }
}
