Imports System.Drawing

''' <summary>
''' El usuario que ingresó al sistema, con la sucursal en la que trabaja.
''' </summary>
<Serializable()>
Public Class Usuario
    Inherits Entidad

    ''' <summary>
    ''' El usuario que ingresó; lo llena el ingreso al sistema (Brivitia.Win.BaseLogin).
    ''' </summary>
    Public Shared Property Actual As Usuario

    Public Property Id As String

    Public Property Nombre As String

    Public Property NivelAutorizacion As Short

    Public Property Sucursal As Sucursal

    Public Property Logo As Image

End Class
