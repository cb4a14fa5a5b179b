' Maps court-type records between the SqlServer.TiposCancha data layer and TipoCancha entities.
' Insertar, Actualizar and Borrar only pick the operation. EjecutaSP opens `da`, runs the stored
' procedure inside a transaction, commits or rolls back, and closes `da` in Finally. Reads and the
' associated-courts check go straight to the data layer without opening or closing `da`, so they
' run on whatever connection state the caller has set up.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.SqlServer

Public Class TiposCancha
    Inherits Brivitia.Reglas.Base

#Region "Contructores"
    Public Sub New()
        MyBase.NombreEntidad = "TiposCancha"
        MyBase.da = new Datos.DataAccess()
    End Sub

    ''' <summary>
    ''' Lets a caller share its DataAccess, so reads join a connection that caller opened.
    ''' </summary>
    Public Sub New(accesoDatos As Datos.DataAccess)
        MyBase.NombreEntidad = "TiposCancha"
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
        Return New SqlServer.TiposCancha(da).Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function
    Public Overrides Function GetAll() As DataTable
        Return New SqlServer.TiposCancha(da).TiposCancha_GA
    End Function


    ''' <summary>
    ''' The cast comes before the Try, so a non-TipoCancha entity throws before any connection is
    ''' opened. Insert and Update send the id and the name, while Delete sends only the id.
    ''' </summary>
    Private Sub EjecutaSP(entidad As Brivitia.Entidades.Entidad, tipo As Brivitia.Reglas.Base.TipoSP)
        Dim o As Entidades.TipoCancha = DirectCast(entidad, Entidades.TipoCancha)
        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim sp As New SqlServer.TiposCancha(da)
            Select Case tipo
                Case TipoSP.Insert
                    sp.TiposCancha_I(o.idTipoCancha, o.NombreTipoCancha)
                Case TipoSP.Update
                    sp.TiposCancha_U(o.idTipoCancha, o.NombreTipoCancha)
                Case TipoSP.Delete
                    sp.TiposCancha_D(o.idTipoCancha)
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
    ''' Reads columns by the names in TipoCancha.Columnas. A null id gives empty text, so
    ''' Integer.Parse throws, while a null name becomes an empty string.
    ''' </summary>
    Private Sub CargarUna(ByVal o As Entidades.TipoCancha, ByVal dr As DataRow)
        With o
            .idTipoCancha = Integer.Parse(dr(Entidades.TipoCancha.Columnas.idTipoCancha.ToString).ToString)
            .NombreTipoCancha = (dr(Entidades.TipoCancha.Columnas.NombreTipoCancha.ToString).ToString)

        End With
    End Sub
#End Region

#Region "Metodos Empresa"
    ''' <summary>
    ''' Returns the data layer's answer unchanged, running on `da` as the caller left it.
    ''' </summary>
    Public Function TieneCanchasAsociadas(idTipoCancha As Integer) As Boolean
        Return New SqlServer.TiposCancha(da).TieneCanchasAsociadas(idTipoCancha)
    End Function
    ''' <summary>
    ''' One entity per row of GetAll, so an empty table yields an empty list.
    ''' </summary>
    Public Function GetTodos() As List(Of TipoCancha)
        Dim l As DataTable = GetAll()
        Dim c As TipoCancha
        Dim lista As New List(Of TipoCancha)

        For Each dr As DataRow In l.Rows
            c = New TipoCancha
            CargarUna(c, dr)
            lista.Add(c)
        Next
        Return lista
    End Function
   
    ''' <summary>
    ''' Throws when no court type matches, whereas Get1 returns the same query's raw table without
    ''' that check.
    ''' </summary>
    Public Function GetUna(idTipoCancha As Integer) As Entidades.TipoCancha

        Dim dt As DataTable = New SqlServer.TiposCancha(da).TiposCancha_G1(idTipoCancha)

        Dim o As New Entidades.TipoCancha
        If dt.Rows.Count > 0 Then
            Me.CargarUna(o, dt.Rows(0))
        Else
            Throw New Exception("No existe el Tipo de Cancha")
        End If

        Return o
    End Function

    Public Function Get1(TiposCancha As Integer) As DataTable
        Return New SqlServer.TiposCancha(da).TiposCancha_G1(TiposCancha)
    End Function
    Public Function GetPorNombre(NombreTipoCancha As String) As DataTable
        Return New SqlServer.TiposCancha(da).GetPorNombre(NombreTipoCancha)
    End Function

    ''' <summary>
    ''' Returns 0 when there is no row or "maximo" is empty, as with no court types stored.
    ''' Otherwise a "maximo" of 4 returns 4.
    ''' </summary>
    Public Function GetIdMaximo() As Integer

        Dim dt As DataTable = New SqlServer.TiposCancha(da).TipoCancha_GetIdMaximo()
        Dim idMax As Integer = 0
        If dt.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dt.Rows(0)("maximo").ToString) Then
            idMax = Int32.Parse(dt.Rows(0)("maximo").ToString)
        End If
        Return idMax
    End Function


#End Region

End Class
