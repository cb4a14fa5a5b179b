' Business rules for family records. Inserts, updates and deletes go through EjecutaSP inside a
' transaction on the da field. Reads go through SqlServer.Familias, and CargarUno maps the rows
' into Entidades.Familia objects. Either constructor sets da, and every SqlServer.Familias helper
' created here receives it, so all calls on one instance share that object. Write methods open the
' connection, begin a transaction, run the procedure and commit. On any failure they roll back and
' rethrow, and they close the connection in every case.
Option Explicit On
Option Strict On

Public Class Familias
    Inherits Base

#Region "Constructores"

    Public Sub New()
        MyBase.New()
        NombreEntidad = "Familias"
        da = New Datos.DataAccess
    End Sub

    ''' <summary>
    ''' Reuses the caller's DataAccess instead of creating one, so this instance and the caller work
    ''' through the same object and its connection and transaction state.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As Datos.DataAccess)
        MyBase.New()
        NombreEntidad = "Familias"
        da = accesoDatos
    End Sub

#End Region

#Region "Altas, Bajas y Modificaciones"

    ''' <summary>
    ''' The order matters: the transaction starts after the connection opens and commits before
    ''' Finally closes it. Any exception from EjecutaSP, including the InvalidCastException for a
    ''' non-Familia entity, is rolled back before being rethrown.
    ''' </summary>
    Public Overrides Sub Insertar(ByVal entidad As Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            EjecutaSP(entidad, TipoSP._I)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as Insertar, but only the id reaches the delete procedure.
    ''' </summary>
    Public Overrides Sub Borrar(ByVal entidad As Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            EjecutaSP(entidad, TipoSP._D)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            EjecutaSP(entidad, TipoSP._U)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the write methods, this opens no connection or transaction itself; the column and the
    ''' value are forwarded as text.
    ''' </summary>
    Public Overrides Function Buscar(ByVal entidad As Entidades.Buscar) As DataTable
        Dim Sel As New SqlServer.Familias(da)
        Return Sel.Buscar(entidad.Columna, entidad.Valor.ToString())
    End Function

    Public Overrides Function GetAll() As System.Data.DataTable
        Dim sel As New SqlServer.Familias(da)
        Return sel.Familias_GA()
    End Function

#End Region

#Region "Metodos Generador"

    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As Reglas.Base.TipoSP)
        ' At run time any entity that is not a Familia throws InvalidCastException.
        Dim obj As Entidades.Familia = DirectCast(entidad, Entidades.Familia)
        Dim sp As New SqlServer.Familias(da)
        ' Only _I, _U and _D are handled. Any other TipoSP value runs nothing, and the calling
        ' method still commits an empty transaction.
        Select Case tipo
            Case TipoSP._I
                sp.Familias_I(obj.IdFamilia, obj.NombreFamilia)
            Case TipoSP._U
                sp.Familias_U(obj.IdFamilia, obj.NombreFamilia)
            Case TipoSP._D
                sp.Familias_D(obj.IdFamilia)
        End Select
    End Sub

    ''' <summary>
    ''' If the id column is DBNull, its ToString gives an empty string and Integer.Parse throws
    ''' FormatException. A null or empty name leaves NombreFamilia at whatever a new Familia holds.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Entidades.Familia, ByVal dr As DataRow)

        With o
            .IdFamilia = Integer.Parse(dr(Entidades.Familia.Columnas.IdFamilia.ToString).ToString())
            If (Not String.IsNullOrEmpty(dr(Entidades.Familia.Columnas.NombreFamilia.ToString).ToString())) Then .NombreFamilia = dr(Entidades.Familia.Columnas.NombreFamilia.ToString).ToString()
        End With

    End Sub

    ''' <summary>
    ''' An empty table gives an empty list. Each row gets its own new Familia, so no two list items
    ''' share an instance.
    ''' </summary>
    Public Function GetTodos() As List(Of Entidades.Familia)
        Dim dt As DataTable = GetAll()
        Dim obj As Entidades.Familia
        Dim lista As New List(Of Entidades.Familia)
        For Each dr As DataRow In dt.Rows

            obj = New Entidades.Familia
            CargarUno(obj, dr)
            lista.Add(obj)

        Next
        Return lista
    End Function

    ''' <summary>
    ''' Throws instead of returning Nothing when no row matches; if several rows come back, only the
    ''' first is loaded.
    ''' </summary>
    Public Function GetUno(ByVal idFamilia As Integer) As Entidades.Familia
        Dim dt As DataTable
        Dim obj As Entidades.Familia
        Dim sel As New SqlServer.Familias(da)
        dt = sel.Familias_G1(idFamilia)

        obj = New Entidades.Familia()
        If dt.Rows.Count > 0 Then
            CargarUno(obj, dt.Rows(0))
        Else
            Throw New Exception("No existe el Registro.")
        End If

        Return obj
    End Function

    ''' <summary>
    ''' Delegates to SqlServer.Familias over the same da, with no connection handling in this class.
    ''' </summary>
    Public Function GetProximoId() As Integer
        Dim sel As New SqlServer.Familias(da)
        Return sel.GetProximoId
    End Function

#End Region


End Class
