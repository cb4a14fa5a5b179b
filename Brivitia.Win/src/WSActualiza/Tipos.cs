namespace Brivitia.Win.WSActualiza
{
    // Result types and the last event-args class of the update web service's proxy, which is gone;
    // what is left of it (Reference.cs) names them. No code reads their members.

    public class Versiones
    {
    }

    public class VersionCliente
    {
    }

    public class Version1
    {
    }

    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class GetUltimaVersionCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs
    {
        private object[] results;

        internal GetUltimaVersionCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState)
            : base(exception, cancelled, userState)
        {
            this.results = results;
        }
    }
}
