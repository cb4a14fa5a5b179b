''' <summary>
''' Swaps in a CysaBex novelty-type detail form whose list of dynamic field names adds
''' EMBARCACIONES, the name the novelty detail form turns into a boat picker. The list screen opens
''' the selected type only when consulting.
''' </summary>
Public Class CRMTiposNovedadesABM
    Inherits Brivitia.Win.CRMTiposNovedadesABM

    ''' <summary>
    ''' Returns the CysaBex detail form so its combo offers the boat field.
    ''' </summary>
    Protected Overrides Function GetDetalle(estado As Brivitia.Win.StateForm) As Brivitia.Win.BaseDetalle
        If estado = Brivitia.Win.StateForm.Consultando Then
            Return New CRMTiposNovedadesDetalle(GetEntidad())
        Else
            Return New CRMTiposNovedadesDetalle(New Brivitia.Entidades.CRMTipoNovedad)
        End If
    End Function

End Class

Public Class CRMTiposNovedadesDetalle
    Inherits Brivitia.Win.CRMTiposNovedadesDetalle

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(entidad As Brivitia.Entidades.CRMTipoNovedad)
        MyBase.New(entidad)
    End Sub

    Protected Overrides Function ArmaListaParaComboDinamicos() As System.Collections.Generic.List(Of String)
        Dim res = MyBase.ArmaListaParaComboDinamicos()

        ' Appended to the base list, not replacing it; the text must match the Case labels in
        ' CRMNovedadesDetalle exactly.
        res.Add("EMBARCACIONES")

        Return res
    End Function

End Class
