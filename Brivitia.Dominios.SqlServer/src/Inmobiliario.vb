''' <summary>
''' Reads and writes rows of the Inmobiliario table, keyed by the three columns Partida,
''' IdTipoImpuesto and IdMunicipio. Every method builds its SQL text in a StringBuilder and hands it
''' to the inherited Execute or GetDataTable. Writes then pass the same text, with the table name,
''' to Sincroniza_I. Text values go through EscaparTexto before they are quoted. A
''' clear-then-collect pair works on one tax type and municipio at a time:
''' ActualizarFechaUltimaModificacion sets every FechaUltimaModificacion to NULL, Inmobiliario_I and
''' Inmobiliario_U write a date back into the rows they touch, and GetPartidasParaBorrar returns the
''' rows still left NULL.
''' </summary>
Public Class Inmobiliario
    Inherits Brivitia.Dominios.SqlServer.Comunes

    Sub New(ByVal da As Brivitia.Datos.DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Only doubles single quotes, so a'b becomes a''b inside a quoted literal. LIKE wildcards %
    ''' and _ pass through unchanged, so a search text containing them still acts as a pattern.
    ''' </summary>
    Private Function EscaparTexto(ByVal valor As String) As String
        Return Replace(valor, "'", "''")
    End Function

    ''' <summary>
    ''' Inserts one row and always writes all 25 listed columns. Optional text columns become NULL
    ''' when empty or Nothing.
    ''' </summary>
    Public Sub Inmobiliario_I(ByVal Partida As Int64, _
                              ByVal IdTipoImpuesto As Int32, _
                              ByVal IdMunicipio As Integer, _
                              ByVal Deuda As Decimal, _
                              ByVal Contribuyente As String, _
                              ByVal DomicilioPostal As String, _
                              ByVal CodigoPostal As String, _
                              ByVal Localidad As String, _
                              ByVal Provincia As String, _
                              ByVal Ubicacion As String, _
                              ByVal CUIT As String, _
                              ByVal Zona As String, _
                              ByVal Comuna As String, _
                              ByVal CantidadCuotasMorosas As Integer, _
                              ByVal Desde As String, _
                              ByVal Hasta As String, _
                              ByVal TipoTelefono As String, _
                              ByVal TipoTelefono2 As String, _
                              ByVal Telefono As String, _
                              ByVal Telefono2 As String, _
                              ByVal CorreoElectronico As String, _
                              ByVal Observacion1 As String, _
                              ByVal Observacion2 As String, _
                              ByVal ObservacionTelefono As String, _
                              ByVal ObservacionTelefono2 As String, _
                              ByVal FechaUltimaModificacion As DateTime)
        Dim stb As New System.Text.StringBuilder("")
        With stb
            .AppendLine("INSERT INTO Inmobiliario (")
            .AppendLine("           Partida")
            .AppendLine("           ,IdTipoImpuesto")
            .AppendLine("           ,IdMunicipio")
            .AppendLine("           ,Deuda")
            .AppendLine("           ,Contribuyente")
            .AppendLine("           ,DomicilioPostal")
            .AppendLine("           ,CodigoPostal")
            .AppendLine("           ,Localidad")
            .AppendLine("           ,Provincia")
            .AppendLine("           ,Ubicacion")
            .AppendLine("           ,CUIT")
            .AppendLine("           ,Zona")
            .AppendLine("           ,Comuna")
            .AppendLine("           ,CantidadCuotasMorosas")
            .AppendLine("           ,Desde")
            .AppendLine("           ,Hasta")
            .AppendLine("           ,TipoTelefono")
            .AppendLine("           ,TipoTelefono2")
            .AppendLine("           ,Telefono")
            .AppendLine("           ,Telefono2")
            .AppendLine("           ,CorreoElectronico")
            .AppendLine("           ,Observacion1")
            .AppendLine("           ,Observacion2")
            .AppendLine("           ,ObservacionTelefono")
            .AppendLine("           ,ObservacionTelefono2")
            .AppendLine("           ,FechaUltimaModificacion")
            ' The values that follow must keep the same order as the column list above, because
            ' the positions are matched one to one. Each value fragment starts with whitespace
            ' because AppendFormat adds no separator or line break.
            .AppendLine(")     VALUES(")
            ' Numeric keys are written unquoted as their plain integer text, for example 1234 or
            ' 7.
            .AppendFormat("           {0}", Partida)
            .AppendFormat("           ,{0}", IdTipoImpuesto)
            .AppendFormat("           ,{0}", IdMunicipio)
            ' InvariantCulture always gives a point as the decimal separator, so 1234.5 is written
            ' as 1234.5. A comma separator such as 1234,5 would be read as two separate values and
            ' break the column count.
            .AppendFormat("           ,{0}", Deuda.ToString(System.Globalization.CultureInfo.InvariantCulture))
            ' Contribuyente is always quoted, so an empty or missing name is stored as '' rather
            ' than NULL.
            .AppendFormat("           ,'{0}'", EscaparTexto(Contribuyente))

            ' The same rule is applied to each optional text column below: String.IsNullOrEmpty
            ' sends both Nothing and "" to NULL, and any other value is escaped and quoted.
            If String.IsNullOrEmpty(DomicilioPostal) = True Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", EscaparTexto(DomicilioPostal))
            End If

            If String.IsNullOrEmpty(CodigoPostal) = True Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", EscaparTexto(CodigoPostal))
            End If

            If String.IsNullOrEmpty(Localidad) = True Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", EscaparTexto(Localidad))
            End If

            If String.IsNullOrEmpty(Provincia) = True Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", EscaparTexto(Provincia))
            End If

            If String.IsNullOrEmpty(Ubicacion) = True Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", EscaparTexto(Ubicacion))
            End If

            If String.IsNullOrEmpty(CUIT) = True Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", EscaparTexto(CUIT))
            End If

            If String.IsNullOrEmpty(Zona) = True Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", EscaparTexto(Zona))
            End If

            If String.IsNullOrEmpty(Comuna) = True Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", EscaparTexto(Comuna))
            End If

            ' CantidadCuotasMorosas has no NULL case, so 0 is stored as 0.
            .AppendFormat("           ,{0}", CantidadCuotasMorosas)
            If String.IsNullOrEmpty(Desde) = True Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", EscaparTexto(Desde))
            End If
            If String.IsNullOrEmpty(Hasta) = True Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", EscaparTexto(Hasta))
            End If

            If String.IsNullOrEmpty(TipoTelefono) = True Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", EscaparTexto(TipoTelefono))
            End If

            If String.IsNullOrEmpty(TipoTelefono2) = True Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", EscaparTexto(TipoTelefono2))
            End If

            If String.IsNullOrEmpty(Telefono) = True Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", EscaparTexto(Telefono))
            End If

            If String.IsNullOrEmpty(Telefono2) = True Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", EscaparTexto(Telefono2))
            End If

            If String.IsNullOrEmpty(CorreoElectronico) = True Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", EscaparTexto(CorreoElectronico))
            End If


            ' The two observations are always quoted. A Nothing or empty value is formatted as
            ' nothing between the quotes, so it is stored as '' and never as NULL.
            .AppendFormat("           ,'{0}'", EscaparTexto(Observacion1))
            .AppendFormat("           ,'{0}'", EscaparTexto(Observacion2))

            If String.IsNullOrEmpty(ObservacionTelefono) = True Then
                .Append("           ,null")
            Else
                .AppendFormat("           ,'{0}'", EscaparTexto(ObservacionTelefono))
            End If
            If String.IsNullOrEmpty(ObservacionTelefono2) = True Then
                .Append("           ,null")
            Else
                .AppendFormat("           ,'{0}'", EscaparTexto(ObservacionTelefono2))
            End If
            ' yyyyMMdd with no separators is a form SQL Server reads the same way under any
            ' language setting, and HH gives a 24-hour clock. A DateTime left as Nothing is still
            ' written here, as the first day of year 1.
            .AppendFormat("           ,'{0}'", FechaUltimaModificacion.ToString("yyyyMMdd HH:mm:ss"))
            ' The closing parenthesis ends VALUES. The finished text is run first and then handed
            ' unchanged to Sincroniza_I. If Execute throws, Sincroniza_I is not reached.
            .Append(")")
        End With
        'Ejecuto
        Me.Execute(stb.ToString)
        'Sincronizo
        Me.Sincroniza_I(stb.ToString, "Inmobiliario")
    End Sub

    ''' <summary>
    ''' Updates the row matched by the three key columns. Only the columns named in the SET list are
    ''' written, so the other parameters leave the stored values as they are.
    ''' </summary>
    Public Sub Inmobiliario_U(ByVal Partida As Int64, _
                              ByVal IdTipoImpuesto As Int32, _
                              ByVal IdMunicipio As Integer, _
                              ByVal Deuda As Decimal, _
                              ByVal Contribuyente As String, _
                              ByVal DomicilioPostal As String, _
                              ByVal CodigoPostal As String, _
                              ByVal Localidad As String, _
                              ByVal Provincia As String, _
                              ByVal Ubicacion As String, _
                              ByVal CUIT As String, _
                              ByVal Zona As String, _
                              ByVal Comuna As String, _
                              ByVal CantidadCuotasMorosas As Integer, _
                              ByVal Desde As String, _
                              ByVal Hasta As String, _
                              ByVal TipoTelefono As String, _
                              ByVal TipoTelefono2 As String, _
                              ByVal Telefono As String, _
                              ByVal Telefono2 As String, _
                              ByVal CorreoElectronico As String, _
                              ByVal Observacion1 As String, _
                              ByVal Observacion2 As String, _
                              ByVal ObservacionTelefono As String, _
                              ByVal ObservacionTelefono2 As String, _
                              ByVal Importa As Boolean, _
                              ByVal FechaUltimaModificacion As DateTime)

        Dim stb As New System.Text.StringBuilder("")
        With stb
            ' The first assignment carries no leading comma and every later one does. Any
            ' assignment added before Contribuyente must keep that shape.
            .Append("UPDATE Inmobiliario SET ")
            ' Unlike the insert, an empty Contribuyente becomes NULL here.
            If String.IsNullOrEmpty(Contribuyente) Then
                .AppendFormat("      Contribuyente = null")
            Else
                .AppendFormat("      Contribuyente = '{0}'", EscaparTexto(Contribuyente))
            End If

            If String.IsNullOrEmpty(DomicilioPostal) Then
                .AppendFormat("      ,DomicilioPostal = null")
            Else
                .AppendFormat("      ,DomicilioPostal = '{0}'", EscaparTexto(DomicilioPostal))
            End If

            If String.IsNullOrEmpty(Localidad) Then
                .AppendFormat("      ,Localidad = null")
            Else
                .AppendFormat("      ,Localidad = '{0}'", EscaparTexto(Localidad))
            End If

            If String.IsNullOrEmpty(Provincia) Then
                .AppendFormat("      ,Provincia = null")
            Else
                .AppendFormat("      ,Provincia = '{0}'", EscaparTexto(Provincia))
            End If

            ' CodigoPostal is always quoted here, so an empty code becomes '' in an update but
            ' NULL in an insert.
            .AppendFormat("      ,CodigoPostal = '{0}'", EscaparTexto(CodigoPostal))

            .AppendFormat("      ,Deuda = {0}", Deuda.ToString(System.Globalization.CultureInfo.InvariantCulture))

            ' A date of Nothing writes NULL. That leaves the row among those GetPartidasParaBorrar
            ' returns for its tax type and municipio.
            If FechaUltimaModificacion <> Nothing Then
                .AppendFormat("      ,FechaUltimaModificacion = '{0}'", FechaUltimaModificacion.ToString("yyyyMMdd HH:mm:ss"))
            Else
                .AppendFormat("      ,FechaUltimaModificacion = NULL")
            End If

            ' When Importa is True, the whole phone, e-mail and observation block is skipped, so
            ' those columns keep their stored values. When it is False they are overwritten, with
            ' empty phones and e-mail becoming NULL.
            If Importa = False Then
                If String.IsNullOrEmpty(TipoTelefono) Then
                    .AppendFormat("      ,TipoTelefono = null")
                Else
                    .AppendFormat("      ,TipoTelefono = '{0}'", EscaparTexto(TipoTelefono))
                End If

                If String.IsNullOrEmpty(TipoTelefono2) Then
                    .AppendFormat("      ,TipoTelefono2 = null")
                Else
                    .AppendFormat("      ,TipoTelefono2 = '{0}'", EscaparTexto(TipoTelefono2))
                End If

                If String.IsNullOrEmpty(Telefono) Then
                    .AppendFormat("      ,Telefono = null")
                Else
                    .AppendFormat("      ,Telefono = '{0}'", EscaparTexto(Telefono))
                End If

                If String.IsNullOrEmpty(Telefono2) Then
                    .AppendFormat("      ,Telefono2 = null")
                Else
                    .AppendFormat("      ,Telefono2 = '{0}'", EscaparTexto(Telefono2))
                End If

                If String.IsNullOrEmpty(CorreoElectronico) Then
                    .AppendFormat("      ,CorreoElectronico = null")
                Else
                    .AppendFormat("      ,CorreoElectronico = '{0}'", EscaparTexto(CorreoElectronico))
                End If

                ' These four are always quoted, so a Nothing or empty value becomes '' rather than
                ' NULL.
                .AppendFormat("      ,ObservacionTelefono = '{0}'", EscaparTexto(ObservacionTelefono))
                .AppendFormat("      ,ObservacionTelefono2 = '{0}'", EscaparTexto(ObservacionTelefono2))
                .AppendFormat("      ,Observacion1 = '{0}'", EscaparTexto(Observacion1))
                .AppendFormat("      ,Observacion2 = '{0}'", EscaparTexto(Observacion2))

            End If


            ' The match is on all three key columns. Giving only part of the key would change
            ' every row that shares the rest of it.
            .Append(" WHERE ")
            .AppendFormat("      Partida = {0}", Partida)
            .AppendFormat("      AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      AND IdMunicipio = {0}", IdMunicipio)

        End With

        ' As in the insert, the statement runs before its text is passed to Sincroniza_I.
        Me.Execute(stb.ToString)
        'Sincronizo
        Me.Sincroniza_I(stb.ToString, "Inmobiliario")
    End Sub

    ''' <summary>
    ''' Cuenta is matched against the Partida column. At most the one row with that full key is
    ''' removed, and the DELETE text is then synchronised like the other writes.
    ''' </summary>
    Public Sub Inmobiliario_D(ByVal Cuenta As Int64, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer)
        Dim stb As New System.Text.StringBuilder("")
        With stb
            .Append("DELETE FROM Inmobiliario WHERE ")
            .AppendFormat("      Partida = {0}", Cuenta)
            .AppendFormat("      AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      AND IdMunicipio = {0}", IdMunicipio)
        End With
        Me.Execute(stb.ToString)
        'Sincronizo
        Me.Sincroniza_I(stb.ToString, "Inmobiliario")
    End Sub

    ''' <summary>
    ''' Valor is written unquoted as its integer text. The row is chosen by a Cuenta column together
    ''' with the tax type and municipio.
    ''' </summary>
    Public Sub ActualizarNumeroAcuerdoExterno(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Valor As Integer)
        Dim stb As New System.Text.StringBuilder
        stb.Length = 0
        With stb
            .AppendLine("UPDATE Inmobiliario")
            .AppendLine(" SET NumeroAcuerdoExterno = " + Valor.ToString)
            .AppendFormat(" WHERE Cuenta = {0}", Cuenta)
            .AppendFormat("      AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      AND IdMunicipio = {0}", IdMunicipio)

        End With
        Me.Execute(stb.ToString)
        'sicronizo 
        Sincroniza_I(stb.ToString, "Inmobiliario")
    End Sub

    ''' <summary>
    ''' Sets FechaUltimaModificacion to NULL on every row of one tax type and municipio, with no
    ''' Partida filter. Rows later written by Inmobiliario_I, or by Inmobiliario_U with a date, get
    ''' a date back; the rest remain NULL.
    ''' </summary>
    Public Sub ActualizarFechaUltimaModificacion(ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer)
        Dim stb As New System.Text.StringBuilder
        stb.Length = 0
        With stb
            .AppendLine("UPDATE Inmobiliario")
            .AppendLine(" SET FechaUltimaModificacion = NULL ")
            .AppendFormat("      WHERE IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      AND IdMunicipio = {0}", IdMunicipio)
        End With
        Me.Execute(stb.ToString)
        'sicronizo 
        Sincroniza_I(stb.ToString, "Inmobiliario")
    End Sub

    ''' <summary>
    ''' Returns every column of each row of the pair whose FechaUltimaModificacion is NULL. After
    ''' ActualizarFechaUltimaModificacion, these are the rows that have not been written since.
    ''' </summary>
    Public Function GetPartidasParaBorrar(ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As DataTable
        Dim stb As New System.Text.StringBuilder
        stb.Length = 0
        With stb
            .AppendLine("SELECT * FROM Inmobiliario")
            .AppendLine(" WHERE FechaUltimaModificacion is NULL ")
            .AppendFormat("      AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      AND IdMunicipio = {0}", IdMunicipio)
        End With

        Return Me.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Shared column list ending in FROM, with no alias and no WHERE. Callers append their own
    ''' WHERE on a new line. FechaUltimaModificacion and NumeroAcuerdoExterno are not among the
    ''' columns returned.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As System.Text.StringBuilder)
        With stb
            .AppendLine("SELECT [Partida] ")
            .AppendLine(" ,[IdtipoImpuesto] ")
            .AppendLine(" ,[IdMunicipio] ")
            .AppendLine(" ,[Deuda] ")
            .AppendLine(" ,[Contribuyente] ")
            .AppendLine(" ,[DomicilioPostal] ")
            .AppendLine(" ,[CodigoPostal] ")
            .AppendLine(" ,[Localidad] ")
            .AppendLine(" ,[Provincia] ")
            .AppendLine(" ,[Ubicacion] ")
            .AppendLine(" ,[CUIT] ")
            .AppendLine(" ,[Zona] ")
            .AppendLine(" ,[Comuna] ")
            .AppendLine(" ,[CantidadCuotasMorosas] ")
            .AppendLine(" ,[Desde] ")
            .AppendLine(" ,[Hasta] ")
            .AppendLine(" ,[TipoTelefono] ")
            .AppendLine(" ,[TipoTelefono2] ")
            .AppendLine(" ,[Telefono] ")
            .AppendLine(" ,[Telefono2] ")
            .AppendLine(" ,[CorreoElectronico] ")
            .AppendLine("      ,ObservacionTelefono")
            .AppendLine("      ,ObservacionTelefono2")
            .AppendLine("      ,Observacion1")
            .AppendLine("      ,Observacion2")
            .AppendLine("  FROM Inmobiliario   ")
        End With
    End Sub

    ''' <summary>
    ''' Looks up one row by its full key, giving at most one row. It builds the same text as
    ''' Inmobiliario_G1.
    ''' </summary>
    Public Function Inmobiliario_GetMulta(ByVal Cuenta As Int64, _
                                             ByVal IdTipoImpuesto As Int32, _
                                             ByVal IdMunicipio As Integer) As DataTable
        Dim stb As New System.Text.StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine("   WHERE Partida = " & Cuenta)
            .AppendLine("  AND IdTipoImpuesto = " & IdTipoImpuesto)
            .AppendLine("  AND IdMunicipio = " & IdMunicipio)
        End With
        Return Me.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Every row of one tax type and municipio, in no set order because no ORDER BY is added.
    ''' </summary>
    Public Function Inmobiliario_GetInmobiliarios(ByVal IdTipoImpuesto As Integer, _
                                         ByVal IdMunicipio As Integer) As DataTable

        Dim stb As New System.Text.StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine("   WHERE ")
            .AppendFormat("  IdTipoImpuesto = {0} ", IdTipoImpuesto)
            .AppendFormat("  AND IdMunicipio =  {0} ", IdMunicipio)
        End With

        Return Me.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' IdOrigen is escaped and quoted. NumeroActa is an integer but is written inside quotes, so it
    ''' is compared as text converted by the server.
    ''' </summary>
    Public Function Inmobiliario_GetCuentaxPago(ByVal IdOrigen As String, _
                                                ByVal NumeroActa As Int32) As DataTable
        Dim stb As New System.Text.StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine("   WHERE M.IdOrigen = '" & EscaparTexto(IdOrigen) & "'")
            .AppendLine("  AND M.NumeroActa = '" & NumeroActa & "'")
        End With
        Return Me.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Debt rows of one property from InmobiliarioDeuda, with all columns. Rows with any DarDeBaja
    ''' value are left out. Partida is written in quotes and converted by the server.
    ''' </summary>
    Public Function Inmobiliario_GPagos(ByVal Cuenta As Int64, _
                                       ByVal IdTipoImpuesto As Integer, _
                                       ByVal IdMunicipio As Integer) As DataTable
        Dim stb As New System.Text.StringBuilder("")
        With stb
            .AppendFormat("select * from InmobiliarioDeuda WHERE DarDeBaja is NULL and Partida = '{0}' and IdTipoImpuesto = {1} and IdMunicipio = {2}", Cuenta.ToString, IdTipoImpuesto, IdMunicipio)
        End With
        Return Me.GetDataTable(stb.ToString)


    End Function



    ''' <summary>
    ''' Every row of the table, unfiltered and unordered.
    ''' </summary>
    Public Function Inmobiliario_GA() As DataTable
        Dim stb As New System.Text.StringBuilder("")
        With stb
            SelectTexto(stb)
        End With

        Return Me.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Tax type and municipio are always required. A Cta of 0 drops the Partida filter, and an
    ''' empty Titular drops the name filter. Titular matches anywhere in Contribuyente, so "ez"
    ''' finds any name containing ez.
    ''' </summary>
    Public Function GetInmobiliario(ByVal IdTipoImpuesto As Integer, _
                                ByVal IdMunicipalidad As Integer, _
                                ByVal Cta As Int64, _
                                ByVal Titular As String) As DataTable

        Dim stb As New System.Text.StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine("   WHERE IdTipoImpuesto = " & IdTipoImpuesto)
            .AppendLine("   AND IdMunicipio = " & IdMunicipalidad)
            If Cta <> 0 Then
                .AppendFormat("  AND Partida = {0}", Cta)
            End If
            If String.IsNullOrEmpty(Titular) = False Then
                .AppendFormat("  AND Contribuyente LIKE '%{0}%'", EscaparTexto(Titular))
            End If
        End With

        Return Me.GetDataTable(stb.ToString)
    End Function
    ''' <summary>
    ''' Builds a list of properties for letter runs, one row per property. Each row carries the
    ''' contact columns and the sum of its unpaid debt rows, filtered by the optional criteria
    ''' below.
    ''' </summary>
    Public Function GetInmobiliarioCartas(ByVal FechaDesde As Date, _
                                    ByVal FechaHasta As Date, _
                                    ByVal Partida As Int64, _
                                    ByVal IdTipoImpuesto As Integer, _
                                    ByVal IdMunicipio As Integer, _
                                    ByVal Contribuyente As String, _
                                    ByVal Envio As String, _
                                    ByVal Deuda As String, _
                                    ByVal LocalidadPostal As String, _
                                    ByVal CUIT As String, _
                                    ByVal Carta As String) As DataTable
        Dim stb As New System.Text.StringBuilder("")
        ' Holds parameter names and values alternately, for example "@Deuda", 1500D. It stays
        ' empty when no Deuda filter is given.
        Dim pares As New List(Of Object)
        With stb
            .AppendLine("SELECT ")
            .AppendLine("           C.Partida")
            .AppendLine("           ,C.IdTipoImpuesto")
            .AppendLine("           ,C.IdMunicipio")
            .AppendLine("           ,Contribuyente")
            .AppendLine("           ,DomicilioPostal")
            .AppendLine("           ,CodigoPostal")
            .AppendLine("           ,Localidad")
            .AppendLine("           ,Provincia")
            .AppendLine("           ,Ubicacion")
            .AppendLine("           ,CUIT")
            .AppendLine("           ,Zona")
            .AppendLine("           ,Comuna")
            .AppendLine("           ,CantidadCuotasMorosas")
            .AppendLine("           ,Desde")
            .AppendLine("           ,Hasta")
            .AppendLine("           ,TipoTelefono")
            .AppendLine("           ,TipoTelefono2")
            .AppendLine("           ,Telefono")
            .AppendLine("           ,Telefono2")
            .AppendLine("           ,CorreoElectronico")
            ' Deuda in the result is the sum of the joined debt rows, not the Deuda column of
            ' Inmobiliario.
            .AppendLine("           ,SUM(D.Deuda) AS Deuda")
            .AppendLine("  FROM Inmobiliario C   ")
            ' The INNER JOIN keeps only properties that have at least one debt row that passes the
            ' filters. A property with none does not appear at all.
            .AppendLine("  INNER JOIN InmobiliarioDeuda D ON D.Partida = C.Partida And D.IdtipoImpuesto = C.IdtipoImpuesto and D.IdMunicipio = C.IdMunicipio")
            ' E lists the grouped actions per property. The ON clause only matches an action whose
            ' description is exactly ENVIO followed by a space and Carta, so E.DescripcionGestion
            ' is NULL for properties without that letter.
            .AppendLine("  LEFT JOIN (SELECT GC.DescripcionGestion, GC.IdTipoNotificacion,GC.idtipoImpuesto, GC.IdMunicipio, GC.Partida  ")
            .AppendLine("  FROM GestionesInmobiliario GC GROUP BY GC.DescripcionGestion, GC.IdTipoNotificacion, GC.idtipoImpuesto, GC.IdMunicipio, GC.Partida ")
            .AppendLine("  ) E  ON E.idtipoImpuesto = C.IdtipoImpuesto AND E.IdMunicipio = C.IdMunicipio ")
            .AppendLine("  AND E.Partida = C.Partida AND E.DescripcionGestion = 'ENVIO " + EscaparTexto(Carta) + "'")

            .AppendLine("  WHERE 1=1 ")
            ' Only debt rows with no FechaCobro are counted and summed.
            .AppendLine("   AND D.FechaCobro is null ")




            ' An unset FechaDesde has year 1, so any real start date turns the range on. Style 120
            ' cut to 11 characters gives the yyyy-mm-dd day, so both bounds are inclusive whole
            ' days. FechaHasta is used only together with FechaDesde.
            If FechaDesde.Year > 1 Then
                .AppendLine("	 AND CONVERT(varchar(11), D.FechaCarta1, 120) >= '" & FechaDesde.ToString("yyyy-MM-dd") & "'")
                .AppendLine("	 AND CONVERT(varchar(11), D.FechaCarta1, 120) <= '" & FechaHasta.ToString("yyyy-MM-dd") & "'")
            End If

            If Partida <> 0 Then
                .AppendFormat("  AND  C.Partida = {0}", Partida)
            End If

            ' Tax type and municipio are always applied, whatever else is given.
            .AppendFormat("  AND C.IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("  AND C.IdMunicipio = {0}", IdMunicipio)

            If String.IsNullOrEmpty(Contribuyente) = False Then
                .AppendFormat("  AND  C.Contribuyente  LIKE '%{0}%'", EscaparTexto(Contribuyente))
            End If

            ' "TODAS" applies no letter filter, "SI" keeps properties with the matching ENVIO
            ' action, and any other value, Nothing included, keeps only those without it.
            If Envio <> "TODAS" Then
                .AppendLine("       AND E.DescripcionGestion  " + IIf(Envio = "SI", " = 'ENVIO " + EscaparTexto(Carta) + "'", "IS NULL").ToString)
            End If


            ' In VB, Nothing compares equal to "", so both skip the debt filter. Only the first
            ' space splits, so ">= 1500" gives ">=" and "1500". Anything other than the five
            ' listed operators throws ArgumentException before any SQL is run.
            If Deuda <> "" Then
                ' Deuda is the operator and the amount, for example ">= 1500".
                Dim filtroDeuda() As String = Deuda.Split(New Char() {" "c}, 2)
                If Array.IndexOf(New String() {"<", "<=", "=", ">=", ">"}, filtroDeuda(0)) < 0 Then Throw New ArgumentException("Deuda")
                .AppendLine(" AND C.Deuda " + filtroDeuda(0) + " @Deuda")
                ' The amount is read with InvariantCulture and Float style, so "1500.50" gives
                ' 1500.5 and a thousands comma such as "1,500" fails to parse. The filter compares
                ' the Inmobiliario Deuda column, not the summed total.
                pares.AddRange({"@Deuda", Decimal.Parse(filtroDeuda(1), System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture)})
            End If

            ' Localidad and CUIT below are exact, case rules of the database aside, not substring
            ' matches.
            If LocalidadPostal <> "" Then
                .AppendLine(" AND Localidad = '" + EscaparTexto(LocalidadPostal) + "'")

            End If

            If CUIT <> "" Then
                .AppendLine(" AND CUIT = '" + EscaparTexto(CUIT) + "'")

            End If

            ' Every selected column that is not summed must be listed here, so a column added to
            ' the SELECT must also be added to this GROUP BY.
            .AppendLine(" GROUP BY     C.Partida ,C.IdTipoImpuesto  ,C.IdMunicipio ,Contribuyente ,DomicilioPostal  ,CodigoPostal")
            .AppendLine("  ,Localidad  ,Provincia ,Ubicacion,CUIT ,Zona ,Comuna ,CantidadCuotasMorosas ,Desde ,Hasta ,TipoTelefono,TipoTelefono2 ,Telefono,Telefono2,CorreoElectronico")


        End With

        ' The query and the name/value array go to ConsultarConParametros together with the
        ' inherited _da, so @Deuda is the only value not written into the text.
        Return Brivitia.SqlServer.ConsultarConParametros(_da, stb.ToString, pares.ToArray())
    End Function

    ''' <summary>
    ''' One row by full key, the same text as Inmobiliario_GetMulta.
    ''' </summary>
    Public Function Inmobiliario_G1(ByVal Partida As Int64, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As DataTable
        Dim stb As New System.Text.StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine("   WHERE Partida = " & Partida)
            .AppendLine("  AND IdTipoImpuesto = " & IdTipoImpuesto)
            .AppendLine("  AND IdMunicipio = " & IdMunicipio)
        End With
        Return Me.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Lists the actions recorded for one tax type and municipio, from the start of the Realizado
    ''' day to the last second of the FechaHasta day. Each row carries the notification type name
    ''' and the property holder, ordered by when the action was done.
    ''' </summary>
    Public Function Inmobiliario_GGestiones(ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Usuario As String, ByVal Realizado As DateTime, ByVal idTipoDeNotificacion As Integer, ByVal FechaHasta As Date) As DataTable
        Dim stb As New System.Text.StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("SELECT GC.*, TN.NombreTipoNotificacion, C.Contribuyente FROM GestionesInmobiliario GC ")
            ' These INNER JOINs drop any action whose notification type or municipio has no
            ' matching row.
            .AppendLine(" INNER JOIN TiposNotificaciones TN ON TN.IdTipoNotificacion = GC.IdTipoNotificacion ")
            .AppendLine(" INNER JOIN Municipios M ON M.IdMunicipio = GC.IdMunicipio ")
            ' The LEFT JOIN keeps actions whose property row is missing; Contribuyente is then
            ' NULL.
            .AppendLine(" LEFT JOIN Inmobiliario C ON C.Partida = gc.Partida ")
            .AppendLine(" AND C.IdtipoImpuesto = GC.IdtipoImpuesto ")
            .AppendLine(" AND C.IdMunicipio = GC.IdMunicipio")

            ' Only the day part of each bound is used, so a time of day in Realizado or FechaHasta
            ' is ignored.
            .AppendLine("  WHERE GC.FechaRealizado >= '" + Realizado.ToString("yyyyMMdd") + "  00:00:00'")
            .AppendLine("    AND GC.FechaRealizado <= '" + FechaHasta.ToString("yyyyMMdd") + "  23:59:59'")

            ' An empty or Nothing Usuario means all users.
            If Not String.IsNullOrEmpty(Usuario) Then
                .AppendLine("    AND GC.Usuario = '" + EscaparTexto(Usuario) + "'")
            End If

            ' A type of 0 or less means all notification types.
            If idTipoDeNotificacion > 0 Then
                .AppendLine("    AND GC.IdTipoNotificacion = " & idTipoDeNotificacion)
            End If

            .AppendFormat("	AND GC.IdTipoImpuesto = {0} AND  GC.IdMunicipio = {1}", IdTipoImpuesto, IdMunicipio)

            .AppendLine(" ORDER BY GC.FechaRealizado")


        End With
        Return Me.GetDataTable(stb.ToString)
    End Function
End Class
