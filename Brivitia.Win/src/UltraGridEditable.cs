namespace Brivitia.Win
{
    /// <summary>
    /// The grid that screens use where the user types into cells (amounts to pay, per-share earnings): the grid
    /// itself, whose columns each screen opens for editing.
    /// </summary>
    public class UltraGridEditable : Infragistics.Win.UltraWinGrid.UltraGrid
    {
    }
}
