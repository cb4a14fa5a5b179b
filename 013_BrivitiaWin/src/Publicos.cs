using System;
using System.Data;

namespace Brivitia.Win
{
    /// <summary>
    /// Helpers shared by the screens: the company name and the loading of combo boxes.
    /// </summary>
    public class Publicos
    {
        public static string NombreEmpresa
        {
            get { return Brivitia.Reglas.Publicos.NombreEmpresa; }
        }

        /// <summary>
        /// The enum value's name with "_" shown as a space.
        /// </summary>
        public static string GetEnumString(Enum valor)
        {
            return valor.ToString().Replace("_", " ");
        }

        /// <summary>
        /// Fills cmb with the values of tipo (value: the enum value, text: its name). conTodos adds a
        /// first row "TODOS" with value -1; seleccionaPrimero selects the first row.
        /// </summary>
        public void CargaComboDesdeEnum(Brivitia.Controles.ComboBox cmb, Type tipo, bool conTodos, bool seleccionaPrimero,
            bool valorComoTexto = false, string textoTodos = "TODOS")
        {
            var dt = new DataTable();
            dt.Columns.Add("Valor", valorComoTexto ? typeof(string) : typeof(object));
            dt.Columns.Add("Nombre", typeof(string));
            if (conTodos)
            {
                dt.Rows.Add(valorComoTexto ? (object)textoTodos : -1, textoTodos);
            }
            foreach (Enum valor in Enum.GetValues(tipo))
            {
                dt.Rows.Add(valorComoTexto ? (object)valor.ToString() : valor, GetEnumString(valor));
            }
            cmb.DataSource = null;
            cmb.DisplayMember = "Nombre";
            cmb.ValueMember = "Valor";
            cmb.DataSource = dt;
            cmb.SelectedIndex = seleccionaPrimero && dt.Rows.Count > 0 ? 0 : -1;
        }

        /// <summary>
        /// Fills cmb with the users (value and text: the user id).
        /// </summary>
        public void CargaComboUsuarios(Brivitia.Controles.ComboBox cmb)
        {
            DataTable dt = new Brivitia.Reglas.Usuarios().GetAll();
            cmb.DataSource = null;
            cmb.DisplayMember = dt.Columns[0].ColumnName;
            cmb.ValueMember = dt.Columns[0].ColumnName;
            cmb.DataSource = dt;
            cmb.SelectedIndex = -1;
        }
    }
}
