' Lists club members (socios) in the dgvDatos grid and plugs the socio rules, the SociosDetalle
' detail form, a report and the column layout into the inherited list form. When the base form
' asks for a detail, GetDetalle chooses the entity to pass. For Modificacion, GetEntidad takes the
' selected grid row, reads its IdCliente, reloads the full Socio through the Socios rules and
' stamps the current user's name on it. For any other state, the detail gets a new empty Socio.
' Printing hands the already loaded dtDatos table to a report viewer.
#Region "Imports"

Imports Brivitia.SiClub.Entidades
Imports Brivitia.Win
Imports Brivitia.Entidades
Imports Brivitia.SiClub.Reglas
Imports Brivitia.Win.Extensiones

#End Region

Public Class SociosABM

    Sub New()
        ' Llamada necesaria para el Diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
    End Sub

    ''' <summary>
    ''' The base load runs first. Only then is the in-line filter attached, with the columns from
    ''' Socio.GetColumnasContains. FormatearGrilla attaches the same filter again, so both paths
    ''' install it.
    ''' </summary>
    Protected Overloads Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Brivitia.Win.Ayudante.Grilla.AgregarFiltroEnLinea(dgvDatos, Brivitia.SiClub.Entidades.Socio.GetColumnasContains())
    End Sub

#Region "Métodos Generador Autom. de Pantallas"
    ''' <summary>
    ''' Only Modificacion opens the detail on the selected record. Every other state, Alta included,
    ''' gets a blank Socio. If no data row is selected, whatever GetEntidad returns from the base
    ''' class is passed on unchanged.
    ''' </summary>
    Protected Overrides Function GetDetalle(ByVal estado As StateForm) As BaseDetalle
        If estado = Brivitia.Win.StateForm.Modificacion Then
            Return New SociosDetalle(GetEntidad())
        Else
            Return New SociosDetalle(New Brivitia.SiClub.Entidades.Socio())
        End If
    End Function

    ''' <summary>
    ''' Each call builds a new Socios rules object; nothing is cached between calls.
    ''' </summary>
    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
        Return New Brivitia.SiClub.Reglas.Socios()
    End Function

    ' Sobreescribe la llamada a la Impresion por defecto
    Protected Overrides Sub Imprimir()
        ' The base printing runs before the report is built. Failures while building or showing
        ' the report are handed to TryCatched.
        MyBase.Imprimir()
        TryCatched(
        Sub()
            ' NombreEmpresa is the only report parameter. The dataset name given to the viewer
            ' must match the one the embedded Socios.rdlc expects. The data comes straight from
            ' dtDatos, so the report shows the rows already loaded in the list.
            Dim reportParameters As New List(Of Microsoft.Reporting.WinForms.ReportParameter)
            reportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreEmpresa", Brivitia.Reglas.Publicos.NombreEmpresa))
            Dim rep As New VisorReportes("Brivitia.SiClub.Win.Socios.rdlc", "SistemaDataSet_Socios", dtDatos, reportParameters, True)
            ' The viewer window reuses this form's title. Show opens it without blocking the list.
            rep.Text = Me.Text
            rep.Show()
        End Sub)
    End Sub

    Protected Overrides Function GetEntidad() As Brivitia.Entidades.Entidad
        Dim entidadBase As Brivitia.Entidades.Entidad = MyBase.GetEntidad()
        Dim entidad As New Socio
        ' When a cell is active, its row is used. Otherwise the grid's ActiveRow is used, which
        ' can be Nothing.
        Dim activeRow As Infragistics.Win.UltraWinGrid.UltraGridRow = If(Me.dgvDatos.ActiveCell IsNot Nothing, Me.dgvDatos.ActiveCell.Row, Me.dgvDatos.ActiveRow)
        ' Non-data rows, such as group-by or filter rows, and an empty selection fall back to the
        ' base entity instead of reading IdCliente.
        If activeRow Is Nothing OrElse Not activeRow.IsDataRow Then
            Return entidadBase
        End If

        ' The record is reloaded from the rules instead of being copied from grid cells. IdCliente
        ' must hold an integer: if the value is Nothing, ToString throws, and if it converts to an
        ' empty string, Int64.Parse throws.
        entidad = (New Brivitia.SiClub.Reglas.Socios).GetUno(Int64.Parse(activeRow.Cells("IdCliente").Value.ToString()))


        ' The current user's name is written onto the entity before it reaches the detail form.
        entidad.Usuario = Brivitia.Entidades.Usuario.Actual.Nombre

        Return entidad
    End Function

    ''' <summary>
    ''' The calls below run in the order the columns are laid out. The same pos variable, starting
    ''' at 0, is passed to every one of them.
    ''' </summary>
    Protected Overrides Sub FormatearGrilla()
        Brivitia.Win.Ayudante.Grilla.AgregarFiltroEnLinea(dgvDatos, Brivitia.SiClub.Entidades.Socio.GetColumnasContains())

        With dgvDatos.DisplayLayout.Bands(0)
            ' Establece el nombre de la ultima posicion, para saber cual fue la ultima pos.
            Dim pos As Integer = 0
            ' Alinear a la derecha, izquierda , o centrado en función de los tipos

            Brivitia.Win.Ayudante.Grilla.OcultoPosicion(.Columns(Brivitia.SiClub.Entidades.Socio.Columnas.IdCliente.ToString), True, pos)
            'GRIDOPT-016(06/02/2017): Se modifica cabecer 'Código'.
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns(Brivitia.SiClub.Entidades.Socio.Columnas.CodigoCliente.ToString), "Código", pos, 100, Infragistics.Win.HAlign.Right)
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns(Brivitia.SiClub.Entidades.Socio.Columnas.NombreCliente.ToString), "Nombre", pos, 200)
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns(Brivitia.SiClub.Entidades.Socio.Columnas.Sexo.ToString), "Sexo", pos, 70, Infragistics.Win.HAlign.Center)

            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns(Brivitia.SiClub.Entidades.Socio.Columnas.Direccion.ToString), "Dirección", pos, 150)
            ' Each Id column is hidden and followed by its readable Nombre counterpart.
            ' IdLocalidad pairs with NombreLocalidad, and the same applies to profession,
            ' collector, category, drop reason and account class.
            Brivitia.Win.Ayudante.Grilla.OcultoPosicion(.Columns(Brivitia.SiClub.Entidades.Socio.Columnas.IdLocalidad.ToString), True, pos)
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns(Brivitia.SiClub.Entidades.Socio.Columnas.NombreLocalidad.ToString), "Localidad", pos, 120)
            'GRIDOPT-016(06/02/2017): Se modifica ancho y cabecera 'Teléfono'.
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns(Brivitia.SiClub.Entidades.Socio.Columnas.Telefono.ToString), "Teléfono", pos, 100)
            'GRIDOPT-016(06/02/2017): Se modifica ancho y cabecera 'Celular'.
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns(Brivitia.SiClub.Entidades.Socio.Columnas.Celular.ToString), "Celular", pos, 100)
            'GRIDOPT-016(06/02/2017): Se modifica ancho y cabecera 'Handicap'.
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns(Brivitia.SiClub.Entidades.Socio.Columnas.Handicap.ToString), "Handicap", pos, 80, Infragistics.Win.HAlign.Right)
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns(Brivitia.SiClub.Entidades.Socio.Columnas.Matricula.ToString), "Matricula", pos, 80, Infragistics.Win.HAlign.Right)
            'GRIDOPT-016(06/02/2017): Se modifica cabecera 'Email'.
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns(Brivitia.SiClub.Entidades.Socio.Columnas.CorreoElectronico.ToString), "Email", pos, 120)
            'GRIDOPT-016(06/02/2017): Se modifica cabecera 'Fecha Nac.'.
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns(Brivitia.SiClub.Entidades.Socio.Columnas.FechaNacimiento.ToString), "Fecha Nac.", pos, 70, Infragistics.Win.HAlign.Center, False, "dd/MM/yyyy")
            ' Every date column uses width 70, centered, the False flag and the "dd/MM/yyyy"
            ' format.
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns(Brivitia.SiClub.Entidades.Socio.Columnas.FechaAlta.ToString), "Alta", pos, 70, Infragistics.Win.HAlign.Center, False, "dd/MM/yyyy")


            ' Tipo is the only column here that uses HAlign.Default.
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns(Brivitia.SiClub.Entidades.Socio.Columnas.TipoDocCliente.ToString), "Tipo", pos, 50, Infragistics.Win.HAlign.Default)
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns(Brivitia.SiClub.Entidades.Socio.Columnas.NroDocCliente.ToString), "Nro. Doc.", pos, 100, Infragistics.Win.HAlign.Right)
            'GRIDOPT-016(06/02/2017): Se modifica cabecera 'Activo'.
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns(Brivitia.SiClub.Entidades.Socio.Columnas.Activo.ToString), "Activo", pos, 60, Infragistics.Win.HAlign.Center)
            Brivitia.Win.Ayudante.Grilla.OcultoPosicion(.Columns(Brivitia.SiClub.Entidades.Socio.Columnas.IdProfesion.ToString), True, pos)
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns(Brivitia.SiClub.Entidades.Socio.Columnas.NombreProfesion.ToString), "Profesion", pos, 120)
            ' The DireccionTrabajo column is shown under the header "Dirección de Cobranza".
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns(Brivitia.SiClub.Entidades.Socio.Columnas.DireccionTrabajo.ToString), "Dirección de Cobranza", pos, 150)
            Brivitia.Win.Ayudante.Grilla.OcultoPosicion(.Columns(Brivitia.SiClub.Entidades.Socio.Columnas.IdCobrador.ToString), True, pos)
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns(Brivitia.SiClub.Entidades.Socio.Columnas.NombreCobrador.ToString), "Cobrador", pos, 120)
            Brivitia.Win.Ayudante.Grilla.OcultoPosicion(.Columns(Brivitia.SiClub.Entidades.Socio.Columnas.IdCategoria.ToString), True, pos)
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns(Brivitia.SiClub.Entidades.Socio.Columnas.NombreCategoria.ToString), "Categoria", pos, 120)
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns(Brivitia.SiClub.Entidades.Socio.Columnas.FechaBaja.ToString), "Baja", pos, 70, Infragistics.Win.HAlign.Center, False, "dd/MM/yyyy")
            Brivitia.Win.Ayudante.Grilla.OcultoPosicion(.Columns(Brivitia.SiClub.Entidades.Socio.Columnas.IdMotivoBaja.ToString), True, pos)
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns(Brivitia.SiClub.Entidades.Socio.Columnas.NombreMotivoBaja.ToString), "Motivo Baja", pos, 120)
            'GRIDOPT-016(06/02/2017): Se modifica ancho 'Observacion'.
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns(Brivitia.SiClub.Entidades.Socio.Columnas.Observacion.ToString), "Observacion", pos, 400)
            ' IdClienteCtaCte is hidden and has no visible partner column.
            Brivitia.Win.Ayudante.Grilla.OcultoPosicion(.Columns(Brivitia.SiClub.Entidades.Socio.Columnas.IdClienteCtaCte.ToString), True, pos)

            'GRIDOPT-016(06/02/2017): Se modifica cabecera 'Débito Directo'.
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns(Brivitia.SiClub.Entidades.Socio.Columnas.DebitoDirecto.ToString), "Débito Directo", pos, 60, Infragistics.Win.HAlign.Center)
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns(Brivitia.SiClub.Entidades.Socio.Columnas.CBU.ToString), "CBU", pos, 120)
            Brivitia.Win.Ayudante.Grilla.OcultoPosicion(.Columns(Brivitia.SiClub.Entidades.Socio.Columnas.IdCuentaBancariaClase.ToString), True, pos)
            ' This column name comes from CuentaBancariaClase.Columnas rather than Socio.Columnas.
            ' The grid's data must therefore carry a column with that entity's name.
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns(Brivitia.Entidades.CuentaBancariaClase.Columnas.NombreCuentaBancariaClase.ToString), "Clase", pos, 120)
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns(Brivitia.SiClub.Entidades.Socio.Columnas.NombreCuenta.ToString), "Nombre Cuenta", pos, 120)

            ' FechaUltimoAcceso is laid out last, after the bank account columns.
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns(Brivitia.SiClub.Entidades.Socio.Columnas.FechaUltimoAcceso.ToString), "Último Acceso", pos, 70, Infragistics.Win.HAlign.Center, False, "dd/MM/yyyy")

        End With
    End Sub
#End Region

End Class
