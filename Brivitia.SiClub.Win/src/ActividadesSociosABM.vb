''' <summary>
''' Lists the club's member activities in an Infragistics grid and supplies a base list form with
''' the pieces it delegates through overrides: the detail form for adding or editing, the rules
''' object, the entity for the selected row, and the grid layout. Editing re-reads the selected
''' activity through the rules by its ID, while adding starts from a new empty entity. The account
''' columns are shown or hidden depending on whether accounting is enabled and on the
''' secondary-account setting.
''' </summary>
Public Class ActividadesSociosABM

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        ' Runs after the base load, so the print button stays hidden whatever the base setup has
        ' done to it.
        BotonImprimir.Visible = False
    End Sub

    Protected Overrides Function GetDetalle(ByVal estado As Brivitia.Win.StateForm) As Brivitia.Win.BaseDetalle
        ' Only the Update state loads the selected row's activity; every other state opens the
        ' detail form on a new empty ActividadSocio.
        If estado = Brivitia.Win.StateForm.Update Then
            Return New Win.ActividadesSociosDetalle(DirectCast(GetEntidad(), Entidades.ActividadSocio))
        Else
            Return New Win.ActividadesSociosDetalle(New Entidades.ActividadSocio)
        End If
    End Function

    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
        Return New Reglas.ActividadesSocios()
    End Function

    Protected Overrides Function GetEntidad() As Brivitia.Entidades.Entidad
        MyBase.GetEntidad()
        Dim act As Entidades.ActividadSocio
        act = New Entidades.ActividadSocio()
        ' Reads the ID from the active row, as the list checks before editing, and its value
        ' must parse as an Integer, or this throws. The entity is then fetched again through the
        ' rules by that ID, not built from the grid's values.
        Dim id As Integer = Integer.Parse(Me.dgvDatos.ActiveRow.Cells(Entidades.ActividadSocio.Columnas.IdActividad.ToString()).Value.ToString())
        Return New Reglas.ActividadesSocios().GetUno(id)
    End Function

    Protected Overrides Sub FormatearGrilla()
        Dim band As Infragistics.Win.UltraWinGrid.UltraGridBand = Me.dgvDatos.DisplayLayout.Bands(0)
        Dim i As Integer = 0
        ' Each call sets a column's caption, width and alignment, and makes the column
        ' activate-only so cells can be selected but not edited in the list.
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.ActividadSocio.Columnas.IdActividad.ToString), "Código", i, 50, Infragistics.Win.HAlign.Right, False, "", "", Infragistics.Win.UltraWinGrid.Activation.ActivateOnly, " ")
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.ActividadSocio.Columnas.NombreActividad.ToString), "Nombre", i, 250, Infragistics.Win.HAlign.Default, False, "", "", Infragistics.Win.UltraWinGrid.Activation.ActivateOnly, " ")
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.ActividadSocio.Columnas.IdCuenta.ToString), "Cuenta", i, 90, Infragistics.Win.HAlign.Default, False, "", "", Infragistics.Win.UltraWinGrid.Activation.ActivateOnly, " ")
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.ActividadSocio.Columnas.NombreCuenta.ToString), "Nombre Cuenta", i, 280, Infragistics.Win.HAlign.Default, False, "", "", Infragistics.Win.UltraWinGrid.Activation.ActivateOnly, " ")

        ' The secondary account ID column reuses the caption "Cuenta", so only the name column's
        ' caption marks it as secondary.
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.ActividadSocio.Columnas.IdCuentaSecundaria.ToString), "Cuenta", i, 90, Infragistics.Win.HAlign.Default, False, "", "", Infragistics.Win.UltraWinGrid.Activation.ActivateOnly, " ")
        ' The key is the NombreCuenta column name with "Secundaria" appended, so the data source
        ' must expose a column with exactly that name or the lookup fails.
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns(Entidades.ActividadSocio.Columnas.NombreCuenta.ToString & "Secundaria"), "Cuenta Secundaria", i, 280, Infragistics.Win.HAlign.Default, False, "", "", Infragistics.Win.UltraWinGrid.Activation.ActivateOnly, " ")

        ' Without the accounting module, all four account columns are hidden. With it, only the
        ' two secondary-account columns are hidden, and only when the secondary-account setting is
        ' off.
        If Not Brivitia.Reglas.Publicos.TieneModuloContabilidad Then
            band.Columns(Entidades.ActividadSocio.Columnas.IdCuenta.ToString).Hidden = True
            band.Columns(Entidades.ActividadSocio.Columnas.NombreCuenta.ToString).Hidden = True
            band.Columns(Entidades.ActividadSocio.Columnas.IdCuentaSecundaria.ToString).Hidden = True
            band.Columns(Entidades.ActividadSocio.Columnas.NombreCuenta.ToString & "Secundaria").Hidden = True
        Else
            If Not Brivitia.Reglas.ContabilidadPublicos.ContabilidadCuentaSecundariaCategoria Then
                band.Columns(Entidades.ActividadSocio.Columnas.IdCuentaSecundaria.ToString).Hidden = True
                band.Columns(Entidades.ActividadSocio.Columnas.NombreCuenta.ToString & "Secundaria").Hidden = True
            End If
        End If

        band = Nothing

        ' The inline filter row is added only for the activity name column.
        Brivitia.Win.Ayudante.Grilla.AgregarFiltroEnLinea(Me.dgvDatos, New String() {Entidades.ActividadSocio.Columnas.NombreActividad.ToString})
    End Sub

End Class
