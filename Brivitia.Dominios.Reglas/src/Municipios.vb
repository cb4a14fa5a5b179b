' Business rules for municipalities. Writes run one call through EjecutaSP inside a transaction on
' the DataAccess in da, and reads turn rows from the SqlServer Municipios class into Municipio
' objects via CargarUno. Each municipality also carries a logo image. Insert and update store it
' with a separate GrabarLogo call in the same transaction, and reading rebuilds a Bitmap from the
' stored bytes. Several query helpers return raw DataTables and open and close the connection
' themselves. GetLogoMunicipio reads the logo alone with its own SQL text.
Imports System.Drawing
Imports System.IO
Imports System.Text

Public Class Municipios
    Inherits Brivitia.Reglas.Base

    Public Sub New()
        MyBase.New()
        Me.NombreEntidad = "Municipios"
        da = New Brivitia.Datos.DataAccess
    End Sub

    ''' <summary>
    ''' Shares the caller's DataAccess, so reads and writes join its connection and any open
    ''' transaction. The public constructor creates a new one instead.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As Brivitia.Datos.DataAccess)
        Me.NombreEntidad = "Municipios"
        da = accesoDatos
    End Sub

    ''' <summary>
    ''' Opens the connection, begins a transaction, runs EjecutaSP and commits. On failure it rolls
    ''' back and rethrows, and Finally closes the connection. Because GrabarLogo runs inside
    ''' EjecutaSP, a failed logo save also rolls back the row written just before it.
    ''' </summary>
    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()

            EjecutaSP(entidad, TipoSP.Insert)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()

            EjecutaSP(entidad, TipoSP.Delete)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()

            EjecutaSP(entidad, TipoSP.Update)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

#Region "GetAll"
    ''' <summary>
    ''' Neither GetAll nor Buscar opens the connection, unlike GetPorLocalidad and the other helpers
    ''' further down.
    ''' </summary>
    Public Overrides Function GetAll() As DataTable
        Dim db As New Brivitia.Dominios.SqlServer.Municipios(da)
        Return db.Municipios_GA()
    End Function

    ''' <summary>
    ''' Valor is converted with ToString, so a null Valor throws before the query runs.
    ''' </summary>
    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As DataTable
        Dim db As New Brivitia.Dominios.SqlServer.Municipios(da)

        Return db.Buscar(entidad.Columna, entidad.Valor.ToString())
    End Function

#End Region

#Region "Metodos Privados"
    ''' <summary>
    ''' The cast requires a Municipio, or InvalidCastException is thrown. Insert and update read
    ''' o.Localidad.IdLocalidad, so Localidad must be set for those two. Delete sends only
    ''' IdMunicipio.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As TipoSP)
        Dim o As Brivitia.Dominios.Entidades.Municipio
        o = CType(entidad, Brivitia.Dominios.Entidades.Municipio)

        Dim db As New Brivitia.Dominios.SqlServer.Municipios(da)

        Select Case tipo

            Case TipoSP.Insert
                db.Municipios_I(o.Localidad.IdLocalidad, o.IdMunicipio, o.CuitMunicipio, o.NombreIntendente, o.NombreContacto, o.MailContacto, o.TelefonoContacto, _
                                o.FechaVencimientoContrato, o.HabilitadoParaCuentas, o.HabilitadoParaFacturacion, o.FechaInicioContrato, o.Prorroga, o.PorcentajeFacturacion, o.PromedioFacturacion)
                ' The logo is saved in a second call after the row write, keyed by locality and
                ' municipality id, so it is only reached once the insert call has returned.
                db.GrabarLogo(o.Logo, o.Localidad.IdLocalidad, o.IdMunicipio)


            ' tipo.Update reaches the same TipoSP.Update value through the variable, so this
            ' branch matches updates just as the other cases match theirs.
            Case tipo.Update
                db.Municipios_U(o.Localidad.IdLocalidad, o.IdMunicipio, o.CuitMunicipio, o.NombreIntendente, o.NombreContacto, o.MailContacto, o.TelefonoContacto, _
                                o.FechaVencimientoContrato, o.HabilitadoParaCuentas, o.HabilitadoParaFacturacion, o.FechaInicioContrato, o.Prorroga, o.PorcentajeFacturacion, o.PromedioFacturacion)
                db.GrabarLogo(o.Logo, o.Localidad.IdLocalidad, o.IdMunicipio)

            Case TipoSP.Delete
                db.Municipios_D(o.IdMunicipio)


        End Select

    End Sub

    ''' <summary>
    ''' Four columns are required and throw when null: the id, the locality and the two Habilitado
    ''' flags. Every other column is skipped when null, because DBNull.ToString gives an empty
    ''' string, and the property then keeps its default.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Brivitia.Dominios.Entidades.Municipio, ByVal dr As DataRow)
        With o
            .IdMunicipio = Int32.Parse(dr(Entidades.Municipio.Columnas.IdMunicipio.ToString).ToString)
            ' Loads the full Localidad through a Localidades rules object sharing da, which adds
            ' one query per row mapped.
            .Localidad = New Brivitia.Reglas.Localidades(da).GetUna(Int32.Parse(dr(Entidades.Municipio.Columnas.IdLocalidad.ToString).ToString))

            If Not String.IsNullOrEmpty(dr(Entidades.Municipio.Columnas.CuitMunicipio.ToString).ToString) Then
                .CuitMunicipio = Long.Parse(dr(Entidades.Municipio.Columnas.CuitMunicipio.ToString).ToString)
            End If

            If Not String.IsNullOrEmpty(dr(Entidades.Municipio.Columnas.NombreIntendente.ToString).ToString) Then
                .NombreIntendente = dr(Entidades.Municipio.Columnas.NombreIntendente.ToString).ToString
            End If

            If Not String.IsNullOrEmpty(dr(Entidades.Municipio.Columnas.NombreContacto.ToString).ToString) Then
                .NombreContacto = dr(Entidades.Municipio.Columnas.NombreContacto.ToString).ToString
            End If

            If Not String.IsNullOrEmpty(dr(Entidades.Municipio.Columnas.MailContacto.ToString).ToString) Then
                .MailContacto = dr(Entidades.Municipio.Columnas.MailContacto.ToString).ToString
            End If

            If Not String.IsNullOrEmpty(dr(Entidades.Municipio.Columnas.TelefonoContacto.ToString).ToString) Then
                .TelefonoContacto = dr(Entidades.Municipio.Columnas.TelefonoContacto.ToString).ToString
            End If

            If Not String.IsNullOrEmpty(dr(Entidades.Municipio.Columnas.FechaVencimientoContrato.ToString).ToString) Then
                .FechaVencimientoContrato = Date.Parse(dr(Entidades.Municipio.Columnas.FechaVencimientoContrato.ToString).ToString)
            End If

            ' Boolean.Parse reads the text form of the stored flag. For example, a True value
            ' gives "True", which parses back to True.
            .HabilitadoParaCuentas = Boolean.Parse(dr(Entidades.Municipio.Columnas.HabilitadoParaCuentas.ToString).ToString)
            .HabilitadoParaFacturacion = Boolean.Parse(dr(Entidades.Municipio.Columnas.HabilitadoParaFacturacion.ToString).ToString)

            If Not String.IsNullOrEmpty(dr(Entidades.Municipio.Columnas.FechaInicioContrato.ToString).ToString) Then
                .FechaInicioContrato = Date.Parse(dr(Entidades.Municipio.Columnas.FechaInicioContrato.ToString).ToString)
            End If

            If Not String.IsNullOrEmpty(dr(Entidades.Municipio.Columnas.Prorroga.ToString).ToString) Then
                .Prorroga = Integer.Parse(dr(Entidades.Municipio.Columnas.Prorroga.ToString).ToString)
            End If

            If Not String.IsNullOrEmpty(dr(Entidades.Municipio.Columnas.PorcentajeFacturacion.ToString).ToString) Then
                .PorcentajeFacturacion = Decimal.Parse(dr(Entidades.Municipio.Columnas.PorcentajeFacturacion.ToString).ToString)
            End If

            If Not String.IsNullOrEmpty(dr(Entidades.Municipio.Columnas.PromedioFacturacion.ToString).ToString) Then
                .PromedioFacturacion = Decimal.Parse(dr(Entidades.Municipio.Columnas.PromedioFacturacion.ToString).ToString)
            End If

            ' A byte array's ToString is its type name and is never empty, so this test only skips
            ' a null Logo. A stored image becomes a Bitmap read from its bytes.
            If Not String.IsNullOrEmpty(dr("Logo").ToString) Then
                Dim file() As Byte = Nothing
                file = dr("Logo")
                ' The stream stays open for the Bitmap's lifetime, as GDI+ reads from it later.
                Dim m As New MemoryStream(file)
                .Logo = New Bitmap(m)
            End If

        End With
    End Sub

#End Region

#Region "GetUno y GetTodos"
    ''' <summary>
    ''' Produces one Municipio per row of GetAll, each with its own locality lookup and possibly a
    ''' Bitmap. An empty table gives an empty list.
    ''' </summary>
    Public Function GetTodos() As List(Of Brivitia.Dominios.Entidades.Municipio)
        Dim dt As DataTable = GetAll()
        Dim lista As New List(Of Brivitia.Dominios.Entidades.Municipio)
        Dim o As Brivitia.Dominios.Entidades.Municipio
        For Each dr As DataRow In dt.Rows
            o = New Brivitia.Dominios.Entidades.Municipio
            CargarUno(o, dr)
            lista.Add(o)
        Next
        Return lista
    End Function

    Public Function GetUno(ByVal idMunicipio As Int32) As Brivitia.Dominios.Entidades.Municipio
        Dim db As New Brivitia.Dominios.SqlServer.Municipios(da)
        Dim dt As DataTable = db.Municipios_G1(idMunicipio)
        Dim o As New Brivitia.Dominios.Entidades.Municipio

        ' Maps only the first row returned. When the id matches nothing it throws rather than
        ' returning an empty Municipio.
        If dt.Rows.Count > 0 Then
            CargarUno(o, dt.Rows(0))
        Else
            Throw New Exception("No existe el Municipio.")
        End If

        Return o
    End Function
#End Region

    ''' <summary>
    ''' This helper and the ones after it open the connection themselves and close it in Finally
    ''' once the result is computed. Their Catch blocks only rethrow.
    ''' </summary>
    Public Function GetPorLocalidad(ByVal Localidad As Integer) As DataTable
        Try
            da.OpenConection()
            Dim db As New Brivitia.Dominios.SqlServer.Municipios(da)

            Return db.Municipios_GPorLocalidad(Localidad)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    Public Function GetHabilitadosParaCuentas() As DataTable
        Try
            da.OpenConection()
            Dim db As New Brivitia.Dominios.SqlServer.Municipios(da)

            Return db.GetHabilitadosParaCuentas
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function
    Public Function GetHabilitadosParaFacturacion() As DataTable
        Try
            da.OpenConection()
            Dim db As New Brivitia.Dominios.SqlServer.Municipios(da)

            Return db.GetHabilitadosParaFacturacion
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' The municipality id and both period dates go straight to the data layer; the range is not
    ''' checked here.
    ''' </summary>
    Public Function GetMunicipiosPeriodos(ByVal IdMunicipio As Integer, ByVal PeriodoDesde As Date, ByVal PeriodoHasta As Date) As DataTable
        Try
            da.OpenConection()
            Dim db As New Brivitia.Dominios.SqlServer.Municipios(da)

            Return db.GetMunicipiosPeriodos(IdMunicipio, PeriodoDesde, PeriodoHasta)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Reads only the Logo column for one municipality. A missing row throws with a message meant
    ''' for the user, while a row whose Logo is null returns Nothing.
    ''' </summary>
    Public Function GetLogoMunicipio(ByVal IdMunicipio As Integer) As Image
        Dim strSQL As New StringBuilder
        Dim i As Image = Nothing

        With strSQL
            .AppendLine("SELECT Logo")
            .AppendLine("  FROM Municipios")
            ' IdMunicipio is an Integer, so the formatted text holds only its digits. For example,
            ' 12 gives WHERE IdMunicipio = 12.
            .AppendFormat(" WHERE IdMunicipio = {0}", IdMunicipio)
        End With

        ' Goes straight to da.GetDataTable with SQL text rather than through the SqlServer class,
        ' and opens no connection here.
        Dim dt As DataTable = da.GetDataTable(strSQL.ToString)

        If dt.Rows.Count > 0 Then

            ' Same null test as in CargarUno: DBNull gives an empty string, while a byte array
            ' never does.
            If Not String.IsNullOrEmpty(dt.Rows(0)("Logo").ToString) Then
                Dim file() As Byte = Nothing
                file = dt.Rows(0)("Logo")
                i = New Bitmap(New MemoryStream(file))
            End If

            Return i
        Else
            Throw New Exception(String.Format("ATENCION: NO existe el Logo el Municipio {0} y NO podrá continuar." & vbNewLine & vbNewLine & "Por favor contáctese con Sistemas.", IdMunicipio))
        End If

    End Function
End Class
