using System.Data;

namespace Brivitia.Win
{
    /// <summary>
    /// The framework's data set that screens place on their forms for a products list (table
    /// Productos, bound through a BindingSource).
    /// </summary>
    public class SistemaDataSet : DataSet
    {
        public SistemaDataSet()
        {
            DataSetName = "SistemaDataSet";
            Tables.Add("Productos");
        }
    }
}
