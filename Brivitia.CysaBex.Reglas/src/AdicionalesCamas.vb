' Business rules for AdicionalesCamas records, each linking an IdCama to an IdAdicionalLiquidacion
' with a Monto and a Cantidad. Reads go straight to the SqlServer.AdicionalesCamas procedure
' wrapper, or to raw SQL through da.GetDataTable, without a transaction. Every write method opens
' the connection in da and begins a transaction. It then runs one or more wrapper calls and
' commits; on any exception it rolls back and rethrows, and it always closes the connection in
' Finally.
Imports System.Text
Public Class AdicionalesCamas
    Inherits Brivitia.Reglas.Base

#Region "Constructors"

    ''' <summary>
    ''' Sets the entity name used by the base class and gives the instance its own DataAccess.
    ''' </summary>
    Public Sub New()
        NombreEntidad = "AdicionalesCamas"
        da = New Datos.DataAccess
    End Sub

    ''' <summary>
    ''' Runs the parameterless constructor for NombreEntidad, then replaces its DataAccess with the
    ''' given one, so every later call goes through accesoDatos.
    ''' </summary>
    Public Sub New(accesoDatos As Datos.DataAccess)
        Me.New()
        da = accesoDatos
    End Sub

#End Region

    ''' <summary>
    ''' Insert and delete go through EjecutaSP, so each runs in a transaction opened there.
    ''' </summary>
    Public Overrides Sub Insertar(entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Insertar)
    End Sub

    Public Overrides Sub Borrar(entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Borrar)
    End Sub

    Public Overrides Function [GetAll]() As DataTable
        Return GetAll(False)
    End Function

    Public Overloads Function [GetAll](datosRelacionados As Boolean) As DataTable
        Return (New SqlServer.AdicionalesCamas(da)).AdicionalesCamas_GA(datosRelacionados)
    End Function

    ''' <summary>
    ''' Narrow lookup that passes Nothing for idCliente and idCategoria and String.Empty for estado
    ''' to the same procedure the six-argument overload calls.
    ''' </summary>
    Public Function [Get](idCama As Long?, IdAdicionalLiquidacion As Integer?, datosRelacionados As Boolean) As DataTable
        Return (New SqlServer.AdicionalesCamas(da)).AdicionalesCamas_G(idCama, IdAdicionalLiquidacion, Nothing, Nothing, String.Empty, datosRelacionados)
    End Function
    Public Function [Get](idCama As Long?, IdAdicionalLiquidacion As Integer?, idCliente As Long?, idCategoria As Integer?, estado As String, datosRelacionados As Boolean) As DataTable
        Return (New SqlServer.AdicionalesCamas(da)).AdicionalesCamas_G(
            idCama, IdAdicionalLiquidacion, idCliente, idCategoria, estado, datosRelacionados)
    End Function

    ''' <summary>
    ''' The cast to AdicionalCama happens before the connection opens, so a different entity type
    ''' fails with InvalidCastException without touching the database.
    ''' </summary>
    Private Sub EjecutaSP(entidad As Brivitia.Entidades.Entidad, tipo As Brivitia.Reglas.Base.TipoSP)
        Dim entidadAdicionales = CType(entidad, CysaBex.Entidades.AdicionalCama)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim spp = New SqlServer.AdicionalesCamas(da)
            Select Case tipo
                Case Brivitia.Reglas.Base.TipoSP.Insertar
                    spp.AdicionalesCamas_I(entidadAdicionales)
                Case Brivitia.Reglas.Base.TipoSP.Actualizar
                    spp.AdicionalesCamas_U(entidadAdicionales)
                Case Brivitia.Reglas.Base.TipoSP.Borrar
                    spp.AdicionalesCamas_D(entidadAdicionales)
            End Select
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Each column is read as text and parsed, so a DBNull value becomes an empty string and Parse
    ''' throws FormatException.
    ''' </summary>
    Private Sub CargarUno(o As Brivitia.CysaBex.Entidades.AdicionalCama, dr As DataRow)
        With o
            .IdCama = Long.Parse(dr(CysaBex.Entidades.AdicionalCama.Columnas.IdCama.ToString).ToString)
            .IdAdicionalLiquidacion = Integer.Parse(dr(CysaBex.Entidades.AdicionalCama.Columnas.IdAdicionalLiquidacion.ToString).ToString)
            .Monto = Decimal.Parse(dr(CysaBex.Entidades.AdicionalCama.Columnas.Monto.ToString).ToString)
            .Cantidad = Decimal.Parse(dr(CysaBex.Entidades.AdicionalCama.Columnas.Cantidad.ToString).ToString)
        End With
    End Sub

    ''' <summary>
    ''' Updates every row in one transaction using CInt, CLng and CDec. The first failing row rolls
    ''' back the updates made for earlier rows. An empty array opens, commits and closes without
    ''' updating anything.
    ''' </summary>
    Public Sub Actualizar(drActualizar As DataRow())
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim sp As New SqlServer.AdicionalesCamas(da)
            For Each dr As DataRow In drActualizar
                sp.AdicionalesCamas_U(CInt(dr(CysaBex.Entidades.AdicionalCama.Columnas.IdAdicionalLiquidacion.ToString)), CLng(dr(CysaBex.Entidades.AdicionalCama.Columnas.IdCama.ToString)), CDec(dr(CysaBex.Entidades.AdicionalCama.Columnas.Monto.ToString)), CDec(dr(CysaBex.Entidades.AdicionalCama.Columnas.Cantidad.ToString)))
            Next
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub
    ''' <summary>
    ''' Same single-transaction pattern as Actualizar, but each item goes to the entity overload of
    ''' AdicionalesCamas_U.
    ''' </summary>
    Public Sub ValorAdicionalesCamas(adicionalesCamas As List(Of CysaBex.Entidades.AdicionalCama))
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim sp As New SqlServer.AdicionalesCamas(da)
            For Each i As CysaBex.Entidades.AdicionalCama In adicionalesCamas
                sp.AdicionalesCamas_U(i)
            Next
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' When the query returns no rows, the caller gets a new, unfilled AdicionalCama rather than
    ''' Nothing; only the first row is ever loaded.
    ''' </summary>
    Public Function GetUno(idInmueble As Integer, idAdicional As Integer) As CysaBex.Entidades.AdicionalCama
        Dim dt As DataTable
        dt = (New SqlServer.AdicionalesCamas(da)).AdicionalesCamas_G1(idInmueble, idAdicional)
        Dim objetoAdicionales As New CysaBex.Entidades.AdicionalCama
        If dt.Rows.Count > 0 Then CargarUno(objetoAdicionales, dt.Rows(0))
        Return objetoAdicionales
    End Function

    ''' <summary>
    ''' The parameterless delete and all inserts share one transaction, so a parse error in any row
    ''' of listado also undoes the delete; an empty table commits only the delete.
    ''' </summary>
    Public Sub GrabarAdicionalesCamas(listado As DataTable)
        Try
            da.OpenConection()
            da.BeginTransaction()
            'Borro los registros anteriores
            Dim spIA = New SqlServer.AdicionalesCamas(da)
            spIA.AdicionalesCamas_D()

            'Inserto los nuevos registros.
            For Each dr As DataRow In listado.Rows
                spIA.AdicionalesCamas_I(Integer.Parse(dr(CysaBex.Entidades.AdicionalCama.Columnas.IdAdicionalLiquidacion.ToString).ToString),
                                  Long.Parse(dr(CysaBex.Entidades.AdicionalCama.Columnas.IdCama.ToString).ToString),
                                  Decimal.Parse(dr(CysaBex.Entidades.AdicionalCama.Columnas.Monto.ToString).ToString),
                                  Decimal.Parse(dr(CysaBex.Entidades.AdicionalCama.Columnas.Cantidad.ToString).ToString))
            Next
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try

    End Sub

    ''' <summary>
    ''' Joins AdicionalesCamas to AdicionalesLiquidacion on IdAdicional and filters by inmueble; the
    ''' Monto and Cantidad returned come from AdicionalesLiquidacion.
    ''' </summary>
    Public Function GetAdicionales(idInmueble As Integer) As DataTable
        Dim queryString As New StringBuilder("")
        queryString.Length = 0
        With queryString
            .AppendLine("SELECT IA.IdAdicional, AL.NombreAdicional, AL.Monto, AL.Cantidad ")
            .AppendLine(" FROM AdicionalesCamas IA ")
            .AppendLine(" INNER JOIN AdicionalesLiquidacion AL on AL.IdAdicional = IA.IdAdicional ")
            .AppendLine(" WHERE IA.IdInmueble = " & idInmueble.ToString)
            .AppendLine(" ORDER BY IA.IdAdicional")
        End With

        Return da.GetDataTable(queryString.ToString)

    End Function

    ''' <summary>
    ''' Same query as GetAdicionales plus the ModificaImporte, CantidadCuotas and CuotaActual
    ''' columns, with rows whose IdAdicional is 100 left out.
    ''' </summary>
    Public Function GetAdicionalesSinAutomaticos(idInmueble As Integer) As DataTable
        Dim queryString As New StringBuilder("")
        queryString.Length = 0
        With queryString
            .AppendLine("SELECT IA.IdAdicional, AL.NombreAdicional, AL.Monto, AL.Cantidad, AL.ModificaImporte, AL.CantidadCuotas, AL.CuotaActual")
            .AppendLine(" FROM AdicionalesCamas IA ")
            .AppendLine(" INNER JOIN AdicionalesLiquidacion AL on AL.IdAdicional = IA.IdAdicional ")
            .AppendLine(" WHERE IA.IdInmueble = " & idInmueble.ToString)
            .AppendLine("   AND IA.IdAdicional <> 100 ")
            .AppendLine(" ORDER BY IA.IdAdicional")
        End With
        Return da.GetDataTable(queryString.ToString)

    End Function

End Class
