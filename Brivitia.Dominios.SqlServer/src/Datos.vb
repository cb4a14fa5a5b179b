Imports System.Text
Imports Brivitia.Datos

''' <summary>
''' datos de los vehiculos
''' </summary>
Public Class Datos
    Inherits Comunes

#Region "Construccion"
    ''' <summary>
    ''' Passes the DataAccess to the Comunes constructor. The class keeps no fields of its own, so
    ''' each method below builds its SQL text from its arguments and hands it to Execute or
    ''' GetDataTable.
    ''' </summary>
    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

#End Region

#Region "Funciones Privadas"

    ''' <summary>
    ''' Turns a value into SQL literal text or the word null. A string becomes null only when it is
    ''' empty. Any other type becomes null when its ToString is exactly "0". Worked cases: Nulo(0)
    ''' gives "null", Nulo(7) gives "7", and Nulo("0") gives "0" because the String branch is taken
    ''' first. Nulo(0.00D) gives "0.00", which is not "0", so it is returned as text. Strings come
    ''' back without quotes or escaping.
    ''' </summary>
    Public Function Nulo(Of T)(valor As T) As String
        ' A Nothing string fails this test, because TypeOf Nothing Is String is False. It
        ' therefore falls to the Else branch, where calling ToString on Nothing throws
        ' NullReferenceException.
        If TypeOf valor Is String Then
            If String.IsNullOrEmpty(valor.ToString) Then
                Return "null"
            Else
                Return valor.ToString
            End If
        Else
            ' The comparison is on the formatted text, so only values that print exactly as "0"
            ' map to null. For example, False prints as "False" and is returned as it is.
            If Not valor.ToString = "0" Then
                Return valor.ToString
            Else
                Return "null"
            End If
        End If
    End Function

    ''' <summary>
    ''' Doubles every apostrophe so the value can sit between the single quotes that callers put
    ''' around {0}. For example, l'auto becomes l''auto. Nothing is passed through unchanged. Append
    ''' and String.Format render Nothing as empty text, so a Nothing argument produces '' in the SQL
    ''' rather than NULL.
    ''' </summary>
    Private Function Escapar(ByVal valor As String) As String
        If valor Is Nothing Then Return Nothing
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Checks the comparison operator that the period queries splice into their SQL against a fixed
    ''' list, and throws ArgumentException for anything else, including Nothing. The check trims and
    ''' upper-cases a copy, but the original text is returned. So " like " passes and is emitted
    ''' with its spaces and lower case, which SQL Server accepts. "NOT  LIKE" with two inner spaces
    ''' fails the check.
    ''' </summary>
    Private Function OperadorPeriodo(ByVal operador As String) As String
        ' Holds the usual comparisons plus the T-SQL !< and !> forms. The word operators only need
        ' to match after upper-casing.
        Dim operadores As String() = {"=", "<>", "!=", "<", ">", "<=", ">=", "!<", "!>", "LIKE", "NOT LIKE"}
        If operador Is Nothing OrElse Array.IndexOf(operadores, operador.Trim().ToUpperInvariant()) < 0 Then
            ' VB string concatenation treats a Nothing operand as empty, so the message is still
            ' built when operador is Nothing.
            Throw New ArgumentException("Operador de periodo no valido: " + operador)
        End If
        Return operador
    End Function

#End Region

#Region "Operaciones CRUDS"
#Region "Alta"
    ''' <summary>
    ''' Graba una nueva instancia de la clase Datos
    ''' </summary>
    Public Sub Datos_I(ByVal idDato As Int64, ByVal titular As String, ByVal domicilio As String, ByVal idLocalidad As Integer, ByVal telefono As String, ByVal marcaVehiculo As String, ByVal anioVehiculo As Integer, ByVal patenteVehiculo As String, ByVal motorVehiculo As String, ByVal chasisVehiculo As String, ByVal idEstadoRegistro As Integer, ByVal fechaUltimaModificacion As DateTime, ByVal tipodocumento As String, ByVal tipodocumento2 As String, ByVal documento As String, ByVal documento2 As String, ByVal titular2 As String, ByVal domicilio2 As String, ByVal idLocalidad2 As Integer, ByVal telefono2 As String, ByVal idTipoVehiculo As Integer, ByVal correoElectronicoTenedor As String, ByVal Telefono2Tenedor As String, ByVal Observacion1 As String, ByVal Observacion2 As String, ByVal TipoTelefonoTenedor As String, ByVal TipoTelefonoTenedor2 As String, ByVal ObservacionTelefonoTenedor As String, ByVal ObservacionTelefonoTenedor2 As String)
        ' Builds one INSERT whose column list and VALUES list must keep the same order and count,
        ' 29 each. Adding a column means adding it in both lists at the same position. IdDato is
        ' written exactly as the caller gives it; nothing here generates a key.
        Dim SQL As New StringBuilder("")
        ' Fragments are appended without line breaks, so each one starts with spaces or a comma to
        ' keep SQL tokens apart. Removing that leading text would glue keywords and names
        ' together.
        With SQL
            .Append("INSERT INTO Datos")
            .Append("           (IdDato")
            .Append("           ,Titular")
            .Append("           ,Domicilio")
            .Append("           ,IdLocalidad")
            .Append("           ,Telefono")
            .Append("           ,MarcaVehiculo")
            .Append("           ,AnioVehiculo")
            .Append("           ,PatenteVehiculo")
            .Append("           ,MotorVehiculo")
            .Append("           ,ChasisVehiculo")
            .Append("           ,IdEstadoRegistro")
            .Append("           ,FechaUltimaModificacion")
            .Append("           ,TipoDocumento")
            .Append("           ,TipoDocumento2")
            .Append("           ,Documento")
            .Append("           ,Documento2")
            .Append("           ,Titular2")
            .Append("           ,Domicilio2")
            .Append("           ,IdLocalidad2")
            .Append("           ,Telefono2")
            .Append("           ,IdTipoVehiculo")
            .Append("           ,correoElectronicoTenedor")
            .Append("           ,Telefono2Tenedor")
            .Append("           ,Observacion1")
            .Append("           ,Observacion2")
            .Append("           ,TipoTelefonoTenedor")
            .Append("           ,TipoTelefonoTenedor2")
            .Append("           ,ObservacionTelefonoTenedor")
            .Append("           ,ObservacionTelefonoTenedor2")


            .Append("     ) VALUES ( ")
            ' Numeric arguments are inlined without quotes. Text arguments are quoted and passed
            ' through Escapar first.
            .AppendFormat("           {0}", idDato)
            .AppendFormat("           ,'{0}'", Escapar(titular))
            .AppendFormat("           ,'{0}'", Escapar(domicilio))
            .AppendFormat("           ,{0}", idLocalidad)
            .AppendFormat("           ,'{0}'", Escapar(telefono))
            .AppendFormat("           ,'{0}'", Escapar(marcaVehiculo))
            .AppendFormat("           ,{0}", anioVehiculo)
            .AppendFormat("           ,'{0}'", Escapar(patenteVehiculo))
            .AppendFormat("           ,'{0}'", Escapar(motorVehiculo))
            .AppendFormat("           ,'{0}'", Escapar(chasisVehiculo))
            .AppendFormat("           ,'{0}'", idEstadoRegistro)
            ' The result of ObtenerFecha is wrapped in single quotes here, so it must return the
            ' date text without quotes of its own.
            .AppendFormat("           ,'{0}'", ObtenerFecha(fechaUltimaModificacion, True))


            ' From here on, the optional text fields write SQL NULL for Nothing or empty input
            ' instead of ''. A blank document type is therefore stored as NULL.
            If String.IsNullOrEmpty(tipodocumento) Then
                .Append("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(tipodocumento))
            End If

            If String.IsNullOrEmpty(tipodocumento2) Then
                .Append("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(tipodocumento2))
            End If

            If String.IsNullOrEmpty(documento) Then
                .Append("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(documento))
            End If
            If String.IsNullOrEmpty(documento2) Then
                .Append("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(documento2))
            End If
            If String.IsNullOrEmpty(titular2) Then
                .Append("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(titular2))
            End If
            If String.IsNullOrEmpty(domicilio2) Then
                .Append("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(domicilio2))
            End If
            ' An idLocalidad2 of 0 is stored as NULL. The L2 LEFT JOIN in TextoSelect then gives a
            ' NULL NombreLocalidad2 instead of looking for a locality with id 0.
            If idLocalidad2 = 0 Then
                .Append("           ,null")
            Else
                .AppendFormat("           ,{0}", idLocalidad2)
            End If

            If String.IsNullOrEmpty(telefono2) Then
                .Append("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(telefono2))
            End If
            ' The same 0-to-NULL rule applies to the vehicle type, so TextoSelect returns a NULL
            ' NombreTipoVehiculo for such a row.
            If idTipoVehiculo = 0 Then
                .Append("           ,null")
            Else
                .AppendFormat("           ,{0}", idTipoVehiculo)
            End If
            ' These four are always quoted, unlike the fields above. Nothing or empty input is
            ' stored as '' and never as NULL.
            .AppendFormat("           ,'{0}'", Escapar(correoElectronicoTenedor))
            .AppendFormat("           ,'{0}'", Escapar(Telefono2Tenedor))
            .AppendFormat("           ,'{0}'", Escapar(Observacion1))
            .AppendFormat("           ,'{0}'", Escapar(Observacion2))

            ' The telephone type and telephone note fields go back to the NULL-on-empty rule.
            If String.IsNullOrEmpty(TipoTelefonoTenedor) Then
                .Append("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(TipoTelefonoTenedor))
            End If

            If String.IsNullOrEmpty(TipoTelefonoTenedor2) Then
                .Append("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(TipoTelefonoTenedor2))
            End If
            
            If String.IsNullOrEmpty(ObservacionTelefonoTenedor) Then
                .Append("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(ObservacionTelefonoTenedor))
            End If

            If String.IsNullOrEmpty(ObservacionTelefonoTenedor2) Then
                .Append("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(ObservacionTelefonoTenedor2))
            End If



            ' Closes the VALUES list. The whole statement is a single line of text.
            .Append(")")
        End With

        ' Runs the statement. No id is returned, because IdDato came from the caller.
        Execute(SQL.ToString)
    End Sub
#End Region

#Region "Modificacion"
    ''' <summary>
    ''' actualiza la instancia actual de la clase Datos
    ''' </summary>
    Public Sub Datos_U(ByVal idDato As Int64, ByVal titular As String, ByVal domicilio As String, ByVal idLocalidad As Integer, ByVal telefono As String, ByVal marcaVehiculo As String, ByVal anioVehiculo As Integer, ByVal patenteVehiculo As String, ByVal motorVehiculo As String, ByVal chasisVehiculo As String, ByVal idEstadoRegistro As Integer, ByVal fechaUltimaModificacion As DateTime, ByVal tipodocumento As String, ByVal tipodocumento2 As String, ByVal documento As String, ByVal documento2 As String, ByVal titular2 As String, ByVal domicilio2 As String, ByVal idLocalidad2 As Integer, ByVal telefono2 As String, ByVal idTipoVehiculo As Integer, ByVal correoElectronicoTenedor As String, ByVal Telefono2Tenedor As String, ByVal Observacion1 As String, ByVal Observacion2 As String, ByVal TipoTelefonoTenedor As String, ByVal TipoTelefonoTenedor2 As String, ByVal ObservacionTelefonoTenedor As String, ByVal ObservacionTelefonoTenedor2 As String)
        ' Builds one UPDATE for the row whose IdDato matches; IdDato itself is never changed. Some
        ' columns are written only when a value is given, so passing Nothing for those keeps the
        ' stored value. The remaining columns are always overwritten, so a blank value there
        ' replaces the stored text with ''.
        Dim SQL As New StringBuilder("")
        With SQL
            .Append("UPDATE Datos")
            .AppendFormat("   SET ")
            .AppendFormat("      Titular = '{0}'", Escapar(titular))
            .AppendFormat("      ,Domicilio = '{0}'", Escapar(domicilio))
            .AppendFormat("      ,IdLocalidad = {0}", idLocalidad)
            .AppendFormat("      ,Telefono = '{0}'", Escapar(telefono))
            .AppendFormat("      ,MarcaVehiculo = '{0}'", Escapar(marcaVehiculo))
            .AppendFormat("      ,AnioVehiculo = {0}", anioVehiculo)
            .AppendFormat("      ,PatenteVehiculo = '{0}'", Escapar(patenteVehiculo))
            .AppendFormat("      ,MotorVehiculo = '{0}'", Escapar(motorVehiculo))
            .AppendFormat("      ,ChasisVehiculo = '{0}'", Escapar(chasisVehiculo))
            .AppendFormat("      ,IdEstadoRegistro = {0}", idEstadoRegistro)
            ' Comparing a Date with Nothing compares it with the default, minimum DateTime.
            ' Passing an unset date therefore leaves FechaUltimaModificacion as it is in the
            ' table.
            If fechaUltimaModificacion <> Nothing Then
                .AppendFormat("      ,FechaUltimaModificacion = '{0}'", ObtenerFecha(fechaUltimaModificacion, True))
            End If
            ' In VB, comparing a String with Nothing treats Nothing as empty text. Both Nothing
            ' and "" skip this column and keep the stored value, whereas Datos_I writes NULL for
            ' them.
            If tipodocumento <> Nothing Then
                .AppendFormat("      ,TipoDocumento = '{0}'", Escapar(tipodocumento))
            End If
            If tipodocumento2 <> Nothing Then
                .AppendFormat("      ,TipoDocumento2 = '{0}'", Escapar(tipodocumento2))
            End If
            ' These text columns are written on every update. A Nothing argument becomes ''
            ' through Escapar and String.Format.
            .AppendFormat("      ,Documento = '{0}'", Escapar(documento))
            .AppendFormat("      ,Documento2 = '{0}'", Escapar(documento2))
            .AppendFormat("      ,Titular2 = '{0}'", Escapar(titular2))
            .AppendFormat("      ,Domicilio2 = '{0}'", Escapar(domicilio2))
            ' A 0 here is written as the number 0, while Datos_I stores NULL for an idLocalidad2
            ' of 0.
            .AppendFormat("      ,IdLocalidad2 = {0}", idLocalidad2)
            .AppendFormat("      ,Telefono2 = '{0}'", Escapar(telefono2))
            ' Vehicle type 0 becomes NULL, the same rule Datos_I uses.
            If idTipoVehiculo = 0 Then
                .AppendFormat("      ,IdTipoVehiculo = null")
            Else
                .AppendFormat("      ,IdTipoVehiculo = {0}", idTipoVehiculo)
            End If
            .AppendFormat("   ,correoElectronicoTenedor = '{0}'", Escapar(correoElectronicoTenedor))
            .AppendFormat("   ,Telefono2Tenedor = '{0}'", Escapar(Telefono2Tenedor))
            .AppendFormat("   ,Observacion1 = '{0}'", Escapar(Observacion1))
            .AppendFormat("   ,Observacion2 = '{0}'", Escapar(Observacion2))
            ' The two telephone types use the same skip-when-empty rule as TipoDocumento. The two
            ' telephone notes below are always written.
            If TipoTelefonoTenedor <> Nothing Then
                .AppendFormat("      ,TipoTelefonoTenedor = '{0}'", Escapar(TipoTelefonoTenedor))
            End If
            If TipoTelefonoTenedor2 <> Nothing Then
                .AppendFormat("      ,TipoTelefonoTenedor2 = '{0}'", Escapar(TipoTelefonoTenedor2))
            End If
            .AppendFormat("      ,ObservacionTelefonoTenedor = '{0}'", Escapar(ObservacionTelefonoTenedor))
            .AppendFormat("      ,ObservacionTelefonoTenedor2 = '{0}'", Escapar(ObservacionTelefonoTenedor2))
            ' An IdDato that matches no row makes the UPDATE change nothing. This method does not
            ' look at the affected row count.
            .Append(" WHERE ")
            .AppendFormat("   IdDato = {0}", idDato)
        End With

        Execute(SQL.ToString)
    End Sub
#End Region

#Region "Baja"
    ''' <summary>
    ''' Elimina un registro de Datos en la base de datos
    ''' </summary>
    Public Sub Datos_D(idDato As Int64)
        ' Deletes the Datos row with this key through a single DELETE statement.
        Dim SQL As New StringBuilder("")
        With SQL
            .Append(" DELETE FROM  ")
            .Append(" Datos  ")
            .Append(" WHERE  ")
            .AppendFormat(" IdDato = {0}", idDato)
        End With

        Execute(SQL.ToString)
    End Sub
#End Region

#Region "Traer"
    ''' <summary>
    ''' Runs a contains search on one column picked by the caller. Datos columns are qualified with
    ''' alias D. NombreLocalidad maps to alias L. NombreLocalidad2 maps to alias L2 under its real
    ''' name NombreLocalidad, because the SELECT only renames it and WHERE cannot use that alias.
    ''' Example: ("NombreLocalidad2", "san") gives WHERE L2.[NombreLocalidad] LIKE '%san%'. Any
    ''' other name is taken as a Datos column.
    ''' </summary>
    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        Dim tabla As String = "D"
        If columna = "NombreLocalidad" Then tabla = "L"
        If columna = "NombreLocalidad2" Then
            tabla = "L2"
            columna = "NombreLocalidad"
        End If
        ' The column name is bracketed and any ] inside it is doubled, so it is read as a single
        ' identifier. A Nothing columna matches neither comparison above, so Replace ends up being
        ' called on Nothing here.
        columna = tabla & ".[" & columna.Replace("]", "]]") & "]"

        Dim SQL As New StringBuilder("")
        With SQL
            TextoSelect(SQL)

            .Append("  WHERE ")
            .Append(columna)
            ' The value is escaped for quotes only, so %, _ and [ inside it keep their LIKE
            ' meaning. A Nothing valor appends nothing, giving LIKE '%%', which matches every
            ' non-NULL value.
            .Append(" LIKE '%")
            .Append(Escapar(valor))
            .Append("%'")
        End With
        Return GetDataTable(SQL.ToString())
    End Function

    ''' <summary>
    ''' Returns every record with the shared column set from TextoSelect, ordered by key.
    ''' </summary>
    Public Function Datos_GA() As DataTable
        Dim SQL As New StringBuilder("")
        With SQL
            TextoSelect(SQL)
            .Append("  ORDER BY D.IdDato")
        End With
        Return GetDataTable(SQL.ToString)
    End Function

    ''' <summary>
    ''' Writes the shared SELECT and FROM part used by Datos_GA, Buscar, Datos_G1 and
    ''' Datos_GFiltrado, which then append their own WHERE or ORDER BY. All four joins are LEFT
    ''' JOINs, so a record with no matching locality, state or vehicle type still appears, with NULL
    ''' in the looked-up name. TotalDeuda is read here; within this class only ActualizarDeudaTotal
    ''' writes it.
    ''' </summary>
    Private Sub TextoSelect(stb As StringBuilder)
        With stb
            .Append("SELECT D.IdDato")
            .Append("      ,D.Titular")
            .Append("      ,D.Domicilio")
            .Append("      ,D.IdLocalidad")
            .Append("      ,L.NombreLocalidad")
            .Append("      ,D.Telefono")
            .Append("      ,D.MarcaVehiculo")
            .Append("      ,D.AnioVehiculo")
            .Append("      ,D.PatenteVehiculo")
            .Append("      ,D.TotalDeuda")
            .Append("      ,D.MotorVehiculo")
            .Append("      ,D.ChasisVehiculo")
            .Append("      ,D.IdEstadoRegistro")
            .Append("      ,ER.DescripcionEstadoRegistro")
            .Append("      ,D.FechaUltimaModificacion")
            .Append("      ,D.TipoDocumento")
            .Append("      ,D.Documento")
            .Append("      ,D.TipoDocumento2")
            .Append("      ,D.Documento2")
            .Append("      ,D.Titular2")
            .Append("      ,D.Domicilio2")
            .Append("      ,D.IdLocalidad2")
            ' The second locality is aliased NombreLocalidad2 so the DataTable does not get two
            ' columns named NombreLocalidad. Buscar's column mapping depends on this alias.
            .Append("      ,L2.NombreLocalidad NombreLocalidad2")
            .Append("      ,D.Telefono2")
            .Append("      ,D.IdTipoVehiculo")
            .Append("      ,TV.NombreTipoVehiculo")
            .Append("      ,D.correoElectronicoTenedor")
            .Append("      ,D.Telefono2Tenedor")
            .Append("      ,D.Observacion1")
            .Append("      ,D.Observacion2")
            .Append("      ,TipoTelefonoTenedor")
            .Append("      ,TipoTelefonoTenedor2")
            .Append("      ,ObservacionTelefonoTenedor")
            .Append("      ,ObservacionTelefonoTenedor2")
            ' The text ends right after the joins with no WHERE, so callers must append a clause
            ' that begins with WHERE or ORDER BY.
            .Append("  FROM Datos D")
            .Append("  LEFT JOIN Localidades L ON L.IdLocalidad = D.IdLocalidad")
            .Append("  LEFT JOIN Localidades L2 ON L2.IdLocalidad = D.IdLocalidad2")
            .Append("  LEFT JOIN EstadosRegistros ER ON ER.IdEstadoRegistro = D.IdEstadoRegistro")
            .Append("  LEFT JOIN TiposVehiculos TV ON TV.IdTipoVehiculo = D.IdTipoVehiculo")
        End With

    End Sub

    ''' <summary>
    ''' Obtiene una instancia de la clase Datos
    ''' </summary>
    Public Function Datos_G1(ByVal idDato As Int64) As DataTable
        ' Reads one record through TextoSelect. The DataTable is empty when no row has that
        ' IdDato.
        Dim SQL As New StringBuilder("")
        With SQL
            TextoSelect(SQL)
            .AppendFormat(" WHERE D.idDato = {0}", idDato)
        End With

        Return GetDataTable(SQL.ToString)
    End Function

    ''' <summary>
    ''' Lists a short column set for records whose Documento contains the given text, ordered by
    ''' holder name. Only Documento is searched, not Documento2. The L2, ER and TV joins contribute
    ''' no selected columns.
    ''' </summary>
    Public Function GetFiltradoPorDocTitular(ByVal docTitular As String) As DataTable
        Dim SQL As New StringBuilder("")
        With SQL
            .Append("SELECT D.IdDato")
            .Append("      ,D.Titular")
            .Append("      ,L.NombreLocalidad")
            .Append("      ,D.MarcaVehiculo")
            .Append("      ,D.AnioVehiculo")
            .Append("      ,D.PatenteVehiculo")
            .Append("      ,D.Documento")
            .Append("  FROM Datos D")
            .Append("  LEFT JOIN Localidades L ON L.IdLocalidad = D.IdLocalidad")
            .Append("  LEFT JOIN Localidades L2 ON L2.IdLocalidad = D.IdLocalidad2")
            .Append("  LEFT JOIN EstadosRegistros ER ON ER.IdEstadoRegistro = D.IdEstadoRegistro")
            .Append("  LEFT JOIN TiposVehiculos TV ON TV.IdTipoVehiculo = D.IdTipoVehiculo")
            .AppendFormat(" WHERE D.Documento like '%{0}%'", Escapar(docTitular))
            .Append("  ORDER BY D.Titular")
        End With

        Return GetDataTable(SQL.ToString)
    End Function
    ''' <summary>
    ''' Same shape as GetFiltradoPorDocTitular, but the contains match is on Titular.
    ''' </summary>
    Public Function GetFiltradoPorNombreTitular(ByVal NombreTitular As String) As DataTable
        Dim SQL As New StringBuilder("")
        With SQL
            .Append("SELECT D.IdDato")
            .Append("      ,D.Titular")
            .Append("      ,L.NombreLocalidad")
            .Append("      ,D.MarcaVehiculo")
            .Append("      ,D.AnioVehiculo")
            .Append("      ,D.PatenteVehiculo")
            .Append("      ,D.Documento")
            .Append("  FROM Datos D")
            .Append("  LEFT JOIN Localidades L ON L.IdLocalidad = D.IdLocalidad")
            .Append("  LEFT JOIN Localidades L2 ON L2.IdLocalidad = D.IdLocalidad2")
            .Append("  LEFT JOIN EstadosRegistros ER ON ER.IdEstadoRegistro = D.IdEstadoRegistro")
            .Append("  LEFT JOIN TiposVehiculos TV ON TV.IdTipoVehiculo = D.IdTipoVehiculo")
            .AppendFormat(" WHERE D.Titular like '%{0}%'", Escapar(NombreTitular))
            .Append("  ORDER BY D.Titular")
        End With

        Return GetDataTable(SQL.ToString)
    End Function
    ''' <summary>
    ''' Searches the second holder, Titular2, and shows that holder's locality from the L2 join as
    ''' NombreLocalidad2. No document column is returned.
    ''' </summary>
    Public Function GetFiltradoPorNombreTenedor(ByVal NombreTenedor As String) As DataTable
        Dim SQL As New StringBuilder("")
        With SQL
            .Append("SELECT D.IdDato")
            .Append("      ,D.Titular2")
            .Append("      ,L2.NombreLocalidad NombreLocalidad2")
            .Append("      ,D.MarcaVehiculo")
            .Append("      ,D.AnioVehiculo")
            .Append("      ,D.PatenteVehiculo")
            .Append("  FROM Datos D")
            .Append("  LEFT JOIN Localidades L ON L.IdLocalidad = D.IdLocalidad")
            .Append("  LEFT JOIN Localidades L2 ON L2.IdLocalidad = D.IdLocalidad2")
            .Append("  LEFT JOIN EstadosRegistros ER ON ER.IdEstadoRegistro = D.IdEstadoRegistro")
            .Append("  LEFT JOIN TiposVehiculos TV ON TV.IdTipoVehiculo = D.IdTipoVehiculo")
            .AppendFormat(" WHERE D.Titular2 like '%{0}%'", Escapar(NombreTenedor))
            .Append("  ORDER BY D.Titular2")
        End With

        Return GetDataTable(SQL.ToString)
    End Function
    ''' <summary>
    ''' Combines optional filters: an id of 0 or an empty text skips its condition. With all
    ''' arguments at their defaults, every record is returned through TextoSelect.
    ''' </summary>
    Public Function Datos_GFiltrado(ByVal idTipoVehiculo As Integer, ByVal idLocalidad As Integer, ByVal titular As String, documento As String, patente As String) As DataTable
        Dim SQL As New StringBuilder("")
        With SQL
            TextoSelect(SQL)
            ' WHERE 1 = 1 is always true, which lets each optional condition below start with AND
            ' no matter which ones are present.
            .Append(" WHERE 1 = 1 ")
            If idTipoVehiculo <> 0 Then .AppendFormat(" AND D.idTipoVehiculo = {0}", idTipoVehiculo)
            If idLocalidad <> 0 Then .AppendFormat(" AND D.IdLocalidad = {0}", idLocalidad)
            ' The titular argument is matched against D.Titular2, the second holder, not against
            ' D.Titular.
            If Not String.IsNullOrEmpty(titular) Then .AppendFormat(" AND D.Titular2 like '%{0}%'", Escapar(titular))
            ' A document matches when it appears in either Documento or Documento2. The
            ' parentheses keep the OR inside this one condition of the AND chain.
            If Not String.IsNullOrEmpty(documento) Then .AppendFormat(" AND (D.Documento like '%{0}%' OR D.Documento2 like '%{0}%') ", Escapar(documento), Escapar(documento))
            If Not String.IsNullOrEmpty(patente) Then .AppendFormat(" AND D.PatenteVehiculo like '%{0}%'", Escapar(patente))
        End With

        Return GetDataTable(SQL.ToString)
    End Function

    ''' <summary>
    ''' Lists each locality that has a Municipios row flagged HabilitadoParaFacturacion, ordered by
    ''' name. The WHERE on M drops rows where the LEFT JOIN found no municipio, so that join acts as
    ''' an inner join. The join with Datos repeats a locality once per record, and DISTINCT removes
    ''' those repeats. The parentheses around L.IdLocalidad do not narrow DISTINCT, which still
    ''' applies to the whole row.
    ''' </summary>
    Public Function Datos_GLocalidadesImplicadas() As DataTable
        Dim SQL As New StringBuilder("")
        With SQL
            .AppendLine("select distinct(L.IdLocalidad), L.IdProvincia, L.NombreLocalidad ")
            .AppendLine("	from Localidades L")
            .AppendLine(" LEFT join Datos D on D.IdLocalidad = L.IdLocalidad")
            .AppendLine(" LEFT JOIN Municipios M ON M.IdLocalidad = L.IdLocalidad ")
            .AppendLine(" WHERE M.HabilitadoParaFacturacion = 'True' ")
            .AppendLine("	order by L.NombreLocalidad")
        End With
        Return GetDataTable(SQL.ToString())
    End Function

#Region "Pagos"

    ''' <summary>
    ''' Obtiene los pagos no cobrados de un dato
    ''' </summary>
    Public Function Datos_GPagos(ByVal idDato As Int64) As DataTable
        ' Returns the payment rows of one record whose ImporteCobrado equals 0. A NULL
        ' ImporteCobrado does not satisfy = 0, so those rows are left out.
        Dim SQL As New StringBuilder("")
        With SQL
            .AppendFormat("select IdPago, ImporteAproximado from Pagos WHERE IdDato = {0}", idDato)
            .AppendFormat(" AND ImporteCobrado = 0")
        End With

        Return GetDataTable(SQL.ToString)
    End Function

#End Region

    ''' <summary>
    ''' trae el valor maximo de iddato
    ''' </summary>
    Public Function Datos_GMaximo() As Int64
        ' MAX over an empty table still returns one row whose value is NULL. So Rows(0) is always
        ' present, and the NULL case returns 0. With keys 3, 8 and 12 the result is 12.
        Dim SQL As New StringBuilder("")
        With SQL
            .Append("Select max(iddato)As Maximo")
            .Append(" from Datos")
        End With

        Dim Maximo As Object = GetDataTable(SQL.ToString()).Rows(0).Item("Maximo")
        If IsDBNull(Maximo) Then Return 0
        ' The value arrives boxed in an Object whose type follows the column, so it is converted
        ' through its text.
        Return Int64.Parse(Maximo.ToString())
    End Function

    ''' <summary>
    ''' trae la condicion de los vehiculos en una localidad para poder intimarlos
    ''' </summary>
    Public Function Datos_GIntimados(ByVal idLocalidad As Int32, ByVal filtro As String, ByVal Intimados As Boolean, ByVal idTipoVehiculo As Integer, ByVal filtroPeriodo As String, ByVal periodo As String) As DataTable
        ' Lists vehicles of one locality and type, outside state 2, that have (Intimados True) or
        ' lack (False) a payment in the period with any letter date, plus their debt summed over
        ' the period. Two derived tables are matched by IdDato: d holds the vehicles and p the
        ' debt per IdDato, optionally limited to a debt band. A vehicle with no Pagos row in the
        ' period drops out, because the comma join keeps only matching pairs.
        Dim SQL As New StringBuilder("")
        With SQL
            .Length = 0
            .AppendLine("SELECT d.Titular,d.PatenteVehiculo , d.AnioVehiculo as Modelo, p.Deuda")
            .AppendLine(" FROM")
            .AppendLine(" (")
            .AppendLine("  SELECT IdDato, PatenteVehiculo, Titular, AnioVehiculo FROM Datos D")
            .AppendLine("   WHERE IdLocalidad = " + idLocalidad.ToString())
            .AppendLine("     AND idTipoVehiculo = " + idTipoVehiculo.ToString())
            .AppendLine("     AND IdEstadoRegistro <> 2")
            ' EXISTS versus NOT EXISTS is the only difference between the two modes. The subquery
            ' is tied to each vehicle through P.IdDato = D.IdDato.
            If Intimados Then
                .AppendLine("     AND EXISTS")
            Else
                .AppendLine("     AND NOT EXISTS")
            End If
            .AppendLine("        (SELECT IdDato FROM Pagos P")
            ' A payment counts as notified when any one of the four letter dates is set.
            .AppendLine("            WHERE (P.FechaCarta1 Is Not NULL")
            .AppendLine(" OR P.FechaCarta2 IS not Null OR P.FechaCarta3 is not null OR P.FechaCartaLiqParcial is not null)")
            .AppendLine("              AND P.IdDato=D.IdDato")
            ' OperadorPeriodo throws for an operator not on its list while the text is still being
            ' built, so no query is sent. The period value is escaped and quoted.
            .AppendLine("              AND Periodo " + OperadorPeriodo(filtroPeriodo) + " '" + Escapar(periodo) + "'")
            .AppendLine("         )")
            .AppendLine(" ) d, ")

            .AppendLine(" (")
            .AppendLine(" SELECT IdDato, sum(ImporteAproximado) AS Deuda FROM Pagos")
            ' The debt sum is also limited by Pagos.IdLocalidad, so payments recorded under
            ' another locality do not count for this vehicle.
            .AppendLine("  WHERE IdLocalidad = " + idLocalidad.ToString())
            .AppendLine("    AND Periodo " + OperadorPeriodo(filtroPeriodo) + " '" + Escapar(periodo) + "'")
            .AppendLine("  GROUP BY IdDato")

            ' filtro must equal one of these four strings exactly; any other value, Nothing or ""
            ' included, adds no HAVING and keeps every total. The bands split at 500 and 1000: a
            ' sum of exactly 500 falls in ">= 500 y <= 1000", and 1000.01 falls in "> 1000".
            ' Example: payments of 200 and 250 sum to 450, which passes "> 0 y < 500".
            Select Case filtro
                Case "> 0"
                    .AppendLine(" HAVING sum(ImporteAproximado) > 0")
                Case "> 0 y < 500"
                    .AppendLine(" HAVING sum(ImporteAproximado) > 0 AND sum(ImporteAproximado) < 500")
                Case ">= 500 y <= 1000"
                    .AppendLine(" HAVING sum(ImporteAproximado) >= 500 AND sum(ImporteAproximado) <= 1000")
                Case "> 1000"
                    .AppendLine(" HAVING sum(ImporteAproximado) > 1000")
            End Select

            .AppendLine(" ) p ")
            .AppendLine(" WHERE d.IdDato = p.IdDato")
        End With

        Return GetDataTable(SQL.ToString)
    End Function

    ''' <summary>
    ''' trae los vehiculos que tienen deuda en una localidad y eligiendo una condicion
    ''' </summary>
    Public Function Datos_GDeudaVehiculos(ByVal idLocalidad As Integer, ByVal filtro As String, ByVal idTipoVehiculo As Integer, ByVal filtroPeriodo As String, ByVal periodo As String, ByVal periodoHasta As String) As DataTable
        ' Lists vehicles of one type, outside state 2, with their stored TotalDeuda. From Pagos it
        ' adds the number of payment rows and their sum in the chosen period. An idLocalidad of 0
        ' or less means all localities. The debt band is tested on the stored TotalDeuda, which
        ' can differ from DeudaPeriodo.
        Dim SQL As New StringBuilder("")
        With SQL
            .Length = 0
            .AppendLine("SELECT d.NombreLocalidad, d.PatenteVehiculo, d.Titular, d.MarcaVehiculo, d.AnioVehiculo, p.CantidadPeriodos, d.Deuda, p.DeudaPeriodo")
            .AppendLine(" FROM")
            .AppendLine(" (")
            ' The comma join with Localidades behaves as an inner join. A record whose IdLocalidad
            ' has no Localidades row is therefore left out, even when all localities are
            ' requested.
            .AppendLine("  SELECT a.IdDato, a.PatenteVehiculo, a.Titular, a.MarcaVehiculo, a.AnioVehiculo, a.TotalDeuda as Deuda, L.NombreLocalidad FROM Datos a, Localidades L")
            .AppendLine("   WHERE a.IdLocalidad = L.IdLocalidad ")
            If idLocalidad > 0 Then .AppendLine("    AND a.IdLocalidad = " + idLocalidad.ToString())
            .AppendLine("     AND a.IdTipoVehiculo = " + idTipoVehiculo.ToString())
            .AppendLine("     AND a.IdEstadoRegistro <> 2")
            .AppendLine(" ) d, ")
            .AppendLine(" (")
            ' count(*) counts every Pagos row of the record in the period, including rows whose
            ' ImporteAproximado is zero or negative.
            .AppendLine(" SELECT IdDato, count(*) as CantidadPeriodos , sum(ImporteAproximado) as DeudaPeriodo  FROM Pagos")
            ' With no periodoHasta, the operator form is used. Otherwise an inclusive range from
            ' periodo to periodoHasta is used, and filtroPeriodo is ignored and not validated.
            If String.IsNullOrEmpty(periodoHasta) Then
                .AppendLine("    WHERE Periodo " + OperadorPeriodo(filtroPeriodo) + " '" + Escapar(periodo) + "'")
            Else
                .AppendLine("    WHERE Periodo >= '" + Escapar(periodo) + "' AND Periodo <= '" + Escapar(periodoHasta) + "'")
            End If
            .AppendLine("   GROUP BY IdDato")
            .AppendLine(" ) p")
            .AppendLine(" WHERE d.IdDato = p.IdDato")

            ' Uses the same four band strings as Datos_GIntimados, added to the outer WHERE
            ' instead of a HAVING. An unrecognised filtro adds nothing.
            Select Case filtro
                Case "> 0"
                    .AppendLine(" AND d.Deuda > 0")
                Case "> 0 y < 500"
                    .AppendLine(" AND d.Deuda > 0 AND d.Deuda < 500")
                Case ">= 500 y <= 1000"
                    .AppendLine(" AND d.Deuda >= 500 AND d.Deuda <= 1000")
                Case "> 1000"
                    .AppendLine(" AND d.Deuda > 1000")
            End Select

            .AppendLine(" ORDER BY d.NombreLocalidad, d.Titular, d.PatenteVehiculo")
        End With

        Return GetDataTable(SQL.ToString)
    End Function

    ''' <summary>
    ''' trae los distintos estados y cantidades en una localidad
    ''' </summary>
    Public Function Datos_GEstadoVehiculos(ByVal idLocalidad As Integer, ByVal idEstadoVehiculo As Integer, ByVal idTipoVehiculo As Integer, ByVal filtroPeriodo As String, ByVal periodo As String) As DataTable
        ' Lists vehicles of one locality, one exact registration state and one type, with the sum
        ' of their positive ImporteAproximado in the period. Only Pagos rows above 0 are summed,
        ' and a vehicle with no such row drops out in the join. The Pagos subquery has no locality
        ' filter of its own; matching on IdDato limits it to the vehicles in d.
        Dim SQL As New StringBuilder("")
        With SQL
            .Length = 0
            .AppendLine("SELECT d.PatenteVehiculo, d.Titular, p.Deuda")
            .AppendLine(" FROM")
            .AppendLine(" (")
            .AppendLine("  SELECT IdDato, PatenteVehiculo, Titular FROM Datos")
            .AppendLine("   WHERE IdLocalidad = " + idLocalidad.ToString())
            .AppendLine("     AND IdEstadoRegistro = " + idEstadoVehiculo.ToString())
            .AppendLine("     AND idTipoVehiculo = " + idTipoVehiculo.ToString())
            .AppendLine(" ) d, ")
            .AppendLine(" (")
            .AppendLine(" SELECT IdDato, sum(ImporteAproximado) as Deuda FROM Pagos")
            .AppendLine("    WHERE ImporteAproximado > 0")
            .AppendLine("    AND Periodo " + OperadorPeriodo(filtroPeriodo) + " '" + Escapar(periodo) + "'")
            .AppendLine("   GROUP BY IdDato")
            .AppendLine(" ) p")
            .AppendLine(" WHERE d.IdDato = p.IdDato")
            .AppendLine(" ORDER BY d.Titular, d.PatenteVehiculo")
        End With

        Return GetDataTable(SQL.ToString)
    End Function

    ''' <summary>
    ''' trae las cartas enviadas
    ''' </summary>
    Public Function Datos_GCartaEnviada(ByVal idLocalidad As Integer, ByVal idTipoCarta As Integer, ByVal Desde As Date, ByVal Hasta As Date, ByVal idEstadoVehiculo As Integer, ByVal idTipoVehiculo As Integer) As DataTable
        ' Picks the Pagos date column the report is about from idTipoCarta. 0 means
        ' FechaLiquidacion, 5 means FechaCartaLiqParcial, and any other number n means FechaCarta
        ' followed by n, so 2 gives FechaCarta2. The name is spliced into the SQL, so only numbers
        ' whose column exists in Pagos work. This class refers to FechaCarta1 to FechaCarta3.
        Dim SQL As New StringBuilder("")
        Dim fecha As String
        If idTipoCarta = 0 Then
            fecha = "FechaLiquidacion"
        ElseIf idTipoCarta = 5 Then
            fecha = "FechaCartaLiqParcial"
        Else
            fecha = "FechaCarta" + idTipoCarta.ToString()
        End If
        With SQL
            .Length = 0
            .AppendLine("SELECT d.PatenteVehiculo, d.Titular, p.FechaCarta, p.ImporteAproximado")
            .AppendLine(" FROM")
            .AppendLine(" (")
            .AppendLine("  SELECT IdDato, PatenteVehiculo, Titular FROM Datos")
            .AppendLine("   WHERE IdLocalidad = " + idLocalidad.ToString())
            .AppendLine("     AND IdEstadoRegistro = " + idEstadoVehiculo.ToString())
            .AppendLine("     AND idTipoVehiculo = " + idTipoVehiculo.ToString())
            .AppendLine(" ) d, ")
            .AppendLine(" (")
            .AppendLine(" SELECT IdDato, " + fecha + " AS FechaCarta, SUM(ImporteAproximado) AS ImporteAproximado FROM Pagos")
            ' The bounds cover whole days, from 00:00:00 on Desde to 23:59:59 on Hasta. SQL Server
            ' reads the yyyyMMdd form the same way whatever its language or date format setting.
            .AppendLine(" WHERE " + fecha + " >= '" + Desde.ToString("yyyyMMdd") + " 00:00:00'")
            .AppendLine("   AND " + fecha + " <= '" + Hasta.ToString("yyyyMMdd") + " 23:59:59'")
            ' Grouping by IdDato and the date column gives one row per vehicle per distinct date,
            ' adding together the amounts of payments that share that date.
            .AppendLine(" GROUP BY IdDato, " + fecha)

            .AppendLine(" ) p")
            .AppendLine(" WHERE d.IdDato = p.IdDato")
            .AppendLine(" ORDER BY d.Titular, d.PatenteVehiculo")
        End With

        Return GetDataTable(SQL.ToString)
    End Function

    ''' <summary>
    ''' trae liquidacion por localidad
    ''' </summary>
    Public Function Datos_GLiquidacion(ByVal idLocalidad As Integer, Desde As Date, Hasta As Date, ByVal idTipoVehiculo As Integer, Patente As String, ByVal Pagar As String) As DataTable
        Dim SQL As New StringBuilder("")
        With SQL
            .Length = 0
            .AppendLine("SELECT d.PatenteVehiculo, d.Titular, p.Periodo, p.FechaLiquidacion, p.ImporteAproximado, p.DarDeBaja")
            .AppendLine(" FROM")
            .AppendLine(" (")
            .AppendLine("  SELECT IdDato, PatenteVehiculo, Titular FROM Datos")
            .AppendLine("   WHERE IdLocalidad = " + idLocalidad.ToString())
            .AppendLine("     AND idTipoVehiculo = " + idTipoVehiculo.ToString())
            ' The plate match is exact here, unlike the LIKE searches elsewhere in this class.
            If Not String.IsNullOrEmpty(Patente) Then .AppendLine("     AND PatenteVehiculo = '" + Escapar(Patente) + "'")
            .AppendLine(" ) d, ")
            .AppendLine(" (")
            If Pagar = "TODOS" Then
                .AppendLine(" SELECT IdDato, Periodo, FechaLiquidacion, ImporteAproximado, DarDeBaja FROM Pagos")
                .AppendLine("  WHERE FechaLiquidacion >= '" + Desde.ToString("yyyyMMdd") + " 00:00:00'")
                .AppendLine("  AND FechaLiquidacion <= '" + Hasta.ToString("yyyyMMdd") + " 23:59:59'")
                ' UNION, not UNION ALL, so rows identical in all five columns, within or across
                ' the two tables, appear only once.
                .AppendLine("   UNION   SELECT IdDato, Periodo, FechaLiquidacion, ImporteAproximado, DarDeBaja FROM PagosHistorico")
                .AppendLine("  WHERE FechaLiquidacion >= '" + Desde.ToString("yyyyMMdd") + " 00:00:00'")
                .AppendLine("  AND FechaLiquidacion <= '" + Hasta.ToString("yyyyMMdd") + " 23:59:59'")
            ElseIf Pagar = "SI" Then
                .AppendLine(" SELECT IdDato, Periodo, FechaLiquidacion, ImporteAproximado, DarDeBaja FROM Pagos")
                .AppendLine("  WHERE FechaLiquidacion >= '" + Desde.ToString("yyyyMMdd") + " 00:00:00'")
                .AppendLine("  AND FechaLiquidacion <= '" + Hasta.ToString("yyyyMMdd") + " 23:59:59'")
            Else
                .AppendLine(" SELECT IdDato, Periodo, FechaLiquidacion, ImporteAproximado, DarDeBaja FROM PagosHistorico")
                .AppendLine("  WHERE FechaLiquidacion >= '" + Desde.ToString("yyyyMMdd") + " 00:00:00'")
                .AppendLine("  AND FechaLiquidacion <= '" + Hasta.ToString("yyyyMMdd") + " 23:59:59'")
            End If
            .AppendLine(" ) p")
            .AppendLine(" WHERE d.IdDato = p.IdDato")
            .AppendLine(" ORDER BY d.Titular, d.PatenteVehiculo")
        End With

        Return GetDataTable(SQL.ToString)
    End Function


    ''' <summary>
    ''' trae vehiculos y deudas por localidad
    ''' </summary>
    Public Function Datos_GTipoVehiculos(ByVal idLocalidad As Integer, ByVal idTipoVehiculo As Integer, filtroPeriodo As String, periodo As String) As DataTable
        ' Same shape as Datos_GEstadoVehiculos, but it excludes registration state 2 instead of
        ' requiring one state, and it also returns AnioVehiculo. The vbCrLf added after AppendLine
        ' only puts blank lines into the SQL text.
        Dim SQL As New StringBuilder("")
        With SQL
            .Length = 0
            .AppendLine("SELECT d.PatenteVehiculo, d.Titular, d.AnioVehiculo, p.Deuda" + vbCrLf)
            .AppendLine(" FROM" + vbCrLf)
            .AppendLine(" (" + vbCrLf)
            .AppendLine("  SELECT IdDato, PatenteVehiculo, Titular, AnioVehiculo FROM Datos" + vbCrLf)
            .AppendLine("   WHERE IdLocalidad = " + idLocalidad.ToString() + vbCrLf)
            .AppendLine("     AND IdTipoVehiculo = " + idTipoVehiculo.ToString() + vbCrLf)
            .AppendLine("     AND IdEstadoRegistro <> 2")
            .AppendLine(" ) d, " + vbCrLf)
            .AppendLine(" (" + vbCrLf)
            .AppendLine(" SELECT IdDato, sum(ImporteAproximado) as Deuda FROM Pagos" + vbCrLf)
            .AppendLine("    WHERE ImporteAproximado > 0" + vbCrLf)
            .AppendLine("    AND Periodo " + OperadorPeriodo(filtroPeriodo) + " '" + Escapar(periodo) + "'")
            .AppendLine("   GROUP BY IdDato" + vbCrLf)
            .AppendLine(" ) p" + vbCrLf)
            .AppendLine(" WHERE d.IdDato = p.IdDato" + vbCrLf)
            .AppendLine(" ORDER BY d.Titular, d.PatenteVehiculo")
        End With

        Return GetDataTable(SQL.ToString)
    End Function

    ''' <summary>
    ''' traer los usuarios que se gestionaron anteriormente
    ''' </summary>
    Public Function Datos_GUsuariosGestiones() As DataTable
        ' Returns the distinct users, upper-cased, who recorded a gestion of IdTipoNotificacion 2
        ' and whose Usuarios row is active. The WHERE on US.Activo drops gestiones with no
        ' matching Usuarios row, so the LEFT JOIN acts as an inner join. UPPER merges names that
        ' differ only in case before DISTINCT is applied.
        Dim SQL As New StringBuilder("")
        With SQL
            .Length = 0
            .AppendLine("SELECT DISTINCT UPPER(G.Usuario) AS Usuario FROM Gestiones G ")
            .AppendLine(" LEFT JOIN Usuarios US ON US.Id = G.Usuario ")
            .AppendLine(" WHERE G.IdTipoNotificacion = 2 ")
            .AppendLine(" AND US.Activo = 'True' ")
            ' With DISTINCT, ORDER BY must use a selected expression. Here Usuario names the
            ' upper-cased output column.
            .AppendLine("  ORDER BY Usuario")
        End With

        Return (GetDataTable(SQL.ToString))
    End Function

    ''' <summary>
    ''' Lists gestiones in the day range for one vehicle type, each with its record, locality,
    ''' notification type and the record's outstanding amount. Usuario, notification type and
    ''' locality are optional: empty text or 0 skips them. The inner joins drop gestiones with no
    ''' matching TiposNotificaciones, Datos or Localidades row.
    ''' </summary>
    Public Function Datos_GGestiones(ByVal Usuario As String, ByVal Realizado As DateTime, ByVal idTipoVehiculo As Integer, ByVal idTipoDeNotificacion As Integer, ByVal idLocalidad As Integer, ByVal FechaHasta As DateTime) As DataTable
        Dim SQL As New StringBuilder("")
        With SQL
            .Length = 0
            .AppendLine("Select g.FechaRealizado ")
            .AppendLine(" , d.IdLocalidad ")
            .AppendLine(" , L.NombreLocalidad")
            .AppendLine(" , d.PatenteVehiculo")
            .AppendLine(" , d.Titular")
            .AppendLine(" , d.Titular2")
            .AppendLine(" , T.NombreTipoNotificacion AS TipoNotificacion ")
            .AppendLine(" , g.DescripcionGestion ")
            .AppendLine(" , g.Usuario ")
            ' Deuda adds ImporteAproximado minus ImporteCobrado over the Pagos rows of the record.
            ' The LEFT JOIN keeps gestiones with no payments, and for them the sum is NULL. A row
            ' where either amount is NULL gives a NULL difference, which SUM ignores.
            .AppendLine(" ,SUM(ImporteAproximado-ImporteCobrado) as Deuda")
            .AppendLine(" FROM Gestiones g ")
            .AppendLine(" INNER JOIN TiposNotificaciones T ON g.IdTipoNotificacion = T.IdTipoNotificacion ")
            .AppendLine(" INNER JOIN Datos d ON d.IdDato = g.IdDato ")
            .AppendLine(" INNER JOIN Localidades L ON L.IdLocalidad = d.IdLocalidad")
            .AppendLine(" LEFT JOIN Pagos p ON p.IdDato = d.IdDato")
            .AppendLine("  WHERE g.FechaRealizado >= '" + Realizado.ToString("yyyyMMdd") + "  00:00:00'")
            .AppendLine("    AND g.FechaRealizado <= '" + FechaHasta.ToString("yyyyMMdd") + "  23:59:59'")
            If Not String.IsNullOrEmpty(Usuario) Then .AppendLine("    AND g.Usuario = '" + Escapar(Usuario) + "'")
            ' & converts the integer to text in VB, with the same result as the ToString calls
            ' used elsewhere.
            If idTipoDeNotificacion > 0 Then .AppendLine("    AND T.IdTipoNotificacion = " & idTipoDeNotificacion)
            .AppendLine("     AND d.idTipoVehiculo = " + idTipoVehiculo.ToString())
            If idLocalidad > 0 Then .AppendLine("     AND d.idLocalidad = " + idLocalidad.ToString())
            ' Grouping by every non-aggregated column turns the per-payment rows from the LEFT
            ' JOIN into one row per distinct combination, with Deuda summed across them.
            .AppendLine("  GROUP BY g.FechaRealizado")
            .AppendLine(" , d.IdLocalidad")
            .AppendLine(" , L.NombreLocalidad")
            .AppendLine(" , d.PatenteVehiculo")
            .AppendLine(" , d.Titular")
            .AppendLine(" , d.Titular2")
            .AppendLine(" , T.NombreTipoNotificacion ")
            .AppendLine(" , g.DescripcionGestion")
            .AppendLine(" , g.Usuario ")
        End With

        Return GetDataTable(SQL.ToString)
    End Function

    ''' <summary>
    ''' trae todas las gestiones hechas por el usuario resumidas en un grid por localidad
    ''' </summary>
    Public Function Datos_GGestionesResumen(ByVal Usuario As String, ByVal Realizado As DateTime, ByVal idLocalidad As Integer, ByVal FechaHasta As DateTime) As DataTable

        ' Summarises gestiones per locality in the day range, counting each notification type and
        ' adding the claimed amounts of letters. Only localities whose municipio is flagged
        ' HabilitadoParaFacturacion are included, because the WHERE on M discards rows where the
        ' LEFT JOIN found none.
        Dim SQL As New StringBuilder("")
        With SQL
            .Length = 0

            .AppendLine(" Select D.IdLocalidad, L.NombreLocalidad, ")
            ' TotalRecaudado and CantidadBoletas are returned as constant empty text; this query
            ' does not compute them.
            .AppendLine(" '' as TotalRecaudado, ")
            .AppendLine(" '' as CantidadBoletas, ")
            ' Summing 1 or NULL counts the matching rows. The nested CASE first requires type 1
            ' and then the letter number in IdCarta. Example: three type-1 gestiones with IdCarta
            ' 2 and ImporteReclamado of 100, 200 and 300 give Carta2 = 3 and TotalCarta2 = 600.
            ' With no matching row the result is NULL, not 0.
            .AppendLine("  sum(case IdTipoNotificacion when 1 then case IdCarta when 1 then 1 else null end end) as Carta1,   ")
            .AppendLine(" sum(case IdTipoNotificacion when 1 then case IdCarta when 1 then ImporteReclamado else null end end) as TotalCarta1, ")
            .AppendLine("  sum(case IdTipoNotificacion when 1 then case IdCarta when 2 then 1 else null end end) as Carta2,   ")
            .AppendLine(" sum(case IdTipoNotificacion when 1 then case IdCarta when 2 then ImporteReclamado else null end end) as TotalCarta2,    ")
            .AppendLine("  sum(case IdTipoNotificacion when 1 then case IdCarta when 3 then 1 else null end end) as Carta3,    ")
            .AppendLine("  sum(case IdTipoNotificacion when 1 then case IdCarta when 3 then ImporteReclamado else null end end) as TotalCarta3,    ")
            .AppendLine(" sum(case IdTipoNotificacion when 1 then case IdCarta when 4 then 1 else null end end) as Carta1B,    ")
            .AppendLine(" sum(case IdTipoNotificacion when 1 then case IdCarta when 4 then ImporteReclamado else null end end) as TotalCarta1B,    ")
            ' The promise totals require IdCarta 5 under notification types 10 and 11, while the
            ' counts further down use the type alone.
            .AppendLine(" sum(case IdTipoNotificacion when 10 then case IdCarta when 5 then ImporteReclamado else null end end) as TotalPromesaPostal,    ")
            .AppendLine(" sum(case IdTipoNotificacion when 11 then case IdCarta when 5 then ImporteReclamado else null end end) as TotalPromesaOnline,    ")
            .AppendLine(" sum(case IdTipoNotificacion when 2 then 1 else null end) as LlamadaSaliente, ")
            .AppendLine(" sum(case IdTipoNotificacion when 3 then 1 else null end) as LlamadaEntrante, ")
            .AppendLine(" sum(case IdTipoNotificacion when 9 then 1 else null end) as Administrativa, ")
            .AppendLine(" sum(case IdTipoNotificacion when 10 then 1 else null end) as PromesaPostal, ")
            .AppendLine(" sum(case IdTipoNotificacion when 11 then 1 else null end) as PromesaOnLine, ")
            .AppendLine(" sum(case IdTipoNotificacion when 12 then 1 else null end) as ControlCartas, ")
            .AppendLine(" sum(case IdTipoNotificacion when 13 then 1 else null end) as DenunciaVenta, ")
            .AppendLine(" sum(case IdTipoNotificacion when 14 then 1 else null end) as CorroborarPagos, ")
            .AppendLine(" sum(case IdTipoNotificacion when 15 then 1 else null end) as BusquedaTelefono, ")
            .AppendLine(" sum(case IdTipoNotificacion when 17 then 1 else null end) as EnvioEmail, ")
            .AppendLine(" sum(case IdTipoNotificacion when 30 then 1 else null end) as GeneracionPromesaPostal,")
            .AppendLine(" sum(case IdTipoNotificacion when 31 then 1 else null end) as GeneracionPromesaOnline")

            .AppendLine(" FROM gestiones G ")
            .AppendLine(" LEFT JOIN Datos D ON D.IdDato = G.IdDato ")
            .AppendLine(" LEFT JOIN Localidades L ON L.IdLocalidad = D.IdLocalidad ")
            .AppendLine(" LEFT JOIN Municipios M ON M.IdLocalidad = D.IdLocalidad ")
            .AppendLine("  WHERE G.FechaRealizado >= '" + Realizado.ToString("yyyyMMdd") + "  00:00:00'")
            .AppendLine("    AND G.FechaRealizado <= '" + FechaHasta.ToString("yyyyMMdd") + "  23:59:59'")
            .AppendLine(" AND M.HabilitadoParaFacturacion = 'True'")
            ' idLocalidad is compared with M.idMunicipio, not with D.IdLocalidad. A value of 0 or
            ' less includes every enabled municipio.
            If idLocalidad > 0 Then .AppendLine("     AND M.idMunicipio = " + idLocalidad.ToString())
            If Not String.IsNullOrEmpty(Usuario) Then .AppendLine("    AND G.Usuario = '" + Escapar(Usuario) + "'")
            .AppendLine("     GROUP BY D.IdLocalidad, L.NombreLocalidad")

        End With

        Return GetDataTable(SQL.ToString)
    End Function

    ''' <summary>
    ''' trae todas las gestiones hechas por el usuario resumidas en un grid por localidad para el año actual
    ''' </summary>
    Public Function Datos_GGestionesAñoActual(ByVal Usuario As String, ByVal Realizado As DateTime, ByVal idLocalidad As Integer, ByVal FechaHasta As DateTime, ByVal AnioActual As String) As DataTable

        ' Adds up, per locality, the Pagos amounts linked to letter and promise gestiones in the
        ' day range, limited to payments whose Periodo contains AnioActual. Each gestion is paired
        ' with every matching Pagos row of its record. So a type-1 gestion with IdCarta 1, on a
        ' record with matching payments of 100 and 50, adds 150 to TotalCarta1.
        Dim SQL As New StringBuilder("")
        With SQL
            .Length = 0
            .AppendLine("  Select  D.IdLocalidad, L.NombreLocalidad, ")
            .AppendLine("  sum(case IdTipoNotificacion when 1 then case IdCarta when 1 then case P.FechaCarta1 when null then null  else P.ImporteAproximado end end end) as TotalCarta1 , ")
            .AppendLine("  sum(case IdTipoNotificacion when 1 then case IdCarta when 2 then case P.FechaCarta2 when null then null  else P.ImporteAproximado end end end) as TotalCarta2 , ")
            .AppendLine("  sum(case IdTipoNotificacion when 1 then case IdCarta when 3 then case P.FechaCarta2 when null then null  else P.ImporteAproximado end end end) as TotalCarta3,  ")
            .AppendLine("  sum(case IdTipoNotificacion when 1 then case IdCarta when 4 then case P.FechaCarta1 when null then null  else P.ImporteAproximado end end end) as TotalCarta1B, ")
            .AppendLine("  sum(case IdTipoNotificacion when 10 then case IdCarta when 5 then case P.FechaCartaLiqparcial when null then null  else P.ImporteAproximado end end end) as TotalPromesaPostal,  ")
            .AppendLine("  sum(case IdTipoNotificacion when 11 then case IdCarta when 5 then case P.FechaCartaLiqparcial when null then null  else P.ImporteAproximado end end end) as TotalPromesaOnline    ")

            .AppendLine("  FROM gestiones G ")
            .AppendLine("  LEFT JOIN Datos D ON D.IdDato = G.IdDato ")
            .AppendLine("  LEFT JOIN Localidades L ON L.IdLocalidad = D.IdLocalidad ")
            .AppendLine("  LEFT JOIN Municipios M ON M.IdLocalidad = D.IdLocalidad ")
            .AppendLine("  LEFT JOIN Pagos P ON P.IdDato = G.IdDato ")
            .AppendLine("  WHERE G.FechaRealizado >= '" + Realizado.ToString("yyyyMMdd") + "  00:00:00'")
            .AppendLine("    AND G.FechaRealizado <= '" + FechaHasta.ToString("yyyyMMdd") + "  23:59:59'")
            .AppendLine(" AND M.HabilitadoParaFacturacion = 'True'")
            ' This WHERE on P.Periodo drops gestiones whose record has no Pagos row. The match is
            ' a contains test, so AnioActual may appear anywhere in Periodo.
            .AppendLine("    AND P.Periodo LIKE '%" + Escapar(AnioActual) + "%'")
            ' As in Datos_GGestionesResumen, the locality argument is compared with M.idMunicipio.
            If idLocalidad > 0 Then .AppendLine("     AND M.idMunicipio = " + idLocalidad.ToString())
            If Not String.IsNullOrEmpty(Usuario) Then .AppendLine("    AND G.Usuario = '" + Escapar(Usuario) + "'")
            .AppendLine("     GROUP BY D.IdLocalidad, L.NombreLocalidad")

        End With

        Return GetDataTable(SQL.ToString)
    End Function

    ''' <summary>
    ''' Passes the caller's SQL text to Execute unchanged. Nothing is escaped or validated here, so
    ''' the caller must build the complete statement.
    ''' </summary>
    Public Sub Datos_SetRegistro(ByVal Registro As String)
        Execute(Registro)
    End Sub

    ''' <summary>
    ''' trae la cantidad de vehiculos en una localidad
    ''' </summary>
    Public Function Datos_GCantPorLocalidad(ByVal Localidad As Integer) As Int64
        ' COUNT always returns one row, so Rows(0) exists and a locality with no records gives 0.
        ' count(iddato) skips rows whose IdDato is NULL.
        Dim SQL As New StringBuilder("")
        With SQL
            .Append("SELECT count(iddato) as Cantidad")
            .Append(" FROM Datos")
            .Append(" WHERE IdLocalidad = " + Localidad.ToString())
        End With

        Return Int64.Parse(GetDataTable(SQL.ToString()).Rows(0).Item("Cantidad").ToString())
    End Function

    ''' <summary>
    ''' Trae el Id del dato si existe o Cero 0 si no existe
    ''' </summary>
    ''' <returns>Int64</returns>
    Public Function Datos_Existe(ByVal PatenteVehiculo As String, ByVal IdLocalidad As Integer) As Int64
        ' Looks up a record by exact plate and locality. No row returns 0, one row returns its
        ' IdDato, and more than one row throws instead of picking one. The same plate in different
        ' localities is not a duplicate here. A record whose IdDato is 0 could not be told apart
        ' from no record.
        Dim SQL As New StringBuilder("")
        With SQL
            .Append("SELECT IdDato")
            .Append(" FROM Datos")
            .Append(" WHERE PatenteVehiculo = '" + Escapar(PatenteVehiculo) + "'")
            .Append("   AND IdLocalidad = " + IdLocalidad.ToString())
        End With
        Dim DT As DataTable = GetDataTable(SQL.ToString())
        If DT.Rows.Count = 0 Then
            Return 0
        ElseIf DT.Rows.Count = 1 Then
            Return Int64.Parse(DT.Rows(0).Item("IdDato").ToString())
        Else
            Throw New Exception("Existen mas de 1 registro para la Patente " + PatenteVehiculo)
        End If
    End Function

    ''' <summary>
    ''' Adds importe to the stored TotalDeuda inside one UPDATE evaluated by the server, rather than
    ''' reading, adding and writing back from the client. A negative importe lowers the total. If
    ''' TotalDeuda is NULL, NULL plus importe stays NULL.
    ''' </summary>
    Public Sub ActualizarDeudaTotal(idDato As Int64, importe As Decimal)
        Dim SQL As New StringBuilder("")
        With SQL
            .Length = 0
            .AppendLine("UPDATE Datos ")
            ' InvariantCulture keeps the decimal point as a dot, so 1234.5 is written as 1234.5.
            ' Under a culture with a decimal comma it would otherwise become two SQL tokens.
            .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, " SET Datos.TotalDeuda = Datos.TotalDeuda + {0}", importe)
            .AppendLine(" WHERE ")
            ' An idDato that matches no row leaves every total unchanged.
            .AppendFormat("     Datos.idDato = {0} ", idDato)
        End With

        Execute(SQL.ToString)
    End Sub

#End Region
#End Region

End Class
