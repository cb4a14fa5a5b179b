' Shared helpers for the Windows client, merged with the other part of Publicos that inherits the
' rules' Publicos: parameter-backed properties, grid layouts for Buscador controls, combo loaders,
' enum-to-combo binding, identifier checks, report printing and folder setup. Each property that
' reads a parameter builds a new Reglas.Parametros on every access and converts the text at that
' moment, so nothing is cached and a changed setting shows on the next read. Most combo loaders
' set DisplayMember and ValueMember, then DataSource, then SelectedIndex. Grid, combo and report
' methods and GetCodigoBarrasFE are instance members; the properties, label lookups and other
' checks are Shared.
Imports Brivitia.Entidades
Imports Brivitia.Controles
Imports System.Net

Public Class Publicos

    ''' <summary>The local folder under which the Brivitia folder lies.</summary>
    Public Shared ReadOnly Property DriverBase As String
        Get
            ' Passes straight through to Entidades.Publicos.DriverBase on each read, so this class
            ' keeps no copy of the path.
            Return Brivitia.Entidades.Publicos.DriverBase
        End Get
    End Property

#Region "Recupero SMTP, Luego moverlo cuando exista un Modulo Comprobadores"


    ''' <summary>
    ''' Each Mail property below builds a new Reglas.Parametros and reads the stored value on every
    ''' access, so code that sends several messages rereads the settings each time and sees any
    ''' change made in between.
    ''' </summary>
    Public Shared ReadOnly Property MailServidor() As String
        Get
            Return New Reglas.Parametros().GetValor(Entidades.Parametro.Parametros.MailServidor)
        End Get
    End Property

    Public Shared ReadOnly Property MailDireccion() As String
        Get
            Return New Reglas.Parametros().GetValor(Entidades.Parametro.Parametros.MailDireccion)
        End Get
    End Property

    Public Shared ReadOnly Property MailUsuario() As String
        Get
            Return New Reglas.Parametros().GetValor(Entidades.Parametro.Parametros.MailUsuario)
        End Get
    End Property

    Public Shared ReadOnly Property MailPassword() As String
        Get
            Return New Reglas.Parametros().GetValor(Entidades.Parametro.Parametros.MailPassword)
        End Get
    End Property

    Public Shared ReadOnly Property MailPuertoSalida() As Integer
        Get
            ' Integer.Parse follows the current culture and throws if the stored port is blank,
            ' not a whole number or outside the Integer range.
            Return Integer.Parse(New Reglas.Parametros().GetValor(Entidades.Parametro.Parametros.MailPuertoSalida))
        End Get
    End Property

    Public Shared ReadOnly Property MailRequiereSSL() As Boolean
        Get
            ' Boolean.Parse accepts only True or False, in any letter case and with surrounding
            ' spaces; text such as SI or 1 throws a FormatException, unlike the SI comparisons
            ' used for some flags in the other part of the class.
            Return Boolean.Parse(New Reglas.Parametros().GetValor(Entidades.Parametro.Parametros.MailRequiereSSL.ToString()))
        End Get
    End Property

    Public Shared ReadOnly Property MailRequiereAutenticacion() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValor(Entidades.Parametro.Parametros.MailRequiereAutenticacion.ToString()))
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Probes connectivity by requesting a fixed public web address. The result is True only when a
    ''' response arrives and can be closed. Any exception yields False, whether from a time-out, a
    ''' failed name lookup, or an HTTP error status raised as a WebException.
    ''' </summary>
    Public Shared Function HayInternet() As Boolean
        Dim url As Uri = New Uri("http://www.google.com")
        Dim request As WebRequest
        Try
            request = WebRequest.Create(url)
            ' Timeout is in milliseconds, so the calling thread can wait up to about five seconds
            ' before getting False; called from a UI event, the window stops responding for that
            ' time.
            request.Timeout = 5000
            ' The response is closed at once to release the connection; only the fact that one
            ' came back matters, and its body is never read.
            request.GetResponse().Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Maps a stored state name to its Spanish display label by comparing it with each
    ''' Embarcacion.Estados member name. Text that matches no member, including Nothing or an empty
    ''' string, falls through to NO DECLARADO.
    ''' </summary>
    Public Shared Function EstadoEmbarcacion(ByVal e As String) As String
        Select Case e
            ' Each Case builds the member name with ToString at run time, so renaming an enum
            ' member changes which stored text matches.
            Case Entidades.Embarcacion.Estados.ALTA.ToString()
                Return "Alta"
            Case Entidades.Embarcacion.Estados.ENGUARDERIA.ToString()
                Return "En Guardería"
            ' RESERVADO has a label here, but CargaComboEstadoEmbarcacion does not offer it, so
            ' this state can be shown but not picked from that combo.
            Case Entidades.Embarcacion.Estados.RESERVADO.ToString()
                Return "Reservada"
            Case Entidades.Embarcacion.Estados.BOTADO.ToString()
                Return "Botado"
            Case Entidades.Embarcacion.Estados.SALIDA.ToString()
                Return "Salida"
            Case Entidades.Embarcacion.Estados.INACTIVO.ToString()
                Return "Inactivo"
            Case Else
                Return "NO DECLARADO"
        End Select
    End Function

    ''' <summary>
    ''' Same pattern as EstadoEmbarcacion, for the three Embarcacion.Situaciones members.
    ''' ENGUARDERIA, for example, becomes En Guardería, and unknown text becomes NO DECLARADO.
    ''' </summary>
    Public Shared Function SituacionEmbarcacion(ByVal e As String) As String
        Select Case e
            Case Entidades.Embarcacion.Situaciones.ALTA.ToString()
                Return "Alta"
            Case Entidades.Embarcacion.Situaciones.ENGUARDERIA.ToString()
                Return "En Guardería"
            Case Entidades.Embarcacion.Situaciones.SALIDA.ToString()
                Return "Salida"
            Case Else
                Return "NO DECLARADO"
        End Select
    End Function

    ''' <summary>
    ''' Reads the BrowsableAttribute declared on the enum member's field; a member without it counts
    ''' as browsable. The field is looked up by the member's name, so value must be a single named
    ''' member: a number with no matching name makes GetField return Nothing, and the call then
    ''' throws.
    ''' </summary>
    Public Shared Function CheckBrowsable(ByVal value As [Enum]) As Boolean
        ' Check for the Browsable attribute
        Dim attribs As ComponentModel.BrowsableAttribute() = CType(value.GetType().
                            GetField(value.ToString()).
                            GetCustomAttributes(GetType(ComponentModel.BrowsableAttribute), False), ComponentModel.BrowsableAttribute())
        If (Not attribs Is Nothing AndAlso attribs.Length > 0) Then
            ' Field is browsable
            Return attribs(0).Browsable
        End If
        ' Default
        Return True
    End Function

    Public Shared Function GetEnumString(ByVal value As [Enum]) As String
        Dim Atribs As System.ComponentModel.DescriptionAttribute() = CType(
            value.GetType().GetField(value.ToString()).GetCustomAttributes(GetType(System.ComponentModel.DescriptionAttribute), False),
                System.ComponentModel.DescriptionAttribute())
        If (Not Atribs Is Nothing AndAlso Atribs.Length > 0) Then
            Return Atribs(0).Description
        End If
        ' Default
        Return value.ToString()
    End Function

    Public Enum TipoEmpleado
        COMPRADOR
        VENDEDOR
    End Enum

    ''' <summary>
    ''' Options for combos that act on marked rows; CargaComboDesdeEnum shows their Description
    ''' text. The explicit values 0 to 5 fix each member's number, so a stored value keeps its
    ''' meaning if members are reordered. The two Invertir members carry Browsable(False), so they
    ''' are left out unless addNotBrowsables is True.
    ''' </summary>
    Enum TodosEnum
        <ComponentModel.Description("Marcar Todos")> MararTodos = 0
        <ComponentModel.Description("Desarcar Todos")> DesmarcarTodos = 1
        <ComponentModel.Description("Marcar Filtrados")> MarcarFiltrados = 2
        <ComponentModel.Description("Desarcar Filtrados")> DesmarcarFiltrados = 3
        <ComponentModel.Description("Invertir Marcas Todos"), ComponentModel.Browsable(False)> InvertirMarcasTodos = 4
        <ComponentModel.Description("Invertir Marcas Filtrados"), ComponentModel.Browsable(False)> InvertirMarcasFiltrados = 5
    End Enum

    ''' <summary>
    ''' Layout for the classic Buscador. The title, format, width and alignment arrays each hold ten
    ''' entries and line up by position, with empty titles paired to a width of 0, while
    ''' ColumnasOcultas names columns rather than indexing them. A new column needs an entry at the
    ''' same index in every positional array.
    ''' </summary>
    Sub PreparaGrillaClientes(ByVal buscador As Controles.Buscador)
        With buscador
            .ColumnasTitulos = {"Codigo", "", "Nombre", "", "Categoria", "T.P.", "Acciones Adq.", "", "Camas Adq.", "F.Mandato"}
            .ColumnasOcultas = {"IdCliente", "IdCategoria", "SaldoAcciones"}
            .ColumnasAncho = {90, 0, 200, 0, 120, 40, 40, 0, 40, 80}
            ' Only the tenth position carries a format, dd/MM/yyyy, so that column shows day-first
            ' dates with a two-digit day and month and a four-digit year.
            .ColumnasFormato = {"", "", "", "", "", "", "", "", "", "dd/MM/yyyy"}
            .ColumnasAlineacion = {DataGridViewContentAlignment.BottomRight, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleCenter}
            .Titulo = "Clientes"
            .AyudaAncho = 650
        End With

    End Sub
    ''' <summary>
    ''' Layout for Buscador2. Instead of parallel arrays, each column is a ColumnaBuscador object
    ''' carrying its own field name, title, alignment, width and order, added to ColumnasVisibles.
    ''' The Orden values run from 1 to 12 in the order the columns are added, so a new column needs
    ''' its own object and an Orden that fits the sequence.
    ''' </summary>
    Sub PreparaGrillaClientes2(buscador As Controles.Buscador2)
        Dim columna As Controles.ColumnaBuscador
        ' ConfigBuscador is replaced with a new object, so any title or help width set earlier on
        ' this control is lost; AnchoAyuda is 900 here.
        buscador.ConfigBuscador = New ConfigBuscador With {.Titulo = "Clientes", .AnchoAyuda = 900}

        ' The same variable is reused for every column, but each block first assigns a fresh
        ' instance, so every entry added to ColumnasVisibles is a distinct object. Reusing one
        ' instance would leave every entry holding the settings of the last column.
        columna = New Controles.ColumnaBuscador
        columna.Orden = 1
        columna.Nombre = "CodigoCliente"
        columna.Titulo = "Codigo"
        columna.Alineacion = DataGridViewContentAlignment.MiddleRight
        columna.Ancho = 70
        buscador.ColumnasVisibles.Add(columna)

        columna = New Controles.ColumnaBuscador
        columna.Orden = 2
        columna.Nombre = "NombreCliente"
        columna.Titulo = "Nombre"
        columna.Alineacion = DataGridViewContentAlignment.MiddleLeft
        columna.Ancho = 200
        buscador.ColumnasVisibles.Add(columna)

        columna = New Controles.ColumnaBuscador
        columna.Orden = 3
        columna.Nombre = "NombreCategoria"
        columna.Titulo = "Categoria"
        columna.Alineacion = DataGridViewContentAlignment.MiddleLeft
        columna.Ancho = 100
        buscador.ColumnasVisibles.Add(columna)

        columna = New Controles.ColumnaBuscador
        columna.Orden = 4
        columna.Nombre = "Direccion"
        columna.Titulo = "Direccion"
        columna.Alineacion = DataGridViewContentAlignment.MiddleLeft
        columna.Ancho = 150
        buscador.ColumnasVisibles.Add(columna)

        columna = New Controles.ColumnaBuscador
        columna.Orden = 5
        columna.Nombre = "NombreLocalidad"
        columna.Titulo = "Localidad"
        columna.Alineacion = DataGridViewContentAlignment.MiddleLeft
        columna.Ancho = 120
        buscador.ColumnasVisibles.Add(columna)

        columna = New Controles.ColumnaBuscador
        columna.Orden = 6
        columna.Nombre = "NombreProvincia"
        columna.Titulo = "Provincia"
        columna.Alineacion = DataGridViewContentAlignment.MiddleLeft
        columna.Ancho = 80
        buscador.ColumnasVisibles.Add(columna)

        columna = New Controles.ColumnaBuscador
        columna.Orden = 7
        columna.Nombre = "NombreCategoriaFiscal"
        columna.Titulo = "Categ. Fiscal"
        columna.Alineacion = DataGridViewContentAlignment.MiddleLeft
        columna.Ancho = 100
        buscador.ColumnasVisibles.Add(columna)

        columna = New Controles.ColumnaBuscador
        columna.Orden = 8
        ' CUIT, Telefono and Celular are right-aligned like the code column, while names and
        ' places are left-aligned.
        columna.Nombre = "CUIT"
        columna.Titulo = "CUIT"
        columna.Alineacion = DataGridViewContentAlignment.MiddleRight
        columna.Ancho = 90
        buscador.ColumnasVisibles.Add(columna)

        columna = New Controles.ColumnaBuscador
        columna.Orden = 9
        columna.Nombre = "Telefono"
        columna.Titulo = "Telefono"
        columna.Alineacion = DataGridViewContentAlignment.MiddleRight
        columna.Ancho = 100
        buscador.ColumnasVisibles.Add(columna)

        columna = New Controles.ColumnaBuscador
        columna.Orden = 10
        columna.Nombre = "Celular"
        columna.Titulo = "Celular"
        columna.Alineacion = DataGridViewContentAlignment.MiddleRight
        columna.Ancho = 100
        buscador.ColumnasVisibles.Add(columna)

        columna = New Controles.ColumnaBuscador
        columna.Orden = 11
        columna.Nombre = "NombreZonaGeografica"
        columna.Titulo = "Zona Geograf."
        columna.Alineacion = DataGridViewContentAlignment.MiddleLeft
        columna.Ancho = 100
        buscador.ColumnasVisibles.Add(columna)

        columna = New Controles.ColumnaBuscador
        columna.Orden = 12
        columna.Nombre = "Observacion"
        columna.Titulo = "Observacion"
        columna.Alineacion = DataGridViewContentAlignment.MiddleLeft
        columna.Ancho = 300
        buscador.ColumnasVisibles.Add(columna)

    End Sub
    ''' <summary>
    ''' Classic layout for boats: only four positions are titled, and ColumnasOcultas lists the
    ''' other fields, such as Eslora or Foto, as hidden by name.
    ''' </summary>
    Sub PreparaGrillaEmbarcaciones(ByVal buscador As Controles.Buscador)
        With buscador
            .Titulo = "Embarcaciones"
            .ColumnasTitulos = {"Código", "", "Nombre", "Matricula"}
            .ColumnasOcultas = {"IdEmbarcacion", "IdMarcaEmbarcacion", "IdModeloEmbarcacion", "IdMarcaMotor", "Color", "Eslora", "Manga", "Puntal", "NumeroSerieCasco", "IdMarcaMotor", "PotenciaMotor", "NumeroSerieMotor", "Foto", "Observacion", "FechaAlta", "Activo"}
            .ColumnasAlineacion = {DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft}
            .ColumnasAncho = {80, 0, 200, 100}
        End With

    End Sub
    ''' <summary>
    ''' Prepara la grilla de Embarcaciones para utilizar con el buscador.
    ''' </summary>
    ''' <param name="buscador">El control Buscador</param>
    ''' <remarks>02/11/2015</remarks>
    Sub PreparaGrillaEmbarcaciones(ByVal buscador As Controles.Buscador2)
        ' Buscador2 layouts are delegated to Brivitia.Win.Publicos.PreparaGrillaAutomatico.
        ' Which overload runs depends on the type of control passed.
        Brivitia.Win.Publicos.PreparaGrillaAutomatico(buscador, "Embarcaciones")
    End Sub
    ''' <summary>
    ''' Buscador2 overload: the layout comes from Brivitia.Win.Publicos.PreparaGrillaAutomatico
    ''' under the key Camas, so no column list for it appears here, while the Buscador overload
    ''' below still spells its columns out.
    ''' </summary>
    Sub PreparaGrillaCamas(ByVal buscador As Controles.Buscador2)
        Brivitia.Win.Publicos.PreparaGrillaAutomatico(buscador, "Camas")
    End Sub
    Sub PreparaGrillaCamas(ByVal buscador As Controles.Buscador)
        With buscador
            .Titulo = "Camas"
            ' Twelve positions; the first, third and eleventh have empty titles and width 0,
            ' matching in number the three Id names in ColumnasOcultas.
            .ColumnasTitulos = {"", "Código", "", "Nave", "Lado", "Fila", "Columna", "Posicion", "m3", "Estado", "", "Categoria"}
            .ColumnasOcultas = {"IdCama", "IdNave", "IdCategoriaCama"}
            .ColumnasAlineacion = {DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft}
            .ColumnasAncho = {0, 100, 0, 100, 50, 50, 50, 50, 50, 100, 0, 100}
            .AyudaAncho = 690
        End With

    End Sub

    ''' <summary>
    ''' Acciones layout: five positions, with the first at width 0. AyudaAncho 310 is 40 more than
    ''' the 270 that the visible widths add up to.
    ''' </summary>
    Sub PreparaGrillaAcciones(ByVal buscador As Controles.Buscador)
        With buscador
            .Titulo = "Acciones"
            .ColumnasTitulos = {"", "Código", "Estado", "Pies", "En Cargos"}
            .ColumnasOcultas = {"IdAccion"}
            .ColumnasAlineacion = {DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleCenter}
            .ColumnasAncho = {0, 60, 100, 40, 70}
            .AyudaAncho = 310
        End With

    End Sub

    ''' <summary>
    ''' Binds client categories. DisplayMember and ValueMember are set before DataSource so the
    ''' binding uses the right fields from the start. SelectedIndex -1 then clears the item the
    ''' binding selects, leaving the combo empty until the user picks.
    ''' </summary>
    Sub CargaComboCategorias(ByVal combo As Controles.ComboBox)
        With combo
            .DisplayMember = "NombreCategoria"
            .ValueMember = "IdCategoria"
            ' Each call fetches the list anew, so calling this again refreshes the combo and drops
            ' any selection.
            .DataSource = New Cliente.Categorias().GetAll()
            .SelectedIndex = -1
        End With

    End Sub
    Sub CargaComboCategoriaCama(ByVal combo As Controles.ComboBox)
        With combo
            .DisplayMember = "NombreCategoriaCama"
            .ValueMember = "IdCategoriaCama"
            .DataSource = New Cliente.CategoriasCamas().GetAll()
            .SelectedIndex = -1
        End With
    End Sub

    Sub CargaComboCategoriaAccion(ByVal combo As Controles.ComboBox)
        With combo
            ' Member names come from the Columnas enum's ToString rather than literals, so
            ' renaming a column in that enum keeps the binding in step.
            .DisplayMember = Brivitia.Entidades.CategoriaAccion.Columnas.NombreCategoriaAccion.ToString
            .ValueMember = Brivitia.Entidades.CategoriaAccion.Columnas.IdCategoriaAccion.ToString
            .DataSource = New Brivitia.Reglas.CategoriasAcciones().GetTodas()
            .SelectedIndex = -1
        End With
    End Sub
    Sub CargaComboTipoEmbarcacion(ByVal combo As Controles.ComboBox)
        With combo
            .DisplayMember = "NombreTipoEmbarcacion"
            .ValueMember = "IdTipoEmbarcacion"
            .DataSource = New Brivitia.Reglas.TiposEmbarcaciones().GetAll()
            ' Unlike the neighbouring loaders, index 0 is selected, so the combo starts on the
            ' first boat type instead of blank.
            .SelectedIndex = 0
        End With

    End Sub
    Sub CargaComboCondicionesGanancias(ByVal combo As Controles.ComboBox)
        With combo
            .DisplayMember = "NombreCondicionGanancias"
            .ValueMember = "IdCondicionGanancias"
            ' GetTodos is called without parentheses, which VB allows for a parameterless method;
            ' it still runs on every call.
            .DataSource = New Reglas.CondicionesGanancias().GetTodos
            .SelectedIndex = -1
        End With

    End Sub
    Sub CargaComboCondicionesIngresosBrutos(ByVal combo As Controles.ComboBox)
        With combo
            .DisplayMember = "NombreCondicionIngresosBrutos"
            .ValueMember = "IdCondicionIngresosBrutos"
            .DataSource = New Reglas.CondicionesIngresosBrutos().GetTodos
            .SelectedIndex = -1
        End With

    End Sub
    Sub CargaComboMarcasEmbarcaciones(ByVal combo As Controles.ComboBox)
        With combo
            .DisplayMember = "NombreMarcaEmbarcacion"
            .ValueMember = "IdMarcaEmbarcacion"
            .DataSource = New Brivitia.Reglas.MarcasEmbarcaciones().GetAll()
            .SelectedIndex = -1
        End With

    End Sub
    Sub CargaComboTipoMatriculas(ByVal combo As Controles.ComboBox)
        With combo
            .DisplayMember = "NombreTipoMatricula"
            .ValueMember = "IdTipoMatricula"
            .DataSource = New Brivitia.Reglas.TiposMatriculas().GetAll()
            .SelectedIndex = -1
        End With

    End Sub

    ''' <summary>
    ''' The model list depends on IdMarcaEmbarcacion, so this must be called again whenever the
    ''' brand changes; a brand with no models leaves the combo bound to an empty list.
    ''' </summary>
    Sub CargaComboModelosEmbarcaciones(ByVal combo As Controles.ComboBox, ByVal IdMarcaEmbarcacion As Integer)
        With combo
            .DisplayMember = "NombreModeloEmbarcacion"
            .ValueMember = "IdModeloEmbarcacion"
            .DataSource = New Brivitia.Reglas.ModelosEmbarcaciones().GetAllPorMarca(IdMarcaEmbarcacion)
            .SelectedIndex = -1
        End With

    End Sub
    Sub CargaComboMarcasMotores(ByVal combo As Controles.ComboBox)
        With combo
            .DisplayMember = "NombreMarcaMotor"
            .ValueMember = "IdMarcaMotor"
            .DataSource = New Brivitia.Reglas.MarcasMotores().GetAll()
            .SelectedIndex = -1
        End With
    End Sub
    ''' <summary>
    ''' Same brand-dependent reload as the boat models, keyed by idMarcaMotor.
    ''' </summary>
    Sub CargaComboModelosMotores(ByVal combo As Controles.ComboBox, ByVal idMarcaMotor As Int32)
        With combo
            .DisplayMember = Brivitia.Entidades.ModeloMotor.Columnas.NombreModeloMotor.ToString
            .ValueMember = Brivitia.Entidades.ModeloMotor.Columnas.IdModeloMotor.ToString
            .DataSource = New Brivitia.Reglas.ModelosMotores().GetAll(idMarcaMotor)
            .SelectedIndex = -1
        End With
    End Sub
    Sub CargaComboTipoCombustible(combo As Controles.ComboBox)
        With combo
            .DisplayMember = "DescripcionTipoCombustible"
            .ValueMember = "IdTipoCombustible"
            .DataSource = New Reglas.Embarcaciones().GetAllTiposCombustibles()
            .SelectedIndex = -1
        End With
    End Sub


    ''' <summary>
    ''' esNave is optional and passed to AreasComunes.GetAll unchanged; leaving it out sends Nothing
    ''' rather than False, so the rules layer receives all three states of the value.
    ''' </summary>
    Sub CargaComboAreaComun(ByVal combo As Controles.ComboBox, Optional ByVal esNave As Boolean? = Nothing)
        With combo
            .DisplayMember = Brivitia.Entidades.AreaComun.Columnas.NombreAreaComun.ToString
            .ValueMember = Brivitia.Entidades.AreaComun.Columnas.IdAreaComun.ToString
            .DataSource = New Brivitia.Reglas.AreasComunes().GetAll(esNave)
            .SelectedIndex = -1
        End With

    End Sub
    Sub CargaComboTiposMotores(ByVal combo As Controles.ComboBox)
        With combo
            .DisplayMember = Brivitia.Entidades.TipoMotor.Columnas.NombreTipoMotor.ToString
            .ValueMember = Brivitia.Entidades.TipoMotor.Columnas.IdTipoMotor.ToString
            .DataSource = New Brivitia.Reglas.TiposMotores().GetTodas()
            .SelectedIndex = -1
        End With
    End Sub
    Sub CargaComboEstadosCiviles(ByVal combo As Controles.ComboBox)
        With combo
            .DisplayMember = "NombreEstadoCivil"
            .ValueMember = "IdEstadoCivil"
            .DataSource = New Cliente.EstadosCiviles().GetAll()
            .SelectedIndex = -1
        End With

    End Sub
    Sub CargaComboNacionalidades(ByVal combo As Controles.ComboBox)
        With combo
            .DisplayMember = "NombreNacionalidad"
            .ValueMember = "IdNacionalidad"
            .DataSource = New Cliente.Nacionalidades().GetAll()
            .SelectedIndex = -1
        End With

    End Sub

    Sub CargaComboTiposTimoneles(ByVal combo As Controles.ComboBox)
        With combo
            .DisplayMember = "NombreTipoTimonel"
            .ValueMember = "IdTipoTimonel"
            .DataSource = New Brivitia.Reglas.TiposTimoneles().GetAll()
            .SelectedIndex = -1
        End With

    End Sub

    Sub CargaComboTiposSociedades(ByVal combo As Controles.ComboBox)
        With combo
            .DisplayMember = "NombreTipoSociedad"
            .ValueMember = "IdTipoSociedad"
            .DataSource = New Brivitia.Reglas.TiposSociedades().GetAll()
            .SelectedIndex = -1
        End With

    End Sub

    Sub CargaComboGrupoCama(combo As Controles.ComboBox)
        With combo
            .DisplayMember = Brivitia.Entidades.GrupoCama.Columnas.NombreGrupoCama.ToString
            .ValueMember = Brivitia.Entidades.GrupoCama.Columnas.IdGrupoCama.ToString
            .DataSource = New Brivitia.Reglas.GruposCamas().GetTodas()
            .SelectedIndex = -1
        End With
    End Sub
    ''' <summary>
    ''' DisplayMember and ValueMember are both the Estado column, so the selected value is the same
    ''' text that is shown, ALTA or OCUPADO. The two rows are fixed here rather than read from
    ''' storage.
    ''' </summary>
    Sub CargaComboEstadoCama(combo As Controles.ComboBox)
        With combo
            .DisplayMember = Entidades.Cama.Columnas.Estado.ToString
            .ValueMember = Entidades.Cama.Columnas.Estado.ToString
            Dim t As DataTable, r As DataRow
            t = New DataTable
            ' Columns.Add with only a name creates a String column.
            t.Columns.Add(Entidades.Cama.Columnas.Estado.ToString)

            r = t.NewRow()
            r(Entidades.Cama.Columnas.Estado.ToString) = "ALTA"
            t.Rows.Add(r)

            r = t.NewRow()
            r(Entidades.Cama.Columnas.Estado.ToString) = "OCUPADO"
            t.Rows.Add(r)

            ' DataSource is set after the rows are added, so the combo binds to the complete
            ' two-row table.
            .DataSource = t
            .SelectedIndex = -1
        End With
    End Sub

    ''' <summary>
    ''' Builds a table of state value and label, taking each label from EstadoEmbarcacion so that
    ''' this combo and any display using that function show the same text. Five states are listed in
    ''' a fixed order.
    ''' </summary>
    Sub CargaComboEstadoEmbarcacion(combo As Controles.ComboBox)
        With combo
            .DisplayMember = "Descripcion"
            .ValueMember = "Estado"
            Dim t As New DataTable, r As DataRow
            t.Columns.Add("Estado")
            t.Columns.Add("Descripcion")

            r = t.NewRow
            ' r(0) receives the enum member itself and r(1) its label; both columns are String,
            ' because they were added by name only.
            r(0) = Entidades.Embarcacion.Estados.ALTA
            r(1) = EstadoEmbarcacion(Entidades.Embarcacion.Estados.ALTA.ToString)
            t.Rows.Add(r)
            r = t.NewRow
            r(0) = Entidades.Embarcacion.Estados.ENGUARDERIA
            r(1) = EstadoEmbarcacion(Entidades.Embarcacion.Estados.ENGUARDERIA.ToString)
            t.Rows.Add(r)
            r = t.NewRow
            r(0) = Entidades.Embarcacion.Estados.BOTADO
            r(1) = EstadoEmbarcacion(Entidades.Embarcacion.Estados.BOTADO.ToString)
            t.Rows.Add(r)
            r = t.NewRow
            r(0) = Entidades.Embarcacion.Estados.SALIDA
            r(1) = EstadoEmbarcacion(Entidades.Embarcacion.Estados.SALIDA.ToString)
            t.Rows.Add(r)
            r = t.NewRow
            r(0) = Entidades.Embarcacion.Estados.INACTIVO
            r(1) = EstadoEmbarcacion(Entidades.Embarcacion.Estados.INACTIVO.ToString)
            t.Rows.Add(r)
            .DataSource = t

            .SelectedIndex = -1
        End With

    End Sub
    ''' <summary>
    ''' Same construction as the state combo, for the three Situaciones members, with labels from
    ''' SituacionEmbarcacion and Situacion as the value field.
    ''' </summary>
    Sub CargaComboSituacionEmbarcacion(combo As Controles.ComboBox)
        With combo
            .DisplayMember = "Descripcion"
            .ValueMember = "Situacion"
            Dim t As New DataTable, r As DataRow
            t.Columns.Add("Situacion")
            t.Columns.Add("Descripcion")

            r = t.NewRow
            r(0) = Entidades.Embarcacion.Situaciones.ALTA
            r(1) = SituacionEmbarcacion(Entidades.Embarcacion.Situaciones.ALTA.ToString)
            t.Rows.Add(r)
            r = t.NewRow
            r(0) = Entidades.Embarcacion.Situaciones.ENGUARDERIA
            r(1) = SituacionEmbarcacion(Entidades.Embarcacion.Situaciones.ENGUARDERIA.ToString)
            t.Rows.Add(r)
            r = t.NewRow
            r(0) = Entidades.Embarcacion.Situaciones.SALIDA
            r(1) = SituacionEmbarcacion(Entidades.Embarcacion.Situaciones.SALIDA.ToString)
            t.Rows.Add(r)
            .DataSource = t

            .SelectedIndex = -1
        End With

    End Sub

    ''' <summary>
    ''' Offers the two TipoCliente member names, T and A, as values, with labels from
    ''' Entidades.General.getTipoResponsabilidad, so the selected value is the one-letter name
    ''' rather than a number.
    ''' </summary>
    Sub CargaComboTipoClienteEmbarcacion(combo As Controles.ComboBox)
        With combo
            .DisplayMember = "NombreTipo"
            .ValueMember = "Tipo"
            Dim t As New DataTable, r As DataRow
            t.Columns.Add("Tipo")
            t.Columns.Add("NombreTipo")

            r = t.NewRow
            r(0) = Entidades.EmbarcacionCliente.TipoCliente.T.ToString
            r(1) = Entidades.General.getTipoResponsabilidad(Entidades.EmbarcacionCliente.TipoCliente.T.ToString)
            t.Rows.Add(r)
            r = t.NewRow
            r(0) = Entidades.EmbarcacionCliente.TipoCliente.A.ToString
            r(1) = Entidades.General.getTipoResponsabilidad(Entidades.EmbarcacionCliente.TipoCliente.A.ToString)
            t.Rows.Add(r)

            .DataSource = t

            .SelectedIndex = -1
        End With

    End Sub
    ''' <summary>
    ''' Same layout as the boat-client combo, but for AccionCliente, whose own
    ''' getTipoResponsabilidad supplies the labels.
    ''' </summary>
    Sub CargaComboTipoAccionCliente(combo As Controles.ComboBox)
        With combo
            .DisplayMember = "NombreTipo"
            .ValueMember = "Tipo"
            Dim t As New DataTable, r As DataRow
            t.Columns.Add("Tipo")
            t.Columns.Add("NombreTipo")

            r = t.NewRow
            r(0) = Entidades.AccionCliente.TipoCliente.T.ToString
            r(1) = Entidades.AccionCliente.getTipoResponsabilidad(Entidades.AccionCliente.TipoCliente.T.ToString)
            t.Rows.Add(r)
            r = t.NewRow
            r(0) = Entidades.AccionCliente.TipoCliente.A.ToString
            r(1) = Entidades.AccionCliente.getTipoResponsabilidad(Entidades.AccionCliente.TipoCliente.A.ToString)
            t.Rows.Add(r)

            .DataSource = t

            .SelectedIndex = -1
        End With

    End Sub

    ''' <summary>
    ''' The values are the full member names TITULAR and RESPONSABLE_DE_PAGO, so SelectedValue
    ''' returns those strings.
    ''' </summary>
    Sub CargaComboTipoCamaCliente(combo As Controles.ComboBox)
        With combo
            .DisplayMember = "NombreTipo"
            .ValueMember = "Tipo"
            Dim t As New DataTable, r As DataRow
            t.Columns.Add("Tipo")
            t.Columns.Add("NombreTipo")

            r = t.NewRow
            r(0) = Entidades.CamaCliente.TipoCliente.TITULAR.ToString
            r(1) = Entidades.CamaCliente.getTipoResponsabilidad(Entidades.CamaCliente.TipoCliente.TITULAR.ToString)
            t.Rows.Add(r)
            r = t.NewRow
            r(0) = Entidades.CamaCliente.TipoCliente.RESPONSABLE_DE_PAGO.ToString
            r(1) = Entidades.CamaCliente.getTipoResponsabilidad(Entidades.CamaCliente.TipoCliente.RESPONSABLE_DE_PAGO.ToString)
            t.Rows.Add(r)

            .DataSource = t

            .SelectedIndex = -1
        End With

    End Sub

    ''' <summary>
    ''' With MiraPC True, the machine name from My.Computer.Name goes to GetHabilitadas; otherwise
    ''' an empty string does. IIf evaluates both branches and returns Object, hence the ToString;
    ''' both branches are cheap.
    ''' </summary>
    Sub CargaComboNaves(ByVal combo As Controles.ComboBox, ByVal MiraPC As Boolean)
        With combo
            .DisplayMember = Brivitia.Entidades.Nave.Columnas.NombreNave.ToString
            .ValueMember = Brivitia.Entidades.Nave.Columnas.IdNave.ToString
            .DataSource = New Brivitia.Reglas.Naves().GetHabilitadas(IIf(MiraPC, My.Computer.Name, "").ToString())
            .SelectedIndex = -1
        End With
    End Sub

    Sub CargaComboSector(ByVal combo As Controles.ComboBox)
        With combo
            .DisplayMember = Brivitia.Entidades.Sector.Columnas.NombreSector.ToString
            .ValueMember = Brivitia.Entidades.Sector.Columnas.IdSector.ToString
            .DataSource = New Brivitia.Reglas.Sectores().GetTodas()
            .SelectedIndex = -1
        End With

    End Sub

    Sub CargaComboTipoNave(combo As Controles.ComboBox)
        With combo
            .DisplayMember = Brivitia.Entidades.TipoNave.Columnas.NombreTipoNave.ToString
            .ValueMember = Brivitia.Entidades.TipoNave.Columnas.IdTipoNave.ToString
            .DataSource = New Brivitia.Reglas.TiposNaves().GetTodas()
            .SelectedIndex = -1
        End With

    End Sub

    Sub CargaComboDestinos(combo As Controles.ComboBox)
        With combo
            .DisplayMember = Brivitia.Entidades.Destino.Columnas.NombreDestino.ToString
            .ValueMember = Brivitia.Entidades.Destino.Columnas.IdDestino.ToString
            ' Reads from Brivitia.CysaBex.Reglas.Destinos rather than Brivitia.Reglas, like the
            ' neighbouring loaders do.
            .DataSource = New Brivitia.CysaBex.Reglas.Destinos().GetTodas()
            .SelectedIndex = -1
        End With
    End Sub
    ''' <summary>
    ''' All three filters go straight to Embarcaciones.GetPorCodigoCliente; activo may be Nothing.
    ''' </summary>
    Sub CargaComboEmbarcaciones(ByVal combo As Controles.ComboBox, ByVal codigoCliente As Long, ByVal Situacion As String, ByVal activo As Boolean?)
        With combo
            .DisplayMember = Entidades.Embarcacion.Columnas.NombreEmbarcacion.ToString
            .ValueMember = Entidades.Embarcacion.Columnas.IdEmbarcacion.ToString
            .DataSource = New Cliente.Embarcaciones().GetPorCodigoCliente(codigoCliente, Situacion, activo)
            .SelectedIndex = -1
        End With
    End Sub


    ''' <summary>
    ''' Seven fixed reservation codes, from ALTA to FINALIZADA, with labels from
    ''' Entidades.Reserva.EstadoReserva; the value column holds the code itself.
    ''' </summary>
    Sub CargaComboEstadosReservas(ByVal combo As Controles.ComboBox)
        With combo
            .DisplayMember = "Descripcion"
            .ValueMember = "Estado"
            Dim t As New DataTable, r As DataRow
            t.Columns.Add("Estado")
            t.Columns.Add("Descripcion")

            ' One Reserva instance serves every label lookup; only its EstadoReserva method is
            ' used.
            Dim reserva As Entidades.Reserva = New Entidades.Reserva
            r = t.NewRow
            r(0) = "ALTA"
            r(1) = reserva.EstadoReserva("ALTA")
            t.Rows.Add(r)
            r = t.NewRow
            r(0) = "ACTIVA"
            r(1) = reserva.EstadoReserva("ACTIVA")
            t.Rows.Add(r)
            r = t.NewRow
            r(0) = "BOTADO"
            r(1) = reserva.EstadoReserva("BOTADO")
            t.Rows.Add(r)
            r = t.NewRow
            r(0) = "CANCELADA"
            r(1) = reserva.EstadoReserva("CANCELADA")
            t.Rows.Add(r)
            r = t.NewRow
            r(0) = "INACTIVA"
            r(1) = reserva.EstadoReserva("INACTIVA")
            t.Rows.Add(r)
            r = t.NewRow
            r(0) = "VENCIDA"
            r(1) = reserva.EstadoReserva("VENCIDA")
            t.Rows.Add(r)
            r = t.NewRow
            r(0) = "FINALIZADA"
            r(1) = reserva.EstadoReserva("FINALIZADA")
            t.Rows.Add(r)

            .DataSource = t

            .SelectedIndex = -1
        End With

    End Sub


    Sub CargaComboNovedadesEstados(ByVal combo As Controles.ComboBox)
        With combo
            .DisplayMember = Entidades.NovedadEstado.Columnas.NombreEstadoNovedad.ToString
            .ValueMember = Entidades.NovedadEstado.Columnas.IdEstadoNovedad.ToString
            .DataSource = New Cliente.NovedadesEstados().GetTodos()
            .SelectedIndex = -1
        End With
    End Sub

    ''' <summary>
    ''' A three-way choice stored as a one-letter code: S shows SI, N shows NO and O shows Opcional.
    ''' CargaComboAdquiereAcciones and CargaComboPideEmbarcacion build the same three rows under
    ''' their own column names, so their bound field names differ while the codes match.
    ''' </summary>
    Sub CargaComboAdquiereCamas(combo As Controles.ComboBox)
        With combo
            .DisplayMember = "NombreAdquiereCama"
            .ValueMember = "AdquiereCama"
            Dim t As New DataTable, r As DataRow
            t.Columns.Add("AdquiereCama")
            t.Columns.Add("NombreAdquiereCama")

            r = t.NewRow
            r(0) = "S"
            r(1) = "SI"
            t.Rows.Add(r)

            r = t.NewRow
            r(0) = "N"
            r(1) = "NO"
            t.Rows.Add(r)

            r = t.NewRow
            r(0) = "O"
            r(1) = "Opcional"
            t.Rows.Add(r)

            .DataSource = t
            .SelectedIndex = -1
        End With

    End Sub
    Sub CargaComboAdquiereAcciones(combo As Controles.ComboBox)
        With combo
            .DisplayMember = "NombreAdquiereAccion"
            .ValueMember = "AdquiereAccion"
            Dim t As New DataTable, r As DataRow
            t.Columns.Add("AdquiereAccion")
            t.Columns.Add("NombreAdquiereAccion")

            r = t.NewRow
            r(0) = "S"
            r(1) = "SI"
            t.Rows.Add(r)

            r = t.NewRow
            r(0) = "N"
            r(1) = "NO"
            t.Rows.Add(r)

            r = t.NewRow
            r(0) = "O"
            r(1) = "Opcional"
            t.Rows.Add(r)

            .DataSource = t
            .SelectedIndex = -1
        End With

    End Sub
    Sub CargaComboPideEmbarcacion(combo As Controles.ComboBox)
        With combo
            .DisplayMember = "NombrePideEmbarcacion"
            .ValueMember = "PideEmbarcacion"
            Dim t As New DataTable, r As DataRow
            t.Columns.Add("PideEmbarcacion")
            t.Columns.Add("NombrePideEmbarcacion")

            r = t.NewRow
            r(0) = "S"
            r(1) = "SI"
            t.Rows.Add(r)

            r = t.NewRow
            r(0) = "N"
            r(1) = "NO"
            t.Rows.Add(r)

            r = t.NewRow
            r(0) = "O"
            r(1) = "Opcional"
            t.Rows.Add(r)

            .DataSource = t
            .SelectedIndex = -1
        End With

    End Sub
    Sub CargaComboCategoriasEmbarcaciones(combo As Controles.ComboBox)
        With combo
            .DisplayMember = Brivitia.Entidades.CategoriaEmbarcacion.Columnas.NombreCategoriaEmbarcacion.ToString
            .ValueMember = Brivitia.Entidades.CategoriaEmbarcacion.Columnas.IdCategoriaEmbarcacion.ToString
            .DataSource = New Brivitia.Reglas.CategoriasEmbarcaciones().GetAll()
            .SelectedIndex = -1
        End With
    End Sub

    ''' <summary>
    ''' Binds any enum type to a combo as Key/Value pairs. Key is the member, or its name when
    ''' valueAsString is True, and Value is its Description text from GetEnumString. Members marked
    ''' Browsable(False) are skipped unless addNotBrowsables is True. valores must be an enum Type,
    ''' or Enum.GetValues throws.
    ''' </summary>
    Sub CargaComboDesdeEnum(ByVal combo As Controles.ComboBox, ByVal valores As Type,
                            Optional ByVal ordenar As Boolean = False, Optional ByVal valueAsString As Boolean = False,
                            Optional ByVal addNotBrowsables As Boolean = False)
        ' Despite its name, names holds the member values, in ascending numeric order as
        ' Enum.GetValues returns them.
        Dim names As Array = System.Enum.GetValues(valores)

        If ordenar Then
            Array.Sort(System.Enum.GetNames(valores), names)
        End If

        Dim listEnums = New List(Of KeyValuePair(Of Object, String))
        For Each name As [Enum] In names
            ' Or does not short-circuit, so CheckBrowsable runs for every member even when
            ' addNotBrowsables is True; the test only decides inclusion.
            If (CheckBrowsable(name) Or addNotBrowsables) Then
                If valueAsString Then
                    ' With valueAsString, the Key is the member name, so SelectedValue comes back
                    ' as a String such as MarcarFiltrados; otherwise it is the boxed enum value,
                    ' and the caller must cast accordingly.
                    listEnums.Add(New KeyValuePair(Of Object, String)(name.ToString, GetEnumString(name)))
                Else
                    listEnums.Add(New KeyValuePair(Of Object, String)(name, GetEnumString(name)))
                End If
            End If
        Next
        ' Value and Key are the KeyValuePair property names. They are set before DataSource so the
        ' list binds to them directly; no SelectedIndex is set afterwards.
        combo.DisplayMember = "Value"
        combo.ValueMember = "Key"
        combo.DataSource = listEnums
    End Sub


    ''' <summary>
    ''' Parámetro que define si se va a traer los datos de 'Persona Donde' cuando al cliente lo registra en Cliente/Nuevo.
    ''' </summary>
    ''' <value>True o False</value>
    ''' <returns></returns>
    ''' <remarks>25/03/2014</remarks>
    Public Shared ReadOnly Property TraeDatosCuandoIngresa As Boolean
        Get
            ' The default is True; a stored value that is not True or False makes Boolean.Parse
            ' throw, as with the other flags.
            Return Boolean.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.TraeDatosCuandoIngresa.ToString, Boolean.TrueString))
        End Get
    End Property

    Public Shared ReadOnly Property TiempoConfirmacionBotado() As Integer
        Get
            ' Integer.Parse on the stored text, with 5 as the default text.
            Return Integer.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.TiempoConfirmacionBotado.ToString, "5"))
        End Get
    End Property

    Public Shared ReadOnly Property ReservasImpresionObservacionesAlPie() As String
        Get
            ' Passes the enum member itself as the key, not its ToString as most neighbouring
            ' reads do; the default is an empty string.
            Return New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.ReservasImpresionObservacionesAlPie, String.Empty)
        End Get
    End Property

    Public Shared ReadOnly Property MaximoTamanioFoto() As Integer
        Get
            ' The stored number is multiplied by 1024 on every read, so the default 50 yields
            ' 51200 and a stored 200 yields 204800. Callers get the multiplied figure and must not
            ' scale it again.
            Return Integer.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.MaximoTamanioFoto.ToString, "50")) * 1024
        End Get
    End Property

    Public Shared ReadOnly Property SucursalBancoPagoAInversionistas() As Integer
        Get
            Return Integer.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.SucursalBancoPagoAInversionistas.ToString, "0"))
        End Get
    End Property

    Public Shared ReadOnly Property CuentaPagoAInversionistas() As Double
        Get
            ' Parsed as Double under current-culture rules, so a stored number must use the local
            ' decimal and group separators; the default is 0.
            Return Double.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.CuentaPagoAInversionistas.ToString, "0"))
        End Get
    End Property

    Public Shared ReadOnly Property ComprobantePagoAInversionistas() As String
        Get
            ' Returned as text, not parsed, so the default comes back as the string 0.
            Return New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.ComprobantePagoInversionistas.ToString, "0")
        End Get
    End Property

    ''' <summary>
    ''' Parámetro para la Identificación del Firmante en el Macro - Módulo 'Balance'
    ''' </summary>
    ''' <value>Texto</value>
    ''' <returns></returns>
    ''' <remarks>10/06/2014</remarks>
    Public Shared ReadOnly Property IdentificacionFirmanteMacro() As String
        Get
            Return New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.IdentificacionFirmanteMacro.ToString, "")
        End Get
    End Property

    Public Shared ReadOnly Property ComprobarEmbarcacionAlMenosUnTitular() As Boolean
        Get
            ' The default is True, so this stays on unless the parameter holds False.
            Return Boolean.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.EmbarcacionesAlMenosUnTitular.ToString, Boolean.TrueString))
        End Get
    End Property


    Public Shared ReadOnly Property ReservaTiempoAntesDeVencer() As Double
        Get
            ' The three reservation timings are Doubles defaulting to 60, 45 and 45. Double.Parse
            ' follows the current culture, so a stored fraction must use its decimal separator.
            Return Double.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.ReservaTiempoAntesDeVencer.ToString, "60"))
        End Get
    End Property

    Public Shared ReadOnly Property ReservaTiempoEntreSalidas() As Double
        Get
            Return Double.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.ReservaTiempoEntreSalidas.ToString, "45"))
        End Get
    End Property

    Public Shared ReadOnly Property ReservaTiempoSumadoAVencida() As Double
        Get
            Return Double.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.ReservaTiempoSumadoAVencida.ToString, "45"))
        End Get
    End Property

    ''' <summary>
    ''' Indica si permite confirmar la reserva con el Timonel sin Carnet. 27/01/2017
    ''' </summary>
    ''' <returns>Retorna True or False</returns>
    Public Shared ReadOnly Property ReservaPermiteTimonelSinCarnet() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.ReservaPermiteTimonelSinCarnet.ToString, Boolean.FalseString))
        End Get
    End Property

    ''' <summary>
    ''' Indica si permite botar el barco sin adjuntar documentación (credencial). 12/04/2018
    ''' </summary>
    ''' <returns>Retorna True or False</returns>
    Public Shared ReadOnly Property ReservaBotadoSoloConIdentificacionCredencial() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.ReservaBotadoSoloConIdentificacionCredencial.ToString, Boolean.FalseString))
        End Get
    End Property

    Public Shared ReadOnly Property CodigoPostalCliente() As Integer
        Get
            ' The default is 2000 when nothing is stored.
            Return Integer.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.CodigoPostalClienteDefault.ToString, "2000"))
        End Get
    End Property

    Public Shared ReadOnly Property VisualizarComprobanteVentaAsumeImpresion() As Boolean
        Get
            Return Boolean.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.VisualizarComprobanteVentaAsumeImpresion.ToString, Boolean.FalseString))
        End Get
    End Property

    Public Shared ReadOnly Property CargosCalcularPor() As String
        Get
            ' Returned as raw text, with ACCION as the default.
            Return New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.CargosCalcularPor.ToString, "ACCION")
        End Get
    End Property

    Public Shared ReadOnly Property CargosMailCopiaOcultaFacturaCargos() As String
        Get
            Return New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.CargosMailCopiaOcultaFacturaCargos, String.Empty)
        End Get
    End Property

    Public Shared ReadOnly Property ExpensasRegistraComprasPor() As String
        Get
            ' The default is the member name AreaComun of
            ' Reglas.Publicos.ExpensasRegistraComprasPorEnum.
            Return New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.ExpensasRegistraComprasPor, Reglas.Publicos.ExpensasRegistraComprasPorEnum.AreaComun.ToString)
        End Get
    End Property

    Public Shared ReadOnly Property PermiteCambiarEstadoCama() As Boolean
        Get
            ' Uses CBool rather than Boolean.Parse, so besides True and False it accepts numeric
            ' text: 1 or -1 give True and 0 gives False. Text that is neither throws an
            ' InvalidCastException.
            Return CBool(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.PermiteCambiarEstadoCama, Boolean.FalseString))
        End Get
    End Property

    Public Shared ReadOnly Property LiquidaAlquilerExpensasSeparado() As Boolean
        Get
            ' Compares the stored text with Boolean.TrueString, that is, True. Any other text,
            ' including SI or 1, reads as False instead of throwing, and the default False gives
            ' False.
            Return New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.CARGOSLIQUIDAALQUILEREXPENSASSEPARADO, Boolean.FalseString) = Boolean.TrueString
        End Get
    End Property

    Public Shared ReadOnly Property CamasClienteParaSinPosesion() As Int64
        Get
            ' CLng accepts numeric text with a fraction and rounds it half to even, so 2.5 becomes
            ' 2 and 3.5 becomes 4; the default is 0.
            Return CLng(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.CamasClienteParaSinPosesion, "0"))
        End Get
    End Property

    Public Shared ReadOnly Property TableroDePartidasCantidadBotados() As Integer
        Get
            Return Integer.Parse(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.TableroDePartidasCantidadBotados.ToString, "3"))
        End Get
    End Property

    Public Shared ReadOnly Property LiquidacionUtilizaGastosOperativos() As Boolean
        Get
            ' Same TrueString comparison as LiquidaAlquilerExpensasSeparado, but defaulting to
            ' True, so only a stored text other than True turns it off.
            Return New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.LiquidacionUtilizaGastosOperativos, Boolean.TrueString) = Boolean.TrueString
        End Get
    End Property
#Region "Pantalla Tablero de Control"
    ''' <summary>
    ''' Colors for the board, each read from a parameter holding HTML color text. The default is
    ''' ColorTranslator.ToHtml of a known color, which yields its name, such as Green, and FromHtml
    ''' turns that back into the color. Stored text may be a name or #RRGGBB; an empty string gives
    ''' Color.Empty, and text FromHtml cannot read throws.
    ''' </summary>
    Public Class TableroControl
        Public Shared ReadOnly Property ColorBotadas() As Drawing.Color
            Get
                Return Drawing.ColorTranslator.FromHtml(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.TABLERODEPARTIDASBCOLORBOTADAS.ToString, Drawing.ColorTranslator.ToHtml(System.Drawing.Color.Green)))
            End Get
        End Property
        Public Shared ReadOnly Property ColorEnProceso() As Drawing.Color
            Get
                Return Drawing.ColorTranslator.FromHtml(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.TABLERODEPARTIDASBCOLORENPROCESO.ToString, Drawing.ColorTranslator.ToHtml(System.Drawing.Color.Yellow)))
            End Get
        End Property
        Public Shared ReadOnly Property ColorPendientes() As Drawing.Color
            Get
                Return Drawing.ColorTranslator.FromHtml(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.TABLERODEPARTIDASBCOLORPENDIENTES.ToString, Drawing.ColorTranslator.ToHtml(System.Drawing.Color.Red)))
            End Get
        End Property
        Public Shared ReadOnly Property ColorTituloNaves() As Drawing.Color
            Get
                Return Drawing.ColorTranslator.FromHtml(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.TABLERODEPARTIDASBCOLORTITULONAVES.ToString, Drawing.ColorTranslator.ToHtml(System.Drawing.Color.Blue)))
            End Get
        End Property
        Public Shared ReadOnly Property ColorTituloVentana() As Drawing.Color
            Get
                Return Drawing.ColorTranslator.FromHtml(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.TABLERODEPARTIDASBCOLORTITULOVENTANAS.ToString, Drawing.ColorTranslator.ToHtml(System.Drawing.Color.White)))
            End Get
        End Property

        ''' <summary>
        ''' The For properties read four F-prefixed parameters, with defaults White, Black, White
        ''' and White; ColorTituloVentana has no For counterpart.
        ''' </summary>
        Public Shared ReadOnly Property ForColorBotadas() As Drawing.Color
            Get
                Return Drawing.ColorTranslator.FromHtml(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.TABLERODEPARTIDASFCOLORBOTADAS.ToString, Drawing.ColorTranslator.ToHtml(System.Drawing.Color.White)))
            End Get
        End Property
        Public Shared ReadOnly Property ForColorEnProceso() As Drawing.Color
            Get
                Return Drawing.ColorTranslator.FromHtml(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.TABLERODEPARTIDASFCOLORENPROCESO.ToString, Drawing.ColorTranslator.ToHtml(System.Drawing.Color.Black)))
            End Get
        End Property
        Public Shared ReadOnly Property ForColorPendientes() As Drawing.Color
            Get
                Return Drawing.ColorTranslator.FromHtml(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.TABLERODEPARTIDASFCOLORPENDIENTES.ToString, Drawing.ColorTranslator.ToHtml(System.Drawing.Color.White)))
            End Get
        End Property
        Public Shared ReadOnly Property ForColorTituloNaves() As Drawing.Color
            Get
                Return Drawing.ColorTranslator.FromHtml(New Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.TABLERODEPARTIDASFCOLORTITULONAVES.ToString, Drawing.ColorTranslator.ToHtml(System.Drawing.Color.White)))
            End Get
        End Property
    End Class
#End Region

    ''' <summary>
    ''' Accepts only an 11-character string of digits whose weighted digit sum is an exact multiple
    ''' of 11; any other length or any non-digit character returns False. A Nothing argument throws
    ''' at the length check.
    ''' </summary>
    Public Shared Function EsCuitValido(CUIT As String) As Boolean
        ' Text with separators is longer than 11 characters and returns False, so the caller must
        ' strip them first.
        If CUIT.Length = 11 Then
            Dim cuits(10) As Integer
            For i As Integer = 0 To 10
                ' IsNumeric on each single character guards the Integer.Parse calls below against
                ' letters and punctuation.
                If Not IsNumeric(CUIT.Substring(i, 1)) Then Return False
            Next
            cuits(0) = Integer.Parse(CUIT.Substring(0, 1))
            cuits(1) = Integer.Parse(CUIT.Substring(1, 1))
            cuits(2) = Integer.Parse(CUIT.Substring(2, 1))
            cuits(3) = Integer.Parse(CUIT.Substring(3, 1))
            cuits(4) = Integer.Parse(CUIT.Substring(4, 1))
            cuits(5) = Integer.Parse(CUIT.Substring(5, 1))
            cuits(6) = Integer.Parse(CUIT.Substring(6, 1))
            cuits(7) = Integer.Parse(CUIT.Substring(7, 1))
            cuits(8) = Integer.Parse(CUIT.Substring(8, 1))
            cuits(9) = Integer.Parse(CUIT.Substring(9, 1))
            cuits(10) = Integer.Parse(CUIT.Substring(10, 1))

            Dim totCuit As Decimal
            ' The weights run 5, 4, 3, 2, 7, 6, 5, 4, 3, 2 over the first ten digits and 1 over
            ' the last; with digits from 0 to 9, the sum stays between 0 and 378.
            totCuit = (cuits(0) * 5 + cuits(1) * 4 + cuits(2) * 3 + cuits(3) * 2 + cuits(4) * 7 + cuits(5) * 6 + cuits(6) * 5 + cuits(7) * 4 + cuits(8) * 3 + cuits(9) * 2 + cuits(10) * 1)
            totCuit = totCuit / 11
            ' Int rounds down and the sum is never negative, so the equality holds only for an
            ' exact multiple: a sum of 154 gives 14 and passes, while 155 gives 14.0909 and fails.
            Return totCuit = Int(totCuit)
        End If
        Return False
    End Function

    ''' <summary>
    ''' Obtiene la Mac del Equipo donde se encuentra instalado el programa
    ''' </summary>
    Public Shared Function GetMACPCLocal() As String
        ' Runs GetMac.exe with list output, no shell and standard output captured. The first line
        ' read is discarded and the second kept, and the text from index 23 on is returned, so the
        ' result depends on that tool's output layout. A second line shorter than 23 characters,
        ' or no output at all, makes the call throw; the Using block disposes the process even
        ' then.
        Using p As New Process
        p.StartInfo.UseShellExecute = False
        p.StartInfo.RedirectStandardOutput = True
        p.StartInfo.FileName = "GetMac.exe"
        p.StartInfo.Arguments = "/fo list"
        p.Start()
        Dim Resultado As String = p.StandardOutput.ReadLine()
        Resultado = p.StandardOutput.ReadLine()
        p.WaitForExit()
        Return Resultado.Substring(23)
        End Using
    End Function

    ''' <summary>
    ''' Opens the charges report for the rows of dtEmbarcaciones and a period label. The table is
    ''' copied and renamed Embarcaciones before it reaches the viewer, so the caller's table keeps
    ''' its own name.
    ''' </summary>
    Sub ImprimirCargos(ByVal dtEmbarcaciones As DataTable, ByVal periodoLiquidacion As String)
        Dim msDS As New DataSet
        'agrego los datasets
        '01 - Seccion EMBARCACIONES
        Dim dtEmbarcaciones1 As DataTable = dtEmbarcaciones.Copy
        dtEmbarcaciones1.TableName = "Embarcaciones"
        msDS.Tables.Add(dtEmbarcaciones1)

        'parametros
        Dim parametros As New List(Of Microsoft.Reporting.WinForms.ReportParameter)
        ' Company name and tax id come from NombreEmpresa and CuitEmpresa in the other part of
        ' this class. Address, locality and phone come from the current user's branch, so
        ' Usuario.Actual and its Sucursal must be set before this runs.
        parametros.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreEmpresa", NombreEmpresa))
        parametros.Add(New Microsoft.Reporting.WinForms.ReportParameter("CUIT", CuitEmpresa))
        parametros.Add(New Microsoft.Reporting.WinForms.ReportParameter("Direccion", Brivitia.Entidades.Usuario.Actual.Sucursal.Direccion))
        parametros.Add(New Microsoft.Reporting.WinForms.ReportParameter("Localidad", Brivitia.Entidades.Usuario.Actual.Sucursal.Localidad.IdLocalidad.ToString))
        parametros.Add(New Microsoft.Reporting.WinForms.ReportParameter("NomLocalidad", Brivitia.Entidades.Usuario.Actual.Sucursal.Localidad.NombreLocalidad))
        parametros.Add(New Microsoft.Reporting.WinForms.ReportParameter("Telefono", Brivitia.Entidades.Usuario.Actual.Sucursal.Telefono))
        parametros.Add(New Microsoft.Reporting.WinForms.ReportParameter("PeriodoLiquidacion", periodoLiquidacion))

        'resolver el nombre del reporte a utilizar
        Dim tipoComprobanteLetra = New Brivitia.Reglas.TiposComprobantesLetras().GetUno("RECUPERO", "X")
        ' The embedded resource name is the default. If the RECUPERO/X voucher type names a file
        ' in ArchivoAImprimir, that name is used instead: as it stands when
        ' ArchivoAImprimirEmbebido is True, otherwise prefixed with Reportes\, so Cargos2.rdlc
        ' becomes Reportes\Cargos2.rdlc.
        Dim rdlcCargosPorEmbarcacion As String = "Brivitia.CysaBex.Win.Cargos.rdlc"
        If tipoComprobanteLetra.ArchivoAImprimir <> String.Empty Then
            rdlcCargosPorEmbarcacion = tipoComprobanteLetra.ArchivoAImprimir
            If Not tipoComprobanteLetra.ArchivoAImprimirEmbebido Then rdlcCargosPorEmbarcacion = "Reportes\" + tipoComprobanteLetra.ArchivoAImprimir
        End If

        'visualiza el reporte
        Dim frm = New VisorReportes(rdlcCargosPorEmbarcacion, dtEmbarcaciones1, parametros, True)
        frm.Text = "Imprimir Cargos"
        ' Show is modeless, so the method returns while the viewer stays open.
        frm.Show()

    End Sub

    ''' <summary>
    ''' Opens the expenses report. It copies each input table under a fixed SistemaDataSet_ name,
    ''' routes the concept rows toward two column tables, and totals their ImporteALiquidar.
    ''' Everything then goes to VisorReportes with the report parameters. The template is chosen as
    ''' in ImprimirCargos, but from the EXPENSA/X voucher type.
    ''' </summary>
    Sub ImprimirCargosPorCama(ByVal dtExpensas As DataTable, ByVal dtConceptos As DataTable, ByVal dtAdicionales As DataTable, ByVal dtConceptoDetalle As DataTable, ByVal periodoLiquidacion As String)
        ' cargosVerRubroHeader is fixed at True and the routing test below ORs it in, so with this
        ' value every concept row lands in dtConceptos1 and dtConceptos2 stays empty.
        Dim cargosVerRubroHeader As Boolean = True
        ' quiero que cada cargo termine en un nuevo pagina
        Dim msDS As New DataSet

        'agrego los datasets
        '01 - Seccion EXPENSAS
        Dim dtCargos = dtExpensas.Copy
        dtCargos.TableName = "SistemaDataSet_Cargos"
        msDS.Tables.Add(dtCargos)

        'aqui empieza la division en columnas los conceptos
        'lote de conceptos que van en la columna 1
        Dim dtConceptos1 As DataTable : dtConceptos1 = dtConceptos.Clone
        ' lote de conceptos que van en la columna 2
        Dim dtConceptos2 As DataTable : dtConceptos2 = dtConceptos.Clone
        'la mitad del total de items, me da el limite superior de la columna 1
        Dim itemsColumna1 As Integer = Decimal.ToInt32(Decimal.Divide(dtConceptos.Rows.Count, 2))
        Dim cont As Integer = 0
        Dim row As DataRow

        'acumula el valor del total de los conceptos
        Dim totalConceptos As Decimal = 0
        ' sirve para determiar si el item actual pertenece a la columna 1
        Dim esColumna1 As Boolean = True
        Dim rubroIDAux As Integer = 0
        Dim rubroNombreAux As String = String.Empty
        ' The switch rule works as follows. itemsColumna1 is the row count halved and truncated.
        ' Once cont passes it and the rubro differs from the previous row, esColumna1 turns False
        ' and never returns to True, so no rubro is split across columns. With six rows in rubros
        ' 1, 1, 1, 2, 2, 3, itemsColumna1 is 3. The fifth row, at cont 4, still matches rubro 2.
        ' The sixth, at cont 5 with rubro 3, is the first for column 2.
        For Each rowConcepto As DataRow In dtConceptos.Rows
            ' esta variable es la que controla que los rubros de cada columna sean iguales
            If itemsColumna1 < cont AndAlso Integer.Parse(rowConcepto("IdRubroConcepto").ToString()) <> rubroIDAux Then
                esColumna1 = False
            End If
            ' selecciona la columna actual para agrega
            ' columna 2 puede ser vacia
            If (esColumna1 Or cargosVerRubroHeader) = True Then
                row = dtConceptos1.NewRow
                ' Clone copied only the schema, so each row is created on the target table and
                ' filled through ItemArray; a row that belongs to dtConceptos cannot be added to
                ' another table.
                row.ItemArray = rowConcepto.ItemArray
                dtConceptos1.Rows.Add(row)
            Else
                row = dtConceptos2.NewRow
                row.ItemArray = rowConcepto.ItemArray
                dtConceptos2.Rows.Add(row)
            End If
            cont += 1
            rubroIDAux = Integer.Parse(rowConcepto("IdRubroConcepto").ToString())
            rubroNombreAux = rowConcepto("NombreRubroConcepto").ToString()
            ' Decimal.Parse on the column's text follows the current culture; a DBNull amount
            ' turns into an empty string and throws, so every concept row needs an amount.
            totalConceptos = Decimal.Add(totalConceptos, Decimal.Parse(rowConcepto("ImporteALiquidar").ToString()))
        Next
        '02 - Seccion CONCEPTOS columna 1
        Dim dtConceptos4 = dtConceptos.Copy
        ' The first concepts section gets a copy of the whole dtConceptos, not of dtConceptos1, so
        ' it lists every concept row; the second section gets dtConceptos2.
        dtConceptos4.TableName = "SistemaDataSet_Conceptos"
        msDS.Tables.Add(dtConceptos4)
        '03 - Seccion CONCEPTOS columna 2
        Dim dtConceptos3 = dtConceptos2.Copy
        dtConceptos3.TableName = "SistemaDataSet_Conceptos1"
        msDS.Tables.Add(dtConceptos3)

        '04 - Seccion ADICIONAL
        Dim dtAdicionales1 = dtAdicionales.Copy
        dtAdicionales1.TableName = "SistemaDataSet_Adicionales"
        msDS.Tables.Add(dtAdicionales1)
        '05 - Seccion VOUCHER
        Dim dtVoucher As New DataTable
        dtVoucher.TableName = "SistemaDataSet_Voucher"
        msDS.Tables.Add(dtVoucher)

        '06 - ADICIONALES REDUCIDO COBRADOR
        Dim dtAdicionalesTalonCobrador = dtAdicionales.Copy
        dtAdicionalesTalonCobrador.TableName = "SistemaDataSet_AdicionalesTalonCobrador"
        msDS.Tables.Add(dtAdicionalesTalonCobrador)
        '07 - ADICIONALES REDUCIDO EMPRESA
        Dim dtAdicionalesTalonEmpresa = dtAdicionales.Copy
        dtAdicionalesTalonEmpresa.TableName = "SistemaDataSet_AdicionalesTalonEmpresa"
        msDS.Tables.Add(dtAdicionalesTalonEmpresa)
        '08 - Seccion INFRACCIONES
        Dim dtInfracciones = New DataTable()
        dtInfracciones.TableName = "SistemaDataSet_Infracciones"
        msDS.Tables.Add(dtInfracciones)
        '09 -  Seccion DETALLE CONCEPTOS
        Dim dtConceptoDetaller = dtConceptoDetalle.Copy
        dtConceptoDetaller.TableName = "SistemaDataSet_DetalleConcepto"
        msDS.Tables.Add(dtConceptoDetaller)

        'parametros
        Dim parametros As New List(Of Microsoft.Reporting.WinForms.ReportParameter)
        ' Unlike ImprimirCargos, the company name here comes from
        ' Brivitia.Reglas.Publicos.NombreFantasia and the address from the configured company
        ' address, while the phone still comes from the current user's branch.
        parametros.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreEmpresa", Brivitia.Reglas.Publicos.NombreFantasia))
        parametros.Add(New Microsoft.Reporting.WinForms.ReportParameter("PeriodoLiquidacion", periodoLiquidacion))
        ' ##0.00 prints 1234.5 as 1234.50, with no group separator; the decimal mark follows the
        ' current culture.
        parametros.Add(New Microsoft.Reporting.WinForms.ReportParameter("TotalGeneralConceptos", totalConceptos.ToString("##0.00")))

        parametros.Add(New Microsoft.Reporting.WinForms.ReportParameter("TelefonoEmpresa", Brivitia.Entidades.Usuario.Actual.Sucursal.Telefono))
        parametros.Add(New Microsoft.Reporting.WinForms.ReportParameter("DireccionClienteEmpresa", Brivitia.Reglas.Publicos.DireccionEmpresa))

        ' The logo parameter carries the text held by Brivitia.Win.Publicos.NombreLogo.
        Dim logoEmpresa As String = Brivitia.Win.Publicos.NombreLogo
        parametros.Add(New Microsoft.Reporting.WinForms.ReportParameter("Logo", logoEmpresa))

        'resolver el nombre del reporte a utilizar
        Dim tipoComprobanteLetra = New Brivitia.Reglas.TiposComprobantesLetras().GetUno("EXPENSA", "X")
        ' Same resolution as in ImprimirCargos: the embedded CargosPorNave.rdlc, unless the
        ' EXPENSA/X voucher type names another file.
        Dim rdlcCargosPorEmbarcacion As String = "Brivitia.CysaBex.Win.CargosPorNave.rdlc"
        If tipoComprobanteLetra.ArchivoAImprimir <> String.Empty Then
            rdlcCargosPorEmbarcacion = tipoComprobanteLetra.ArchivoAImprimir
            If Not tipoComprobanteLetra.ArchivoAImprimirEmbebido Then rdlcCargosPorEmbarcacion = "Reportes\" + tipoComprobanteLetra.ArchivoAImprimir
        End If

        'visualiza el reporte
        Dim frm = New VisorReportes(rdlcCargosPorEmbarcacion, _
                                    dtCargos, dtConceptos4, dtAdicionales1, dtConceptos3, dtVoucher, dtAdicionalesTalonCobrador, dtAdicionalesTalonEmpresa, _
                                    dtInfracciones, dtConceptoDetaller, parametros, True)
        frm.Text = "Imprimir Expensas"
        frm.Show()
    End Sub

    ''' <summary>
    ''' Eleven titles and widths with no alignment array; ColumnasOcultas lists twenty-four field
    ''' names, including A.NombreCategoria with its prefix as written.
    ''' </summary>
    Sub PreparaGrillaPersonal(ByVal buscador As Controles.Buscador)
        With buscador
            .ColumnasTitulos = {"Legajo", "Nombre", "Domicilio", "", "Localidad", "T.Doc.", "Nro. Documento", "", "Sexo", "", "Estado Civil"}
            .ColumnasOcultas = {"IdLocalidad", "idNacionalidad", "idEstadoCivil", "Cuil", "LegajoMinTrabajo", "A.NombreCategoria", _
                                "idObraSocial", "CodObraSocial", "NombreObraSocial", "FechaNacimiento", "FechaIngreso", "FechaEgreso", _
                                "idCategoria", "CentroCosto", "SueldoBasico", "MejorSueldo", "AcumuladoAnual", "AcumuladoSalarioFamiliar", "SueldoActual", "SalarioFamiliarActual", "AFJP", _
                                "AnteriorAcumuladoAnual", "AnteriorMejorSueldo", "AnteriorSalarioFamiliar"}
            .ColumnasAncho = {70, 200, 200, 0, 150, 40, 100, 0, 50, 0, 100}
            .Titulo = "Personal"
            .AyudaAncho = 600
        End With
    End Sub

    Sub PreparaGrillaSueldosConceptos(ByVal buscador As Controles.Buscador)
        With buscador
            .ColumnasTitulos = {"Codigo", "Nombre Concepto", "", "Tipo Concepto", "", "Que Pide", "Valor", "Tipo", "", "", "", "Formula"}
            .ColumnasOcultas = {"idTipoConcepto", "IdQuepide", "Aguinaldo", "LiquidacionAnual", "LiquidacionMeses"}
            .ColumnasAncho = {60, 200, 0, 200, 0, 80, 70, 40, 0, 0, 0, 200}
            .Titulo = "Conceptos"
            .AyudaAncho = 600
        End With
    End Sub

    Sub PreparaGrillaLotes(ByVal buscador As Controles.Buscador)
        With buscador
            .ColumnasTitulos = {"Lote", "", "Producto", "Nombre Producto", "", "Vencimiento", "Cant. Inicial", "Cant. Actual", ""}
            .ColumnasOcultas = {"IdSucursal", "Habilitado", "FechaIngreso"}
            ' Positions five and six use dd/MM/yyyy, and the two quantity positions use ##,##0.00,
            ' so 1234.5 shows with two decimals and a group separator, as the current culture
            ' writes them.
            .ColumnasFormato = {"", "", "", "", "dd/MM/yyyy", "dd/MM/yyyy", "##,##0.00", "##,##0.00", ""}
            .ColumnasAlineacion = {DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft}
            .ColumnasAncho = {80, 0, 100, 180, 0, 70, 70, 70, 0}
            .AyudaAncho = 600
            .Titulo = "Lotes"
        End With
    End Sub

    Sub PreparaGrillaBancos(ByVal buscador As Controles.Buscador)
        With buscador
            .ColumnasTitulos = {"Banco", "Nombre Banco"}
            .ColumnasOcultas = {}
            .ColumnasAlineacion = {DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft}
            .ColumnasAncho = {70, 300}
            .AyudaAncho = 400
            .Titulo = "Bancos"
        End With
    End Sub


    ''' <summary>
    ''' Prepara la grilla de Productos para utilizar con el buscador.
    ''' </summary>
    ''' <param name="buscador">El control Buscador</param>
    ''' <remarks>23/05/2011</remarks>
    Sub PreparaGrillaProductos(ByVal buscador As Controles.Buscador)
        With buscador
            .Titulo = "Productos"
            .ColumnasTitulos = {"Producto", "Descripción", "XXtam", "XXuni", "XXPrecioFabrica", "xxPrecioCosto", _
                "XXPrecioVenta", "P.Venta Sin IVA", "IVA", "P.Venta Con IVA", "XXAlicuota2", _
                "Stock", "XXStockInicial", "XXIdMarca", "XXIdModelo", "XXIdRubro", "XXIdSubRubro", _
                "XXMesesGarantia", "XXIdTipoImpuesto", "Af.Stock", "XXPermiteModificarDescripcion", "Cod. Barras", "XXIdMoneda", "Moneda", _
                "Servicio", "En Web", "Observacion", "Equipo Marca", "Equipo Modelo", "Numero Serie", "CaractSII", "Año"}
            ' With the rental module on, EquipoMarca, EquipoModelo, NumeroSerie, CaractSII and
            ' Anio stay visible; without it they join the hidden list. TieneModuloAlquiler rereads
            ' its parameter each time this layout is prepared.
            If TieneModuloAlquiler Then
                .ColumnasOcultas = {"Tamano", "IdUnidadDeMedida", "PrecioFabrica", "PrecioCosto", _
                "PrecioVenta", "Alicuota2", "StockInicial", "IdMarca", "IdModelo", "IdRubro", "IdSubRubro", _
                "MesesGarantia", "IdTipoImpuesto", "PermiteModificarDescripcion", "IdMoneda"}
            Else
                .ColumnasOcultas = {"Tamano", "IdUnidadDeMedida", "PrecioFabrica", "PrecioCosto", _
                    "PrecioVenta", "Alicuota2", "StockInicial", "IdMarca", "IdModelo", "IdRubro", "IdSubRubro", _
                    "MesesGarantia", "IdTipoImpuesto", "PermiteModificarDescripcion", "IdMoneda", "EquipoMarca", "EquipoModelo", "NumeroSerie", "CaractSII", "Anio"}
            End If

            ' Only positions eight to eleven carry number formats, each with two decimals;
            ' position nine has no thousands grouping.
            .ColumnasFormato = {"", "", "", "", "", "", "", "#,##0.00", "##0.00", "#,##0.00", "#,##0.00", _
                "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}
            .ColumnasAlineacion = {DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, _
            DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleRight, _
                                   DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleRight, _
                                   DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleRight, _
                                   DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.BottomCenter}
            ' Thirty-two widths match the thirty-two titles, and exactly the XX-prefixed titles
            ' get width 0.
            .ColumnasAncho = {100, 285, 0, 0, 0, 0, 0, 70, 50, 70, 0, 70, 0, 0, 0, 0, 0, 0, 0, 60, 0, 100, 0, 70, 60, 60, 300, 150, 150, 150, 150, 40}
            .AyudaAncho = 900
        End With
    End Sub

    Sub PreparaGrillaProductosProveedor(ByVal buscador As Controles.Buscador)
        With buscador
            .Titulo = "Productos"
            .ColumnasTitulos = {"Producto", "Descripción", "Código Proveedor", "XXtam", "XXuni", "XXPrecioFabrica", "Precio Costo", _
                "PrecioVenta", "P.Venta Sin IVA", "IVA", "P.Venta Con IVA", _
                "Stock", "XXStockInicial", "XXIdMarca", "XXIdModelo", "XXIdRubro", "XXIdSubRubro", _
                "XXMesesGarantia", "XXIdTipoImpuesto", "Af.Stock", "Cod. Barras", "XXIdMoneda", "Moneda", _
                "XXEsServicio", "PublicarEnWeb", "Observacion"}
            ' Compared with PreparaGrillaProductos, this adds a Código Proveedor position and
            ' shows Precio Costo, with PrecioCosto left out of the hidden list; its twenty-six
            ' titles pair with twenty-six widths.
            .ColumnasOcultas = {"Tamano", "IdUnidadDeMedida", "PrecioFabrica", "PrecioVenta", "StockInicial", "IdMarca", "IdModelo", "IdRubro", "IdSubRubro", _
                "MesesGarantia", "IdTipoImpuesto", "IdMoneda", "EsServicio", "PublicarEnWeb"}
            .ColumnasFormato = {"", "", "", "", "", "", "", "", "#,##0.00", "##0.00", "#,##0.00", "#,##0.00", "", "", "", "", "", "", "", "", "", ""}
            .ColumnasAlineacion = {DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleRight, _
                                   DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft, _
                                   DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleLeft}
            .ColumnasAncho = {100, 285, 80, 0, 0, 0, 70, 0, 70, 50, 70, 70, 0, 0, 0, 0, 0, 0, 0, 60, 100, 0, 70, 0, 0, 300}
            .AyudaAncho = 1000
        End With
    End Sub


    Sub PreparaGrillaProveedores(ByVal buscador As Controles.Buscador)
        With buscador
            .Titulo = "Proveedores"
            .ColumnasTitulos = {"", "Codigo", "Nombre", "Dirección", "", "Localidad", "Categ.Fiscal", "Teléfono", "Observacion"}
            .ColumnasOcultas = {"IdProveedor", "IdLocalidadProveedor", "IdCategoriaFiscal", "LetraFiscal", "CuitProveedor", "IngresosBrutos", "FaxProveedor"}
            .ColumnasAncho = {0, 60, 200, 150, 0, 100, 120, 120, 200}
            .ColumnasAlineacion = {DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleRight}
            .AyudaAncho = 600
        End With

    End Sub

    Sub PreparaGrillaMarcas(ByVal buscador As Controles.Buscador)
        With buscador
            .Titulo = "Marcas"
            .ColumnasOcultas = {"ComisionPorVenta"}
            .ColumnasTitulos = {"Marca", "Descripción"}
            .ColumnasFormato = {"", ""}
            .ColumnasAlineacion = {DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft}
            .ColumnasAncho = {70, 350}
            .AyudaAncho = 600
        End With

    End Sub

    Sub PreparaGrillaActividades(ByVal buscador As Controles.Buscador)
        With buscador
            .Titulo = "Actividades"
            .ColumnasOcultas = {"IdProvincia"}
            .ColumnasTitulos = {"", "Provincia", "Codigo", "Actividad", "Porcentaje"}
            .ColumnasFormato = {"", "", "", "", ""}
            .ColumnasAlineacion = {DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft}
            .ColumnasAncho = {0, 100, 80, 250, 80}
            .AyudaAncho = 600
        End With
    End Sub

    ''' <summary>
    ''' Muestra las cajas con el id de la sucursal y la descripcion de la caja, esto debido a que una misma caja puede estar en mas de una sucursal
    ''' </summary>
    ''' <param name="buscador"></param>
    Sub PreparaGrillaCajasNombre(ByVal buscador As Controles.Buscador)
        With buscador
            .Titulo = "Cajas"
            .ColumnasOcultas = {"IdSucursal", "Nombre"}
            .ColumnasTitulos = {"Caja", "Descripción"}
            .ColumnasFormato = {"", ""}
            .ColumnasAlineacion = {DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft}
            .ColumnasAncho = {70, 350}
            .AyudaAncho = 500
        End With
    End Sub

    ''' <summary>
    ''' Basicamente igual a las ListaPrecios, pero le quita la fecha de vigencia y quita la columna IdMoneda
    ''' </summary>
    ''' <param name="buscador"></param>
    Sub PreparaGrillaListaPrecios(ByVal buscador As Controles.Buscador)
        With buscador
            .Titulo = "ListasDePrecios"
            .ColumnasOcultas = {"FechaVigencia"}
            .ColumnasTitulos = {"IdListaPrecios", "NombreListaPrecios"}
            .ColumnasFormato = {"", ""}
            .ColumnasAlineacion = {DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft}
            .ColumnasAncho = {70, 350}
            .AyudaAncho = 600
        End With
    End Sub

    Sub PreparaGrillaSueldosTiposConceptos(ByVal buscador As Controles.Buscador)
        With buscador
            .Titulo = "Tipos de Conceptos"
            .ColumnasOcultas = {"idTipoConcepto"}
            .ColumnasTitulos = {"Codigo", "Nombre"}
            .ColumnasFormato = {"", ""}
            .ColumnasAlineacion = {DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft}
            .ColumnasAncho = {70, 350}
            .AyudaAncho = 600
        End With
    End Sub

    Sub PreparaGrillaModelos(ByVal buscador As Controles.Buscador)
        With buscador
            .Titulo = "Modelos"
            .ColumnasOcultas = {""}
            .ColumnasTitulos = {"Modelo", "Descripción", "Marca", "Nombre Marca"}
            .ColumnasFormato = {"", "", "", ""}
            .ColumnasAlineacion = {DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft}
            .ColumnasAncho = {70, 220, 70, 270}
            .AyudaAncho = 600
        End With
    End Sub

    Sub PreparaGrillaRubros(ByVal buscador As Controles.Buscador)
        With buscador
            .Titulo = "Rubros"
            .ColumnasOcultas = {}
            .ColumnasTitulos = {"Rubro", "Descripción"}
            .ColumnasFormato = {"", ""}
            .ColumnasAlineacion = {DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft}
            .ColumnasAncho = {70, 350}
            .AyudaAncho = 600
        End With
    End Sub

    Sub PreparaGrillaSubRubros(ByVal buscador As Controles.Buscador)
        With buscador
            .Titulo = "SubRubros"
            .ColumnasOcultas = {}
            .ColumnasTitulos = {"SubRubro", "Descripción", "Desc./Recargo"}
            .ColumnasFormato = {"", "", "##0.00"}
            .ColumnasAlineacion = {DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleRight}
            .ColumnasAncho = {70, 350, 90}
            .AyudaAncho = 600
        End With
    End Sub

    Sub PreparaGrillaCuentasBancarias(ByVal buscador As Controles.Buscador)
        With buscador
            .Titulo = "Cuentas Bancarias"
            .ColumnasOcultas = {"IdCuentaBancaria", "Saldo", "SaldoConfirmado"}
            .ColumnasTitulos = {"", "Nombre", "Código", "Clase", "Moneda", "Nombre Banco", "Chequera", "Nro.Bco.", "Suc.Bco.", "C.P.", "Nombre Localidad"}
            .ColumnasAlineacion = {DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft}
            .ColumnasAncho = {0, 180, 130, 100, 70, 130, 70, 110, 60, 50, 110}
            .AyudaAncho = 600
        End With
    End Sub

    Sub PreparaGrillaCuentasDeCajas(ByVal buscador As Controles.Buscador)
        With buscador
            .Titulo = "Cuentas de Cajas"
            .ColumnasTitulos = {"Código", "Nombre", "Tipo", "Posdatado", "Requiere Cheque"}
            .ColumnasOcultas = {"IdGrupoCuenta"}
            .ColumnasAlineacion = {DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleCenter}
            .ColumnasAncho = {50, 250, 35, 70, 100}
            .AyudaAncho = 600
        End With
    End Sub

    Sub PreparaGrillaTransportistas(ByVal buscador As Controles.Buscador)
        With buscador
            .Titulo = "Transportistas"
            .ColumnasOcultas = {"IdTransportista", "idLocalidadTransportista", "IdCategoriaFiscalTransportista", "CuitTransportista"}
            .ColumnasTitulos = {"Codigo", "Nombre", "Dirección", "", "Localidad", "CUIT", "Teléfono", "Observacion", "Categ.Fiscal"}
            .ColumnasAncho = {60, 200, 150, 100, 100, 100, 120, 120, 200}
            .AyudaAncho = 600
        End With
    End Sub

    Sub PreparaGrillaCuentasDeBancos(ByVal buscador As Controles.Buscador)
        With buscador
            .Titulo = "Cuentas de Bancos"
            .ColumnasTitulos = {"Código", "Nombre", "Tipo", "Posdatado", "Pide Cheque"}
            .ColumnasAlineacion = {DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleCenter}
            .ColumnasAncho = {70, 273, 70, 80, 80}
            .AyudaAncho = 600
        End With
    End Sub

    Sub PreparaGrillaLocalidades(ByVal buscador As Controles.Buscador)
        With buscador
            .Titulo = "Localidades"
            .ColumnasTitulos = {"C.P.", "Nombre", "", "Provincia"}
            .ColumnasOcultas = {"IdProvincia"}
            .ColumnasAlineacion = {DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft}
            .ColumnasAncho = {50, 200, 0, 200}
            .AyudaAncho = 600
        End With
    End Sub


    Sub PreparaGrillaObservaciones(ByVal buscador As Controles.Buscador)
        With buscador
            .Titulo = "Observaciones"
            .ColumnasTitulos = {"", "Observacion", ""}
            .ColumnasOcultas = {"IdObservacion", "Tipo"}
            .ColumnasAlineacion = {DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft}
            .ColumnasAncho = {0, 620, 0}
            .AyudaAncho = 650
        End With
    End Sub

    Sub PreparaGrillaZonasGeograficas(ByVal buscador As Controles.Buscador)
        With buscador
            .Titulo = "Zonas Geográficas"
            .ColumnasTitulos = {"Código", "Zona"}
            .ColumnasAlineacion = {DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft}
            .ColumnasAncho = {50, 300}
        End With
    End Sub

    Sub PreparaGrillaTiposComprobantes(ByVal buscador As Controles.Buscador)
        With buscador
            .Titulo = "Tipos de Comprobantes"
            .ColumnasTitulos = {"Tipo Comp.", "Descripcion"}
            ' The hidden list keeps the many configuration fields of a voucher type out of the
            ' grid, leaving the code and description columns.
            .ColumnasOcultas = {"EsFiscal", "Tipo", "CoeficienteStock", "GrabaLibro", _
                "LetrasHabilitadas", "EsFacturable", "CantidadMaximaItems", _
                "Imprime", "CoeficienteValores", "ModificaAlFacturar", "EsFacturador", "AfectaCaja", _
                "CargaPrecioActual", "ActualizaCtaCte", "DescripcionAbrev", "PuedeSerBorrado", "CantidadCopias", "ComprobantesAsociados", "EsComercial", "EsRemitoTransportista", "CantidadMaximaItemsObserv", "IdTipoComprobanteSecundario", "ImporteTope", "IdTipoComprobanteEpson", "UsaFacturacionRapida", "ImporteMinimo", "EsElectronico"}
            .ColumnasAncho = {150, 0, 350}
        End With
    End Sub

    ''' <summary>
    ''' Binds DataSource before setting DisplayMember and ValueMember, the reverse of the other
    ''' loaders, and then preselects the first motive instead of clearing the selection.
    ''' </summary>
    Sub cargaComboMotivoRetiro(ByVal cmb As Controles.ComboBox)
        cmb.DataSource = New Reglas.MotivosRetiros().GetAll()
        With cmb
            .DisplayMember = Entidades.MotivoRetiro.Columnas.NombreMotivoRetiro.ToString
            .ValueMember = Entidades.MotivoRetiro.Columnas.IdMotivoRetiro.ToString
            .SelectedIndex = 0
        End With
    End Sub

    ''' <summary>
    ''' Two fixed choices in typed String columns, T for Transitorio and D for Definitivo;
    ''' SelectedIndex 0 preselects T.
    ''' </summary>
    Sub cargaComboTipoRetiroEmbarcacion(ByVal cmb As Controles.ComboBox)
        With cmb
            Dim d As New DataTable("Combo")
            d.Columns.Add("id", GetType(String))
            d.Columns.Add("detalle", GetType(String))
            Dim r As DataRow
            r = d.NewRow
            r("id") = "T"
            r("detalle") = "Transitorio"
            d.Rows.Add(r)
            r = d.NewRow
            r("id") = "D"
            r("detalle") = "Definitivo"
            d.Rows.Add(r)

            .DisplayMember = "detalle"
            .ValueMember = "id"
            .DataSource = d
            .SelectedIndex = 0
        End With
    End Sub

    ''' <summary>
    ''' Display and value are the same TipoDocumento column. Setting Text after binding moves the
    ''' combo to the entry matching the TipoDocumentoCliente parameter from the other part of this
    ''' class.
    ''' </summary>
    Sub CargaComboTipoDocumento(combo As Controles.ComboBox)
        Dim t As New Brivitia.Reglas.TiposDocumento
        With combo
            .DisplayMember = "TipoDocumento"
            .ValueMember = "TipoDocumento"
            .DataSource = t.GetAll
            .Text = TipoDocumentoCliente
        End With
    End Sub

    Sub CargaComboRubrosConceptos(ByVal combo As Controles.ComboBox)
        With combo
            .DisplayMember = "NombreRubroConcepto"
            .ValueMember = "IdRubroConcepto"
            .DataSource = New Brivitia.Reglas.RubrosConceptos().GetAll()
            .SelectedIndex = -1
        End With
    End Sub

    ''' <summary>
    ''' Carga el combo de Tipo de Cuentas Bancarias
    ''' </summary>
    ''' <param name="combo"></param>
    ''' <remarks>16-12-2010</remarks>
    Sub CargaComboCuentasBancariasClase(ByVal combo As Controles.ComboBox)
        With combo
            .DisplayMember = Brivitia.Entidades.CuentaBancariaClase.Columnas.NombreCuentaBancariaClase.ToString
            .ValueMember = Brivitia.Entidades.CuentaBancariaClase.Columnas.IdCuentaBancariaClase.ToString
            .DataSource = New Brivitia.Reglas.CuentasBancariasClase().GetTodos()
            .SelectedIndex = -1
        End With
    End Sub

    Sub PreparaGrillaServiciosEmbarcaciones(ByVal buscador As Controles.Buscador)
        With buscador
            .Titulo = "Servicios Embarcaciones"
            .ColumnasOcultas = {"IdRubroServicioEmbarcacion"}
            .ColumnasTitulos = {"Código", "Descripción", "", "Rubro", "Precio"}
            .ColumnasAlineacion = {DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleRight}
            .ColumnasAncho = {50, 230, 0, 220, 70}
        End With

    End Sub

    Sub CargaComboBancos(ByVal combo As Controles.ComboBox)
        With combo
            .DisplayMember = "Nombrebanco"
            .ValueMember = "IdBanco"
            .DataSource = New Brivitia.Reglas.Bancos().GetAll()
            .SelectedIndex = -1
        End With
    End Sub

    ''' <summary>
    ''' Valida si no existen los directorios de Entidades.Publicos.CarpetaBrivitia, Entidades.Publicos.CarpetaLogError e imagenes la cre
    ''' </summary>
    ''' <remarks>06/12/2010</remarks>
    Sub ValidaCarpetaBrivitia()

        ' CarpetaBrivitia must end with a backslash, because the subfolder names are appended to
        ' it directly. CreateDirectory also creates any missing parent folders.
        If Not IO.Directory.Exists(Entidades.Publicos.CarpetaBrivitia) Then
            IO.Directory.CreateDirectory(Entidades.Publicos.CarpetaBrivitia)
        End If


        ' The log folder is its own path from Entidades.Publicos.CarpetaLOGs, not a subfolder
        ' appended here. Failures such as missing permissions propagate as IO exceptions to the
        ' caller.
        If Not IO.Directory.Exists(Entidades.Publicos.CarpetaLOGs) Then
            IO.Directory.CreateDirectory(Entidades.Publicos.CarpetaLOGs)
        End If

        ' Imagenes\ and Correos\ are appended directly to CarpetaBrivitia after it is ensured. The
        ' Exists checks only skip work, since CreateDirectory does nothing for a folder that
        ' already exists.
        If Not IO.Directory.Exists(Entidades.Publicos.CarpetaBrivitia & "Imagenes\") Then
            IO.Directory.CreateDirectory(Entidades.Publicos.CarpetaBrivitia & "Imagenes\")
        End If
        If Not IO.Directory.Exists(Entidades.Publicos.CarpetaBrivitia & "Correos\") Then
            IO.Directory.CreateDirectory(Entidades.Publicos.CarpetaBrivitia & "Correos\")
        End If
    End Sub

    ''' <summary>
    ''' Devuelve el codigo de barras de una factura electronica
    ''' </summary>
    Public Function GetCodigoBarrasFE(ByVal cuit As Decimal, ByVal idTipoComprobanteAFIP As Integer, ByVal puntoDeVenta As Integer, ByVal CAE As String, ByVal CAEFechaVencimiento As DateTime) As String

        ' Builds the digit string from the cuit (11 digits), the type padded to 2, the point of
        ' sale padded to 4, the CAE (14) and the expiry as ddMMyyyy (8), 39 characters in all. One
        ' check digit computed below is then appended. A cuit or CAE of the wrong length throws
        ' with the shared error prefix.
        Dim resultado As String = String.Empty
        Dim precursorErrorMessage = "Error en la obtención del Código de Barras. "
        ' Decimal.ToString keeps any scale, so cuit must arrive as a whole number with no decimal
        ' places; a value holding .0 prints with it and fails the 11-character check.
        Dim cuitStr As String = cuit.ToString
        If cuitStr.Length <> 11 Then
            Throw New Exception(precursorErrorMessage & "El CUIT no es valido.")
        End If
        ' Format 00 pads but never truncates: 1 becomes 01, while a three-digit type widens the
        ' string; 0000 does the same for the point of sale, where 3 becomes 0003.
        Dim idTipoComprobanteAFIPStr As String = idTipoComprobanteAFIP.ToString("00")
        Dim puntoDeVentaStr As String = puntoDeVenta.ToString("0000")
        ' Only the CAE length is checked, not its characters; a non-digit later makes
        ' Integer.Parse throw in the checksum loop.
        If CAE.Length <> 14 Then
            Throw New Exception(precursorErrorMessage & "El CAE no es valido.")
        End If
        ' ddMMyyyy gives eight digits, day first, with no separators.
        Dim CAEFechaVencimientoStr As String = CAEFechaVencimiento.ToString("ddMMyyyy")
        resultado = cuitStr & idTipoComprobanteAFIPStr & puntoDeVentaStr & CAE & CAEFechaVencimientoStr

        Dim total As Integer = 0
        Dim total2 As Integer = 0
        Dim arrResultado = resultado.ToCharArray()

        Dim var As Integer = 0
        Dim par As Integer = 0
        Dim rem2 As Integer = 0
        Dim rta As Integer = 0
        Dim contsinrem = 0

        Dim sumapar As Integer = 0
        Dim sumaimpar As Integer = 0

        Dim rtausar As Integer = 0

        ' Reads exactly the first 39 characters, numbered 1 to 39 by contsinrem: odd positions add
        ' to rem2 and even ones to par. The return value of Math.DivRem is ignored; only the
        ' remainder written into rtausar is used. Extra characters from a wide type or point of
        ' sale are left out of the checksum.
        For x As Integer = 0 To 38
            ' Each Char is converted to a one-character string for Integer.Parse.
            var = Integer.Parse(arrResultado(x))
            contsinrem = contsinrem + 1
            Math.DivRem(contsinrem, 2, rtausar)
            If rtausar = 0 Then
                par = par + var
            Else
                rem2 = rem2 + var
            End If
        Next
        Dim rta2Str As String
        ' Odd positions weigh 3. Example: rem2 = 40 and par = 57 give 177.
        total2 = rem2 * 3 + par
        ' Takes the last decimal digit of total2 from its text; total2 is never negative, since
        ' every digit is from 0 to 9.
        rta2Str = total2.ToString.Substring(total2.ToString.Length - 1, 1)
        rta = Integer.Parse(rta2Str)
        ' A last digit of 0 is kept as is; any other becomes 10 minus it. So 7 gives 3, and
        ' the appended digit is always between 0 and 9.
        If rta = 0 Then
            total = rta
        Else
            total = 10 - rta
        End If
        ' total is already from 0 to 9, so Math.Abs changes nothing; the result is the 39 input
        ' characters followed by this one check digit.
        resultado = resultado & Math.Abs(total).ToString
        Return resultado

    End Function

End Class
