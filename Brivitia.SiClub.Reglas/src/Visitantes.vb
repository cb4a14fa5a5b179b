' Manages visitor records keyed by document type and document number. Insert, update and delete
' all go through EjecutaSP, which owns the connection and transaction and calls the
' SqlServer.Visitantes wrapper. CambiarCodigo moves a visitor to a new document key with the same
' pattern. Reads either return raw DataTables or build Visitante entities through CargarUno, which
' also loads the document type, locality and photo using the same DataAccess.
' GetFiltradoPorTipoYNroDocumento builds its own SQL on the column list from SelectFiltrado and
' falls back to a partial number match when the exact one finds nothing.
Imports Brivitia.Datos
Imports System.Data.SqlClient
Imports Brivitia.Reglas
Imports Brivitia.Entidades
Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.SqlServer
''' <remarks>
''' Clase que contiene la logica de negocios.
''' </remarks>
Public Class Visitantes
    Inherits Base

#Region "Constructores"
    Public Sub New()
        NombreEntidad = "Visitantes"
        da = New DataAccess
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        NombreEntidad = "Visitantes"
        da = accesoDatos
    End Sub
#End Region

#Region "Metodos"
    ''' <remarks>
    ''' Genera el INSERT para la tabla Visitantes.
    ''' </remarks>
    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        ' No transaction is opened here because EjecutaSP opens, commits and closes on its own.
        EjecutaSP(entidad, Brivitia.Reglas.Base.TipoSP.Insertar)
    End Sub

    ''' <remarks>
    ''' Genera el UPDATE para la tabla Visitantes.
    ''' </remarks>
    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, Brivitia.Reglas.Base.TipoSP.Actualizar)
    End Sub

    ''' <remarks>
    ''' Genera el DELETE para la tabla Visitantes.
    ''' </remarks>
    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, Brivitia.Reglas.Base.TipoSP.Borrar)
    End Sub

    ''' <summary>
    ''' Runs on da as it stands without opening it, and the search value goes in as text.
    ''' </summary>
    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As DataTable
        Return (New SiClub.SqlServer.Visitantes(da)).Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function

    ''' <remarks>
    ''' Genera el SELECT que recupera todas las filas de la tabla Visitantes.
    ''' </remarks>
    Public Overrides Function GetAll() As DataTable
        Return (New SiClub.SqlServer.Visitantes(da)).Visitantes_GA()
    End Function

#End Region

#Region "Metodos Generador"

    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As Brivitia.Reglas.Base.TipoSP)
        ' The cast throws for any other entity type. On insert and update, TipoDocVisitante and
        ' Localidad must be set, or reading their ids throws before anything is written.
        Dim o As Entidades.Visitante = CType(entidad, Visitante)

        Try
            da.OpenConection()
            da.BeginTransaction()

            With New SqlServer.Visitantes(da)
                Select Case tipo
                    Case TipoSP.Insertar
                        .Visitantes_I(o.TipoDocVisitante.TipoDocumento, o.NroDocVisitante, o.NombreVisitante, o.Direccion, o.Localidad.IdLocalidad, o.Telefono, o.Celular, o.CorreoElectronico, o.FechaNacimiento, o.FechaAlta, o.Observacion)
                        ' The photo is written after the row and in the same transaction, so a
                        ' failure saving it also undoes the insert.
                        .GrabarFoto(o.Foto, o.TipoDocVisitante.TipoDocumento, o.NroDocVisitante)
                    Case TipoSP.Actualizar
                        .Visitantes_U(o.TipoDocVisitante.TipoDocumento, o.NroDocVisitante, o.NombreVisitante, o.Direccion, o.Localidad.IdLocalidad, o.Telefono, o.Celular, o.CorreoElectronico, o.FechaNacimiento, o.FechaAlta, o.Observacion)
                        .GrabarFoto(o.Foto, o.TipoDocVisitante.TipoDocumento, o.NroDocVisitante)
                    Case TipoSP.Borrar
                        ' Deletion sends only the key pair.
                        .Visitantes_D(o.TipoDocVisitante.TipoDocumento, o.NroDocVisitante)
                End Select
            End With
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
        
    End Sub

    ''' <summary>
    ''' Document type and locality are loaded through their own rules classes on the same
    ''' connection, each a further lookup per row. FechaAlta, FechaNacimiento and NroDocVisitante
    ''' are parsed from text, so a null there makes Parse throw. IdLocalidad, Foto and
    ''' FechaUltimoAcceso may be null, and then the property is left untouched.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Visitante, ByVal dr As DataRow)
        With o

            .TipoDocVisitante = (New Brivitia.Reglas.TiposDocumento(da)).GetUno(dr(Visitante.Columnas.TipoDocVisitante.ToString).ToString)
            .NroDocVisitante = Int64.Parse(dr(Visitante.Columnas.NroDocVisitante.ToString).ToString)
            .NombreVisitante = dr(Visitante.Columnas.NombreVisitante.ToString).ToString
            .Direccion = dr(Visitante.Columnas.Direccion.ToString).ToString

            If Not String.IsNullOrEmpty(dr(Visitante.Columnas.IdLocalidad.ToString).ToString) Then
                .Localidad = (New Brivitia.Reglas.Localidades(da)).GetUna(Integer.Parse(dr(Visitante.Columnas.IdLocalidad.ToString).ToString))
            End If

            .Telefono = dr(Visitante.Columnas.Telefono.ToString).ToString
            .Celular = dr(Visitante.Columnas.Celular.ToString).ToString
            .CorreoElectronico = dr(Visitante.Columnas.CorreoElectronico.ToString).ToString
            .FechaAlta = Date.Parse(dr(Visitante.Columnas.FechaAlta.ToString).ToString)
            .FechaNacimiento = Date.Parse(dr(Visitante.Columnas.FechaNacimiento.ToString).ToString)

            ' A null photo column prints as an empty string, so only rows holding data reach the
            ' cast to a byte array, which is then decoded into a Bitmap through a MemoryStream.
            If Not String.IsNullOrEmpty(dr(Visitante.Columnas.Foto.ToString).ToString) Then
                Dim bytes As Byte() = CType(dr(Visitante.Columnas.Foto.ToString), Byte())
                Dim Stream As New System.IO.MemoryStream(bytes)
                .Foto = New System.Drawing.Bitmap(Stream)
            End If

            .Observacion = dr(Visitante.Columnas.Observacion.ToString).ToString

            If Not String.IsNullOrEmpty(dr(Visitante.Columnas.Foto.ToString).ToString) Then
                Dim bytes As Byte() = CType(dr(Visitante.Columnas.Foto.ToString), Byte())
                Dim Stream As New System.IO.MemoryStream(bytes)
                .Foto = New System.Drawing.Bitmap(Stream)
            End If

            If Not String.IsNullOrEmpty(dr(Visitante.Columnas.FechaUltimoAcceso.ToString).ToString) Then
                .FechaUltimoAcceso = Date.Parse(dr(Visitante.Columnas.FechaUltimoAcceso.ToString).ToString)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Rewrites the visitor's document key from the origin pair to the destination pair in one
    ''' transaction, which is rolled back if the stored procedure fails.
    ''' </summary>
    Public Sub CambiarCodigo(ByVal tipoDocVisitanteOrigen As String, ByVal nroDocVisitanteOrigen As Long, ByVal tipoDocVisitanteDestino As String, ByVal nroDocVisitanteDestino As Long)
        Try
            da.OpenConection()
            da.BeginTransaction()

            With New SqlServer.Visitantes(da)
                .Visitantes_CC(tipoDocVisitanteOrigen, nroDocVisitanteOrigen, tipoDocVisitanteDestino, nroDocVisitanteDestino)
            End With

            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try

    End Sub

    ''' <summary>
    ''' Does not open the connection, so the caller must leave da ready, and every row costs the
    ''' extra lookups made in CargarUno.
    ''' </summary>
    Public Function GetTodos() As List(Of SiClub.Entidades.Visitante)
        Dim dt As DataTable = GetAll()
        Dim oV As SiClub.Entidades.Visitante
        Dim lista As New List(Of SiClub.Entidades.Visitante)
        For Each dr As DataRow In dt.Rows
            oV = New SiClub.Entidades.Visitante
            CargarUno(oV, dr)
            lista.Add(oV)
        Next

        Return lista
    End Function

    ''' <summary>
    ''' Builds the query by hand, and "1 = 1" lets every filter start with AND. With nroDocumento at
    ''' zero or below, no filter is added and all visitors come back ordered by name. A given type
    ''' has its quotes doubled, and the number is a Long, so it holds no quote. Example: type DNI
    ''' with number 123 first matches NroDocVisitante = '123' only. If that finds nothing and
    ''' BusquedaParcial is True, the retry matches '%123%', which also finds 51234.
    ''' </summary>
    Public Function GetFiltradoPorTipoYNroDocumento(ByVal tipoDocumento As String, _
                                                  ByVal nroDocumento As Long, _
                                                  Optional ByVal BusquedaParcial As Boolean = True) As DataTable

        Dim stb As New Text.StringBuilder("")
        SelectFiltrado(stb)
        With stb
            .Append(" WHERE 1 = 1")
            If nroDocumento > 0 Then
                If Not String.IsNullOrEmpty(tipoDocumento) Then
                    .AppendFormat(" AND v.TipoDocVisitante='{0}' ", Replace(tipoDocumento, "'", "''"))
                End If

                .AppendFormat(" AND	v.NroDocVisitante ='" + nroDocumento.ToString + "' ")
            End If
            .Append(" ORDER BY v.NombreVisitante ")
        End With

        Dim dt As DataTable = da.GetDataTable(stb.ToString)

        'Si no encontro resultados probar buscando con el Like...
        If dt.Rows.Count = 0 And BusquedaParcial Then
            stb.Length = 0
            SelectFiltrado(stb)
            With stb
                If nroDocumento > 0 Then
                    ' The retry rebuilds the whole query, so a given type is still matched exactly and
                    ' only the number becomes partial.
                    .Append(" WHERE 1 = 1")
                    If Not String.IsNullOrEmpty(tipoDocumento) Then
                        .Append(" AND v.TipoDocVisitante ='" & Replace(tipoDocumento, "'", "''") & "' ")
                    End If
                    .Append("   AND v.NroDocVisitante LIKE '%" & nroDocumento & "%' ")
                End If
                .Append(" ORDER BY v.NombreVisitante ")
            End With

            dt = da.GetDataTable(stb.ToString)
        End If

        Return dt

    End Function


    ''' <summary>
    ''' Throws when no visitor has that key instead of returning Nothing. With a match it builds the
    ''' full entity, photo included.
    ''' </summary>
    Public Function GetUno(ByVal tipoDocVisitante As System.String,
ByVal nroDocVisitante As System.Int64) As SiClub.Entidades.Visitante
        Dim dt As DataTable = (New SiClub.SqlServer.Visitantes(da)).Visitantes_G1(tipoDocVisitante, nroDocVisitante)
        Dim o_Visitante As New SiClub.Entidades.Visitante
        If dt.Rows.Count > 0 Then
            CargarUno(o_Visitante, dt.Rows(0))
        Else
            Throw New Exception("No existe el Visitante.")
        End If

        Return o_Visitante
    End Function

    Public Function GetPorNombre(ByVal nombreVisitante As String) As DataTable
        Return (New SiClub.SqlServer.Visitantes(da)).GetPorNombre(nombreVisitante)
    End Function

    ''' <summary>
    ''' Same lookup as GetUno but returns the raw table, which is empty when there is no match.
    ''' </summary>
    Public Function Get1(ByVal tipoDocVisitante As String, _
                         ByVal nroDocVisitante As Int64) As DataTable

        Return (New SiClub.SqlServer.Visitantes(da)).Visitantes_G1(tipoDocVisitante, nroDocVisitante)
    End Function

    ''' <summary>
    ''' Returns 0 when the query gives no row or a null "maximo", for example when no visitor has
    ''' that document type yet.
    ''' </summary>
    Public Function GetNroDocumentoMaximo(ByVal TipoDocumento As String) As Long

        Dim dt As DataTable = (New SiClub.SqlServer.Visitantes(da)).Visitantes_GetNroDocumentoMaximo(TipoDocumento)

        Dim Maximo As Long = 0

        If dt.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dt.Rows(0).Item("maximo").ToString()) Then
            Maximo = Int64.Parse(dt.Rows(0).Item("maximo").ToString)
        End If

        Return Maximo

    End Function

    ''' <summary>
    ''' Clears the builder first, so anything the caller had in it is lost. The LEFT JOIN keeps
    ''' visitors without a locality, whose NombreLocalidad comes back null.
    ''' </summary>
    Private Sub SelectFiltrado(ByRef stb As Text.StringBuilder)
        With stb
            .Length = 0
            .AppendLine("SELECT V.TipoDocVisitante")
            .AppendLine("      ,V.NroDocVisitante")
            .AppendLine("      ,V.NombreVisitante")
            .AppendLine("      ,V.Direccion")
            .AppendLine("      ,V.IdLocalidad")
            .AppendLine("      ,L.NombreLocalidad")
            .AppendLine("      ,V.Telefono")
            .AppendLine("      ,V.Celular")
            .AppendLine("      ,V.CorreoElectronico")
            .AppendLine("      ,V.FechaNacimiento")
            .AppendLine("      ,V.FechaAlta")
            .AppendLine("      ,V.Foto")
            .AppendLine("      ,V.FechaUltimoAcceso")
            .AppendLine("      ,V.Observacion")
            .AppendLine("  FROM Visitantes V")
            .AppendLine("  LEFT JOIN Localidades L ON V.IdLocalidad = L.IdLocalidad ")
        End With

    End Sub

#End Region

End Class
