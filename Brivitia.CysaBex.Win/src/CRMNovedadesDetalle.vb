''' <summary>
''' Extends the base novelty detail form with one dynamic field, EMBARCACIONES, by hooking the base
''' steps that build, show and save dynamic controls. InicializaControlesDinamicos creates a
''' ucNovedadesClienteEmbarcaciones for that name, MuestraControlesDinamicos copies the record's
''' IdEmbarcacion into it, and GuardaControlesDinamicos copies the control's value back into
''' Me.Novedad. Each override calls the base first and then matches the exact name, so other names
''' pass through unchanged.
''' </summary>
Public Class CRMNovedadesDetalle
    Inherits Brivitia.Win.CRMNovedadesDetalle

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(novedad As Brivitia.Entidades.CRMNovedad, TipoNovedad As Brivitia.Entidades.CRMTipoNovedad)
        MyBase.New(novedad, TipoNovedad)
    End Sub

    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
        Return New Brivitia.CysaBex.Reglas.CRMNovedades()
    End Function

    ''' <summary>
    ''' The base fills its own controls first. For EMBARCACIONES both casts must hold, so the
    ''' record must be a CysaBex CRMNovedad and the control the one built in
    ''' InicializaControlesDinamicos.
    ''' </summary>
    Protected Overrides Sub MuestraControlesDinamicos(uc As Brivitia.Win.ucNovedades, novedad As Brivitia.Entidades.CRMNovedad, copiando As Boolean)
        MyBase.MuestraControlesDinamicos(uc, novedad, copiando)

        Select Case uc.Dinamico.IdNombreDinamico

            Case "EMBARCACIONES"
                CType(uc, ucNovedadesClienteEmbarcaciones).IdEmbarcacion = CType(novedad, Brivitia.CysaBex.Entidades.CRMNovedad).IdEmbarcacion

        End Select
    End Sub

    Protected Overrides Sub GuardaControlesDinamicos(uc As Brivitia.Win.ucNovedades)
        MyBase.GuardaControlesDinamicos(uc)

        Select Case uc.Dinamico.IdNombreDinamico

            Case "EMBARCACIONES"
                ' Writes into Me.Novedad rather than a parameter, so the record held by the form
                ' must be the CysaBex type; a control value of 0 means no boat chosen.
                CType(Me.Novedad, Brivitia.CysaBex.Entidades.CRMNovedad).IdEmbarcacion = CType(uc, ucNovedadesClienteEmbarcaciones).IdEmbarcacion

        End Select
    End Sub

    Protected Overrides Sub InicializaControlesDinamicos(dinamico As Brivitia.Entidades.CRMTipoNovedadDinamico)
        MyBase.InicializaControlesDinamicos(dinamico)

        Select Case dinamico.IdNombreDinamico

            Case "EMBARCACIONES"
                ' Hands the new control and its definition to the two-argument overload.
                InicializaControlesDinamicos(New ucNovedadesClienteEmbarcaciones(), dinamico)

        End Select
    End Sub

End Class
