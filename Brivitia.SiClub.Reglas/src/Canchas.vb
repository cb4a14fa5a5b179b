' Business rules for courts: each call creates a Brivitia.SiClub.SqlServer.Canchas over the da
' object and either returns its DataTable directly or maps its rows into Cancha entities through
' CargarUna. Insertar, Actualizar and Borrar all go through EjecutaSP, which wraps exactly one
' stored-procedure call in an opened connection and a transaction. The read methods pass da
' straight to the SQL layer and do not open or close the connection here.
Imports Brivitia.Datos
Imports Brivitia.Entidades
Imports Brivitia.Reglas
Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.SqlServer

Public Class Canchas
    Inherits Brivitia.Reglas.Base

    Public Sub New()
        Me.NombreEntidad = "Canchas"
        da = New Datos.DataAccess
    End Sub

    ''' <summary>
    ''' Uses the caller's DataAccess instead of creating one, so this rules object works through the
    ''' caller's own data access object.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As Datos.DataAccess)
        Me.NombreEntidad = "Canchas"
        da = accesoDatos
    End Sub

    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, Base.TipoSP._Insert)
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, Base.TipoSP._Update)
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, Base.TipoSP._Delete)
    End Sub

    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As System.Data.DataTable
        Return New Brivitia.SiClub.SqlServer.Canchas(da).Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function

    Public Overrides Function GetAll() As System.Data.DataTable
        Return New Brivitia.SiClub.SqlServer.Canchas(da).Cancha_GA(False)
    End Function
    ''' <summary>
    ''' GetAll and this method differ only in the flag passed to Cancha_GA: False there and True
    ''' here.
    ''' </summary>
    Public Function GetAllHabilitadas() As DataTable
        Return New Brivitia.SiClub.SqlServer.Canchas(da).Cancha_GA(True)
    End Function
    Public Function GetAllHabilitadasXTipo(ByVal tipo As Integer) As DataTable
        Return New Brivitia.SiClub.SqlServer.Canchas(da).CanchaXTipo(tipo)
    End Function

    ''' <summary>
    ''' The cast of entidad to Cancha happens before the Try, so an entity of another type throws
    ''' InvalidCastException before any connection is opened. Inside the Try, the connection is
    ''' opened, a transaction is begun, one SP wrapper is chosen by tipo, and the transaction is
    ''' committed. Any exception rolls the transaction back and is rethrown, and the Finally closes
    ''' the connection in every case. A tipo outside the three cases calls nothing and commits an
    ''' empty transaction.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As Brivitia.Reglas.Base.TipoSP)
        Dim o As Brivitia.SiClub.Entidades.Cancha
        o = entidad

        Try
            da.OpenConection()
            da.BeginTransaction()

            With New Brivitia.SiClub.SqlServer.Canchas(da)
                Select Case tipo

                    Case Base.TipoSP._Insert

                        .Cancha_I(o.idCancha, o.NombreCancha, o.capacidad, o.habilitada, o.idTipoCancha, o.horausoDesde, o.horausoHasta)

                    Case Base.TipoSP._Update

                        .Cancha_U(o.idCancha, o.NombreCancha, o.capacidad, o.habilitada, o.idTipoCancha, o.horausoDesde, o.horausoHasta)

                    Case Base.TipoSP._Delete

                        .Cancha_D(o.idCancha)
                End Select
            End With

            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Every column is turned into a string with ToString before it is parsed. A DBNull in
    ''' idCancha, capacidad, idTipoCancha or habilitada therefore becomes an empty string, and Parse
    ''' throws FormatException. Null text columns simply become empty strings. Boolean.Parse accepts
    ''' the "True"/"False" text that a Boolean value's ToString produces.
    ''' </summary>
    Private Sub CargarUna(ByVal o As Brivitia.SiClub.Entidades.Cancha, ByVal dr As System.Data.DataRow)
        With o
            o.idCancha = System.Int32.Parse(dr(Cancha.Columnas.idCancha.ToString).ToString)
            .NombreCancha = dr(Cancha.Columnas.NombreCancha.ToString).ToString
            .capacidad = System.Int32.Parse(dr(Cancha.Columnas.capacidad.ToString).ToString)
            .habilitada = System.Boolean.Parse(dr(Cancha.Columnas.habilitada.ToString).ToString)
            .idTipoCancha = System.Int32.Parse(dr(Cancha.Columnas.idTipoCancha.ToString).ToString)
            .NombreTipoCancha = dr(Cancha.Columnas.NombreTipoCancha.ToString).ToString
            .horausoDesde = dr(Cancha.Columnas.horausoDesde.ToString).ToString
            .horausoHasta = dr(Cancha.Columnas.horausoHasta.ToString).ToString
        End With
    End Sub

    Public Function GetTodos() As Generic.List(Of Brivitia.SiClub.Entidades.Cancha)
        Dim dt As System.Data.DataTable
        Dim o As Brivitia.SiClub.Entidades.Cancha

        dt = Me.GetAll
        Dim res As New Generic.List(Of Brivitia.SiClub.Entidades.Cancha)

        For Each dr As System.Data.DataRow In dt.Rows
            o = New Brivitia.SiClub.Entidades.Cancha
            Me.CargarUna(o, dr)
            res.Add(o)
        Next dr
        Return res
    End Function

    ''' <summary>
    ''' Throws a plain Exception when no row comes back, and maps only the first row if there are
    ''' several. Get1 returns the same query's raw table and does not throw when it is empty.
    ''' </summary>
    Public Function GetUna(ByVal idCancha As Integer) As Brivitia.SiClub.Entidades.Cancha
        Dim dt As DataTable
        dt = New Brivitia.SiClub.SqlServer.Canchas(da).Cancha_G1(idCancha)
        Dim c As New Brivitia.SiClub.Entidades.Cancha
        If dt.Rows.Count > 0 Then
            Me.CargarUna(c, dt.Rows(0))
        Else
            Throw New Exception("No existe la Cancha")
        End If
        Return c
    End Function

    Public Function Get1(ByVal idCancha As Integer) As DataTable
        Return New Brivitia.SiClub.SqlServer.Canchas(da).Cancha_G1(idCancha)
    End Function

    Public Function GetPorNombre(ByVal NombreCancha As String) As Data.DataTable
        Return New Brivitia.SiClub.SqlServer.Canchas(da).GetPorNombre(NombreCancha)
    End Function
    ''' <summary>
    ''' Returns 0 when the result has no rows or when "maximo" is null, because DBNull.ToString
    ''' gives an empty string. For example, an empty table gives 0, and maximo = 12 gives 12.
    ''' </summary>
    Public Function GetIdMaximo() As Integer
        Dim max As Integer
        max = 0

        Dim dt As Data.DataTable
        dt = New Brivitia.SiClub.SqlServer.Canchas(da).Cancha_GetIdMaximo()

        If dt.Rows.Count > 0 Then
            If Not String.IsNullOrEmpty(dt.Rows(0)("maximo").ToString) Then
                max = Integer.Parse(dt.Rows(0)("maximo").ToString)
            End If
        End If

        Return max
    End Function

    Public Function TieneTurnosAsociados(ByVal idCancha As Int32) As Boolean
        Return New Brivitia.SiClub.SqlServer.Canchas(da).TieneTurnosAsociados(idCancha)
    End Function
    Public Function GetRangoHorario(ByVal idCancha As Integer) As String
        Return New Brivitia.SiClub.SqlServer.Canchas(da).GetRangoHorario(idCancha)
    End Function
End Class
