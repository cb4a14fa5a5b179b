' Shows Inmueble records in the dgvDatos grid by overriding the BaseABM hooks for the business
' rules, the detail form, the selected entity, the grid layout and printing. GetDetalle relies on
' GetEntidad, which reloads the selected row through the Inmuebles rules. Imprimir prints the same
' dtDatos table the form holds.
Imports Brivitia.SiCAP.Reglas
Imports Brivitia.SiCAP.Entidades

Namespace Brivitia.SiCAP.Win
Public Class InmueblesABM
    Inherits BaseABM

	#Region " Construtor "

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub


#End Region


	Protected Overrides Function GetDetalle(ByVal estado As StateForm) As Win.BaseDetalle
		' Only Actualizar loads the selected record; any other state opens the detail with a new,
		' empty Inmueble.
		If (estado = StateForm.Actualizar) Then
			Return New InmueblesDetalle(DirectCast(GetEntidad, Entidades.Inmueble))
		Else
			Return New InmueblesDetalle(New Entidades.Inmueble)
		End If
	End Function

	Protected Overrides Function GetReglas() As Reglas.Base
		Return New Reglas.Inmuebles
	End Function

	Protected Overrides Sub Imprimir()
		' The base printing step runs before the report is built.
		MyBase.Imprimir()
		Try
			Me.Cursor = Cursors.WaitCursor
			Dim ReportesParam As New List(Of Microsoft.Reporting.WinForms.ReportParameter)
			ReportesParam.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreEmpresa", Brivitia.Reglas.Publicos.NombreEmpresa))

			' The report gets the form's dtDatos table under the SistemaDataSet_Inmuebles data
			' source name, plus the NombreEmpresa parameter.
			Dim frm As New VisorReportes("Brivitia.SiCAP.Win.Inmuebles.rdlc", "SistemaDataSet_Inmuebles", Me.dtDatos, ReportesParam, True)
			frm.Text = Me.Text
			frm.Show()
			Me.Cursor = Cursors.Default
		Catch ex As Exception
			' Errors are shown to the user rather than rethrown, and the Finally block restores
			' the cursor on this path too.
			MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
		Finally
			Me.Cursor = Cursors.Default
		End Try
	End Sub

	Protected Overrides Function GetEntidad() As Entidades.Entidad
		Dim oEntidad As New Inmueble
		Dim oReglas As New Inmuebles
		' This needs at least one selected cell, because SelectedCells(0) throws when the
		' selection is empty.
		Dim oRow As DataGridViewRow = Me.dgvDatos.SelectedCells(0).OwningRow
		' Column 0 must hold the numeric id, for example "12" becomes GetUno(12).
		oEntidad = oReglas.GetUno(Integer.Parse(oRow.Cells(0).Value.ToString))
		Return oEntidad
	End Function


	Protected Overrides Sub FormatearGrilla()
		With Me.dgvDatos
			' Columns are found by the Columnas member name, so each grid column must be named
			' exactly after its enum member.
			.Columns(Inmueble.Columnas.IdInmueble.ToString).HeaderText = "Numero"
			.Columns(Inmueble.Columnas.IdInmueble.ToString).Width = 80
			.Columns(Inmueble.Columnas.IdInmueble.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
			.Columns(Inmueble.Columnas.Direccion.ToString).HeaderText = "Dirección"
			.Columns(Inmueble.Columnas.Direccion.ToString).Width = 200
			.Columns(Inmueble.Columnas.Superficie.ToString).HeaderText = "Superficie"
			.Columns(Inmueble.Columnas.Superficie.ToString).Width = 70
			.Columns(Inmueble.Columnas.Superficie.ToString).DefaultCellStyle.Format = "#,##0.00"
			.Columns(Inmueble.Columnas.Superficie.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

			.Columns(Inmueble.Columnas.CoefParticipacion.ToString).HeaderText = "CoefParticipación"
			.Columns(Inmueble.Columnas.CoefParticipacion.ToString).Width = 70
			' Three decimals are shown, for example 0.05 is displayed as 0.050.
			.Columns(Inmueble.Columnas.CoefParticipacion.ToString).DefaultCellStyle.Format = "#,##0.000"
			.Columns(Inmueble.Columnas.CoefParticipacion.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


			.Columns(Inmueble.Columnas.IdSector.ToString).HeaderText = "Sector"
			.Columns(Inmueble.Columnas.IdSector.ToString).Width = 80
			.Columns(Inmueble.Columnas.PagaExpensas.ToString).HeaderText = "PagaExpensas"
			.Columns(Inmueble.Columnas.PagaExpensas.ToString).Width = 80
			.Columns(Inmueble.Columnas.NumeroCatastro.ToString).HeaderText = "Catastro"
			.Columns(Inmueble.Columnas.NumeroCatastro.ToString).Width = 200
		End With
	End Sub


End Class
End Namespace
