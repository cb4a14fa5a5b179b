' Maps rate records between the SqlServer.Tarifas data layer and Tarifa entities. The public write
' methods only choose the operation. EjecutaSP itself opens `da`, begins a transaction, runs the
' stored procedure, commits or rolls back, and closes `da` in Finally. The read methods call the
' data layer directly without opening or closing `da`, so they depend on the connection state the
' caller sets up.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.SqlServer

Public Class Tarifas
    Inherits Brivitia.Reglas.Base

#Region "Contructores"
    Public Sub New()
        MyBase.NombreEntidad = "Tarifas"
        MyBase.da = new Datos.DataAccess()
    End Sub

    ''' <summary>
    ''' Lets a caller share its own DataAccess, so reads run on a connection that caller has already
    ''' opened.
    ''' </summary>
    Public Sub New(accesoDatos As Datos.DataAccess)
        MyBase.NombreEntidad = "Tarifas"
        MyBase.da = accesoDatos
    End Sub
#End Region

#Region "Metodos Generador"

    Public Overrides Sub Insertar(entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Insert)
    End Sub

    Public Overrides Sub Actualizar(entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Update)
    End Sub

    Public Overrides Sub Borrar(entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Delete)
    End Sub


    Public Overrides Function Buscar(entidad As Brivitia.Entidades.Buscar) As Data.DataTable
        Return New SqlServer.Tarifas(da).Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function
    Public Overrides Function GetAll() As DataTable
        Return New SqlServer.Tarifas(da).Tarifa_GA
    End Function


    ''' <summary>
    ''' The cast happens before the Try, so a wrong entity type throws before any connection is
    ''' opened. Insert and Update send the id, both hours, the court id and both amounts, while
    ''' Delete sends only the id.
    ''' </summary>
    Private Sub EjecutaSP(entidad As Brivitia.Entidades.Entidad, tipo As Brivitia.Reglas.Base.TipoSP)
        Dim o As Entidades.Tarifa = DirectCast(entidad, Entidades.Tarifa)
        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim sp As New SqlServer.Tarifas(da)
            Select Case tipo
                Case TipoSP.Insert
                    sp.Tarifa_I(o.idtarifa, o.horaDesde, o.horaHasta, o.idCancha, o.monto, o.MontoVisitante)
                Case TipoSP.Update
                    sp.Tarifa_U(o.idtarifa, o.horaDesde, o.horaHasta, o.idCancha, o.monto, o.MontoVisitante)
                Case TipoSP.Delete
                    sp.Tarifa_D(o.idtarifa)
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
    ''' Reads columns by position, so the result set must keep this order: 0 id, 1 start hour, 2 end
    ''' hour, 3 court id, 4 amount, 5 visitor amount, 6 court name. The hours stay as text, and the
    ''' amounts are parsed as Decimal with the current culture.
    ''' </summary>
    Private Sub CargarUna(ByVal o As Entidades.Tarifa, ByVal dr As DataRow)
        o.idCancha = Integer.Parse(dr(3).ToString)
        o.NombreCancha = dr(6).ToString
        o.horaDesde = dr(1).ToString
        o.horaHasta = dr(2).ToString
        o.idtarifa = Integer.Parse(dr(0).ToString)
        o.monto = Decimal.Parse(dr(4).ToString)
        o.MontoVisitante = Decimal.Parse(dr(5).ToString)
    End Sub
#End Region

#Region "Metodos Empresa"
    ''' <summary>
    ''' Builds one entity per row of GetAll, so an empty table gives an empty list.
    ''' </summary>
    Public Function GetTodos() As List(Of Tarifa)
        Dim l As DataTable = GetAll()
        Dim c As Tarifa
        Dim lista As New List(Of Tarifa)

        For Each dr As DataRow In l.Rows
            c = New Tarifa
            CargarUna(c, dr)
            lista.Add(c)
        Next
        Return lista
    End Function
   
    ''' <summary>
    ''' Throws when no rate matches the id, whereas Get1 runs the same query and returns the raw
    ''' table without that check.
    ''' </summary>
    Public Function GetUna(idTarifa As Integer) As Entidades.Tarifa

        Dim dt As DataTable = New SqlServer.Tarifas(da).Tarifa_G1(idTarifa)

        Dim o As New Entidades.Tarifa
        If dt.Rows.Count > 0 Then
            Me.CargarUna(o, dt.Rows(0))
        Else
            Throw New Exception("No existe la Tarifa")
        End If

        Return o
    End Function

    Public Function Get1(idTarifa As Integer) As DataTable
        Return New SqlServer.Tarifas(da).Tarifa_G1(idTarifa)
    End Function
    Public Function GetPorNombre(horaDesde As String) As DataTable
        Return New SqlServer.Tarifas(da).GetPorNombre(horaDesde)
    End Function

    ''' <summary>
    ''' Returns 0 when the query gives no row or an empty "maximo", as for an empty table. Otherwise
    ''' a "maximo" of 15 returns 15.
    ''' </summary>
    Public Function GetIdMaximo() As Integer

        Dim dt As DataTable = New SqlServer.Tarifas(da).Tarifa_GetIdMaximo()
        Dim idMax As Integer = 0
        If dt.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dt.Rows(0)("maximo").ToString) Then
            idMax = Int32.Parse(dt.Rows(0)("maximo").ToString)
        End If
        Return idMax
    End Function


    Public Function Tarifa_x_Cancha(idCancha As Integer) As DataTable
        Return New SqlServer.Tarifas(da).Tarifa_x_Cancha(idCancha)
    End Function
#End Region

End Class
