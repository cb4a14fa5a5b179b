namespace CapaNegocios
{
    /// <summary>
    /// Business layer of this part. The WhatsApp picker keeps one instance (_publicos) and calls
    /// none of its members: the lists come from the shared rules (Brivitia.Reglas).
    /// </summary>
    public class Negocios
    {
        public Negocios() { }
    }
}
