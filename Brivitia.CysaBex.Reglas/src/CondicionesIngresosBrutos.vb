''' <summary>
''' Business rules for the CondicionesIngresosBrutos table, mapped to CondicionIngBrutos entities.
''' Insertar, Actualizar and Borrar all pass through EjecutaSP, which opens da, starts a
''' transaction, makes one SqlServer CondicionesIngresosBrutos call, and commits or rolls back.
''' Buscar, GetPorId and GetPorNombreExacto build SELECT text over the alias CIB and run it with
''' da.GetDataTable. GetTodos and _GetUno turn the rows into entities through CargarUno. GetUno is
''' the entry point that opens and closes the connection for a single read.
''' </summary>
Public Class CondicionesIngresosBrutos
    Inherits Brivitia.Reglas.Base

    Sub New()
        MyBase.NombreEntidad = "CondicionesIngresosBrutos"
        ' The parameterless constructor creates its own DataAccess. The Friend overload takes one
        ' from another rules class in the assembly, so both work over the same DataAccess
        ' instance.
        da = New Datos.DataAccess
    End Sub

    Friend Sub New(ByVal accesoDatos As Datos.DataAccess)
        MyBase.NombreEntidad = "CondicionesIngresosBrutos"
        da = accesoDatos
    End Sub

#Region "Metodos Generador"
    Public Overrides Sub Insertar(entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Insert)
    End Sub

    Public Overrides Sub Actualizar(entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Update)
    End Sub

    Public Overrides Sub Borrar(entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Delete)
    End Sub

    Public Overrides Function Buscar(entidad As Brivitia.Entidades.Buscar) As DataTable
        Dim SQL As New System.Text.StringBuilder("")
        SelectFiltrado(SQL)
        ' The column name goes through the CIB whitelist and the value has its quotes doubled. For
        ' example, Columna "Activo" and Valor "1" build WHERE CIB.Activo LIKE '%1%', and an
        ' unlisted column throws before any query runs.
        SQL.AppendLine("  WHERE " & ColumnaBusqueda(entidad.Columna) & " LIKE '%" & entidad.Valor.ToString.Replace("'", "''") & "%'")
        Return da.GetDataTable(SQL.ToString)
    End Function
    Public Overrides Function GetAll() As DataTable
        Return (New SqlServer.CondicionesIngresosBrutos(da)).CondicionesIngresosBrutos_GA
    End Function
    Private Function GetAll2(ByVal SoloActivos As Boolean) As DataTable
        Return (New SqlServer.CondicionesIngresosBrutos(da)).CondicionesIngresosBrutos_GA(SoloActivos)
    End Function

    Public Function GetCodigoMaximo() As Integer
        Dim SQL As New System.Text.StringBuilder("")
        SQL.Length = 0
        With SQL
            .Append("SELECT MAX(IdCondicionIngresosBrutos) AS Maximo")
            .Append(" FROM CondicionesIngresosBrutos")
        End With
        Dim dt As DataTable = da.GetDataTable(SQL.ToString)
        Dim IdMax As Integer = 0
        ' An empty table makes MAX yield NULL, which this check skips, so the result is 0. With
        ' ids 1, 2 and 5 the result is 5.
        If dt.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dt.Rows(0).Item("Maximo").ToString) Then
            IdMax = Integer.Parse(dt.Rows(0).Item("Maximo").ToString)
        End If
        Return IdMax
    End Function

    Private Sub EjecutaSP(entidad As Brivitia.Entidades.Entidad, tipo As Brivitia.Reglas.Base.TipoSP)
        Dim o As Entidades.CondicionIngBrutos
        ' The cast sits outside the Try, so a wrong entity type fails before any connection is
        ' opened and there is nothing to roll back.
        o = DirectCast(entidad, Entidades.CondicionIngBrutos)

        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim R As New Brivitia.CysaBex.SqlServer.CondicionesIngresosBrutos(da)
            Select Case tipo
                Case Brivitia.Reglas.Base.TipoSP.Insert
                    R.CondicionesIngresosBrutos_I(o.IdCondicionIngresosBrutos, o.NombreCondicionIngresosBrutos, o.NombreCondicionIngresosBrutosAbrev, o.Activo)
                Case Brivitia.Reglas.Base.TipoSP.Update
                    R.CondicionesIngresosBrutos_U(o.IdCondicionIngresosBrutos, o.NombreCondicionIngresosBrutos, o.NombreCondicionIngresosBrutosAbrev, o.Activo)
                Case Brivitia.Reglas.Base.TipoSP.Delete
                    R.CondicionesIngresosBrutos_D(o.IdCondicionIngresosBrutos)
            End Select
            ' All three cases run inside one transaction. A failure in the procedure call rolls it
            ' back and rethrows, and the connection is closed whatever the outcome.
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub
    Private Function GetPorId(idCondicionIngresosBrutos As Int16) As DataTable
        Dim SQL As New System.Text.StringBuilder("")
        SelectFiltrado(SQL)
        ' The id is numeric and appended as its digits, e.g. WHERE IdCondicionIngresosBrutos = 3.
        SQL.AppendLine("  WHERE IdCondicionIngresosBrutos = " & idCondicionIngresosBrutos.ToString)
        Return da.GetDataTable(SQL.ToString)
    End Function
    Private Shared Function ColumnaBusqueda(ByVal columna As String) As String
        Dim permitidas As String() = {"IdCondicionIngresosBrutos", "NombreCondicionIngresosBrutos", "NombreCondicionIngresosBrutosAbrev", "Activo"}
        Dim nombre As String = If(columna, "").Trim
        ' The prefix here is four characters long ("CIB."), which is why Substring starts at 4.
        ' "cib.nombrecondicioningresosbrutos" is therefore normalised to
        ' "CIB.NombreCondicionIngresosBrutos".
        If nombre.StartsWith("CIB.", StringComparison.OrdinalIgnoreCase) Then nombre = nombre.Substring(4)
        For Each c As String In permitidas
            If String.Equals(c, nombre, StringComparison.OrdinalIgnoreCase) Then Return "CIB." & c
        Next
        ' Only the four listed columns are accepted. Empty, Nothing or unknown names all reach
        ' this exception.
        Throw New ArgumentException("Columna de búsqueda no válida: " & columna)
    End Function
    Private Sub SelectFiltrado(ByRef stb As System.Text.StringBuilder)
        'IMPORTANTE: No modificar el orden de las columnas
        With stb
            ' Resetting Length throws away anything already in the builder, so the query always
            ' begins with this SELECT.
            .Length = 0
            .AppendLine("SELECT CIB.IdCondicionIngresosBrutos")
            .AppendLine("      ,CIB.NombreCondicionIngresosBrutos")
            .AppendLine("      ,CIB.NombreCondicionIngresosBrutosAbrev")
            .AppendLine("      ,CIB.Activo")
            .AppendLine("  FROM CondicionesIngresosBrutos CIB")
        End With
    End Sub
    Private Sub CargarUno(ByVal o As Entidades.CondicionIngBrutos, ByVal dr As DataRow)
        With o
            ' The row must contain the four names read here. A NULL or an out-of-range id makes
            ' Int16.Parse throw, and Activo must read as "True" or "False" for Boolean.Parse.
            .IdCondicionIngresosBrutos = Int16.Parse(dr("IdCondicionIngresosBrutos").ToString)
            .NombreCondicionIngresosBrutos = dr("NombreCondicionIngresosBrutos").ToString
            .NombreCondicionIngresosBrutosAbrev = dr("NombreCondicionIngresosBrutosAbrev").ToString
            .Activo = Boolean.Parse(dr("Activo").ToString)
        End With
    End Sub
    Public Function GetTodos() As List(Of Entidades.CondicionIngBrutos)
        ' Each row yields a new entity, so the list has exactly one item per row returned by
        ' GetAll.
        Dim dt As DataTable = GetAll()
        Dim oLista As New List(Of Entidades.CondicionIngBrutos)
        Dim o As Entidades.CondicionIngBrutos
        For Each dr As DataRow In dt.Rows
            o = New Entidades.CondicionIngBrutos
            CargarUno(o, dr)
            oLista.Add(o)
        Next
        Return oLista
    End Function
    Public Function GetUno(ByVal IdCondicionIngresosBrutos As Int16) As Brivitia.CysaBex.Entidades.CondicionIngBrutos
        Try
            ' The connection is opened here and closed in the Finally, so _GetUno is the variant
            ' to use while da is already open.
            da.OpenConection()
            Return _GetUno(IdCondicionIngresosBrutos)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function
    Public Function _GetUno(ByVal IdCondicionIngresosBrutos As Int16) As Brivitia.CysaBex.Entidades.CondicionIngBrutos
        Dim dt As DataTable = GetPorId(IdCondicionIngresosBrutos)
        Dim o As New Brivitia.CysaBex.Entidades.CondicionIngBrutos
        ' A missing id is not an error: the caller receives a new CondicionIngBrutos with default
        ' values.
        If dt.Rows.Count > 0 Then
            Dim dr As DataRow = dt.Rows(0)
            CargarUno(o, dr)
        End If
        Return o
    End Function
    Public Function GetPorNombreExacto(ByVal nombre As String) As DataTable
        Dim SQL As New System.Text.StringBuilder("")
        'IMPORTANTE: No modificar el orden de las columnas
        With SQL
            .Length = 0
            .AppendLine("SELECT CIB.IdCondicionIngresosBrutos")
            .AppendLine("      ,CIB.NombreCondicionIngresosBrutos")
            .AppendLine("      ,CIB.NombreCondicionIngresosBrutosAbrev")
            .AppendLine("      ,CIB.Activo")
            .AppendLine("  FROM CondicionesIngresosBrutos CIB")
            ' Only an exact name match returns rows. Embedded quotes are doubled, and Nothing
            ' becomes an empty string.
            .AppendLine(" WHERE CIB.NombreCondicionIngresosBrutos = '" & If(nombre, "").Replace("'", "''") & "' ")
        End With
        Return da.GetDataTable(SQL.ToString)
    End Function
#End Region

End Class
