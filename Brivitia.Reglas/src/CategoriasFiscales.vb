Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' Unlike the simple tables, it derives from Base directly, sets NombreEntidad and da itself, and
''' writes its own queries against CategoriasFiscales.
''' </summary>
Public Class CategoriasFiscales
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        ' Both fields are set here because every query below reads da and nothing else assigns
        ' them.
        Me.NombreEntidad = "CategoriasFiscales"
        Me.da = accesoDatos
    End Sub

    ''' <summary>Runs on the caller's connection. An unknown category throws.</summary>
    Public Function _GetUno(ByVal idCategoriaFiscal As Integer) As CategoriaFiscal
        ' Not wrapped in EjecutaConConexion, unlike GetUno, and it maps the row by hand instead of
        ' through TablaSimple.Cargar; the message lambda is built only for the missing-row
        ' exception.
        Return CargaEntidad(Of CategoriaFiscal)(New Brivitia.SqlServer.CategoriasFiscales(da).CategoriasFiscales_G1(idCategoriaFiscal),
                                                Sub(o, dr)
                                                    ' Column names come from the Columnas enum via
                                                    ' ToString, so renaming an enum member changes the
                                                    ' column looked up.
                                                    o.IdCategoriaFiscal = CInt(dr(CategoriaFiscal.Columnas.IdCategoriaFiscal.ToString))
                                                    o.NombreCategoriaFiscal = dr(CategoriaFiscal.Columnas.NombreCategoriaFiscal.ToString).ToString
                                                    ' IvaDiscriminado is read only when the result
                                                    ' carries that column, so a result without it leaves
                                                    ' the property at its default instead of failing.
                                                    If dr.Table.Columns.Contains("IvaDiscriminado") Then o.IvaDiscriminado = CBool(dr("IvaDiscriminado"))
                                                End Sub, Function() New CategoriaFiscal, AccionesSiNoExisteRegistro.Excepcion,
                                                Function() String.Format("No existe la categoría fiscal {0}", idCategoriaFiscal))
    End Function

    ''' <summary>The category with all it says about invoicing (letter, VAT, perceptions); an unknown one throws.</summary>
    Public Function GetUno(ByVal idCategoriaFiscal As Integer) As CategoriaFiscal
        ' Opens its own connection and binds the id as a parameter; for id 7 with no row, the
        ' exception says "No existe la categoría fiscal 7".
        Return EjecutaConConexion(Function() CargaEntidad(Of CategoriaFiscal)(
            SqlServer.ConsultarConParametros(da, "SELECT * FROM CategoriasFiscales WHERE IdCategoriaFiscal = @id", "@id", idCategoriaFiscal),
            AddressOf TablaSimple(Of CategoriaFiscal).Cargar, Function() New CategoriaFiscal, AccionesSiNoExisteRegistro.Excepcion,
            Function() String.Format("No existe la categoría fiscal {0}", idCategoriaFiscal)))
    End Function

    Public Function GetTodos() As List(Of CategoriaFiscal)
        ' The SQL sorts by name, and each row is mapped through TablaSimple.Cargar just as in
        ' GetUno.
        Return EjecutaConConexion(Function() CargaLista(Of CategoriaFiscal)(da.GetDataTable("SELECT * FROM CategoriasFiscales ORDER BY NombreCategoriaFiscal"),
                                                                          AddressOf TablaSimple(Of CategoriaFiscal).Cargar, Function() New CategoriaFiscal))
    End Function

    Public Function GetPorNombreExacto(ByVal nombre As String) As DataTable
        ' Plain equality, not LIKE, so "Responsable" does not match "Responsable Inscripto"; the
        ' raw table is returned.
        Return EjecutaConConexion(Function() SqlServer.ConsultarConParametros(da, "SELECT * FROM CategoriasFiscales WHERE NombreCategoriaFiscal = @nombre", "@nombre", nombre))
    End Function

End Class
