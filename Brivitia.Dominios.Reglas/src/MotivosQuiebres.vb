' Manages MotivoQuiebre records. Inserts, updates and deletes run inside a transaction, and reads
' come back as DataTables or as mapped objects. Each write method opens the connection, begins a
' transaction, dispatches through EjecutaSP to the matching Dominios.SqlServer.MotivosQuiebres
' procedure and commits. On any exception it rolls back before rethrowing. The Custom region
' builds lists, single objects and an id-to-name dictionary by running GetAll or
' MotivosQuiebres_G1 and passing each row through CargarUno.
Imports Brivitia.Dominios.Entidades

Public Class MotivosQuiebres
    Inherits Base

#Region "CRUD"
    Sub New()
        MyBase.New()
        NombreEntidad = "MotivosQuiebres"
        da = New Brivitia.Datos.DataAccess()
    End Sub
    ''' <summary>
    ''' Constructor de uso interno. Permite compartir la transacción abierta de la clase llamante.
    ''' </summary>
    ''' <param name="accesoDatos"></param>
    ''' <remarks></remarks>
    Friend Sub New(ByVal accesoDatos As Brivitia.Datos.DataAccess)
        ' Me.New() sets NombreEntidad and creates a DataAccess, which this line then replaces with
        ' the caller's instance.
        Me.New()
        da = accesoDatos
    End Sub

    ''' <summary>
    ''' Any failure rolls back before the exception is rethrown, including an entity that is not a
    ''' MotivoQuiebre, since the cast in EjecutaSP throws. The connection is closed in every case.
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
    ''' Deletion sends only IdMotivoQuiebre to the data layer; the entity's other fields are
    ''' ignored.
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
    ''' The criterion's Valor is passed as text. Unlike the write methods, this method does not open
    ''' or close the connection itself.
    ''' </summary>
    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As System.Data.DataTable
        Dim dac As New Dominios.SqlServer.MotivosQuiebres(da)
        Dim ds As New DataSet()

        Return dac.Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function

    Public Overrides Function GetAll() As System.Data.DataTable
        Return (New Dominios.SqlServer.MotivosQuiebres(da)).MotivosQuiebres_GA()
    End Function

    ''' <summary>
    ''' Casts the generic entity to MotivoQuiebre. A TipoSP value not listed in the Select Case runs
    ''' nothing.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As TipoSP)
        Dim o As Dominios.Entidades.MotivoQuiebre = CType(entidad, Dominios.Entidades.MotivoQuiebre)
        Dim dac As New Dominios.SqlServer.MotivosQuiebres(da)
        Select Case tipo
            Case TipoSP.Insertar
                ' Insert and update send the same three fields, IdMotivoQuiebre included.
                dac.MotivosQuiebres_I(o.IdMotivoQuiebre, o.NombreMotivoQuiebre, o.DiasAlerta)
            Case TipoSP.Actualizar
                dac.MotivosQuiebres_U(o.IdMotivoQuiebre, o.NombreMotivoQuiebre, o.DiasAlerta)
            Case TipoSP.Borrar
                dac.MotivosQuiebres_D(o.IdMotivoQuiebre)
        End Select
    End Sub

    ''' <summary>
    ''' idMotivoQuiebre and DiasAlerta are parsed from text, so a NULL in either throws a
    ''' FormatException. NombreMotivoQuiebre is assigned only when non-empty; otherwise the object
    ''' keeps its prior value.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Dominios.Entidades.MotivoQuiebre, ByVal dr As DataRow)
        With o
            .IdMotivoQuiebre = Integer.Parse(dr(Dominios.Entidades.MotivoQuiebre.Columnas.idMotivoQuiebre.ToString()).ToString())
            If Not String.IsNullOrEmpty(dr(Dominios.Entidades.MotivoQuiebre.Columnas.NombreMotivoQuiebre.ToString()).ToString()) Then
                .NombreMotivoQuiebre = dr(Dominios.Entidades.MotivoQuiebre.Columnas.NombreMotivoQuiebre.ToString()).ToString()
            End If
            .DiasAlerta = Integer.Parse(dr(Dominios.Entidades.MotivoQuiebre.Columnas.DiasAlerta.ToString()).ToString())
        End With
    End Sub

#End Region

#Region "Custom"
    ''' <summary>
    ''' Produces one MotivoQuiebre per row, in the order GetAll returns them. An empty table yields
    ''' an empty list.
    ''' </summary>
    Public Function GetTodos() As List(Of Dominios.Entidades.MotivoQuiebre)
        Dim dt As DataTable = Me.GetAll()
        Dim o As Dominios.Entidades.MotivoQuiebre
        Dim lista As New List(Of Dominios.Entidades.MotivoQuiebre)
        For Each dr As DataRow In dt.Rows
            o = New Dominios.Entidades.MotivoQuiebre
            CargarUno(o, dr)
            lista.Add(o)
        Next
        Return lista
    End Function
    ''' <summary>
    ''' Only the first returned row is mapped. An empty result throws a generic Exception instead of
    ''' returning a blank object.
    ''' </summary>
    Public Function GetUno(ByVal idMotivoQuiebre As Integer) As Dominios.Entidades.MotivoQuiebre
        Dim dt As DataTable = (New Dominios.SqlServer.MotivosQuiebres(da)).MotivosQuiebres_G1(idMotivoQuiebre)
        Dim o As New Dominios.Entidades.MotivoQuiebre

        If (dt.Rows.Count > 0) Then
            CargarUno(o, dt.Rows(0))
        Else
            Throw New Exception("No existe el Tipo de Notificación.")
        End If

        Return o
    End Function
    Public Function getDictionary() As Dictionary(Of Integer, String)
        Dim dt As DataTable = Me.GetAll()


        ' Stays Nothing when GetAll returns no rows, so callers must test for Nothing rather than
        ' for an empty dictionary.
        Dim lista As Dictionary(Of Integer, String) = Nothing
        Dim o As Dominios.Entidades.MotivoQuiebre
        If (dt.Rows.Count > 0) Then
            lista = New Dictionary(Of Integer, String)
            For Each dr As DataRow In dt.Rows
                o = New Dominios.Entidades.MotivoQuiebre
                CargarUno(o, dr)
                ' A repeated IdMotivoQuiebre makes Dictionary.Add throw an ArgumentException,
                ' which ends the whole call.
                lista.Add(o.IdMotivoQuiebre, o.NombreMotivoQuiebre)
            Next
        End If

        Return lista
    End Function
#End Region

End Class
