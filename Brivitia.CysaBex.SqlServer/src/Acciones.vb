Imports System.Text
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.Datos
Imports Brivitia.SqlServer

''' <summary>
''' SQL of the shares (table Acciones) held by the investors.
''' </summary>
Public Class Acciones
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Public Sub Acciones_I(ByVal en As Accion)
        Grabar(en, "INSERT INTO Acciones (IdAccion, CodigoAccion, Nombre, IdCategoriaAccion, Estado, Pies, Coeficiente, SeUtilizaEnCargos)" &
                                  " VALUES (@IdAccion, @CodigoAccion, @Nombre, @IdCategoriaAccion, @Estado, @Pies, @Coeficiente, @SeUtilizaEnCargos)")
    End Sub

    Public Sub Acciones_U(ByVal en As Accion)
        Grabar(en, "UPDATE Acciones SET CodigoAccion = @CodigoAccion, Nombre = @Nombre, IdCategoriaAccion = @IdCategoriaAccion, Estado = @Estado," &
                                  " Pies = @Pies, Coeficiente = @Coeficiente, SeUtilizaEnCargos = @SeUtilizaEnCargos WHERE IdAccion = @IdAccion")
    End Sub

    Public Sub Acciones_D(ByVal idAccion As Integer)
        EjecutarConParametros(_da, "DELETE FROM Acciones WHERE IdAccion = @IdAccion", "@IdAccion", idAccion)
    End Sub

    Public Sub Acciones_UEstado(ByVal idAccion As Integer, ByVal estado As String)
        EjecutarConParametros(_da, "UPDATE Acciones SET Estado = @Estado WHERE IdAccion = @IdAccion", "@Estado", estado, "@IdAccion", idAccion)
    End Sub

    ''' <summary>
    ''' Binds the eight columns for both Acciones_I and Acciones_U, so the two statements must keep
    ''' the same parameter names. A Nothing Estado is written as ALTA, so a new share without a
    ''' status starts as ALTA.
    ''' </summary>
    Private Sub Grabar(ByVal en As Accion, ByVal sql As String)
        EjecutarConParametros(_da, sql, "@IdAccion", en.IdAccion, "@CodigoAccion", en.CodigoAccion, "@Nombre", en.Nombre,
                              "@IdCategoriaAccion", en.IdCategoriaAccion, "@Estado", If(en.Estado, TipoEstadoAccion.ALTA.ToString),
                              "@Pies", en.Pies, "@Coeficiente", en.Coeficiente, "@SeUtilizaEnCargos", en.SeUtilizaEnCargos)
    End Sub

    ''' <summary>
    ''' Only appends and never clears the builder, so callers pass a new one. The LEFT JOIN keeps a
    ''' share with no matching category and leaves NombreCategoriaAccion null.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As StringBuilder)
        stb.AppendLine("SELECT A.IdAccion, A.CodigoAccion, A.Nombre, A.IdCategoriaAccion, CA.NombreCategoriaAccion,")
        stb.AppendLine("       A.Estado, A.Pies, A.Coeficiente, A.SeUtilizaEnCargos")
        stb.AppendLine("  FROM Acciones A")
        stb.AppendLine("  LEFT JOIN CategoriasAcciones CA ON CA.IdCategoriaAccion = A.IdCategoriaAccion")
    End Sub

    Public Function Acciones_GA() As DataTable
        Dim stb As New StringBuilder()
        SelectTexto(stb)
        ' The leading space keeps ORDER BY apart from the appended join line.
        stb.AppendLine(" ORDER BY A.CodigoAccion")
        Return GetDataTable(stb)
    End Function

    Public Function Acciones_G1(ByVal idAccion As Integer) As DataTable
        ' Reads Acciones alone, so unlike Acciones_GA it has no NombreCategoriaAccion column. An
        ' unknown id gives a table with no rows.
        Return ConsultarConParametros(_da, "SELECT * FROM Acciones WHERE IdAccion = @IdAccion", "@IdAccion", idAccion)
    End Function

    ''' <summary>
    ''' Every share with each of its clients, one row per link (a share without clients once), the rows of a share together;
    ''' buscar (optional) keeps those whose column holds its value, the column read where GetMaximaCantidadDeClientes reads it.
    ''' </summary>
    Public Function GetTodasLasAccionesYClientes(ByVal buscar As Brivitia.Entidades.Buscar) As DataTable
        ' LEFT JOINs keep a share without links as one row with null client and Tipo columns.
        Dim stb As New StringBuilder()
        stb.AppendLine("SELECT A.IdAccion, A.CodigoAccion, A.Estado, CA.NombreCategoriaAccion, A.SeUtilizaEnCargos,")
        stb.AppendLine("       C.CodigoCliente, C.NombreCliente, C.TipoDocCliente, C.NroDocCliente, AC.Tipo")
        stb.AppendLine("  FROM Acciones A")
        stb.AppendLine("  LEFT JOIN CategoriasAcciones CA ON CA.IdCategoriaAccion = A.IdCategoriaAccion")
        stb.AppendLine("  LEFT JOIN AccionesClientes AC ON AC.IdAccion = A.IdAccion")
        stb.AppendLine("  LEFT JOIN Clientes C ON C.IdCliente = AC.IdCliente")
        If buscar Is Nothing Then
            ' IdAccion after CodigoAccion keeps the rows of one share together even when two
            ' shares have the same code.
            stb.AppendLine(" ORDER BY A.CodigoAccion, A.IdAccion")
            Return GetDataTable(stb)
        End If
        ' Chooses the table alias for the filter column. Example: "NombreCliente" gives C, "Tipo"
        ' gives AC, and "Estado" gives A.
        Dim tabla As String = If(buscar.Columna = "Tipo", "AC", If(buscar.Columna = "CodigoCliente" OrElse buscar.Columna = "NombreCliente", "C", "A"))
        ' The column is bracketed with any ']' doubled, and the value goes in as a parameter, not
        ' as text.
        stb.AppendFormat(" WHERE {0}.[{1}] LIKE @Valor", tabla, buscar.Columna.Replace("]", "]]")).AppendLine()
        stb.AppendLine(" ORDER BY A.CodigoAccion, A.IdAccion")
        ' The value is wrapped in '%' for a substring match. A Nothing Valor becomes "" and
        ' matches every non-null value.
        Return ConsultarConParametros(_da, stb.ToString(), "@Valor", "%" & Convert.ToString(buscar.Valor) & "%")
    End Function

    Public Overloads Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        ' Passes this class's SELECT writer and the alias A of Acciones to the base search.
        Return Buscar(columna, valor, AddressOf SelectTexto, "A")
    End Function

End Class
