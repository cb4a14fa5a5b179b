Imports Brivitia.Datos

''' <summary>
''' Member categories as whole Categoria entities (fee, coming-of-age category, golf).
''' </summary>
Public Class Categorias
    Inherits Brivitia.Reglas.Base

    ''' <summary>
    ''' Creates its own DataAccess and hands it to the other constructor, so both constructors set
    ''' the entity name and the data access in one place.
    ''' </summary>
    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.NombreEntidad = "Categorias"
        Me.da = accesoDatos
    End Sub

    ''' <summary>
    ''' Reads the name and id through Categoria.Columnas, and the fee, detail, coming-of-age
    ''' category and golf flag through CategoriaSocio.Columnas. CInt, CDec and CBool throw on a
    ''' DBNull, so those columns must hold values.
    ''' </summary>
    Private Sub CargarUna(ByVal o As Brivitia.SiClub.Entidades.Categoria, ByVal dr As DataRow)
        o.IdCategoria = CInt(dr(Brivitia.SiClub.Entidades.Categoria.Columnas.IdCategoria.ToString))
        o.NombreCategoria = dr(Brivitia.SiClub.Entidades.Categoria.Columnas.NombreCategoria.ToString).ToString
        o.ImporteCuota = CDec(dr(Brivitia.SiClub.Entidades.CategoriaSocio.Columnas.ImporteCuota.ToString))
        o.DetalleExtra = dr(Brivitia.SiClub.Entidades.CategoriaSocio.Columnas.DetalleExtra.ToString).ToString
        ' Only this column is checked for DBNull. A null coming-of-age category becomes 0.
        o.IdCategoriaMayorEdad = If(IsDBNull(dr(Brivitia.SiClub.Entidades.CategoriaSocio.Columnas.IdCategoriaMayorEdad.ToString)), 0,
                                    CInt(dr(Brivitia.SiClub.Entidades.CategoriaSocio.Columnas.IdCategoriaMayorEdad.ToString)))
        o.PuedeJugarGolf = CBool(dr(Brivitia.SiClub.Entidades.CategoriaSocio.Columnas.PuedeJugarGolf.ToString))
    End Sub

    ''' <summary>
    ''' The query is passed as a lambda to EjecutaConConexion, so it runs only when that helper
    ''' calls it.
    ''' </summary>
    Public Overrides Function GetAll() As DataTable
        Return EjecutaConConexion(Function() New Brivitia.SiClub.SqlServer.Categorias(da).Categorias_GA())
    End Function

    ''' <summary>The category; an unknown id throws.</summary>
    Public Function GetUno(ByVal idCategoria As Integer) As Brivitia.SiClub.Entidades.Categoria
        ' The message lambda captures the id. For example, id 7 with no row gives "No existe la
        ' Categoria con Id 7".
        Return EjecutaConConexion(Function() CargaEntidad(Of Brivitia.SiClub.Entidades.Categoria)(New Brivitia.SiClub.SqlServer.Categorias(da).Categorias_G1(idCategoria),
                                            AddressOf CargarUna, Function() New Brivitia.SiClub.Entidades.Categoria, AccionesSiNoExisteRegistro.Excepcion,
                                            Function() String.Format("No existe la Categoria con Id {0}", idCategoria)))
    End Function

    ''' <summary>
    ''' The name is passed to the data layer unchanged.
    ''' </summary>
    Public Function GetPorNombreExacto(ByVal nombre As String) As DataTable
        Return EjecutaConConexion(Function() New Brivitia.SiClub.SqlServer.Categorias(da).GetPorNombreExacto(nombre))
    End Function

End Class
