' Builds and runs SQL Server statements for the Cuentas table, keyed by the triple Cuenta,
' IdTipoImpuesto and IdMunicipio, as text assembled in StringBuilders with values embedded
' directly as literals. The write methods are the insert, the update, the delete and the
' single-column NumeroAcuerdoExterno update. Each runs its statement with Execute and then passes
' the same text and the table name to Me.Sincroniza_I, in that order. Reads return DataTables from
' GetDataTable. Most reads share the column list from SelectTexto and append their own WHERE,
' while the letter queries join the debt tables and the GestionesCuentas log; string values pass
' through Escapar before being placed inside quotes.
Imports Brivitia.Datos

Public Class Cuentas
    Inherits Brivitia.Dominios.SqlServer.Comunes

    ''' <summary>
    ''' Hands the DataAccess to the Comunes base; this class declares no fields, so all state behind
    ''' the queries lives in the base.
    ''' </summary>
    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Doubles every single quote so a string can sit inside a '...' SQL literal: it's becomes
    ''' it''s. A Nothing input returns Nothing, which String.Format and the &amp; operator render as
    ''' empty text, so callers that wrap the result in quotes write '' rather than NULL.
    ''' </summary>
    Private Function Escapar(ByVal valor As String) As String
        If valor Is Nothing Then Return Nothing
        Return valor.Replace("'", "''")
    End Function

#Region "Métodos Generador"

    ''' <summary>
    ''' Inserts one account row. The VALUES part is built from fragments with no line breaks, each
    ''' starting with its own spaces and comma, and the 40 values are matched to the 40 listed
    ''' columns purely by position, so adding or moving a column means changing both lists at the
    ''' same spot.
    ''' </summary>
    Public Sub Cuentas_I(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Doc As String, ByVal NroDoc As Long, ByVal Nombre As String, ByVal Telefono As Long, ByVal Calle As String, ByVal Nro As Integer, ByVal Bis As String, ByVal Piso As String, ByVal Dp As String, ByVal Mnbl As String, ByVal CP As Integer, ByVal Localidad As String, ByVal Seccion As String, ByVal TipoSepultura As String, ByVal Numero As String, ByVal Fila As String, ByVal FEntrega As Date, ByVal FVigencia As Date, ByVal Vigente As Boolean, ByVal TipoTelefono As String, ByVal TipoTelefono2 As String, ByVal Telefono2 As String, ByVal CorreoElectronico As String, ByVal NumeroAcuerdoExterno As Integer, ByVal NomCatastral As String, ByVal CP2 As Integer, ByVal Localidad2 As String, Calle2 As String, Tipo As String)
        Dim strSQL As New Text.StringBuilder("")

        With strSQL
            .AppendLine("INSERT INTO Cuentas (")
            .AppendLine("           Cuenta")
            .AppendLine("           ,IdTipoImpuesto")
            .AppendLine("           ,IdMunicipio")
            .AppendLine("           ,Doc")
            .AppendLine("           ,NroDoc")
            .AppendLine("           ,Nombre")
            .AppendLine("           ,Telefono")
            .AppendLine("           ,Calle")
            .AppendLine("           ,Nro")
            .AppendLine("           ,Bis")
            .AppendLine("           ,Piso")
            .AppendLine("           ,Dp")
            .AppendLine("           ,Mnbl")
            .AppendLine("           ,CP")
            .AppendLine("           ,Localidad")
            .AppendLine("           ,Seccion")
            .AppendLine("           ,TipoSepultura")
            .AppendLine("           ,Numero")
            .AppendLine("           ,Fila")
            .AppendLine("           ,FEntrega")
            .AppendLine("           ,FVigencia")
            .AppendLine("           ,Vigente")
            .AppendLine("           ,TipoTelefono")
            .AppendLine("           ,TipoTelefono2")
            .AppendLine("           ,Telefono2")
            .AppendLine("           ,CorreoElectronico")
            .AppendLine("           ,Titular2")
            .AppendLine("           ,Calle2")
            .AppendLine("           ,Nro2")
            .AppendLine("           ,Bis2")
            .AppendLine("           ,Piso2")
            .AppendLine("           ,Dp2")
            .AppendLine("           ,Mnbl2")
            .AppendLine("           ,Localidad2")
            .AppendLine("           ,CP2")
            .AppendLine("           ,Doc2")
            .AppendLine("           ,NroDoc2")
            .AppendLine("           ,NumeroAcuerdoExterno")
            .AppendLine("           ,NomCatastral")
            .AppendLine("           ,Tipo")
            .AppendLine(")     VALUES(")
            ' The three key values are numeric types and go in unquoted; together they identify
            ' the row that Cuentas_U, Cuentas_D and the readers later match on.
            .AppendFormat("           {0}", Cuenta)
            .AppendFormat("           ,{0}", IdTipoImpuesto)
            .AppendFormat("           ,{0}", IdMunicipio)
            .AppendFormat("           ,'{0}'", Escapar(Doc))
            ' A zero document number is written as NULL; the extra argument given to AppendFormat
            ' is ignored because that format string has no placeholder. The same pattern repeats
            ' for the nullable columns below.
            If NroDoc = 0 Then : .AppendFormat("           ,null", NroDoc)
            Else : .AppendFormat("           ,{0}", NroDoc)
            End If
            .AppendFormat("           ,'{0}'", Escapar(Nombre))
            ' Telefono follows the same rule: 0 becomes NULL, and any other value is written as a
            ' bare number.
            If Telefono = 0 Then : .AppendFormat("           ,null", Telefono)
            Else : .AppendFormat("           ,{0}", Telefono)
            End If
            ' Empty or Nothing strings become NULL here, and non-empty ones are escaped and
            ' quoted. Doc, Nombre and Numero skip this check, so an empty value for them is stored
            ' as '' instead.
            If String.IsNullOrEmpty(Calle) Then : .AppendFormat("           ,null", Calle)
            Else : .AppendFormat("           ,'{0}'", Escapar(Calle))
            End If
            ' Nro and CP are Integers and are always written as numbers, so 0 is stored as 0, not
            ' NULL.
            .AppendFormat("           ,{0}", Nro)
            If String.IsNullOrEmpty(Bis) Then : .AppendFormat("           ,null", Bis)
            Else : .AppendFormat("           ,'{0}'", Escapar(Bis))
            End If
            If String.IsNullOrEmpty(Piso) Then : .AppendFormat("           ,null", Piso)
            Else : .AppendFormat("           ,'{0}'", Escapar(Piso))
            End If
            If String.IsNullOrEmpty(Dp) Then : .AppendFormat("           ,null", Dp)
            Else : .AppendFormat("           ,'{0}'", Escapar(Dp))
            End If
            If String.IsNullOrEmpty(Mnbl) Then : .AppendFormat("           ,null", Mnbl)
            Else : .AppendFormat("           ,'{0}'", Escapar(Mnbl))
            End If
            .AppendFormat("           ,{0}", CP)
            If String.IsNullOrEmpty(Localidad) Then : .AppendFormat("           ,null", Localidad)
            Else : .AppendFormat("           ,'{0}'", Escapar(Localidad))
            End If
            If String.IsNullOrEmpty(Seccion) Then : .AppendFormat("           ,null", Seccion)
            Else : .AppendFormat("           ,'{0}'", Escapar(Seccion))
            End If
            If String.IsNullOrEmpty(TipoSepultura) Then : .AppendFormat("           ,null", TipoSepultura)
            Else : .AppendFormat("           ,'{0}'", Escapar(TipoSepultura))
            End If
            .AppendFormat("           ,'{0}'", Escapar(Numero))
            If String.IsNullOrEmpty(Fila) Then : .AppendFormat("           ,null", Fila)
            Else : .AppendFormat("           ,'{0}'", Escapar(Fila))
            End If
            ' CDate(Nothing) is Date.MinValue (year 1, midnight), used as the "no date" marker,
            ' and it becomes NULL. Other dates use the unseparated yyyyMMdd HH:mm:ss form, which
            ' SQL Server reads the same way regardless of its language and date-format settings.
            If FEntrega = CDate(Nothing) Then : .AppendFormat("           ,null", FEntrega.ToString("yyyyMMdd HH:mm:ss"))
            Else : .AppendFormat("           ,'{0}'", FEntrega.ToString("yyyyMMdd HH:mm:ss"))
            End If
            If FVigencia = CDate(Nothing) Then : .AppendFormat("           ,null", FVigencia.ToString("yyyyMMdd HH:mm:ss"))
            Else : .AppendFormat("           ,'{0}'", FVigencia.ToString("yyyyMMdd HH:mm:ss"))
            End If
            ' The Boolean is written through its ToString, so the literal is 'True' or 'False'
            ' inside quotes.
            .AppendFormat("           ,'{0}'", Vigente)
            If String.IsNullOrEmpty(TipoTelefono) Then : .AppendFormat("           ,null", TipoTelefono)
            Else : .AppendFormat("           ,'{0}'", Escapar(TipoTelefono))
            End If
            If String.IsNullOrEmpty(TipoTelefono2) Then : .AppendFormat("           ,null", TipoTelefono2)
            Else : .AppendFormat("           ,'{0}'", Escapar(TipoTelefono2))
            End If
            ' Telefono2 is a String here, unlike Telefono, so it is tested for emptiness and
            ' quoted rather than compared with zero.
            If (String.IsNullOrEmpty(Telefono2)) Then : .AppendFormat("           ,null")
            Else : .AppendFormat("           ,'{0}'", Escapar(Telefono2))
            End If
            If (String.IsNullOrEmpty(CorreoElectronico)) Then : .AppendFormat("           ,null")
            Else : .AppendFormat("           ,'{0}'", Escapar(CorreoElectronico))
            End If
            ' The secondary columns start here. Titular2 takes Nombre, and Nro2, Bis2, Piso2, Dp2,
            ' Mnbl2, Doc2 and NroDoc2 take the primary Nro, Bis, Piso, Dp, Mnbl, Doc and NroDoc;
            ' only Calle2, Localidad2 and CP2 come from their own parameters. These values are
            ' never NULL. An empty Bis gives NULL in Bis but '' in Bis2, and a zero NroDoc gives
            ' NULL in NroDoc but 0 in NroDoc2.
            .AppendFormat("              ,'{0}'", Escapar(Nombre))
            .AppendFormat("           ,'{0}'", Escapar(Calle2))
            .AppendFormat("            ,{0}", Nro)
            .AppendFormat("           ,'{0}'", Escapar(Bis))
            .AppendFormat("           ,'{0}'", Escapar(Piso))
            .AppendFormat("           ,'{0}'", Escapar(Dp))
            .AppendFormat("           ,'{0}'", Escapar(Mnbl))
            .AppendFormat("              ,'{0}'", Escapar(Localidad2))
            .AppendFormat("           ,{0}", CP2)
            .AppendFormat("              ,'{0}'", Escapar(Doc))
            .AppendFormat("              ,{0}", NroDoc)
            .AppendFormat("              ,{0}", NumeroAcuerdoExterno)
            .AppendFormat("              ,'{0}'", Escapar(NomCatastral))
            ' An empty Tipo becomes NULL, and otherwise it is escaped and quoted. This is the last
            ' value, so the closing parenthesis follows directly.
            If String.IsNullOrEmpty(Tipo) Then : .AppendFormat("           ,null", TipoTelefono2)
            Else : .AppendFormat("           ,'{0}'", Escapar(Tipo))
            End If
            .Append(")")
        End With
        ' Runs the insert first and only then passes the identical text and table name to
        ' Sincroniza_I; if Execute throws, Sincroniza_I is not reached.
        Execute(strSQL.ToString())
        Me.Sincroniza_I(strSQL.ToString, "Cuentas")
    End Sub

    ''' <summary>
    ''' Updates one account located by the three-part key. Base columns are always rewritten. The
    ''' secondary holder and address, the phone types, the second phone, the email and the
    ''' observation columns are rewritten only when Importa is False, so a call with Importa True
    ''' leaves those existing values as they are.
    ''' </summary>
    Public Sub Cuentas_U(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Doc As String, ByVal NroDoc As Long, ByVal Nombre As String, ByVal Telefono As Long, ByVal Calle As String, ByVal Nro As Integer, ByVal Bis As String, ByVal Piso As String, ByVal Dp As String, ByVal Mnbl As String, ByVal CP As Integer, ByVal Localidad As String, ByVal Seccion As String, ByVal TipoSepultura As String, ByVal Numero As String, ByVal Fila As String, ByVal FEntrega As Date, ByVal FVigencia As Date, ByVal Vigente As Boolean, ByVal TipoTelefono As String, ByVal TipoTelefono2 As String, ByVal Telefono2 As String, ByVal CorreoElectronico As String, ByVal ObservacionTelefono As String, ByVal ObservacionTelefono2 As String, ByVal Importa As Boolean, ByVal Titular2 As String, ByVal Calle2 As String, ByVal Nro2 As Integer, ByVal Bis2 As String, ByVal Piso2 As String, ByVal Dp2 As String, ByVal Mnbl2 As String, ByVal Localidad2 As String, ByVal CP2 As Integer, ByVal Doc2 As String, ByVal NroDoc2 As Long, ByVal NomCatastral As String, Observacion1 As String, Observacion2 As String, Tipo As String)
        Dim strSQL As New Text.StringBuilder("")

        With strSQL
            .Append("UPDATE Cuentas SET ")
            ' Doc is the first SET item and the only one without a leading comma. Placing a column
            ' before it, or making Doc optional, requires moving that comma so the SET list stays
            ' valid.
            If String.IsNullOrEmpty(Doc) Then : .AppendFormat("      Doc = null")
            Else : .AppendFormat("      Doc = '{0}'", Escapar(Doc))
            End If
            ' Unlike in Cuentas_I, NroDoc is written as-is here, so 0 is stored as 0 rather than
            ' NULL.
            .AppendFormat("      ,NroDoc = {0}", NroDoc)
            If String.IsNullOrEmpty(Nombre) Then : .AppendFormat("      ,Nombre = null")
            Else : .AppendFormat("      ,Nombre = '{0}'", Escapar(Nombre))
            End If
            ' The Long is converted to Boolean, which is True for any nonzero value. So 0 writes
            ' Telefono = null, while a number such as 44551234 is written as that number.
            If (Telefono) Then : .AppendFormat("      ,Telefono = {0}", Telefono)
            Else : .AppendFormat("      ,Telefono = null")
            End If
            If String.IsNullOrEmpty(Calle) Then : .AppendFormat("      ,Calle = null")
            Else : .AppendFormat("      ,Calle = '{0}'", Escapar(Calle))
            End If
            .AppendFormat("      ,Nro = {0}", Nro)
            If String.IsNullOrEmpty(Bis) Then : .AppendFormat("      ,Bis = null")
            Else : .AppendFormat("      ,Bis = '{0}'", Escapar(Bis))
            End If
            If String.IsNullOrEmpty(Piso) Then : .AppendFormat("      ,Piso = null")
            Else : .AppendFormat("      ,Piso = '{0}'", Escapar(Piso))
            End If
            If String.IsNullOrEmpty(Dp) Then : .AppendFormat("      ,Dp = null")
            Else : .AppendFormat("      ,Dp = '{0}'", Escapar(Dp))
            End If
            If String.IsNullOrEmpty(Mnbl) Then : .AppendFormat("      ,Mnbl = null")
            Else : .AppendFormat("      ,Mnbl = '{0}'", Escapar(Mnbl))
            End If
            If String.IsNullOrEmpty(Localidad) Then : .AppendFormat("      ,Localidad = null")
            Else : .AppendFormat("      ,Localidad = '{0}'", Escapar(Localidad))
            End If
            .AppendFormat("      ,CP = {0}", CP)
            If String.IsNullOrEmpty(Seccion) Then : .AppendFormat("      ,Seccion = null")
            Else : .AppendFormat("      ,Seccion = '{0}'", Escapar(Seccion))
            End If
            If String.IsNullOrEmpty(TipoSepultura) Then : .AppendFormat("      ,TipoSepultura = null")
            Else : .AppendFormat("      ,TipoSepultura = '{0}'", Escapar(TipoSepultura))
            End If
            ' Numero gets the NULL-on-empty rule here, whereas Cuentas_I always quotes it.
            If String.IsNullOrEmpty(Numero) Then : .AppendFormat("      ,Numero = null")
            Else : .AppendFormat("      ,Numero = '{0}'", Escapar(Numero))
            End If
            If String.IsNullOrEmpty(Fila) Then : .AppendFormat("      ,Fila = null")
            Else : .AppendFormat("      ,Fila = '{0}'", Escapar(Fila))
            End If
            ' Uses the same Date.MinValue test as the insert, so an unset date clears the column
            ' to NULL.
            If FEntrega = CDate(Nothing) Then : .AppendFormat("      ,FEntrega = null", FEntrega.ToString("yyyyMMdd HH:mm:ss"))
            Else : .AppendFormat("      ,FEntrega = '{0}'", FEntrega.ToString("yyyyMMdd HH:mm:ss"))
            End If
            If FVigencia = CDate(Nothing) Then : .AppendFormat("      ,FVigencia = null", FVigencia.ToString("yyyyMMdd HH:mm:ss"))
            Else : .AppendFormat("      ,FVigencia = '{0}'", FVigencia.ToString("yyyyMMdd HH:mm:ss"))
            End If
            .AppendFormat("      ,Vigente = '{0}'", Vigente)
            If String.IsNullOrEmpty(NomCatastral) Then : .AppendFormat("      ,NomCatastral = null")
            Else : .AppendFormat("      ,NomCatastral = '{0}'", Escapar(NomCatastral))
            End If
            If String.IsNullOrEmpty(Tipo) Then : .AppendFormat("      ,Tipo = null")
            Else : .AppendFormat("      ,Tipo = '{0}'", Escapar(Tipo))
            End If
            ' Everything inside this block is skipped when Importa is True. TipoTelefono,
            ' TipoTelefono2, Telefono2 and CorreoElectronico are in this block too, so such an
            ' update leaves the account's contact details unchanged.
            If Not Importa Then
                ' Doc2 is the only value in this method that is trimmed before escaping. A Doc2
                ' made only of spaces is not empty, so it becomes '' rather than NULL.
                If String.IsNullOrEmpty(Doc2) Then : .AppendFormat("      ,Doc2 = null")
                Else : .AppendFormat("      ,Doc2 = '{0}'", Escapar(Doc2.Trim))
                End If
                .AppendFormat("      ,NroDoc2 = {0}", NroDoc2)
                If String.IsNullOrEmpty(Titular2) Then : .AppendFormat("      ,Titular2 = null")
                Else : .AppendFormat("      ,Titular2 = '{0}'", Escapar(Titular2))
                End If
                If String.IsNullOrEmpty(Calle2) Then : .AppendFormat("      ,Calle2 = null")
                Else : .AppendFormat("      ,Calle2 = '{0}'", Escapar(Calle2))
                End If
                .AppendFormat("      ,Nro2 = {0}", Nro2)
                If String.IsNullOrEmpty(Bis2) Then : .AppendFormat("      ,Bis2 = null")
                Else : .AppendFormat("      ,Bis2 = '{0}'", Escapar(Bis2))
                End If
                If String.IsNullOrEmpty(Piso2) Then : .AppendFormat("      ,Piso2 = null")
                Else : .AppendFormat("      ,Piso2 = '{0}'", Escapar(Piso2))
                End If
                If String.IsNullOrEmpty(Dp2) Then : .AppendFormat("      ,Dp2 = null")
                Else : .AppendFormat("      ,Dp2 = '{0}'", Escapar(Dp2))
                End If
                If String.IsNullOrEmpty(Mnbl2) Then : .AppendFormat("      ,Mnbl2 = null")
                Else : .AppendFormat("      ,Mnbl2 = '{0}'", Escapar(Mnbl2))
                End If
                If String.IsNullOrEmpty(Localidad2) Then : .AppendFormat("      ,Localidad2 = null")
                Else : .AppendFormat("      ,Localidad2 = '{0}'", Escapar(Localidad2))
                End If
                .AppendFormat("      ,CP2 = {0}", CP2)
                If String.IsNullOrEmpty(TipoTelefono) Then : .AppendFormat("      ,TipoTelefono = null")
                Else : .AppendFormat("      ,TipoTelefono = '{0}'", Escapar(TipoTelefono))
                End If
                If String.IsNullOrEmpty(TipoTelefono2) Then : .AppendFormat("      ,TipoTelefono2 = null")
                Else : .AppendFormat("      ,TipoTelefono2 = '{0}'", Escapar(TipoTelefono2))
                End If
                If (String.IsNullOrEmpty(Telefono2)) Then : .AppendFormat("      ,Telefono2 = null")
                Else : .AppendFormat("      ,Telefono2 = '{0}'", Escapar(Telefono2))
                End If
                If (String.IsNullOrEmpty(CorreoElectronico)) Then : .AppendFormat("      ,CorreoElectronico = null")
                Else : .AppendFormat("      ,CorreoElectronico = '{0}'", Escapar(CorreoElectronico))
                End If
                ' The four observation columns have no empty check. An empty string or Nothing
                ' writes '', so these columns are blanked rather than set to NULL.
                .AppendFormat("      ,ObservacionTelefono = '{0}'", Escapar(ObservacionTelefono))
                .AppendFormat("      ,ObservacionTelefono2 = '{0}'", Escapar(ObservacionTelefono2))
                .AppendFormat("      ,Observacion1 = '{0}'", Escapar(Observacion1))
                .AppendFormat("      ,Observacion2 = '{0}'", Escapar(Observacion2))
            End If
            ' The WHERE matches all three key parts, the same key clause used by Cuentas_D and
            ' ActualizarNumeroAcuerdoExterno.
            .Append(" WHERE ")
            .AppendFormat("      Cuenta = {0}", Cuenta)
            .AppendFormat("      AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      AND IdMunicipio = {0}", IdMunicipio)
        End With
        ' Follows the same order as the insert: the statement runs first, then the full UPDATE
        ' text goes to Sincroniza_I.
        Execute(strSQL.ToString())
        Me.Sincroniza_I(strSQL.ToString, "Cuentas")
    End Sub

    ''' <summary>
    ''' Deletes the account with the given key and passes the DELETE text to Sincroniza_I after it
    ''' runs. The statement addresses only Cuentas; rows in Deudas, DeudasGenericas or
    ''' GestionesCuentas with the same key are not named in it.
    ''' </summary>
    Public Sub Cuentas_D(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer)
        Dim strSQL As New Text.StringBuilder("")

        With strSQL
            .Append("DELETE FROM Cuentas WHERE ")
            .AppendFormat("      Cuenta = {0}", Cuenta)
            .AppendFormat("      AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      AND IdMunicipio = {0}", IdMunicipio)
        End With
        Execute(strSQL.ToString())
        Me.Sincroniza_I(strSQL.ToString, "Cuentas")
    End Sub

    ''' <summary>
    ''' Changes only NumeroAcuerdoExterno for one account and leaves every other column as it is.
    ''' Like the other writes, it runs the text before calling Sincroniza_I, and Valor is an
    ''' Integer, so it is appended as digits without quotes.
    ''' </summary>
    Public Sub ActualizarNumeroAcuerdoExterno(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Valor As Integer)
        Dim strSQL As New Text.StringBuilder("")
        strSQL.Length = 0

        With strSQL
            .AppendLine("UPDATE Cuentas")
            .AppendLine(" SET NumeroAcuerdoExterno = " + Valor.ToString)
            .AppendFormat(" WHERE Cuenta = {0}", Cuenta)
            .AppendFormat("      AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      AND IdMunicipio = {0}", IdMunicipio)
        End With
        Execute(strSQL.ToString())
        Me.Sincroniza_I(strSQL.ToString, "Cuentas")
    End Sub

    ''' <summary>
    ''' Appends the shared SELECT list and FROM Cuentas with no WHERE, so callers add their own
    ''' filter afterwards. NumeroAcuerdoExterno is not in this list, so tables from these readers
    ''' carry no such column, and a column added here shows up in every reader built on it.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As Text.StringBuilder)
        With stb
            .AppendLine("SELECT ")
            .AppendLine("           Cuenta")
            .AppendLine("           ,IdTipoImpuesto")
            .AppendLine("           ,IdMunicipio")
            .AppendLine("           ,Doc")
            .AppendLine("           ,NroDoc")
            .AppendLine("           ,Nombre")
            .AppendLine("           ,Telefono")
            .AppendLine("           ,Calle")
            .AppendLine("           ,Nro")
            .AppendLine("           ,Bis")
            .AppendLine("           ,Piso")
            .AppendLine("           ,Dp")
            .AppendLine("           ,Mnbl")
            .AppendLine("           ,CP")
            .AppendLine("           ,Localidad")
            .AppendLine("           ,Seccion")
            .AppendLine("           ,TipoSepultura")
            .AppendLine("           ,Numero")
            .AppendLine("           ,Fila")
            .AppendLine("           ,FEntrega")
            .AppendLine("           ,FVigencia")
            .AppendLine("           ,Vigente")
            .AppendLine("           ,TipoTelefono")
            .AppendLine("           ,TipoTelefono2")
            .AppendLine("           ,Telefono2")
            .AppendLine("           ,CorreoElectronico")
            .AppendLine("          ,ObservacionTelefono")
            .AppendLine("          ,ObservacionTelefono2")
            .AppendLine("           ,Titular2")
            .AppendLine("           ,Calle2")
            .AppendLine("           ,Nro2")
            .AppendLine("           ,Bis2")
            .AppendLine("           ,Piso2")
            .AppendLine("           ,Dp2")
            .AppendLine("           ,Mnbl2")
            .AppendLine("           ,Localidad2")
            .AppendLine("           ,CP2")
            .AppendLine("           ,Doc2")
            .AppendLine("           ,NroDoc2")
            .AppendLine("           ,NomCatastral")
            .AppendLine("           ,Observacion1")
            .AppendLine("           ,Observacion2")
            .AppendLine("           ,Tipo")
            .AppendLine("  FROM Cuentas   ")
        End With
    End Sub

    ''' <summary>
    ''' Reads one account by the full key; the statement text is the same one Cuentas_G1 builds.
    ''' </summary>
    Public Function Cuentas_GetMulta(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As DataTable
        Dim stb As New Text.StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine("   WHERE Cuenta = " & Cuenta)
            .AppendLine("  AND IdTipoImpuesto = " & IdTipoImpuesto)
            .AppendLine("  AND IdMunicipio = " & IdMunicipio)
        End With
        Return GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Lists every account of one tax type in one municipality. No ORDER BY is added, so row order
    ''' is whatever the server returns.
    ''' </summary>
    Public Function Cuentas_GetMultaXImpuestoMunicipio(ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As DataTable
        Dim stb As New Text.StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine("   WHERE ")
            .AppendLine("  IdTipoImpuesto = " & IdTipoImpuesto)
            .AppendLine("  AND IdMunicipio = " & IdMunicipio)
        End With
        Return GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' IdOrigen is escaped before going into quotes. NumeroActa is an Integer, so its digits are
    ''' placed inside quotes and the comparison relies on the server converting that literal.
    ''' </summary>
    Public Function Cuentas_GetCuentaxPago(ByVal IdOrigen As String, ByVal NumeroActa As Integer) As DataTable
        Dim stb As New Text.StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine("   WHERE M.IdOrigen = '" & Escapar(IdOrigen) & "'")
            .AppendLine("  AND M.NumeroActa = '" & NumeroActa & "'")
        End With
        Return GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Returns every column of the account's Deudas rows that are not written off, treating both
    ''' NULL and 0 in DarDeBaja as active.
    ''' </summary>
    Public Function Cuentas_GPagos(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As DataTable
        Dim stb As New Text.StringBuilder("")
        With stb
            .AppendFormat("select * from Deudas WHERE (DarDeBaja is NULL or DarDeBaja = 0) and Cuenta = {0} and IdTipoImpuesto = {1} and IdMunicipio = {2}", Cuenta, IdTipoImpuesto, IdMunicipio)
        End With
        Return GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Works like Cuentas_GPagos but on DeudasGenericas. Here only NULL counts as active, so a row
    ''' with DarDeBaja = 0 is left out.
    ''' </summary>
    Public Function Cuentas_GPagosGenericos(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As DataTable
        Dim stb As New Text.StringBuilder("")
        With stb
            .AppendFormat("select * from DeudasGenericas WHERE DarDeBaja is NULL and Cuenta = {0} and IdTipoImpuesto = {1} and IdMunicipio = {2}", Cuenta, IdTipoImpuesto, IdMunicipio)
        End With
        Return GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Uses the shared SELECT with no WHERE at all, so it returns every account of every tax type
    ''' and municipality.
    ''' </summary>
    Public Function Cuentas_GA() As DataTable
        Dim stb As New Text.StringBuilder("")
        SelectTexto(stb)
        Return GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Builds the same filter as Cuentas_GetMultaXImpuestoMunicipio, with IdMunicipalidad compared
    ''' against the IdMunicipio column.
    ''' </summary>
    Public Function GetCuentas(ByVal IdTipoImpuesto As Integer, ByVal IdMunicipalidad As Integer, ByVal Cta As Long, ByVal Titular As String) As DataTable
        Dim stb As New Text.StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine("   WHERE IdTipoImpuesto = " & IdTipoImpuesto)
            .AppendLine("   AND IdMunicipio = " & IdMunicipalidad)
        End With
        Return GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Lists active accounts with their unpaid debt total for letter mailings. The INNER JOIN to
    ''' Deudas plus the FechaCobro test keep only accounts with at least one unpaid Deudas row, and
    ''' Deuda sums Importe1 over those rows. The GestionesCuentas subquery is grouped and matched on
    ''' a single description, so each account joins at most one E row, which keeps the debt rows
    ''' from repeating and the sum from inflating.
    ''' </summary>
    Public Function GetCuentasCartas(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Titular As String, ByVal Envio As String, ByVal Carta As String) As DataTable
        Dim stb As New Text.StringBuilder("")
        With stb
            .AppendLine("SELECT ")
            .AppendLine("           C.Cuenta")
            .AppendLine("           ,C.IdTipoImpuesto")
            .AppendLine("           ,C.IdMunicipio")
            .AppendLine("           ,Doc")
            .AppendLine("           ,NroDoc")
            .AppendLine("           ,Nombre")
            .AppendLine("           ,Telefono")
            .AppendLine("           ,Calle")
            .AppendLine("           ,Nro")
            .AppendLine("           ,Bis")
            .AppendLine("           ,Piso")
            .AppendLine("           ,Dp")
            .AppendLine("           ,Mnbl")
            .AppendLine("           ,CP")
            .AppendLine("           ,Localidad")
            .AppendLine("           ,Seccion")
            .AppendLine("           ,TipoSepultura")
            .AppendLine("           ,Numero")
            .AppendLine("           ,Fila")
            .AppendLine("           ,FEntrega")
            .AppendLine("           ,FVigencia")
            .AppendLine("           ,Vigente")
            .AppendLine("           ,TipoTelefono")
            .AppendLine("           ,TipoTelefono2")
            .AppendLine("           ,Telefono2")
            .AppendLine("           ,CorreoElectronico")
            .AppendLine("           ,Titular2")
            .AppendLine("           ,Calle2")
            .AppendLine("           ,Nro2")
            .AppendLine("           ,Bis2")
            .AppendLine("           ,Piso2")
            .AppendLine("           ,Dp2")
            .AppendLine("           ,Mnbl2")
            .AppendLine("           ,Localidad2")
            .AppendLine("           ,CP2")
            .AppendLine("           ,Doc2")
            .AppendLine("           ,NroDoc2")
            .AppendLine("           ,NomCatastral")
            .AppendLine("           ,Observacion1")
            .AppendLine("           ,Observacion2")
            .AppendLine("           ,Tipo")
            ' Importe1 is summed per account. Every other selected column must appear in the GROUP
            ' BY below, so a column added here has to be added there as well.
            .AppendLine("           ,SUM(D.Importe1) AS Deuda")
            .AppendLine("  FROM Cuentas C   ")
            .AppendLine("  INNER JOIN Deudas D ON D.Cuenta = C.Cuenta And D.IdtipoImpuesto = C.IdtipoImpuesto and D.IdMunicipio = C.IdMunicipio")
            .AppendLine("  LEFT JOIN (SELECT GC.DescripcionGestion, GC.IdtipoImpuesto, GC.IdMunicipio, GC.Cuenta  ")
            .AppendLine("  FROM GestionesCuentas GC GROUP BY GC.DescripcionGestion, GC.IdtipoImpuesto, GC.IdMunicipio, GC.Cuenta ")
            .AppendLine("  ) E  ON E.IdtipoImpuesto = C.IdtipoImpuesto AND E.IdMunicipio = C.IdMunicipio ")
            ' Carta is escaped and appended to ENVIO inside the join condition, so E matches only
            ' gestion records with that exact description. With Carta = AVISO, the text compared
            ' is 'ENVIO AVISO'.
            .AppendLine("  AND E.Cuenta = C.Cuenta AND  E.DescripcionGestion = 'ENVIO " & Escapar(Carta) & "'")
            .AppendLine("  WHERE  C.Vigente <> 0  ")
            .AppendLine("   AND D.FechaCobro is null ")
            ' A Date left at its default has year 1, so Year > 1 means a range was supplied;
            ' FechaHasta is used only in that case.
            If (FechaDesde.Year > 1) Then
                ' Style 120 yields yyyy-mm-dd hh:mi:ss, and varchar(11) keeps the date plus one
                ' trailing space, which string comparison ignores. Both bounds therefore compare
                ' whole days inclusively, so a delivery at 17:30 on the FechaHasta day still
                ' passes.
                .AppendLine(vbTab & " AND CONVERT(varchar(11), C.FEntrega, 120) >= '" & FechaDesde.ToString("yyyy-MM-dd") & "'")
                .AppendLine(vbTab & " AND CONVERT(varchar(11), C.FEntrega, 120) <= '" & FechaHasta.ToString("yyyy-MM-dd") & "'")
            End If
            ' Cuenta 0 means any account, and a nonzero value narrows the list to that one. These
            ' AppendFormat calls add no line break and rely on their leading spaces to keep tokens
            ' apart.
            If (Cuenta <> 0) Then
                .AppendFormat("  AND  C.Cuenta = {0}", Cuenta)
            End If
            .AppendFormat("  AND C.IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("  AND C.IdMunicipio = {0}", IdMunicipio)
            ' The holder-name filter is a substring match. The value is only quote-escaped, so a %
            ' or _ in Titular still acts as a LIKE wildcard.
            If (Not String.IsNullOrEmpty(Titular)) Then
                .AppendFormat("  AND  C.Nombre  LIKE '%{0}%'", Escapar(Titular))
            End If
            ' TODAS applies no mailing filter, and SI keeps only accounts that have the matching
            ' ENVIO gestion. Any other value keeps only accounts without it, detected through E
            ' being NULL after the left join.
            If (Envio <> "TODAS") Then
                .AppendLine("      AND E.DescripcionGestion  " + IIf(Envio = "SI", " = 'ENVIO " & Escapar(Carta) & "'", "IS NULL").ToString)
            End If
            ' Grouping lists every non-aggregated column of the SELECT. The key columns are
            ' qualified with C because D and E also have Cuenta, IdtipoImpuesto and IdMunicipio,
            ' as their join conditions show.
            .AppendLine(" GROUP BY C.Cuenta ,C.IdTipoImpuesto ,C.IdMunicipio ,Doc ,NroDoc ,Nombre ,Telefono ,Calle ,Nro ")
            .AppendLine(" ,Bis ,Piso ,Dp ,Mnbl ,CP ,Localidad ,Seccion ,TipoSepultura ,Numero ,Fila ,FEntrega ,FVigencia ")
            .AppendLine(" ,Vigente ,TipoTelefono ,TipoTelefono2 ,Telefono2 ,CorreoElectronico ,Titular2 ,Calle2")
            .AppendLine("           ,Nro2")
            .AppendLine("           ,Bis2")
            .AppendLine("           ,Piso2")
            .AppendLine("           ,Dp2")
            .AppendLine("           ,Mnbl2")
            .AppendLine("           ,Localidad2")
            .AppendLine("           ,CP2")
            .AppendLine("           ,Doc2")
            .AppendLine("           ,NroDoc2 ,NomCatastral ,Observacion1,Observacion2,Tipo")
        End With
        Return GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Builds the same letter listing as GetCuentasCartas, but debts come from DeudasGenericas
    ''' through a LEFT JOIN and Deuda sums ImporteActual.
    ''' </summary>
    Public Function GetCuentasGenericasCartas(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Titular As String, ByVal Envio As String, ByVal Carta As String) As DataTable
        Dim stb As New Text.StringBuilder("")
        With stb
            .AppendLine("SELECT ")
            .AppendLine("           C.Cuenta")
            .AppendLine("           ,C.IdTipoImpuesto")
            .AppendLine("           ,C.IdMunicipio")
            .AppendLine("           ,Doc")
            .AppendLine("           ,NroDoc")
            .AppendLine("           ,Nombre")
            .AppendLine("           ,Telefono")
            .AppendLine("           ,Calle")
            .AppendLine("           ,Nro")
            .AppendLine("           ,Bis")
            .AppendLine("           ,Piso")
            .AppendLine("           ,Dp")
            .AppendLine("           ,Mnbl")
            .AppendLine("           ,CP")
            .AppendLine("           ,Localidad")
            .AppendLine("           ,Seccion")
            .AppendLine("           ,TipoSepultura")
            .AppendLine("           ,Numero")
            .AppendLine("           ,Fila")
            .AppendLine("           ,FEntrega")
            .AppendLine("           ,FVigencia")
            .AppendLine("           ,Vigente")
            .AppendLine("           ,TipoTelefono")
            .AppendLine("           ,TipoTelefono2")
            .AppendLine("           ,Telefono2")
            .AppendLine("           ,CorreoElectronico")
            .AppendLine("           ,Titular2")
            .AppendLine("           ,Calle2")
            .AppendLine("           ,Nro2")
            .AppendLine("           ,Bis2")
            .AppendLine("           ,Piso2")
            .AppendLine("           ,Dp2")
            .AppendLine("           ,Mnbl2")
            .AppendLine("           ,Localidad2")
            .AppendLine("           ,CP2")
            .AppendLine("           ,Doc2")
            .AppendLine("           ,NroDoc2")
            .AppendLine("           ,NomCatastral")
            .AppendLine("           ,Observacion1")
            .AppendLine("           ,Observacion2")
            .AppendLine("           ,Tipo")
            .AppendLine("           ,SUM(D.ImporteActual) AS Deuda")
            .AppendLine("  FROM Cuentas C   ")
            ' Because this is a LEFT JOIN, an account with no DeudasGenericas rows still passes
            ' the FechaCobro is null test, since the joined columns are NULL, and it appears with
            ' Deuda NULL. An account whose every row has FechaCobro set is dropped.
            .AppendLine("  LEFT JOIN DeudasGenericas D ON D.Cuenta = C.Cuenta And D.IdtipoImpuesto = C.IdtipoImpuesto and D.IdMunicipio = C.IdMunicipio")
            .AppendLine("  LEFT JOIN (SELECT GC.DescripcionGestion, GC.IdtipoImpuesto, GC.IdMunicipio, GC.Cuenta  ")
            .AppendLine("  FROM GestionesCuentas GC GROUP BY GC.DescripcionGestion, GC.IdtipoImpuesto, GC.IdMunicipio, GC.Cuenta ")
            .AppendLine("  ) E  ON E.IdtipoImpuesto = C.IdtipoImpuesto AND E.IdMunicipio = C.IdMunicipio ")
            .AppendLine("  AND E.Cuenta = C.Cuenta AND E.DescripcionGestion = 'ENVIO " & Escapar(Carta) & "'")
            .AppendLine("  WHERE  C.Vigente <> 0  ")
            .AppendLine("   AND D.FechaCobro is null ")
            ' Applies the same optional delivery-date range as GetCuentasCartas, with inclusive
            ' day-level bounds.
            If (FechaDesde.Year > 1) Then
                .AppendLine(vbTab & " AND CONVERT(varchar(11), C.FEntrega, 120) >= '" & FechaDesde.ToString("yyyy-MM-dd") & "'")
                .AppendLine(vbTab & " AND CONVERT(varchar(11), C.FEntrega, 120) <= '" & FechaHasta.ToString("yyyy-MM-dd") & "'")
            End If
            If (Cuenta <> 0) Then
                .AppendFormat("  AND  C.Cuenta = {0}", Cuenta)
            End If
            .AppendFormat("  AND C.IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("  AND C.IdMunicipio = {0}", IdMunicipio)
            If (Not String.IsNullOrEmpty(Titular)) Then
                .AppendFormat("  AND  C.Nombre  LIKE '%{0}%'", Escapar(Titular))
            End If
            ' Uses the same TODAS / SI / other rule for the mailing filter as GetCuentasCartas.
            If (Envio <> "TODAS") Then
                .AppendLine("      AND E.DescripcionGestion  " + IIf(Envio = "SI", " = 'ENVIO " & Escapar(Carta) & "'", "IS NULL").ToString)
            End If
            ' This list must stay in step with the SELECT list above, as in GetCuentasCartas.
            .AppendLine(" GROUP BY C.Cuenta ,C.IdTipoImpuesto ,C.IdMunicipio ,Doc ,NroDoc ,Nombre ,Telefono ,Calle ,Nro ")
            .AppendLine(" ,Bis ,Piso ,Dp ,Mnbl ,CP ,Localidad ,Seccion ,TipoSepultura ,Numero ,Fila ,FEntrega ,FVigencia ")
            .AppendLine(" ,Vigente ,TipoTelefono ,TipoTelefono2 ,Telefono2 ,CorreoElectronico ,Titular2 ,Calle2")
            .AppendLine("           ,Nro2")
            .AppendLine("           ,Bis2")
            .AppendLine("           ,Piso2")
            .AppendLine("           ,Dp2")
            .AppendLine("           ,Mnbl2")
            .AppendLine("           ,Localidad2")
            .AppendLine("           ,CP2")
            .AppendLine("           ,Doc2")
            .AppendLine("           ,NroDoc2 ,NomCatastral ,Observacion1,Observacion2,Tipo")
        End With
        Return GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Reads a single account by the full key using the shared column list; Cuentas_GetMulta builds
    ''' this same statement.
    ''' </summary>
    Public Function Cuentas_G1(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As DataTable
        Dim stb As New Text.StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine("   WHERE Cuenta = " & Cuenta)
            .AppendLine("  AND IdTipoImpuesto = " & IdTipoImpuesto)
            .AppendLine("  AND IdMunicipio = " & IdMunicipio)
        End With
        Return GetDataTable(stb.ToString)
    End Function

#End Region

    ''' <summary>
    ''' Lists gestion records of one tax type and municipality whose FechaRealizado falls between
    ''' the start of the Realizado day and 23:59:59 of the FechaHasta day, oldest first. Each row
    ''' also carries the notification type name and the account holder's Nombre.
    ''' </summary>
    Public Function Cuentas_GGestiones(ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Usuario As String, _
                                       ByVal Realizado As Date, idTipoDeNotificacion As Integer, ByVal FechaHasta As Date) As DataTable
        Dim stb As New Text.StringBuilder("")

        With stb
            .Length = 0
            .AppendLine("SELECT GC.*, TN.NombreTipoNotificacion, C.Nombre")
            .AppendLine("FROM GestionesCuentas GC ")
            ' The two INNER JOINs drop gestion records whose notification type or municipality has
            ' no matching row. The LEFT JOIN to Cuentas keeps records with no account, with Nombre
            ' NULL.
            .AppendLine(" INNER JOIN TiposNotificaciones TN ON TN.IdTipoNotificacion = GC.IdTipoNotificacion ")
            .AppendLine(" INNER JOIN Municipios M ON M.IdMunicipio = GC.IdMunicipio ")
            .AppendLine(" LEFT JOIN Cuentas C ON C.Cuenta = gc.Cuenta ")
            .AppendLine(" AND C.IdtipoImpuesto = GC.IdtipoImpuesto ")
            .AppendLine(" AND C.IdMunicipio = GC.IdMunicipio")
            ' Only the date part of Realizado and FechaHasta is used, and fixed day bounds replace
            ' the time in the literal. Passing the same date for both therefore returns that whole
            ' day.
            .AppendLine("  WHERE GC.FechaRealizado >= '" & Realizado.ToString("yyyyMMdd") & "  00:00:00'")
            .AppendLine("    AND GC.FechaRealizado <= '" & FechaHasta.ToString("yyyyMMdd") & "  23:59:59'")
            ' An empty or Nothing Usuario means any user; otherwise the escaped value must match
            ' exactly.
            If Not String.IsNullOrEmpty(Usuario) Then
                .AppendLine("    AND GC.Usuario = '" & Escapar(Usuario) & "'")
            End If
            ' Zero or a negative id means all notification types.
            If idTipoDeNotificacion > 0 Then
                .AppendLine("    AND GC.IdTipoNotificacion = " & idTipoDeNotificacion)
            End If
            ' This fragment is appended without a line break, so ORDER BY follows on the same line
            ' after the tab-led tax and municipality filter.
            .AppendFormat(vbTab & "AND GC.IdTipoImpuesto = {0} AND  GC.IdMunicipio = {1}", IdTipoImpuesto, IdMunicipio)
            .AppendLine(" ORDER BY GC.FechaRealizado")
        End With

        Return GetDataTable(stb.ToString)
    End Function

End Class
