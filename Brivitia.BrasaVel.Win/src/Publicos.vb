''' <summary>
''' Reads configuration values from the parameter store, each with a fallback default, and fills
''' combo boxes and search grids for forms. Every configuration property creates a new
''' Brivitia.Reglas.Parametros and queries it on each access, so values are re-read each time rather
''' than kept. The combo loaders set DisplayMember and ValueMember, bind a rules-layer result or an
''' enum list, and some then select the first row. CargaComboDesdeEnum relies on CheckBrowsable to
''' drop enum members marked not browsable.
''' </summary>
Public Class Publicos
    Inherits Brivitia.Win.Publicos

    Public Shared ReadOnly Property OrganizarEntregaFormaDePago() As Integer
        Get
            ' The default "3" applies when the parameter is absent; a stored non-numeric value
            ' makes Integer.Parse throw.
            Return Integer.Parse(New Brivitia.Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.OrganizarEntregasFormaDePago.ToString(), "3"))
        End Get
    End Property
    Public Shared ReadOnly Property ConsolidadoCargaOrdenIdProducto() As Boolean
        Get
            ' The default is FalseString, and any stored text other than exactly TrueString also
            ' yields False.
            Return New Brivitia.Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.ConsolidadoCargaOrdenIdProducto.ToString(), Boolean.FalseString) = Boolean.TrueString
        End Get
    End Property
    Public Shared ReadOnly Property ExportarPreciosConIVA() As Boolean
        Get
            ' The default is TrueString, so a missing parameter means True; any other stored text
            ' yields False.
            Return New Brivitia.Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.ExportarPreciosConIVA.ToString(), Boolean.TrueString) = Boolean.TrueString
        End Get
    End Property

    Public Shared ReadOnly Property RutaArchivosPalm As String
        Get
            ' Falls back to the resolved desktop folder path.
            Return New Brivitia.Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.RutaArchivosPalm.ToString(), Environment.GetFolderPath(Environment.SpecialFolder.Desktop))
        End Get
    End Property
    Public Shared ReadOnly Property LogisticaFormatoExportacionDefault() As String
        Get
            Return New Brivitia.Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.LogisticaFormatoExportacionDefault.ToString(),Entidades.GenerarArchivo.FormatosExportacion.FacilCarga.ToString())
        End Get
    End Property

    Public Shared ReadOnly Property LogisticaFormatoExportacionDefaultEnum(
            ) As Entidades.GenerarArchivo.FormatosExportacion
        Get
            ' The stored text is parsed into the enum; an unknown name makes Enum.Parse throw, and
            ' the catch then falls back to FacilCarga.
            Dim formatoDefault As String = LogisticaFormatoExportacionDefault
            Try
                Return CType([Enum].Parse(GetType (Entidades.GenerarArchivo.FormatosExportacion), _
                                            formatoDefault), _
                            Entidades.GenerarArchivo.FormatosExportacion)
            Catch ex As Exception
                Return Entidades.GenerarArchivo.FormatosExportacion.FacilCarga
            End Try
        End Get
    End Property

    Public Shared Function CheckBrowsable(ByVal value As [Enum]) As Boolean
        ' The enum member is found by its field name, taken from value.ToString.
        Dim fi As Reflection.FieldInfo = value.GetType().GetField(value. _
                ToString)
        Dim attributes As ComponentModel.BrowsableAttribute() = CType( _
                    fi.GetCustomAttributes(GetType(ComponentModel. _
                                                BrowsableAttribute), False),  _
                                    ComponentModel.BrowsableAttribute())

        ' Returns True when no BrowsableAttribute is present, so only members explicitly marked
        ' Browsable(False) give False.
        Return attributes Is Nothing OrElse attributes.Length <= 0 OrElse _
                attributes(0).Browsable
    End Function
    Public Sub PreparaGrillaCalles(ByVal buscador As Brivitia.Controles.Buscador)
        With buscador
            ' These are two visible columns at widths 80 and 300, with a 600-wide help panel.
            .ColumnasTitulos = New String() {"IdCalle", "Nombre Calle"}
            .ColumnasOcultas = New String() {}
            .ColumnasAncho = New Integer() {80, 300}
            .Titulo = "Calles"
            .AyudaAncho = 600
        End With
    End Sub
    Public Sub PreparaGrillaComprobantesReenvio(ByVal buscador As Brivitia.Controles.Buscador2)
        ' The Buscador2 grids share PreparaGrillaAutomatico and differ only in their title.
        PreparaGrillaAutomatico(buscador, "Comprobantes para Reenvio")
    End Sub
    Public Sub PreparaGrillaRepartos(ByVal buscador As Brivitia.Controles.Buscador2)
        PreparaGrillaAutomatico(buscador, "Repartos")
    End Sub
    Public Sub CargaComboCalles(ByVal combo As Brivitia.Controles.ComboBox, ByVal idLocalidad As Integer)
        Dim c As New Brivitia.BrasaVel.Reglas.Calles
        ' DisplayMember and ValueMember are set before DataSource so the binding uses them when
        ' the list is attached; unlike the other loaders, no row is preselected here.
        With combo
            .DisplayMember = BrasaVel.Entidades.Calle.Columnas.nombreCalle.ToString
            .ValueMember = BrasaVel.Entidades.Calle.Columnas.idCalle.ToString
            .DataSource = c.GetPorLocalidad(idLocalidad)
        End With
    End Sub
    Public Sub CargaComboRutas(ByVal combo As Brivitia.Controles.ComboBox)
        With combo
            .DisplayMember = BrasaVel.Entidades.Ruta.Columnas.NombreRuta.ToString
            .ValueMember = BrasaVel.Entidades.Ruta.Columnas.IdRuta.ToString

            .DataSource = New Brivitia.BrasaVel.Reglas.Rutas().GetTodos()

            ' The first row is selected only when rows exist, because setting SelectedIndex to 0
            ' on an empty list would fail.
            If .Items.Count > 0 Then
                .SelectedIndex = 0
            End If

        End With
    End Sub
    Public Sub CargaComboEstadosVenta(ByVal combo As Brivitia.Controles.ComboBox)
        Dim c As New Brivitia.BrasaVel.Reglas.RegistracionPagos
        With combo
            .DisplayMember = "NombreEstadoVenta"
            .ValueMember = "idEstadoVenta"

            .DataSource = c.getMotivos()
            If .Items.Count > 0 Then
                .SelectedIndex = 0
            End If

        End With
    End Sub

    Public Overloads Sub CargaComboDesdeEnum(ByVal combo As Brivitia.Controles.ComboBox, ByVal valores As Type, Optional ByVal ordenar As Boolean = False)
        Dim enumValues As Array = [Enum].GetValues(valores)
        If ordenar Then
            ' Array.Sort with two arrays sorts the names alphabetically and reorders the values in
            ' step; for example, with B=0 and A=1 the values become 1, 0.
            Array.Sort(System.[Enum].GetNames(valores), enumValues)
        End If
        Dim l As New Generic.List(Of Generic.KeyValuePair(Of [Enum], String))
        Dim enumValue As [Enum]
        For Each enumValue In enumValues
            ' Members whose BrowsableAttribute is False are left out of the list.
            If CheckBrowsable(enumValue) Then
                l.Add(New KeyValuePair(Of [Enum], String)(enumValue, Brivitia.Win.Publicos.GetEnumString(enumValue)))
            End If
        Next
        ' Key holds the enum value and Value holds the text from GetEnumString, so SelectedValue
        ' returns the enum member itself.
        combo.DataSource = l
        combo.DisplayMember = "Value"
        combo.ValueMember = "Key"
    End Sub

    Public Sub CargaComboVendedoresDelCliente(ByVal combo As Brivitia.Controles.ComboBox, ByVal idCliente As Long)
        With combo
            .DisplayMember = "NombreEmpleado"
            ' Vendors are keyed by document number rather than by a numeric id.
            .ValueMember = "NroDocEmpleado"

            .DataSource = New Brivitia.BrasaVel.Reglas.Empleados().GetVendedoresDelCliente(idCliente)

            If .Items.Count > 0 Then
                .SelectedIndex = 0
            End If

        End With
    End Sub


End Class
