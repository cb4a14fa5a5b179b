' Business rules for the Multas table. Each method wraps a Dominios.SqlServer.Multas object around
' the DataAccess held in da, so all of them share one connection, and one transaction whenever one
' is open. Single-entity writes (Insertar, Actualizar, Borrar) open the connection, begin a
' transaction, dispatch through EjecutaSP, and then commit or roll back. Batch writes such as
' GrabarMultas open one transaction and call Inserta or Actualiza, which do no connection handling
' of their own. Reads either return the raw DataTable or, through CargarUno, copy each row into
' Dominios.Entidades.Multa objects. Buscar and GetNumeroAcuerdoExternoMaximo build SQL text
' directly instead of going through the procedure wrapper.
Imports System.Text
Imports Brivitia.Dominios.Entidades

Public Class Multas
    Inherits Base

    ''' <summary>
    ''' Creates its own DataAccess, so this instance owns its connection; NombreEntidad is the table
    ''' name that Buscar queries.
    ''' </summary>
    Public Sub New()
        Me.NombreEntidad = "Multas"
        Me.da = New Brivitia.Datos.DataAccess
    End Sub

    'sobrecargar
    Friend Sub New(ByVal accesoDatos As Brivitia.Datos.DataAccess)
        ' Reuses a caller's DataAccess so these rules can run on a connection and transaction that
        ' another rules object has already opened; opening and closing it stays with that caller.
        Me.NombreEntidad = "Multas"
        Me.da = accesoDatos
    End Sub
    ''' <summary>
    ''' Inserts one Multa in its own transaction: open, begin, run the insert procedure, commit. Any
    ''' exception rolls back before it is rethrown, and the Finally closes the connection on both
    ''' paths. The entidad must be a Dominios.Entidades.Multa, or the cast in EjecutaSP throws,
    ''' which also triggers the rollback.
    ''' </summary>
    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()

            Me.EjecutaSP(entidad, TipoSP.Insert)

            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try

    End Sub
    ''' <summary>
    ''' Runs the insert with no connection or transaction handling, so da must already have an open
    ''' connection, as GrabarMultas provides; the row then commits or rolls back with the caller's
    ''' transaction.
    ''' </summary>
    Public Sub Inserta(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            Me.EjecutaSP(entidad, TipoSP.Insert)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Update counterpart of Inserta, with the same requirement that the caller has already opened
    ''' the connection and transaction on da.
    ''' </summary>
    Public Sub Actualiza(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            Me.EjecutaSP(entidad, TipoSP.Update)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Deletes by IdMulta alone (see EjecutaSP), using the same pattern as Insertar: open, begin,
    ''' commit, roll back on error, and always close.
    ''' </summary>
    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()

            Me.EjecutaSP(entidad, TipoSP.Delete)

            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Same transactional wrapper as Insertar, but it dispatches the update procedure.
    ''' </summary>
    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()

            Me.EjecutaSP(entidad, TipoSP.Update)

            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Returns every row of the table whose chosen column contains the given value anywhere in it.
    ''' The column name is checked against the real schema before it goes into the SQL text, and the
    ''' value has its single quotes doubled.
    ''' </summary>
    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As System.Data.DataTable

        'metodo standar
        Dim sb As New System.Text.StringBuilder("")

        ' TOP 0 returns no rows but still fills the DataTable's columns, which gives the list of
        ' valid column names to check entidad.Columna against.
        Dim columnas As System.Data.DataTable = da.GetDataTable("SELECT TOP 0 * FROM " & Me.NombreEntidad)
        ' A Nothing column is rejected here, and the message then shows an empty name.
        If entidad.Columna Is Nothing OrElse Not columnas.Columns.Contains(entidad.Columna) Then
            Throw New ArgumentException("No existe la columna " & entidad.Columna & " en " & Me.NombreEntidad & ".")
        End If
        ' Uses the name as the schema spells it rather than as the caller typed it, because the
        ' DataColumnCollection lookup ignores case; a request for dominio is written as Dominio.
        Dim nombreColumna As String = columnas.Columns(entidad.Columna).ColumnName

        With sb
            .Append(" SELECT ")
            .Append(" * ")
            .Append("FROM  ")
            .Append(Me.NombreEntidad)
            .Append("  WHERE ")
            .Append("[")
            ' Doubling any ] keeps the whole name inside one bracketed identifier.
            .Append(nombreColumna.Replace("]", "]]"))
            .Append("]")
            .Append(" LIKE '%")
            ' Doubling single quotes keeps the value inside the string literal: Valor O'Neil gives
            ' WHERE [Dominio] LIKE '%O''Neil%'. A % or _ typed in Valor keeps its LIKE wildcard
            ' meaning.
            .Append(entidad.Valor.ToString.Replace("'", "''"))
            .Append("%'")
        End With
        Return da.GetDataTable(sb.ToString)

    End Function

    ''' <summary>
    ''' Returns the raw table from the Multas_GA wrapper on the shared da; GetTodos turns that table
    ''' into entities.
    ''' </summary>
    Public Overrides Function GetAll() As System.Data.DataTable
        Dim _da As New Dominios.SqlServer.Multas(da)
        Return _da.Multas_GA()
    End Function

    ''' <summary>
    ''' Casts entidad to Multa and calls the stored-procedure wrapper that matches tipo; any other
    ''' TipoSP value matches no Case and does nothing. The local da shadows the field and wraps
    ''' Me.da, so the call joins whatever connection and transaction the caller set up.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As TipoSP)

        Dim o As Dominios.Entidades.Multa
        o = CType(entidad, Dominios.Entidades.Multa)

        Dim da As New Dominios.SqlServer.Multas(Me.da)

        Select Case tipo
            Case TipoSP.Insert
                ' The insert passes Pago right after Observaciones.
                da.Multas_I(o.IdMulta, o.IdOrigen, o.NumeroActa, o.FechaEmision, o.Dominio, o.Secuestro, o.NroSecuestro, o.RetuvoLicencia, o.Operativo, o.CodArt1, o.Articulo1, o.CodArt2, o.Articulo2, o.CodArt3, o.Articulo3, o.CodArt4, o.Articulo4, o.CodArt5, o.Articulo5, o.CodArt6, o.Articulo6, o.Infractor, o.TipoDocInfractor, o.NroDocInfractor, o.Calle, o.CalleNro, o.Bis, o.Piso, o.Dpto, o.Torre, o.Monoblock, o.Localidad, o.Rebeldia, o.ImporteMulta, o.FechaHasta, o.Observaciones, o.Pago, o.TipoTelefono, o.TipoTelefono2, o.Telefono, o.Telefono2, o.CorreoElectronico, o.FechaRecepcion, o.Contado, o.Cuotas2, o.Cuotas3, o.Cuotas4, o.Cuotas5, o.Cuotas6, o.EsConstancia)
            Case TipoSP.Update
                ' The update argument list differs from the insert one: it has no Pago argument
                ' and passes Importa after CorreoElectronico. Each list must therefore be kept
                ' aligned with its own procedure.
                da.Multas_U(o.IdMulta, o.IdOrigen, o.NumeroActa, o.FechaEmision, o.Dominio, o.Secuestro, o.NroSecuestro, o.RetuvoLicencia, o.Operativo, o.CodArt1, o.Articulo1, o.CodArt2, o.Articulo2, o.CodArt3, o.Articulo3, o.CodArt4, o.Articulo4, o.CodArt5, o.Articulo5, o.CodArt6, o.Articulo6, o.Infractor, o.TipoDocInfractor, o.NroDocInfractor, o.Calle, o.CalleNro, o.Bis, o.Piso, o.Dpto, o.Torre, o.Monoblock, o.Localidad, o.Rebeldia, o.ImporteMulta, o.FechaHasta, o.Observaciones, o.TipoTelefono, o.TipoTelefono2, o.Telefono, o.Telefono2, o.CorreoElectronico, o.Importa, o.FechaRecepcion, o.Contado, o.Cuotas2, o.Cuotas3, o.Cuotas4, o.Cuotas5, o.Cuotas6, o.EsConstancia)
            Case TipoSP.Delete
                ' Only the key is needed to delete.
                da.Multas_D(o.IdMulta)
        End Select

    End Sub
    ''' <summary>
    ''' Copies one DataRow into o, field by field, using the Multa.Columnas enum names as column
    ''' names. A DBNull value becomes an empty string through ToString, and most fields are assigned
    ''' only when that string is non-empty, so otherwise the entity keeps its default.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Dominios.Entidades.Multa, ByVal dr As System.Data.DataRow)
        With o
            ' IdMulta is parsed without the empty check, so a row with no IdMulta value makes
            ' Integer.Parse throw.
            .IdMulta = Integer.Parse(dr.Item(Dominios.Entidades.Multa.Columnas.IdMulta.ToString).ToString)
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.IdOrigen.ToString).ToString) Then
                .IdOrigen = dr.Item(Dominios.Entidades.Multa.Columnas.IdOrigen.ToString).ToString
                ' Each row that has an origin also makes a separate MultasOrigenes.GetUno call to
                ' fill DescripcionOrigen, so loading N rows can mean up to N extra calls.
                .DescripcionOrigen = (New MultasOrigenes).GetUno(.IdOrigen).DescripcionOrigen
            End If
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.NumeroActa.ToString).ToString) Then .NumeroActa = Integer.Parse(dr.Item(Dominios.Entidades.Multa.Columnas.NumeroActa.ToString).ToString)
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.FechaEmision.ToString).ToString) Then .FechaEmision = DateTime.Parse(dr.Item(Dominios.Entidades.Multa.Columnas.FechaEmision.ToString).ToString)
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.Dominio.ToString).ToString) Then .Dominio = dr.Item(Dominios.Entidades.Multa.Columnas.Dominio.ToString).ToString
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.Secuestro.ToString).ToString) Then .Secuestro = dr.Item(Dominios.Entidades.Multa.Columnas.Secuestro.ToString).ToString
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.NroSecuestro.ToString).ToString) Then .NroSecuestro = Integer.Parse(dr.Item(Dominios.Entidades.Multa.Columnas.NroSecuestro.ToString).ToString)
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.RetuvoLicencia.ToString).ToString) Then .RetuvoLicencia = dr.Item(Dominios.Entidades.Multa.Columnas.RetuvoLicencia.ToString).ToString
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.Operativo.ToString).ToString) Then .Operativo = dr.Item(Dominios.Entidades.Multa.Columnas.Operativo.ToString).ToString
            ' CodArt1 is read only when Articulo1 is non-empty, so a code stored without its
            ' article text is ignored. The same pairing holds for articles 2 through 6.
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.Articulo1.ToString).ToString) Then
                .Articulo1 = dr.Item(Dominios.Entidades.Multa.Columnas.Articulo1.ToString).ToString
                .CodArt1 = dr.Item(Dominios.Entidades.Multa.Columnas.CodArt1.ToString).ToString
            End If
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.Articulo2.ToString).ToString) Then
                .Articulo2 = dr.Item(Dominios.Entidades.Multa.Columnas.Articulo2.ToString).ToString
                .CodArt2 = dr.Item(Dominios.Entidades.Multa.Columnas.CodArt2.ToString).ToString
            End If
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.Articulo3.ToString).ToString) Then
                .Articulo3 = dr.Item(Dominios.Entidades.Multa.Columnas.Articulo3.ToString).ToString
                .CodArt3 = dr.Item(Dominios.Entidades.Multa.Columnas.CodArt3.ToString).ToString
            End If
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.Articulo4.ToString).ToString) Then
                .Articulo4 = dr.Item(Dominios.Entidades.Multa.Columnas.Articulo4.ToString).ToString
                .CodArt4 = dr.Item(Dominios.Entidades.Multa.Columnas.CodArt4.ToString).ToString
            End If
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.Articulo5.ToString).ToString) Then
                .Articulo5 = dr.Item(Dominios.Entidades.Multa.Columnas.Articulo5.ToString).ToString
                .CodArt5 = dr.Item(Dominios.Entidades.Multa.Columnas.CodArt5.ToString).ToString
            End If
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.Articulo6.ToString).ToString) Then
                .Articulo6 = dr.Item(Dominios.Entidades.Multa.Columnas.Articulo6.ToString).ToString
                .CodArt6 = dr.Item(Dominios.Entidades.Multa.Columnas.CodArt6.ToString).ToString
            End If
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.Infractor.ToString).ToString) Then .Infractor = dr.Item(Dominios.Entidades.Multa.Columnas.Infractor.ToString).ToString
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.TipoDocInfractor.ToString).ToString) Then .TipoDocInfractor = dr.Item(Dominios.Entidades.Multa.Columnas.TipoDocInfractor.ToString).ToString
            ' The document number is parsed as Long, so values beyond the Integer range are
            ' accepted.
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.NroDocInfractor.ToString).ToString) Then .NroDocInfractor = Long.Parse(dr.Item(Dominios.Entidades.Multa.Columnas.NroDocInfractor.ToString).ToString)
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.Calle.ToString).ToString) Then .Calle = dr.Item(Dominios.Entidades.Multa.Columnas.Calle.ToString).ToString
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.CalleNro.ToString).ToString) Then .CalleNro = Integer.Parse(dr.Item(Dominios.Entidades.Multa.Columnas.CalleNro.ToString).ToString)
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.Bis.ToString).ToString) Then .Bis = dr.Item(Dominios.Entidades.Multa.Columnas.Bis.ToString).ToString
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.Piso.ToString).ToString) Then .Piso = dr.Item(Dominios.Entidades.Multa.Columnas.Piso.ToString).ToString
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.Dpto.ToString).ToString) Then .Dpto = dr.Item(Dominios.Entidades.Multa.Columnas.Dpto.ToString).ToString
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.Torre.ToString).ToString) Then .Torre = dr.Item(Dominios.Entidades.Multa.Columnas.Torre.ToString).ToString
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.Monoblock.ToString).ToString) Then .Monoblock = dr.Item(Dominios.Entidades.Multa.Columnas.Monoblock.ToString).ToString
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.Localidad.ToString).ToString) Then .Localidad = dr.Item(Dominios.Entidades.Multa.Columnas.Localidad.ToString).ToString
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.Rebeldia.ToString).ToString) Then .Rebeldia = Integer.Parse(dr.Item(Dominios.Entidades.Multa.Columnas.Rebeldia.ToString).ToString)
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.ImporteMulta.ToString).ToString) Then .ImporteMulta = Decimal.Parse(dr.Item(Dominios.Entidades.Multa.Columnas.ImporteMulta.ToString).ToString)
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.FechaHasta.ToString).ToString) Then .FechaHasta = Date.Parse(dr.Item(Dominios.Entidades.Multa.Columnas.FechaHasta.ToString).ToString)
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.Observaciones.ToString).ToString) Then .Observaciones = dr.Item(Dominios.Entidades.Multa.Columnas.Observaciones.ToString).ToString
            ' Pago and EsConstancia have no empty check. Boolean.Parse needs the text True or
            ' False, so a DBNull in either column makes it throw a FormatException.
            .Pago = Boolean.Parse(dr.Item(Dominios.Entidades.Multa.Columnas.Pago.ToString).ToString)
            ' FechaPago is read here but is not among the EjecutaSP arguments; in this class it is
            ' written only through ActualizaInformeMultas and ActualizaPago.
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.FechaPago.ToString).ToString) Then .FechaPago = Date.Parse(dr.Item(Dominios.Entidades.Multa.Columnas.FechaPago.ToString).ToString)
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.TipoTelefono.ToString).ToString) Then .TipoTelefono = dr.Item(Dominios.Entidades.Multa.Columnas.TipoTelefono.ToString).ToString
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.TipoTelefono2.ToString).ToString) Then .TipoTelefono2 = dr.Item(Dominios.Entidades.Multa.Columnas.TipoTelefono2.ToString).ToString
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.Telefono.ToString).ToString) Then .Telefono = dr.Item(Dominios.Entidades.Multa.Columnas.Telefono.ToString).ToString
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.Telefono2.ToString).ToString) Then .Telefono2 = dr.Item(Dominios.Entidades.Multa.Columnas.Telefono2.ToString).ToString
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.CorreoElectronico.ToString).ToString) Then .CorreoElectronico = dr.Item(Dominios.Entidades.Multa.Columnas.CorreoElectronico.ToString).ToString
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.FechaRecepcion.ToString).ToString) Then .FechaRecepcion = DateTime.Parse(dr.Item(Dominios.Entidades.Multa.Columnas.FechaRecepcion.ToString).ToString)
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.Contado.ToString).ToString) Then .Contado = Decimal.Parse(dr.Item(Dominios.Entidades.Multa.Columnas.Contado.ToString).ToString)
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.Cuotas2.ToString).ToString) Then .Cuotas2 = Decimal.Parse(dr.Item(Dominios.Entidades.Multa.Columnas.Cuotas2.ToString).ToString)
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.Cuotas3.ToString).ToString) Then .Cuotas3 = Decimal.Parse(dr.Item(Dominios.Entidades.Multa.Columnas.Cuotas3.ToString).ToString)
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.Cuotas4.ToString).ToString) Then .Cuotas4 = Decimal.Parse(dr.Item(Dominios.Entidades.Multa.Columnas.Cuotas4.ToString).ToString)
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.Cuotas5.ToString).ToString) Then .Cuotas5 = Decimal.Parse(dr.Item(Dominios.Entidades.Multa.Columnas.Cuotas5.ToString).ToString)
            If Not String.IsNullOrEmpty(dr.Item(Dominios.Entidades.Multa.Columnas.Cuotas6.ToString).ToString) Then .Cuotas6 = Decimal.Parse(dr.Item(Dominios.Entidades.Multa.Columnas.Cuotas6.ToString).ToString)
            .EsConstancia = Boolean.Parse(dr.Item(Dominios.Entidades.Multa.Columnas.EsConstancia.ToString).ToString)
        End With
    End Sub
    ''' <summary>
    ''' Loads all rows through GetAll and maps each one into a fresh Multa with CargarUno. An empty
    ''' table gives an empty list, and a row that fails to parse aborts the whole call.
    ''' </summary>
    Public Function GetTodos() As System.Collections.Generic.List(Of Dominios.Entidades.Multa)

        Dim dt As DataTable = Me.GetAll
        Dim o As Dominios.Entidades.Multa
        Dim lista As New System.Collections.Generic.List(Of Dominios.Entidades.Multa)

        For Each dr As DataRow In dt.Rows
            o = New Dominios.Entidades.Multa
            Me.CargarUno(o, dr)
            lista.Add(o)
        Next
        Return lista
    End Function
    ''' <summary>
    ''' Fetches one fine by id through Multas_G1 and maps only the first row; when there are no rows
    ''' it throws instead of returning Nothing.
    ''' </summary>
    Public Function GetUno(ByVal idMulta As Integer) As Dominios.Entidades.Multa

        Dim dt As DataTable
        dt = New Dominios.SqlServer.Multas(da).Multas_G1(idMulta)
        Dim o As New Dominios.Entidades.Multa
        If dt.Rows.Count > 0 Then
            Me.CargarUno(o, dt.Rows(0))
        Else
            Throw New Exception("No existe la Multa.")
        End If
        Return o

    End Function

    ''' <summary>
    ''' Opens the connection without a transaction just for this read and closes it in Finally; the
    ''' bare Throw rethrows with the original stack trace.
    ''' </summary>
    Public Function GetProximoId() As Integer
        Try
            da.OpenConection()
            Dim _da As New Dominios.SqlServer.Multas(da)
            Return _da.GetProximoId
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function


    ''' <summary>
    ''' Looks up a fine by origin, act number and issue date. Finally runs after the Return
    ''' expression has been evaluated, so the table is already filled when the connection closes.
    ''' </summary>
    Public Function GetMulta(ByVal IdOrigen As String, ByVal NumeroActa As Integer, ByVal FechaEmision As Date) As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            Return New Dominios.SqlServer.Multas(da).Multas_GetMulta(IdOrigen, NumeroActa, FechaEmision)
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Same pattern as GetMulta, but keyed only by origin and act number, through
    ''' Multas_GetMultaxPago.
    ''' </summary>
    Public Function GetMultaxpago(ByVal IdOrigen As String, ByVal NumeroActa As Integer) As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            Return New Dominios.SqlServer.Multas(da).Multas_GetMultaxPago(IdOrigen, NumeroActa)
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Saves a whole list in one transaction: Accion "A" inserts, and any other value, Nothing
    ''' included, updates. Inserta and Actualiza run on the connection opened here, so one failing
    ''' item also rolls back every item saved before it.
    ''' </summary>
    Public Sub GrabarMultas(ByVal Multas As System.Collections.Generic.List(Of Dominios.Entidades.Multa))
        Try
            da.OpenConection()
            da.BeginTransaction()
            For Each Multa As Dominios.Entidades.Multa In Multas
                If Multa.Accion = "A" Then
                    Inserta(Multa)
                Else
                    Actualiza(Multa)
                End If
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
    ''' Applies report data to every fine whose Tipo is "D" or "C", passing its IdMulta and
    ''' FechaPago, and skips all other entries. All updates share one transaction and one wrapper
    ''' instance, so any failure undoes the whole batch.
    ''' </summary>
    Public Sub ActualizaInformeMultas(ByVal Multas As System.Collections.Generic.List(Of Dominios.Entidades.Multa))
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim multa As New Dominios.SqlServer.Multas(da)
            For Each objMulta As Dominios.Entidades.Multa In Multas
                If objMulta.Tipo = "D" Or objMulta.Tipo = "C" Then
                    multa.Multas_ActualizaInforme(objMulta.IdMulta, objMulta.FechaPago)
                End If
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
    ''' Registers payments for entries with Tipo "P", in a single transaction for the whole list, so
    ''' one failure undoes them all.
    ''' </summary>
    Public Sub ActualizaPago(ByVal Multas As System.Collections.Generic.List(Of Dominios.Entidades.Multa))
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim multa As New Dominios.SqlServer.Multas(da)
            For Each objMulta As Dominios.Entidades.Multa In Multas
                ' An entry whose Observaciones holds the text "No existe la cuota" is skipped even
                ' when its Tipo is "P".
                If objMulta.Tipo = "P" AndAlso objMulta.Observaciones <> "No existe la cuota" Then
                    ' The active promise id comes from a new AcuerdosMultas rules object created
                    ' for each entry. It is sent to Multas_ActualizaPago together with the
                    ' IdMulta, FechaPago and Cuota.
                    Dim IdEstadoPromesa As Long = New Dominios.Reglas.AcuerdosMultas().GetPromesaActiva(objMulta.IdMulta)
                    multa.Multas_ActualizaPago(objMulta.IdMulta, objMulta.FechaPago, IdEstadoPromesa, objMulta.Cuota)
                End If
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
    ''' Runs the filtered search through GetMultas and passes every filter unchanged, so that
    ''' wrapper decides how empty or zero filters are treated. Opens the connection and a
    ''' transaction, rolls back on error, and always closes.
    ''' </summary>
    Public Function ConsultarMultas(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal Origen As String, ByVal NroActa As Integer, _
                                    ByVal Rebeldia As Integer, ByVal Dominio As String, ByVal Infractor As String, ByVal Actas As String, ByVal FechaPagoDesde As Date, ByVal FechaPagoHasta As Date) As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            Return New Dominios.SqlServer.Multas(da).GetMultas(FechaDesde, FechaHasta, Origen, NroActa, Rebeldia, Dominio, Infractor, Actas, FechaPagoDesde, FechaPagoHasta)
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Variant of ConsultarMultas that goes through GetMultasCartas and takes an Envio filter in
    ''' place of Actas and the payment-date range.
    ''' </summary>
    Public Function ConsultarMultasCartas(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal Origen As String, ByVal NroActa As Integer, _
                                    ByVal Rebeldia As Integer, ByVal Dominio As String, ByVal Infractor As String, ByVal Envio As String) As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            Return New Dominios.SqlServer.Multas(da).GetMultasCartas(FechaDesde, FechaHasta, Origen, NroActa, Rebeldia, Dominio, Infractor, Envio)
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Reads MAX(NumeroAcuerdoExterno) for one fine with plain SQL text. Because IdMulta is an
    ''' Integer, AppendFormat can only insert digits and a sign.
    ''' </summary>
    Public Function GetNumeroAcuerdoExternoMaximo(ByVal IdMulta As Integer) As Integer
        Dim sb As New System.Text.StringBuilder("")
        sb.Length = 0
        With sb
            .Append("SELECT MAX(NumeroAcuerdoExterno) AS Maximo")
            .Append(" FROM Multas")
            .AppendFormat(" WHERE IdMulta = {0} ", IdMulta)
        End With
        Dim dt As System.Data.DataTable = da.GetDataTable(sb.ToString)

        Dim NumeroAcuerdoExterno As Integer = 0
        ' MAX over no rows, or over only NULLs, returns one row holding NULL, which ToString turns
        ' into an empty string, so the method returns 0. A fine with no stored number yields 0,
        ' and one storing 4 yields 4.
        If dt.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dt.Rows(0).Item("Maximo").ToString) Then NumeroAcuerdoExterno = Integer.Parse(dt.Rows(0).Item("Maximo").ToString)
        Return NumeroAcuerdoExterno
    End Function

    ''' <summary>
    ''' Writes the value with no connection handling of its own, so it relies on whatever state the
    ''' caller has left da in.
    ''' </summary>
    Public Sub ActualizarNumeroAcuerdoExterno(ByVal IdMulta As Integer, ByVal Valor As Integer)
        Try
            Dim multas As New Dominios.SqlServer.Multas(da)
            multas.ActualizarNumeroAcuerdoExterno(IdMulta, Valor)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Opens a connection without a transaction to read the FormaPago_GDesdeMultas rows for one
    ''' fine, and closes it in Finally. The id here is a Long, while the other methods use Integer.
    ''' </summary>
    Public Function GetDeUnaMulta_DataTable(ByVal idMulta As Long) As System.Data.DataTable
        Try
            da.OpenConection()
            Return New Dominios.SqlServer.Multas(da).FormaPago_GDesdeMultas(idMulta)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Passes the filters straight to Multas_GGestiones without opening or closing the connection,
    ''' so it depends on da handling the connection itself or on a caller having opened it.
    ''' </summary>
    Public Function GetGestionesMultas(ByVal Usuario As String, ByVal Realizado As Date, ByVal idTipoDeNotificacion As Integer, ByVal FechaHasta As Date) As DataTable
        Try
            Return New Dominios.SqlServer.Multas(da).Multas_GGestiones(Usuario, Realizado, idTipoDeNotificacion, FechaHasta)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
