' Business rules for Cama records, built over the SqlServer.Camas and SqlServer.CamasClientes data
' classes, which all share the one DataAccess held in da. Writes go through EjecutaSP. It opens
' the connection, starts a transaction, applies the bed change and then its client links,
' recomputes coefficients for the bed's IdNave and commits, rolling back and rethrowing on error.
' Reads either open and close the connection around one query or, in Camas_GA and
' GetPorCodigoCama, open it only when it is closed, so they can run inside a caller's connection.
' CargarUno turns one result row into a Cama and is reused by GetUno and GetTodas.
Imports Brivitia.Reglas
Imports Brivitia.Entidades
Imports Brivitia.Datos
Imports Brivitia.CysaBex.Entidades

Public Class Camas
    Inherits Base

    Public Sub New()
        NombreEntidad = "Camas"
        da = New DataAccess
    End Sub
    ''' <summary>
    ''' The Friend constructor lets another rules class in the same assembly pass its own
    ''' DataAccess. This instance then works on that connection and transaction instead of a new
    ''' one.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As DataAccess)
        NombreEntidad = "Camas"
        da = accesoDatos
    End Sub

    ''' <summary>
    ''' Insertar, Actualizar and Borrar differ only in the TipoSP they pass. The entity must be a
    ''' Cama, or the DirectCast in EjecutaSP throws and the error is rethrown to the caller.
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

    ''' <summary>
    ''' Calling with no arguments is the same as Camas_GA(False, 0), and calling with one argument
    ''' passes 0 as clienteParaSinPosesion.
    ''' </summary>
    Public Function Camas_GA() As System.Data.DataTable
        Return Camas_GA(False)
    End Function
    Public Function Camas_GA(agregarResponsableCargos As Boolean) As System.Data.DataTable
        Return Camas_GA(agregarResponsableCargos, 0)
    End Function
    Public Function Camas_GA(agregarResponsableCargos As Boolean, clienteParaSinPosesion As Long) As System.Data.DataTable
        Dim dt As System.Data.DataTable
        ' IsClose records whether this call opened the connection. The Finally closes it only in
        ' that case, leaving a caller's open connection untouched.
        Dim IsClose As Boolean = False
        Try
            If da.Connection.State <> ConnectionState.Open Then
                IsClose = True
                da.OpenConection()
            End If
            dt = New Brivitia.CysaBex.SqlServer.Camas(da).Camas_GA(agregarResponsableCargos, clienteParaSinPosesion)
        Catch ex As System.Exception
            Throw
        Finally
            If IsClose Then
                da.CloseConection()
            End If
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' Buscar does not open or close the connection here, and Valor reaches the data class in its
    ''' string form.
    ''' </summary>
    Public Overrides Function Buscar(entidad As Brivitia.Entidades.Buscar) As System.Data.DataTable
        Return New Brivitia.CysaBex.SqlServer.Camas(da).Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function

    ''' <summary>
    ''' Returns the largest value of column Campo in Camas, or 0 when MAX yields NULL because the
    ''' table is empty. Campo is wrapped in brackets with any ] doubled, so a]b becomes [a]]b]. The
    ''' result must parse as an Integer, or Integer.Parse throws.
    ''' </summary>
    Public Function GetCodigoMaximo(ByVal Campo As String) As Integer
        Dim sql As New System.Text.StringBuilder("")
        Dim salida As Integer = 0
        sql.Length = 0

        With sql
            .Append("SELECT MAX([" & Replace(Campo, "]", "]]") & "]) AS Maximo")
            .Append(" FROM Camas")
        End With

        Dim dt As System.Data.DataTable = da.GetDataTable(sql.ToString)

        If dt.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dt.Rows(0)("Maximo").ToString()) Then
            salida = Integer.Parse(dt.Rows(0)("Maximo").ToString)
        End If
        Return salida
    End Function

    Private Sub EjecutaSP(entidad As Brivitia.CysaBex.Entidades.Entidad, tipo As TipoSP)


        Try
            Dim en As Cama = DirectCast(entidad, Cama)
            da.OpenConection()
            da.BeginTransaction()
            Dim sql As New Brivitia.CysaBex.SqlServer.Camas(da)

            Select Case tipo
                Case TipoSP.Insertar
                    ' The new IdCama is MAX(IdCama)+1, read on the same connection inside the
                    ' transaction. With an empty table the first bed gets 1.
                    en.IdCama = GetCodigoMaximo(Cama.Columnas.IdCama.ToString) + 1
                    sql.Camas_I(en)
                    ' Client links are written after the bed row, and CamasClientes_I gives each
                    ' link this entity with its new IdCama already set.
                    CamasClientes_I(en)
                Case TipoSP.Actualizar
                    sql.Camas_U(en)
                    CamasClientes_U(en)
                Case TipoSP.Borrar
                    sql.Camas_D(en.IdCama)
                    CamasClientes_D(en)
            End Select
            ' Runs for all three operations after the bed and its clients change, so the
            ' coefficient update for that IdNave is part of the same commit or rollback.
            sql.ActualizaCoeficientes(en.IdNave)
            da.CommitTransaction()

        Catch ex As System.Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            ' The Finally always closes the connection, even one a caller had opened, so da is
            ' closed after every write.
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Maps a row onto an existing Cama, and o.CategoriaCama must already be non-null. Required
    ''' columns are parsed from their string form, so a DBNull in IdCama, IdNave, Posicion, m3 or
    ''' IdCategoriaCama makes Parse throw. The category's amount is read from the column
    ''' ImporteAlquiler plus the suffix Categoria, which keeps it apart from the bed's own
    ''' ImporteAlquiler column read further down.
    ''' </summary>
    Public Shared Sub CargarUno(ByVal o As Cama, ByVal dr As DataRow)
        With o
            .IdCama = Integer.Parse(dr(Cama.Columnas.IdCama.ToString).ToString())
            .CodigoCama = dr(Cama.Columnas.CodigoCama.ToString).ToString()
            .Estado = dr(Cama.Columnas.Estado.ToString).ToString()
            .IdNave = Short.Parse(dr(Cama.Columnas.IdNave.ToString).ToString())
            .Lado = dr(Cama.Columnas.Lado.ToString).ToString()
            .Fila = dr(Cama.Columnas.Fila.ToString).ToString()
            .Columna = dr(Cama.Columnas.Columna.ToString).ToString()
            .Posicion = Short.Parse(dr(Cama.Columnas.Posicion.ToString).ToString())
            .m3 = Integer.Parse(dr(Cama.Columnas.m3.ToString).ToString())
            .CategoriaCama.IdCategoriaCama = Integer.Parse(dr(Cama.Columnas.IdCategoriaCama.ToString).ToString())
            .CategoriaCama.NombreCategoriaCama = dr(CategoriaCama.Columnas.NombreCategoriaCama.ToString).ToString()
            .CategoriaCama.ImporteAlquiler = dr(CategoriaCama.Columnas.ImporteAlquiler.ToString + "Categoria").ToString()

            ' Coeficiente is optional. For rows from queries without that column, the property
            ' keeps its previous value.
            If dr.Table.Columns.Contains(Cama.Columnas.Coeficiente.ToString()) Then
                .Coeficiente = Decimal.Parse(dr(Cama.Columnas.Coeficiente.ToString).ToString())
            End If

            If IsDBNull(dr(Cama.Columnas.FechaPosesion.ToString)) Then
                .FechaPosesion = Nothing
            Else
                .FechaPosesion = Date.Parse(dr(Cama.Columnas.FechaPosesion.ToString).ToString())
            End If

            .SeUtilizaEnCargos = CBool(dr(Cama.Columnas.SeUtilizaEnCargos.ToString))

            If IsDBNull(dr(Cama.Columnas.ImporteAlquiler.ToString)) Then
                .ImporteAlquiler = Nothing
            Else
                .ImporteAlquiler = CDec(dr(Cama.Columnas.ImporteAlquiler.ToString))
            End If

            If IsDBNull(dr(Cama.Columnas.PeriodoDesdeImpAlquiler.ToString)) Then
                .PeriodoDesdeImpAlquiler = Nothing
            Else
                ' The period bounds are read as Decimal and then converted with Convert.ToInt32,
                ' which rounds any fraction to the nearest even integer, so 2.5 becomes 2 and 3.5
                ' becomes 4.
                .PeriodoDesdeImpAlquiler = Convert.ToInt32(CDec(dr(Cama.Columnas.PeriodoDesdeImpAlquiler.ToString)))
            End If

            If IsDBNull(dr(Cama.Columnas.PeriodoHastaImpAlquiler.ToString)) Then
                .PeriodoHastaImpAlquiler = Nothing
            Else
                .PeriodoHastaImpAlquiler = Convert.ToInt32(CDec(dr(Cama.Columnas.PeriodoHastaImpAlquiler.ToString)))
            End If

            ' A group is loaded only when the bed is used in cargos and IdGrupoCama is not null,
            ' and each such row costs a separate GruposCamas lookup. Otherwise an empty GrupoCama
            ' is set, so GrupoCama is never Nothing after mapping.
            If .SeUtilizaEnCargos And Not IsDBNull(dr(Cama.Columnas.IdGrupoCama.ToString)) Then
                .GrupoCama = New Brivitia.Reglas.GruposCamas().GetUno(dr(Cama.Columnas.IdGrupoCama.ToString))
            Else
                .GrupoCama = New GrupoCama
            End If


        End With
    End Sub

    ''' <summary>
    ''' When the id is not found, GetUno returns a new, unfilled Cama rather than Nothing. The
    ''' connection is neither opened nor closed here.
    ''' </summary>
    Public Function GetUno(ByVal idCama As Integer) As Cama
        Dim Tabla As System.Data.DataTable = New Brivitia.CysaBex.SqlServer.Camas(da).Camas_G1(idCama)
        Dim salida As Cama = New Cama

        If Tabla.Rows.Count > 0 Then
            Dim dr As DataRow = Tabla.Rows(0)
            CargarUno(salida, dr)
        End If

        Return salida
    End Function

    ''' <summary>
    ''' Builds one Cama per row returned by GetAll, keeping the row order. An empty table gives an
    ''' empty list.
    ''' </summary>
    Public Function GetTodas() As System.Collections.Generic.List(Of Cama)
        Dim Tabla As System.Data.DataTable = GetAll()
        Dim lista As New System.Collections.Generic.List(Of Cama)

        Dim cama As Cama

        For Each dr As DataRow In Tabla.Rows
            cama = New Cama
            CargarUno(cama, dr)
            lista.Add(cama)
        Next

        Return lista
    End Function


    Public Function GetPorCodigo(ByVal codigo As String) As DataTable
        Dim dt As DataTable
        Try
            da.OpenConection()
            ' Unlike GetPorCodigoCama, this always opens and then closes the connection, even one
            ' a caller had open.
            dt = (New Brivitia.CysaBex.SqlServer.Camas(da)).Buscar(Cama.Columnas.CodigoCama.ToString, codigo)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
        Return dt
    End Function

    Public Function GetPorCodigoYEstado(ByVal codigo As String, ByVal estado As String, Optional ByVal idEmbarcacion As Long = 0) As DataTable
        Try
            da.OpenConection()
            ' idEmbarcacion defaults to 0 when omitted and is passed on unchanged.
            Return (New Brivitia.CysaBex.SqlServer.Camas(da)).Camas_CodigoYEstado(codigo, estado, idEmbarcacion)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    Public Function GetPorEstados(ByVal Situacion As String) As DataTable
        Try
            da.OpenConection()
            Return (New Brivitia.CysaBex.SqlServer.Camas(da)).GetPorEstados(Situacion)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    Public Function GetPesoEmbarcacionAsignada(ByVal idCama As String) As Integer
        Try
            da.OpenConection()
            ' idCama is taken as a String and handed to the data class as is.
            Return (New Brivitia.CysaBex.SqlServer.Camas(da)).GetMaximoPesoEmbarcacionAsignada(idCama)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    'inserta los clientes de la cama
    Public Sub CamasClientes_I(en As Cama)
        ' Each link gets its Cama set to en before the insert, so the IdCama assigned in EjecutaSP
        ' reaches every client row. This runs on da's current connection and transaction.
        Dim clienteReg As New SqlServer.CamasClientes(da)
        For Each cli As CamaCliente In en.Clientes
            cli.Cama = en
            clienteReg.CamasClientes_I(cli)
        Next
    End Sub

    'actualiza los clientes de la cama
    Private Sub CamasClientes_U(en As Cama)
        Dim clienteReg As New SqlServer.CamasClientes(da)
        ' The update replaces the links: every row for the bed is deleted, then each client in
        ' en.Clientes is inserted again, so links missing from the list disappear.
        clienteReg.BorrarPorCama(en)
        For Each cli As CamaCliente In en.Clientes
            clienteReg.CamasClientes_I(cli)
        Next
    End Sub

    'Borra los clientes de la cama
    Public Sub CamasClientes_D(en As Cama)
        Dim clienteReg As New SqlServer.CamasClientes(da)
        ' Deletes only the links listed in en.Clientes, one call per client.
        For Each cli As CamaCliente In en.Clientes
            clienteReg.CamasClientes_D(cli)
        Next
    End Sub

    ''' <summary>
    ''' A null idCama, idCliente or responsableCargos is passed through as Nothing to the query.
    ''' </summary>
    Public Function GetCamasClientes(idCama As Integer?, idCliente As Integer?, responsableCargos As Boolean?) As DataTable
        Try
            da.OpenConection()
            Return New SqlServer.Camas(da).GetCamasClientes(idCama, idCliente, responsableCargos)
        Catch
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function
    Public Function GetPorCodigoCama(codigoCama As String) As DataTable
        Dim dt As DataTable
        Dim IsClose As Boolean = False
        Try
            If da.Connection.State <> ConnectionState.Open Then
                da.OpenConection()
                ' IsClose is set only after OpenConection succeeds, so if opening throws, the
                ' Finally does not try to close.
                IsClose = True
            End If
            dt = (New Brivitia.CysaBex.SqlServer.Camas(da)).GetPorCodigoExacto(codigoCama)
        Finally
            If IsClose Then
                da.CloseConection()
            End If
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' True when the exact-code lookup returns at least one row. Like GetPorCodigoCama, it keeps a
    ''' caller's open connection open.
    ''' </summary>
    Public Function ExistePorCodigoCama(codigoCama As String) As Boolean
        Dim dt = GetPorCodigoCama(codigoCama)
        Return dt.Rows.Count > 0
    End Function

End Class
