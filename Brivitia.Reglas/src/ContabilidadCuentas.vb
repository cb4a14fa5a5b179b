Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' Loads single ledger accounts either on a connection of its own or on the caller's open one.
''' </summary>
Public Class ContabilidadCuentas
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.NombreEntidad = "ContabilidadCuentas"
        Me.da = accesoDatos
    End Sub

    ''' <summary>
    ''' Shared by GetUna and _GetUna so both map a row the same way; only the id and name are
    ''' filled.
    ''' </summary>
    Private Sub CargarUna(ByVal o As ContabilidadCuenta, ByVal dr As DataRow)
        o.IdCuenta = CLng(dr("IdCuenta"))
        o.NombreCuenta = dr("NombreCuenta").ToString
    End Sub

    ''' <summary>The ledger account, or an empty one when the id does not exist.</summary>
    Public Function GetUna(ByVal idCuenta As Long) As ContabilidadCuenta
        ' Wrapped in EjecutaConConexion, so it needs no open connection; a missing id yields the
        ' empty account from the factory.
        Return EjecutaConConexion(Function() CargaEntidad(Of ContabilidadCuenta)(New Brivitia.SqlServer.ContabilidadCuentas(da).ContabilidadCuentas_G1(idCuenta), AddressOf CargarUna,
                                                                              Function() New ContabilidadCuenta, AccionesSiNoExisteRegistro.Vacio, Nothing))
    End Function

    ''' <summary>The account, on the caller's connection.</summary>
    Public Function _GetUna(ByVal idCuenta As Long) As ContabilidadCuenta
        ' Same query with no EjecutaConConexion, so da must already have its connection open.
        Return CargaEntidad(Of ContabilidadCuenta)(New Brivitia.SqlServer.ContabilidadCuentas(da).ContabilidadCuentas_G1(idCuenta), AddressOf CargarUna,
                                                   Function() New ContabilidadCuenta, AccionesSiNoExisteRegistro.Vacio, Nothing)
    End Function

End Class
