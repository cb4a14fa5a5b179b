Imports Brivitia.CysaBex.Entidades

''' <summary>
''' Only Insertar, Buscar and GetAll are overridden, so Actualizar and Borrar on this class fall
''' through to BaseCliente and throw at run time.
''' </summary>
Public Class Turnos
    Inherits BaseCliente

    Private _reglas As CysaBex.Reglas.Turnos

    Public Sub New()
        _reglas = New CysaBex.Reglas.Turnos()
    End Sub

    Public Overloads Overrides Sub Insertar(entidad As Entidad)
        _reglas.Insertar(DirectCast(entidad, Turno))
    End Sub

    Public Overloads Overrides Function Buscar(args As Brivitia.Entidades.Buscar) As DataTable
        Return _reglas.Buscar(args)
    End Function

    Public Overloads Overrides Function GetAll() As DataTable
        Return _reglas.GetAll()
    End Function

    Public Function GetPorRangoFechas(Desde As Date, Hasta As Date) As DataTable
        Return _reglas.GetPorRangoFechas(Desde, Hasta)
    End Function

    ''' <summary>
    ''' All six filters are forwarded positionally, and Desde and Hasta are both Date, so
    ''' swapping them still compiles.
    ''' </summary>
    Public Function GetPorRangoFechas2(Desde As Date, Hasta As Date, codEmbarcacion As Long, codCliente As Long, tipoTurno As String, esEfectivo As String) As DataTable
        Return _reglas.GetPorRangoFechas2(Desde, Hasta, codEmbarcacion, codCliente, tipoTurno, esEfectivo)
    End Function

End Class
