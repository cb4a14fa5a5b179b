' Business rules for member categories, built the same way as the court rules. Writes go through
' EjecutaSP as a single transactional stored-procedure call on da. Reads either return the SQL
' layer's DataTable or map its rows into CategoriaSocio objects through CargarUno, which also
' accepts result sets that carry only the id and the name. GetPorNombre is the only read that
' opens and closes the connection itself.
Imports Brivitia.Datos
Imports Brivitia.Entidades
Imports Brivitia.Reglas
Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.SqlServer

Public Class CategoriasSocios
    Inherits Brivitia.Reglas.Base

    Public Sub New()
        Me.NombreEntidad = "CategoriasSocios"
        da = New Datos.DataAccess
    End Sub

    ''' <summary>
    ''' Declared Friend, so only code in this assembly can pass in an existing DataAccess; other
    ''' callers get a new one from the parameterless constructor.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As Datos.DataAccess)
        Me.NombreEntidad = "CategoriasSocios"
        da = accesoDatos
    End Sub

    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, Base.TipoSP._Insert)
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, Base.TipoSP._Update)
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, Base.TipoSP._Delete)
    End Sub

    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As System.Data.DataTable
        Return New Brivitia.SiClub.SqlServer.CategoriasSocios(da).Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function

    Public Overrides Function GetAll() As Data.DataTable
        Return New Brivitia.SiClub.SqlServer.CategoriasSocios(da).CategoriasSocios_GA()
    End Function

    ''' <summary>
    ''' The CategoriaSocio cast runs before the Try, so a wrong entity type fails before the
    ''' connection opens. After that, the steps are open, begin transaction, one SP call chosen by
    ''' tipo, then commit. Any failure rolls back and is rethrown, and Finally always closes the
    ''' connection. An unmatched tipo commits without calling any SP.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As Brivitia.Reglas.Base.TipoSP)
        Dim o As Brivitia.SiClub.Entidades.CategoriaSocio
        o = entidad

        Try
            da.OpenConection()
            da.BeginTransaction()

            With New Brivitia.SiClub.SqlServer.CategoriasSocios(da)
                Select Case tipo

                    Case Base.TipoSP._Insert

                        .CategoriasSocios_I(o.IdCategoriaSocio, o.NombreCategoriaSocio, o.ImporteCuota, o.DetalleExtra, o.IdCategoriaMayorEdad, o.PuedeJugarGolf)

                    Case Base.TipoSP._Update

                        .CategoriasSocios_U(o.IdCategoriaSocio, o.NombreCategoriaSocio, o.ImporteCuota, o.DetalleExtra, o.IdCategoriaMayorEdad, o.PuedeJugarGolf)

                    Case Base.TipoSP._Delete

                        .CategoriasSocios_D(o.IdCategoriaSocio)
                End Select
            End With

            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' IdCategoriaSocio and NombreCategoriaSocio are always read. The other four fields are loaded
    ''' only when the row's table has an ImporteCuota column; otherwise they keep whatever a new
    ''' CategoriaSocio holds. Inside that branch, DetalleExtra, IdCategoriaMayorEdad and
    ''' PuedeJugarGolf are indexed without checking, so all three columns must exist. CInt, CDec or
    ''' CBool on a DBNull value throws InvalidCastException.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Brivitia.SiClub.Entidades.CategoriaSocio, ByVal dr As System.Data.DataRow)
        With o
            .IdCategoriaSocio = CInt(dr(Brivitia.SiClub.Entidades.CategoriaSocio.Columnas.IdCategoriaSocio.ToString))
            .NombreCategoriaSocio = dr(Brivitia.SiClub.Entidades.CategoriaSocio.Columnas.NombreCategoriaSocio.ToString).ToString
            If dr.Table.Columns.Contains(Brivitia.SiClub.Entidades.CategoriaSocio.Columnas.ImporteCuota.ToString) Then
                .ImporteCuota = CDec(dr(Brivitia.SiClub.Entidades.CategoriaSocio.Columnas.ImporteCuota.ToString))
                .DetalleExtra = dr(Brivitia.SiClub.Entidades.CategoriaSocio.Columnas.DetalleExtra.ToString).ToString
                ' Only this field checks for DBNull: a null value maps to 0 instead of throwing.
                .IdCategoriaMayorEdad = If(IsDBNull(dr(Brivitia.SiClub.Entidades.CategoriaSocio.Columnas.IdCategoriaMayorEdad.ToString)), 0, CInt(dr(Brivitia.SiClub.Entidades.CategoriaSocio.Columnas.IdCategoriaMayorEdad.ToString)))
                .PuedeJugarGolf = CBool(dr(Brivitia.SiClub.Entidades.CategoriaSocio.Columnas.PuedeJugarGolf.ToString))
            End If
        End With
    End Sub

    Public Function GetTodos() As List(Of Brivitia.SiClub.Entidades.CategoriaSocio)
        Dim dt As System.Data.DataTable
        Dim o As Brivitia.SiClub.Entidades.CategoriaSocio
        dt = Me.GetAll

        Dim res As New System.Collections.Generic.List(Of Brivitia.SiClub.Entidades.CategoriaSocio)

        For Each dr As System.Data.DataRow In dt.Rows
            o = New Brivitia.SiClub.Entidades.CategoriaSocio
            Me.CargarUno(o, dr)
            res.Add(o)
        Next dr
        Return res
    End Function

    ''' <summary>
    ''' idTarifa is passed unchanged to the SQL layer's GetPorCategoriaSocio, and each row goes
    ''' through CargarUno. Rows from a table without an ImporteCuota column therefore yield objects
    ''' with only the id and the name set.
    ''' </summary>
    Friend Function GetPorTarifas(ByVal idTarifa As Integer) As List(Of Brivitia.SiClub.Entidades.CategoriaSocio)
        Dim dt As System.Data.DataTable
        Dim o As Brivitia.SiClub.Entidades.CategoriaSocio
        dt = New Brivitia.SiClub.SqlServer.CategoriasSocios(da).GetPorCategoriaSocio(idTarifa)

        Dim res As New System.Collections.Generic.List(Of Brivitia.SiClub.Entidades.CategoriaSocio)

        For Each dr As System.Data.DataRow In dt.Rows
            o = New Brivitia.SiClub.Entidades.CategoriaSocio
            Me.CargarUno(o, dr)
            res.Add(o)
        Next dr
        Return res
    End Function

    ''' <summary>
    ''' Throws a plain Exception when no row matches, and maps only the first row otherwise. Get1
    ''' returns the same query's raw table without that check.
    ''' </summary>
    Public Function GetUno(ByVal idCategoriaSocio As Integer) As Brivitia.SiClub.Entidades.CategoriaSocio
        Dim dt As System.Data.DataTable
        dt = New Brivitia.SiClub.SqlServer.CategoriasSocios(da).CategoriasSocios_G1(idCategoriaSocio)
        Dim cs As New Brivitia.SiClub.Entidades.CategoriaSocio

        If dt.Rows.Count > 0 Then
            Me.CargarUno(cs, dt.Rows(0))
        Else
            Throw New Exception("No existe la Categoria de Socio.")
        End If
        Return cs
    End Function

    Public Function Get1(ByVal idCategoriaSocio As Integer) As DataTable
        Return New Brivitia.SiClub.SqlServer.CategoriasSocios(da).CategoriasSocios_G1(idCategoriaSocio)
    End Function

    ''' <summary>
    ''' Returns 0 for an empty result or a null "maximo". For example, no rows gives 0, and maximo =
    ''' 5 gives 5. A non-numeric value would make Integer.Parse throw.
    ''' </summary>
    Public Function GetCodigoMaximo() As Integer
        Dim max As Integer
        max = 0

        Dim dt As Data.DataTable
        dt = New Brivitia.SiClub.SqlServer.CategoriasSocios(da).CategoriasSocios_GetCodigoMaximo()

        If dt.Rows.Count > 0 Then
            If Not String.IsNullOrEmpty(dt.Rows(0)("maximo").ToString) Then
                max = Integer.Parse(dt.Rows(0)("maximo").ToString)
            End If
        End If

        Return max
    End Function

    ''' <summary>
    ''' Opens the connection before the query and closes it in Finally, whether the query succeeds
    ''' or throws. Any exception is rethrown to the caller.
    ''' </summary>
    Public Function GetPorNombre(ByVal nombreCategoria As String) As Data.DataTable
        Dim dt As Data.DataTable
        Try
            da.OpenConection()
            dt = New Brivitia.SiClub.SqlServer.CategoriasSocios(da).GetPorNombre(nombreCategoria)
        Catch ex As Exception
            Throw ex
        Finally
            da.CloseConection()
        End Try
        Return dt
    End Function

End Class
