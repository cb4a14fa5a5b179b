/*
 * Defines small shared types: a text and value pair for list items, form mode values, and a
 * numbered combo identifier.
 */
namespace CapaEntidades
{
    public class EstructuraCombo
    {
        public string Texto { get; set; }
        public string Valor { get; set; }
    }

    public class Entidades
    {
    }

    public class Enumeraciones
    {
        #region Enumeraciones
        public enum StateForm
        {
            Insertar,
            Actualizar,
            Consultar,
            Cancelar,
            Aceptar
        }

        public enum CombosEnum
        {
            /// <summary>
            /// Numbered explicitly from 1, so no member has the value 0.
            /// </summary>
            _TipoWhatsApp = 1
        }
        #endregion
    }
}
