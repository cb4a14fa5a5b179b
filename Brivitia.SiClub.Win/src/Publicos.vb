' Gathers shared helpers for the club's Windows screens. Each read-only property builds a new
' Parametros, reads a named setting with a fallback value and often parses it into a typed value.
' Nothing is cached, so every read queries again. Instance methods set up Buscador grids by
' assigning position-matched title, width and format arrays, and bind ComboBoxes to lists returned
' by rule classes. Two shared functions convert pictures between Image and byte arrays in both
' directions.
Imports System.ComponentModel
Imports Brivitia.Controles
Imports Brivitia.Reglas
Imports Brivitia.SiClub.Reglas
Imports Brivitia.SiClub.Entidades
Imports System.IO
Imports System.Drawing

Public Class Publicos
    Inherits Brivitia.Win.Publicos

    Public Shared ReadOnly Property TipoDocumentoSocio() As String
        Get
            ' Returns the raw text, with "DNI" passed as the fallback; no parsing or validation is
            ' done here.
            Return New Parametros().GetValorPD("TipoDocumentoSocio", "DNI")
        End Get
    End Property

    ''' <summary>
    ''' periodo de los socios actual en vigencia (cambia cada año y actualiza la cuota)
    ''' </summary>
    Public Shared ReadOnly Property SociosPeriodoActual() As Long
        Get
            Dim valor As String
            valor = New Parametros().GetValorPD("SOCIOS_PERIODO_RECIBOS", "201004")
            ' Long.Parse throws a FormatException if the stored text is not a whole number, so a
            ' malformed setting breaks every caller of this property.
            Return Long.Parse(valor)
        End Get
    End Property

    Public Shared ReadOnly Property TorneoCantidadCuotasPermitidas() As Integer
        Get
            Dim valor As String
            valor = New Parametros().GetValorPD("TORNEOCUOTASPERMITIDAS", "2")
            ' Integer.Parse throws on text that is not numeric or does not fit in Int32; with the
            ' fallback the result is 2.
            Return Integer.Parse(valor)
        End Get
    End Property

    Public Shared ReadOnly Property TorneoModificaMonto() As Boolean
        Get
            Dim valor As String
            valor = New Parametros().GetValorPD("TORNEOMODIFICAMONTO", "True")
            ' Boolean.Parse accepts only "True" or "False", ignoring case and surrounding spaces;
            ' a stored "1" or "yes" throws a FormatException.
            Return Boolean.Parse(valor)
        End Get
    End Property

    Public Shared ReadOnly Property SocioMultiplesCategorias() As Boolean
        Get
            Dim valor As String
            ' Same parsing rule as TorneoModificaMonto: the text must be a Boolean name or the
            ' read throws.
            valor = New Parametros().GetValorPD("SOCIOSCATEGORIASMULTIPLES", "True")
            Return Boolean.Parse(valor)
        End Get
    End Property
    Public Shared ReadOnly Property ImpresoraEtiquetas() As String
        Get
            ' The fallback is an empty string, so callers must handle an empty printer name
            ' themselves.
            Return New Parametros().GetValorPD("IMPRESORAETIQUETAS", "")
        End Get
    End Property
    Public Shared ReadOnly Property SociosVencimientoCuota() As Integer
        Get
            Dim valor As String
            ' Parsed as an integer, with 10 when the setting falls back to its default.
            valor = New Parametros().GetValorPD("SOCIOS_VENCIMIENTO_RECIBOS", "10")
            Return Integer.Parse(valor)
        End Get
    End Property

    Public Shared ReadOnly Property AccesosCuotasSemaforoEnVerde() As Integer
        Get
            Dim valor As String
            ' Read alongside AccesosCuotasSemaforoEnAmarillo, whose fallback is 2; this one falls
            ' back to 1, and both throw if the stored text is not an integer.
            valor = New Parametros().GetValorPD("ACCESOSCUOTASSEMAFOROENVERDE", "1")
            Return Integer.Parse(valor)
        End Get
    End Property

    Public Shared ReadOnly Property AccesosCuotasSemaforoEnAmarillo() As Integer
        Get
            Dim valor As String
            valor = New Parametros().GetValorPD("ACCESOSCUOTASSEMAFOROENAMARILLO", "2")
            Return Integer.Parse(valor)
        End Get
    End Property

    Public Shared ReadOnly Property CuotasFormaPago() As Integer
        Get
            Dim valor As String
            ' Falls back to 0 and is parsed with Integer.Parse, so a non-numeric value throws.
            valor = New Parametros().GetValorPD("CUOTASEXPENSASFORMAPAGO", "0")
            Return Integer.Parse(valor)
        End Get
    End Property
    Public Shared ReadOnly Property CuotasTipoComprobantes() As String
        Get
            Return New Parametros().GetValorPD("CUOTASEXPENSASTIPOCOMPROBANTE", "FACT-CYO")
        End Get
    End Property
    Public Shared ReadOnly Property CuotasFechaFactura() As String
        Get
            Dim valor As String
            ' The fallback is the enum member's name, "UltimoDiaPeriodoActual", not its number 2,
            ' so the setting is stored and returned as text and callers must parse it back into
            ' FechaFacturacionEnum.
            valor = New Parametros().GetValorPD("CUOTASEXPENSASFECHAFACTURA", FechaFacturacionEnum.UltimoDiaPeriodoActual.ToString)
            Return valor
        End Get
    End Property
    Public Shared ReadOnly Property CuotasPeriodoFactura() As String
        Get
            Dim valor As String
            ' The default comes from PeriodoFacturacionEnum in Brivitia.Reglas.Publicos, not from
            ' the enum declared in this class.
            valor = New Parametros().GetValorPD("CUOTASEXPENSASPERIODOFACTURA", Brivitia.Reglas.Publicos.PeriodoFacturacionEnum.PeriodoActual.ToString)
            Return valor
        End Get
    End Property

    Public Shared ReadOnly Property CargosGenerarComprobantePorItem() As Boolean
        Get
            Dim valor As String
            ' The fallback is Boolean.FalseString, which is "False".
            valor = New Parametros().GetValorPD("CUOTASGENERARCOMPROBANTEPORITEM", Boolean.FalseString)
            ' Compares the strings instead of calling Boolean.Parse, so this never throws. With
            ' the default binary string comparison only the exact text "True" gives True; "true"
            ' or "TRUE" give False.
            Return valor = Boolean.TrueString
        End Get
    End Property


    ''' <summary>
    ''' Members are numbered 0 to 6 in declaration order. The Description attributes hold the
    ''' display text, while CuotasFechaFactura stores a member's name.
    ''' </summary>
    Enum FechaFacturacionEnum
        <Description("Fecha Actual")> FechaActual = 0
        <Description("Primer Día Período Actual")> PrimerDiaPeriodoActual
        <Description("Último Día Período Actual")> UltimoDiaPeriodoActual
        <Description("Primer Día Período Siguiente")> PrimerDiaPeriodoSiguiente
        <Description("Último Día Período Siguiente")> UltimoDiaPeriodoSiguiente
        <Description("Primer Día Período Anterior")> PrimerDiaPeriodoAnterior
        <Description("Último Día Período Anterior")> UltimoDiaPeriodoAnterior
    End Enum

    ''' <summary>
    ''' PeriodoActual is 0 and PeriodoSiguiente is 1. The CuotasPeriodoFactura fallback uses the
    ''' enum of the same name in Brivitia.Reglas.Publicos.
    ''' </summary>
    Enum PeriodoFacturacionEnum
        <Description("Periodo Actual")> PeriodoActual
        <Description("Período Siguiente")> PeriodoSiguiente
    End Enum

    Public Sub PreparaGrillaSocios(ByVal buscador As Buscador)

        With buscador
            ' ColumnasTitulos and ColumnasAncho are matched by position, both with seven entries;
            ' the sixth column has an empty title and width 0.
            .ColumnasTitulos = {"Tipo", "Nro.", "Nombre", "Sexo", "Dirección", "", "Localidad"}
            .ColumnasOcultas = {"IdLocalidad", "Telefono", "Sexo", "FechaNacimiento", "NroOperacion"}
            .ColumnasAncho = {40, 70, 190, 40, 150, 0, 100}
            .Titulo = "Socios"
        End With

    End Sub

    Public Sub PreparaGrillaCategoriasTorneos(ByVal buscador As Buscador)

        With buscador
            .ColumnasTitulos = {"Id", "Nombre"}
            .ColumnasAncho = {50, 250}
            .Titulo = "Categorias de Torneos"
            .AyudaAncho = 400
        End With

    End Sub

    Public Sub PreparaGrillaCategoriasSocios(ByVal buscador As Buscador)

        With buscador
            .ColumnasTitulos = {"Id", "Nombre"}
            .ColumnasAncho = {50, 250}
            .Titulo = "Categorias de Socios"
            .AyudaAncho = 400
        End With

    End Sub

    Public Sub PreparaGrillaTarifas(ByVal buscador As Buscador)

        With buscador
            ' Five titles match five widths, so adding a column means extending both arrays in the
            ' same order.
            .ColumnasTitulos = {"Id", "Nombre", "Monto Sugerido", "desde", "hasta"}
            .ColumnasAncho = {50, 250, 100, 45, 45}
            .Titulo = "Tarifas"
            .AyudaAncho = 550
        End With

    End Sub

    Public Sub PreparaGrillaVisitantes(ByVal buscador As Buscador)
        With buscador
            .ColumnasTitulos = {"Tipo", "Nro.", "Nombre Visitante", "Ultimo Acceso", "Observacion"}
            .ColumnasOcultas = {"FechaNacimiento", "Direccion", "IdLocalidad", "NombreLocalidad", "Telefono", "Celular", "CorreoElectronico", "FechaAlta", "Foto"}
            ' ColumnasAncho and ColumnasFormato both have 14 entries matched by position. Position
            ' 13 gets width 110 and the date-time format "dd/MM/yyyy HH:mm", and position 14 gets
            ' width 300.
            .ColumnasAncho = {40, 80, 310, 0, 0, 0, 0, 0, 0, 0, 0, 0, 110, 300}
            .ColumnasFormato = {"", "", "", "", "", "", "", "", "", "", "", "", "dd/MM/yyyy HH:mm", ""}
            .Titulo = "Visitantes"
        End With
    End Sub


    Public Sub CargaComboCategoriasSocios(ByVal combo As ComboBox)
        ' DisplayMember and ValueMember are set before DataSource, so the binding uses these
        ' property names as soon as the list is attached.
        combo.DisplayMember = "NombreCategoria"
        combo.ValueMember = "IdCategoria"

        combo.DataSource = New Brivitia.SiClub.Reglas.Categorias().GetAll()

        ' Assigning a DataSource selects the first item, so this resets the combo to show no
        ' selection.
        combo.SelectedIndex = -1

    End Sub

    Public Sub CargaComboActividades(ByVal combo As ComboBox)
        combo.DisplayMember = "NombreActividad"
        combo.ValueMember = "IdActividad"

        combo.DataSource = New ActividadesSocios().GetAll()

        combo.SelectedIndex = -1

    End Sub

	Public Sub CargaComboCategoriasActividades(ByVal combo As ComboBox, ByVal IdActividad As Integer)
		' Member names come from the Columnas enum's ToString, so renaming those enum members
		' changes which properties the combo binds to.
		combo.DisplayMember = CategoriaActividad.Columnas.NombreCategoriaActividad.ToString
		combo.ValueMember = CategoriaActividad.Columnas.IdCategoriaActividad.ToString

		combo.DataSource = New CategoriasActividades().GetPorActividad(IdActividad)

		combo.SelectedIndex = -1

	End Sub

	Public Sub CargaComboCancha(ByVal combo As ComboBox)
        Dim reglas As New Brivitia.SiClub.Reglas.Canchas

        combo.DisplayMember = "NombreCancha"
        combo.ValueMember = "idCancha"
        ' No SelectedIndex reset follows, so the first enabled court stays selected after binding,
        ' and the same holds for the torneo, court-type and tournament-type combos below.
        combo.DataSource = reglas.GetAllHabilitadas()
    End Sub

    Public Sub CargaComboCategoriasPorTorneo(ByVal combo As ComboBox, ByVal idTorneo As Integer)
        Dim reglas As New Brivitia.SiClub.Reglas.Torneos
        combo.DisplayMember = CategoriaTorneo.Columnas.NombreCategoriaTorneo.ToString
        combo.ValueMember = CategoriaTorneo.Columnas.IdCategoriaTorneo.ToString
        combo.DataSource = reglas.GetCategoriasPorTorneo(idTorneo)
    End Sub


    Public Sub CargaComboTipoCancha(ByVal combo As ComboBox)
        Dim reglas As New Brivitia.SiClub.Reglas.TiposCancha

        combo.DisplayMember = "NombreTipoCancha"
        combo.ValueMember = "idtipoCancha"
        combo.DataSource = reglas.GetAll()
    End Sub

    Public Sub CargaComboTiposTorneos(ByVal combo As ComboBox)
        Dim reglasTipoTorneo As New Brivitia.SiClub.Reglas.TiposTorneos

        combo.DisplayMember = TipoTorneo.Columnas.NombreTipoTorneo.ToString
        combo.ValueMember = TipoTorneo.Columnas.IdTipoTorneo.ToString
        combo.DataSource = reglasTipoTorneo.GetTodos()
    End Sub

    Public Sub CargaComboProfesiones(ByVal combo As ComboBox)
        combo.DisplayMember = "NombreProfesion"
        combo.ValueMember = "IdProfesion"
        combo.DataSource = New Profesiones().GetAll()
        combo.SelectedIndex = -1
    End Sub

#Region "Imagenes"

    ''' <summary>
    ''' Obtiene la imagen en jpg o png desde un arreglo de bytes almacenados en bd
    ''' </summary>
    ''' <param name="foto">bytes tabla de bd</param>
    ''' <returns>imagen para el pictureBox</returns>
    Public Shared Function GetFotoFromBites(ByVal foto As Byte()) As Image

        ' A Nothing array returns Nothing, so an empty photo column yields no picture instead of
        ' an error.
        If Not foto Is Nothing Then
            ' The stream is left open because an Image created by Image.FromStream needs its
            ' source stream for as long as the image is used.
            Dim mstream As New MemoryStream(foto)
            Return image.FromStream(mstream)
        Else
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' Obtiene los bytes desde la imagen jpg o png para bd
    ''' </summary>
    ''' <param name="foto">imagen del pictureBox</param>
    ''' <param name="extension">".jpg" o ".png"</param>
    ''' <returns>arrregloo de bytes para bd</returns>
    Public Shared Function GetFotoFromImage(ByVal foto As Image, ByVal extension As String) As Byte()
        Dim mstream As New MemoryStream()

        ' ToUpper makes the check case-insensitive, so ".png" also matches. Any other extension,
        ' including an empty one, falls through to JPEG, and a Nothing extension throws.
        If extension.ToUpper = ".PNG" Then

            foto.Save(mstream, Drawing.Imaging.ImageFormat.Png)
        Else ' .JPG
            foto.Save(mstream, Drawing.Imaging.ImageFormat.Jpeg)
        End If


        ' ToArray returns all bytes written to the stream, whatever the current position is.
        Return mstream.ToArray
    End Function

#End Region


End Class
