''' <summary>
''' Rubros
''' </summary>
Public Class Rubros
    Inherits Brivitia.Reglas.Base

#Region "Constructores"
    ''' <summary>
    ''' The parameterless constructor creates its own DataAccess, so this object opens and closes
    ''' its own connection and transaction, separate from other rule objects.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        NombreEntidad = "Rubros"
        da = New Brivitia.Datos.DataAccess
    End Sub

    ''' <summary>
    ''' Code in the same assembly can pass in an existing DataAccess, so rubro operations run on
    ''' that caller's connection and transaction state.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As Brivitia.Datos.DataAccess)
        MyBase.New()
        NombreEntidad = "Rubros"
        da = accesoDatos
    End Sub
#End Region

#Region "Metodos Publicos"

#Region "Overrides"

    ''' <summary>
    ''' Insertar, Borrar and Actualizar share one sequence: open the connection, begin a
    ''' transaction, run the procedure through EjecutaSP, then commit. Any exception rolls back and
    ''' is rethrown. Finally closes the connection whether the call succeeded or failed.
    ''' </summary>
    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            EjecutaSP(entidad, TipoSP.Insertar)
            da.CommitTransaction()
        Catch exc As Exception
            ' The rollback runs before the rethrow, so a failed procedure leaves no partial change
            ' while the caller still receives the exception.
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
    ''' The search column and the value converted to text go straight to the SqlServer wrapper.
    ''' Valor must not be Nothing, since ToString is called on it.
    ''' </summary>
    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As DataTable
        Dim spRubros As New Dominios.SqlServer.Rubros(da)
        Dim dsRubros As New DataSet
        Return spRubros.Buscar(entidad.Columna, entidad.Valor.ToString)

    End Function

    Public Overrides Function GetAll() As DataTable
        Dim spRubros As New Dominios.SqlServer.Rubros(da)
        Return spRubros.Rubros_GA()
    End Function

    ''' <summary>
    ''' This calls Rubros_GTodos rather than the Rubros_GA used by GetAll, so its row set can differ
    ''' from GetAll's.
    ''' </summary>
    Public Function GetTodosParaCoparticipacion() As DataTable
        Dim spRubros As New Dominios.SqlServer.Rubros(da)
        Return spRubros.Rubros_GTodos()
    End Function
#End Region

#Region "Metodos privados"
    ''' <summary>
    ''' EjecutaSP does no connection or transaction work and expects da to be open inside a
    ''' transaction, which is why only the three write overrides call it. The entity must be a Rubro
    ''' or CType throws InvalidCastException. Delete sends only IdRubro, while insert and update
    ''' send the id and the name.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As TipoSP)
        Dim o As Dominios.Entidades.Rubro = CType(entidad, Dominios.Entidades.Rubro)
        Dim sp As Dominios.SqlServer.Rubros = New Dominios.SqlServer.Rubros(da)
        Select Case tipo
            Case TipoSP.Actualizar
                sp.Rubros_U(o.IdRubro, o.NombreRubro)
            Case TipoSP.Borrar
                sp.Rubros_D(o.IdRubro)
            Case TipoSP.Insertar
                sp.Rubros_I(o.IdRubro, o.NombreRubro)
        End Select
    End Sub

    ''' <summary>
    ''' Copies one DataRow into an existing Rubro, finding columns by the text of the Rubro.Columnas
    ''' members. IdRubro must parse as an integer. A null NombreRubro turns into an empty string via
    ''' ToString and is skipped, so the Rubro keeps its prior name value.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Dominios.Entidades.Rubro, ByVal dr As DataRow)
        With o

            .IdRubro = Integer.Parse(dr(Dominios.Entidades.Rubro.Columnas.IdRubro.ToString).ToString)
            If Not String.IsNullOrEmpty(dr(Dominios.Entidades.Rubro.Columnas.NombreRubro.ToString).ToString) Then
                .NombreRubro = dr(Dominios.Entidades.Rubro.Columnas.NombreRubro.ToString).ToString
            End If

        End With
    End Sub
#End Region

#Region "Propietarios"

    ''' <summary>
    ''' Retorna todos los Rubros.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Public Function GetTodos() As List(Of Dominios.Entidades.Rubro)
        ' Maps every GetAll row through CargarUno in the order the query returns them; an empty
        ' table gives an empty list.
        Dim dt As DataTable = GetAll()
        Dim o As Dominios.Entidades.Rubro
        Dim lista As New List(Of Dominios.Entidades.Rubro)
        For Each dr As DataRow In dt.Rows
            o = New Dominios.Entidades.Rubro
            Me.CargarUno(o, dr)
            lista.Add(o)
        Next
        Return lista
    End Function

    ''' <summary>
    ''' Retorna un Rubro.
    ''' </summary>
    ''' <param name="idRubro"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Public Function GetUno(ByVal idRubro As Integer) As Brivitia.Dominios.Entidades.Rubro
        Dim spRubros As New Brivitia.Dominios.SqlServer.Rubros(da)
        Dim dt As DataTable = spRubros.Rubros_G1(idRubro)
        Dim o As New Dominios.Entidades.Rubro
        ' Only the first row is mapped; no row at all ends in an exception instead of a returned
        ' default object.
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
        Dim o As Dominios.Entidades.Rubro
        ' With no rows the result is Nothing, not an empty dictionary, so callers must check for
        ' it. Two rows with the same IdRubro make Dictionary.Add throw ArgumentException. Rows
        ' with ids 3 and 5 give a two-entry map keyed 3 and 5.
        If dt.Rows.Count > 0 Then
            d = New Dictionary(Of Integer, String)
            For Each dr As DataRow In dt.Rows
                o = New Dominios.Entidades.Rubro
                Me.CargarUno(o, dr)
                d.Add(o.IdRubro, o.NombreRubro)
            Next
        End If
        Return d
    End Function
#End Region

#End Region
End Class
