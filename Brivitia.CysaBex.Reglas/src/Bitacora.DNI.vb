' Records DNI barcode scans: whether the read succeeded, whether a client was found and by what,
' the client's data, the device and the time. It works through a DataAccess that is either passed
' in or created here. Insertar, Actualizar and Borrar each open the connection, begin a
' transaction, call the matching Inserta, Actualiza or Borra, and commit. On any exception they
' roll back and rethrow, and they close the connection in every case. The Motor methods only cast
' the entity and call EjecutaSP, which picks the stored-procedure wrapper call by TipoSP; they
' open no connection themselves. Reads use the same wrapper, and CargarUno maps each DataRow onto
' an entity.
Imports Brivitia.Entidades
Imports Brivitia.Datos
Public Class BitacoraLecturasDNI
    Inherits Brivitia.Reglas.Base

#Region "Constructores"
    ''' <summary>
    ''' Builds its own DataAccess, so this instance shares no connection or transaction with other
    ''' rule objects.
    ''' </summary>
    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    ''' <summary>
    ''' Every operation below runs on the DataAccess given here, so callers can hand in one they
    ''' already use elsewhere.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As DataAccess)
        NombreEntidad = "BitacoraLecturasDNI"
        da = accesoDatos
    End Sub
#End Region

#Region "Metodos Generador"

    ''' <summary>
    '''    Inserta un registro en la base de datos
    ''' </summary>
    ''' <param name="entidad">Objeto con los datos a grabar</param>
    Public Overrides Sub Insertar(ByVal entidad As Entidad)
        ' Begin, work and commit run in this order inside Try. The bare Throw in Catch rethrows
        ' the original exception after the rollback. Finally closes the connection whether the
        ' commit or the rollback ran.
        Try
            da.OpenConection()
            da.BeginTransaction()
            Inserta(entidad)
            da.CommitTransaction()
        Catch
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    '''    Actualiza un registro en la base de datos
    ''' </summary>
    ''' <param name="entidad">Objeto con los datos a grabar</param>
    Public Overrides Sub Actualizar(ByVal entidad As Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Actualiza(entidad)
            da.CommitTransaction()
        Catch
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    '''    Borra un registro de la base de datos
    ''' </summary>
    ''' <param name="entidad">Objeto a borrar</param>
    Public Overrides Sub Borrar(ByVal entidad As Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Borra(entidad)
            da.CommitTransaction()
        Catch
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Passes the column name and the value, converted to text, to the SQL wrapper; a Valor of
    ''' Nothing fails at ToString before any query runs.
    ''' </summary>
    Public Overrides Function Buscar(ByVal entidad As Buscar) As DataTable
        Dim s As New CysaBex.SqlServer.BitacoraLecturasDNI(da)
        Return s.Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function

    ''' <summary>
    ''' Returns the raw table; GetTodos maps the same wrapper call into entities.
    ''' </summary>
    Public Overrides Function GetAll() As DataTable
        Dim s As New CysaBex.SqlServer.BitacoraLecturasDNI(da)
        Return s.BitacoraLecturasDNI_GA()
    End Function

#End Region

#Region "Metodos Motor"
    Public Sub Inserta(ByVal entidad As Entidad)
        EjecutaSP(CType(entidad, CysaBex.Entidades.BitacoraLecturaDNI), TipoSP.Grabar)
    End Sub

    Public Sub Actualiza(ByVal entidad As Entidad)
        EjecutaSP(CType(entidad, CysaBex.Entidades.BitacoraLecturaDNI), TipoSP.Actualizar)
    End Sub

    ''' <summary>
    ''' Unlike the other three, Merge has no transactional public counterpart here; EjecutaSP
    ''' decides between insert and update.
    ''' </summary>
    Public Sub Merge(ByVal entidad As Entidad)
        EjecutaSP(CType(entidad, CysaBex.Entidades.BitacoraLecturaDNI), TipoSP.Merge)
    End Sub

    Public Sub Borra(ByVal entidad As Entidad)
        EjecutaSP(CType(entidad, CysaBex.Entidades.BitacoraLecturaDNI), TipoSP.Borrar)
    End Sub
#End Region

#Region "Ejecucion de SP"

    ''' <summary>
    ''' A single wrapper instance on the shared da serves whichever stored procedure the TipoSP
    ''' selects.
    ''' </summary>
    Private Sub EjecutaSP(ByVal en As CysaBex.Entidades.BitacoraLecturaDNI, ByVal tipo As TipoSP)
        Dim sqlEntidad As New CysaBex.SqlServer.BitacoraLecturasDNI(da)
        Dim idBitacoraLecturaDNI As Long
        Select Case tipo
            Case TipoSP.Grabar
                ' An insert always overwrites FechaBitacora with the current time, so any date the
                ' caller set is lost; an update sends the entity's date unchanged.
                en.FechaBitacora = Date.Now
                ' A blank or whitespace-only device name falls back to the local machine name.
                If String.IsNullOrWhiteSpace(en.NombreDispositivo) Then en.NombreDispositivo = My.Computer.Name
                idBitacoraLecturaDNI = sqlEntidad.BitacoraLecturasDNI_I(en.IdBitacoraLecturaDNI, en.CodigoBarraEscaneado, en.LecturaExitosa, en.ClienteEncontrado, en.EncontradoUtilizando, en.IdCliente, en.CodigoCliente, en.TipoDocCliente, en.NroDocCliente, en.IdentificacionCred, en.FechaBitacora, en.NombreDispositivo)
                ' The key returned by the insert is written back so the caller's entity carries it
                ' after Insertar or Merge.
                en.IdBitacoraLecturaDNI = idBitacoraLecturaDNI
            Case TipoSP.Actualizar
                sqlEntidad.BitacoraLecturasDNI_U(en.IdBitacoraLecturaDNI, en.CodigoBarraEscaneado, en.LecturaExitosa, en.ClienteEncontrado, en.EncontradoUtilizando, en.IdCliente, en.CodigoCliente, en.TipoDocCliente, en.NroDocCliente, en.IdentificacionCred, en.FechaBitacora, en.NombreDispositivo)
            Case TipoSP.Merge
                ' An id of 0 counts as new and skips the lookup. A nonzero id with no matching row
                ' is inserted too: for example, id 42 with no row goes to Grabar, where its date
                ' is reset to now. The recursion is one level deep.
                If en.IdBitacoraLecturaDNI <> 0 AndAlso sqlEntidad.BitacoraLecturasDNI_G1(en.IdBitacoraLecturaDNI).Rows.Count > 0 Then
                    EjecutaSP(en, TipoSP.Actualizar)
                Else
                    EjecutaSP(en, TipoSP.Grabar)
                End If
            Case TipoSP.Borrar
                sqlEntidad.BitacoraLecturasDNI_D(en.IdBitacoraLecturaDNI)
        End Select
    End Sub

#End Region

#Region "Carga de datos a la entidad"

    ''' <summary>
    ''' Long.Parse and Boolean.Parse throw if the id or either flag column is DBNull, because
    ''' DBNull.ToString gives an empty string. The optional numbers are set only when IsNumeric
    ''' passes; otherwise the entity keeps its default. TipoDocCliente comes from the
    ''' Id_NumberDocPer column and NroDocCliente from NumberDocPer.
    ''' </summary>
    Private Sub CargarUno(ByVal o As CysaBex.Entidades.BitacoraLecturaDNI, ByVal dr As DataRow)
        With o
            .IdBitacoraLecturaDNI = Long.Parse(dr(CysaBex.Entidades.BitacoraLecturaDNI.Columnas.IdBitacoraLecturaDNI.ToString).ToString)
            .CodigoBarraEscaneado = dr(CysaBex.Entidades.BitacoraLecturaDNI.Columnas.CodigoBarraEscaneado.ToString).ToString
            .LecturaExitosa = Boolean.Parse(dr(CysaBex.Entidades.BitacoraLecturaDNI.Columnas.LecturaExitosa.ToString).ToString)
            .ClienteEncontrado = Boolean.Parse(dr(CysaBex.Entidades.BitacoraLecturaDNI.Columnas.ClienteEncontrado.ToString).ToString)
            .EncontradoUtilizando = dr(CysaBex.Entidades.BitacoraLecturaDNI.Columnas.EncontradoUtilizando.ToString).ToString
            If IsNumeric(dr(CysaBex.Entidades.BitacoraLecturaDNI.Columnas.IdCliente.ToString)) Then .IdCliente = Long.Parse(dr(CysaBex.Entidades.BitacoraLecturaDNI.Columnas.IdCliente.ToString).ToString)
            If IsNumeric(dr(CysaBex.Entidades.BitacoraLecturaDNI.Columnas.CodigoCliente.ToString)) Then .CodigoCliente = Long.Parse(dr(CysaBex.Entidades.BitacoraLecturaDNI.Columnas.CodigoCliente.ToString).ToString)
            .TipoDocCliente = dr(CysaBex.Entidades.BitacoraLecturaDNI.Columnas.Id_NumberDocPer.ToString).ToString
            If IsNumeric(dr(CysaBex.Entidades.BitacoraLecturaDNI.Columnas.NumberDocPer.ToString)) Then .NroDocCliente = Long.Parse(dr(CysaBex.Entidades.BitacoraLecturaDNI.Columnas.NumberDocPer.ToString).ToString)
            .IdentificacionCred = dr(CysaBex.Entidades.BitacoraLecturaDNI.Columnas.IdentificacionCred.ToString).ToString
            ' A missing or unparsable stored date is replaced by the current time, so a loaded
            ' entity never has an empty FechaBitacora.
            If IsDate(dr(CysaBex.Entidades.BitacoraLecturaDNI.Columnas.FechaBitacora.ToString)) Then
                .FechaBitacora = Date.Parse(dr(CysaBex.Entidades.BitacoraLecturaDNI.Columnas.FechaBitacora.ToString).ToString)
            Else
                .FechaBitacora = Date.Now
            End If
            .NombreDispositivo = dr(CysaBex.Entidades.BitacoraLecturaDNI.Columnas.NombreDispositivo.ToString).ToString
        End With
    End Sub

#End Region

#Region "Funciones Generador"

    ''' <summary>
    ''' If no row is found, Nulo returns Nothing and Excepcion throws with the id in the message.
    ''' Any other action returns a new, unfilled entity whose id is not set to the requested one.
    ''' </summary>
    Public Function GetUno(ByVal idBitacoraLecturaDNI As Long, ByVal accion As AccionesSiNoExisteRegistro) As CysaBex.Entidades.BitacoraLecturaDNI
        Dim vTabla As DataTable
        Dim sEntidad As New CysaBex.SqlServer.BitacoraLecturasDNI(da)
        vTabla = sEntidad.BitacoraLecturasDNI_G1(idBitacoraLecturaDNI)
        Dim vObjeto As New CysaBex.Entidades.BitacoraLecturaDNI
        If vTabla.Rows.Count > 0 Then
            Dim drDatos As DataRow = vTabla.Rows(0)
            CargarUno(vObjeto, drDatos)
        Else
            If accion = AccionesSiNoExisteRegistro.Nulo Then Return Nothing
            If accion = AccionesSiNoExisteRegistro.Excepcion Then Throw New Exception(String.Format("No se encontró el BitacoraLecturaDNI con Número = {0}", idBitacoraLecturaDNI))
        End If
        Return vObjeto
    End Function

    Public Function GetTodos() As List(Of CysaBex.Entidades.BitacoraLecturaDNI)
        Dim dt As DataTable
        Dim sqlBitacora As New CysaBex.SqlServer.BitacoraLecturasDNI(da)
        dt = sqlBitacora.BitacoraLecturasDNI_GA()
        ' CargaLista gets CargarUno to fill each row and a factory to create each entity.
        Return CargaLista(Of CysaBex.Entidades.BitacoraLecturaDNI)(dt, AddressOf CargarUno, Function() New CysaBex.Entidades.BitacoraLecturaDNI)
    End Function

#End Region

End Class
