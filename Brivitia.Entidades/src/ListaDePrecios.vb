''' <summary>
''' A named price list, identified by its integer IdListaPrecios.
''' </summary>
<Serializable()>
Public Class ListaDePrecios
    Inherits Entidad

    Public Property IdListaPrecios As Integer
    Public Property NombreListaPrecios As String
End Class
