Imports Brivitia.Datos
Imports Brivitia.SqlServer

''' <summary>
''' The tax types of the accounts (table TiposImpuestos): a type is generic (its debts are
''' DeudasGenericas) and/or takes the generic letter.
''' </summary>
Public Class TiposImpuestos
    Inherits Comunes

    Private Const SelectTexto As String = "SELECT TI.IdTipoImpuesto, TI.NombreTipoImpuesto, TI.EsGenerico, TI.CartaGenerica FROM TiposImpuestos TI"

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Public Sub TiposImpuestos_I(ByVal IdTipoImpuesto As Integer, ByVal NombreTipoImpuesto As String, ByVal EsGenerico As Boolean, ByVal CartaGenerica As Boolean)
        EjecutarConParametros(_da, "INSERT INTO TiposImpuestos (IdTipoImpuesto, NombreTipoImpuesto, EsGenerico, CartaGenerica) VALUES (@IdTipoImpuesto, @NombreTipoImpuesto, @EsGenerico, @CartaGenerica)",
                              "@IdTipoImpuesto", IdTipoImpuesto, "@NombreTipoImpuesto", NombreTipoImpuesto, "@EsGenerico", EsGenerico, "@CartaGenerica", CartaGenerica)
    End Sub

    Public Sub TiposImpuestos_U(ByVal IdTipoImpuesto As Integer, ByVal NombreTipoImpuesto As String, ByVal EsGenerico As Boolean, ByVal CartaGenerica As Boolean)
        EjecutarConParametros(_da, "UPDATE TiposImpuestos SET NombreTipoImpuesto = @NombreTipoImpuesto, EsGenerico = @EsGenerico, CartaGenerica = @CartaGenerica WHERE IdTipoImpuesto = @IdTipoImpuesto",
                              "@NombreTipoImpuesto", NombreTipoImpuesto, "@EsGenerico", EsGenerico, "@CartaGenerica", CartaGenerica, "@IdTipoImpuesto", IdTipoImpuesto)
    End Sub

    Public Sub TiposImpuestos_D(ByVal IdTipoImpuesto As Integer)
        EjecutarConParametros(_da, "DELETE FROM TiposImpuestos WHERE IdTipoImpuesto = @IdTipoImpuesto", "@IdTipoImpuesto", IdTipoImpuesto)
    End Sub

    Public Function TiposImpuestos_G1(ByVal IdTipoImpuesto As Integer) As DataTable
        Return ConsultarConParametros(_da, SelectTexto & " WHERE TI.IdTipoImpuesto = @IdTipoImpuesto", "@IdTipoImpuesto", IdTipoImpuesto)
    End Function

    ''' <summary>Every type by its id: the screens' combos count on that order (the first is type 1).</summary>
    Public Function TiposImpuestos_GA() As DataTable
        Return GetDataTable(SelectTexto & " ORDER BY TI.IdTipoImpuesto")
    End Function

    ''' <summary>The type whose name is Tipo (CEMENTERIO, TASA, ...).</summary>
    Public Function TiposImpuestos_GxTipo(ByVal Tipo As String) As DataTable
        Return ConsultarConParametros(_da, SelectTexto & " WHERE TI.NombreTipoImpuesto = @Tipo ORDER BY TI.NombreTipoImpuesto", "@Tipo", Tipo)
    End Function

    ''' <summary>The types that take the generic letter.</summary>
    Public Function TiposImpuestos_GCartaGenerica() As DataTable
        Return GetDataTable(SelectTexto & " WHERE TI.CartaGenerica = 1 ORDER BY TI.NombreTipoImpuesto")
    End Function

    ''' <summary>The types whose column contains valor.</summary>
    Public Overloads Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        Return MyBase.Buscar(columna, valor, Sub(stb) stb.Append(SelectTexto), "TI")
    End Function

End Class
