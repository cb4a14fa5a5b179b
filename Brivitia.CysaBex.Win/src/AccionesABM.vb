''' <summary>
''' Maintenance screen for Accion records, built on a base ABM form whose overrides supply the
''' detail form, the client rules object, the current entity and the grid layout. GetDetalle depends
''' on GetEntidad only in the Actualizar state. In that state it edits the record under the active
''' grid row. In every other state it edits a new blank Accion. FormatearGrilla hides the key and
''' category columns and sets captions, widths and alignment.
''' </summary>
Public Class AccionesABM

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        ' Set after the base load so this screen ends with the print button hidden.
        BotonImprimir.Visible = False
    End Sub

    Protected Overrides Function GetDetalle(ByVal estado As StateForm) As BaseDetalle
        GetDetalle = Nothing

        ' Only Actualizar reads the grid, so creating a new Accion works even with no active row.
        If estado = Brivitia.Win.StateForm.Actualizar Then
            Return New AccionesDetalle(DirectCast(Me.GetEntidad(), Entidades.Accion))
        Else
            Return New AccionesDetalle(New Entidades.Accion())
        End If
    End Function

    Protected Overrides Function GetReglas() As Cliente.BaseCliente
        Return New Cliente.Acciones()
    End Function

    ''' <summary>
    ''' Needs an active row in dgvDatos; with none, ActiveRow is Nothing. Only the key is read from
    ''' the grid, and the full Accion is then loaded through GetUno.
    ''' </summary>
    Protected Overrides Function GetEntidad() As Entidades.Entidad
        MyBase.GetEntidad()

        Dim miEntidad As Entidades.Accion = New Entidades.Accion()

        With Me.dgvDatos.ActiveRow

            'Leer la PK de la fila activa
            miEntidad.IdAccion = Integer.Parse(.Cells(Entidades.Accion.Columnas.IdAccion.ToString).Value.ToString())

        End With

        'cargar la entidad completa desde las reglas
        miEntidad = New Cliente.Acciones().GetUno(miEntidad.IdAccion)

        Return miEntidad
    End Function

    Protected Overrides Sub FormatearGrilla()

        With Me.dgvDatos.DisplayLayout.Bands(0)

            ' Columns are looked up by the Columnas enum names, so the grid's data must expose
            ' columns with exactly these names.
            .Columns(Entidades.Accion.Columnas.IdAccion.ToString).Hidden = True
            .Columns(Entidades.Accion.Columnas.CodigoAccion.ToString).Header.Caption = "Código"
            .Columns(Entidades.Accion.Columnas.CodigoAccion.ToString).Width = 80
            .Columns(Entidades.Accion.Columnas.CodigoAccion.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(Entidades.Accion.Columnas.Nombre.ToString).Width = 100
            .Columns(Entidades.Accion.Columnas.IdCategoriaAccion.ToString).Hidden = True
            ' The category name is looked up by a name from CategoriaAccion's Columnas, not
            ' Accion's, yet it is still expected in this band.
            .Columns(Brivitia.Entidades.CategoriaAccion.Columnas.NombreCategoriaAccion.ToString).Hidden = True
            .Columns(Entidades.Accion.Columnas.Pies.ToString).Width = 50
            .Columns(Entidades.Accion.Columnas.Pies.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns(Entidades.Accion.Columnas.SeUtilizaEnCargos.ToString).Header.Caption = "En Cargos"
            .Columns(Entidades.Accion.Columnas.SeUtilizaEnCargos.ToString).Width = 70

        End With

    End Sub

End Class
