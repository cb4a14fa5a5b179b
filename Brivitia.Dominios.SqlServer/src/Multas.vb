' Builds SQL Server statements as text for the Multas table and a few related tables. It runs them
' through Execute or GetDataTable, and after each write it hands the same statement text to
' Sincroniza_I. Every write follows one pattern: a StringBuilder gathers the statement, string
' values pass through Escapar and are quoted, empty strings and unset dates become null, and
' amounts are formatted with the invariant culture. Most reads start from the column list and
' origin join written by SelectTexto, then append their own joins and filters. Multas_I takes
' IdMulta from the caller, and GetProximoId derives the next free value from the current maximum.
Imports System.Text
Imports Brivitia.Datos
''' <summary>
''' Holds no fields of its own. Each method builds one statement and passes it to Execute or
''' GetDataTable, so methods can be called in any order.
''' </summary>
Public Class Multas
    Inherits Comunes

    ''' <summary>
    ''' Only hands the DataAccess to the base class; nothing else has to be prepared before the
    ''' other methods are called.
    ''' </summary>
    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

#Region " Constructores "

    ''' <summary>
    ''' Inserts one row using the caller's IdMulta. No key is generated here, so a free value has to
    ''' be obtained first, for example from GetProximoId. Columns and values are positional: the
    ''' VALUES list is emitted in exactly the order of the column list, from IdMulta to
    ''' EsConstancia. Adding or moving a column therefore means changing both lists at the same
    ''' position.
    ''' </summary>
    Public Sub Multas_I(ByVal IdMulta As Integer, ByVal IdOrigen As String, ByVal NumeroActa As Integer, _
        ByVal FechaEmision As Date, ByVal Dominio As String, ByVal Secuestro As String, ByVal NroSecuestro As Integer, _
        ByVal RetuvoLicencia As String, ByVal Operativo As String, ByVal CodArt1 As String, _
        ByVal Articulo1 As String, ByVal CodArt2 As String, ByVal Articulo2 As String, _
        ByVal CodArt3 As String, ByVal Articulo3 As String, ByVal CodArt4 As String, _
        ByVal Articulo4 As String, ByVal CodArt5 As String, ByVal Articulo5 As String, _
        ByVal CodArt6 As String, ByVal Articulo6 As String, ByVal Infractor As String, _
        ByVal TipoDocInfractor As String, ByVal NroDocInfractor As Int64, ByVal Calle As String, _
        ByVal CalleNro As Integer, ByVal Bis As String, ByVal Piso As String, _
        ByVal Dpto As String, ByVal Torre As String, ByVal Monoblock As String, _
        ByVal Localidad As String, ByVal Rebeldia As Integer, ByVal ImporteMulta As Decimal, _
        ByVal FechaHasta As Date, ByVal Observaciones As String, ByVal Pago As Boolean, _
        ByVal TipoTelefono As String, ByVal TipoTelefono2 As String, ByVal Telefono As String, ByVal Telefono2 As String, _
        ByVal CorreoElectronico As String, ByVal FechaRecepcion As Date, ByVal Contado As Decimal, ByVal Cuotas2 As Decimal, ByVal Cuotas3 As Decimal, _
        ByVal Cuotas4 As Decimal, ByVal Cuotas5 As Decimal, ByVal Cuotas6 As Decimal, ByVal EsConstancia As Boolean)

        ' The whole statement is assembled before anything is sent; nothing reaches the database
        ' until Execute is called.
        Dim stb As New StringBuilder("")
        With stb
            ' The first column names use Append and the later ones use AppendLine. Each name
            ' starts with spaces and a leading comma, so the mix of single-line and multi-line
            ' text still forms one valid column list.
            .Append("INSERT INTO Multas (")
            .Append("           IdMulta")
            .Append("           ,IdOrigen")
            .Append("           ,NumeroActa")
            .Append("           ,FechaEmision")
            .Append("           ,Dominio")
            .Append("           ,Secuestro")
            .Append("           ,NroSecuestro")
            .Append("           ,RetuvoLicencia")
            .Append("           ,Operativo")
            .Append("           ,CodArt1")
            .Append("           ,Articulo1")
            .Append("           ,CodArt2")
            .Append("           ,Articulo2")
            .Append("           ,CodArt3")
            .Append("           ,Articulo3")
            .Append("           ,CodArt4")
            .Append("           ,Articulo4")
            .Append("           ,CodArt5")
            .Append("           ,Articulo5")
            .Append("           ,CodArt6")
            .Append("           ,Articulo6")
            .Append("           ,Infractor")
            .Append("           ,TipoDocInfractor")
            .Append("           ,NroDocInfractor")
            .Append("           ,Calle")
            .Append("           ,CalleNro")
            .Append("           ,Bis")
            .Append("           ,Piso")
            .Append("           ,Dpto")
            .Append("           ,Torre")
            .Append("           ,Monoblock")
            .Append("           ,Localidad")
            .Append("           ,Rebeldia")
            .Append("           ,ImporteMulta")
            .Append("           ,FechaHasta")
            .Append("           ,Observaciones")
            .Append("           ,Pago")
            .AppendLine("       ,TipoTelefono")
            .AppendLine("       ,TipoTelefono2")
            .AppendLine("       ,Telefono")
            .AppendLine("       ,Telefono2")
            .AppendLine("       ,CorreoElectronico")
            .AppendLine("       ,FechaRecepcion")
            .AppendLine("       ,Contado")
            .AppendLine("       ,Cuotas2")
            .AppendLine("       ,Cuotas3")
            .AppendLine("       ,Cuotas4")
            .AppendLine("       ,Cuotas5")
            .AppendLine("       ,Cuotas6")
            .AppendLine("       ,EsConstancia")
            ' This closes the column list and opens the values. From here on, each value must
            ' correspond to the column at the same position above.
            .Append(")     VALUES(")
            ' Amounts are written with the invariant culture, whatever the thread culture. For
            ' example, 1500.5 written as "1500,5" would become two values and break the column count.
            .AppendFormat("           {0}", IdMulta)
            ' All string columns follow one rule. Nothing or an empty string becomes SQL null;
            ' otherwise the text is quoted after Escapar doubles its apostrophes, so ab'c is
            ' written as 'ab''c'.
            If String.IsNullOrEmpty(IdOrigen) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(IdOrigen))
            End If
            .AppendFormat("           ,{0}", NumeroActa)
            ' A Date equal to Nothing is DateTime.MinValue, the unset default, and is stored as
            ' null. Any other date is sent as yyyyMMdd HH:mm:ss text, a form SQL Server reads the
            ' same way whatever its language setting.
            If FechaEmision = Nothing Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", FechaEmision.ToString("yyyyMMdd HH:mm:ss"))
            End If
            If String.IsNullOrEmpty(Dominio) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(Dominio))
            End If
            If String.IsNullOrEmpty(Secuestro) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(Secuestro))
            End If
            .AppendFormat("           ,{0}", NroSecuestro)
            If String.IsNullOrEmpty(RetuvoLicencia) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(RetuvoLicencia))
            End If
            If String.IsNullOrEmpty(Operativo) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(Operativo))
            End If
            If String.IsNullOrEmpty(CodArt1) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(CodArt1))
            End If
            If String.IsNullOrEmpty(Articulo1) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(Articulo1))
            End If
            If String.IsNullOrEmpty(CodArt2) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(CodArt2))
            End If
            If String.IsNullOrEmpty(Articulo2) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(Articulo2))
            End If
            If String.IsNullOrEmpty(CodArt3) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(CodArt3))
            End If
            If String.IsNullOrEmpty(Articulo3) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(Articulo3))
            End If
            If String.IsNullOrEmpty(CodArt4) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(CodArt4))
            End If
            If String.IsNullOrEmpty(Articulo4) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(Articulo4))
            End If
            If String.IsNullOrEmpty(CodArt5) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(CodArt5))
            End If
            If String.IsNullOrEmpty(Articulo5) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(Articulo5))
            End If
            If String.IsNullOrEmpty(CodArt6) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(CodArt6))
            End If
            If String.IsNullOrEmpty(Articulo6) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(Articulo6))
            End If
            If String.IsNullOrEmpty(Infractor) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(Infractor))
            End If
            If String.IsNullOrEmpty(TipoDocInfractor) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(TipoDocInfractor))
            End If
            ' Integer and Int64 columns such as NroSecuestro, NroDocInfractor and CalleNro are
            ' never null from here; a zero argument is stored as 0.
            .AppendFormat("           ,{0}", NroDocInfractor)
            If String.IsNullOrEmpty(Calle) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(Calle))
            End If
            .AppendFormat("           ,{0}", CalleNro)
            If String.IsNullOrEmpty(Bis) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(Bis))
            End If
            If String.IsNullOrEmpty(Piso) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(Piso))
            End If
            If String.IsNullOrEmpty(Dpto) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(Dpto))
            End If
            If String.IsNullOrEmpty(Torre) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(Torre))
            End If
            If String.IsNullOrEmpty(Monoblock) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(Monoblock))
            End If
            If String.IsNullOrEmpty(Localidad) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(Localidad))
            End If
            .AppendFormat("           ,{0}", Rebeldia)
            .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "           ,{0}", ImporteMulta)
            If FechaHasta = Nothing Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", FechaHasta.ToString("yyyyMMdd HH:mm:ss"))
            End If
            If String.IsNullOrEmpty(Observaciones) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(Observaciones))
            End If
            ' Pago is quoted from the Boolean's text, 'True' or 'False', which SQL Server converts
            ' to a bit. This insert is the only place in the class that takes Pago from the
            ' caller: Multas_U leaves it out, and Multas_ActualizaInforme can only set it to True.
            .AppendFormat("           ,'{0}'", Pago)
            If String.IsNullOrEmpty(TipoTelefono) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(TipoTelefono))
            End If
            If String.IsNullOrEmpty(TipoTelefono2) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(TipoTelefono2))
            End If
            If String.IsNullOrEmpty(Telefono) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(Telefono))
            End If
            If String.IsNullOrEmpty(Telefono2) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(Telefono2))
            End If
            If String.IsNullOrEmpty(CorreoElectronico) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", Escapar(CorreoElectronico))
            End If
            If FechaRecepcion = Nothing Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", FechaRecepcion.ToString("yyyyMMdd HH:mm:ss"))
            End If
            ' Contado and the five Cuotas amounts are stored exactly as given, 0 included; unlike
            ' the strings and dates, no null is produced for them.
            .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "           ,{0}", Contado)
            .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "           ,{0}", Cuotas2)
            .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "           ,{0}", Cuotas3)
            .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "           ,{0}", Cuotas4)
            .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "           ,{0}", Cuotas5)
            .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "           ,{0}", Cuotas6)
            .AppendFormat("           ,'{0}'", EsConstancia)
            .Append(")")
        End With
        ' The statement runs first, and only then is the same text passed to Sincroniza_I with the
        ' table label "Multas". If Execute raises an exception, Sincroniza_I is not reached.
        Execute(stb.ToString())
        Sincroniza_I(stb.ToString(), "Multas")
    End Sub

    ''' <summary>
    ''' Overwrites each listed column of the row whose IdMulta matches, using the same null and
    ''' quoting rules as Multas_I. An empty argument clears its column to null rather than leaving
    ''' it unchanged. Pago and FechaPago are not part of this statement, so editing a multa does not
    ''' change its recorded payment. If no row has this IdMulta, the UPDATE affects nothing, yet the
    ''' text is still passed to Sincroniza_I.
    ''' </summary>
    Public Sub Multas_U(ByVal IdMulta As Integer, ByVal IdOrigen As String, ByVal NumeroActa As Integer, _
        ByVal FechaEmision As Date, ByVal Dominio As String, ByVal Secuestro As String, ByVal NroSecuestro As Integer, _
        ByVal RetuvoLicencia As String, ByVal Operativo As String, ByVal CodArt1 As String, _
        ByVal Articulo1 As String, ByVal CodArt2 As String, ByVal Articulo2 As String, _
        ByVal CodArt3 As String, ByVal Articulo3 As String, ByVal CodArt4 As String, _
        ByVal Articulo4 As String, ByVal CodArt5 As String, ByVal Articulo5 As String, _
        ByVal CodArt6 As String, ByVal Articulo6 As String, ByVal Infractor As String, _
        ByVal TipoDocInfractor As String, ByVal NroDocInfractor As Int64, ByVal Calle As String, _
        ByVal CalleNro As Integer, ByVal Bis As String, ByVal Piso As String, _
        ByVal Dpto As String, ByVal Torre As String, ByVal Monoblock As String, _
        ByVal Localidad As String, ByVal Rebeldia As Integer, ByVal ImporteMulta As Decimal, _
        ByVal FechaHasta As Date, ByVal Observaciones As String, _
        ByVal TipoTelefono As String, ByVal TipoTelefono2 As String, ByVal Telefono As String, ByVal Telefono2 As String, _
        ByVal CorreoElectronico As String, ByVal Importa As Boolean, ByVal FechaRecepcion As Date, ByVal Contado As Decimal, ByVal Cuotas2 As Decimal, ByVal Cuotas3 As Decimal, _
        ByVal Cuotas4 As Decimal, ByVal Cuotas5 As Decimal, ByVal Cuotas6 As Decimal, ByVal EsConstancia As Boolean)

        Dim stb As New StringBuilder("")

        With stb
            ' IdOrigen is the only assignment without a leading comma and every later one has one.
            ' It therefore has to stay first, or the comma has to be moved along with it.
            .Append("UPDATE Multas SET ")
            If String.IsNullOrEmpty(IdOrigen) Then
                .AppendFormat("      IdOrigen = null")
            Else
                .AppendFormat("      IdOrigen = '{0}'", Escapar(IdOrigen))
            End If
            ' Integer columns are written bare, so NumeroActa = 0 stores 0 rather than null.
            .AppendFormat("      ,NumeroActa = {0}", NumeroActa)
            If FechaEmision = Nothing Then
                .AppendFormat("      ,FechaEmision = null")
            Else
                .AppendFormat("      ,FechaEmision = '{0}'", FechaEmision.ToString("yyyyMMdd HH:mm:ss"))
            End If
            If String.IsNullOrEmpty(Dominio) Then
                .AppendFormat("      ,Dominio = null")
            Else
                .AppendFormat("      ,Dominio = '{0}'", Escapar(Dominio))
            End If
            If String.IsNullOrEmpty(Secuestro) Then
                .AppendFormat("      ,Secuestro = null")
            Else
                .AppendFormat("      ,Secuestro = '{0}'", Escapar(Secuestro))
            End If
            .AppendFormat("      ,NroSecuestro = {0}", NroSecuestro)
            If String.IsNullOrEmpty(RetuvoLicencia) Then
                .AppendFormat("      ,RetuvoLicencia = null")
            Else
                .AppendFormat("      ,RetuvoLicencia = '{0}'", Escapar(RetuvoLicencia))
            End If
            If String.IsNullOrEmpty(Operativo) Then
                .AppendFormat("      ,Operativo = null")
            Else
                .AppendFormat("      ,Operativo = '{0}'", Escapar(Operativo))
            End If
            If String.IsNullOrEmpty(CodArt1) Then
                .AppendFormat("      ,CodArt1 = null")
            Else
                .AppendFormat("      ,CodArt1 = '{0}'", Escapar(CodArt1))
            End If
            If String.IsNullOrEmpty(Articulo1) Then
                .AppendFormat("      ,Articulo1 = null")
            Else
                .AppendFormat("      ,Articulo1 = '{0}'", Escapar(Articulo1))
            End If
            If String.IsNullOrEmpty(CodArt2) Then
                .AppendFormat("      ,CodArt2 = null")
            Else
                .AppendFormat("      ,CodArt2 = '{0}'", Escapar(CodArt2))
            End If
            If String.IsNullOrEmpty(Articulo2) Then
                .AppendFormat("      ,Articulo2 = null")
            Else
                .AppendFormat("      ,Articulo2 = '{0}'", Escapar(Articulo2))
            End If
            If String.IsNullOrEmpty(CodArt3) Then
                .AppendFormat("      ,CodArt3 = null")
            Else
                .AppendFormat("      ,CodArt3 = '{0}'", Escapar(CodArt3))
            End If
            If String.IsNullOrEmpty(Articulo3) Then
                .AppendFormat("      ,Articulo3 = null")
            Else
                .AppendFormat("      ,Articulo3 = '{0}'", Escapar(Articulo3))
            End If
            If String.IsNullOrEmpty(CodArt4) Then
                .AppendFormat("      ,CodArt4 = null")
            Else
                .AppendFormat("      ,CodArt4 = '{0}'", Escapar(CodArt4))
            End If
            If String.IsNullOrEmpty(Articulo4) Then
                .AppendFormat("      ,Articulo4 = null")
            Else
                .AppendFormat("      ,Articulo4 = '{0}'", Escapar(Articulo4))
            End If
            If String.IsNullOrEmpty(CodArt5) Then
                .AppendFormat("      ,CodArt5 = null")
            Else
                .AppendFormat("      ,CodArt5 = '{0}'", Escapar(CodArt5))
            End If
            If String.IsNullOrEmpty(Articulo5) Then
                .AppendFormat("      ,Articulo5 = null")
            Else
                .AppendFormat("      ,Articulo5 = '{0}'", Escapar(Articulo5))
            End If
            If String.IsNullOrEmpty(CodArt6) Then
                .AppendFormat("      ,CodArt6 = null")
            Else
                .AppendFormat("      ,CodArt6 = '{0}'", Escapar(CodArt6))
            End If
            If String.IsNullOrEmpty(Articulo6) Then
                .AppendFormat("      ,Articulo6 = null")
            Else
                .AppendFormat("      ,Articulo6 = '{0}'", Escapar(Articulo6))
            End If
            If String.IsNullOrEmpty(Infractor) Then
                .AppendFormat("      ,Infractor = null")
            Else
                .AppendFormat("      ,Infractor = '{0}'", Escapar(Infractor))
            End If
            If String.IsNullOrEmpty(TipoDocInfractor) Then
                .AppendFormat("      ,TipoDocInfractor = null")
            Else
                .AppendFormat("      ,TipoDocInfractor = '{0}'", Escapar(TipoDocInfractor))
            End If
            .AppendFormat("      ,NroDocInfractor = {0}", NroDocInfractor)
            If String.IsNullOrEmpty(Calle) Then
                .AppendFormat("      ,Calle = null")
            Else
                .AppendFormat("      ,Calle = '{0}'", Escapar(Calle))
            End If
            .AppendFormat("      ,CalleNro = {0}", CalleNro)
            If String.IsNullOrEmpty(Bis) Then
                .AppendFormat("      ,Bis = null")
            Else
                .AppendFormat("      ,Bis = '{0}'", Escapar(Bis))
            End If
            If String.IsNullOrEmpty(Piso) Then
                .AppendFormat("      ,Piso = null")
            Else
                .AppendFormat("      ,Piso = '{0}'", Escapar(Piso))
            End If
            If String.IsNullOrEmpty(Dpto) Then
                .AppendFormat("      ,Dpto = null")
            Else
                .AppendFormat("      ,Dpto = '{0}'", Escapar(Dpto))
            End If
            If String.IsNullOrEmpty(Torre) Then
                .AppendFormat("      ,Torre = null")
            Else
                .AppendFormat("      ,Torre = '{0}'", Escapar(Torre))
            End If
            If String.IsNullOrEmpty(Monoblock) Then
                .AppendFormat("      ,Monoblock = null")
            Else
                .AppendFormat("      ,Monoblock = '{0}'", Escapar(Monoblock))
            End If
            If String.IsNullOrEmpty(Localidad) Then
                .AppendFormat("      ,Localidad = null")
            Else
                .AppendFormat("      ,Localidad = '{0}'", Escapar(Localidad))
            End If
            .AppendFormat("      ,Rebeldia = {0}", Rebeldia)
            ' ImporteMulta is updated freely here, while Multas_ActualizaInforme forces it to 0
            ' when the multa is paid.
            .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "      ,ImporteMulta = {0}", ImporteMulta)
            If FechaHasta = Nothing Then
                .AppendFormat("      ,FechaHasta = null")
            Else
                .AppendFormat("      ,FechaHasta = '{0}'", FechaHasta.ToString("yyyyMMdd HH:mm:ss"))
            End If
            If String.IsNullOrEmpty(Observaciones) Then
                .AppendFormat("      ,Observaciones = null")
            Else
                .AppendFormat("      ,Observaciones = '{0}'", Escapar(Observaciones))
            End If
            .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "      ,Contado = {0}", Contado)
            .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "      ,Cuotas2 = {0}", Cuotas2)
            .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "      ,Cuotas3 = {0}", Cuotas3)
            .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "      ,Cuotas4 = {0}", Cuotas4)
            .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "      ,Cuotas5 = {0}", Cuotas5)
            .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "      ,Cuotas6 = {0}", Cuotas6)
            ' With Importa set to True, the five contact columns are left out of the SET list
            ' entirely. The stored phone types, numbers and e-mail are then kept, whatever values
            ' were passed. With False they are overwritten, and empty arguments become null.
            If Importa = False Then
                If String.IsNullOrEmpty(TipoTelefono) Then
                    .AppendFormat("      ,TipoTelefono = null")
                Else
                    .AppendFormat("      ,TipoTelefono = '{0}'", Escapar(TipoTelefono))
                End If
                If String.IsNullOrEmpty(TipoTelefono2) Then
                    .AppendFormat("      ,TipoTelefono2 = null")
                Else
                    .AppendFormat("      ,TipoTelefono2 = '{0}'", Escapar(TipoTelefono2))
                End If
                If String.IsNullOrEmpty(Telefono) Then
                    .AppendFormat("      ,Telefono = null")
                Else
                    .AppendFormat("      ,Telefono = '{0}'", Escapar(Telefono))
                End If
                If String.IsNullOrEmpty(Telefono2) Then
                    .AppendFormat("      ,Telefono2 = null")
                Else
                    .AppendFormat("      ,Telefono2 = '{0}'", Escapar(Telefono2))
                End If
                If String.IsNullOrEmpty(CorreoElectronico) Then
                    .AppendFormat("      ,CorreoElectronico = null")
                Else
                    .AppendFormat("      ,CorreoElectronico = '{0}'", Escapar(CorreoElectronico))
                End If
            End If
            If FechaRecepcion = Nothing Then
                .AppendFormat("      ,FechaRecepcion = null")
            Else
                .AppendFormat("      ,FechaRecepcion = '{0}'", FechaRecepcion.ToString("yyyyMMdd HH:mm:ss"))
            End If
            .AppendFormat("      ,EsConstancia = '{0}'", EsConstancia)
            ' The WHERE clause is appended after all SET items and filters by IdMulta alone;
            ' IdMulta itself is never reassigned by this method.
            .Append(" WHERE ")
            .AppendFormat("      IdMulta = {0}", IdMulta)
        End With

        Execute(stb.ToString())
        Sincroniza_I(stb.ToString(), "Multas")

    End Sub

    ''' <summary>
    ''' Deletes by IdMulta and passes the statement to Sincroniza_I like the other writes. An
    ''' unknown IdMulta deletes nothing. Rows in other tables that refer to this multa, such as
    ''' GestionesMultas or AcuerdosMultasDetalle, are not touched here.
    ''' </summary>
    Public Sub Multas_D(ByVal IdMulta As Integer)
        Dim stb As New StringBuilder("")
        With stb
            .Append("DELETE FROM Multas WHERE ")
            .AppendFormat("      IdMulta = {0}", IdMulta)
        End With
        Execute(stb.ToString())
        Sincroniza_I(stb.ToString(), "Multas")
    End Sub

    ''' <summary>
    ''' Marks a multa as paid in one statement: Pago becomes True, FechaPago is filled from
    ''' ObtenerFecha, and ImporteMulta becomes 0. Zeroing the amount is what makes
    ''' FormaPago_GDesdeMultas return no row for this multa afterwards, since that query requires
    ''' ImporteMulta &lt;&gt; 0.
    ''' </summary>
    Public Sub Multas_ActualizaInforme(ByVal IdMulta As Integer, ByVal FechaPago As Date)
        Dim stb As New StringBuilder("")
        With stb
            .AppendLine("UPDATE Multas SET ")
            ' The text 'True' converts to bit 1, so after this update the row matches the Pago = 1
            ' filter that GetMultas applies for Actas = "SI".
            .AppendLine(" Pago = 'True'")
            .AppendLine(" ,FechaPago = '" & ObtenerFecha(FechaPago, True) & "'")
            .AppendLine(" ,ImporteMulta = 0")
            .AppendFormat("  WHERE    IdMulta = {0}", IdMulta)
        End With
        Execute(stb.ToString())
        Sincroniza_I(stb.ToString(), "Multas")
    End Sub

    ''' <summary>
    ''' Stores the payment date of one instalment in AcuerdosMultasDetalle. The row is identified by
    ''' the multa, IdPromesaDepago and NumeroCuota together. The Multas row itself is not changed,
    ''' although the statement is passed to Sincroniza_I under the "Multas" label.
    ''' </summary>
    Public Sub Multas_ActualizaPago(ByVal IdMulta As Integer, ByVal FechaPago As Date, _
      ByVal IdPromesaDepago As Int64, ByVal Cuota As Integer)
        Dim stb As New StringBuilder("")
        With stb
            .AppendLine("UPDATE AcuerdosMultasDetalle SET ")
            .AppendLine(" FechaPago = '" & ObtenerFecha(FechaPago, True) & "'")
            ' This WHERE line is added without a line break, and the next two conditions begin
            ' with a space. The three conditions therefore join into one clause, with the numbers
            ' concatenated as plain digits.
            .AppendFormat("  WHERE    IdMulta = {0}", IdMulta)
            .AppendLine(" AND IdPromesaDepago = " & IdPromesaDepago)
            .AppendLine("  AND NumeroCuota = " & Cuota)
        End With
        Execute(stb.ToString())
        Sincroniza_I(stb.ToString(), "Multas")
    End Sub

    ''' <summary>
    ''' Writes the shared SELECT list and FROM clause into the caller's builder and stops before any
    ''' WHERE. Callers can then append further joins, as GetMultasCartas does, followed by their
    ''' filters. Because MultasOrigenes is joined with INNER JOIN, a multa whose IdOrigen is null or
    ''' has no MultasOrigenes row is left out of every query built on this text. Callers' conditions
    ''' refer to the aliases M and MO.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As System.Text.StringBuilder)
        With stb
            .AppendLine("SELECT ")
            .AppendLine("          M.IdMulta")
            .AppendLine("           ,M.IdOrigen")
            .AppendLine("           ,MO.DescripcionOrigen")
            .AppendLine("           ,M.NumeroActa")
            .AppendLine("           ,M.FechaEmision")
            .AppendLine("           ,M.Dominio")
            .AppendLine("           ,M.Secuestro")
            .AppendLine("           ,M.NroSecuestro")
            .AppendLine("           ,M.RetuvoLicencia")
            .AppendLine("           ,M.Operativo")
            .AppendLine("           ,M.CodArt1")
            .AppendLine("           ,M.Articulo1")
            .AppendLine("           ,M.CodArt2")
            .AppendLine("           ,M.Articulo2")
            .AppendLine("           ,M.CodArt3")
            .AppendLine("           ,M.Articulo3")
            .AppendLine("           ,M.CodArt4")
            .AppendLine("           ,M.Articulo4")
            .AppendLine("           ,M.CodArt5")
            .AppendLine("           ,M.Articulo5")
            .AppendLine("           ,M.CodArt6")
            .AppendLine("           ,M.Articulo6")
            .AppendLine("           ,M.Infractor")
            .AppendLine("           ,M.TipoDocInfractor")
            .AppendLine("           ,M.NroDocInfractor")
            .AppendLine("           ,M.Calle")
            .AppendLine("           ,M.CalleNro")
            .AppendLine("           ,M.Bis")
            .AppendLine("           ,M.Piso")
            .AppendLine("           ,M.Dpto")
            .AppendLine("           ,M.Torre")
            .AppendLine("           ,M.Monoblock")
            .AppendLine("           ,M.Localidad")
            .AppendLine("           ,M.Rebeldia")
            .AppendLine("           ,M.ImporteMulta")
            .AppendLine("           ,M.FechaHasta")
            .AppendLine("           ,M.Observaciones")
            .AppendLine("           ,M.Pago")
            .AppendLine("           ,M.FechaPago")
            .AppendLine("           ,M.TipoTelefono")
            .AppendLine("           ,M.TipoTelefono2")
            .AppendLine("           ,M.Telefono")
            .AppendLine("           ,M.Telefono2")
            .AppendLine("           ,M.CorreoElectronico")
            .AppendLine("           ,M.FechaRecepcion")
            .AppendLine("           ,M.Contado")
            .AppendLine("           ,M.Cuotas2")
            .AppendLine("           ,M.Cuotas3")
            .AppendLine("           ,M.Cuotas4")
            .AppendLine("           ,M.Cuotas5")
            .AppendLine("           ,M.Cuotas6")
            .AppendLine("           ,M.EsConstancia")
            .AppendLine("  FROM Multas M  ")
            .AppendLine(" INNER JOIN MultasOrigenes MO ON MO.IdOrigen = M.IdOrigen")
        End With
    End Sub

    ''' <summary>
    ''' Doubles each apostrophe so the value can sit inside a single-quoted SQL literal. For
    ''' example, ab'c becomes ab''c, which SQL Server reads back as ab'c. Nothing is returned as
    ''' Nothing, and when it is concatenated with &amp; it acts as an empty string, producing ''.
    ''' </summary>
    Private Function Escapar(ByVal valor As String) As String
        If valor Is Nothing Then Return valor
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Finds multas by origin, act number and emission day, ignoring the time of day.
    ''' </summary>
    Public Function Multas_GetMulta(ByVal IdOrigen As String, ByVal NumeroActa As Integer, ByVal FechaEmision As Date) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            ' Style 120 renders the datetime as yyyy-mm-dd hh:mi:ss, and varchar(11) cuts that to
            ' the date plus the following space. SQL Server ignores trailing spaces when comparing
            ' strings, so the value equals the yyyy-MM-dd text of FechaEmision whenever the
            ' calendar day matches.
            .AppendLine("   WHERE CONVERT(varchar(11), M.FechaEmision, 120) = '" & FechaEmision.ToString("yyyy-MM-dd") & "'")
            .AppendLine("  AND M.IdOrigen = '" & Escapar(IdOrigen) & "'")
            ' NumeroActa is compared with quoted digits. SQL Server converts the text implicitly
            ' when the column is numeric, so '15' matches 15.
            .AppendLine("  AND M.NumeroActa = '" & NumeroActa & "'")
        End With

        Return GetDataTable(stb.ToString())
    End Function

    ''' <summary>
    ''' Performs the same lookup as Multas_GetMulta without the emission day. It can return several
    ''' rows when one origin and act number occur with different emission dates.
    ''' </summary>
    Public Function Multas_GetMultaxPago(ByVal IdOrigen As String, ByVal NumeroActa As Integer) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine("   WHERE M.IdOrigen = '" & Escapar(IdOrigen) & "'")
            .AppendLine("  AND M.NumeroActa = '" & NumeroActa & "'")
        End With

        Return GetDataTable(stb.ToString())
    End Function

    ''' <summary>
    ''' Returns each multa that has a matching origin row, with no filter and no ORDER BY, so row
    ''' order is left to SQL Server.
    ''' </summary>
    Public Function Multas_GA() As DataTable
        Dim stb As New StringBuilder("")
        SelectTexto(stb)
        Return GetDataTable(stb.ToString())
    End Function

    ''' <summary>
    ''' Builds a filtered listing in which each argument left at its default adds no condition. A
    ''' DateTime in year 1 skips its range, an empty Origen, Dominio or Infractor skips that column,
    ''' and 0 skips NroActa or Rebeldia. For example, NroActa = 0 with Rebeldia = 2 filters by
    ''' Rebeldia only.
    ''' </summary>
    Public Function GetMultas(ByVal FechaDesde As DateTime, ByVal FechaHasta As DateTime _
                                            , ByVal Origen As String, ByVal NroActa As Integer, _
                                            ByVal Rebeldia As Integer, ByVal Dominio As String, _
                                            ByVal Infractor As String, ByVal Actas As String, _
                                            ByVal FechaPagoDesde As DateTime, ByVal FechaPagoHasta As DateTime) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            ' 1=1 is always true and lets every optional condition below begin with AND, whether
            ' or not an earlier one was added.
            .AppendLine("    WHERE 1=1 ")
            ' Only FechaDesde is tested to switch the range on; FechaHasta is then used as given.
            ' Both bounds compare yyyy-mm-dd text, whose alphabetical order equals calendar order,
            ' so the range is inclusive by whole days.
            If FechaDesde.Year > 1 Then
                .AppendLine(vbTab & " AND CONVERT(varchar(11), M.FechaRecepcion, 120) >= '" & FechaDesde.ToString("yyyy-MM-dd") & "'")
                .AppendLine(vbTab & " AND CONVERT(varchar(11), M.FechaRecepcion, 120) <= '" & FechaHasta.ToString("yyyy-MM-dd") & "'")
            End If
            ' This is the same inclusive day range on FechaPago, which Multas_ActualizaInforme
            ' fills. When this filter is used, rows with a null FechaPago fail both comparisons
            ' and drop out.
            If FechaPagoDesde.Year > 1 Then
                .AppendLine(vbTab & " AND CONVERT(varchar(11), M.FechaPago, 120) >= '" & FechaPagoDesde.ToString("yyyy-MM-dd") & "'")
                .AppendLine(vbTab & " AND CONVERT(varchar(11), M.FechaPago, 120) <= '" & FechaPagoHasta.ToString("yyyy-MM-dd") & "'")
            End If
            If String.IsNullOrEmpty(Origen) = False Then
                .AppendFormat("  AND  M.IdOrigen = '{0}'", Escapar(Origen))
            End If
            ' Nothing for an Integer is 0, so this test is NroActa <> 0; the Rebeldia test below
            ' works the same way.
            If NroActa <> Nothing Then
                .AppendFormat("  AND  M.NumeroActa = {0}", NroActa)
            End If
            If Rebeldia <> Nothing Then
                .AppendFormat("  AND  M.Rebeldia = {0}", Rebeldia)
            End If
            If String.IsNullOrEmpty(Dominio) = False Then
                .AppendFormat("  AND  M.Dominio = '{0}'", Escapar(Dominio))
            End If
            If String.IsNullOrEmpty(Infractor) = False Then
                ' Matches the text anywhere in Infractor. After escaping, any % or _ in the
                ' argument still acts as a LIKE wildcard.
                .AppendFormat("  AND  M.Infractor  LIKE '%{0}%'", Escapar(Infractor))
            End If
            If Actas <> "TODOS" Then
                .AppendLine("      AND M.Pago = " & IIf(Actas = "SI", "1", "0").ToString())
            End If
            ' Sorts by origin, then Rebeldia; rows equal on both keys come back in no defined
            ' order.
            .AppendLine("ORDER BY M.IdOrigen, M.Rebeldia ")
        End With

        Return GetDataTable(stb.ToString())
    End Function

    ''' <summary>
    ''' Lists unpaid multas along with whether a GestionesMultas row described as ENVIO CARTA 1
    ''' exists for each one. The optional filters mirror GetMultas, except that the date range
    ''' applies to FechaEmision instead of FechaRecepcion, and there is no payment-date filter or
    ''' ORDER BY.
    ''' </summary>
    Public Function GetMultasCartas(ByVal FechaDesde As DateTime, ByVal FechaHasta As DateTime _
                                            , ByVal Origen As String, ByVal NroActa As Integer, _
                                            ByVal Rebeldia As Integer, ByVal Dominio As String, _
                                            ByVal Infractor As String, ByVal Envio As String) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            ' The derived table groups GestionesMultas by description and IdMulta, so each pair
            ' appears once. Since the join also requires 'ENVIO CARTA 1', each multa matches at
            ' most one E row, and several such gestiones cannot duplicate it. E.DescripcionGestion
            ' is null exactly when no such gestión exists.
            .AppendLine(" LEFT JOIN (SELECT GM.DescripcionGestion, GM.IdMulta ")
            .AppendLine("   FROM GestionesMultas GM GROUP BY GM.DescripcionGestion, GM.IdMulta ")
            .AppendLine("  ) E  ON E.IdMulta = M.IdMulta AND E.DescripcionGestion = 'ENVIO CARTA 1'")
            ' 'True' converts to bit 1, so this keeps rows whose Pago is 0. Rows with a null Pago
            ' compare as unknown and are left out.
            .AppendLine("    WHERE  M.Pago <> 'True'  ")
            If FechaDesde.Year > 1 Then
                .AppendLine(vbTab & " AND CONVERT(varchar(11), M.FechaEmision, 120) >= '" & FechaDesde.ToString("yyyy-MM-dd") & "'")
                .AppendLine(vbTab & " AND CONVERT(varchar(11), M.FechaEmision, 120) <= '" & FechaHasta.ToString("yyyy-MM-dd") & "'")
            End If
            If String.IsNullOrEmpty(Origen) = False Then
                .AppendFormat("  AND  M.IdOrigen = '{0}'", Escapar(Origen))
            End If
            If NroActa <> Nothing Then
                .AppendFormat("  AND  M.NumeroActa = {0}", NroActa)
            End If
            If Rebeldia <> Nothing Then
                .AppendFormat("  AND  M.Rebeldia = {0}", Rebeldia)
            End If
            If String.IsNullOrEmpty(Dominio) = False Then
                .AppendFormat("  AND  M.Dominio = '{0}'", Escapar(Dominio))
            End If
            If String.IsNullOrEmpty(Infractor) = False Then
                .AppendFormat("  AND  M.Infractor  LIKE '%{0}%'", Escapar(Infractor))
            End If
            ' Envio "TODAS" adds no filter and "SI" keeps multas with the ENVIO CARTA 1 gestión.
            ' Any other value, Nothing included, keeps only those without it.
            If Envio <> "TODAS" Then
                .AppendLine("      AND E.DescripcionGestion  " & IIf(Envio = "SI", " = 'ENVIO CARTA 1'", "IS NULL").ToString())
            End If
        End With

        Return GetDataTable(stb.ToString())
    End Function

    ''' <summary>
    ''' Returns the rows with this IdMulta. The table is empty when none exists or when its origin
    ''' has no MultasOrigenes row.
    ''' </summary>
    Public Function Multas_G1(ByVal idMulta As Integer) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendFormat("  WHERE IdMulta = {0}", idMulta)
        End With
        Return GetDataTable(stb.ToString())
    End Function

    ''' <summary>
    ''' Returns one more than the largest stored IdMulta; with a current maximum of 41 the result is
    ''' 42. MAX over an empty table still yields one row with a null value, which ToString turns
    ''' into an empty string, so the method returns 1. Gaps left by deleted rows are not reused. If
    ''' the highest row is deleted, its number is handed out again.
    ''' </summary>
    Public Function GetProximoId() As Integer
        Dim stb As New StringBuilder("")
        stb.AppendFormat(" SELECT MAX(IdMulta) AS PROXIMO FROM Multas ")
        Dim tabla As DataTable = GetDataTable(stb.ToString())
        ' The outer check covers a result with no rows at all, which also yields 1.
        If tabla.Rows.Count > 0 Then
            If String.IsNullOrEmpty(tabla.Rows(0).Item("PROXIMO").ToString()) = False Then
                Return Integer.Parse(tabla.Rows(0).Item("PROXIMO").ToString()) + 1
            Else
                Return 1
            End If
        Else
            Return 1
        End If
    End Function

    ''' <summary>
    ''' Sets NumeroAcuerdoExterno on one multa. This column is not part of Multas_I, Multas_U or
    ''' SelectTexto, so those methods neither write nor return it. The statement is passed to
    ''' Sincroniza_I with the label "Cuentas", whereas the other writes in this class pass "Multas".
    ''' </summary>
    Public Sub ActualizarNumeroAcuerdoExterno(ByVal IdMulta As Integer, ByVal Valor As Integer)
        Dim stb As New StringBuilder("")
        stb.Length = Nothing
        With stb
            .AppendLine("UPDATE Multas")
            .AppendLine(" SET NumeroAcuerdoExterno = " & Valor.ToString())
            .AppendFormat(" WHERE IdMulta = {0}", IdMulta)
        End With
        Execute(stb.ToString)
        Sincroniza_I(stb.ToString, "Cuentas")
    End Sub

    ''' <summary>
    ''' Returns the amount, due date, contado and cuotas figures of one multa, but only while its
    ''' ImporteMulta is not 0. Once Multas_ActualizaInforme zeroes the amount, the table comes back
    ''' empty. There is no join to MultasOrigenes here, so the origin does not affect the result.
    ''' </summary>
    Public Function FormaPago_GDesdeMultas(ByVal IdMulta As Int64) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            .AppendLine("SELECT ")
            .AppendLine("          M.IdMulta")
            .AppendLine("           ,M.ImporteMulta")
            .AppendLine("           ,M.FechaHasta")
            .AppendLine("           ,M.Contado")
            .AppendLine("           ,M.Cuotas2")
            .AppendLine("           ,M.Cuotas3")
            .AppendLine("           ,M.Cuotas4")
            .AppendLine("           ,M.Cuotas5")
            .AppendLine("           ,M.Cuotas6")
            .AppendLine("  FROM Multas M  ")
            .AppendLine(" WHERE M.IdMulta = " & IdMulta.ToString())
            .AppendLine(" and M.ImporteMulta <> 0")
        End With
        Return GetDataTable(stb.ToString())
    End Function

    ''' <summary>
    ''' Lists gestiones recorded from the start of Realizado's day to the end of FechaHasta's day,
    ''' with the notification type name and, when present, data from the related multa and its
    ''' origin. The INNER JOIN keeps only gestiones whose IdTipoNotificacion exists in
    ''' TiposNotificaciones. The LEFT JOINs keep a gestión even when its multa or origin is missing,
    ''' leaving those columns null.
    ''' </summary>
    Public Function Multas_GGestiones(ByVal Usuario As String, ByVal Realizado As DateTime, _
                                     ByVal idTipoDeNotificacion As Integer, ByVal FechaHasta As DateTime) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            .Length = Nothing
            .AppendLine("SELECT GC.*, TN.NombreTipoNotificacion, C.Infractor, C.EsConstancia, C.IdOrigen, ")
            .AppendLine(" MO.DescripcionOrigen, C.NumeroActa, C.Rebeldia, C.ImporteMulta ")
            .AppendLine(" FROM GestionesMultas GC ")
            .AppendLine(" INNER JOIN TiposNotificaciones TN ON TN.IdTipoNotificacion = GC.IdTipoNotificacion ")
            .AppendLine(" LEFT JOIN Multas C ON C.IdMulta = gc.IdMulta ")
            .AppendLine(" LEFT JOIN MultasOrigenes MO ON MO.IdOrigen = C.IdOrigen")
            ' Each bound is a yyyyMMdd day plus a fixed time, 00:00:00 for the start and 23:59:59
            ' for the end. Passing the same day for Realizado and FechaHasta therefore selects
            ' that one day.
            .AppendLine("  WHERE GC.FechaRealizado >= '" & _
                        Realizado.ToString("yyyyMMdd") & "  00:00:00'")
            .AppendLine("    AND GC.FechaRealizado <= '" & _
                        FechaHasta.ToString("yyyyMMdd") & "  23:59:59'")
            ' An empty Usuario, or an idTipoDeNotificacion of 0 or less, leaves that filter out,
            ' listing every user or every notification type.
            If String.IsNullOrEmpty(Usuario) = False Then
                .AppendLine("    AND GC.Usuario = '" & Escapar(Usuario) & "'")
            End If
            If idTipoDeNotificacion > 0 Then
                .AppendLine("    AND GC.IdTipoNotificacion = " & idTipoDeNotificacion)
            End If
            .AppendLine(" ORDER BY GC.FechaRealizado")
        End With
        Return GetDataTable(stb.ToString())
    End Function

#End Region

End Class
