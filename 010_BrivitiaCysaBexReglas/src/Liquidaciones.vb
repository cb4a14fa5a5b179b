Imports Brivitia.Datos
Imports Brivitia.CysaBex.Entidades

''' <summary>
''' Rules of the settlement periods of the complex (table Liquidaciones).
''' </summary>
Public Class Liquidaciones
    Inherits Brivitia.Reglas.Base

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        NombreEntidad = "Liquidaciones"
        da = accesoDatos
    End Sub

    ''' <summary>The latest period settled of the kind (rent or expenses), or of any kind; 0 when none is.</summary>
    Public Function GetUltimoPeriodoLiquidacion(ByVal tipo As Liquidacion.TipoLiquidacion?) As Integer
        Return EjecutaConConexion(Function() New SqlServer.Liquidaciones(da).GetUltimoPeriodoLiquidacion(tipo))
    End Function

End Class
