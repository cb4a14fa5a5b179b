' Lists MotivoQuiebre records in the inherited grid form and gives the base ABM the pieces it asks
' for: a rules object, a detail form, and an entity rebuilt from the selected row. For edits,
' GetDetalle depends on GetEntidad, so the grid needs a selection. Its column names must match the
' MotivoQuiebre.Columnas members, which FormatearGrilla also uses.
Imports Brivitia.Win
Imports Brivitia.Reglas
Imports Brivitia.Entidades
Imports Brivitia.Dominios.Entidades

Namespace Brivitia.Dominios.Win
    
    Public Class MotivosQuiebresABM
        Inherits BaseABM

#Region "Constructores"

        Public Sub New()
            MyBase.New()
            Me.InitializeComponent()
        End Sub

#End Region

#Region "Metodos Auxiliares"

        ''' <summary>
        ''' Runs the base loading first, then hides the print toolbar button and narrows the row
        ''' headers.
        ''' </summary>
        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            MyBase.OnLoad(e)
            Me.tsbImprimir.Visible = False
            Me.dgvDatos.RowHeadersWidth = 15
        End Sub

        ''' <summary>
        ''' Edit mode wraps an entity rebuilt from the current grid row; every other state gets a
        ''' fresh MotivoQuiebre, so the detail form starts empty.
        ''' </summary>
        Protected Overrides Function GetDetalle(ByVal estado As StateForm) As Brivitia.Win.BaseDetalle
            If (estado = Brivitia.Win.StateForm.EditarRegistro) Then
                Return New MotivosQuiebresDetalle(DirectCast(Me.GetEntidad(), Dominios.Entidades.MotivoQuiebre))

            Else
                Return New MotivosQuiebresDetalle(New Dominios.Entidades.MotivoQuiebre())

            End If
        End Function

        Protected Overrides Function GetReglas() As Brivitia.Dominios.Reglas.Base
            Return New Brivitia.Dominios.Reglas.MotivosQuiebres()
        End Function

        Protected Overrides Function GetEntidad() As Brivitia.Dominios.Entidades.Entidad
            Dim m As New Dominios.Entidades.MotivoQuiebre()
            Dim d As DataGridViewRow
            ' Only the row of the first selected cell is read; with no selected cell Item(0)
            ' throws. Cells are looked up by the Columnas enum names.
            d = Me.dgvDatos.SelectedCells().Item(0).OwningRow()
            ' Int32.Parse throws unless the cell text is an integer, e.g. "12" gives 12 but an
            ' empty cell fails; DiasAlerta below follows the same rule.
            m.IdMotivoQuiebre = Int32.Parse(d.Cells(Dominios.Entidades.MotivoQuiebre.Columnas.IdMotivoQuiebre.ToString).Value.ToString())
            ' An empty name cell leaves NombreMotivoQuiebre at the entity's default instead of
            ' assigning an empty string.
            If Not String.IsNullOrEmpty(d.Cells(Dominios.Entidades.MotivoQuiebre.Columnas.NombreMotivoQuiebre.ToString).Value.ToString()) Then
                m.NombreMotivoQuiebre = d.Cells(Dominios.Entidades.MotivoQuiebre.Columnas.NombreMotivoQuiebre.ToString).Value.ToString()
            End If
            m.DiasAlerta = Int32.Parse(d.Cells(Dominios.Entidades.MotivoQuiebre.Columnas.DiasAlerta.ToString).Value.ToString())
            d = Nothing
            Return m
        End Function

        Protected Overrides Sub Imprimir()
            MyBase.Imprimir()
        End Sub

        ''' <summary>
        ''' The name column fills the remaining width while the two numeric columns are
        ''' right-aligned.
        ''' </summary>
        Protected Overrides Sub FormatearGrilla()
            Dim grid As Brivitia.Controles.DataGridView
            grid = Me.dgvDatos
            With grid
                .Columns(Dominios.Entidades.MotivoQuiebre.Columnas.IdMotivoQuiebre.ToString).HeaderText = "Codigo"
                .Columns(Dominios.Entidades.MotivoQuiebre.Columnas.IdMotivoQuiebre.ToString).Width = 45
                .Columns(Dominios.Entidades.MotivoQuiebre.Columnas.IdMotivoQuiebre.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                .Columns(Dominios.Entidades.MotivoQuiebre.Columnas.NombreMotivoQuiebre.ToString).HeaderText = "Nombre"
                .Columns(Dominios.Entidades.MotivoQuiebre.Columnas.NombreMotivoQuiebre.ToString).Width = 70
                .Columns(Dominios.Entidades.MotivoQuiebre.Columnas.NombreMotivoQuiebre.ToString).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

                .Columns(Dominios.Entidades.MotivoQuiebre.Columnas.DiasAlerta.ToString).HeaderText = "Dias Alerta"
                .Columns(Dominios.Entidades.MotivoQuiebre.Columnas.DiasAlerta.ToString).Width = 60
                .Columns(Dominios.Entidades.MotivoQuiebre.Columnas.DiasAlerta.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            End With
        End Sub

#End Region

    End Class
End Namespace
