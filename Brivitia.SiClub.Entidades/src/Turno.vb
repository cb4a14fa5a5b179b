' Holds only a court id. The enum member is spelled idcancha, so when converted to a string its
' name differs in case from the idCancha property.
Imports System.ComponentModel
Imports Brivitia.Entidades
<Serializable()>
<DescriptionAttribute("Turno")>
Public Class Turno
    Inherits Entidad

    Private _idCancha As Integer


    Public Property idCancha() As Integer
        Get
            Return _idCancha
        End Get
        Set(ByVal value As Integer)
            _idCancha = value
        End Set
    End Property

    Public Enum Columnas
        idcancha


    End Enum
End Class
