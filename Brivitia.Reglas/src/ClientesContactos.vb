Imports Brivitia.Datos

''' <summary>
''' Personas de contacto de los clientes.
''' </summary>
Public Class ClientesContactos
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New()
        NombreEntidad = "ClientesContactos"
        da = accesoDatos
    End Sub

    ''' <summary>El IdCliente del contacto con ese correo, o 0 si ninguno lo tiene.</summary>
    Public Function GetFiltradoPorCorreo(ByVal correo As String) As Long
        Return PrimerId(EjecutaConConexion(Function() New SqlServer.ClientesContactos(da).ClientesContactos_GPorCorreo(correo)))
    End Function

    Friend Shared Function PrimerId(ByVal dt As DataTable) As Long
        If dt.Rows.Count = 0 OrElse IsDBNull(dt.Rows(0)(0)) Then Return 0
        Return CLng(dt.Rows(0)(0))
    End Function

End Class
