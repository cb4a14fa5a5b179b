''' <summary>
''' Reads a settlement file line by line and routes each line by its first five characters. "HEADE"
''' fills the header: a 6-character type, a 3-digit code, two yyyyMMdd dates and a 5-digit lot
''' number. "DATOS" appends the record parsed by one shared DatosRendicionBSF's GetDato. "TRAIL"
''' fills the footer, whose 13-digit amount has two implied decimals and is divided by 100. Any
''' other prefix is skipped. Once the stream ends, and only if records were read, all NroDocSocio
''' values go into one Reglas.Socios().GetGrupo call. Each record then takes NombreSocio from the
''' first returned row with a matching NroDocSocio, and records with no match are left unchanged.
''' GetInfo returns this same instance.
''' </summary>
Public Class ArchivoRendicionBSF
    Private _tipoDeRegistro As String
    Private _codigoAnteBCRA As Short
    Private _fechaDeNegocios As Date
    Private _fechaAplanado As Date
    Private _nroDeLote As Integer
    Private _datos As List(Of DatosRendicionBSF)
    Private _TipoDeRegistroPie As String
    Private _cantidadDeRegistros As Integer
    Private _importe As Decimal
    Private _cantidadDeTransacciones As Integer

    Public Property TipoDeRegistro() As String
        Get
            Return _tipoDeRegistro
        End Get
        Set(ByVal value As String)
            _tipoDeRegistro = value
        End Set
    End Property
    Public Property CodigoAnteBCRA() As Short
        Get
            Return _codigoAnteBCRA
        End Get
        Set(ByVal value As Short)
            _codigoAnteBCRA = value
        End Set
    End Property
    Public Property FechaDeNegocios() As Date
        Get
            Return _fechaDeNegocios
        End Get
        Set(ByVal value As Date)
            _fechaDeNegocios = value
        End Set
    End Property
    Public Property FechaAplanado() As Date
        Get
            Return _fechaAplanado
        End Get
        Set(ByVal value As Date)
            _fechaAplanado = value
        End Set
    End Property
    Public Property NroDeLote() As Integer
        Get
            Return _nroDeLote
        End Get
        Set(ByVal value As Integer)
            _nroDeLote = value
        End Set
    End Property
    Public Property Datos() As List(Of DatosRendicionBSF)
        Get
            If _datos Is Nothing Then
                _datos = New List(Of DatosRendicionBSF)
            End If
            Return _datos
        End Get
        Set(ByVal value As List(Of DatosRendicionBSF))
            _datos = value
        End Set
    End Property
    Public Property TipoDeRegistroPie() As String
        Get
            Return _TipoDeRegistroPie
        End Get
        Set(ByVal value As String)
            _TipoDeRegistroPie = value
        End Set
    End Property
    Public Property CantidadDeRegistros() As Integer
        Get
            Return _cantidadDeRegistros
        End Get
        Set(ByVal value As Integer)
            _cantidadDeRegistros = value
        End Set
    End Property
    Public Property Importe() As Decimal
        Get
            Return _importe
        End Get
        Set(ByVal value As Decimal)
            _importe = value
        End Set
    End Property
    Public Property CantidadDeTransacciones() As Integer
        Get
            Return _cantidadDeTransacciones
        End Get
        Set(ByVal value As Integer)
            _cantidadDeTransacciones = value
        End Set
    End Property
    Public Function GetInfo(ByVal archivoFisico As System.IO.StreamReader) As ArchivoRendicionBSF
        Dim datoRendicionBSF As New DatosRendicionBSF

        Dim linea As String = archivoFisico.ReadLine
        While Not linea Is Nothing
            Dim tipoRegistro As String = linea.Substring(0, 5)

            Select Case tipoRegistro
                Case "HEADE"
                    Me.TipoDeRegistro = linea.Substring(0, 6)
                    Me.CodigoAnteBCRA = Short.Parse(linea.Substring(6, 3))
                    Me.FechaDeNegocios = New Date(Integer.Parse(linea.Substring(9, 4)), Integer.Parse(linea.Substring(13, 2)), Integer.Parse(linea.Substring(15, 2)))
                    Me.FechaAplanado = New Date(Integer.Parse(linea.Substring(17, 4)), Integer.Parse(linea.Substring(21, 2)), Integer.Parse(linea.Substring(23, 2)))
                    Me.NroDeLote = Integer.Parse(linea.Substring(25, 5))
                Case "DATOS"
                    Datos.Add(datoRendicionBSF.GetDato(linea))
                Case "TRAIL"
                    Me.CantidadDeRegistros = Integer.Parse(linea.Substring(7, 8))
                    Me.Importe = Decimal.Parse(linea.Substring(15, 13)) / 100
                    Me.CantidadDeTransacciones = Integer.Parse(linea.Substring(28, 8))
            End Select
            linea = archivoFisico.ReadLine
        End While
        '------   pregunto si Datos.Count > 0 para no consultar a la BD cuando no corresponde
        If Datos.Count > 0 Then
            '----- recupero los nombres de los socios de la BD
            Dim nros As New List(Of Long)
            For Each socio As DatosRendicionBSF In Datos
                nros.Add(socio.NroDocSocio)
            Next
            Dim dt As DataTable = Nothing
            dt = New Reglas.Socios().GetGrupo(nros)
            '---- agrego los nombres de los socios a 'Datos'
            For Each socio As DatosRendicionBSF In Datos
                For Each fila As DataRow In dt.Rows
                    If Long.Parse(fila("NroDocSocio").ToString) = socio.NroDocSocio Then
                        socio.NombreSocio = fila("NombreSocio").ToString
                        Exit For
                    End If
                Next
            Next
        End If
        Return Me
    End Function
End Class
