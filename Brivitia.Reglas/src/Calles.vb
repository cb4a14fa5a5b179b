Imports Brivitia.Datos
Imports Brivitia.Entidades

Public Class Calles
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.NombreEntidad = "Calles"
        Me.da = accesoDatos
    End Sub

    ''' <summary>
    ''' IdCalle must hold a value, because CInt fails on DBNull. A null NombreCalle becomes empty
    ''' text.
    ''' </summary>
    Private Sub CargarUna(ByVal o As Calle, ByVal dr As DataRow)
        o.IdCalle = CInt(dr("IdCalle"))
        o.NombreCalle = dr("NombreCalle").ToString
    End Sub

    ''' <summary>The street, or an empty one when the id does not exist.</summary>
    Public Function GetUna(ByVal idCalle As Integer) As Calle
        ' A missing id returns a new Calle with default values rather than Nothing.
        Return EjecutaConConexion(Function() CargaEntidad(Of Calle)(New Brivitia.SqlServer.Calles(da).Calles_G1(idCalle), AddressOf CargarUna,
                                                                 Function() New Calle, AccionesSiNoExisteRegistro.Vacio, Nothing))
    End Function

End Class
