' Business rules for visitors, each keyed by document type plus document number. Insertar,
' Actualizar and Borrar go through EjecutaSP, which, in one transaction on the shared DataAccess
' da, writes the visitor and its photo and keeps a matching Personas row in step. For a document
' that matches a client, it also calls Propietarios_UEstado with False. Reads return DataTables or
' Visitante entities built by CargarUno, which also resolves the document type and locality
' through other rule classes on da. GetFiltradoPorTipoYNroDocumento builds its own SQL text and,
' when the exact search finds nothing, can retry with a partial match on the number.
Imports System.Text
Imports System.Drawing
Imports Brivitia.Reglas
Imports Brivitia.Entidades
Imports Brivitia.SiCAP.Entidades

Public Class Visitantes : Inherits Base

#Region "Constructor"
    Public Sub New()
        MyBase.NombreEntidad = "Visitantes"
        da = New Datos.DataAccess
    End Sub
    ''' <summary>
    ''' Calls the parameterless constructor first so NombreEntidad is set, then swaps in the
    ''' caller's DataAccess so every operation uses the caller's connection.
    ''' </summary>
    Public Sub New(accesoDatos As Datos.DataAccess)
        Me.New()
        da = accesoDatos
    End Sub
#End Region

#Region "Operaciones"
    Public Overrides Sub Insertar(entidad As Brivitia.SiCAP.Entidades.Entidad)
        EjecutaSP(entidad, Reglas.Base.TipoSP._I)
    End Sub
    Public Overrides Sub Actualizar(entidad As Brivitia.SiCAP.Entidades.Entidad)
        EjecutaSP(entidad, Reglas.Base.TipoSP._U)
    End Sub
    Public Overrides Sub Borrar(entidad As Entidades.Entidad)
        EjecutaSP(entidad, Reglas.Base.TipoSP._D)
    End Sub
    Public Overrides Function Buscar(entidad As Brivitia.SiCAP.Entidades.Buscar) As System.Data.DataTable
        Dim oDatos As New Brivitia.SiCAP.SqlServer.Visitantes(da)
        Dim dt As New DataTable
        Return oDatos.Buscar(entidad.Columna, entidad.Valor.ToString())
    End Function
    Public Overrides Function GetAll() As System.Data.DataTable
        Dim oDatos As New Brivitia.SiCAP.SqlServer.Visitantes(da)
        Return oDatos.Visitantes_GA()
    End Function

    Private Sub EjecutaSP(entidad As Brivitia.SiCAP.Entidades.Entidad, tipo As Base.TipoSP)
        ' The conversion runs before the Try, so an entity that is not a Visitante throws
        ' InvalidCastException with no connection opened.
        Dim _obj As Brivitia.SiCAP.Entidades.Visitante = entidad

        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim oDatos As New Brivitia.SiCAP.SqlServer.Visitantes(da)
            Dim oDatosPersona As New Brivitia.SiCAP.SqlServer.Personas(da)
            Dim oDatosCliente As New Brivitia.SqlServer.Clientes(da, Brivitia.Entidades.Cliente.ModoClienteProspecto.Cliente)
            ' Read once so that every Personas call in this transaction uses the same area value.
            Dim AreaComun As String = Publicos.AreaComunPorDefecto

            Select Case tipo

                Case TipoSP._I
                    ' The visitor row is written first and then the photo, both keyed by the
                    ' document type and number.
                    oDatos.Visitantes_I(_obj.TipoDocVisitante.TipoDocumento, _obj.NroDocVisitante, _obj.NombreVisitante, _obj.Direccion, _obj.Localidad.IdLocalidad, _obj.Telefono, _obj.Celular, _obj.CorreoElectronico, _obj.FechaNacimiento, _obj.FechaAlta, _obj.Observacion, _obj.Activo)
                    oDatos.GrabarFoto(_obj.Foto, _obj.TipoDocVisitante.TipoDocumento, _obj.NroDocVisitante)

                    Dim oPersona As New Personas()
                    ' The lookup goes through a Personas instance built without da, and a
                    ' NroDocPersona of 0 is taken to mean that no person has this document.
                    Dim _persona As Brivitia.SiCAP.Entidades.Persona = oPersona._GetUno(_obj.TipoDocVisitante.TipoDocumento, _obj.NroDocVisitante)
                    If _persona.NroDocPersona = 0 Then
                        ' Personas_I and Personas_U get the same arguments, including the literal
                        ' "VISITA" that the delete branch later compares IdTipoAcceso against.
                        oDatosPersona.Personas_I(_obj.TipoDocVisitante.TipoDocumento, _obj.NroDocVisitante, _obj.NombreVisitante, _obj.Direccion, _obj.Localidad.IdLocalidad, _obj.Telefono, _obj.Celular, _obj.CorreoElectronico, _obj.FechaNacimiento, _obj.FechaAlta, _obj.Observacion, _obj.Activo, "VISITA", "", 0, AreaComun, Date.Today, 0)
                    Else
                        'Actualizo el registro de persona
                        oDatosPersona.Personas_U(_obj.TipoDocVisitante.TipoDocumento, _obj.NroDocVisitante, _obj.NombreVisitante, _obj.Direccion, _obj.Localidad.IdLocalidad, _obj.Telefono, _obj.Celular, _obj.CorreoElectronico, _obj.FechaNacimiento, _obj.FechaAlta, _obj.Observacion, _obj.Activo, "VISITA", "", 0, AreaComun, Date.Today, 0)
                    End If

                    'Si es propietario debe actualizar el estado del mismo en SIGA
                    Dim oCliente As Brivitia.Entidades.Cliente = New Brivitia.Reglas.Clientes().GetUnoPorTipoYNroDocumento(_obj.TipoDocVisitante.TipoDocumento, _obj.NroDocVisitante)
                    ' The client lookup may return Nothing or a client whose NroDocCliente is 0,
                    ' and the status call runs only when neither holds. Pasar_a_SIGA is given da,
                    ' like the other writers here.
                    If oCliente IsNot Nothing Then
                        If oCliente.NroDocCliente <> 0 Then
                            Dim oPasarASiga As New Brivitia.SiCAP.SqlServer.Pasar_a_SIGA(da)
                            oPasarASiga.Propietarios_UEstado(oCliente.IdCliente, False)
                        End If
                    End If

                Case TipoSP._U
                    ' Unlike insert, the update path always calls Personas_U without first
                    ' checking that the person exists.
                    oDatos.Visitantes_U(_obj.TipoDocVisitante.TipoDocumento, _obj.NroDocVisitante, _obj.NombreVisitante, _obj.Direccion, _obj.Localidad.IdLocalidad, _obj.Telefono, _obj.Celular, _obj.CorreoElectronico, _obj.FechaNacimiento, _obj.FechaAlta, _obj.Observacion, _obj.Activo)
                    oDatos.GrabarFoto(_obj.Foto, _obj.TipoDocVisitante.TipoDocumento, _obj.NroDocVisitante)

                    'Actualizo el registro de persona
                    oDatosPersona.Personas_U(_obj.TipoDocVisitante.TipoDocumento, _obj.NroDocVisitante, _obj.NombreVisitante, _obj.Direccion, _obj.Localidad.IdLocalidad, _obj.Telefono, _obj.Celular, _obj.CorreoElectronico, _obj.FechaNacimiento, _obj.FechaAlta, _obj.Observacion, _obj.Activo, "VISITA", "", 0, AreaComun, Date.Today, 0)

                    'Si es propietario debe actualizar el estado del mismo en SIGA
                    Dim oCliente As Brivitia.Entidades.Cliente = New Brivitia.Reglas.Clientes().GetUnoPorTipoYNroDocumento(_obj.TipoDocVisitante.TipoDocumento, _obj.NroDocVisitante)
                    If oCliente IsNot Nothing Then
                        If oCliente.NroDocCliente <> 0 Then
                            Dim oPasarASiga As New Brivitia.SiCAP.SqlServer.Pasar_a_SIGA(da)
                            oPasarASiga.Propietarios_UEstado(oCliente.IdCliente, False)
                        End If
                    End If

                Case TipoSP._D
                    ' The visitor is removed first. The Personas row is removed only when one
                    ' exists and its IdTipoAcceso is "VISITA", so a person with any other access
                    ' type is kept.
                    oDatos.Visitantes_D(_obj.TipoDocVisitante.TipoDocumento, _obj.NroDocVisitante)

                    'Si existe en la tabla de Personas y IdTipoAcceso es "VISITA" la borra...
                    Dim oPersona As New Personas()
                    Dim _persona As Brivitia.SiCAP.Entidades.Persona = oPersona._GetUno(_obj.TipoDocVisitante.TipoDocumento, _obj.NroDocVisitante)
                    If _persona.NroDocPersona <> 0 And _persona.IdTipoAcceso = "VISITA" Then
                        oDatosPersona.Personas_D(_obj.TipoDocVisitante.TipoDocumento, _obj.NroDocVisitante)
                    End If

            End Select

            ' Reached only when every call above succeeded; any exception instead rolls back the
            ' transaction begun above and is rethrown.
            da.CommitTransaction()

        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub
    Private Sub CargarUno(o As Brivitia.SiCAP.Entidades.Visitante, dr As System.Data.DataRow)
        With o
            ' Each row triggers its own TiposDocumento lookup, so loading many rows issues one
            ' extra query per row.
            .TipoDocVisitante = New Brivitia.Reglas.TiposDocumento(da).GetUno(dr(Entidades.Visitante.Columnas.TipoDocVisitante.ToString()).ToString())
            .NroDocVisitante = Long.Parse(dr(Entidades.Visitante.Columnas.NroDocVisitante.ToString()).ToString())
            .NombreVisitante = dr(Entidades.Visitante.Columnas.NombreVisitante.ToString()).ToString()
            .Direccion = dr(Entidades.Visitante.Columnas.Direccion.ToString()).ToString()
            ' Localidad is filled only when IdLocalidad has text, so a DBNull id leaves it unset
            ' instead of failing in Integer.Parse.
            If Not String.IsNullOrEmpty(dr(Entidades.Visitante.Columnas.IdLocalidad.ToString()).ToString()) Then
                .Localidad = New Brivitia.Reglas.Localidades(da).GetUna(Integer.Parse(dr(Entidades.Visitante.Columnas.IdLocalidad.ToString()).ToString()))
            End If
            .Telefono = dr(Entidades.Visitante.Columnas.Telefono.ToString()).ToString()
            .Celular = dr(Entidades.Visitante.Columnas.Celular.ToString()).ToString()
            .CorreoElectronico = dr(Entidades.Visitante.Columnas.CorreoElectronico.ToString()).ToString()
            ' Both dates are parsed from their text, so a DBNull in either becomes an empty string
            ' and Date.Parse throws FormatException.
            .FechaAlta = Date.Parse(dr(Entidades.Visitante.Columnas.FechaAlta.ToString()).ToString())
            .FechaNacimiento = Date.Parse(dr(Entidades.Visitante.Columnas.FechaNacimiento.ToString()).ToString())
            ' The null test goes through ToString: DBNull gives an empty string, while a byte
            ' array gives its type name, so only a stored image passes. Its bytes are then decoded
            ' into a Bitmap through a MemoryStream.
            If Not String.IsNullOrEmpty(dr(Entidades.Visitante.Columnas.Foto.ToString()).ToString()) Then
                Dim imgBuff As Byte() = CType(dr(Entidades.Visitante.Columnas.Foto.ToString()), Byte())
                Dim ms As New System.IO.MemoryStream(imgBuff)
                .Foto = New Bitmap(ms)
            End If
            .Observacion = dr(Entidades.Visitante.Columnas.Observacion.ToString()).ToString()
            If Not String.IsNullOrEmpty(dr(Entidades.Visitante.Columnas.Foto.ToString()).ToString()) Then
                Dim imgBuff As Byte() = CType(dr(Entidades.Visitante.Columnas.Foto.ToString()), Byte())
                Dim ms As New System.IO.MemoryStream(imgBuff)
                .Foto = New Bitmap(ms)
            End If
            ' FechaUltimoAcceso is optional, and a null leaves the property unset.
            If Not String.IsNullOrEmpty(dr(Entidades.Visitante.Columnas.FechaUltimoAcceso.ToString()).ToString()) Then
                .FechaUltimoAcceso = Date.Parse(dr(Entidades.Visitante.Columnas.FechaUltimoAcceso.ToString()).ToString())
            End If
            .Activo = Boolean.Parse(dr(Brivitia.Entidades.Cliente.Columnas.Activo.ToString()).ToString())
        End With
    End Sub

#Region "Select"
    Public Function BuscarDT(entidad As Brivitia.SiCAP.Entidades.Buscar) As System.Data.DataTable
        Dim oDatos As New Brivitia.SiCAP.SqlServer.Visitantes(da)
        Return oDatos.Buscar(entidad.Columna, entidad.Valor.ToString())
    End Function
    ''' <summary>
    ''' Same search as the overload above, with the access number passed on to the data layer.
    ''' </summary>
    Public Function BuscarDT(entidad As Brivitia.SiCAP.Entidades.Buscar, numeroAcceso As Long) As System.Data.DataTable
        Dim oDatos As New Brivitia.SiCAP.SqlServer.Visitantes(da)
        Return oDatos.Buscar(entidad.Columna, entidad.Valor.ToString(), numeroAcceso)
    End Function
#End Region

    ''' <summary>
    ''' Changes a visitor's key from the origin document to the destination document as its own
    ''' transaction on da, rolling back and rethrowing on failure.
    ''' </summary>
    Public Sub CambiarCodigo(tipoDocVisitanteOrigen As String, nroDocVisitanteOrigen As Long, tipoDocVisitanteDestino As String, nroDocVisitanteDestino As Long)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim oDatos As New Brivitia.SiCAP.SqlServer.Visitantes(da)
            oDatos.Visitantes_CC(tipoDocVisitanteOrigen, nroDocVisitanteOrigen, tipoDocVisitanteDestino, nroDocVisitanteDestino)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub
    ''' <summary>
    ''' Every row must carry all the columns CargarUno reads, including Foto and FechaUltimoAcceso;
    ''' an empty table gives an empty list.
    ''' </summary>
    Public Function GetTodos() As List(Of Brivitia.SiCAP.Entidades.Visitante)
        Dim dt As DataTable = GetAll()
        Dim Visitantes As List(Of Brivitia.SiCAP.Entidades.Visitante) = New List(Of Brivitia.SiCAP.Entidades.Visitante)
        For Each dr As DataRow In dt.Rows
            Dim o As Brivitia.SiCAP.Entidades.Visitante = New Brivitia.SiCAP.Entidades.Visitante
            CargarUno(o, dr)
            Visitantes.Add(o)
        Next
        Return Visitantes
    End Function
    Public Function GetFiltradoPorTipoYNroDocumento(tipoDocumento As String, nroDocumento As Int64, Optional BusquedaParcial As Boolean = True) As System.Data.DataTable
        Dim stb As New StringBuilder("")
        SelectFiltrado(stb)
        With stb
            ' "1 = 1" lets each later filter start with AND whether or not an earlier one was
            ' added. For example, type DNI and number 12345678 give ... AND
            ' v.TipoDocVisitante='DNI' AND v.NroDocVisitante ='12345678' AND V.Activo = 'True'
            ' ORDER BY v.NombreVisitante. With a number of 0 or less only the Activo filter
            ' applies, so every active visitor is returned.
            .Append(" WHERE 1 = 1")
            If (nroDocumento > 0) Then
                If Not String.IsNullOrEmpty(tipoDocumento) Then
                    ' Doubling each single quote keeps a quote inside the type from closing the
                    ' SQL string literal.
                    .AppendFormat(" AND v.TipoDocVisitante='{0}' ", tipoDocumento.Replace("'", "''"))
                End If
                ' The number is put straight into the text; as an Int64 it holds only digits and
                ' an optional minus sign.
                .AppendFormat(" AND	v.NroDocVisitante ='" + nroDocumento.ToString() + "' ")
            End If
            .AppendLine(" AND V.Activo = 'True'")
            .Append(" ORDER BY v.NombreVisitante ")
        End With

        Dim dt As System.Data.DataTable = Me.DataServer.GetDataTable(stb.ToString())
        ' The fallback runs only when the exact search returned no rows and BusquedaParcial is
        ' True, which is its default.
        If dt.Rows.Count = 0 And BusquedaParcial = True Then
            stb.Length = 0
            'No existe el Visitante con estos datos. Realizo la búsqueda de Visitante que contengan los números de documento
            SelectFiltrado(stb)
            With stb
                If (nroDocumento > 0) Then
                    ' As in the exact search, a null or empty type skips the type filter. When
                    ' nroDocumento is 0 or less, this fallback has no WHERE clause.
                    .Append(" WHERE 1 = 1")
                    If Not String.IsNullOrEmpty(tipoDocumento) Then
                        .Append(" AND v.TipoDocVisitante ='" + tipoDocumento.Replace("'", "''") + "' ")
                    End If
                    ' The LIKE pattern matches any stored number that contains the digits: 12345
                    ' matches 81234567, because "12345" appears inside it.
                    .Append("   AND v.NroDocVisitante LIKE '%" & nroDocumento & "%' ")
                    .AppendLine(" AND V.Activo = 'True'")
                End If
                .Append(" ORDER BY v.NombreVisitante ")
            End With
            dt = Me.DataServer.GetDataTable(stb.ToString())
        End If
        Return dt
    End Function

#Region "GetUno"
    Public Function GetUno(tipoDocVisitante As String, nroDocVisitante As Long) As Brivitia.SiCAP.Entidades.Visitante
        ' Defaults to AccionesSiNoExisteRegistro.Excepcion when the caller gives no action.
        Return Me.GetUno(tipoDocVisitante, nroDocVisitante, AccionesSiNoExisteRegistro.Excepcion)
    End Function
    Public Function GetUno(tipoDocVisitante As String, nroDocVisitante As Long, ByVal accion As AccionesSiNoExisteRegistro) As Brivitia.SiCAP.Entidades.Visitante
        Dim oDatos As New Brivitia.SiCAP.SqlServer.Visitantes(da)
        Dim dt As DataTable = oDatos.Visitantes_G1(tipoDocVisitante, nroDocVisitante)
        ' The not-found message is built inside a lambda, so it is formatted only if CargaEntidad
        ' invokes it.
        Return Me.CargaEntidad(dt, AddressOf CargarUno, Function() New Brivitia.SiCAP.Entidades.Visitante, accion, Function() String.Format("No existe el Visitante con {0} {1}", tipoDocVisitante, nroDocVisitante))
    End Function
    ''' <summary>
    ''' Unlike GetUno, an unknown document returns a freshly constructed Visitante instead of taking
    ''' any not-found action.
    ''' </summary>
    Public Function _GetUno(tipoDocVisitante As String, nroDocVisitante As Long) As Brivitia.SiCAP.Entidades.Visitante
        Dim oDatos As New Brivitia.SiCAP.SqlServer.Visitantes(da)
        Dim dt As DataTable = oDatos.Visitantes_G1(tipoDocVisitante, nroDocVisitante)
        Dim o As Brivitia.SiCAP.Entidades.Visitante = New Brivitia.SiCAP.Entidades.Visitante
        If dt.Rows.Count > 0 Then
            CargarUno(o, dt.Rows(0))
        End If
        Return o
    End Function
#End Region

    Public Function GetPorNombre(nombreVisitante As String) As System.Data.DataTable
        Return New Brivitia.SiCAP.SqlServer.Visitantes(da).GetPorNombre(nombreVisitante)
    End Function
    Public Function Get1(tipoDocVisitante As String, nroDocVisitante As Long) As System.Data.DataTable
        Return New Brivitia.SiCAP.SqlServer.Visitantes(da).Visitantes_G1(tipoDocVisitante, nroDocVisitante)
    End Function
    ''' <summary>
    ''' Returns 0 when the query yields no row or a null "maximo"; otherwise the value is parsed as
    ''' Int64.
    ''' </summary>
    Public Function GetNroDocumentoMaximo(TipoDocumento As String) As Int64
        Dim oDatos As New Brivitia.SiCAP.SqlServer.Visitantes(da)
        Dim dt As DataTable = oDatos.Visitantes_GetNroDocumentoMaximo(TipoDocumento)
        Dim id As Int64 = 0
        If dt.Rows.Count > 0 Then
            If Not String.IsNullOrEmpty(dt.Rows(0)("maximo").ToString()) Then
                id = Int64.Parse(dt.Rows(0)("maximo").ToString())
            End If
        End If
        Return id
    End Function
    ''' <summary>
    ''' Clears the builder first, so callers may pass one that already holds text. The LEFT JOIN
    ''' keeps visitors that have no locality, with NombreLocalidad null.
    ''' </summary>
    Private Sub SelectFiltrado(ByRef stb As StringBuilder)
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
            .AppendLine("      ,V.Activo")
            .AppendLine("  FROM Visitantes V")
            .AppendLine("  LEFT JOIN Localidades L ON V.IdLocalidad = L.IdLocalidad ")
        End With
    End Sub
    ''' <summary>
    ''' Rows from the accesses query go through CargarUno, so that query must return every column
    ''' CargarUno reads.
    ''' </summary>
    Public Function GetVisitantesPorAcceso(numeroAcceso As Long) As List(Of Entidades.Visitante)
        Dim dt As Data.DataTable = New Brivitia.SiCAP.SqlServer.AccesosVisitantes(da).GetVisitantesPorAcceso(numeroAcceso)
        Dim Visitantes As System.Collections.Generic.List(Of Entidades.Visitante) = New System.Collections.Generic.List(Of Entidades.Visitante)
        For Each dr As Data.DataRow In dt.Rows
            Dim o As Entidades.Visitante = New Entidades.Visitante
            CargarUno(o, dr)
            Visitantes.Add(o)
        Next
        Return Visitantes
    End Function
    ''' <summary>
    ''' Writes the photo directly through the data layer, outside any transaction opened in this
    ''' class.
    ''' </summary>
    Public Sub ActualizarFoto(imagen As System.Drawing.Image, tipoDocVisitante As String, nroDocVisitante As Long)
        With New Brivitia.SiCAP.SqlServer.Visitantes(da)
            .GrabarFoto(imagen, tipoDocVisitante, nroDocVisitante)
        End With
    End Sub
    ''' <summary>
    ''' Same mapping as GetVisitantesPorAcceso, but the rows come from
    ''' IngresosEgresos.GetPersonasPorAcceso.
    ''' </summary>
    Public Function GetPersonasPorAcceso(numeroIngresoEgreso As Long) As List(Of Entidades.Visitante)
        Dim dt As Data.DataTable = New Brivitia.SiCAP.SqlServer.IngresosEgresos(da).GetPersonasPorAcceso(numeroIngresoEgreso)
        Dim Visitantes As System.Collections.Generic.List(Of Entidades.Visitante) = New List(Of Entidades.Visitante)
        For Each dr As Data.DataRow In dt.Rows
            Dim o As Entidades.Visitante = New Entidades.Visitante
            CargarUno(o, dr)
            Visitantes.Add(o)
        Next
        Return Visitantes
    End Function
#End Region

End Class
