' Business rules for branches: writes go through stored-procedure wrappers inside a transaction on
' this instance's DataAccess, while most reads build SQL text here and run it on da or on a
' DataAccess returned by DataServer. Insertar, Actualizar and Borrar all funnel into EjecutaSP,
' which opens, commits or rolls back, and closes. Buscar checks the requested column against a
' fixed list and maps it to an alias of a three-table join before appending it to the query. Most
' readers map the first or every result row into a Sucursal and load its Localidad through a
' separate Localidades call, adding one query per mapped branch.
Imports Brivitia.Datos
Imports Brivitia.Dominios.Entidades
Imports Brivitia.Dominios.SqlServer
Imports Brivitia.Entidades
Imports System.Text
Public Class Sucursales
    Inherits Base

    ''' <summary>
    ''' Buscar accepts only these column names, compared ignoring case. The entry stored here, not
    ''' the caller's spelling, is what gets written into the SQL, and each entry corresponds to a
    ''' column of Buscar's SELECT list.
    ''' </summary>
    Private Shared ReadOnly ColumnasBuscar As String() = {"IdSucursal", "Nombre", "Direccion", "IdLocalidad", "NombreLocalidad", "Telefono", "Correo", "FechaInicioActiv", "EstoyAca", "SoyLaCentral", "IdSucursalAsociada", "ColorSucursal", "NombreSucursalAsociada"}

#Region "Constructores"
    ''' <summary>
    ''' The parameterless constructor creates its own DataAccess, so this object's writes use their
    ''' own connection and transaction.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        NombreEntidad = "Sucursales"
        da = New DataAccess
    End Sub
    ''' <summary>
    ''' Chaining to Me.New() sets NombreEntidad first. The DataAccess created there is then replaced
    ''' by the supplied one, so operations run on the caller's connection.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.New()
        da = accesoDatos
    End Sub
#End Region
#Region "Metodos"
    ''' <summary>
    ''' These overrides hold no transaction logic; each call gets its own transaction inside
    ''' EjecutaSP.
    ''' </summary>
    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Insertar)
    End Sub
    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Actualizar)
    End Sub
    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Borrar)
    End Sub


    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As System.Data.DataTable

        Dim sb As StringBuilder = New StringBuilder("")
        ' A Nothing column becomes an empty string that matches no entry, so a missing column and
        ' an unknown one both end in the ArgumentException below. Trim lets " nombre " still match
        ' "Nombre".
        Dim columna As String = If(entidad.Columna, String.Empty).Trim()
        Dim columnaValida As String = Array.Find(ColumnasBuscar, Function(c) String.Equals(c, columna, StringComparison.OrdinalIgnoreCase))
        If columnaValida Is Nothing Then
            Throw New ArgumentException("Columna de búsqueda no válida.")
        End If
        ' The caller's Buscar object is overwritten with the qualified column. Examples:
        ' "telefono" becomes "S.Telefono". "nombrelocalidad" becomes "S.NombreLocalidad", then
        ' "L.NombreLocalidad", because that column belongs to Localidades.
        ' "NombreSucursalAsociada" becomes "SA.Nombre", because SQL Server cannot use a SELECT
        ' alias inside WHERE.
        entidad.Columna = "S." & columnaValida
        If entidad.Columna = "S.NombreLocalidad" Then
            entidad.Columna = "L." & entidad.Columna.Replace("S.", "")
        End If
        If entidad.Columna = "S.NombreSucursalAsociada" Then
            entidad.Columna = "SA.Nombre"
        End If
        sb.Length = 0
        With sb
            .AppendLine("SELECT S.IdSucursal, ")
            .AppendLine("       S.Nombre, ")
            .AppendLine("       S.Direccion, ")
            .AppendLine("       S.IdLocalidad, ")
            .AppendLine("       L.NombreLocalidad, ")
            .AppendLine("       S.Telefono, ")
            .AppendLine("       S.Correo, ")
            .AppendLine("       S.FechaInicioActiv, ")
            .AppendLine("       S.EstoyAca, ")
            .AppendLine("       S.SoyLaCentral, ")
            .AppendLine("       S.IdSucursalAsociada, ")
            .AppendLine("       S.ColorSucursal, ")
            .AppendLine("       SA.Nombre AS NombreSucursalAsociada")
            .AppendLine("FROM Sucursales S ")
            ' Both joins are outer, so branches with no locality or no associated branch still
            ' appear, with NombreLocalidad or NombreSucursalAsociada returned as null.
            .AppendLine(" LEFT JOIN Localidades L ON S.IdLocalidad = L.IdLocalidad")
            .AppendLine(" LEFT OUTER JOIN Sucursales SA ON S.IdSucursalAsociada = SA.IdSucursal")
            .AppendLine("  WHERE ")
            .Append(entidad.Columna)
            .Append(" LIKE '%")
            ' The value is matched as a substring anywhere in the column. Single quotes are
            ' doubled so the text stays inside the literal, so "O'Higgins" yields LIKE
            ' '%O''Higgins%'. Valor must not be Nothing.
            .Append(entidad.Valor.ToString().Replace("'", "''"))
            .Append("%'")
            .AppendLine(" ORDER BY S.Nombre ")
        End With
        ' Buscar runs on da, whereas the other readers below use DataServer.
        Return da.GetDataTable(sb.ToString())


    End Function

    Public Overrides Function GetAll() As System.Data.DataTable
        Return New Brivitia.Dominios.SqlServer.Sucursales(da).Sucursales_GA
    End Function

    ''' <summary>
    ''' Obtiene la sucursal que estoy en ese momento.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function EstoyEn() As Sucursal
        ' Reads run on the DataAccess that DataServer returns for "CadenaSegura", not on da.
        Dim Sql As StringBuilder = New StringBuilder("")
        Dim servidor As Brivitia.Datos.DataAccess = Me.DataServer("CadenaSegura")
        Dim dt As DataTable
        Dim o As Sucursal = New Sucursal

        With Sql
            .Append(" SELECT S.* ")
            .Append(" FROM Sucursales S ")
            ' Only the first matching row is read. If no branch is marked, dt.Rows(0) throws, so
            ' at least one row must have EstoyAca true.
            .Append(" WHERE S.EstoyAca = 'True' ")

            dt = servidor.GetDataTable(Sql.ToString)

            ' Columns are looked up by name, so the result of S.* must include Id, Nombre,
            ' Direccion, idLocalidad and the other names read below.
            o.Id = Integer.Parse(dt.Rows(0)("Id").ToString)
            o.Nombre = dt.Rows(0)("Nombre").ToString
            o.Direccion = dt.Rows(0)("Direccion").ToString
            'Levanto la Localidad desde la BD.
            o.Localidad = New Brivitia.Reglas.Localidades().GetUna(Integer.Parse(dt.Rows(0)("idLocalidad").ToString))
            o.Telefono = dt.Rows(0)("Telefono").ToString
            o.Correo = dt.Rows(0)("Correo").ToString
            ' A null column's ToString is an empty string, so a null date or color is skipped and
            ' the Sucursal keeps its default. EstoyAca and SoyLaCentral must not be null, because
            ' Boolean.Parse accepts only "True" or "False" text.
            If Not String.IsNullOrEmpty(dt.Rows(0)("FechaInicioActiv").ToString) Then o.FechaInicioActiv = DateTime.Parse(dt.Rows(0)("FechaInicioActiv").ToString)
            o.EstoyAca = Boolean.Parse(dt.Rows(0)("EstoyAca").ToString)
            o.SoyLaCentral = Boolean.Parse(dt.Rows(0)("SoyLaCentral").ToString)
            If Not String.IsNullOrEmpty(dt.Rows(0)("ColorSucursal").ToString) Then o.ColorSucursal = Integer.Parse(dt.Rows(0)("ColorSucursal").ToString)

            Return o
        End With
    End Function


    Public Function GetUna(ByVal id As Integer) As Sucursal

        ' The integer id is formatted into the text, so id 12 gives " WHERE S.Id = 12 ". With no
        ' matching row, dt.Rows(0) throws.
        Dim Sql As StringBuilder = New StringBuilder("")
        Dim servidor As Brivitia.Datos.DataAccess = Me.DataServer("CadenaSegura")
        Dim dt As DataTable
        Dim o As Sucursal = New Sucursal

        With Sql
            .Append(" SELECT S.* ")
            .Append(" FROM Sucursales S ")
            .AppendFormat(" WHERE S.Id = {0} ", id)

            dt = servidor.GetDataTable(Sql.ToString)

            o.Id = Integer.Parse(dt.Rows(0)("Id").ToString)
            o.Nombre = dt.Rows(0)("Nombre").ToString
            o.Direccion = dt.Rows(0)("Direccion").ToString
            'Levanto la Localidad desde la BD.
            o.Localidad = New Brivitia.Reglas.Localidades().GetUna(Integer.Parse(dt.Rows(0)("idLocalidad").ToString))
            o.Telefono = dt.Rows(0)("Telefono").ToString
            o.Correo = dt.Rows(0)("Correo").ToString
            If Not String.IsNullOrEmpty(dt.Rows(0)("FechaInicioActiv").ToString) Then o.FechaInicioActiv = DateTime.Parse(dt.Rows(0)("FechaInicioActiv").ToString)
            o.EstoyAca = Boolean.Parse(dt.Rows(0)("EstoyAca").ToString)
            o.SoyLaCentral = Boolean.Parse(dt.Rows(0)("SoyLaCentral").ToString)
            ' Unlike EstoyEn, this reader also fills IdSucursal and the optional
            ' IdSucursalAsociada.
            o.IdSucursal = Integer.Parse(dt.Rows(0)("IdSucursal").ToString)
            ' A null associated branch leaves IdSucursalAsociada at its default instead of failing
            ' Integer.Parse.
            If Not String.IsNullOrEmpty(dt.Rows(0)("IdSucursalAsociada").ToString) Then
                o.IdSucursalAsociada = Integer.Parse(dt.Rows(0)("IdSucursalAsociada").ToString)
            End If
            If Not String.IsNullOrEmpty(dt.Rows(0)("ColorSucursal").ToString) Then o.ColorSucursal = Integer.Parse(dt.Rows(0)("ColorSucursal").ToString)
            Return o
        End With

    End Function
    Public Function GetTodas() As List(Of Sucursal)

        ' Lists every branch ordered by name and takes Id from the IdSucursal column.
        Dim Sql As StringBuilder = New StringBuilder("")
        Dim servidor As Brivitia.Datos.DataAccess = Me.DataServer("CadenaSegura")
        Dim dt As DataTable

        Sql.Length = 0
        With Sql
            .AppendLine("SELECT S.IdSucursal")
            .AppendLine("      ,S.Nombre")
            .AppendLine("      ,S.Direccion")
            .AppendLine("      ,S.IdLocalidad")
            .AppendLine("      ,S.Telefono")
            .AppendLine("      ,S.Correo")
            .AppendLine("      ,S.FechaInicioActiv")
            .AppendLine("      ,S.EstoyAca")
            .AppendLine("      ,S.SoyLaCentral")
            .AppendLine("      ,S.ColorSucursal")
            .AppendLine("  FROM Sucursales S")
            .AppendLine("  ORDER BY S.Nombre")

            dt = servidor.GetDataTable(Sql.ToString)

            Dim o As Sucursal
            Dim lista As New List(Of Sucursal)
            For Each dr As DataRow In dt.Rows
                o = New Sucursal

                With o
                    .Id = Integer.Parse(dr("IdSucursal").ToString)
                    .Nombre = dr("Nombre").ToString
                    .Direccion = dr("Direccion").ToString
                    ' Each row triggers a Localidades.GetUna query, so 20 branches cost 21 queries
                    ' in total.
                    .Localidad = New Brivitia.Reglas.Localidades().GetUna(Integer.Parse(dr("idLocalidad").ToString))
                    .Telefono = dr("Telefono").ToString
                    .Correo = dr("Correo").ToString
                    If Not String.IsNullOrEmpty(dr("FechaInicioActiv").ToString) Then .FechaInicioActiv = DateTime.Parse(dr("FechaInicioActiv").ToString)
                    .EstoyAca = Boolean.Parse(dr("EstoyAca").ToString)
                    .SoyLaCentral = Boolean.Parse(dr("SoyLaCentral").ToString)
                    If Not String.IsNullOrEmpty(dr("ColorSucursal").ToString) Then .ColorSucursal = Integer.Parse(dr("ColorSucursal").ToString)

                End With

                lista.Add(o)
            Next

            Return lista
        End With

    End Function
    ''' <summary>
    ''' Este metodo Saca la sucursal por parametro..para antiplm
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetTodas(ByVal sacarLaSucursal As Integer) As List(Of Sucursal)

        ' Runs on DataServer() with no argument. The excluded branch is removed in memory rather
        ' than in the SQL: ids 1, 2, 3 with sacarLaSucursal = 2 return branches 1 and 3, and an id
        ' that does not exist returns all of them.
        Dim Sql As StringBuilder = New StringBuilder("")
        Dim servidor As Brivitia.Datos.DataAccess = Me.DataServer()
        Dim dt As DataTable

        Sql.Length = 0
        With Sql
            .AppendLine("SELECT S.IdSucursal")
            .AppendLine("      ,S.Nombre")
            .AppendLine("      ,S.Direccion")
            .AppendLine("      ,S.IdLocalidad")
            .AppendLine("      ,L.NombreLocalidad")
            .AppendLine("      ,S.Telefono")
            .AppendLine("      ,S.Correo")
            .AppendLine("      ,S.FechaInicioActiv")
            .AppendLine("      ,S.EstoyAca")
            .AppendLine("      ,S.SoyLaCentral")
            .AppendLine("      ,S.ColorSucursal")
            .AppendLine("  FROM Sucursales S")
            .AppendLine("  LEFT JOIN Localidades L ON S.IdLocalidad = L.IdLocalidad")
            .AppendLine("  ORDER BY S.Nombre")

            dt = servidor.GetDataTable(Sql.ToString)

            Dim o As Sucursal
            Dim lista As New List(Of Sucursal)
            For Each dr As DataRow In dt.Rows
                If Integer.Parse(dr("IdSucursal").ToString) <> sacarLaSucursal _
                    Then
                    o = New Sucursal

                    With o
                        .Id = Integer.Parse(dr("IdSucursal").ToString)
                        .Nombre = dr("Nombre").ToString
                        .Direccion = dr("Direccion").ToString
                        ' Only IdLocalidad is set, on the Localidad the new Sucursal already
                        ' holds, instead of loading the whole locality. This avoids the per-row
                        ' query of GetTodas(), and the Localidad's other fields stay as
                        ' constructed. IdLocalidad must not be null or Integer.Parse throws.
                        .Localidad.IdLocalidad = Integer.Parse(dr("IdLocalidad").ToString)
                        .Telefono = dr("Telefono").ToString
                        .Correo = dr("Correo").ToString
                        If Not String.IsNullOrEmpty(dr("FechaInicioActiv").ToString) Then .FechaInicioActiv = DateTime.Parse(dr("FechaInicioActiv").ToString)
                        .EstoyAca = Boolean.Parse(dr("EstoyAca").ToString)
                        .SoyLaCentral = Boolean.Parse(dr("SoyLaCentral").ToString)
                        If Not String.IsNullOrEmpty(dr("ColorSucursal").ToString) Then .ColorSucursal = Integer.Parse(dr("ColorSucursal").ToString)

                    End With

                    lista.Add(o)
                End If
            Next

            Return lista
        End With

    End Function

    Public Function GetEstoyAca() As Sucursal

        ' Uses the same EstoyAca filter as EstoyEn, but on the default DataServer and taking Id
        ' from IdSucursal. Only the first row is used, and no row makes dt.Rows(0) throw.
        Dim Sql As StringBuilder = New StringBuilder("")
        Dim servidor As Brivitia.Datos.DataAccess = Me.DataServer

        Sql.Append(" SELECT * FROM Sucursales WHERE EstoyAca = 'True' ")

        Dim dt As DataTable = servidor.GetDataTable(Sql.ToString)
        Dim o As Sucursal = New Sucursal

        With o
            o.Id = Integer.Parse(dt.Rows(0)("IdSucursal").ToString)
            o.Nombre = dt.Rows(0)("Nombre").ToString
            o.Direccion = dt.Rows(0)("Direccion").ToString
            'Levanto la Localidad desde la BD.
            o.Localidad = New Brivitia.Reglas.Localidades().GetUna(Integer.Parse(dt.Rows(0)("idLocalidad").ToString))
            o.Telefono = dt.Rows(0)("Telefono").ToString
            o.Correo = dt.Rows(0)("Correo").ToString
            If Not String.IsNullOrEmpty(dt.Rows(0)("FechaInicioActiv").ToString) Then o.FechaInicioActiv = DateTime.Parse(dt.Rows(0)("FechaInicioActiv").ToString)
            o.EstoyAca = Boolean.Parse(dt.Rows(0)("EstoyAca").ToString)
            o.SoyLaCentral = Boolean.Parse(dt.Rows(0)("SoyLaCentral").ToString)
            If Not String.IsNullOrEmpty(dt.Rows(0)("ColorSucursal").ToString) Then o.ColorSucursal = Integer.Parse(dt.Rows(0)("ColorSucursal").ToString)


            Return o
        End With


    End Function
    Public Function GetCodigoMaximo() As Integer
        ' MAX returns one row even on an empty table, holding NULL, which turns into an empty
        ' string here and gives 0. Ids 3, 8, 5 give 8.
        Dim Sql As StringBuilder = New StringBuilder("")
        Dim servidor As Brivitia.Datos.DataAccess = Me.DataServer
        Dim dt As DataTable
        Sql.Length = 0
        With Sql
            .Append("SELECT MAX(IdSucursal) AS maximo ")
            .Append(" FROM Sucursales")
            dt = servidor.GetDataTable(Sql.ToString())
        End With
        Dim _maximo As Integer = 0
        If dt.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dt.Rows(0)("maximo").ToString) Then
            _maximo = Integer.Parse(dt.Rows(0)("maximo").ToString)
        End If

        Return _maximo
    End Function


#End Region

#Region "Metodos privados"
    ''' <summary>
    ''' The cast happens before the Try, so a non-Sucursal throws InvalidCastException without
    ''' opening a connection. The wrapper is built after BeginTransaction on the same da. Insert and
    ''' update send eleven values, including Localidad.IdLocalidad, so Localidad must not be
    ''' Nothing; delete sends only IdSucursal.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As TipoSP)
        Dim o As Sucursal = CType(entidad, Sucursal)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim sp As Brivitia.Dominios.SqlServer.Sucursales = New Brivitia.Dominios.SqlServer.Sucursales(da)
            Select Case tipo
                Case TipoSP.Actualizar
                    sp.Sucursales_U(o.IdSucursal, o.Nombre, o.Direccion, o.Localidad.IdLocalidad, o.Telefono, o.Correo, o.FechaInicioActiv, o.EstoyAca, o.SoyLaCentral, o.IdSucursalAsociada, o.ColorSucursal)
                Case TipoSP.Borrar
                    sp.Sucursales_D(o.IdSucursal)
                Case TipoSP.Insertar
                    sp.Sucursales_I(o.IdSucursal, o.Nombre, o.Direccion, o.Localidad.IdLocalidad, o.Telefono, o.Correo, o.FechaInicioActiv, o.EstoyAca, o.SoyLaCentral, o.IdSucursalAsociada, o.ColorSucursal)
            End Select
            da.CommitTransaction()

        Catch exc As Exception
            ' A failure rolls back whatever the procedure did and rethrows, and Finally closes the
            ' connection in both outcomes.
            da.RollbakTransaction()
            Throw exc
        Finally
            da.CloseConection()
        End Try
    End Sub
#End Region
End Class
