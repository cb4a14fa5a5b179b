Imports Brivitia.Dominios.Entidades

Namespace Brivitia.Dominios.Win
    ''' <summary>
    ''' Edit form for one gestión of an account (opened from the account's file to add or change it).
    ''' </summary>
    Public Class GestionesCuentasDetalles

        Public Sub New(ByVal entidad As GestionCuenta)
            MyBase.New()
            Me.InitializeComponent()
            Me._entidad = entidad
            Me.CierraAutomaticamente = True
        End Sub

        Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
            MyBase.OnLoad(e)
            Dim p As New Publicos
            ' The combo is filled before BindearControles runs, so the entity's notification type
            ' can match a loaded item.
            p.CargaComboTipoNotificacion(Me.cmbTipoNotificacion, "D")
            ' Only a new gestión gets today's date as its completion date, set before binding so
            ' the bound control shows it; an edited gestión keeps its stored date.
            If Me.StateForm = StateForm.Insertar Then CType(Me._entidad, GestionCuenta).FechaRealizado = Date.Now
            Me.BindearControles(Me._entidad)
        End Sub

        Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
            Return New Brivitia.Dominios.Reglas.GestionesCuentas()
        End Function

        Protected Overrides Sub Aceptar()
            ' The modification time is stamped on every accept, insert or update, before the base
            ' acceptance runs with the entity.
            CType(Me._entidad, GestionCuenta).FechaUltimaModificacion = Date.Now
            MyBase.Aceptar()
        End Sub

    End Class
End Namespace
