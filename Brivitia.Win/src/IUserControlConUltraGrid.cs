/*
 * Exposes the UltraGrid a user control hosts, so outside code can reach that grid.
 */
using Infragistics.Win.UltraWinGrid;

namespace Brivitia.Win
{
    public interface IUserControlConUltraGrid
    {
        UltraGrid Grilla { get; }
    }
}
