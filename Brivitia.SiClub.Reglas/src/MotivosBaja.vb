' Business rules for MotivoBaja records, backed by the SqlServer class of the same name. Each
' method creates a fresh instance of that data class, bound to the shared da, and calls one of its
' wrappers. Inserts, updates and deletes go through EjecutaSP, which casts the generic entity and
' picks the wrapper. Reads either return DataTables as they are or turn them into MotivoBaja
' objects, using the base CargaLista and CargaEntidad helpers with CargarUno as the row mapper.
Imports Brivitia.Entidades
Imports Brivitia.Reglas
Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.SqlServer


Public Class MotivosBaja
    Inherits Brivitia.Reglas.Base
    '! Constructor
    Sub New()
        Me.NombreEntidad = "MotivosBaja"
        ' Without an injected DataAccess, this rule gets its own instance instead of sharing one
        ' with other rules.
        da = New Datos.DataAccess
    End Sub
    '! Constructor
    '! @param accesoDatos. Objeto DataAccess que se pasa para que todas las reglas operen sobre la misma instancia de DataAccess.
    Sub New(ByVal accesoDatos As Datos.DataAccess)
        Me.NombreEntidad = "MotivosBaja"
        da = accesoDatos
    End Sub
    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        ' CType throws InvalidCastException when the entity is not a MotivoBaja.
        EjecutaSP(CType(entidad, Brivitia.SiClub.Entidades.MotivoBaja), Brivitia.Reglas.Base.TipoSP.Insert)
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(CType(entidad, Brivitia.SiClub.Entidades.MotivoBaja), Brivitia.Reglas.Base.TipoSP.Update)
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(CType(entidad, Brivitia.SiClub.Entidades.MotivoBaja), Brivitia.Reglas.Base.TipoSP.Delete)
    End Sub

    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As System.Data.DataTable
        Dim Sp As New Brivitia.SiClub.SqlServer.MotivosBaja(da)
        ' Valor must not be Nothing, since ToString is called on it before the search runs.
        Return Sp.Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function

    Public Overrides Function GetAll() As System.Data.DataTable
        Dim Sp As New Brivitia.SiClub.SqlServer.MotivosBaja(da)
        Return Sp.MotivosBaja_GA()
    End Function

    ''' <summary>
    ''' A TipoSP value other than Insert, Update or Delete matches no Case, so nothing is executed.
    ''' </summary>
    Private Sub EjecutaSP(ByVal en As Brivitia.SiClub.Entidades.MotivoBaja, ByVal tipo As TipoSP)
        Dim o As New Brivitia.SiClub.SqlServer.MotivosBaja(da)

        Select Case tipo
            Case TipoSP.Insert
                o.MotivosBaja_I(en.IdMotivoBaja, en.NombreMotivoBaja)
            Case TipoSP.Update
                o.MotivosBaja_U(en.IdMotivoBaja, en.NombreMotivoBaja)
            Case TipoSP.Delete
                ' Deletion is keyed only by id; the name is ignored.
                o.MotivosBaja_D(en.IdMotivoBaja)
        End Select
    End Sub

    Private Sub CargarUno(ByVal o As Brivitia.SiClub.Entidades.MotivoBaja, ByVal dr As DataRow)
        With o
            ' Column names come from the Columnas enum member names, so those names must match the
            ' result columns. Field(Of Integer) throws on DBNull, while Field(Of String) yields
            ' Nothing.
            .IdMotivoBaja = dr.Field(Of Integer)(Brivitia.SiClub.Entidades.MotivoBaja.Columnas.IdMotivoBaja.ToString)
            .NombreMotivoBaja = dr.Field(Of String)(Brivitia.SiClub.Entidades.MotivoBaja.Columnas.NombreMotivoBaja.ToString)
        End With
    End Sub

    Function GetTodos() As List(Of Brivitia.SiClub.Entidades.MotivoBaja)
        Dim dt As DataTable = GetAll()
        Return MyBase.CargaLista(Of Brivitia.SiClub.Entidades.MotivoBaja)(dt, AddressOf CargarUno, Function() New Brivitia.SiClub.Entidades.MotivoBaja)
    End Function

    Function GetUno(ByVal idMotivoBaja As Integer) As Brivitia.SiClub.Entidades.MotivoBaja
        ' Defaults the missing-record action to RetornaNulo.
        Return Me.GetUno(idMotivoBaja, AccionesSiNoExisteRegistro.RetornaNulo)
    End Function

    Function GetUno(ByVal idMotivoBaja As Integer, ByVal accion As AccionesSiNoExisteRegistro) As Brivitia.SiClub.Entidades.MotivoBaja
        Dim dt As DataTable = (New Brivitia.SiClub.SqlServer.MotivosBaja(da)).MotivosBaja_G1(idMotivoBaja)
        ' The message lambda is built lazily; for id 7 it reads "No existe el MotivoBaja con Id
        ' 7".
        Return MyBase.CargaEntidad(Of Brivitia.SiClub.Entidades.MotivoBaja)(dt, AddressOf CargarUno, Function() New Brivitia.SiClub.Entidades.MotivoBaja, accion,
                                                  Function() String.Format("No existe el MotivoBaja con Id {0}", idMotivoBaja))
    End Function

    Public Function GetPorNombre(ByVal nombreMotivoBaja As String) As DataTable
        Return (New Brivitia.SiClub.SqlServer.MotivosBaja(da)).GetPorNombre(nombreMotivoBaja)
    End Function

    ''' <summary>
    ''' Returns the same query result as GetUno, unmapped.
    ''' </summary>
    Public Function Get1(ByVal idMotivoBaja As Integer) As DataTable
        Return (New Brivitia.SiClub.SqlServer.MotivosBaja(da)).MotivosBaja_G1(idMotivoBaja)
    End Function

    Public Function GetIdMaximo() As Integer
        Return (New Brivitia.SiClub.SqlServer.MotivosBaja(da)).MotivosBaja_GetCodigoMaximo()
    End Function

End Class
