' Lists PC records in a grid and opens a PCsDetalle editor to add or update them. It overrides
' hooks of BaseABM: GetDetalle chooses the editor's entity from the form state, GetEntidad
' rebuilds a PC from the selected grid row, GetReglas supplies the rules object, and
' FormatearGrilla labels and sizes the columns.
Imports Brivitia.Controles
Imports Brivitia.Reglas
Imports Brivitia.Entidades
Imports Brivitia.Win
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Reglas
Imports Brivitia.Ayudantes
Namespace Brivitia.SiCAP.Win
Public Class PCsABM
    Inherits BaseABM

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        Me.tsbImprimir.Visible = False

    End Sub

    Protected Overrides Function GetDetalle(ByVal estado As StateForm) As BaseDetalle

        Dim detalle As BaseDetalle
        ' Only the update state loads the selected row's data; any other state gives the editor a
        ' new, empty PC.
        If estado = StateForm.Actualizar Then
            detalle = New PCsDetalle(CType(Me.GetEntidad(), PC))

        Else
            detalle = New PCsDetalle(New PC())
        End If
        Return detalle
    End Function

    Protected Overrides Function GetReglas() As Reglas.Base
        Return New Reglas.PCs()
    End Function

    Protected Overrides Function GetEntidad() As Entidades.Entidad
        Dim unaPC As PC = New PC()
        ' Reads the row of the first selected cell, so at least one cell must be selected.
        Dim fila As DataGridViewRow = Me.dgvDatos.SelectedCells(0).OwningRow

        unaPC.NombrePC = fila.Cells(PC.Columnas.NombrePC.ToString()).Value.ToString()
        ' The Porteria is looked up again through the rules using the id shown in the grid, rather
        ' than taken from the row itself.
        unaPC.Porteria = New Reglas.Porterias().GetUna(fila.Cells(PC.Columnas.idPorteria.ToString()).Value.ToString())
        ' Boolean.Parse accepts only "True" or "False" text, ignoring case; any other cell text
        ' throws FormatException.
        unaPC.PermiteConectar = Boolean.Parse(fila.Cells(PC.Columnas.PermiteConectar.ToString()).Value.ToString())
        unaPC.ConectaAutmaticamente = Boolean.Parse(fila.Cells(PC.Columnas.ConectaAutmaticamente.ToString()).Value.ToString())

        fila = Nothing

        Return unaPC
    End Function

    Protected Overrides Sub FormatearGrilla()
        With Me.dgvDatos

            ' The column keys are the PC.Columnas enum names, so they must match the grid's data
            ' column names.
            .Columns(PC.Columnas.NombrePC.ToString()).HeaderText = "PC"
            .Columns(PC.Columnas.NombrePC.ToString()).Width = 150
            .Columns(PC.Columnas.idPorteria.ToString()).HeaderText = "Porteria"
            .Columns(PC.Columnas.idPorteria.ToString()).Width = 120
            .Columns(PC.Columnas.PermiteConectar.ToString()).HeaderText = "Permite Conectar"
            .Columns(PC.Columnas.PermiteConectar.ToString()).Width = 80
            .Columns(PC.Columnas.ConectaAutmaticamente.ToString()).HeaderText = "Conecta Autamaticamente"
            .Columns(PC.Columnas.ConectaAutmaticamente.ToString()).Width = 80
        End With
    End Sub

End Class
End Namespace
