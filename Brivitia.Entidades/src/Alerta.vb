''' <summary>
''' An alert shown to the user at login: its text, key, group and colour.
''' </summary>
<Serializable()>
Public Class Alerta
    Inherits Entidad

    Public Property MensajeDeAlerta As String
    Public Property Key As Integer
    Public Property Grupo As Grupos
    Public Property Color As System.Drawing.Color

    Public Enum Grupos
        Administrar
        Gestion
    End Enum
    Public Enum Tipos
        SinAlerta
        Propietarios_con_Saldo_en_CtaCte
        Asociacion_Tarjetas_Temporales
    End Enum

    Public Property Titulo As String
    Public Property TituloConsultaGenerica As String

End Class
