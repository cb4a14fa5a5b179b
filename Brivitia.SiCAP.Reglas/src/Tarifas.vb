' Business rules for rates, where each Tarifa ties a start and end hour and a court to a regular
' amount and a visitor amount. Writes go through EjecutaSP in one transaction on the DataAccess.
' Reads call the SqlServer Tarifas data class directly. CargarUna maps rows to entities by column
' position, and GetTodos and GetUna rely on that mapping, so the order of the data class's result
' columns is part of the contract.
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Datos
Imports Brivitia.Datos
Imports Brivitia.SiCAP.SqlServer

Public Class Tarifas
    Inherits Base
#Region "Constructor"

    Public Sub New()
        NombreEntidad = "Tarifas"
        da = New DataAccess

    End Sub

    Public Sub New(accesoDatos As DataAccess)
        Me.New()
        da = accesoDatos
    End Sub

#End Region

#Region "Abstractos N2"
    Public Overrides Sub Insertar(entidad As Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._I)
    End Sub

    Public Overrides Sub Actualizar(entidad As Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._U)
    End Sub

    Public Overrides Sub Borrar(entidad As Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._D)
    End Sub


    Public Overrides Function Buscar(entidad As Entidades.Buscar) As DataTable
        Dim dt As DataTable
        Dim daIns As New Brivitia.SiCAP.SqlServer.Tarifas(da)
        dt = daIns.Buscar(entidad.Columna, entidad.Valor.ToString)
        Return dt
    End Function

    Public Overrides Function GetAll() As DataTable
        Dim dt As DataTable
        Dim daIns As New Brivitia.SiCAP.SqlServer.Tarifas(da)
        dt = daIns.Tarifa_GA()
        Return dt
    End Function

#End Region

#Region "Aplicar SP"
    ''' <summary>
    ''' Casts to Tarifa before the connection opens. Delete needs only idtarifa, while insert and
    ''' update send all six values. Any error rolls back the transaction and is rethrown, and
    ''' Finally closes the connection.
    ''' </summary>
    Private Sub EjecutaSP(entidad As Entidades.Entidad, tipo As TipoSP)

        Dim esimp As Tarifa = DirectCast(entidad, Tarifa)


        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim daIns As New Brivitia.SiCAP.SqlServer.Tarifas(da)
            Select Case tipo
                Case TipoSP._I
                    daIns.Tarifa_I(esimp.idtarifa, esimp.horaDesde, esimp.horaHasta, esimp.idCancha, esimp.monto, esimp.MontoVisitante)
                Case TipoSP._U
                    daIns.Tarifa_U(esimp.idtarifa, esimp.horaDesde, esimp.horaHasta, esimp.idCancha, esimp.monto, esimp.MontoVisitante)
                Case TipoSP._D
                    daIns.Tarifa_D(esimp.idtarifa)
            End Select
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub
#End Region

#Region "Metodos Generador"
    ''' <summary>
    ''' Reads columns by index, not by name: 0 is the id, 1 the start hour, 2 the end hour, 3 the
    ''' court id, 4 the amount, 5 the visitor amount and 6 the court name. A result with fewer than
    ''' seven columns throws, and a reordered one fills the wrong fields or fails to parse.
    ''' </summary>
    Private Sub CargarUna(ByVal o As Tarifa, ByVal dr As DataRow)
        o.idCancha = Integer.Parse(dr(3).ToString)
        o.NombreCancha = dr(6).ToString
        o.horaDesde = dr(1).ToString
        o.horaHasta = dr(2).ToString
        o.idtarifa = Integer.Parse(dr(0).ToString)
        o.monto = Decimal.Parse(dr(4).ToString)
        o.MontoVisitante = Decimal.Parse(dr(5).ToString)
    End Sub

    Public Function GetTodos() As List(Of Tarifa)
        Dim dt As DataTable = GetAll()
        Dim o As Tarifa
        Dim lista As New List(Of Tarifa)

        For Each dr As DataRow In dt.Rows

            o = New Tarifa()
            CargarUna(o, dr)

            lista.Add(o)
        Next

        Return lista
    End Function

    ' Esta funcion Devuelve una entidad Tarifa, cargada con el contenido de una fila de la tabla Tarifas(Configuraciones)...
    Public Function GetUna(ByVal idTarifa As Integer) As Tarifa
        Dim dt As DataTable
        Dim daIns As New Brivitia.SiCAP.SqlServer.Tarifas(da)
        dt = daIns.Tarifa_G1(idTarifa)
        Dim o As New Tarifa

        ' Throws when no row matches the id; with several rows, only the first is loaded.
        If dt.Rows.Count > 0 Then
            CargarUna(o, dt.Rows(0))
        Else
            Throw New Exception("No existe la Tarifa")
        End If

        Return o
    End Function

    ' Esta funcion Devuelve un DataTable respecto de una Tarifa (Configuraciones)...
    Public Function Get1(ByVal idTarifa As Integer) As DataTable
        Dim daIns As New Brivitia.SiCAP.SqlServer.Tarifas(da)

        Return daIns.Tarifa_G1(idTarifa)
    End Function

    ' Esta funcion Devuelve un DataTable respecto de una Tarifa (Configuraciones)...
    Public Function GetPorNombre(ByVal horaDesde As String) As DataTable
        ' The value passed to GetPorNombre is the start hour text, not a name.
        Dim daIns As New Brivitia.SiCAP.SqlServer.Tarifas(da)

        Return daIns.GetPorNombre(horaDesde)
    End Function

#End Region

#Region "Codigo Reserva"

    ''' <summary>
    ''' Returns 0 when no row comes back or maximo is empty, as a database null becomes after
    ''' ToString; otherwise it returns the parsed maximum, which throws if it is not an integer.
    ''' </summary>
    Public Function GetIdMaximo() As Integer
        Dim daInm As New Brivitia.SiCAP.SqlServer.Tarifas(da)
        Dim dt As DataTable
        Dim cant As Integer = 0

        dt = daInm.Tarifa_GetIdMaximo()

        If dt.Rows.Count > 0 Then
            If Not String.IsNullOrEmpty(dt.Rows(0)("maximo").ToString) Then
                cant = Integer.Parse(dt.Rows(0)("maximo").ToString)
            End If
        End If

        Return cant
    End Function
#End Region

#Region "Tarifas por Cancha"
    ''' <summary>
    ''' Returns the rates for one court as the data class gives them; no connection or transaction
    ''' is opened here.
    ''' </summary>
    Public Function Tarifa_x_Cancha(ByVal idCancha As Integer) As DataTable

        Dim daIns As New Brivitia.SiCAP.SqlServer.Tarifas(da)

        Return daIns.Tarifa_x_Cancha(idCancha)

    End Function
#End Region

End Class
