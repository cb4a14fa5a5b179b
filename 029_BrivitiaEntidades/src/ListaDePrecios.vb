<Serializable()>
Public Class ListaDePrecios
    Inherits Entidad

    Public Property IdListaPrecios As Integer
End Class
