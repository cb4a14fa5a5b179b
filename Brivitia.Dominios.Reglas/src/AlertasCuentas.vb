' Business rules for alerts tied to a tax account. Each public method works through the SqlServer
' AlertasCuentas data layer on the DataAccess held in da. Writes open the connection and a
' transaction, then commit, or roll back and rethrow, and always close the connection in Finally.
' Insertar, Actualizar and Borrar all go through EjecutaSP, which picks the procedure by TipoSP.
' Reads return either raw DataTables or AlertaCuenta objects filled row by row by CargarUno.
' CargarUno also loads each alert's account and notification type through other rule classes that
' share the same da.
Imports System.Text
Imports Brivitia.Dominios.Entidades


Public Class AlertasCuentas
    Inherits Base

    ''' <summary>
    ''' The notification type (IdTipoNotificacion) of the alerts that a screen creates for an
    ''' account: a broken agreement leaves a receipt without agreement.
    ''' </summary>
    Public Enum TipoModulo
        ReciboSinAcuerdo = 12
    End Enum


#Region "Constructores"
    ''' <summary>
    ''' Builds its own DataAccess, so each call here opens and closes a connection of its own.
    ''' </summary>
    Public Sub New()
        Me.NombreEntidad = "AlertasCuentas"
        Me.da = New Brivitia.Datos.DataAccess
    End Sub

    ''' <summary>
    ''' Reuses the caller's DataAccess, so the work shares the caller's connection and any
    ''' transaction it has open. Related rule classes are built this way from inside CargarUno.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As Brivitia.Datos.DataAccess)
        Me.NombreEntidad = "AlertasCuentas"
        Me.da = accesoDatos
    End Sub
#End Region

#Region "CRUD"

#Region "Insert"
    ''' <summary>
    ''' Any exception from EjecutaSP rolls the transaction back before it is rethrown. The
    ''' connection is closed on both success and failure.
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
    ''' Creates an alert from plain values, with no entity object. The account is identified by the
    ''' three values Cuenta, IdTipoImpuesto and IdMunicipio. GetProximoId is read inside the same
    ''' transaction as the insert, so the two commit or roll back together.
    ''' </summary>
    Public Sub Crear(ByVal fechaAlerta As System.DateTime, ByVal motivoAlerta As String, ByVal desactivar As Boolean, ByVal Cuenta As Long, ByVal IdTipoImpuesto As Int32, ByVal IdMunicipio As Int32, ByVal prioridadAlta As Boolean, ByVal idTipoNotificacion As Integer)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim dominio As New Dominios.SqlServer.AlertasCuentas(da)
            Dim idAlerta = dominio.GetProximoId
            dominio.AlertasCuentas_I(idAlerta, fechaAlerta, motivoAlerta, desactivar, Cuenta, IdTipoImpuesto, IdMunicipio, prioridadAlta, idTipoNotificacion)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub
#End Region

#Region "Delete"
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
#End Region

#Region "Update"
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
#End Region

#Region "Buscar"
    ''' <summary>
    ''' Runs SELECT * FROM AlertasCuentas WHERE [column] LIKE '%value%' as plain SQL text. Single
    ''' quotes in the value are doubled so the value stays inside the literal. For example, Columna
    ''' MotivoAlerta and Valor can't give WHERE [MotivoAlerta] LIKE '%can''t%'.
    ''' </summary>
    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As System.Data.DataTable
        Dim builder As New StringBuilder("")
        With builder
            .Append(" SELECT ")
            .Append(" * ")
            .Append("FROM  ")
            .Append(Me.NombreEntidad)
            .Append("  WHERE ")
            .Append(NombreColumna(entidad.Columna))
            .Append(" LIKE '%")
            .Append(entidad.Valor.ToString.Replace("'", "''"))
            .Append("%'")
        End With
        Return da.GetDataTable(builder.ToString)
    End Function

    ''' <summary>
    ''' Wraps the name in brackets and doubles any closing bracket inside it, so a]b becomes [a]]b].
    ''' </summary>
    Private Shared Function NombreColumna(ByVal columna As String) As String
        Return "[" & columna.Replace("]", "]]") & "]"
    End Function
#End Region

#Region "GetAll"
    ''' <summary>
    ''' Opens no connection or transaction itself, so it runs in whatever state da is in when
    ''' called.
    ''' </summary>
    Public Overrides Function GetAll() As System.Data.DataTable
        Dim dominio As New Dominios.SqlServer.AlertasCuentas(Me.da)
        Return dominio.AlertasCuentas_GA
    End Function
    ''' <summary>
    ''' The flag is passed straight to the data layer. When the caller leaves it out, it is True.
    ''' </summary>
    Public Overloads Function GetAll(ByVal Cuenta As Int64, ByVal IdTipoImpuesto As Int32, ByVal IdMunicipio As Int32, Optional ByVal ocultarFuturasPromesasDePago As Boolean = True) As System.Data.DataTable
        Dim dominio As New Dominios.SqlServer.AlertasCuentas(Me.da)
        Return dominio.AlertasCuentas_GA(Cuenta, IdTipoImpuesto, IdMunicipio, ocultarFuturasPromesasDePago)
    End Function
#End Region

#End Region

#Region "Metodos Generador"


    ''' <summary>
    ''' Casts the base entity to AlertaCuenta; an entity of another type fails here and the calling
    ''' method rolls back. On insert, the new id is written back into the caller's object, so it can
    ''' be read after Insertar returns. Insert and update take the account key from oAlerta.Cuenta
    ''' and the type id from oAlerta.TipoNotificacion.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As Reglas.Base.TipoSP)
        Dim oAlerta As AlertaCuenta = entidad
        Dim dominio As New Dominios.SqlServer.AlertasCuentas(da)
        Select Case tipo
            Case Reglas.Base.TipoSP.Insert
                'Obtiene el proimo id
                oAlerta.IdAlerta = dominio.GetProximoId()
                dominio.AlertasCuentas_I(oAlerta.IdAlerta, oAlerta.FechaAlerta, oAlerta.MotivoAlerta, oAlerta.Desactivar, oAlerta.Cuenta.Cuenta, oAlerta.Cuenta.IdTipoImpuesto, oAlerta.Cuenta.IdMunicipio, oAlerta.PrioridadAlta, oAlerta.TipoNotificacion.IdTipoNotificacion)
            Case Reglas.Base.TipoSP.Update
                dominio.AlertasCuentas_U(oAlerta.IdAlerta, oAlerta.FechaAlerta, oAlerta.MotivoAlerta, oAlerta.Desactivar, oAlerta.Cuenta.Cuenta, oAlerta.Cuenta.IdTipoImpuesto, oAlerta.Cuenta.IdMunicipio, oAlerta.PrioridadAlta, oAlerta.TipoNotificacion.IdTipoNotificacion)
            Case Reglas.Base.TipoSP.Delete
                dominio.AlertasCuentas_D(oAlerta.IdAlerta)
        End Select
    End Sub

    ''' <summary>
    ''' IdAlerta is parsed without a check, so a row with an empty id throws. Every other column is
    ''' assigned only when its text is not empty; otherwise the property keeps the default of a new
    ''' AlertaCuenta.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Dominios.Entidades.AlertaCuenta, ByVal dr As System.Data.DataRow)
        With o
            .IdAlerta = Int32.Parse(dr(Dominios.Entidades.AlertaCuenta.Columnas.IdAlerta.ToString).ToString)
            If Not String.IsNullOrEmpty(dr(Dominios.Entidades.AlertaCuenta.Columnas.FechaAlerta.ToString).ToString) Then .FechaAlerta = System.DateTime.Parse(dr(Dominios.Entidades.AlertaCuenta.Columnas.FechaAlerta.ToString).ToString)
            If Not String.IsNullOrEmpty(dr(Dominios.Entidades.AlertaCuenta.Columnas.MotivoAlerta.ToString).ToString) Then .MotivoAlerta = dr(Dominios.Entidades.AlertaCuenta.Columnas.MotivoAlerta.ToString).ToString
            If Not String.IsNullOrEmpty(dr(Dominios.Entidades.AlertaCuenta.Columnas.Desactivar.ToString).ToString) Then .Desactivar = Boolean.Parse(dr(Dominios.Entidades.AlertaCuenta.Columnas.Desactivar.ToString).ToString)
            If Not String.IsNullOrEmpty(dr(Dominios.Entidades.AlertaCuenta.Columnas.Cuenta.ToString).ToString) Then
                ' The account's tax type and municipality are read using the Cuenta entity's
                ' column names. All three values together identify the account.
                .Cuenta = New Brivitia.Dominios.Reglas.Cuentas(Me.da).GetUno(Int64.Parse(dr(Dominios.Entidades.AlertaCuenta.Columnas.Cuenta.ToString).ToString), Int32.Parse(dr(Dominios.Entidades.Cuenta.Columnas.IdTipoImpuesto.ToString).ToString), Int32.Parse(dr(Dominios.Entidades.Cuenta.Columnas.IdMunicipio.ToString).ToString))
            Else
                ' An empty account column still leaves a blank Cuenta object rather than Nothing,
                ' so later reads of .Cuenta.Cuenta do not fail on a null.
                .Cuenta = New Dominios.Entidades.Cuenta
            End If
            If Not String.IsNullOrEmpty(dr(Dominios.Entidades.AlertaCuenta.Columnas.PrioridadAlta.ToString).ToString) Then .PrioridadAlta = Boolean.Parse(dr(Dominios.Entidades.AlertaCuenta.Columnas.PrioridadAlta.ToString).ToString)
            ' Each row triggers further lookups of account and notification type on the same
            ' DataAccess, so loading N rows makes up to 2N extra calls. The type's id comes under
            ' the name the SQL gives it, IdTipoNotificacion.
            If Not String.IsNullOrEmpty(dr("IdTipoNotificacion").ToString) Then .TipoNotificacion = New Brivitia.Dominios.Reglas.TiposNotificaciones(Me.da).GetUno(Int32.Parse(dr("IdTipoNotificacion").ToString))
        End With
    End Sub
    ''' <summary>
    ''' Loads every alert through GetAll and maps each row with CargarUno. An empty table gives an
    ''' empty list.
    ''' </summary>
    Public Function GetTodos() As List(Of Dominios.Entidades.AlertaCuenta)
        Dim lista As System.Data.DataTable = Me.GetAll
        Dim o As Dominios.Entidades.AlertaCuenta
        Dim objetos As New List(Of Dominios.Entidades.AlertaCuenta)
        For Each dr As System.Data.DataRow In lista.Rows
            o = New Dominios.Entidades.AlertaCuenta
            Me.CargarUno(o, dr)
            objetos.Add(o)
        Next
        Return objetos
    End Function
    ''' <summary>
    ''' A missing id raises an exception rather than returning an empty entity. Only the first row
    ''' is used if the query returns more than one.
    ''' </summary>
    Public Function GetUno(ByVal idAlerta As Int64) As Dominios.Entidades.AlertaCuenta
        Dim tabla As System.Data.DataTable = New Dominios.SqlServer.AlertasCuentas(Me.da).AlertasCuentas_G1(idAlerta)
        Dim o As New Dominios.Entidades.AlertaCuenta
        If tabla.Rows.Count > 0 Then
            CargarUno(o, tabla.Rows(0))
        Else
            Throw New Exception("No existe el Alerta.")
        End If
        Return o
    End Function
#End Region

#Region "Metodos Nuevos"

    ''' <summary>
    ''' Read-only, so it opens the connection without a transaction. Finally closes the connection
    ''' even after the list has been returned.
    ''' </summary>
    Public Function GetTodasLasActivasALaFecha(ByVal IdTipoImpuesto As Int32, ByVal IdMunicipio As Int32, ByVal fechaDesde As System.DateTime, ByVal fechaHasta As System.DateTime, ByVal idTipoNotificacion As Integer, ByVal TelefonoTenedor As String, ByVal Prioridad As String, ByVal Generica As Boolean) As List(Of Dominios.Entidades.AlertaCuenta)
        Try
            da.OpenConection()
            Dim dominio As New Dominios.SqlServer.AlertasCuentas(Me.da)
            Dim lista As System.Data.DataTable = dominio.AlertasCuentas_GActivas(IdTipoImpuesto, IdMunicipio, fechaDesde, fechaHasta, idTipoNotificacion, TelefonoTenedor, Prioridad, Generica)
            Dim o As Dominios.Entidades.AlertaCuenta
            Dim objetos As New List(Of Dominios.Entidades.AlertaCuenta)
            For Each dr As System.Data.DataRow In lista.Rows
                o = New Dominios.Entidades.AlertaCuenta
                Me.CargarUno(o, dr)
                objetos.Add(o)
            Next
            Return objetos

        Catch ex As Exception
            ' A bare Throw passes the exception on unchanged while Finally still closes the
            ' connection.
            Throw
        Finally
            da.CloseConection()
        End Try

    End Function

    ''' <summary>
    ''' Same pattern as GetTodasLasActivasALaFecha, filtered by the account's three-part key.
    ''' </summary>
    Public Function GetDeUnaCuenta(ByVal Cuenta As Int64, ByVal IdTipoImpuesto As Int32, ByVal IdMunicipio As Int32) As List(Of Dominios.Entidades.AlertaCuenta)
        Try
            da.OpenConection()
            Dim dominio As New Dominios.SqlServer.AlertasCuentas(Me.da)
            Dim lista As System.Data.DataTable = dominio.AlertasCuentas_GDeUnaCuenta(Cuenta, IdTipoImpuesto, IdMunicipio)
            Dim o As Dominios.Entidades.AlertaCuenta
            Dim objetos As New List(Of Dominios.Entidades.AlertaCuenta)
            For Each dr As System.Data.DataRow In lista.Rows
                o = New Dominios.Entidades.AlertaCuenta
                Me.CargarUno(o, dr)
                objetos.Add(o)
            Next
            Return objetos

        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try

    End Function


    ''' <summary>
    ''' Within one transaction, deactivates the account's active alerts that pass the test below.
    ''' Either every deactivation commits or none does.
    ''' </summary>
    Public Sub GetDeUnaCuentaActivaDesactivar(ByVal Cuenta As Int64, ByVal IdTipoImpuesto As Int32, ByVal IdMunicipio As Int32)
        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim dominio As New Dominios.SqlServer.AlertasCuentas(Me.da)
            Dim lista As System.Data.DataTable = dominio.AlertasCuentas_GDeUnaCuentaActivas(Cuenta, IdTipoImpuesto, IdMunicipio)
            For Each dr As System.Data.DataRow In lista.Rows
                ' Only alerts whose motivo has at least 12 characters and whose Desactivar is
                ' still False are changed. A motivo of 11 characters is left alone, and so is a
                ' row already marked True. Boolean.Parse throws on an empty Desactivar, which
                ' rolls back the whole batch.
                If dr("MotivoAlerta").ToString.Length >= 12 AndAlso Not Boolean.Parse(dr("Desactivar").ToString) Then
                    dominio.AlertasCuentas_UDesactivar(Int64.Parse(dr("IdAlerta").ToString))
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


#End Region

End Class
