' Specializes the base novelty list screen: it opens the CysaBex detail form, loads the selected
' record through the CysaBex rules class, and adds two boat columns to the grid. GetDetalle calls
' GetEntidad only when consulting, so the active grid row is read only in that state; other states
' give the form a new empty CysaBex record.
Imports Brivitia.Win.Ayudante

Public Class CRMNovedadesABM
    Inherits Brivitia.Win.CRMNovedadesABM

    ''' <summary>
    ''' Only Consultando opens the selected record. Every other state starts from an empty
    ''' CysaBex CRMNovedad, which is the type the detail form casts to when it reads and writes
    ''' the boat id.
    ''' </summary>
    Protected Overrides Function GetDetalle(estado As Brivitia.Win.StateForm) As Brivitia.Win.BaseDetalle
        If estado = Brivitia.Win.StateForm.Consultando Then
            Return New Brivitia.CysaBex.Win.CRMNovedadesDetalle(GetEntidad(), Me.TipoNovedad)
        Else
            Return New Brivitia.CysaBex.Win.CRMNovedadesDetalle(New Brivitia.CysaBex.Entidades.CRMNovedad, Me.TipoNovedad)
        End If
    End Function

    Protected Overrides Function GetEntidad() As Brivitia.Entidades.Entidad
        ' Reads the four key cells of the active row as text, using names from the base CRMNovedad
        ' column enum, and parses the last two as Short and Integer; an empty or non-numeric cell
        ' makes the parse throw.
        Dim oRow As Infragistics.Win.UltraWinGrid.UltraGridRow = dgvDatos.ActiveRow
        Return New Brivitia.CysaBex.Reglas.CRMNovedades().GetUno(oRow.Cells(Brivitia.Entidades.CRMNovedad.Columnas.IdEmpresa.ToString()).Value.ToString,
                                                            oRow.Cells(Brivitia.Entidades.CRMNovedad.Columnas.IdSucursal.ToString()).Value.ToString,
                                                            Short.Parse(oRow.Cells(Brivitia.Entidades.CRMNovedad.Columnas.IdNovedad.ToString()).Value.ToString),
                                                            Integer.Parse(oRow.Cells(Brivitia.Entidades.CRMNovedad.Columnas.NumeroNovedad.ToString()).Value.ToString))
    End Function

    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
        Return New Brivitia.CysaBex.Reglas.CRMNovedades()
    End Function

    Protected Overrides Sub FormatearGrilla()
        ' Base formatting runs first. The two boat columns, named from the Embarcacion column
        ' enum, then get captions and ActivateOnly, which lets a cell be selected but not edited.
        MyBase.FormatearGrilla()

        With Me.dgvDatos.DisplayLayout.Bands(0)
            .Columns(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.CodigoEmbarcacion.ToString).FormatearColumna("Código Embarcación", 17, 80, , , , , Infragistics.Win.UltraWinGrid.Activation.ActivateOnly)
            .Columns(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.NombreEmbarcacion.ToString).FormatearColumna("Nombre Embarcación", 18, 150, , , , , Infragistics.Win.UltraWinGrid.Activation.ActivateOnly)
        End With
    End Sub

End Class
