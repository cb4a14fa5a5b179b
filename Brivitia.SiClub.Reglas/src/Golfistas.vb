' Maps golfer records between the SqlServer.Golfistas data layer and Golfista entities, and copies
' golfer handicaps onto club members. Writes and list reads open the shared DataAccess `da`, wrap
' the work in a transaction and close `da` in Finally. Buscar, GetAll, GetPorNombre and _GetUno
' leave `da` as they find it, so they depend on an already open connection. ActualizarInfoSocios
' hands `da` to a Socios rules object, so member reads and updates share one transaction with the
' golfer lookups.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.SqlServer

Public Class Golfistas
    Inherits Brivitia.Reglas.Base

#Region "Contructores"
    Public Sub New()
        MyBase.NombreEntidad = "Golfistas"
        MyBase.da = new Datos.DataAccess()
    End Sub

    ''' <summary>
    ''' Lets another class in the assembly pass its DataAccess, so this class's calls join that
    ''' caller's open connection and transaction.
    ''' </summary>
    Friend Sub New(accesoDatos As Datos.DataAccess)
        MyBase.NombreEntidad = "Golfistas"
        MyBase.da = accesoDatos
    End Sub
#End Region

#Region "Metodos Generador"

    ''' <summary>
    ''' Insertar, Borrar and Actualizar each open, begin a transaction, run EjecutaSP and commit. On
    ''' error they roll back and rethrow, and Finally always closes the connection.
    ''' </summary>
    Public Overrides Sub Insertar(entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            EjecutaSP(entidad, TipoSP.Insert)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    Public Overrides Sub Borrar(entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            EjecutaSP(entidad, TipoSP.Delete)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    Public Overrides Sub Actualizar(entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            EjecutaSP(entidad, TipoSP.Update)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    Public Sub ActualizarInfoSocios()  'Actualiza la info de los socios
        Dim r As DataTable
        Try
            da.OpenConection()
            ' One transaction covers every member update, so an error on any member rolls back the
            ' handicaps already written for earlier members.
            da.BeginTransaction()

            Dim socR As New Socios(da)
            Dim SocD As New Brivitia.SiClub.SqlServer.Golfistas(da)
            ' Socios was built on this same `da`, so _GetConMatricula reads through the connection
            ' and transaction opened above.
            Dim losSocios As List(Of Socio) = socR._GetConMatricula

            For Each s As Socio In losSocios
                ' A member whose Matricula has no golfer row is skipped and keeps its handicap. On
                ' a match, _GetUno reads the same row again to build the entity whose Handicap is
                ' copied and saved with Actualiza.
                r = SocD.Golfistas_G1(s.Matricula)
                If r.Rows.Count > 0 Then
                    Dim go As Golfista = _GetUno(s.Matricula)
                    s.Handicap = go.Handicap
                    socR.Actualiza(s)
                End If
            Next

            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Buscar, GetAll and GetPorNombre neither open nor close `da`, which is what lets GetTodos run
    ''' GetAll inside its own transaction.
    ''' </summary>
    Public Overrides Function Buscar(entidad As Brivitia.Entidades.Buscar) As DataTable
        Return New SqlServer.Golfistas(da).Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function

    Public Overrides Function GetAll() As DataTable
        Return New SqlServer.Golfistas(da).Golfistas_GA
    End Function

    Public Function GetPorNombre(nombre As String) As DataTable
        Return New SqlServer.Golfistas(da).GetPorNombre(nombre)
    End Function

    ''' <summary>
    ''' Casts to Golfista, so another Entidad type throws. Insert sends all seven fields, and Delete
    ''' keys on Matricula alone.
    ''' </summary>
    Private Sub EjecutaSP(entidad As Brivitia.Entidades.Entidad, tipo As Brivitia.Reglas.Base.TipoSP)
        Dim o As Entidades.Golfista = DirectCast(entidad, Entidades.Golfista)
        Dim sp As New SqlServer.Golfistas(da)
        Select Case tipo
            Case TipoSP.Insert
                sp.Golfistas_I(o.Matricula, o.Nombre, o.IdClub, o.Handicap, o.FechaNacimiento, o.Sexo, o.IdCategoria)
            Case TipoSP.Delete
                sp.Golfistas_D(o.Matricula)
            Case TipoSP.Update
        End Select
    End Sub

    ''' <summary>
    ''' Every numeric or date column is parsed from its text, so a null Matricula, IdClub, Handicap,
    ''' FechaNacimiento or IdCategoria throws FormatException. Handicap must be whole-number text,
    ''' so "12" parses but "12.5" does not. The date is parsed with the current culture.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Entidades.Golfista, ByVal dr As DataRow)
        With o
            .Matricula = Int32.Parse(dr(Entidades.Golfista.Columnas.Matricula.ToString).ToString)
            .Nombre = (dr(Entidades.Golfista.Columnas.Nombre.ToString).ToString)
            .IdClub = Int32.Parse(dr(Entidades.Golfista.Columnas.IdClub.ToString).ToString)
            .Handicap = Int32.Parse(dr(Entidades.Golfista.Columnas.Handicap.ToString).ToString)
            .FechaNacimiento = DateTime.Parse(dr(Entidades.Golfista.Columnas.FechaNacimiento.ToString).ToString)
            .Sexo = (dr(Entidades.Golfista.Columnas.Sexo.ToString).ToString)
            .IdCategoria = Int32.Parse(dr(Entidades.Golfista.Columnas.IdCategoria.ToString).ToString)
        End With
    End Sub

#End Region

    ''' <summary>
    ''' Runs the data layer's BorrarTodos on an opened connection without starting a transaction
    ''' here.
    ''' </summary>
    Public Sub BorrarTodos()
        Try
            da.OpenConection()
            Dim sp As New SqlServer.Golfistas(da)
            sp.BorrarTodos()
        Catch ex As Exception
            Throw ex
        Finally
            da.CloseConection()
        End Try

    End Sub


#Region "Metodos Empresa"
    ''' <summary>
    ''' Mapping finishes before the commit, so a row that fails to parse rolls back and the
    ''' exception propagates instead of returning a partial list.
    ''' </summary>
    Public Function GetTodos() As List(Of Golfista)

        Try

            da.OpenConection()
            da.BeginTransaction()


            Dim l As DataTable = GetAll()
            Dim c As Golfista
            Dim lista As New List(Of Golfista)

            For Each dr As DataRow In l.Rows
                c = New Golfista
                CargarUno(c, dr)
                lista.Add(c)
            Next

            da.CommitTransaction()
            Return lista

        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try

    End Function


    Public Function GetUno(matricula As Integer) As Golfista
        Try
            da.OpenConection()
            Return _GetUno(matricula)
        Catch ex As Exception
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Expects `da` to be open. When no row matches, it throws with the Matricula in the message,
    ''' for example "No existe la Golfista con la matricula 1234".
    ''' </summary>
    Friend Function _GetUno(matricula As Integer) As Golfista
        Dim sp As New SqlServer.Golfistas(da)
        Dim dt As DataTable = sp.Golfistas_G1(matricula)
        Dim o As New Entidades.Golfista
        If dt.Rows.Count > 0 Then
            Me.CargarUno(o, dt.Rows(0))
        Else
            Throw New Exception("No existe la Golfista con la matricula " & matricula.ToString)
        End If
        Return o
    End Function

#End Region

End Class
