' A Windows Forms list screen for beds (Cama) built on BaseABM2. It hides the print button on
' load, makes every grid column read-only and lays out the visible ones. It also gives the base
' form its Camas rules client, its detail form and the selected entity. For an update, GetDetalle
' builds CamasDetalle from GetEntidad, which reads the IdCama cell of the active row and loads
' that record by id. In any other state it gets an empty Cama.
#Region "Imports"

Imports Brivitia.Win
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Cliente
Imports Brivitia.CysaBex.Reglas
Imports Brivitia.Ayudantes

#End Region

Public Class CamasABM
    Inherits BaseABM2
    Private _ProcesoGeneral As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        ' Set after MyBase.OnLoad, so if the base load logic changes this button, this setting is
        ' the one that stays.
        Me.BotonImprimir.Visible = False
    End Sub
    Protected Overrides Function GetDetalle(ByVal estado As StateForm) As BaseDetalle
        ' Only Actualizar loads the selected record; every other state opens the detail on a blank
        ' Cama.
        If estado = StateForm.Actualizar Then
            Return New CamasDetalle((Me.GetEntidad))
        Else
            Return New CamasDetalle(New Brivitia.CysaBex.Entidades.Cama)
        End If
    End Function
    Protected Overrides Function GetReglas() As Brivitia.CysaBex.Cliente.BaseCliente
        Return New Brivitia.CysaBex.Cliente.Camas()
    End Function
    Protected Overrides Function GetEntidad() As Entidades.Entidad
        ' The base result is discarded; the entity returned comes from the active grid row below.
        MyBase.GetEntidad()
        Dim Dato As New Brivitia.CysaBex.Entidades.Cama
        With Me.dgvDatos.ActiveRow
            ' Needs an active row; with none, ActiveRow is Nothing and this throws. The IdCama
            ' cell text must convert with CInt, so an empty value fails here.
            Dato.IdCama = CInt(.Cells(CysaBex.Entidades.Cama.Columnas.IdCama.ToString).Value.ToString)
            ' The Cama holding only the id is replaced by the one GetUno returns, so the detail
            ' works on the stored record and not on grid cell values.
            Dato = New Brivitia.CysaBex.Cliente.Camas().GetUno(Dato.IdCama)
        End With
        Return Dato
    End Function

    Protected Overrides Sub FormatearGrilla()
        With Me.dgvDatos.DisplayLayout.Bands(0)
            Dim col As Infragistics.Win.UltraWinGrid.ColumnEnumerator
            col = .Columns.GetEnumerator
            ' Every column becomes NoEdit first, so the grid stays read-only even for columns not
            ' formatted below.
            Do While col.MoveNext
                Dim column As Infragistics.Win.UltraWinGrid.UltraGridColumn = col.Current
                column.CellActivation = Activation.NoEdit
            Loop

            ' The same pos variable goes to each Grilla call below, in the order the columns are
            ' listed.
            Dim pos As Integer = 0
            Grilla.OcultoPosicion(.Columns(Entidades.Cama.Columnas.IdCama.ToString), True, pos)
            Grilla.FormatearColumna(.Columns(Entidades.Cama.Columnas.CodigoCama.ToString), "Código", pos, 85, HAlign.Center, , , )
            Grilla.OcultoPosicion(.Columns(Entidades.Cama.Columnas.IdNave.ToString), True, pos)

            ' These keys come from other entities' Columnas enums (Nave, CategoriaCama,
            ' GrupoCama), so the grid data must include those joined columns.
            Grilla.FormatearColumna(.Columns(Brivitia.Entidades.Nave.Columnas.CodigoNave.ToString), "Nave", pos, 100, HAlign.Left, , , )
            Grilla.FormatearColumna(.Columns(Entidades.Cama.Columnas.Lado.ToString), "Lado", pos, 50, HAlign.Center, , , )
            Grilla.FormatearColumna(.Columns(Entidades.Cama.Columnas.Fila.ToString), "Fila", pos, 50, HAlign.Center, , , )
            Grilla.FormatearColumna(.Columns(Entidades.Cama.Columnas.Columna.ToString), "Columna", pos, 50, HAlign.Center, , , )
            Grilla.FormatearColumna(.Columns(Entidades.Cama.Columnas.Posicion.ToString), "Posicion", pos, 50, HAlign.Center, , , )

            Grilla.FormatearColumna(.Columns(Entidades.Cama.Columnas.m3.ToString), "m3", pos, 50, HAlign.Center, , , )
            Grilla.FormatearColumna(.Columns(Entidades.Cama.Columnas.Estado.ToString), "Estado", pos, 70, HAlign.Left, , , , )
            Grilla.OcultoPosicion(.Columns(Entidades.Cama.Columnas.IdCategoriaCama.ToString), True, pos)
            Grilla.FormatearColumna(.Columns(Brivitia.Entidades.CategoriaCama.Columnas.NombreCategoriaCama.ToString), "Categoria", pos, 140, HAlign.Left, , , )
            Grilla.FormatearColumna(.Columns(Entidades.Cama.Columnas.Coeficiente.ToString), "Coeficiente", pos, 80, HAlign.Center, , , )
            Grilla.FormatearColumna(.Columns(Entidades.Cama.Columnas.FechaPosesion.ToString), "F. Posesión", pos, 70, HAlign.Center, , "MM/yyyy", )
            Grilla.FormatearColumna(.Columns(Entidades.Cama.Columnas.SeUtilizaEnCargos.ToString), "Se Utiliza En Cargos", pos, 70, HAlign.Left, , , )
            ' The key is the ImporteAlquiler name with "Categoria" appended, giving
            ' "ImporteAlquilerCategoria", a column separate from the one formatted next.
            Grilla.FormatearColumna(.Columns(Entidades.Cama.Columnas.ImporteAlquiler.ToString & "Categoria"), "Alquiler Categoria", pos, 95, HAlign.Center, , , )
            Grilla.FormatearColumna(.Columns(Entidades.Cama.Columnas.ImporteAlquiler.ToString), "Importe Alquiler", pos, 95, HAlign.Center, , , )
            Grilla.FormatearColumna(.Columns(Entidades.Cama.Columnas.PeriodoDesdeImpAlquiler.ToString), "Alquiler Desde", pos, 95, HAlign.Center, , , )
            Grilla.FormatearColumna(.Columns(Entidades.Cama.Columnas.PeriodoHastaImpAlquiler.ToString), "Alquiler Hasta", pos, 95, HAlign.Center, , , )

            Grilla.OcultoPosicion(.Columns(Entidades.Cama.Columnas.IdGrupoCama.ToString), True, pos)
            Grilla.FormatearColumna(.Columns(Brivitia.Entidades.GrupoCama.Columnas.NombreGrupoCama.ToString), "Grupo de Camas", pos, 140, HAlign.Left, , , )
            ' Runs after FormatearColumna, so the group name column is hidden unless the
            ' ExpensasRegistraComprasPor setting equals the GrupoCama enum name.
            .Columns(Brivitia.Entidades.GrupoCama.Columnas.NombreGrupoCama.ToString).Hidden = Publicos.ExpensasRegistraComprasPor <> CysaBex.Reglas.Publicos.ExpensasRegistraComprasPorEnum.GrupoCama.ToString

            ' "CountClientes" is a literal key, not taken from an entity enum.
            Grilla.FormatearColumna(.Columns("CountClientes"), "Clientes", pos, 70, HAlign.Center, , , )
        End With
        ' Added once all columns are formatted, so the filter row covers the final layout.
        Brivitia.Win.Ayudante.Grilla.AgregarFiltroEnLinea(Me.dgvDatos)
    End Sub
End Class
