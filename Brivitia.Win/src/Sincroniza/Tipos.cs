namespace Brivitia.Win.Sincroniza
{
    // The event-args class of the sync web service's proxy, which is gone; Reference.cs names it.

    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class ObtenerRegistrosCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs
    {
        private object[] results;

        internal ObtenerRegistrosCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState)
            : base(exception, cancelled, userState)
        {
            this.results = results;
        }
    }
}
