' Business rules for tax types: each public write override opens da, begins a transaction, and has
' EjecutaSP pick the insert, update or delete wrapper call, then commits or rolls back and closes.
' Reads either return a wrapper's DataTable as is or map rows into TipoImpuesto objects through
' CargarUno. GetTodos, GetTodosxTipo, GetUno and getDictionary all share that mapping.
' GetCodigoMaximo is the one method that builds its SQL text here.
Imports Brivitia.Dominios.SqlServer
Imports Brivitia.Dominios.Entidades

Public Class TiposImpuestos
    Inherits Base

#Region "Constructores"
    ''' <summary>
    ''' The parameterless constructor creates its own DataAccess for this object's connection and
    ''' transactions.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        NombreEntidad = "TiposImpuestos"
        da = New Brivitia.Datos.DataAccess
    End Sub

    ''' <summary>
    ''' Me.New sets NombreEntidad and a DataAccess, which is then replaced with the caller's, so
    ''' work runs on the caller's connection.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As Brivitia.Datos.DataAccess)
        Me.New()
        da = accesoDatos
    End Sub

#End Region

#Region "Metodos Publicos"

#Region "Overrides"

    ''' <summary>
    ''' EjecutaSP has no transaction handling, so these overrides supply it: open, begin, run,
    ''' commit, or roll back on any exception, then close in Finally.
    ''' </summary>
    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            EjecutaSP(entidad, TipoSP.Insertar)
            da.CommitTransaction()
        Catch exc As Exception
            ' Rolling back before rethrowing leaves no partial write while the caller still sees
            ' the failure.
            da.RollbakTransaction()
            Throw exc
        Finally
            da.CloseConection()
        End Try
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            EjecutaSP(entidad, TipoSP.Borrar)
            da.CommitTransaction()
        Catch exc As Exception
            da.RollbakTransaction()
            Throw exc
        Finally
            da.CloseConection()
        End Try
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            EjecutaSP(entidad, TipoSP.Actualizar)
            da.CommitTransaction()
        Catch exc As Exception
            da.RollbakTransaction()
            Throw exc
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' The column and the value converted to text go unchanged to the wrapper's Buscar; Valor must
    ''' not be Nothing.
    ''' </summary>
    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As System.Data.DataTable
        Dim spTiposImpuestos As New Dominios.SqlServer.TiposImpuestos(da)
        Dim dsTiposImpuestos As New DataSet
        Return spTiposImpuestos.Buscar(entidad.Columna, entidad.Valor.ToString)

    End Function

    Public Overrides Function GetAll() As DataTable
        Dim spTiposImpuestos As New Dominios.SqlServer.TiposImpuestos(da)
        Return spTiposImpuestos.TiposImpuestos_GA()
    End Function

    ''' <summary>
    ''' Tipo is passed unchanged to TiposImpuestos_GxTipo, which does the filtering.
    ''' </summary>
    Public Function GetxTipo(ByVal Tipo As String) As DataTable
        Dim spTiposImpuestos As New Dominios.SqlServer.TiposImpuestos(da)
        Return spTiposImpuestos.TiposImpuestos_GxTipo(Tipo)
    End Function

#End Region

#Region " Metodos Privados"
    ''' <summary>
    ''' The entity must be a TipoImpuesto or CType throws. Insert and update send the id, the name
    ''' and both flags, while delete sends only the id.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As TipoSP)
        Dim o As Dominios.Entidades.TipoImpuesto = CType(entidad, Dominios.Entidades.TipoImpuesto)
        Dim sp As Dominios.SqlServer.TiposImpuestos = New Dominios.SqlServer.TiposImpuestos(da)
        Select Case tipo
            Case TipoSP.Actualizar
                sp.TiposImpuestos_U(o.IdTipoImpuesto, o.NombreTipoImpuesto, o.EsGenerico, o.CartaGenerica)
            Case TipoSP.Borrar
                sp.TiposImpuestos_D(o.IdTipoImpuesto)
            Case TipoSP.Insertar
                sp.TiposImpuestos_I(o.IdTipoImpuesto, o.NombreTipoImpuesto, o.EsGenerico, o.CartaGenerica)
        End Select
    End Sub

    ''' <summary>
    ''' Columns are read by the text of TipoImpuesto.Columnas members. A null name is skipped.
    ''' EsGenerico and CartaGenerica must hold "True" or "False" text, since Boolean.Parse throws
    ''' FormatException on a null's empty string.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Dominios.Entidades.TipoImpuesto, ByVal dr As DataRow)
        With o
            .IdTipoImpuesto = Integer.Parse(dr(Dominios.Entidades.TipoImpuesto.Columnas.IdTipoImpuesto.ToString).ToString)
            If Not String.IsNullOrEmpty(dr(Dominios.Entidades.TipoImpuesto.Columnas.NombreTipoImpuesto.ToString).ToString) Then
                .NombreTipoImpuesto = dr(Dominios.Entidades.TipoImpuesto.Columnas.NombreTipoImpuesto.ToString).ToString
            End If
            .EsGenerico = Boolean.Parse(dr(Dominios.Entidades.TipoImpuesto.Columnas.EsGenerico.ToString).ToString)
            .CartaGenerica = Boolean.Parse(dr(Dominios.Entidades.TipoImpuesto.Columnas.CartaGenerica.ToString).ToString)
        End With
    End Sub
#End Region

#Region "Propietarios"

    ''' <summary>
    ''' Retorna todos los Tipos de Impuestos.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Public Function GetTodos() As List(Of Dominios.Entidades.TipoImpuesto)
        Dim dt As DataTable = GetAll()
        Dim o As Dominios.Entidades.TipoImpuesto
        Dim lista As New List(Of Dominios.Entidades.TipoImpuesto)
        For Each dr As DataRow In dt.Rows
            o = New Dominios.Entidades.TipoImpuesto
            Me.CargarUno(o, dr)
            lista.Add(o)
        Next
        Return lista
    End Function


    ''' <summary>
    ''' Applies the same CargarUno mapping as GetTodos, but to the GetxTipo result; no rows give an
    ''' empty list.
    ''' </summary>
    Public Function GetTodosxTipo(ByVal Tipo As String) As List(Of Dominios.Entidades.TipoImpuesto)
        Dim dt As DataTable = GetxTipo(Tipo)
        Dim o As Dominios.Entidades.TipoImpuesto
        Dim lista As New List(Of Dominios.Entidades.TipoImpuesto)
        For Each dr As DataRow In dt.Rows
            o = New Dominios.Entidades.TipoImpuesto
            Me.CargarUno(o, dr)
            lista.Add(o)
        Next
        Return lista
    End Function

    ''' <summary>
    ''' Retorna un Tipo de Impuesto.
    ''' </summary>
    ''' <param name="idTipoImpuesto"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Public Function GetUno(ByVal idTipoImpuesto As Integer) As Brivitia.Dominios.Entidades.TipoImpuesto
        Dim spTiposImpuestos As New Brivitia.Dominios.SqlServer.TiposImpuestos(da)
        Dim dt As DataTable = spTiposImpuestos.TiposImpuestos_G1(idTipoImpuesto)
        Dim o As New Dominios.Entidades.TipoImpuesto
        ' Only the first row is mapped; when none is found an exception is thrown instead of
        ' returning an empty object.
        If dt.Rows.Count > 0 Then
            CargarUno(o, dt.Rows(0))
        Else
            Throw New Exception("No existe el Tipo de Notificación.")
        End If
        Return o
    End Function

    Public Function getDictionary() As Dictionary(Of Integer, String)
        Dim dt As DataTable = GetAll()
        Dim d As Dictionary(Of Integer, String) = Nothing
        Dim o As Dominios.Entidades.TipoImpuesto
        ' Returns Nothing, not an empty dictionary, when there are no rows. A repeated
        ' IdTipoImpuesto makes Add throw ArgumentException.
        If dt.Rows.Count > 0 Then
            d = New Dictionary(Of Integer, String)
            For Each dr As DataRow In dt.Rows
                o = New Dominios.Entidades.TipoImpuesto
                Me.CargarUno(o, dr)
                d.Add(o.IdTipoImpuesto, o.NombreTipoImpuesto)
            Next
        End If
        Return d
    End Function

    ''' <summary>
    ''' The wrapper's table is returned without mapping to TipoImpuesto objects.
    ''' </summary>
    Public Function GetCartaGenerica() As DataTable
        Dim spTiposImpuestos As New Dominios.SqlServer.TiposImpuestos(da)
        Return spTiposImpuestos.TiposImpuestos_GCartaGenerica()
    End Function

    Public Function GetCodigoMaximo() As Integer
        ' The query runs on da directly. MAX yields one NULL row on an empty table, which becomes
        ' 0 here, and ids 1, 2, 9 give 9.
        Dim Sql As System.Text.StringBuilder = New System.Text.StringBuilder("")
        Dim dt As DataTable
        Sql.Length = 0
        With Sql
            .Append("select ")
            .Append(" max(IdTipoImpuesto) as maximo ")
            .Append(" from TiposImpuestos")
            dt = da.GetDataTable(Sql.ToString())
        End With
        Dim _maximo As Integer = 0
        If dt.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dt.Rows(0)("maximo").ToString) Then
            _maximo = Integer.Parse(dt.Rows(0)("maximo").ToString)
        End If

        Return _maximo
    End Function

#End Region

#End Region
End Class
