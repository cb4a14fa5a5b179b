Imports Brivitia.Dominios.Entidades

Namespace Brivitia.Dominios.Win
    ''' <summary>
    ''' Edit form for one municipality (opened from the municipalities list).
    ''' </summary>
    Public Class MunicipiosDetalle

        ''' <summary>
        ''' Delegates to the other constructor with a new Municipio, so the form starts on an empty
        ''' entity.
        ''' </summary>
        Public Sub New()
            Me.New(New Municipio)
        End Sub

        Public Sub New(ByVal entidad As Municipio)
            MyBase.New()
            Me.InitializeComponent()
            ' The entity is only stored here and is bound to the controls later, in OnLoad.
            Me._entidad = entidad
        End Sub

        Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
            MyBase.OnLoad(e)
            ' The locality list is loaded before BindearControles, so the combo already has its
            ' items when the entity is bound.
            With Me.cmbLocalidad
                .DisplayMember = "NombreLocalidad"
                .ValueMember = "IdLocalidad"
                .DataSource = New Brivitia.Reglas.Localidades().GetAll()
            End With
            Me.BindearControles(Me._entidad)
        End Sub

        Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
            ' Each call returns a new rules instance.
            Return New Brivitia.Dominios.Reglas.Municipios()
        End Function

    End Class
End Namespace
