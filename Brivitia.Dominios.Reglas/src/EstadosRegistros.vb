''' <summary>
''' Business rules for record states. Each write runs one stored-procedure call inside its own
''' transaction on the DataAccess held in da. Reads go through the SqlServer EstadosRegistros class,
''' built over that same da. Insertar, Actualizar and Borrar all route through EjecutaSP, which
''' casts the generic entity and picks the insert, update or delete call. GetTodos and GetUno turn
''' the returned DataTable rows into EstadoRegistro objects through CargarUno.
''' </summary>
Public Class EstadosRegistros
    Inherits Base

    Public Sub New()
        NombreEntidad = "EstadosRegistros"
        da = New Brivitia.Datos.DataAccess
    End Sub

    ''' <summary>
    ''' Lets another rules class share its DataAccess, so work done here runs on the caller's
    ''' connection and transaction. Me.New() first sets NombreEntidad and builds a fresh DataAccess,
    ''' and that instance is then replaced by the one passed in.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As Brivitia.Datos.DataAccess)
        Me.New()
        da = accesoDatos
    End Sub

    ''' <summary>
    ''' Opens the connection and starts a transaction before the write, and always closes the
    ''' connection in Finally. On any exception the transaction is rolled back and the exception is
    ''' rethrown, so a failed insert leaves nothing committed. Borrar and Actualizar repeat this
    ''' shape.
    ''' </summary>
    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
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

    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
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

    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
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

    ''' <summary>
    ''' Valor is turned into text with ToString, so a null Valor throws before any query runs.
    ''' Unlike the write methods, this read does not open or close the connection itself.
    ''' </summary>
    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As DataTable
        Dim db As New Brivitia.Dominios.SqlServer.EstadosRegistros(da)
        Dim ds As New DataSet
        Return db.Buscar(entidad.Columna, entidad.Valor.ToString())
    End Function

    Public Overrides Function GetAll() As DataTable
        Dim db As New Brivitia.Dominios.SqlServer.EstadosRegistros(da)
        Return db.EstadosRegistros_GA
    End Function


    ''' <summary>
    ''' The cast to EstadoRegistro means any other entity type throws InvalidCastException before a
    ''' database call. Insert and update send both id and description, while delete needs only the
    ''' id.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As TipoSP)
        Dim o As Brivitia.Dominios.Entidades.EstadoRegistro
        o = CType(entidad, Brivitia.Dominios.Entidades.EstadoRegistro)

        Dim db As New Brivitia.Dominios.SqlServer.EstadosRegistros(da)

        Select Case tipo
            Case TipoSP.Insert
                db.EstadosRegistros_I(o.IdEstadoRegistro, o.DescripcionEstadoRegistro)

            Case TipoSP.Update
                db.EstadosRegistros_U(o.IdEstadoRegistro, o.DescripcionEstadoRegistro)

            Case TipoSP.Delete
                db.EstadosRegistros_D(o.IdEstadoRegistro)

        End Select
    End Sub

    Private Sub CargarUno(ByVal o As Brivitia.Dominios.Entidades.EstadoRegistro, ByVal dr As DataRow)
        With o
            ' The id is parsed from its text form, so a null id makes Int32.Parse throw. A null
            ' description reads as an empty string and is skipped, leaving the property at its
            ' default.
            .IdEstadoRegistro = Int32.Parse(dr(Entidades.EstadoRegistro.Columnas.IdEstadoRegistro.ToString).ToString)

            If Not String.IsNullOrEmpty(dr(Entidades.EstadoRegistro.Columnas.DescripcionEstadoRegistro.ToString).ToString) Then
                .DescripcionEstadoRegistro = dr(Entidades.EstadoRegistro.Columnas.DescripcionEstadoRegistro.ToString).ToString
            End If


        End With
    End Sub

    ''' <summary>
    ''' Builds one new EstadoRegistro per row of GetAll. An empty table yields an empty list, not
    ''' Nothing.
    ''' </summary>
    Public Function GetTodos() As List(Of Brivitia.Dominios.Entidades.EstadoRegistro)
        Dim dt As DataTable = GetAll()

        Dim lista As New List(Of Brivitia.Dominios.Entidades.EstadoRegistro)
        Dim o As Brivitia.Dominios.Entidades.EstadoRegistro

        For Each dr As DataRow In dt.Rows
            o = New Brivitia.Dominios.Entidades.EstadoRegistro
            CargarUno(o, dr)
            lista.Add(o)
        Next

        Return lista
    End Function

    Public Function GetUno(ByVal idEstadoRegistro As Int32) As Brivitia.Dominios.Entidades.EstadoRegistro
        Dim db As New Brivitia.Dominios.SqlServer.EstadosRegistros(da)
        Dim dt As DataTable = db.EstadosRegistros_G1(idEstadoRegistro)
        Dim o As New Brivitia.Dominios.Entidades.EstadoRegistro

        ' Only the first row is mapped. When no row comes back it throws instead of returning an
        ' empty object.
        If dt.Rows.Count > 0 Then
            CargarUno(o, dt.Rows(0))
        Else
            Throw New Exception("No existe el estado del registro.")
        End If

        Return o
    End Function

End Class
