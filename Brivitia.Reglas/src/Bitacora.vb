Imports Brivitia.Datos

''' <summary>
''' The log of the system (table Bitacora): messages that processes leave for the administrator.
''' </summary>
Public Class Bitacora
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        NombreEntidad = "Bitacora"
        da = accesoDatos
    End Sub

    ''' <summary>Adds a line to the log on the caller's connection and transaction.</summary>
    Public Overloads Sub Insertar(ByVal tipo As Brivitia.Entidades.Bitacora.TipoBitacora, ByVal origen As String, ByVal texto As String, ByVal fecha As DateTime)
        SqlServer.EjecutarConParametros(da, "INSERT INTO Bitacora (Tipo, Origen, Texto, Fecha, Usuario) VALUES (@tipo, @origen, @texto, @fecha, @usuario)",
                                        "@tipo", tipo.ToString(), "@origen", origen, "@texto", texto, "@fecha", fecha,
                                        "@usuario", If(Brivitia.Entidades.Usuario.Actual Is Nothing, Nothing, Brivitia.Entidades.Usuario.Actual.Nombre))
    End Sub

End Class
