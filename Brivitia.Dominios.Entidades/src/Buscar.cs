/*
 * Serializable entity pairing a column name with a value of any type; both properties read and
 * write their fields directly, with no validation, so null is accepted.
 */
using System;

namespace Brivitia.Dominios.Entidades
{
    [Serializable()]
    public class Buscar : Entidad
    {
        public Buscar()
        {
        }

        private string _columna;

        private object _valor;

        public string Columna
        {
            get
            {
                return _columna;
            }
            set
            {
                _columna = value;
            }
        }

        /// <summary>
        /// Typed as object, so value types are boxed when stored and callers must cast when
        /// reading.
        /// </summary>
        public object Valor
        {
            get
            {
                return _valor;
            }
            set
            {
                _valor = value;
            }
        }
    }
}
