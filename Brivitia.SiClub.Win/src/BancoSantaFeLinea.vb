' Builds the fixed-width numeric payment line for a Banco Santa Fe collection slip and the
' direct-debit presentation file for the same bank. BancoSantaFeLinea gathers fixed and caller-set
' fields, concatenates them as zero-padded digits, appends a weighted check digit, and can
' re-encode the digits two at a time as printable characters. DevolverDiaJuliano supplies the date
' field as the year's last digit plus the day of year. DebitosDirectosProcesoSantaFe turns
' DataTable rows into detail records of an ArchivoDebitoPresentacionBSF, reports rows it skips,
' and writes the file.
Imports System.Text
Imports System.Globalization
Public Class BancoSantaFeLinea

    ''' <summary>
    ''' Reused by every GetLinea call, which clears it first, so one instance must not build two
    ''' lines at the same time.
    ''' </summary>
    Private _stb As StringBuilder
    Private _prefijoSAM As Int32 = 0
    Private _codigoEnte As Int32 = 786
    Private _formato As Int32 = 1
    Private _identificacionUsuario As Int64
    Private _moneda As Int32 = 1
    Private _fechaPrimerVencimiento As DateTime
    Private _importePrimerVencimiento As Decimal

    Public Sub New()
        _stb = New StringBuilder
    End Sub

    ''' <summary>
    ''' Field widths are 3+4+1+20+1+4+8 = 41 digits, and the check digit makes 42. DigitoVerificador
    ''' holds a valid value only after this has run.
    ''' </summary>
    Public Function GetLinea() As String
        With _stb
            .Length = 0
            .AppendFormat(PrefijoSAM.ToString("000"))
            .AppendFormat(CodigoEnte.ToString("0000"))
            .AppendFormat(Formato.ToString("0"))
            .AppendFormat(IdentificacionUsuario.ToString("00000000000000000000"))
            .AppendFormat(Moneda.ToString("0"))
            ' Four characters from DevolverDiaJuliano, e.g. 1 February 2025 gives "5032".
            .AppendFormat(DevolverDiaJuliano(FechaPrimerVencimiento))
            ' Amounts are written in cents, e.g. 1234.56 becomes "00123456". The field keeps its
            ' eight-digit width only for amounts below 1,000,000.00.
            .AppendFormat((ImportePrimerVencimiento * 100).ToString("00000000"))
            ' The check digit is computed over the 41 digits already appended, so it must come
            ' before the final append.
            _digitoVerificador = GetDigitoVerificador(_stb.ToString)
            .AppendFormat(DigitoVerificador.ToString("0"))
        End With
        Return _stb.ToString
    End Function

    Public Function GetLineaParaImprimir() As String
        Dim linea As String = GetLinea()
        Dim par As Integer
        Dim caracter As String = ""
        Dim salida As String = "!"
        ' Reads the line two digits at a time, so it needs an even length of digits only. The
        ' 42-digit line gives 21 symbols between the "!" start and the ControlChars.Quote end.
        For index As Integer = 0 To linea.Length - 1 Step 2
            ' Two digits always parse to 0-99, so the Select below covers every pair.
            par = Integer.Parse(linea.Substring(index, 2))
            Select Case par
                Case 0 To 91
                    ' Pairs 0-91 map to character codes 35-126, e.g. "07" becomes Chr(42).
                    caracter = Chr(par + 35)
                ' Pairs 92-99 each map to one fixed character code above 127 instead of continuing
                ' the +35 offset.
                Case 92
                    caracter = Chr(196)
                Case 93
                    caracter = Chr(197)
                Case 94
                    caracter = Chr(199)
                Case 95
                    caracter = Chr(201)
                Case 96
                    caracter = Chr(209)
                Case 97
                    caracter = Chr(214)
                Case 98
                    caracter = Chr(220)
                Case 99
                    caracter = Chr(225)
            End Select
            salida += caracter
        Next
        salida += ControlChars.Quote
        Return salida
    End Function
    ''' <summary>
    ''' Weights each digit by position from the left (1, then 3, 5, 7, 9 repeating), sums the
    ''' products, halves the sum, drops the fraction and keeps the last digit. For example, a sum of
    ''' 137 gives 68.5, then 68, then 8.
    ''' </summary>
    Private Function GetDigitoVerificador(ByVal numero As String) As Integer
        Dim numeroArray() As Char = numero.ToCharArray
        Dim pesos() As Integer = {
            1, 3, 5, 7, 9, 3, 5, 7, 9, 3, 5, 7, 9, 3, 5, 7, 9, 3, 5, 7, 9, 3, 5, 7, 9, 3, 5, 7, 9, 3, 5, 7, 9, 3, 5, 7, 9, 3, 5, 7, 9, 3, 5, 7, 9, 3, 5, 7, 9, 3, 5, 7, 9, 3, 5, 7, 9
        }
        ' Declared with one element more than there are digits. The extra slot stays zero and does
        ' not change the sum.
        Dim sumaParciales(numeroArray.Length) As Integer
        Dim sumaTotal As Integer = 0
        ' ESTO ESTA ALREVEZ DE LAS PAGINAS... EL CALCULO LO REALIZO DE IZQUIERDA A DERECHA VALIENDOME DE LA TABLA DE ENEMONICOS UBICADA ENTRE LA PAGINA 6 Y 8 DEL MANUAL
        For index As Integer = 0 To numeroArray.Length - 1
            sumaParciales(index) = Integer.Parse(CStr(numeroArray(index))) * pesos(index)
        Next
        For Each sumaParcial As Integer In sumaParciales
            sumaTotal += sumaParcial
        Next
        ' Integer division by 2 yields a Double, and Truncate then discards any .5.
        Dim resultado As Decimal = Decimal.Parse((sumaTotal / 2).ToString)
        resultado = Decimal.Truncate(resultado)
        Return Decimal.ToInt32(Decimal.Remainder(resultado, 10))
    End Function

    Public ReadOnly Property PrefijoSAM() As Integer
        Get
            Return _prefijoSAM
        End Get
    End Property
    Public ReadOnly Property CodigoEnte() As Integer
        Get
            Return _codigoEnte
        End Get
    End Property
    Public ReadOnly Property Formato() As Integer
        Get
            Return _formato
        End Get
    End Property
    Public Property IdentificacionUsuario() As Int64
        Private Get
            Return _identificacionUsuario
        End Get
        Set(ByVal value As Int64)
            _identificacionUsuario = value
        End Set
    End Property
    Public ReadOnly Property Moneda() As Integer
        Get
            Return _moneda
        End Get
    End Property

    Public Property FechaPrimerVencimiento() As DateTime
        Get
            Return _fechaPrimerVencimiento
        End Get
        Set(ByVal value As DateTime)
            _fechaPrimerVencimiento = value
        End Set
    End Property
    ''' <summary>
    ''' Reads the Julian-calendar year, month and day of the stored date and builds a new DateTime
    ''' from those numbers. For current dates the result is several days earlier than
    ''' FechaPrimerVencimiento.
    ''' </summary>
    Public ReadOnly Property FechaJulianaPrimerVencimiento() As DateTime
        Get
            Return ConvertToJulianDate(FechaPrimerVencimiento)
        End Get
    End Property
    Public Property ImportePrimerVencimiento() As Decimal
        Get
            ' Rounding here keeps the value GetLinea multiplies by 100 a whole number of cents.
            Return Decimal.Round(_importePrimerVencimiento, 2)
        End Get
        Set(ByVal value As Decimal)
            _importePrimerVencimiento = value
        End Set
    End Property
    ''' <summary>
    ''' GetLinea writes this and DigitoVerificador reads it.
    ''' </summary>
    Public Property _digitoVerificador As Integer
    Public ReadOnly Property DigitoVerificador() As Integer
        Get
            Return _digitoVerificador
        End Get
    End Property
    ''' <summary>
    ''' The Catch rethrows the same exception unchanged.
    ''' </summary>
    Private Function ConvertToJulianDate(ByVal gregorianDate As DateTime) As DateTime
        Try
            Dim calendarioJuliano As New JulianCalendar
            Dim anio As Integer = calendarioJuliano.GetYear(gregorianDate)
            Dim mes As Integer = calendarioJuliano.GetMonth(gregorianDate)
            Dim dia As Integer = calendarioJuliano.GetDayOfMonth(gregorianDate)
            Return New DateTime(anio, mes, dia)
        Catch ex As Exception
            Throw
        End Try
    End Function
    Private Function ConvertToGregorianDate(ByVal julianDate As DateTime) As DateTime
        Try
            Dim calendarioGregoriano As New GregorianCalendar
            Dim anio As Integer = calendarioGregoriano.GetYear(julianDate)
            Dim mes As Integer = calendarioGregoriano.GetMonth(julianDate)
            Dim dia As Integer = calendarioGregoriano.GetDayOfMonth(julianDate)
            Return New DateTime(anio, mes, dia)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Day of year counts from 1 on 1 January, e.g. 31 December of a leap year gives 366. Only the
    ''' fourth character of the year string is kept.
    ''' </summary>
    Public Function DevolverDiaJuliano(ByVal fecha As DateTime) As String
        Dim fechaActual As DateTime = fecha
        Dim inicioDeAnio As DateTime = New DateTime(fechaActual.Year, 1, 1)
        Dim resultado As Integer = fechaActual.Subtract(inicioDeAnio).Days + 1
        Return fechaActual.Year.ToString.Substring(3, 1) & resultado.ToString("000")
    End Function
End Class

''' <summary>
''' Fills a single presentation file per CrearDD call and keeps it so NumeroDeRegistros can count
''' its records.
''' </summary>
Public Class DebitosDirectosProcesoSantaFe
    Implements IDebitosDirectosProceso

    Private _adpbsf As ArchivoDebitoPresentacionBSF

    ''' <summary>
    ''' Rows are checked in order for account class, CBU, then account name. A failing row is
    ''' reported and skipped, and the others become detail records. The file is written before the
    ''' report is shown, so skipped rows never stop the file from being created.
    ''' </summary>
    Public Overloads Sub CrearDD(ByVal dt As System.Data.DataTable, ByVal empresa As Integer, ByVal convenio As Integer, ByVal servicio As String, ByVal nombreArchivo As String) Implements IDebitosDirectosProceso.CrearDD
        Dim ADPBSFD As ArchivoDebitoPresentacionBSFDatos
        ' Counts every row, skipped ones included, so messages and errors refer to the row's
        ' position in dt.
        Dim linea As Integer = 0
        Try
            _adpbsf = New ArchivoDebitoPresentacionBSF
            Dim sb As New System.Text.StringBuilder
            With _adpbsf
                .Cabecera = 9996
                .Empresa = empresa
                .Convenio = convenio
                .FechaDeArchivo = DateTime.Now
                .NumeroDeArchivo = 1
                .Servicio = servicio
                .FechaTopePresentacion = DateTime.Now
            End With
            For Each dr As DataRow In dt.Rows
                linea += 1
                If String.IsNullOrEmpty(dr("IdCuentaBancariaClase").ToString) = True Then
                    sb.Append("Al registro Nro. " & linea.ToString & " le falta la cuenta bancaria.").AppendLine()
                ElseIf Decimal.Parse(dr("CBU").ToString) = 0 Then
                    sb.Append("Al registro Nro. " & linea.ToString & " le falta el CBU.").AppendLine()
                ElseIf String.IsNullOrEmpty(dr("NombreCuenta").ToString) = True Then
                    sb.Append("Al registro Nro. " & linea.ToString & " le falta el Nombre de la Cuenta.").AppendLine()
                Else
                    ADPBSFD = New ArchivoDebitoPresentacionBSFDatos
                    With ADPBSFD
                        ' Account class 1 gives Sistema 0, and any other class gives Sistema 1.
                        If Int16.Parse(dr("IdCuentaBancariaClase").ToString) = 1 Then
                            .Sistema = 0
                        Else
                            .Sistema = 1
                        End If
                        .CBU = Decimal.Parse(dr("CBU").ToString)
                        .CodigoOperacion = 1
                        .Importe = Decimal.Parse(dr("ImporteTotal").ToString)
                        ' Every record is dated three days after the file date set above.
                        .FechaImputacion = _adpbsf.FechaDeArchivo.AddDays(3)
                        .NroComprobante = Long.Parse(dr("Periodo").ToString)
                        .CUIT = Decimal.Parse(dr("NroDocSocio").ToString)
                        .DenominacionDeLaCuenta = dr("NombreCuenta").ToString
                        ' The month and year come from the clock at run time, e.g. March 2025
                        ' gives "0325".
                        .ReferenciaUnivocaDebito = Brivitia.Reglas.Publicos.NombreEmpresa & " " & Date.Now.ToString("MMyy")
                        .Reverso = " "
                        .TraceOriginal = New String(" "c, 15)
                    End With
                    _adpbsf.Datos.Add(ADPBSFD)
                End If
            Next
            _adpbsf.GrabarArchivo(nombreArchivo)
            If sb.Length > 0 Then
                MessageBox.Show(sb.ToString, "Debitos Directos", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            ' Rethrown as a plain Exception whose message gains the row counter reached when the
            ' failure happened.
            Throw New Exception(ex.Message & " Linea " & linea.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Counts only the rows that passed validation, and it is meaningful only after CrearDD has
    ''' created _adpbsf.
    ''' </summary>
    Public ReadOnly Property NumeroDeRegistros() As Integer Implements IDebitosDirectosProceso.NumeroDeRegistros
        Get
            Return _adpbsf.Datos.Count
        End Get
    End Property
End Class
