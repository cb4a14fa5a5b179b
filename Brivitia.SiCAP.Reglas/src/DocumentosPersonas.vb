''' <summary>
''' Business rules for person documents. Each public entry point creates a
''' SiCAP.SqlServer.DocumentosPersonas command object over the shared da field, then either returns
''' its DataTable or maps rows into DocumentoPersona entities through CargarUno. Insertar,
''' Actualizar and Borrar all route to EjecutaSP, which opens the connection, starts a transaction,
''' runs one insert, update or delete and commits, rolling back and rethrowing on any exception and
''' closing the connection in every case. The two GetPorDocumentos methods wrap their reads in the
''' same open, begin, commit and close sequence, while the other readers call the command object
''' without opening a connection themselves.
''' </summary>
Public Class DocumentosPersonas
    Inherits SiCAP.Reglas.Base

#Region "Constructors"

    Public Sub New()

        MyBase.new()
        Me.NombreEntidad = "DocumentosPersonas"
        da = New Brivitia.Datos.DataAccess

    End Sub

    ''' <summary>
    ''' Runs the parameterless constructor first, so NombreEntidad is set and a default DataAccess
    ''' is created, then replaces that with the caller's instance so several rules objects can share
    ''' one DataAccess.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As Brivitia.Datos.DataAccess)
        Me.New()
        Me.da = accesoDatos

    End Sub

#End Region 'Constructors

#Region "BRModeloCS"

    Public Overrides Sub Insertar(ByVal entidad As SiCAP.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._I)
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As SiCAP.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._U)
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As SiCAP.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._D)
    End Sub

    Public Overrides Function Buscar(ByVal entidad As SiCAP.Entidades.Buscar) As System.Data.DataTable
        Dim dt As New DataTable
        Dim o As New SiCAP.SqlServer.DocumentosPersonas(da)
        Return dt
    End Function

    ''' <summary>
    ''' Same query as GetAll2 with meses fixed at 1.
    ''' </summary>
    Public Overrides Function GetAll() As System.Data.DataTable
        Dim o As New SiCAP.SqlServer.DocumentosPersonas(da)
        Return o.DocumentosPersonas_GA(1)

    End Function


    Public Function GetAll2(meses As Integer) As System.Data.DataTable
        Dim o As New SiCAP.SqlServer.DocumentosPersonas(da)
        Return o.DocumentosPersonas_GA(meses)
    End Function

#End Region 'BRModeloCS

    Private Sub EjecutaSP(ByVal entidad As SiCAP.Entidades.Entidad, ByVal tipo As Reglas.Base.TipoSP, _
                      Optional ByVal EsSalida As Boolean = False)

        ' DirectCast runs before the Try, so an entity of any other type fails with
        ' InvalidCastException before a connection is opened.
        Dim o As Entidades.DocumentoPersona = DirectCast(entidad, Entidades.DocumentoPersona)

        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim Sql As New SiCAP.SqlServer.DocumentosPersonas(da)
            Dim m As New SiCAP.SqlServer.Personas(da)

            Dim s As New SiCAP.SqlServer.Personas(da)
            Select Case tipo

                Case SiCAP.Reglas.Base.TipoSP._I
                    Dim dt As DataTable
                    Dim Maximo As Integer = 0
                    ' The new key is one more than the current maximum read inside the same
                    ' transaction: a maximum of 41 gives 42, and an empty table or empty maximum
                    ' leaves Maximo at 0, so the first document gets 1. The id is written back to
                    ' the entity, so the caller can read it after Insertar returns.
                    dt = Sql.DocumentosPersonas_GetIdMaximo()
                    If dt.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dt.Rows(0).Item("maximo").ToString()) Then
                        Maximo = Integer.Parse(dt.Rows(0).Item("maximo").ToString())
                    End If

                    o.IdDocumentoPersona = Maximo + 1
                    ' Person type and number are read through o.Persona.TipoDocPersona and
                    ' o.Persona.NroDocPersona, so Persona and its TipoDocPersona must be set
                    ' before inserting or updating.
                    Sql.Documentos_Personas_I(o.IdDocumentoPersona, o.IdTipoDocumentoControl, o.Persona.TipoDocPersona.TipoDocumento, o.Persona.NroDocPersona, o.FechaIngreso, o.FechaDesde, _
                                         o.FechaHasta, o.Detalle, o.IdUsuario)

                Case SiCAP.Reglas.Base.TipoSP._U

                    Sql.Documentos_Personas_U(o.IdDocumentoPersona, o.IdTipoDocumentoControl, o.Persona.TipoDocPersona.TipoDocumento, o.Persona.NroDocPersona, o.FechaIngreso, o.FechaDesde, _
                                         o.FechaHasta, o.Detalle, o.IdUsuario)

                Case SiCAP.Reglas.Base.TipoSP._D
                    ' Deletion needs only IdDocumentoPersona; no other field of the entity is
                    ' read.
                    Sql.DocumentosPersonas_D(o.IdDocumentoPersona)

            End Select

            da.CommitTransaction()

        Catch ex As Exception
            ' Any failure, including a parse error on the maximum, rolls back the whole operation
            ' before rethrowing, and Finally closes the connection whether or not the call
            ' succeeded.
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try

    End Sub


    ''' <summary>
    ''' Fills an entity from one row, with column names taken from DocumentoPersona.Columnas. The id
    ''' and the three dates go through Long.Parse and Date.Parse, so a DBNull in any of them, which
    ''' ToString turns into an empty string, throws FormatException. Detalle is assigned only when
    ''' non-empty; otherwise the entity keeps its default.
    ''' </summary>
    Private Sub CargarUno(ByVal o As SiCAP.Entidades.DocumentoPersona, ByVal dr As DataRow)
        With o
            .IdDocumentoPersona = Long.Parse(dr(Entidades.DocumentoPersona.Columnas.IdDocumentoPersona.ToString).ToString)
            .IdTipoDocumentoControl = dr(Entidades.DocumentoPersona.Columnas.IdTipoDocumentoControl.ToString).ToString

            Dim m As New Personas

            ' The person is loaded through a Personas rules object built with its own default
            ' DataAccess, while the Personas list below uses this object's da, so each row costs
            ' two further lookups.
            .Persona = m.GetUno( _
                    dr(Entidades.DocumentoPersona.Columnas.TipoDocumento.ToString).ToString, _
                    Long.Parse(dr(Entidades.DocumentoPersona.Columnas.NroDocPersona.ToString).ToString))
            .FechaIngreso = Date.Parse(dr(Entidades.DocumentoPersona.Columnas.FechaIngreso.ToString).ToString)
            .FechaDesde = Date.Parse(dr(Entidades.DocumentoPersona.Columnas.FechaDesde.ToString).ToString)
            .FechaHasta = Date.Parse(dr(Entidades.DocumentoPersona.Columnas.FechaHasta.ToString).ToString)
            If Not String.IsNullOrEmpty(dr(Entidades.DocumentoPersona.Columnas.Detalle.ToString).ToString) Then
                .Detalle = dr(Entidades.DocumentoPersona.Columnas.Detalle.ToString).ToString
            End If

            .Personas = (New Personas(da)).GetPersonasPorDocumentoEmpresa(.IdDocumentoPersona)

            .IdUsuario = dr(Entidades.DocumentoPersona.Columnas.IdUsuario.ToString).ToString
        End With
    End Sub

    ''' <summary>
    ''' Returns the current maximum id without adding one, or 0 when there are no rows or the
    ''' maximum is empty.
    ''' </summary>
    Public Function GetIdMaximo() As Integer
        Dim dt As DataTable
        Dim s As New SiCAP.SqlServer.DocumentosPersonas(da)
        dt = s.DocumentosPersonas_GetIdMaximo()
        Dim Maximo As Integer = 0
        If dt.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dt.Rows(0).Item("maximo").ToString()) Then
            Maximo = Integer.Parse(dt.Rows(0).Item("maximo").ToString())
        End If
        Return Maximo
    End Function

    ''' <summary>
    ''' Builds entities from GetAll, which means meses 1, with one CargarUno per row, including its
    ''' extra person lookups. An empty table gives an empty list.
    ''' </summary>
    Public Function GetTodos() As System.Collections.Generic.List(Of Entidades.DocumentoPersona)
        Dim dt As DataTable = GetAll()
        Dim o As Entidades.DocumentoPersona
        Dim os As New System.Collections.Generic.List(Of Entidades.DocumentoPersona)
        For Each dr As DataRow In dt.Rows
            o = New Entidades.DocumentoPersona
            CargarUno(o, dr)
            os.Add(o)
        Next
        Return os
    End Function

    ''' <summary>
    ''' A missing document raises an exception instead of returning an empty entity, and only the
    ''' first row is mapped.
    ''' </summary>
    Public Function GetUno(ByVal numeroDocumentoEmpresa As Long) As Brivitia.SiCAP.Entidades.DocumentoPersona
        Dim dt As DataTable
        Dim s As New SiCAP.SqlServer.DocumentosPersonas(da)
        dt = s.DocumentosPersonas_G1(numeroDocumentoEmpresa)
        Dim o As New Entidades.DocumentoPersona
        If dt.Rows.Count > 0 Then
            CargarUno(o, dt.Rows(0))
        Else
            Throw New System.Exception("No existe el Documento.")
        End If
        Return o
    End Function

    Public Function GetPorRangoFechas(ByVal FechaIngresoDesde As Date) As DataTable

        Dim s As New SiCAP.SqlServer.DocumentosPersonas(da)
        Return (s.DocumentosPersonas_GPorRangoFechas(FechaIngresoDesde))

    End Function

    Public Function GetDocumentosPersonas(ByVal Desde As Date, ByVal Hasta As Date, _
                                         ByVal tipoDocPersona As String, ByVal nroDocPersona As Long) As DataTable

        Dim s As New SiCAP.SqlServer.DocumentosPersonas(da)
        Return (s.DocumentosPersonas_GDocumentosPersonas(Desde, Hasta, tipoDocPersona, nroDocPersona))

    End Function

    Public Function GetDocumentosPersonasRango(ByVal Desde As Date, ByVal Hasta As Date, _
                                         ByVal tipoDocPersona As String, ByVal nroDocPersona As Long) As DataTable

        Dim s As New SiCAP.SqlServer.DocumentosPersonas(da)
        Return (s.DocumentosPersonas_GDocumentosPersonasRango(Desde, Hasta, tipoDocPersona, nroDocPersona))

    End Function

    ''' <summary>
    ''' This overload takes the person first and a single FechaIngreso, and calls
    ''' DocumentosEmpresas_GDocumentosPersonas on the command object.
    ''' </summary>
    Public Function GetDocumentosPersonas(ByVal tipoDocPersona As String, ByVal nroDocPersona As Long, ByVal FechaIngreso As Date) As DataTable

        Dim s As New SiCAP.SqlServer.DocumentosPersonas(da)
        Return (s.DocumentosEmpresas_GDocumentosPersonas(tipoDocPersona, nroDocPersona, FechaIngreso))

    End Function

    ''' <summary>
    ''' The Catch rethrows with a bare Throw, which keeps the original stack trace, so errors reach
    ''' the caller unchanged.
    ''' </summary>
    Public Function GetDocumentosAVencer(ByVal Desde As Date, ByVal Hasta As Date, _
                                         ByVal TipoDocumentoControl As String, _
                                         ByVal tipoDocPersona As String, ByVal nroDocPersona As Long) As DataTable

        Try
            Dim s As New SiCAP.SqlServer.DocumentosPersonas(da)
            Return (s.DocumentosPersonas_GDocumentosAVencer(Desde, Hasta, TipoDocumentoControl, tipoDocPersona, nroDocPersona))
        Catch ex As Exception
            Throw
        End Try

    End Function
    ''' <summary>
    ''' Runs the read inside its own transaction, which is committed once the table is loaded. On
    ''' failure it rolls back and rethrows, and the connection is closed in Finally either way.
    ''' </summary>
    Public Function GetPorDocumentosPersonasxPersona(ByVal documentos As String, ByVal tipoDocPersona As String, _
                                         ByVal nroDocPersona As Long) As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim dt As DataTable
            Dim s As New SiCAP.SqlServer.DocumentosPersonas(da)
            dt = s.GetPorDocumentoPersonasxPersona(documentos, tipoDocPersona, nroDocPersona)
            da.CommitTransaction()
            Return dt
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function
    ''' <summary>
    ''' Same transaction wrapper as the method above, filtering only by the documentos argument.
    ''' </summary>
    Public Function GetPorDocumentosPersonas(ByVal documentos As String) As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim dt As DataTable
            Dim s As New SiCAP.SqlServer.DocumentosPersonas(da)
            dt = s.GetPorDocumentoPersona(documentos)
            da.CommitTransaction()
            Return dt
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

End Class
