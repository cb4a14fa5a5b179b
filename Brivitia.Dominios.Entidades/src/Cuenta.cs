using System;
using System.Collections.Generic;

namespace Brivitia.Dominios.Entidades
{
    [Serializable()]
    public class Cuenta : CuentaNumerada
    {
        public Cuenta()
        {
        }

        /// <summary>
        /// An account of a "Titulares" import line: Cuenta 10, Nombre 40, Doc 3, NroDoc 11,
        /// Calle 30, Nro 6, Piso 3, Dp 3, CP 4, NombreLocalidad 25.
        /// </summary>
        public Cuenta(string linea, int idTipoImpuesto, int idMunicipio)
        {
            var l = new LineaFija(linea);
            Cuenta = l.Numero(10);
            Nombre = l.Texto(40);
            Doc = l.Texto(3);
            NroDoc = l.Numero(11);
            Calle = l.Texto(30);
            Nro = (int)l.Numero(6);
            Piso = l.Texto(3);
            Dp = l.Texto(3);
            CP = (int)l.Numero(4);
            NombreLocalidad = l.Texto(25);
            IdTipoImpuesto = idTipoImpuesto;
            IdMunicipio = idMunicipio;
        }

        public string Accion { get; set; }
        public List<AlertaCuenta> Alertas { get; set; } = new List<AlertaCuenta>();
        public string Bis { get; set; }
        public string Bis2 { get; set; }
        public int CP { get; set; }
        public int CP2 { get; set; }
        public string Calle { get; set; }
        public string Calle2 { get; set; }
        public string CorreoElectronico { get; set; }
        public List<Deuda> Deudas { get; set; } = new List<Deuda>();
        public List<DeudaGenerica> DeudasGenericas { get; set; } = new List<DeudaGenerica>();
        public string Doc { get; set; }
        public string Doc2 { get; set; }
        public string Dp { get; set; }
        public string Dp2 { get; set; }
        public DateTime FEntrega { get; set; }
        public DateTime FVigencia { get; set; }
        public string Fila { get; set; }
        public List<GestionCuenta> Gestiones { get; set; } = new List<GestionCuenta>();
        public int IdCobroExpress { get; set; }
        public int IdMunicipio { get; set; }
        public int IdSucursal { get; set; }
        public int IdTipoImpuesto { get; set; }
        public bool Importa { get; set; }
        public string Localidad2 { get; set; }
        public string Mnbl { get; set; }
        public string Mnbl2 { get; set; }
        public string NomCatastral { get; set; }
        public string Nombre { get; set; }
        public string NombreLocalidad { get; set; }
        public string NombreTipoImpuesto { get; set; }
        public int Nro { get; set; }
        public int Nro2 { get; set; }
        public long NroDoc { get; set; }
        public long NroDoc2 { get; set; }
        public string Numero { get; set; }
        public int NumeroAcuerdoExterno { get; set; }
        public string Observacion1 { get; set; }
        public string Observacion2 { get; set; }
        public string ObservacionTelefono { get; set; }
        public string ObservacionTelefono2 { get; set; }
        public string Piso { get; set; }
        public string Piso2 { get; set; }
        public string Seccion { get; set; }
        public long Telefono { get; set; }
        public string Telefono2 { get; set; }
        public string Tipo { get; set; }
        public string TipoSepultura { get; set; }
        public string TipoTelefono { get; set; }
        public string TipoTelefono2 { get; set; }
        public string Titular2 { get; set; }
        public bool Vigente { get; set; }

        public new enum Columnas
        {
            Bis,
            Bis2,
            CP,
            CP2,
            Calle,
            Calle2,
            CorreoElectronico,
            Cuenta,
            Doc,
            Doc2,
            Dp,
            Dp2,
            FEntrega,
            FVigencia,
            Fila,
            IdMunicipio,
            IdTipoImpuesto,
            Localidad,
            Localidad2,
            Mnbl,
            Mnbl2,
            NomCatastral,
            Nombre,
            NombreLocalidad,
            Nro,
            Nro2,
            NroDoc,
            NroDoc2,
            Numero,
            Observacion1,
            Observacion2,
            ObservacionTelefono,
            ObservacionTelefono2,
            Piso,
            Piso2,
            Seccion,
            Telefono,
            Telefono2,
            Tipo,
            TipoSepultura,
            TipoTelefono,
            TipoTelefono2,
            Titular2,
            Vigente
        }
    }

    /// <summary>
    /// Holds the account number, which callers read as Cuenta.Cuenta: C# lets a class have a
    /// member named like itself only when it inherits it.
    /// </summary>
    [Serializable()]
    public abstract class CuentaNumerada : Entidad
    {
        public long Cuenta { get; set; }
    }
}
