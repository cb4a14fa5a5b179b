' Detail form for creating or editing an ActividadSocio, which BaseDetalle holds in _entidad. On
' load it binds the controls to the entity. For a new record it suggests the next number and
' preselects the configured sales account. When the accounting module is absent, the account
' pickers are hidden. ValidarDetalle requires a primary account only under accounting, and Aceptar
' writes the pickers back into the entity before the base accept runs.
Imports Brivitia.Entidades
Imports Brivitia.Reglas
Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.Reglas
Imports Brivitia.Win
Imports Brivitia.Win.Extensiones
Imports Brivitia.Controles

Public Class ActividadesSociosDetalle
    Inherits BaseDetalle

    Private _publicos As Brivitia.Win.Publicos
    Private _publicosSICLUB As Brivitia.SiClub.Win.Publicos

    Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The entity must be set before OnLoad, because OnLoad binds the controls to _entidad.
    ''' </summary>
    Sub New(ByVal entidad As ActividadSocio)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        _entidad = entidad
    End Sub

    ''' <summary>
    ''' A DirectCast over the base field, so it throws InvalidCastException if _entidad holds a
    ''' different type.
    ''' </summary>
    Public ReadOnly Property ActividadSocio() As ActividadSocio
        Get
            Return DirectCast(_entidad, ActividadSocio)
        End Get
    End Property

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Me.TryCatched(
            Sub()
                _publicos = New Brivitia.Win.Publicos()
                _publicosSICLUB = New Brivitia.SiClub.Win.Publicos()

                Me.BindearControles(Me._entidad)

                ' A new record gets a suggested number and, only when the configured sales account
                ' id is positive, that account as the default. An existing record shows its stored
                ' accounts instead.
                If Me.StateForm = Brivitia.Win.StateForm.Nuevo Then
                    CargarProximoNumero()
                    If Brivitia.Reglas.Publicos.TieneModuloContabilidad Then

                        Dim idCuentaVentas As Long = Brivitia.Reglas.ContabilidadPublicos.ContabilidadCuentaVentas
                        If idCuentaVentas > 0 Then
                            UcCuentas1.Cuenta = New Brivitia.Reglas.ContabilidadCuentas().GetUna(idCuentaVentas)
                        End If
                    Else
                        UcCuentas1.Visible = False
                        UcCuentas2.Visible = False
                        lblCuentaSecundaria.Visible = False
                    End If
                Else
                    If Brivitia.Reglas.Publicos.TieneModuloContabilidad Then
                        Me.UcCuentas1.Cuenta = ActividadSocio.Cuenta
                        Me.UcCuentas2.Cuenta = ActividadSocio.CuentaSecundaria
                    Else
                        UcCuentas1.Visible = False
                        UcCuentas2.Visible = False
                        lblCuentaSecundaria.Visible = False
                    End If
                End If

                ' Si no permite 2da cuenta por categoria
                If Not Brivitia.Reglas.Publicos.TieneModuloContabilidad OrElse Not Brivitia.Reglas.ContabilidadPublicos.ContabilidadCuentaSecundariaCategoria Then
                    ' Runs after both branches, so the secondary picker stays hidden even with
                    ' accounting on when secondary accounts per category are disabled.
                    UcCuentas2.Visible = False
                    lblCuentaSecundaria.Visible = False
                End If
            End Sub)
    End Sub

    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
        Return New Brivitia.SiClub.Reglas.ActividadesSocios
    End Function

    Protected Overrides Function ValidarDetalle() As String
        Dim msg As String = String.Empty

        If Brivitia.Reglas.Publicos.TieneModuloContabilidad Then
            ' An IdCuenta of 0 is treated the same as no account selected.
            If UcCuentas1.Cuenta Is Nothing OrElse UcCuentas1.Cuenta.IdCuenta = 0 Then
                Me.UcCuentas1.Focus()
                Return "Debe indicar una cuenta contable para la categoría."
            End If
        End If

        ' msg is never changed, so only the accounting check above can fail validation.
        Return msg

    End Function

    Protected Overrides Sub Aceptar()

        ' Clearing the accounts when accounting or secondary accounts are off keeps values left on
        ' the entity from being passed on to MyBase.Aceptar.
        If Brivitia.Reglas.Publicos.TieneModuloContabilidad Then
            ActividadSocio.Cuenta = Me.UcCuentas1.Cuenta
            If Brivitia.Reglas.ContabilidadPublicos.ContabilidadCuentaSecundariaCategoria Then
                ActividadSocio.CuentaSecundaria = Me.UcCuentas2.Cuenta
            Else
                ActividadSocio.CuentaSecundaria = Nothing
            End If
        Else
            ActividadSocio.Cuenta = Nothing
            ActividadSocio.CuentaSecundaria = Nothing
        End If

        MyBase.Aceptar()
    End Sub

    Private Overloads Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' The form closes only when HayError is false, but the focus call below runs either way.
        If Not Me.HayError Then
            Me.Close()
        End If
        txtCategoria.Focus()
    End Sub

    Private Sub CargarProximoNumero()
        Dim reglasActividades As New Brivitia.SiClub.Reglas.ActividadesSocios
        ' Proposes the highest existing id plus one, so a maximum of 41 yields "42".
        Me.txtCategoria.Text = (reglasActividades.GetIdMaximo + 1).ToString()
    End Sub

End Class
