''' <summary>
''' A day (month and day) on which an expiry type falls due.
''' </summary>
<Serializable()>
Public Class TipoVencimientoEmbarcacionDia
    Inherits Entidad

    Public Property IdTipoVencimientoEmbarcacion As Integer
    Public Property DiaMes As Date
     Public Const NombreTabla As String = "TiposVencimientosEmbarcacionesDias"

    Public Enum Columnas
        IdTipoVencimientoEmbarcacion
        DiaMes
    End Enum
End Class
