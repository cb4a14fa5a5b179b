' Business rules for persons. Writes and most lookups go through a SqlServer.Personas data object
' built on the da field, while the GetFiltrado* methods build their own SQL text from
' SelectFiltrado plus a WHERE clause. Every write (EjecutaSP, CambiarCodigo, GrabarHuella), and
' also GetPorFiltrosVarios, calls OpenConection, BeginTransaction, CommitTransaction or
' RollbakTransaction, and CloseConection on da in that order. CargarUno turns each row into a
' Persona and calls the TiposDocumento, Localidades and Proveedores rule classes for the related
' objects. Several document searches run an exact query first and, when it returns no rows, run a
' second LIKE query.
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.Datos
''' <summary>
''' Overrides the generator members declared by Base and adds person lookups, document filters and
''' Huella calls. Every data object is built with the da field, so whatever object the constructors
''' leave there serves all of them.
''' </summary>
Public Class Personas
    Inherits Base

#Region " Constructores "

    ''' <summary>
    ''' Sets NombreEntidad and gives this instance its own new DataAccess; the other constructor
    ''' runs this one first.
    ''' </summary>
    Public Sub New()
        NombreEntidad = "Personas"
        da = New DataAccess
    End Sub

    ''' <summary>
    ''' Me.New() runs first so NombreEntidad is set, then the DataAccess it created is replaced by
    ''' the caller's. Passing one accesoDatos to several rule objects makes them all issue their
    ''' calls through that same instance.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.New()
        da = accesoDatos

    End Sub

#End Region

#Region " Metodos Generador "

    ''' <summary>
    ''' The entity must be a Persona, because EjecutaSP casts it with CType; any other Entidad
    ''' subtype throws InvalidCastException before any call on da.
    ''' </summary>
    Public Overrides Sub Insertar(ByVal entidad As Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._I)
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._U)
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._D)
    End Sub

    ''' <summary>
    ''' The search value goes to the data layer in its ToString form, so a numeric Valor of 30500123
    ''' is sent as the text "30500123", paired with the column named in Columna.
    ''' </summary>
    Public Overrides Function Buscar(ByVal entidad As Entidades.Buscar) As System.Data.DataTable
        Return New Brivitia.SiCAP.SqlServer.Personas(da).Buscar(entidad.Columna, entidad.Valor.ToString())
    End Function

    ''' <summary>
    ''' Returns the same result as Buscar, but as a non-overriding public method that can be called
    ''' without going through the Base signature.
    ''' </summary>
    Public Function BuscarDT(ByVal entidad As Entidades.Buscar) As System.Data.DataTable

        Return New Brivitia.SiCAP.SqlServer.Personas(da).Buscar(entidad.Columna, entidad.Valor.ToString())
    End Function

    ''' <summary>
    ''' Same as BuscarDT, but passes numeroAcceso to the data layer as a third argument.
    ''' </summary>
    Public Function BuscarDT(ByVal entidad As Entidades.Buscar, ByVal numeroAcceso As Long) As System.Data.DataTable

        Return New Brivitia.SiCAP.SqlServer.Personas(da).Buscar(entidad.Columna, entidad.Valor.ToString(), numeroAcceso)
    End Function

    ''' <summary>
    ''' Returns the table that GetTodos converts into Persona objects, so its rows must carry every
    ''' column CargarUno reads.
    ''' </summary>
    Public Overrides Function GetAll() As System.Data.DataTable
        Return New Brivitia.SiCAP.SqlServer.Personas(da).Personas_GA()
    End Function

    ' no sé para que sirve, esta tb funciona.
    Public Function GetAll2() As System.Data.DataTable
        ' Same shape as GetAll but calls Personas_GA2; GetTodos uses GetAll, not this method.
        Return New Brivitia.SiCAP.SqlServer.Personas(da).Personas_GA2()
    End Function

#End Region

#Region " Metodos Especificos "

    ''' <summary>
    ''' Runs one write for tipo inside a single begin/commit pair. For _I and _U the row call and
    ''' GrabarFoto both run before CommitTransaction, so if GrabarFoto throws, the Catch calls
    ''' RollbakTransaction for both calls. _D sends only the two document keys and writes no photo.
    ''' A tipo outside these three cases matches no Case, so nothing is written, but
    ''' CommitTransaction is still called.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Entidades.Entidad, ByVal tipo As Base.TipoSP)
        Dim o As Entidades.Persona
        ' The cast sits outside the Try, so a wrong entity type throws before OpenConection and
        ' none of the Catch or Finally calls run.
        o = CType(entidad, Entidades.Persona)

        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim oD As Brivitia.SiCAP.SqlServer.Personas = New SqlServer.Personas(da)

            Select Case tipo
                Case TipoSP._I

                    ' Reads o.Localidad.IdLocalidad and three Proveedor members, so a Persona
                    ' whose Localidad or Proveedor is Nothing throws NullReferenceException here.
                    ' That exception lands in the Catch and leads to RollbakTransaction.
                    oD.Personas_I(o.TipoDocPersona.TipoDocumento, o.NroDocPersona, o.NombrePersona, o.Direccion, o.Localidad.IdLocalidad, o.Telefono, _
                        o.Celular, o.CorreoElectronico, o.FechaNacimiento, o.FechaAlta, o.Observacion, o.Activo, _
                        o.IdTipoAcceso, o.Proveedor.TipoDocProveedor, o.Proveedor.NroDocProveedor, o.IdAreaComun, _
                        o.FechaVtoInduccSeguridad, o.Proveedor.IdProveedor)
                    oD.GrabarFoto(o.Foto, o.TipoDocPersona.TipoDocumento, o.NroDocPersona)

                Case TipoSP._U

                    oD.Personas_U(o.TipoDocPersona.TipoDocumento, o.NroDocPersona, o.NombrePersona, o.Direccion, o.Localidad.IdLocalidad, o.Telefono, _
                        o.Celular, o.CorreoElectronico, o.FechaNacimiento, o.FechaAlta, o.Observacion, o.Activo, _
                        o.IdTipoAcceso, o.Proveedor.TipoDocProveedor, o.Proveedor.NroDocProveedor, o.IdAreaComun, _
                        o.FechaVtoInduccSeguridad, o.Proveedor.IdProveedor)
                    oD.GrabarFoto(o.Foto, o.TipoDocPersona.TipoDocumento, o.NroDocPersona)

                Case TipoSP._D

                    oD.Personas_D(o.TipoDocPersona.TipoDocumento, o.NroDocPersona)

            End Select

            ' Reached only when every call in the selected Case returned normally.
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            ' Rethrows the same exception object after the rollback; with Throw ex the stack trace
            ' starts at this line, unlike the bare Throw in GetPorFiltrosVarios.
            Throw ex
        Finally
            ' Runs on every path: after commit, and after rollback before the exception leaves the
            ' method.
            da.CloseConection()
        End Try

    End Sub

    ''' <summary>
    ''' Copies one row into o by column name, taking each name from Persona.Columnas, so the row
    ''' must contain every column read here or the indexer throws. Values go through ToString before
    ''' parsing, so a DBNull becomes "" and then Long.Parse, Integer.Parse, DateTime.Parse or
    ''' Boolean.Parse throws FormatException. Only Foto, IdProveedor and FechaVtoInduccSeguridad are
    ''' checked for empty values first.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Persona, ByVal dr As System.Data.DataRow)

        With o

            ' Each row triggers separate lookups through other rule classes built on the same da.
            ' GetTodos over 200 rows therefore makes 200 TiposDocumento and 200 Localidades calls,
            ' plus Proveedores calls for rows that have a provider.
            .TipoDocPersona = New Brivitia.Reglas.TiposDocumento(da).GetUno(dr(Persona.Columnas.TipoDocPersona.ToString).ToString)
            .NroDocPersona = Long.Parse(dr(Persona.Columnas.NroDocPersona.ToString).ToString)
            .NombrePersona = dr(Persona.Columnas.NombrePersona.ToString).ToString
            .Direccion = dr(Persona.Columnas.Direccion.ToString).ToString

            .Localidad = New Brivitia.Reglas.Localidades(da).GetUna(Integer.Parse(dr(Persona.Columnas.IdLocalidad.ToString).ToString))

            .Telefono = dr(Persona.Columnas.Telefono.ToString).ToString
            .Celular = dr(Persona.Columnas.Celular.ToString).ToString
            .CorreoElectronico = dr(Persona.Columnas.CorreoElectronico.ToString).ToString

            ' DateTime.Parse uses the current culture, so how the text of a date column is read
            ' depends on the thread's culture settings.
            .FechaAlta = DateTime.Parse(dr(Persona.Columnas.FechaAlta.ToString).ToString)
            .FechaNacimiento = DateTime.Parse(dr(Persona.Columnas.FechaNacimiento.ToString).ToString)

            ' DBNull.ToString() gives "", which skips the photo, while a byte array's ToString()
            ' returns its type name, which is never empty. So this test separates a NULL Foto from
            ' a stored one.
            If Not String.IsNullOrEmpty(dr(Persona.Columnas.Foto.ToString).ToString()) Then

                Dim TempBytes As Byte()
                TempBytes = CType(dr(Persona.Columnas.Foto.ToString), Byte())

                ' The MemoryStream is not disposed: a Bitmap built from a stream needs that stream
                ' to stay open for the image's lifetime.
                Dim MS As New System.IO.MemoryStream(TempBytes)
                .Foto = New System.Drawing.Bitmap(MS)
            End If

            .Observacion = dr(Persona.Columnas.Observacion.ToString).ToString
            ' Boolean.Parse accepts only "True" or "False" (any case, surrounding spaces allowed),
            ' which matches the bit column's ToString form; any other text throws FormatException.
            .Activo = Boolean.Parse(dr(Persona.Columnas.Activo.ToString).ToString)
            .IdTipoAcceso = dr(Persona.Columnas.IdTipoAcceso.ToString).ToString
            .NombreTipoAcceso = dr(Persona.Columnas.NombreTipoAcceso.ToString).ToString

            ' PR.IdProveedor comes from a LEFT JOIN in SelectFiltrado, so a person without a
            ' matching provider has an empty value here and Proveedor is left as the Persona's
            ' default.
            If Not String.IsNullOrEmpty(dr(Persona.Columnas.IdProveedor.ToString).ToString) Then
                ' The id is parsed as Integer and then widened to Long, so a value above
                ' 2147483647 throws OverflowException even though GetUno takes a Long. Proveedores
                ' is built with no argument, unlike the two lookups above, which receive da.
                .Proveedor = New Brivitia.Reglas.Proveedores().GetUno(CType(Integer.Parse(dr(Persona.Columnas.IdProveedor.ToString).ToString), Long), False)
            End If

            .IdAreaComun = dr(Persona.Columnas.IdAreaComun.ToString).ToString

            ' When the column is NULL, FechaVtoInduccSeguridad keeps whatever default the new
            ' Persona has.
            If Not String.IsNullOrEmpty(dr(Persona.Columnas.FechaVtoInduccSeguridad.ToString).ToString) Then
                .FechaVtoInduccSeguridad = DateTime.Parse(dr(Persona.Columnas.FechaVtoInduccSeguridad.ToString).ToString)
            End If

        End With

    End Sub

    ''' <summary>
    ''' Sends the origin and destination document keys to Personas_CC unchanged, inside the same
    ''' open, begin, commit or rollback, close sequence as EjecutaSP.
    ''' </summary>
    Public Sub CambiarCodigo(ByVal tipoDocPersonaOrigen As String, ByVal nroDocPersonaOrigen As Long, ByVal tipoDocPersonaDestino As String, ByVal nroDocPersonaDestino As Long)
        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim o As Brivitia.SiCAP.SqlServer.Personas = New Brivitia.SiCAP.SqlServer.Personas(da)
            o.Personas_CC(tipoDocPersonaOrigen, nroDocPersonaOrigen, tipoDocPersonaDestino, nroDocPersonaDestino)

            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Builds one Persona per GetAll row through CargarUno; an empty table gives an empty list, and
    ''' one unparseable row throws and discards the whole list.
    ''' </summary>
    Public Function GetTodos() As System.Collections.Generic.List(Of Persona)

        Dim dt As System.Data.DataTable = Me.GetAll()
        Dim o As Persona
        Dim oLista As New System.Collections.Generic.List(Of Persona)
        For Each dr As System.Data.DataRow In dt.Rows

            o = New Persona
            Me.CargarUno(o, dr)
            oLista.Add(o)
        Next

        Return oLista
    End Function

    Public Function GetPersonasActivas() As System.Data.DataTable
        Return New Brivitia.SiCAP.SqlServer.Personas(da).GetPersonasActivas()
    End Function

    Public Function GetHuellas() As System.Data.DataTable
        Return New Brivitia.SiCAP.SqlServer.PersonasHuellas(da).RecuperarHuellasTodas
    End Function

    ''' <summary>
    ''' Lists active persons whose Direccion contains the given text, ordered by Direccion.
    ''' EscaparTexto doubles quotes, so the input O'Higgins becomes LIKE '%O''Higgins%'. A Nothing
    ''' argument stays Nothing, AppendFormat writes it as empty text, and LIKE '%%' matches every
    ''' active person with a non-null Direccion. % and _ typed in the input still act as LIKE
    ''' wildcards.
    ''' </summary>
    Public Function GetFiltradoPorDireccion(ByVal direccionProveedor As String) As System.Data.DataTable
        Dim stb As New System.Text.StringBuilder("")
        SelectFiltrado(stb)
        With stb
            .AppendLine(" WHERE P.Activo = 'True' ")
            .AppendFormat(" AND P.Direccion LIKE '%{0}%' ", EscaparTexto(direccionProveedor))
            .AppendLine(" ORDER BY P.Direccion ")
        End With
        Return Me.DataServer.GetDataTable(stb.ToString())
    End Function

    ''' <summary>
    ''' Long.Parse throws FormatException on text such as "30.500.123" or "", before any query runs.
    ''' </summary>
    Public Function GetUno(ByVal tipoDocPersona As String, ByVal nroDocPersona As String) As Persona
        Return GetUno(tipoDocPersona, Long.Parse(nroDocPersona))

    End Function

    ''' <summary>
    ''' Uses only the first row of Personas_G1 and throws an Exception with a fixed message when
    ''' none comes back; _GetUno is the variant that does not throw.
    ''' </summary>
    Public Function GetUno(ByVal tipoDocPersona As String, ByVal nroDocPersona As Long) As Persona

        Dim dt As System.Data.DataTable = New Brivitia.SiCAP.SqlServer.Personas(da).Personas_G1(tipoDocPersona, nroDocPersona)
        Dim o As New Persona
        If dt.Rows.Count > 0 Then
            Me.CargarUno(o, dt.Rows(0))
        Else
            Throw New Exception("No existe la Persona.")
        End If

        Return o
    End Function

    ''' <summary>
    ''' Defaults to throwing when no active person has that exact number.
    ''' </summary>
    Public Function GetUnoPorNroDocumentoExacto(ByVal nroDocPersona As Long) As Persona
        Return GetUnoPorNroDocumentoExacto(nroDocPersona, Base.AccionesSiNoExisteRegistro.SiNoExisteDevuelveExcepcion)
    End Function

    ''' <summary>
    ''' The lookup goes through GetFiltradoPorNroDocumentoExacto, which keeps only P.Activo =
    ''' 'True', so an inactive person with that number is handled as missing. When two document
    ''' types share the number, the first row by NombrePersona wins. An accion other than the two
    ''' checked values returns the empty new Persona.
    ''' </summary>
    Public Function GetUnoPorNroDocumentoExacto(ByVal nroDocPersona As Long, ByVal accion As Base.AccionesSiNoExisteRegistro) As Persona

        Dim dao As New Brivitia.SiCAP.SqlServer.Personas(da)
        Dim dt As System.Data.DataTable = Me.GetFiltradoPorNroDocumentoExacto(nroDocPersona)

        Dim o As New Persona
        If dt.Rows.Count > 0 Then
            Me.CargarUno(o, dt.Rows(0))
        Else
            If accion = Base.AccionesSiNoExisteRegistro.SiNoExisteDevuelveExcepcion Then
                Throw New Exception(String.Format("No existe Persona con Nro de Documento {0}.", nroDocPersona))
            ElseIf accion = Base.AccionesSiNoExisteRegistro.SiNoExisteDevuelveNothing Then
                Return Nothing
            End If

        End If

        Return o
    End Function

    ''' <summary>
    ''' Same query as GetUno, but when no row comes back it returns an empty new Persona instead of
    ''' throwing, so callers can only tell the cases apart by its fields.
    ''' </summary>
    Public Function _GetUno(ByVal tipoDocPersona As String, ByVal nroDocPersona As Long) As Persona

        Dim dt As System.Data.DataTable = New Brivitia.SiCAP.SqlServer.Personas(da).Personas_G1(tipoDocPersona, nroDocPersona)
        Dim o As New Persona
        If dt.Rows.Count > 0 Then
            Me.CargarUno(o, dt.Rows(0))
        End If

        Return o
    End Function

    ''' <summary>
    ''' This method and the GetPorNombre* methods below pass their arguments straight to the
    ''' matching SqlServer.Personas method and return its table unchanged.
    ''' </summary>
    Public Function GetPorNombre(ByVal nombrePersona As String) As System.Data.DataTable
        Return New Brivitia.SiCAP.SqlServer.Personas(da).GetPorNombre(nombrePersona)
    End Function

    Public Function GetPorNombreAcceso(ByVal nombrePersona As String, ByVal IdTipoAcceso As String) As System.Data.DataTable
        Return New Brivitia.SiCAP.SqlServer.Personas(da).GetPorNombreAcceso(nombrePersona, IdTipoAcceso)
    End Function

    Public Function GetPorNombreProveedor(ByVal nombrePersona As String, ByVal TipoDocProveedor As String, ByVal NroDocProveedor As Long) As System.Data.DataTable
        Return New Brivitia.SiCAP.SqlServer.Personas(da).GetPorNombreProveedor(nombrePersona, TipoDocProveedor, NroDocProveedor)
    End Function

    Public Function GetPorNombreProveedorId(ByVal nombrePersona As String, ByVal IdProveedor As Long) As System.Data.DataTable
        Return New Brivitia.SiCAP.SqlServer.Personas(da).GetPorNombreProveedorId(nombrePersona, IdProveedor)
    End Function

    Public Function GetPorNombreEmpleado(ByVal nombrePersona As String) As System.Data.DataTable
        Return New Brivitia.SiCAP.SqlServer.Personas(da).GetPorNombreEmpleado(nombrePersona)
    End Function

    ' Linea agregada 3/8/2019
    Public Function Get1(ByVal tipoDocPersona As String, ByVal nroDocPersona As Long) As System.Data.DataTable

        ' Returns the raw Personas_G1 table that GetUno reads, without building a Persona or the
        ' related lookups CargarUno performs.
        Return New Brivitia.SiCAP.SqlServer.Personas(da).Personas_G1(tipoDocPersona, nroDocPersona)
    End Function

    ''' <summary>
    ''' Returns "" when there is no row or Activo is NULL, otherwise "ACTIVO" or "INACTIVO" from
    ''' CBool of the column text; a stored True gives "ACTIVO".
    ''' </summary>
    Public Function GetEstado(ByVal tipoDocPersona As String, ByVal nroDocPersona As Long) As String

        Dim dt As System.Data.DataTable = New Brivitia.SiCAP.SqlServer.Personas(da).Personas_G1(tipoDocPersona, nroDocPersona)
        Dim Estado As String = ""
        If dt.Rows.Count > 0 Then
            If Not String.IsNullOrEmpty(dt.Rows(0)("Activo").ToString()) Then
                Estado = CStr(IIf(CBool(dt.Rows(0)("Activo").ToString()), "ACTIVO", "INACTIVO"))
            End If
        End If

        Return Estado
    End Function

    ''' <summary>
    ''' Returns 0 when the query returns no row or its maximo column is NULL; a maximo of 30500123
    ''' comes back as 30500123.
    ''' </summary>
    Public Function GetNroDocumentoMaximo(ByVal TipoDocumento As String) As Long

        Dim dt As System.Data.DataTable = New Brivitia.SiCAP.SqlServer.Personas(da).Personas_GetNroDocumentoMaximo(TipoDocumento)
        Dim maximo As Long = 0
        If dt.Rows.Count > 0 Then
            If Not String.IsNullOrEmpty(dt.Rows(0)("maximo").ToString()) Then
                maximo = Long.Parse(dt.Rows(0)("maximo").ToString())
            End If
        End If

        Return maximo
    End Function

#End Region

#Region " Metodos generador de consultas "

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a quoted SQL literal: "D'Angelo"
    ''' becomes "D''Angelo". Nothing stays Nothing.
    ''' </summary>
    Private Shared Function EscaparTexto(ByVal valor As String) As String
        If valor Is Nothing Then Return Nothing
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Appends the SELECT and JOIN text shared by every GetFiltrado* query and stops after the last
    ''' JOIN, so the caller must append the WHERE and ORDER BY clauses. The INNER JOINs drop persons
    ''' with no matching TiposAccesos or AreasComunes row; the LEFT JOINs keep persons with no
    ''' locality or provider, leaving those columns NULL. The selected columns include every column
    ''' CargarUno reads, NombreTipoAcceso among them.
    ''' </summary>
    Private Sub SelectFiltrado(ByRef stb As System.Text.StringBuilder)
        With stb
            .AppendLine("SELECT P.TipoDocPersona")
            .AppendLine("      ,P.NroDocPersona")
            .AppendLine("      ,P.NombrePersona")
            .AppendLine("       ,TA.NombreTipoAcceso")
            .AppendLine("      ,P.Direccion")
            .AppendLine("      ,P.IdLocalidad")
            .AppendLine("      ,L.NombreLocalidad")
            .AppendLine("      ,P.Telefono")
            .AppendLine("      ,P.Celular")
            .AppendLine("      ,P.CorreoElectronico")
            .AppendLine("      ,P.FechaNacimiento")
            .AppendLine("      ,P.FechaAlta")
            .AppendLine("      ,P.Observacion")
            .AppendLine("      ,P.Activo")
            .AppendLine("      ,P.idTipoAcceso")
            .AppendLine("      ,P.TipoDocProveedor")
            .AppendLine("      ,P.NroDocProveedor")
            .AppendLine("     ,PR.IdProveedor")
            .AppendLine("      ,PR.NombreProveedor")
            .AppendLine("      ,P.IdAreaComun")
            .AppendLine("      ,AC.NombreAreaComun")
            .AppendLine("      ,P.FechaVtoInduccSeguridad")
            .AppendLine("      ,P.Foto")
            .AppendLine(" FROM Personas P")
            .AppendLine(" LEFT JOIN Localidades L ON L.IdLocalidad = P.IdLocalidad ")
            .AppendLine("  INNER JOIN TiposAccesos TA ON TA.IdtipoAcceso = P.IdtipoAcceso")
            .AppendLine("  INNER JOIN AreasComunes AC ON AC.IdAreaComun = P.IdAreaComun")
            .AppendLine(" LEFT JOIN Proveedores PR ON PR.TipoDocProveedor = P.TipoDocProveedor AND PR.NroDocProveedor = P.NroDocProveedor")
        End With
    End Sub

    ''' <summary>
    ''' Same pattern as GetFiltradoPorDireccion, matching NombrePersona instead; the name is escaped
    ''' the same way and results are ordered by name.
    ''' </summary>
    Public Function GetFiltradoPorNombre(ByVal nombre As String) As System.Data.DataTable
        Dim stb As New System.Text.StringBuilder("")
        SelectFiltrado(stb)
        With stb
            .AppendLine(" WHERE P.Activo = 'True' ")
            .AppendFormat(" AND P.NombrePersona LIKE '%{0}%' ", EscaparTexto(nombre))
            .AppendLine(" ORDER BY P.NombrePersona ")

        End With
        Dim s As String = stb.ToString()
        Return Me.DataServer.GetDataTable(s)
    End Function

    ''' <summary>
    ''' Compares the number as text with wildcards on both sides, so 45 matches 12345678 and
    ''' 45000000. A negative number adds no document condition and returns every active person.
    ''' </summary>
    Public Function GetFiltradoPorNroDocumento(ByVal nroDocumento As Long) As System.Data.DataTable
        Dim stb As New System.Text.StringBuilder("")

        SelectFiltrado(stb)
        With stb
            .AppendLine(" WHERE P.Activo = 'True' ")

            If (nroDocumento >= 0) Then
                .AppendFormat(" AND" + vbTab + "P.NroDocPersona LIKE '%" + nroDocumento.ToString() + "%' ")
            End If
            .AppendLine(" ORDER BY P.NombrePersona ")
        End With
        Dim s As String = stb.ToString()
        Return Me.DataServer.GetDataTable(s)
    End Function
    ''' <summary>
    ''' Equality instead of LIKE, so 45 matches only 45. A negative number again leaves the document
    ''' unfiltered.
    ''' </summary>
    Public Function GetFiltradoPorNroDocumentoExacto(ByVal nroDocumento As Long) As System.Data.DataTable
        Dim stb As New System.Text.StringBuilder("")
        SelectFiltrado(stb)
        With stb
            .AppendLine(" WHERE P.Activo = 'True' ")

            If (nroDocumento >= 0) Then
                .AppendFormat(" AND" + vbTab + "P.NroDocPersona ='" + nroDocumento.ToString() + "' ")
            End If
            .AppendLine(" ORDER BY P.NombrePersona ")
        End With
        Dim s As String = stb.ToString()
        Return Me.DataServer.GetDataTable(s)
    End Function


    ''' <summary>
    ''' The first query treats an empty or Nothing tipoDocumento as no type filter and a negative
    ''' nroDocumento as no number filter. If that returns no rows and BusquedaParcial is True, a
    ''' second query runs, as described below.
    ''' </summary>
    Public Function GetFiltradoPorTipoYNroDocumento(ByVal tipoDocumento As String, ByVal nroDocumento As Long, Optional ByVal BusquedaParcial As Boolean = True) As System.Data.DataTable
        Dim stb As New System.Text.StringBuilder("")
        ' Escaped once here so both the exact query and the LIKE query use the doubled-quote form.
        tipoDocumento = EscaparTexto(tipoDocumento)

        SelectFiltrado(stb)
        With stb
            .AppendLine(" WHERE P.Activo = 'True' ")
            If Not String.IsNullOrEmpty(tipoDocumento) Then
                .AppendFormat(" AND P.TipoDocPersona='{0}' ", tipoDocumento)
            End If
            If (nroDocumento >= 0) Then
                .AppendFormat(" AND" + vbTab + "P.NroDocPersona ='" + nroDocumento.ToString() + "' ")
            End If
            .AppendLine(" ORDER BY P.NombrePersona ")
        End With
        Dim s As String = stb.ToString()
        Dim dt As System.Data.DataTable = Me.DataServer.GetDataTable(s)

        ' Si no hay resultados buscando el documento exacto y la B.P. está habilitada se busca el documento con comodines
        ' lo que busca los documentos que "comienzan" por el nro de documento buscado.
        ' Usado en la Carga de Visita Trabajo al buscar un Proveedor.

        If dt.Rows.Count = 0 And BusquedaParcial = True Then
            ' When the exact search finds nothing and BusquedaParcial is True, this second query
            ' matches the number anywhere in NroDocPersona, not only at its start: 123 matches
            ' 123, 41230 and 9123. As in the first query, an empty tipoDocumento leaves the type
            ' unfiltered. A negative number is searched as text, so -1 becomes LIKE '%-1%'.
            stb.Length = 0
            SelectFiltrado(stb)
            With stb
                .AppendLine(" WHERE P.Activo = 'True' ")
                If Not String.IsNullOrEmpty(tipoDocumento) Then
                    .AppendLine("   AND P.TipoDocPersona ='" + tipoDocumento + "' ")
                End If
                .AppendLine("   AND P.NroDocPersona LIKE '%" + nroDocumento.ToString() + "%' ")
                .AppendLine(" ORDER BY P.NombrePersona ")
            End With
            dt = da.GetDataTable(stb.ToString())
        End If

        Return dt
    End Function

    ''' <summary>
    ''' Same two-step search as GetFiltradoPorTipoYNroDocumento, with an equality on P.IdTipoAcceso
    ''' in both queries. The LIKE query always adds the type condition, even when tipoDocumento is
    ''' empty or Nothing (string + Nothing gives the other operand), producing TipoDocPersona =''
    ''' there. The LIKE also matches anywhere in the number: 777 finds 1777 and 77700.
    ''' </summary>
    Public Function GetFiltradoPorTipoYNroDocumentoAcceso(ByVal tipoDocumento As String, ByVal nroDocumento As Long, ByVal IdTipoAcceso As String, Optional ByVal BusquedaParcial As Boolean = True) As System.Data.DataTable
        Dim stb As New System.Text.StringBuilder("")
        tipoDocumento = EscaparTexto(tipoDocumento)
        IdTipoAcceso = EscaparTexto(IdTipoAcceso)

        SelectFiltrado(stb)
        With stb
            .AppendLine(" WHERE P.Activo = 'True' ")
            If Not String.IsNullOrEmpty(tipoDocumento) Then
                .AppendFormat(" AND P.TipoDocPersona='{0}' ", tipoDocumento)
            End If
            If (nroDocumento >= 0) Then
                .AppendFormat(" AND" + vbTab + "P.NroDocPersona ='" + nroDocumento.ToString() + "' ")
            End If
            .AppendLine(" AND P.IdTipoAcceso = '" & IdTipoAcceso & "'")
            .AppendLine(" ORDER BY P.NombrePersona ")
        End With
        Dim s As String = stb.ToString()
        Dim dt As System.Data.DataTable = Me.DataServer.GetDataTable(s)

        ' Si no hay resultados buscando el documento exacto y la B.P. está habilitada se busca el documento con comodines
        ' lo que busca los documentos que "comienzan" por el nro de documento buscado.
        ' Usado en la Carga de Visita Trabajo al buscar un Proveedor.

        If dt.Rows.Count = 0 And BusquedaParcial = True Then
            stb.Length = 0
            SelectFiltrado(stb)
            With stb
                .AppendLine(" WHERE P.Activo = 'True' ")
                .AppendLine("   AND P.TipoDocPersona ='" + tipoDocumento + "' ")
                .AppendLine("   AND P.NroDocPersona LIKE '%" + nroDocumento.ToString() + "%' ")
                .AppendLine(" AND P.IdTipoAcceso = '" & IdTipoAcceso & "'")
                .AppendLine(" ORDER BY P.NombrePersona ")
            End With
            dt = da.GetDataTable(stb.ToString())
        End If

        Return dt
    End Function

    ''' <summary>
    ''' Adds provider type and number as equalities to both queries; NroDocProveedor is written as
    ''' an unquoted numeric literal, TipoDocProveedor as an escaped quoted string. As in the Acceso
    ''' variant, the LIKE query always adds the person-type condition, even when tipoDocumento is
    ''' empty.
    ''' </summary>
    Public Function GetFiltradoPorTipoYNroDocumentoProveedor(ByVal tipoDocumento As String, ByVal nroDocumento As Long,
        ByVal TipoDocProveedor As String, ByVal NroDocProveedor As Long,
        Optional ByVal BusquedaParcial As Boolean = True) As System.Data.DataTable
        Dim stb As New System.Text.StringBuilder("")
        tipoDocumento = EscaparTexto(tipoDocumento)
        TipoDocProveedor = EscaparTexto(TipoDocProveedor)

        SelectFiltrado(stb)
        With stb
            .AppendLine(" WHERE P.Activo = 'True' ")
            If Not String.IsNullOrEmpty(tipoDocumento) Then
                .AppendFormat(" AND P.TipoDocPersona='{0}' ", tipoDocumento)
            End If
            If (nroDocumento >= 0) Then
                .AppendFormat(" AND" + vbTab + "P.NroDocPersona ='" + nroDocumento.ToString() + "' ")
            End If
            .AppendLine("   AND P.TipoDocProveedor = '" + TipoDocProveedor + "'")
            .AppendLine("   AND P.NroDocProveedor = " & NroDocProveedor)
            .AppendLine(" ORDER BY P.NombrePersona ")
        End With
        Dim s As String = stb.ToString()
        Dim dt As System.Data.DataTable = Me.DataServer.GetDataTable(s)

        ' Si no hay resultados buscando el documento exacto y la B.P. está habilitada se busca el documento con comodines
        ' lo que busca los documentos que "comienzan" por el nro de documento buscado.
        ' Usado en la Carga de Visita Trabajo al buscar un Proveedor.

        If dt.Rows.Count = 0 And BusquedaParcial = True Then
            stb.Length = 0
            SelectFiltrado(stb)
            With stb
                .AppendLine(" WHERE P.Activo = 'True' ")
                .AppendLine("   AND P.TipoDocPersona ='" + tipoDocumento + "' ")
                .AppendLine("   AND P.NroDocPersona LIKE '%" + nroDocumento.ToString() + "%' ")
                .AppendLine("   AND P.TipoDocProveedor = '" + TipoDocProveedor + "'")
                .AppendLine("   AND P.NroDocProveedor = " & NroDocProveedor)
                .AppendLine(" ORDER BY P.NombrePersona ")
            End With
            dt = da.GetDataTable(stb.ToString())
        End If

        Return dt
    End Function

    ''' <summary>
    ''' The exact query combines the optional document filters with P.IdProveedor. The second query
    ''' drops both document conditions entirely, so when provider 15 has no active person numbered
    ''' 999, it returns every active person of provider 15.
    ''' </summary>
    Public Function GetFiltradoPorIdProveedor(ByVal tipoDocumento As String, ByVal nroDocumento As Long,
        ByVal IdProveedor As Long,
        Optional ByVal BusquedaParcial As Boolean = True) As System.Data.DataTable
        Dim stb As New System.Text.StringBuilder("")
        tipoDocumento = EscaparTexto(tipoDocumento)

        SelectFiltrado(stb)
        With stb
            .AppendLine(" WHERE P.Activo = 'True' ")
            If Not String.IsNullOrEmpty(tipoDocumento) Then
                .AppendFormat(" AND P.TipoDocPersona='{0}' ", tipoDocumento)
            End If
            If (nroDocumento >= 0) Then
                .AppendFormat(" AND" + vbTab + "P.NroDocPersona ='" + nroDocumento.ToString() + "' ")
            End If
            .AppendLine("   AND P.IdProveedor = " & IdProveedor)
            .AppendLine(" ORDER BY P.NombrePersona ")
        End With
        Dim s As String = stb.ToString()
        Dim dt As System.Data.DataTable = Me.DataServer.GetDataTable(s)

        ' Si no hay resultados buscando el documento exacto y la B.P. está habilitada se busca el documento con comodines
        ' lo que busca los documentos que "comienzan" por el nro de documento buscado.
        ' Usado en la Carga de Visita Trabajo al buscar un Proveedor.

        If dt.Rows.Count = 0 And BusquedaParcial = True Then
            stb.Length = 0
            SelectFiltrado(stb)
            With stb
                .AppendLine(" WHERE P.Activo = 'True' ")
                .AppendLine("   AND P.IdProveedor = " & IdProveedor)
                .AppendLine(" ORDER BY P.NombrePersona ")
            End With
            dt = da.GetDataTable(stb.ToString())
        End If

        Return dt
    End Function

    ''' <summary>
    ''' Restricts both queries to access types whose TA.EsEmpleado is 'True', reached through the
    ''' INNER JOIN in SelectFiltrado. Unlike the Acceso and Proveedor variants, the LIKE query keeps
    ''' the type condition optional.
    ''' </summary>
    Public Function GetFiltradoPorTipoYNroDocumentoEmpleado(ByVal tipoDocumento As String, ByVal nroDocumento As Long, Optional ByVal BusquedaParcial As Boolean = True) As System.Data.DataTable
        Dim stb As New System.Text.StringBuilder("")
        tipoDocumento = EscaparTexto(tipoDocumento)

        SelectFiltrado(stb)
        With stb
            .AppendLine(" WHERE P.Activo = 'True' ")
            .AppendLine(" AND TA.EsEmpleado = 'True'")
            If Not String.IsNullOrEmpty(tipoDocumento) Then
                .AppendFormat(" AND P.TipoDocPersona='{0}' ", tipoDocumento)
            End If
            If (nroDocumento >= 0) Then
                .AppendFormat(" AND" + vbTab + "P.NroDocPersona ='" + nroDocumento.ToString() + "' ")
            End If
            .AppendLine(" ORDER BY P.NombrePersona ")
        End With
        Dim s As String = stb.ToString()
        Dim dt As System.Data.DataTable = da.GetDataTable(s)

        ' Si no hay resultados buscando el documento exacto y la B.P. está habilitada se busca el documento con comodines
        ' lo que busca los documentos que "comienzan" por el nro de documento buscado.
        ' Usado en la Carga de Visita Trabajo al buscar un Proveedor.

        If dt.Rows.Count = 0 And BusquedaParcial = True Then
            stb.Length = 0
            SelectFiltrado(stb)
            With stb
                .AppendLine(" WHERE P.Activo = 'True' ")
                .AppendLine(" AND TA.EsEmpleado = 'True'")
                If Not String.IsNullOrEmpty(tipoDocumento) Then
                    .AppendLine("   AND P.TipoDocPersona ='" + tipoDocumento + "' ")
                End If
                .AppendLine("   AND P.NroDocPersona LIKE '%" + nroDocumento.ToString() + "%' ")
                .AppendLine(" ORDER BY P.NombrePersona ")
            End With
            dt = da.GetDataTable(stb.ToString())
        End If

        Return dt
    End Function

    ''' <summary>
    ''' Wraps a read in the same transaction sequence as the writes. The Return inside Try still
    ''' runs Finally, calling CloseConection, before the table reaches the caller. NroDocPersona is
    ''' an Integer here, so numbers above 2147483647 cannot be passed, unlike the Long used
    ''' elsewhere. The bare Throw keeps the original stack trace.
    ''' </summary>
    Public Function GetPorFiltrosVarios(ByVal tipoDocPersona As String, ByVal NroDocPersona As Integer, ByVal Activo As String) As System.Data.DataTable

        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim res As System.Data.DataTable = New Brivitia.SiCAP.SqlServer.Personas(da).GetPorFiltrosVarios(tipoDocPersona, NroDocPersona, Activo)

            da.CommitTransaction()

            Return res
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Turns each row of the visit's table into a Persona through CargarUno, so that query must
    ''' return every column CargarUno reads; an empty table gives an empty list.
    ''' </summary>
    Public Function GetPersonasPorVisitaTrabajo(ByVal numeroVisitaTrabajo As Long) As System.Collections.Generic.List(Of Persona)

        Dim dt As System.Data.DataTable
        dt = (New Brivitia.SiCAP.SqlServer.VisitasTrabajosPersonas(da).GetPersonasPorVisitaTrabajo(numeroVisitaTrabajo))

        Dim o As Persona
        Dim oLista As New System.Collections.Generic.List(Of Persona)
        For Each dr As System.Data.DataRow In dt.Rows
            o = New Persona
            Me.CargarUno(o, dr)
            oLista.Add(o)
        Next

        Return oLista

    End Function

    ''' <summary>
    ''' Same row-to-Persona conversion as GetPersonasPorVisitaTrabajo, starting from the document's
    ''' table.
    ''' </summary>
    Public Function GetPersonasPorDocumentoEmpresa(ByVal IdDocumentoEmpresa As Long) As System.Collections.Generic.List(Of Persona)

        Dim dt As System.Data.DataTable = (New Brivitia.SiCAP.SqlServer.DocumentosEmpresasPersonas(da).GetPersonasPorDocumentoEmpresa(IdDocumentoEmpresa))
        Dim o As Persona
        Dim oLista As New System.Collections.Generic.List(Of Persona)
        For Each dr As System.Data.DataRow In dt.Rows
            o = New Persona
            Me.CargarUno(o, dr)
            oLista.Add(o)
        Next

        Return oLista

    End Function

    ''' <summary>
    ''' Same conversion again, starting from the IngresosEgresos table for numeroIngresoEgreso.
    ''' </summary>
    Public Function GetPersonasPorAcceso(ByVal numeroIngresoEgreso As Long) As System.Collections.Generic.List(Of Persona)

        Dim dt As System.Data.DataTable
        dt = (New Brivitia.SiCAP.SqlServer.IngresosEgresos(da).GetPersonasPorAcceso(numeroIngresoEgreso))

        Dim o As Persona
        Dim oLista As New System.Collections.Generic.List(Of Persona)
        For Each dr As System.Data.DataRow In dt.Rows
            o = New Persona
            Me.CargarUno(o, dr)
            oLista.Add(o)
        Next

        Return oLista

    End Function

    ''' <summary>
    ''' The data object is created before the Try, and only the single GrabarHuella call sits
    ''' between begin and commit. Posicion is passed through unchanged, together with the person's
    ''' two document keys.
    ''' </summary>
    Public Sub GrabarHuella(ByVal huella As String, ByVal tipoDocPersona As String, ByVal nroDocPersona As Long, Posicion As Int32)

        Dim oHuellas = New Brivitia.SiCAP.SqlServer.PersonasHuellas(da)
        Try
            da.OpenConection()
            da.BeginTransaction()
            oHuellas.GrabarHuella(huella, tipoDocPersona, nroDocPersona, Posicion)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub
    ''' <summary>
    ''' Returns the data layer's table for the person, without the transaction calls that
    ''' GrabarHuella makes.
    ''' </summary>
    Public Function RecuperarHuellas(ByVal tipoDocPersona As String, ByVal nroDocPersona As Long) As System.Data.DataTable
        Return (New Brivitia.SiCAP.SqlServer.PersonasHuellas(da).RecuperarHuellas(tipoDocPersona, nroDocPersona))
    End Function

    Public Function RecuperarHuella(ByVal tipoDocPersona As String, ByVal nroDocPersona As Long, ByVal Posicion As Int32) As System.Data.DataTable
        Return (New Brivitia.SiCAP.SqlServer.PersonasHuellas(da).RecuperarHuella(tipoDocPersona, nroDocPersona, Posicion))
    End Function
    ''' <summary>
    ''' EliminarHuella and EliminarHuellas call the data layer directly and make none of the
    ''' OpenConection or transaction calls on da that GrabarHuella makes; they return whatever table
    ''' that layer gives back.
    ''' </summary>
    Public Function EliminarHuella(ByVal tipoDocPersona As String, ByVal nroDocPersona As Long, ByVal Posicion As Int32) As System.Data.DataTable
        Return (New Brivitia.SiCAP.SqlServer.PersonasHuellas(da).ELiminarHuella(tipoDocPersona, nroDocPersona, Posicion))
    End Function

    Public Function EliminarHuellas(ByVal tipoDocPersona As String, ByVal nroDocPersona As Long) As System.Data.DataTable
        Return (New Brivitia.SiCAP.SqlServer.PersonasHuellas(da).ELiminarHuellas(tipoDocPersona, nroDocPersona))
    End Function

#End Region

End Class
