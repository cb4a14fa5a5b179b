''' <summary>
''' Alerta que muestra la ventana de alertas: su clave, grupo, título y el mensaje (y el título de la
''' consulta que la detalla).
''' </summary>
<Serializable()>
Public Class Alerta
    Inherits Entidad

    Public Enum Tipos
        SinAlerta
        Propietarios_con_Saldo_en_CtaCte
        Asociacion_Tarjetas_Temporales
    End Enum

    Public Enum Grupos
        Gestion
        Administrar
    End Enum

    Public Property Key As Tipos
    Public Property Grupo As Grupos
    Public Property Titulo As String
    Public Property MensajeDeAlerta As String
    Public Property TituloConsultaGenerica As String

End Class
