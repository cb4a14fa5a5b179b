Imports Brivitia.SiCAP.Entidades

Namespace Brivitia.SiCAP.Win
Public Class SectoresDetalle
    Inherits Brivitia.SiCAP.Win.BaseDetalle

 	#Region " Constructores "

	Public Sub New()
		' This call is required by the Windows Form Designer.
		MyBase.New()
		InitializeComponent()
		' Opened from the menu it creates a new sector.
		Me._entidad = New Sector
	End Sub

	Public Sub New(ByVal entidad As Sector)
		'Constructor utilizado para Modificación
		MyBase.New()
		InitializeComponent()
		' OnLoad binds the controls to this entity, so it must be set before the form is shown.
		Me._entidad = entidad
	End Sub

#End Region

#Region " Métodos "

	Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
		MyBase.OnLoad(e)
		BindearControles(Me._entidad)
	End Sub
	Protected Overrides Function GetReglas() As Brivitia.SiCAP.Reglas.Base
		Return New Brivitia.SiCAP.Reglas.Sectores
	End Function

#End Region

	Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
		' The form stays open while HayError is true.
		If Not HayError Then
			Me.Close()
		End If

		Me.txtIdSector.Focus()
	End Sub
End Class
End Namespace
