' Wraps porteria records, sending every query to a SqlServer.Porterias object built around the
' shared DataAccess field da. Reads return raw DataTables, or entities filled by CargarUna.
' Insertar, Actualizar and Borrar all go through EjecutaSP, which opens the connection, begins a
' transaction and commits, and on failure rolls back, rethrows and closes.
Imports System.Text
Public Class Porterias : Inherits Base

#Region "Constructor"
#Region "Constructor"
    Public Sub New()
        MyBase.NombreEntidad = "Porterias"
        da = New Datos.DataAccess
    End Sub
    ''' <summary>
    ''' Me.New() runs first so NombreEntidad is set, and the DataAccess it creates is then replaced
    ''' by the caller's, so this instance works on the caller's connection.
    ''' </summary>
    Public Sub New(accesoDatos As Datos.DataAccess)
        Me.New()
        da = accesoDatos
    End Sub
#End Region
#End Region

#Region "Operaciones"
    Public Overrides Sub Insertar(entidad As Brivitia.SiCAP.Entidades.Entidad)
        EjecutaSP(entidad, Reglas.Base.TipoSP._I)
    End Sub
    Public Overrides Sub Actualizar(entidad As Brivitia.SiCAP.Entidades.Entidad)
        EjecutaSP(entidad, Reglas.Base.TipoSP._U)
    End Sub
    Public Overrides Sub Borrar(entidad As Entidades.Entidad)
        EjecutaSP(entidad, Reglas.Base.TipoSP._D)
    End Sub
    Public Overrides Function Buscar(entidad As Brivitia.SiCAP.Entidades.Buscar) As System.Data.DataTable
        Dim oDatos As New Brivitia.SiCAP.SqlServer.Porterias(da)
        ' Valor is turned into text before the call, so a Nothing value throws
        ' NullReferenceException here.
        Return oDatos.Buscar(entidad.Columna, entidad.Valor.ToString())
    End Function
    Public Overrides Function GetAll() As System.Data.DataTable
        Dim oDatos As New Brivitia.SiCAP.SqlServer.Porterias(da)
        Return oDatos.Porterias_GA()
    End Function

    Private Sub EjecutaSP(entidad As Brivitia.SiCAP.Entidades.Entidad, tipo As Base.TipoSP)
        ' The conversion runs before the Try, so an entity that is not a Porteria throws
        ' InvalidCastException before any connection is opened or transaction begun.
        Dim _obj As Brivitia.SiCAP.Entidades.Porteria = entidad

        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim oDatos As New Brivitia.SiCAP.SqlServer.Porterias(da)

            da.CommitTransaction()

        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub
    ''' <summary>
    ''' Columns are looked up by the text of the Columnas enum members, so the result set must use
    ''' exactly those names; a DBNull value becomes an empty string.
    ''' </summary>
    Private Sub CargarUna(o As Brivitia.SiCAP.Entidades.Porteria, dr As System.Data.DataRow)
        With o
            .IdPorteria = dr(Brivitia.SiCAP.Entidades.Porteria.Columnas.IdPorteria.ToString()).ToString()
            .NombrePorteria = dr(Brivitia.SiCAP.Entidades.Porteria.Columnas.NombrePorteria.ToString()).ToString()
        End With
    End Sub

#Region "GetUno"
    Public Function GetTodos() As List(Of Brivitia.SiCAP.Entidades.Porteria)
        Dim dt As System.Data.DataTable = GetAll()
        Dim Porterias As List(Of Brivitia.SiCAP.Entidades.Porteria) = New List(Of Brivitia.SiCAP.Entidades.Porteria)
        For Each dr As System.Data.DataRow In dt.Rows
            Dim o As Brivitia.SiCAP.Entidades.Porteria = New Brivitia.SiCAP.Entidades.Porteria
            CargarUna(o, dr)
            Porterias.Add(o)
        Next
        Return Porterias
    End Function
    Public Function GetUna(IdPorteria As String) As Brivitia.SiCAP.Entidades.Porteria
        Dim oDatos As New Brivitia.SiCAP.SqlServer.Porterias(da)
        Dim dt As System.Data.DataTable = oDatos.Porterias_G1(IdPorteria)
        Dim o As Brivitia.SiCAP.Entidades.Porteria = New Brivitia.SiCAP.Entidades.Porteria
        ' Only the first row is read, and an empty result throws instead of returning a blank
        ' Porteria.
        If dt.Rows.Count > 0 Then
            CargarUna(o, dt.Rows(0))
        Else
            Throw New Exception("No existe la Porteria.")
        End If
        Return o
    End Function
#End Region

#Region "Select"
    Public Function GetPorNombre(nombrePorteria As String) As System.Data.DataTable
        Dim oDatos As New Brivitia.SiCAP.SqlServer.Porterias(da)
        Return oDatos.GetPorNombre(nombrePorteria)
    End Function
    ''' <summary>
    ''' Same query as GetUna but returns the raw table, so an unknown id yields zero rows rather
    ''' than an exception.
    ''' </summary>
    Public Function Get1(idPorteria As String) As System.Data.DataTable
        Dim oDatos As New Brivitia.SiCAP.SqlServer.Porterias(da)
        Return oDatos.Porterias_G1(idPorteria)
    End Function
    Private Sub SelectFiltrado(ByRef stb As StringBuilder)
        With stb
            .Append("SELECT  ")
            .Append("P.IdPorteria, ")
            .Append("P.NombrePorteria, ")
        End With
    End Sub
#End Region

#End Region

End Class
