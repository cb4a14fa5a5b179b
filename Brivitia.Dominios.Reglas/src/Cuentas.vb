' Business rules for the Cuentas table, each account keyed by Cuenta, IdTipoImpuesto and
' IdMunicipio. Writes go through EjecutaSP, which casts the entity to a Cuenta and calls the
' insert, update or delete procedure on Dominios.SqlServer.Cuentas. That wrapper is built over the
' same DataAccess instance in da, so the call joins whatever connection and transaction is open.
' The Overrides methods and most queries open, begin, commit or roll back, and close on their own.
' Inserta, Actualiza, GetUno, Existe and the acuerdo methods open nothing, so the caller must
' already hold an open connection and transaction. The import routines read a DataTable row by
' row, merge each row into a new or loaded Cuenta, and save every row in one transaction.
Imports System.Windows.Forms

Public Class Cuentas
    Inherits Base
#Region "Constructores"
    ''' <summary>
    ''' Builds its own DataAccess, so methods on this instance use a connection that no other rules
    ''' object shares. NombreEntidad is also the table name that Buscar puts into its FROM clause.
    ''' </summary>
    Public Sub New()
        NombreEntidad = "Cuentas"
        da = New Brivitia.Datos.DataAccess
    End Sub
    ''' <summary>
    ''' Reuses the caller's DataAccess, so calls on this instance run on the caller's open
    ''' connection and inside its transaction. GrabarCuentasTasa and GrabarCuentasGenericas rely on
    ''' this for their per-row Existe, GetUno, Inserta and Actualiza calls.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As Brivitia.Datos.DataAccess)
        NombreEntidad = "Cuentas"
        da = accesoDatos
    End Sub
#End Region
#Region "Metodos Generador"
    ''' <summary>
    ''' Self-contained insert. It opens the connection, begins a transaction, runs the insert
    ''' procedure and commits. On any exception it rolls back and rethrows. Finally closes the
    ''' connection on both paths, so the caller must not have its own transaction open on the same
    ''' da.
    ''' </summary>
    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            EjecutaSP(entidad, TipoSP.Insertar)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub
    ''' <summary>
    ''' Runs the insert procedure with no connection or transaction handling. The caller must have
    ''' opened and begun on da first, as GrabarCuentas and the import routines do, so that many rows
    ''' commit or roll back together.
    ''' </summary>
    Public Sub Inserta(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            EjecutaSP(entidad, TipoSP.Insertar)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Update counterpart of Inserta. It runs inside whatever transaction the caller has open and
    ''' leaves commit, rollback and closing to that caller.
    ''' </summary>
    Public Sub Actualiza(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            EjecutaSP(entidad, TipoSP.Actualizar)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' The delete procedure gets only the three key values (see EjecutaSP), so only Cuenta,
    ''' IdTipoImpuesto and IdMunicipio of the entity matter here.
    ''' </summary>
    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            EjecutaSP(entidad, TipoSP.Borrar)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Self-contained update with the same open, begin, commit or rollback, and close sequence as
    ''' Insertar.
    ''' </summary>
    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            EjecutaSP(entidad, TipoSP.Actualizar)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub
    ''' <summary>
    ''' Builds a substring search on one column. The column name is put in square brackets with any
    ''' ] doubled, and the value is put in quotes with any ' doubled, then wrapped in % wildcards.
    ''' For example, Columna Nombre and Valor O'Neil give WHERE [Nombre] LIKE '%O''Neil%'. The value
    ''' is compared as text whatever the column's type.
    ''' </summary>
    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As System.Data.DataTable
        Dim sql As New Text.StringBuilder("")
        With sql
            .Append(" SELECT ")
            .Append(" * ")
            .Append("FROM  ")
            .Append(NombreEntidad)
            .Append("  WHERE ")
            .Append("[")
            .Append(entidad.Columna.ToString().Replace("]", "]]"))
            .Append("]")
            .Append(" LIKE '%")
            .Append(entidad.Valor.ToString().Replace("'", "''"))
            .Append("%'")
        End With
        Return da.GetDataTable(sql.ToString())
    End Function

    Public Overrides Function GetAll() As System.Data.DataTable

    End Function
#End Region
#Region "Metodos Privados"
    ''' <summary>
    ''' Shared worker for the three write paths. CType throws InvalidCastException if the entity is
    ''' not a Dominios.Entidades.Cuenta. Any TipoSP value other than the three handled cases falls
    ''' through without calling a procedure.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As TipoSP)
        Dim o As Dominios.Entidades.Cuenta = CType(entidad, Dominios.Entidades.Cuenta)
        Dim sp As New Dominios.SqlServer.Cuentas(da)
        Select Case tipo
            Case TipoSP.Insertar
                ' The insert list includes NumeroAcuerdoExterno. It leaves out
                ' ObservacionTelefono, ObservacionTelefono2, Importa, Titular2, Doc2, NroDoc2,
                ' Nro2, Bis2, Piso2, Dp2, Mnbl2, Observacion1 and Observacion2, so those values
                ' reach the table only through a later update.
                sp.Cuentas_I(o.Cuenta,
                            o.IdTipoImpuesto,
                            o.IdMunicipio,
                            o.Doc,
                            o.NroDoc,
                            o.Nombre,
                            o.Telefono,
                            o.Calle,
                            o.Nro,
                            o.Bis,
                            o.Piso,
                            o.Dp,
                            o.Mnbl,
                            o.CP,
                            o.NombreLocalidad,
                            o.Seccion,
                            o.TipoSepultura,
                            o.Numero,
                            o.Fila,
                            o.FEntrega,
                            o.FVigencia,
                            o.Vigente,
                            o.TipoTelefono,
                            o.TipoTelefono2,
                            o.Telefono2,
                            o.CorreoElectronico,
                            o.NumeroAcuerdoExterno,
                            o.NomCatastral,
                            o.CP2,
                            o.Localidad2,
                            o.Calle2,
                            o.Tipo)

            Case TipoSP.Actualizar
                ' The update list carries all second-holder, second-address and observation fields
                ' but not NumeroAcuerdoExterno. That value changes only through
                ' ActualizarNumeroAcuerdoExterno. Argument order must match the procedure's
                ' parameter order in the wrapper.
                sp.Cuentas_U(o.Cuenta,
                            o.IdTipoImpuesto,
                            o.IdMunicipio,
                            o.Doc,
                            o.NroDoc,
                            o.Nombre,
                            o.Telefono,
                            o.Calle,
                            o.Nro,
                            o.Bis,
                            o.Piso,
                            o.Dp,
                            o.Mnbl,
                            o.CP,
                            o.NombreLocalidad,
                            o.Seccion,
                            o.TipoSepultura,
                            o.Numero,
                            o.Fila,
                            o.FEntrega,
                            o.FVigencia,
                            o.Vigente,
                            o.TipoTelefono,
                            o.TipoTelefono2,
                            o.Telefono2,
                            o.CorreoElectronico,
                            o.ObservacionTelefono,
                            o.ObservacionTelefono2,
                            o.Importa,
                            o.Titular2,
                            o.Calle2,
                            o.Nro2,
                            o.Bis2,
                            o.Piso2,
                            o.Dp2,
                            o.Mnbl2,
                            o.Localidad2,
                            o.CP2,
                            o.Doc2,
                            o.NroDoc2,
                            o.NomCatastral,
                            o.Observacion1,
                            o.Observacion2,
                            o.Tipo)

            Case TipoSP.Borrar
                ' Delete is by composite key only: account number, tax type and municipality.
                sp.Cuentas_D(o.Cuenta,
                             o.IdTipoImpuesto,
                             o.IdMunicipio)

        End Select
    End Sub
    ''' <summary>
    ''' Copies one result row into a Cuenta, looking up each column by the name of its Columnas enum
    ''' member. The key columns, CP, CP2 and Vigente are parsed with no guard, so a NULL there
    ''' becomes an empty string and throws FormatException. The other optional columns are guarded
    ''' with IsNullOrEmpty, so a NULL leaves the property at its current value.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Dominios.Entidades.Cuenta, ByVal dr As DataRow)
        With o
            .Cuenta = Long.Parse(dr(Dominios.Entidades.Cuenta.Columnas.Cuenta.ToString()).ToString)
            .IdTipoImpuesto = Integer.Parse(dr(Dominios.Entidades.Cuenta.Columnas.IdTipoImpuesto.ToString()).ToString)
            .IdMunicipio = Integer.Parse(dr(Dominios.Entidades.Cuenta.Columnas.IdMunicipio.ToString()).ToString)
            .TipoSepultura = dr(Dominios.Entidades.Cuenta.Columnas.TipoSepultura.ToString()).ToString
            .Seccion = dr(Dominios.Entidades.Cuenta.Columnas.Seccion.ToString()).ToString
            .Numero = dr(Dominios.Entidades.Cuenta.Columnas.Numero.ToString()).ToString
            .Fila = dr(Dominios.Entidades.Cuenta.Columnas.Fila.ToString()).ToString

            If (Not String.IsNullOrEmpty(dr(Dominios.Entidades.Cuenta.Columnas.Nombre.ToString()).ToString())) Then
                .Nombre = dr(Dominios.Entidades.Cuenta.Columnas.Nombre.ToString()).ToString
            End If
            If (Not String.IsNullOrEmpty(dr(Dominios.Entidades.Cuenta.Columnas.Doc.ToString()).ToString())) Then
                .Doc = dr(Dominios.Entidades.Cuenta.Columnas.Doc.ToString()).ToString
            End If
            If (Not String.IsNullOrEmpty(dr(Dominios.Entidades.Cuenta.Columnas.NroDoc.ToString()).ToString())) Then
                ' Numeric optional columns are parsed only when present. A present but non-numeric
                ' value still throws.
                .NroDoc = Long.Parse(dr(Dominios.Entidades.Cuenta.Columnas.NroDoc.ToString()).ToString)
            End If
            If (Not String.IsNullOrEmpty(dr(Dominios.Entidades.Cuenta.Columnas.Calle.ToString()).ToString())) Then
                .Calle = dr(Dominios.Entidades.Cuenta.Columnas.Calle.ToString()).ToString
            End If
            If (Not String.IsNullOrEmpty(dr(Dominios.Entidades.Cuenta.Columnas.Nro.ToString()).ToString())) Then
                .Nro = Integer.Parse(dr(Dominios.Entidades.Cuenta.Columnas.Nro.ToString()).ToString)
            End If
            If (Not String.IsNullOrEmpty(dr(Dominios.Entidades.Cuenta.Columnas.Bis.ToString()).ToString())) Then
                .Bis = dr(Dominios.Entidades.Cuenta.Columnas.Bis.ToString()).ToString
            End If
            If (Not String.IsNullOrEmpty(dr(Dominios.Entidades.Cuenta.Columnas.Piso.ToString()).ToString())) Then
                .Piso = dr(Dominios.Entidades.Cuenta.Columnas.Piso.ToString()).ToString
            End If
            If (Not String.IsNullOrEmpty(dr(Dominios.Entidades.Cuenta.Columnas.Dp.ToString()).ToString())) Then
                .Dp = dr(Dominios.Entidades.Cuenta.Columnas.Dp.ToString()).ToString
            End If
            If (Not String.IsNullOrEmpty(dr(Dominios.Entidades.Cuenta.Columnas.Mnbl.ToString()).ToString())) Then
                .Mnbl = dr(Dominios.Entidades.Cuenta.Columnas.Mnbl.ToString()).ToString
            End If
            ' CP is parsed with no guard, so a NULL postal code makes the whole load fail rather
            ' than default to zero.
            .CP = Integer.Parse(dr(Dominios.Entidades.Cuenta.Columnas.CP.ToString()).ToString)
            If (Not String.IsNullOrEmpty(dr(Dominios.Entidades.Cuenta.Columnas.Localidad.ToString()).ToString())) Then
                .NombreLocalidad = dr(Dominios.Entidades.Cuenta.Columnas.Localidad.ToString()).ToString
            End If
            ' Boolean.Parse accepts the "True"/"False" text that a bit column produces through
            ' ToString. NULL or any other text throws.
            .Vigente = Boolean.Parse(dr(Dominios.Entidades.Cuenta.Columnas.Vigente.ToString()).ToString())
            If (Not String.IsNullOrEmpty(dr(Dominios.Entidades.Cuenta.Columnas.FEntrega.ToString()).ToString())) Then
                ' Dates make a round trip through text, formatted and parsed with the current
                ' culture.
                .FEntrega = Date.Parse(dr(Dominios.Entidades.Cuenta.Columnas.FEntrega.ToString()).ToString())
            End If
            If (Not String.IsNullOrEmpty(dr(Dominios.Entidades.Cuenta.Columnas.FVigencia.ToString()).ToString())) Then
                .FVigencia = Date.Parse(dr(Dominios.Entidades.Cuenta.Columnas.FVigencia.ToString()).ToString())
            End If
            If (Not String.IsNullOrEmpty(dr(Dominios.Entidades.Cuenta.Columnas.TipoTelefono.ToString()).ToString())) Then
                .TipoTelefono = dr(Dominios.Entidades.Cuenta.Columnas.TipoTelefono.ToString()).ToString
            End If
            If (Not String.IsNullOrEmpty(dr(Dominios.Entidades.Cuenta.Columnas.TipoTelefono2.ToString()).ToString())) Then
                .TipoTelefono2 = dr(Dominios.Entidades.Cuenta.Columnas.TipoTelefono2.ToString()).ToString
            End If
            If (Not String.IsNullOrEmpty(dr(Dominios.Entidades.Cuenta.Columnas.Telefono.ToString()).ToString())) Then
                .Telefono = Long.Parse(dr(Dominios.Entidades.Cuenta.Columnas.Telefono.ToString()).ToString())
            End If
            If (Not String.IsNullOrEmpty(dr(Dominios.Entidades.Cuenta.Columnas.Telefono2.ToString()).ToString())) Then
                .Telefono2 = dr(Dominios.Entidades.Cuenta.Columnas.Telefono2.ToString()).ToString
            End If
            If (Not String.IsNullOrEmpty(dr(Dominios.Entidades.Cuenta.Columnas.CorreoElectronico.ToString()).ToString())) Then
                .CorreoElectronico = dr(Dominios.Entidades.Cuenta.Columnas.CorreoElectronico.ToString()).ToString
            End If

            ' The phone observations are copied with no guard, so a NULL column arrives as an
            ' empty string rather than leaving the property untouched.
            .ObservacionTelefono = dr(Dominios.Entidades.Cuenta.Columnas.ObservacionTelefono.ToString()).ToString
            .ObservacionTelefono2 = dr(Dominios.Entidades.Cuenta.Columnas.ObservacionTelefono2.ToString()).ToString

            If (Not String.IsNullOrEmpty(dr(Dominios.Entidades.Cuenta.Columnas.Titular2.ToString()).ToString())) Then
                .Titular2 = dr(Dominios.Entidades.Cuenta.Columnas.Titular2.ToString()).ToString
            End If
            If (Not String.IsNullOrEmpty(dr(Dominios.Entidades.Cuenta.Columnas.Doc2.ToString()).ToString())) Then
                .Doc2 = dr(Dominios.Entidades.Cuenta.Columnas.Doc2.ToString()).ToString
            End If
            If (Not String.IsNullOrEmpty(dr(Dominios.Entidades.Cuenta.Columnas.NroDoc2.ToString()).ToString())) Then
                .NroDoc2 = Long.Parse(dr(Dominios.Entidades.Cuenta.Columnas.NroDoc2.ToString()).ToString)
            End If
            If (Not String.IsNullOrEmpty(dr(Dominios.Entidades.Cuenta.Columnas.Calle2.ToString()).ToString())) Then
                .Calle2 = dr(Dominios.Entidades.Cuenta.Columnas.Calle2.ToString()).ToString
            End If
            If (Not String.IsNullOrEmpty(dr(Dominios.Entidades.Cuenta.Columnas.Nro2.ToString()).ToString())) Then
                .Nro2 = Integer.Parse(dr(Dominios.Entidades.Cuenta.Columnas.Nro2.ToString()).ToString)
            End If
            If (Not String.IsNullOrEmpty(dr(Dominios.Entidades.Cuenta.Columnas.Bis2.ToString()).ToString())) Then
                .Bis2 = dr(Dominios.Entidades.Cuenta.Columnas.Bis2.ToString()).ToString
            End If
            If (Not String.IsNullOrEmpty(dr(Dominios.Entidades.Cuenta.Columnas.Piso2.ToString()).ToString())) Then
                .Piso2 = dr(Dominios.Entidades.Cuenta.Columnas.Piso2.ToString()).ToString
            End If
            If (Not String.IsNullOrEmpty(dr(Dominios.Entidades.Cuenta.Columnas.Dp2.ToString()).ToString())) Then
                .Dp2 = dr(Dominios.Entidades.Cuenta.Columnas.Dp2.ToString()).ToString
            End If
            If (Not String.IsNullOrEmpty(dr(Dominios.Entidades.Cuenta.Columnas.Mnbl2.ToString()).ToString())) Then
                .Mnbl2 = dr(Dominios.Entidades.Cuenta.Columnas.Mnbl2.ToString()).ToString
            End If
            ' CP2 is parsed with no guard, like CP. A row without a second postal code throws
            ' here.
            .CP2 = Integer.Parse(dr(Dominios.Entidades.Cuenta.Columnas.CP2.ToString()).ToString)
            If (Not String.IsNullOrEmpty(dr(Dominios.Entidades.Cuenta.Columnas.Localidad2.ToString()).ToString())) Then
                .Localidad2 = dr(Dominios.Entidades.Cuenta.Columnas.Localidad2.ToString()).ToString
            End If
            If (Not String.IsNullOrEmpty(dr(Dominios.Entidades.Cuenta.Columnas.NomCatastral.ToString()).ToString())) Then
                .NomCatastral = dr(Dominios.Entidades.Cuenta.Columnas.NomCatastral.ToString()).ToString
            End If
            ' The two observations are copied with no guard; NULL arrives as an empty string.
            .Observacion1 = dr(Dominios.Entidades.Cuenta.Columnas.Observacion1.ToString()).ToString
            .Observacion2 = dr(Dominios.Entidades.Cuenta.Columnas.Observacion2.ToString()).ToString
            If (Not String.IsNullOrEmpty(dr(Dominios.Entidades.Cuenta.Columnas.Tipo.ToString()).ToString())) Then
                .Tipo = dr(Dominios.Entidades.Cuenta.Columnas.Tipo.ToString()).ToString
            End If
        End With
    End Sub
#End Region
#Region "Metodos Publicos en Usuario"
    ''' <summary>
    ''' Maps every row returned by GetAll into a new Cuenta through CargarUno, keeping the table's
    ''' row order.
    ''' </summary>
    Public Function GetTodos() As List(Of Dominios.Entidades.Cuenta)
        Dim tabla As DataTable = Me.GetAll()
        Dim Items As New List(Of Dominios.Entidades.Cuenta)
        Dim o As Dominios.Entidades.Cuenta
        For Each fila As DataRow In tabla.Rows()
            o = New Dominios.Entidades.Cuenta()
            Me.CargarUno(o, fila)
            Items.Add(o)
        Next
        Return Items
    End Function
    ''' <summary>
    ''' Loads one account by its composite key through the G1 procedure, using only the first row
    ''' returned. It opens no connection itself, so the caller must have da open, as the import
    ''' routines do. A missing account throws a plain Exception instead of returning Nothing.
    ''' </summary>
    Public Function GetUno(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As Dominios.Entidades.Cuenta
        Dim Cuentas As DataTable = New Dominios.SqlServer.Cuentas(da).Cuentas_G1(Cuenta, IdTipoImpuesto, IdMunicipio)
        Dim o As New Dominios.Entidades.Cuenta()
        If Cuentas.Rows.Count > 0 Then
            Me.CargarUno(o, Cuentas.Rows(0))
        Else
            Throw New Exception("No existe la Multa.")
        End If
        Return o
    End Function
    ''' <summary>
    ''' Runs the query inside its own transaction and returns the table only after commit. On
    ''' failure it rolls back, rethrows and still closes the connection.
    ''' </summary>
    Public Function GetCuenta(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As DataTable
        Dim Tabla As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()

            Tabla = New Dominios.SqlServer.Cuentas(da).Cuentas_GetMulta(Cuenta, IdTipoImpuesto, IdMunicipio)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
        Return Tabla
    End Function
    ''' <summary>
    ''' Same pattern as GetCuenta, filtered only by tax type and municipality, so it can return many
    ''' accounts.
    ''' </summary>
    Public Function GetCuentaXImpuestoMunicipio(ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As DataTable
        Dim Tabla As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()

            Tabla = New Dominios.SqlServer.Cuentas(da).Cuentas_GetMultaXImpuestoMunicipio(IdTipoImpuesto, IdMunicipio)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
        Return Tabla
    End Function
    Public Function GetMultaxpago(ByVal IdOrigen As String, ByVal NumeroActa As Integer) As DataTable
        Dim Tabla As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()


            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
        Return Tabla
    End Function

    ''' <summary>
    ''' Saves the whole list in one transaction. Accion "A" inserts and any other value, including
    ''' Nothing, updates. One failing item rolls back every item already written in this call.
    ''' </summary>
    Public Sub GrabarCuentas(ByVal Cuentas As List(Of Dominios.Entidades.Cuenta))
        Try
            da.OpenConection()
            da.BeginTransaction()

            For Each o As Dominios.Entidades.Cuenta In Cuentas
                If o.Accion = "A" Then
                    Inserta(o)
                Else
                    Actualiza(o)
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
    ''' Imports rows from a DataTable in one transaction, merging each row into a new or existing
    ''' account. Parse failures outside the inner Try reach the outer Catch, which rolls back every
    ''' row and rethrows. Examples are the key columns, Importa and CP.
    ''' </summary>
    Public Sub GrabarCuentasTasa(ByVal IdSucursal As Integer, ByVal datos As DataTable, ByVal usuario As String, ByRef BarraProg As ProgressBar)

        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim sb As New Text.StringBuilder
            Dim tabla As DataTable = datos

            ' A second rules object over the same da, so its calls run inside the transaction
            ' opened above instead of opening and closing their own connection.
            Dim EntidadReglas As New Dominios.Reglas.Cuentas(da)
            Dim existe As Boolean
            Dim Cta As New Dominios.Entidades.Cuenta

            Dim RLocalidad As New Brivitia.Reglas.Localidades(da)
            Dim tblLoc As New DataTable
            Dim oLoc As New Brivitia.Entidades.Localidad
            Dim ContFilas As Integer = 0
            ' The bar runs from 0 to the row count and is set to a 1-based counter before each
            ' row. It therefore reaches Maximum on the last row, whether or not that row is
            ' imported.
            BarraProg.Maximum = tabla.Rows.Count
            BarraProg.Minimum = 0
            BarraProg.Value = 0


            For Each Fila As DataRow In tabla.Rows
                ContFilas = ContFilas + 1
                BarraProg.Value = ContFilas

                ' Only rows whose Importa column reads "True" are processed. Empty text makes
                ' Boolean.Parse throw and aborts the whole import.
                If Boolean.Parse(Fila.Item("Importa").ToString) = True Then

                    If Not (EntidadReglas.Existe(Long.Parse(Fila.Item("Cuenta").ToString), Integer.Parse(Fila.Item("IdTipoImpuesto").ToString), Integer.Parse(Fila.Item("IdMunicipio").ToString))) Then
                        existe = False
                    Else
                        existe = True
                    End If

                    ' An existing account is loaded first, so fields this import does not set keep
                    ' their stored values through the update. A new account starts from a fresh
                    ' Cuenta holding only the three key values.
                    If existe Then
                        Cta = EntidadReglas.GetUno(Long.Parse(Fila.Item("Cuenta").ToString), Integer.Parse(Fila.Item("IdTipoImpuesto").ToString), Integer.Parse(Fila.Item("IdMunicipio").ToString))
                    Else
                        Cta = New Dominios.Entidades.Cuenta
                        Cta.Cuenta = Long.Parse(Fila.Item("Cuenta").ToString)
                        Cta.IdTipoImpuesto = Integer.Parse(Fila.Item("IdTipoImpuesto").ToString)
                        Cta.IdMunicipio = Integer.Parse(Fila.Item("IdMunicipio").ToString)
                    End If

                    Cta.Nombre = Fila.Item("Nombre").ToString
                    Cta.Calle = Fila.Item("Calle").ToString
                    Cta.NomCatastral = Fila.Item("NomCatastral").ToString
                    Cta.CP = Integer.Parse(Fila.Item("CP").ToString)
                    Cta.NombreLocalidad = Fila.Item("Localidad").ToString
                    Cta.Calle2 = Fila.Item("Calle2").ToString
                    ' When CP2 is 0, the Localidad2 text goes into ObservacionTelefono and CP2
                    ' keeps the loaded or default value. Otherwise CP2 takes the row's value.
                    ' Localidad2 is assigned in both cases just below.
                    If (Integer.Parse(Fila.Item("CP2").ToString) = 0) Then
                        Cta.ObservacionTelefono = Fila.Item("Localidad2").ToString
                    Else
                        Cta.CP2 = Integer.Parse(Fila.Item("CP2").ToString)
                    End If

                    Cta.Localidad2 = Fila.Item("Localidad2").ToString
                    ' Every imported row, new or existing, is marked vigente with today's date as
                    ' FEntrega.
                    Cta.Vigente = True
                    Cta.FEntrega = Date.Today

                    ' Save errors are caught per row. The row keeps the message in RowError and
                    ' the loop continues, so the commit below is still reached for the other rows.
                    Try
                        If existe = False Then
                            EntidadReglas.Inserta(Cta)
                        Else
                            EntidadReglas.Actualiza(Cta)
                        End If
                    Catch ex As Exception
                        Fila.RowError = ex.Message
                        ' Linea is the 1-based position in the source table; for example, the
                        ' third row of datos reports Linea: 3.
                        sb.AppendLine(String.Format("ERROR - Linea: {0} - Id: {1} - Mensaje: {2}.", Fila.Table.Rows.IndexOf(Fila) + 1, Long.Parse(Fila.Item("Cuenta").ToString), ex.Message))
                    End Try
                End If
            Next


            da.CommitTransaction()

            ' Exit Sub inside Try still runs Finally, so the connection is closed after a
            ' successful commit.
            Exit Sub
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try


    End Sub

    ''' <summary>
    ''' Same flow as GrabarCuentasTasa, but it maps the document number, phones, email, Tipo and the
    ''' two observations. CP2 is handled differently: it is set only when present.
    ''' </summary>
    Public Sub GrabarCuentasGenericas(ByVal IdSucursal As Integer, ByVal datos As DataTable, ByVal usuario As String, ByRef BarraProg As ProgressBar)

        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim sb As New Text.StringBuilder
            Dim tabla As DataTable = datos

            Dim EntidadReglas As New Dominios.Reglas.Cuentas(da)
            Dim existe As Boolean
            Dim Cta As New Dominios.Entidades.Cuenta

            Dim RLocalidad As New Brivitia.Reglas.Localidades(da)
            Dim tblLoc As New DataTable
            Dim oLoc As New Brivitia.Entidades.Localidad
            Dim ContFilas As Integer = 0
            BarraProg.Maximum = tabla.Rows.Count
            BarraProg.Minimum = 0
            BarraProg.Value = 0


            For Each Fila As DataRow In tabla.Rows
                ContFilas = ContFilas + 1
                BarraProg.Value = ContFilas

                If Boolean.Parse(Fila.Item("Importa").ToString) = True Then

                    If Not (EntidadReglas.Existe(Long.Parse(Fila.Item("Cuenta").ToString), Integer.Parse(Fila.Item("IdTipoImpuesto").ToString), Integer.Parse(Fila.Item("IdMunicipio").ToString))) Then
                        existe = False
                    Else
                        existe = True
                    End If

                    If existe Then
                        Cta = EntidadReglas.GetUno(Long.Parse(Fila.Item("Cuenta").ToString), Integer.Parse(Fila.Item("IdTipoImpuesto").ToString), Integer.Parse(Fila.Item("IdMunicipio").ToString))
                    Else
                        Cta = New Dominios.Entidades.Cuenta
                        Cta.Cuenta = Long.Parse(Fila.Item("Cuenta").ToString)
                        Cta.IdTipoImpuesto = Integer.Parse(Fila.Item("IdTipoImpuesto").ToString)
                        Cta.IdMunicipio = Integer.Parse(Fila.Item("IdMunicipio").ToString)
                    End If

                    ' NroDoc is parsed before the inner Try. An empty or non-numeric document
                    ' number aborts and rolls back the entire import, not only this row.
                    Cta.NroDoc = Long.Parse(Fila.Item("NroDoc").ToString)
                    Cta.Nombre = Fila.Item("Nombre").ToString
                    Cta.Calle = Fila.Item("Calle").ToString
                    Cta.NomCatastral = Fila.Item("NomCatastral").ToString
                    Cta.CP = Integer.Parse(Fila.Item("CP").ToString)
                    Cta.NombreLocalidad = Fila.Item("Localidad").ToString
                    Cta.Calle2 = Fila.Item("Calle2").ToString
                    ' An empty CP2 leaves the loaded or default value, unlike the Tasa import's
                    ' zero check.
                    If Not (String.IsNullOrEmpty(Fila.Item("CP2").ToString)) Then
                        Cta.CP2 = Integer.Parse(Fila.Item("CP2").ToString)
                    End If

                    Cta.Localidad2 = Fila.Item("Localidad2").ToString
                    ' Telefono is a numeric property, so text that IsNumeric rejects leaves it at
                    ' the value from GetUno, or the default for a new account. Telefono2 below is
                    ' stored as plain text without this check.
                    If (IsNumeric(Fila.Item("Telefono").ToString) AndAlso Not (String.IsNullOrEmpty(Fila.Item("Telefono").ToString))) Then
                        Cta.Telefono = Long.Parse(Fila.Item("Telefono").ToString)
                    End If
                    Cta.Telefono2 = Fila.Item("Telefono2").ToString
                    Cta.CorreoElectronico = Fila.Item("CorreoElectronico").ToString
                    Cta.Tipo = Fila.Item("Tipo").ToString
                    Cta.Observacion1 = Fila.Item("Observacion1").ToString
                    Cta.Observacion2 = Fila.Item("Observacion2").ToString

                    Cta.Vigente = True
                    Cta.FEntrega = Date.Today

                    ' A failed save is recorded on the row and in the message builder, and the
                    ' loop moves on to the next row.
                    Try
                        If existe = False Then
                            EntidadReglas.Inserta(Cta)
                        Else
                            EntidadReglas.Actualiza(Cta)
                        End If
                    Catch ex As Exception
                        Fila.RowError = ex.Message
                        sb.AppendLine(String.Format("ERROR - Linea: {0} - Id: {1} - Mensaje: {2}.", Fila.Table.Rows.IndexOf(Fila) + 1, Long.Parse(Fila.Item("Cuenta").ToString), ex.Message))
                    End Try
                End If
            Next


            da.CommitTransaction()

            Exit Sub
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try


    End Sub
#End Region
#Region "Metodos Publicos"
    ''' <summary>
    ''' Read-only query that opens the connection but begins no transaction. Closing still happens
    ''' in Finally.
    ''' </summary>
    Public Function ConsultarCuentas(ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Cta As Long, ByVal Titular As String) As DataTable
        Dim tabla As DataTable
        Try
            da.OpenConection()

            tabla = New Dominios.SqlServer.Cuentas(da).GetCuentas(IdTipoImpuesto, IdMunicipio, Cta, Titular)

        Catch ex As Exception
            Throw ex
        Finally
            da.CloseConection()
        End Try
        Return tabla
    End Function

    ''' <summary>
    ''' Letter query for accounts over a date range plus account, holder, sending and letter
    ''' filters, run inside a transaction that is committed before returning.
    ''' </summary>
    Public Function ConsultarCuentasCartas(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Titular As String, ByVal Envio As String, ByVal Carta As String) As DataTable
        Dim tabla As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()

            tabla = New Dominios.SqlServer.Cuentas(da).GetCuentasCartas(FechaDesde, FechaHasta, Cuenta, IdTipoImpuesto, IdMunicipio, Titular, Envio, Carta)

            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
        Return tabla
    End Function


    ''' <summary>
    ''' Same pattern as ConsultarCuentasCartas, calling the wrapper's generic-letter query instead.
    ''' </summary>
    Public Function ConsultarCuentasGenericasCartas(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Titular As String, ByVal Envio As String, ByVal Carta As String) As DataTable
        Dim tabla As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()

            tabla = New Dominios.SqlServer.Cuentas(da).GetCuentasGenericasCartas(FechaDesde, FechaHasta, Cuenta, IdTipoImpuesto, IdMunicipio, Titular, Envio, Carta)

            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
        Return tabla
    End Function


    ''' <summary>
    ''' Returns the highest NumeroAcuerdoExterno stored for the key, or 0 if none. MAX over no
    ''' matching rows still yields one row holding NULL. NULL becomes an empty string and keeps
    ''' Maximo at 0. The three key values are numeric and are formatted straight into the SQL text.
    ''' </summary>
    Public Function GetNumeroAcuerdoExternoMaximo(ByVal cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As Integer
        Dim Sql As New Text.StringBuilder("")
        Sql.Length = 0
        With Sql
            .Append("SELECT MAX(NumeroAcuerdoExterno) AS Maximo")
            .Append(" FROM Cuentas")
            .AppendFormat(" WHERE Cuenta = {0} AND IdTipoImpuesto = {1} AND IdMunicipio = {2} ", cuenta, IdTipoImpuesto, IdMunicipio)
        End With
        Dim tabla As DataTable = da.GetDataTable(Sql.ToString)
        Dim Maximo As Integer = 0
        If tabla.Rows.Count > 0 Then
            If Not String.IsNullOrEmpty(tabla.Rows(0).Item("Maximo").ToString) Then
                Maximo = Integer.Parse(tabla.Rows(0).Item("Maximo").ToString)
            End If
        End If
        Return Maximo
    End Function
    ''' <summary>
    ''' Changes NumeroAcuerdoExterno through its own procedure, since the general update procedure
    ''' does not take it. The caller manages the connection and transaction.
    ''' </summary>
    Public Sub ActualizarNumeroAcuerdoExterno(ByVal cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Valor As Integer)
        Try
            Dim SP As New Dominios.SqlServer.Cuentas(da)
            SP.ActualizarNumeroAcuerdoExterno(cuenta, IdTipoImpuesto, IdMunicipio, Valor)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Passes all filters to the Cuentas_GGestiones procedure and returns its table unchanged. The
    ''' caller must have the connection on da available.
    ''' </summary>
    Public Function GetGestionesCuentas(ByVal IdTipoImpuesto As Integer, _
                                        ByVal IdMunicipio As Integer, _
                                        ByVal Usuario As String, _
                                        ByVal Realizado As Date, ByVal idTipoDeNotificacion As Integer, ByVal FechaHasta As Date) As DataTable
        Try
            Return New Dominios.SqlServer.Cuentas(da).Cuentas_GGestiones(IdTipoImpuesto, _
                                                                                                            IdMunicipio, _
                                                                                                            Usuario, _
                                                                                                            Realizado, idTipoDeNotificacion, FechaHasta)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' COUNT always returns exactly one row, so Rows(0) is safe to read. For example, a count of 1
    ''' gives True and 0 gives False. Because it opens no connection, the import routines can call
    ''' it inside their transaction.
    ''' </summary>
    Public Function Existe(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As Boolean
        Dim sql As New Text.StringBuilder("")
        sql.Length = 0
        With sql
            .AppendLine("SELECT COUNT(Cuenta) AS Existe")
            .AppendLine("  FROM Cuentas")
            .AppendLine("   WHERE Cuenta = " & Cuenta)
            .AppendLine("  AND IdTipoImpuesto = " & IdTipoImpuesto)
            .AppendLine("  AND IdMunicipio = " & IdMunicipio)
        End With
        Dim cantidad As Integer = Integer.Parse(da.GetDataTable(sql.ToString).Rows(0).Item("Existe").ToString)
        Return cantidad > 0
    End Function


#End Region

End Class
