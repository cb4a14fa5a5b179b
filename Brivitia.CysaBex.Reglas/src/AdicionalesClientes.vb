' Business rules for the extras assigned to clients. Most methods build a
' SqlServer.AdicionalesClientes on the shared DataAccess field da and return its DataTable. GetUno
' is different: it maps the first row into an AdicionalCliente. The two GetAdicionales queries
' also differ, because they send SQL text straight through da. Writes follow one pattern: open the
' connection, begin a transaction, run one or many stored-procedure calls and commit. On any
' exception they roll back and rethrow, and Finally closes the connection on both paths.
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.Datos
Imports Brivitia.CysaBex.SqlServer
Imports System.Text
Imports Brivitia.Entidades

Public Class AdicionalesClientes
    Inherits Brivitia.Reglas.Base

    Public Sub New()
        Me.NombreEntidad = "AdicionalesClientes"
        da = New DataAccess
    End Sub

    ''' <summary>
    ''' Me.New sets NombreEntidad and creates a DataAccess, which is then replaced. From then on
    ''' this instance runs every call through the caller's DataAccess object.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.New()
        da = accesoDatos
    End Sub

    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        Me.EjecutaSP(entidad, TipoSP.Insertar)
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        Me.EjecutaSP(entidad, TipoSP.Borrar)
    End Sub

    Public Overrides Function GetAll() As DataTable
        Return GetAll(False)
    End Function

    Public Overloads Function GetAll(ByVal datosRelacionados As Boolean) As DataTable
        Return New SqlServer.AdicionalesClientes(da).AdicionalesClientes_GA(datosRelacionados)
    End Function

    ''' <summary>
    ''' Same query as the four-argument overload, with idCategoria passed as Nothing. The nullable
    ''' ids are forwarded unchanged, so AdicionalesClientes_G decides what a Nothing filter means.
    ''' </summary>
    Public Function [Get](ByVal idCliente As Long?, ByVal IdAdicionalLiquidacion? As Integer, ByVal datosRelacionados As Boolean) As DataTable
        Return New SqlServer.AdicionalesClientes(da).AdicionalesClientes_G(idCliente, IdAdicionalLiquidacion, Nothing, datosRelacionados)
    End Function

    Public Function [Get](ByVal idCliente As Long?, ByVal IdAdicionalLiquidacion? As Integer, ByVal idCategoria As Integer?, ByVal datosRelacionados As Boolean) As DataTable
        Return New SqlServer.AdicionalesClientes(da).AdicionalesClientes_G(idCliente, IdAdicionalLiquidacion, idCategoria, datosRelacionados)
    End Function

    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As TipoSP)
        ' The cast sits outside the Try, so an entity of another type throws InvalidCastException
        ' before any connection is opened or any transaction is begun.
        Dim o As AdicionalCliente = entidad

        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim d As New SqlServer.AdicionalesClientes(da)

            Select Case tipo
                Case TipoSP.Insertar
                    d.AdicionalesClientes_I(o)

                Case TipoSP.Actualizar
                    d.AdicionalesClientes_U(o)

                Case TipoSP.Borrar
                    d.AdicionalesClientes_D(o)

            End Select

            da.CommitTransaction()

        Catch ex As Exception
            ' Rolling back before rethrowing means a failed write leaves nothing partial. A TipoSP
            ' value outside the three cases simply commits an empty transaction.
            da.RollbakTransaction()
            Throw ex

        Finally
            da.CloseConection()

        End Try
    End Sub

    ''' <summary>
    ''' Each value is read as text and parsed, so a DBNull cell becomes an empty string and Parse
    ''' throws FormatException. The extra id is read from the column named by Columnas.IdAdicional.
    ''' </summary>
    Private Sub CargarUno(ByVal o As AdicionalCliente, ByVal dr As DataRow)
        With o
            o.IdCliente = Long.Parse(dr(AdicionalCliente.Columnas.IdCliente.ToString).ToString)
            .IdAdicionalLiquidacion = Integer.Parse(dr(AdicionalCliente.Columnas.IdAdicional.ToString).ToString)
            .Monto = Decimal.Parse(dr(AdicionalCliente.Columnas.Monto.ToString).ToString)
            .Cantidad = Decimal.Parse(dr(AdicionalCliente.Columnas.Cantidad.ToString).ToString)
        End With
    End Sub

    ''' <summary>
    ''' All rows are updated in one transaction, so if any row fails none of the updates are kept.
    ''' CInt, CLng and CDec throw on a DBNull cell, which also triggers the rollback.
    ''' </summary>
    Public Sub Actualizar(ByVal drActualizar() As DataRow)
        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim d As New SqlServer.AdicionalesClientes(da)

            For Each dr As DataRow In drActualizar
                d.AdicionalesClientes_U(CInt(dr(AdicionalCliente.Columnas.IdAdicionalLiquidacion.ToString)), CLng(dr(AdicionalCliente.Columnas.IdCliente.ToString)), CDec(dr(AdicionalCliente.Columnas.Monto.ToString)), CDec(dr(AdicionalCliente.Columnas.Cantidad.ToString)))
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
    ''' Same all-or-nothing update as Actualizar, but taken from entities. An empty list just
    ''' commits an empty transaction.
    ''' </summary>
    Public Sub ValorAdicionalesClientes(ByVal adicionalesClientes As List(Of Entidades.AdicionalCliente))
        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim sqlAdicionalesClientes As New SqlServer.AdicionalesClientes(da)
            For Each ADCliente As Entidades.AdicionalCliente In adicionalesClientes
                sqlAdicionalesClientes.AdicionalesClientes_U(ADCliente)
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
    ''' Never returns Nothing: with no matching row the caller gets a new, unfilled
    ''' AdicionalCliente, so check its fields rather than the reference. When several rows match,
    ''' only the first is loaded.
    ''' </summary>
    Public Function GetUno(ByVal idInmueble As Integer, ByVal idAdicional As Integer) As AdicionalCliente
        Dim dt As DataTable = New SqlServer.AdicionalesClientes(da).AdicionalesClientes_G1(idInmueble, idAdicional)
        Dim IA As New AdicionalCliente
        If dt.Rows.Count > 0 Then
            CargarUno(IA, dt.Rows(0))
        End If
        Return IA
    End Function

    ''' <summary>
    ''' Replaces the stored assignments with the rows of listado. The parameterless delete runs
    ''' first and the inserts follow in the same transaction, so a failed insert also undoes the
    ''' delete.
    ''' </summary>
    Public Sub GrabarAdicionalesClientes(ByVal listado As DataTable)
        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim sq As New Brivitia.CysaBex.SqlServer.AdicionalesClientes(da)
            sq.AdicionalesClientes_D()
            Dim dr As DataRow
            For Each dr In listado.Rows
                ' Values pass through ToString and Parse, so an empty or DBNull cell raises
                ' FormatException and rolls back the whole batch.
                sq.AdicionalesClientes_I(Integer.Parse(dr(AdicionalCliente.Columnas.IdAdicionalLiquidacion.ToString).ToString), Long.Parse(dr(AdicionalCliente.Columnas.IdCliente.ToString).ToString), Decimal.Parse(dr(AdicionalCliente.Columnas.Monto.ToString).ToString), Decimal.Parse(dr(AdicionalCliente.Columnas.Cantidad.ToString).ToString))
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
    ''' Monto and Cantidad come from the AdicionalesLiquidacion catalogue row (AL), not from the
    ''' client's assignment. The property id is written into the query text.
    ''' </summary>
    Public Function GetAdicionales(ByVal idInmueble As Integer) As DataTable
        Dim cadena As New StringBuilder("")

        cadena.Length = 0
        With cadena
            .AppendLine("SELECT IA.IdAdicional, AL.NombreAdicional, AL.Monto, AL.Cantidad ")
            .AppendLine(" FROM AdicionalesClientes IA ")
            .AppendLine(" INNER JOIN AdicionalesLiquidacion AL on AL.IdAdicional = IA.IdAdicional ")
            .AppendLine(" WHERE IA.IdInmueble = " & idInmueble.ToString())
            .AppendLine(" ORDER BY IA.IdAdicional")
        End With

        Return da.GetDataTable(cadena.ToString)
    End Function

    ''' <summary>
    ''' Same join as GetAdicionales, plus the columns ModificaImporte, CantidadCuotas and
    ''' CuotaActual. The extra with IdAdicional 100 is left out.
    ''' </summary>
    Public Function GetAdicionalesSinAutomaticos(ByVal idInmueble As Integer) As DataTable
        Dim cadena As New StringBuilder("")

        cadena.Length = 0
        With cadena
            .AppendLine("SELECT IA.IdAdicional, AL.NombreAdicional, AL.Monto, AL.Cantidad, AL.ModificaImporte, AL.CantidadCuotas, AL.CuotaActual")
            .AppendLine(" FROM AdicionalesClientes IA ")
            .AppendLine(" INNER JOIN AdicionalesLiquidacion AL on AL.IdAdicional = IA.IdAdicional ")
            .AppendLine(" WHERE IA.IdInmueble = " & idInmueble.ToString())
            .AppendLine("   AND IA.IdAdicional <> 100 ")
            .AppendLine(" ORDER BY IA.IdAdicional")

        End With

        Return da.GetDataTable(cadena.ToString)
    End Function
End Class
