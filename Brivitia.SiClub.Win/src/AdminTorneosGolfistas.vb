' Lets the user pick one golfer from those matching the name given to the constructor. Accepting
' reloads the selected golfer into Golfista and closes with OK, so callers should read Golfista
' only after OK; Cancel leaves it untouched.
Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.Reglas
Imports Brivitia.Reglas

Public Class AdminTorneosGolfistas

#Region "Campos"

    Private _nombreGolfista As String
    Private _golfista As Golfista

#End Region

#Region "Constructor"

    Public Sub New(ByVal nombreGolfista As String)
        ' Llamada requerida para el diseñador.
        InitializeComponent()

        _nombreGolfista = nombreGolfista

    End Sub

#End Region

#Region "Metodos Protegidos"

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Dim reglaGolfistas As New SiClub.Reglas.Golfistas()
        ' The grid's columns come from the returned data, so every name sized below must exist
        ' there or setting its Width fails.
        Me.dgvDetalle.DataSource = reglaGolfistas.GetPorNombre(_nombreGolfista)

        With Me.dgvDetalle
            .Columns("Matricula").Width = 50
            .Columns("Nombre").Width = 170
            .Columns("IdClub").Width = 50
            .Columns("Handicap").Width = 70
            .Columns("IdCategoria").Width = 50
            .Columns("Sexo").Width = 40
        End With

    End Sub


#End Region

#Region "Propiedades"

    Public Property Golfista() As Golfista
        Get
            Return _golfista
        End Get
        Set(ByVal value As Golfista)
            _golfista = value
        End Set
    End Property

#End Region

#Region "Eventos"

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnActualizar_Click(sender As Object, e As EventArgs) Handles btnActualizar.Click
        Try
            ' With no selected row the click does nothing and the dialog stays open.
            If dgvDetalle.SelectedRows.Count > 0 Then
                Dim golfistaRN As New Golfistas()
                ' The full golfer is fetched again by the parsed Matricula rather than built from
                ' the grid row.
                Golfista = golfistaRN.GetUno(Integer.Parse(Me.dgvDetalle.SelectedRows(0).Cells("Matricula").Value.ToString()))
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            ' Any failure, such as a non-numeric Matricula, is only shown, and the dialog stays
            ' open.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

End Class
