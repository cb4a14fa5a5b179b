Imports Brivitia.CysaBex.Cliente

''' <summary>
''' CysaBex's list screens: the framework's BaseABM2 whose rules are a client-layer class (BaseCliente), whose record
''' is a CysaBex entity and whose detail screen is CysaBex's own BaseDetalle. New, edit, delete and search run
''' through those three as the framework's list does through its own.
''' </summary>
Public Class BaseABM2
    Inherits Brivitia.Win.BaseABM2

    Protected Overridable Shadows Function GetDetalle(ByVal estado As StateForm) As BaseDetalle
        Return Nothing
    End Function

    Protected Overridable Shadows Function GetReglas() As BaseCliente
        Return New BaseCliente
    End Function

    Protected Overridable Shadows Function GetEntidad() As Entidades.Entidad
        Return Nothing
    End Function

    ''' <summary>
    ''' What a list screen changes in the rows it is given before they are shown.
    ''' </summary>
    Protected Overridable Function ProcesarDataTable(ByVal dt As DataTable) As DataTable
        Return dt
    End Function

    Protected Overrides Function GetAll(ByVal rg As Brivitia.Reglas.Base) As DataTable
        Return ProcesarDataTable(GetReglas().GetAll())
    End Function

    Protected Overrides Function Buscar(ByVal rg As Brivitia.Reglas.Base, ByVal bus As Brivitia.Entidades.Buscar) As DataTable
        Return ProcesarDataTable(GetReglas().Buscar(bus))
    End Function

    Protected Overrides Sub Nuevo()
        Using detalle As BaseDetalle = GetDetalle(StateForm.Insertar)
            detalle.StateForm = StateForm.Insertar
            detalle.ShowDialog(Me)
        End Using
        RefreshGrid()
    End Sub

    Protected Overrides Sub Editar()
        If dgvDatos.ActiveRow Is Nothing Then
            ShowMessage("Debe seleccionar un registro.")
            Return
        End If
        Using detalle As BaseDetalle = GetDetalle(StateForm.Actualizar)
            detalle.StateForm = StateForm.Actualizar
            If detalle.ShowDialog(Me) = DialogResult.OK Then RefreshGrid()
        End Using
    End Sub

    Protected Overrides Sub Borrar()
        If dgvDatos.ActiveRow Is Nothing Then
            ShowMessage("Debe seleccionar un registro.")
            Return
        End If
        If ShowPregunta("¿Desea borrar el registro seleccionado?") = DialogResult.Yes Then
            GetReglas().Borrar(GetEntidad())
            RefreshGrid()
        End If
    End Sub
End Class
