''' <summary>
''' Create, read, update and delete rules for fuel types over the SqlServer TiposCombustibles data
''' class. The write overrides wrap EjecutaSP in EjecutaConTransaccion, and EjecutaSP maps TipoSP to
''' the insert, update or delete procedure. Reads pass CargarUno to the base CargaEntidad and
''' CargaLista helpers. GetPorTipoCombustible opens a connection only when `da` has none open, and
''' then closes only that one.
''' </summary>
Public Class TiposCombustibles
    Inherits Brivitia.Reglas.Base
#Region "Constructores"
    Public Sub New()
        Me.NombreEntidad = "TiposCombustibles"
        da = New Brivitia.Datos.DataAccess()
    End Sub

    Public Sub New(ByVal accesoDatos As Datos.DataAccess)
        Me.NombreEntidad = "TiposCombustibles"
        da = accesoDatos
    End Sub

#End Region

#Region "Override"

    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        ' The entity is narrowed to TipoCombustible when passed to EjecutaSP, so any other entity
        ' type raises an InvalidCastException.
        EjecutaConTransaccion(Sub() EjecutaSP(entidad, TipoSP.nuevo))
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
        EjecutaConTransaccion(Sub() EjecutaSP(entidad, TipoSP.modificacion))
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        EjecutaConTransaccion(Sub() EjecutaSP(entidad, TipoSP.eliminacion))
    End Sub

    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As System.Data.DataTable
        Return New Brivitia.CysaBex.SqlServer.TiposCombustibles(da).Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function

    Public Overrides Function GetAll() As System.Data.DataTable
        Return New Brivitia.CysaBex.SqlServer.TiposCombustibles(da).TipoCombustible_GA
    End Function

#End Region

#Region "Property"

    Public Function GetUno(ByVal idTipoCombustible As Integer) As Entidades.TipoCombustible
        ' Defaults to DevuelveNothing when no fuel type has the given id.
        Return GetUno(idTipoCombustible, AccionesSiNoExisteRegistro.DevuelveNothing)
    End Function
    Public Function GetUno(ByVal idTipoCombustible As Integer, ByVal accion As AccionesSiNoExisteRegistro) As Entidades.TipoCombustible
        Dim dt As DataTable = New Brivitia.CysaBex.SqlServer.TiposCombustibles(da).TipoCombustible_G1(idTipoCombustible)
        Return MyBase.CargaEntidad(Of Entidades.TipoCombustible)(dt, AddressOf CargarUno, Function() New Entidades.TipoCombustible, accion, Function() String.Format("No existe el Tipo de Combustible con Id: {0}", idTipoCombustible))
    End Function

    Public Function GetTodos() As List(Of Entidades.TipoCombustible)
        Return MyBase.CargaLista(Of Entidades.TipoCombustible)(New Brivitia.CysaBex.SqlServer.TiposCombustibles(da).TipoCombustible_GA(), AddressOf CargarUno, Function() New Entidades.TipoCombustible)
    End Function

    Public Function GetCodigoMaximo() As Integer
        Return New Brivitia.CysaBex.SqlServer.TiposCombustibles(da).GetCodigoMaximo()
    End Function

#End Region

#Region "Metodos Generador"

    ''' <summary>
    ''' There is no Case Else, so a TipoSP such as merge does nothing here. Delete sends the
    ''' description as well as the id.
    ''' </summary>
    Private Sub EjecutaSP(ByVal en As Entidades.TipoCombustible, ByVal tipo As TipoSP)
        Dim _SqlTiposCombustibles As New Brivitia.CysaBex.SqlServer.TiposCombustibles(da)
        With en
            Select Case tipo
                Case Base.TipoSP.nuevo

                    _SqlTiposCombustibles.TipoCombustible_I(.IdTipoCombustible, .DescripcionTipoCombustible)

                Case Base.TipoSP.modificacion

                    _SqlTiposCombustibles.TipoCombustible_U(.IdTipoCombustible, .DescripcionTipoCombustible)

                Case Base.TipoSP.eliminacion

                    _SqlTiposCombustibles.TipoCombustible_D(.IdTipoCombustible, .DescripcionTipoCombustible)

            End Select
        End With
    End Sub

    Private Sub CargarUno(ByVal o As Entidades.TipoCombustible, ByVal dr As DataRow)
        With o
            ' Field(Of Integer) throws on a DBNull id. Field(Of String) returns Nothing for a
            ' DBNull description.
            .IdTipoCombustible = dr.Field(Of Integer)(Entidades.TipoCombustible.Columnas.IdTipoCombustible.ToString)
            .DescripcionTipoCombustible = dr.Field(Of String)(Entidades.TipoCombustible.Columnas.DescripcionTipoCombustible.ToString)
        End With
    End Sub

#End Region

    Public Function GetPorTipoCombustible(ByVal tipoCombustible As String) As DataTable

        ' Set to True only when this method opens the connection itself.
        Dim hayConexionActiva As Boolean = False

        Try
            ' Any state other than Open, such as Closed or Broken, leads to OpenConection.
            If da.Connection.State <> ConnectionState.Open Then
                da.OpenConection()
                hayConexionActiva = True
            End If

            ' The Finally block runs after the table has been returned. It closes the connection
            ' only if this method opened it, so a caller's open connection stays open.
            Return New Brivitia.CysaBex.SqlServer.TiposCombustibles(da).GetPorTipoCombustible(tipoCombustible)

        Finally
            If hayConexionActiva Then
                da.CloseConection()
            End If

        End Try


    End Function

End Class
