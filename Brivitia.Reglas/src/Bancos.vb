Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' Reads banks: one by id, all of them by name, or those whose name holds a text. Each query opens
''' and closes da's connection around it.
''' </summary>
Public Class Bancos
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.NombreEntidad = "Bancos"
        Me.da = accesoDatos
    End Sub

    ''' <summary>
    ''' A null Empresa or Convenio becomes 0, and a null NombreBanco or Servicio becomes empty text.
    ''' IdBanco must hold a value, because CInt fails on DBNull.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Banco, ByVal dr As DataRow)
        o.IdBanco = CInt(dr(Banco.Columnas.IdBanco.ToString))
        o.NombreBanco = dr(Banco.Columnas.NombreBanco.ToString).ToString
        o.Empresa = If(IsDBNull(dr(Banco.Columnas.Empresa.ToString)), 0, CInt(dr(Banco.Columnas.Empresa.ToString)))
        o.Convenio = If(IsDBNull(dr(Banco.Columnas.Convenio.ToString)), 0, CInt(dr(Banco.Columnas.Convenio.ToString)))
        o.Servicio = dr(Banco.Columnas.Servicio.ToString).ToString
    End Sub

    ''' <summary>The bank, or an empty one when the id does not exist.</summary>
    Public Function GetUno(ByVal idBanco As Integer) As Banco
        Return EjecutaConConexion(Function() CargaEntidad(Of Banco)(New Brivitia.SqlServer.Bancos(da).Bancos_G1(idBanco), AddressOf CargarUno,
                                                                 Function() New Banco, AccionesSiNoExisteRegistro.Vacio, Nothing))
    End Function

    Public Overrides Function GetAll() As DataTable
        Return EjecutaConConexion(Function() da.GetDataTable("SELECT * FROM Bancos ORDER BY NombreBanco"))
    End Function

    ''' <summary>
    ''' nombre is wrapped in % on both sides, so "Nac" matches any name containing it. An empty
    ''' nombre matches every bank with a name. Unlike GetAll, this query sets no order.
    ''' </summary>
    Public Function GetFiltradoPorNombre(ByVal nombre As String) As DataTable
        Return EjecutaConConexion(Function() SqlServer.ConsultarConParametros(da, "SELECT * FROM Bancos WHERE NombreBanco LIKE @nombre", "@nombre", "%" & nombre & "%"))
    End Function

End Class
