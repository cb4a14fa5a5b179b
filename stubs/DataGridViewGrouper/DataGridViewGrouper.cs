// Stand-in for the outside DataGridViewGrouper library (row grouping for a DataGridView). The project's only
// user, Interfases/src/Interfases/General.cs, imports the namespace (`using DataGridViewGrouper;`) and
// calls no member of it, so this holds the namespace with its grouper class and no members.
namespace DataGridViewGrouper
{
    public sealed class DataGridViewGrouper
    {
    }
}
