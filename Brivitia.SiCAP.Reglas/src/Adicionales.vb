Imports System.Text
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Reglas.Base

''' <summary>
''' Esta clase se encarga de realizar todas las operaciones que puede hacerse con Adicionales la tabla AdicionalesLiquidacion.
''' </summary>
''' <remarks>Ninguna otra clase debe modificar esta tabla</remarks>
Public Class Adicionales
    Inherits Base

#Region "Constructores"
    ''' <summary>
    ''' Sets the entity name that the Base class works with and creates a DataAccess of its own, so
    ''' an instance built this way manages its own connection.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        NombreEntidad = "Adicionales"
        da = New Datos.DataAccess
    End Sub

    ''' <summary>
    ''' Runs the default constructor first, so NombreEntidad is still set, then replaces the
    ''' DataAccess it created with the one passed in. Several rule classes can then share one
    ''' connection and transaction.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As Datos.DataAccess)
        Me.New
        da = accesoDatos
    End Sub
#End Region

#Region "Metodos obligatorios"
    ''' <summary>
    ''' The cast runs before the Try block, so a non-Adicional entity throws InvalidCastException
    ''' before any connection is opened. Any failure inside the insert rolls the transaction back
    ''' and is rethrown. The connection is closed in Finally whether the insert succeeds or fails.
    ''' </summary>
    Public Overrides Sub Insertar(ByVal entidad As Entidades.Entidad)
        Dim adic As Adicional = DirectCast(entidad, Adicional)

        Try
            da.OpenConection()
            da.BeginTransaction()

            Inserta(adic)

            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try

    End Sub

    ''' <summary>
    ''' Opens, commits and closes nothing itself. Connection and transaction handling on da is left
    ''' to the caller, unlike Insertar.
    ''' </summary>
    Public Sub Inserta(ByVal adic As Adicional)
        EjecutaSP(adic, TipoSP._I)
    End Sub

    ''' <summary>
    ''' The update and the possible rewrite of InmueblesAdicionales amounts both run inside this one
    ''' transaction, so a failure in either rolls back both.
    ''' </summary>
    Public Overrides Sub Actualizar(ByVal entidad As Entidades.Entidad)
        Dim adic As Adicional = DirectCast(entidad, Adicional)

        Try
            da.OpenConection()
            da.BeginTransaction()

            Actualiza(adic)

            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try

    End Sub

    ''' <summary>
    ''' Like Inserta, this runs on da without managing the connection or transaction, so it can be
    ''' part of a larger unit of work.
    ''' </summary>
    Public Sub Actualiza(ByVal adic As Adicional)
        EjecutaSP(adic, TipoSP._U)
    End Sub

    ''' <summary>
    ''' Calls EjecutaSP directly instead of Borra, with the same effect, wrapped in its own
    ''' transaction.
    ''' </summary>
    Public Overrides Sub Borrar(ByVal entidad As Entidades.Entidad)
        Dim adic As Adicional = DirectCast(entidad, Adicional)

        Try
            da.OpenConection()
            da.BeginTransaction()

            EjecutaSP(adic, TipoSP._D)

            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try

    End Sub

    Public Sub Borra(ByVal adic As Adicional)
        EjecutaSP(adic, TipoSP._D)
    End Sub

    ''' <summary>
    ''' Valor is converted to text before the call, so a Nothing Valor throws NullReferenceException
    ''' here.
    ''' </summary>
    Public Overrides Function Buscar(ByVal entidad As Entidades.Buscar) As System.Data.DataTable
        Return New SqlServer.Adicionales(da).Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function

    Public Overrides Function GetAll() As System.Data.DataTable
        Return New SqlServer.Adicionales(da).Adicionales_GA
    End Function
#End Region

#Region "Métodos Públicos"
    ''' <summary>
    ''' Picks the stored-procedure wrapper by TipoSP. An insert sends eight fields, an update also
    ''' sends CuotaActual, and a delete sends only IdAdicional. Any other TipoSP value does nothing.
    ''' </summary>
    Private Sub EjecutaSP(ByVal adic As Adicional, ByVal tipo As TipoSP)
        Dim _SqlAdicionales As New SqlServer.Adicionales(da)

        Select Case tipo
            Case TipoSP._I
                _SqlAdicionales.Adicionales_I(adic.IdAdicional, _
                                              adic.NombreAdicional, _
                                              adic.Monto, _
                                              adic.Activo, _
                                              adic.ImprimeVoucher, _
                                              adic.CantidadMeses, _
                                              adic.ModificaImporte, _
                                              adic.CantidadCuotas)

            Case TipoSP._U
                _SqlAdicionales.Adicionales_U(adic.IdAdicional, _
                                              adic.NombreAdicional, _
                                              adic.Monto, _
                                              adic.Activo, _
                                              adic.ImprimeVoucher, _
                                              adic.CantidadMeses, _
                                              adic.ModificaImporte, _
                                              adic.CantidadCuotas, _
                                              adic.CuotaActual)

                ' Si el adicional no permite modificar el importe, actualiza los adicionales existentes por el nuevo importe
                If adic.ModificaImporte = False Then
                    ' Runs only after the definition itself has been updated, passing the same
                    ' IdAdicional and the new Monto.
                    Dim _InmueblesAdicionales As New SqlServer.InmueblesAdicionales(da)

                    _InmueblesAdicionales.InmueblesAdicionales_UPorAdicional(adic.IdAdicional, adic.Monto)
                End If

            Case TipoSP._D
                _SqlAdicionales.Adicionales_D(adic.IdAdicional)

        End Select
    End Sub

    ''' <summary>
    ''' Every column is read through ToString, so a database NULL becomes an empty string.
    ''' CantidadMeses and CantidadCuotas are checked for this and keep their previous values when
    ''' empty. The other columns throw FormatException on NULL. CuotaActual is read only when
    ''' CantidadCuotas has a value.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Adicional, ByVal dr As System.Data.DataRow)
        With o
            .IdAdicional = Integer.Parse(dr("IdAdicional").ToString)
            .NombreAdicional = dr("NombreAdicional").ToString
            .Monto = Decimal.Parse(dr("Monto").ToString)
            .Activo = Boolean.Parse(dr("Activo").ToString)
            .ImprimeVoucher = Boolean.Parse(dr("ImprimeVoucher").ToString)
            If Not String.IsNullOrEmpty(dr("CantidadMeses").ToString) Then
                .CantidadMeses = Integer.Parse(dr("CantidadMeses").ToString)
            End If
            .ModificaImporte = Boolean.Parse(dr("ModificaImporte").ToString)

            If Not String.IsNullOrEmpty(dr("CantidadCuotas").ToString) Then
                .CantidadCuotas = Integer.Parse(dr("CantidadCuotas").ToString)
                .CuotaActual = Integer.Parse(dr("CuotaActual").ToString)
            End If
        End With
    End Sub

    ''' <summary>
    ''' MAX returns NULL on an empty table, which reads as an empty string, so the result is 0 in
    ''' that case. With ids 1, 5 and 7 stored it returns 7. The query goes through DataServer rather
    ''' than da.
    ''' </summary>
    Public Function GetCodigoMaximo() As Long
        Dim sql As New StringBuilder("")
        sql.Length = 0

        sql.Append("SELECT MAX(IdAdicional) as maximo FROM AdicionalesLiquidacion")

        Dim dt As System.Data.DataTable = DataServer.GetDataTable(sql.ToString)

        Dim IdMaximo As Long = 0

        If dt.Rows.Count > 0 Then
            If Not String.IsNullOrEmpty(dt.Rows(0)("maximo").ToString) Then
                If IsNumeric(dt.Rows(0)("maximo").ToString) Then
                    IdMaximo = Long.Parse(dt.Rows(0)("maximo").ToString)
                End If
            End If
        End If

        Return IdMaximo

    End Function

    ''' <summary>
    ''' Always returns a new Adicional. When no row matches, the object is returned unpopulated
    ''' instead of Nothing, so callers cannot detect "not found" by checking for Nothing.
    ''' </summary>
    Public Function GetUno(ByVal idAdicional As Integer) As Adicional
        Dim dt As System.Data.DataTable = New SqlServer.Adicionales(da).Adicionales_G1(idAdicional)

        Dim adic As New Adicional

        If dt.Rows.Count > 0 Then
            CargarUno(adic, dt.Rows(0))
        End If

        Return adic
    End Function

    ''' <summary>
    ''' Delegates straight to the SqlServer wrapper on the same da.
    ''' </summary>
    Public Function GetAdicionalesModificaImporte() As System.Data.DataTable
        Return New SqlServer.Adicionales(da).AdicionalesModificaImporte
    End Function

#End Region

End Class
