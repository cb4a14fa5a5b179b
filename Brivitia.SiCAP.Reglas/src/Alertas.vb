' Extends the base alert loading. After the inherited alerts, two permission checks for the user
' and branch each may add one Gestion-group alert to oLis. An alert is added only when its query
' returns at least one row.
Imports Brivitia.SiCAP.Entidades

''' <summary>
''' Adds this site's alerts to the ones loaded by Brivitia.Reglas.Alertas.
''' </summary>
Public Class Alertas
    Inherits Brivitia.Reglas.Alertas

#Region "Constructores"

    Public Sub New()
        MyBase.New()
    End Sub

#End Region

#Region "Metodos Generador"

    Protected Overrides Sub CargaAlertas(ByVal idUsuario As String, ByVal idSucursal As Integer, ByVal oLis As List(Of Brivitia.Entidades.Alerta))
        MyBase.CargaAlertas(idUsuario, idSucursal, oLis)
        Dim [oR] As New Brivitia.Reglas.Usuarios
        ' The filter is " >= " followed by the configured threshold. With a threshold of 5000 and
        ' 3 rows, the message reads "3 Propietarios con Saldo de CtaCte  >= 5000".
        If [oR].TienePermisos(idUsuario, idSucursal, "SaldosCtaCteClientes") = True Then
            Dim operador As String = " >= "
            Dim otra = operador & Publicos.AlertaPropietariosSaldoCtaCte.ToString
            Dim cantidad As Integer = (New CtasCtesPropietarios(da)).GetSaldosCtaCte(idSucursal,
                                                                                           Nothing, String.Empty, 0, otra).Rows.Count
            If cantidad > 0 Then
                Dim a As New Brivitia.Entidades.Alerta
                a.MensajeDeAlerta = cantidad.ToString & " Propietarios" & " con Saldo de CtaCte " & otra
                a.TituloConsultaGenerica = cantidad.ToString & " Propietarios" & " con Saldo de CtaCte " & otra
                a.Key = Brivitia.Entidades.Alerta.Tipos.Propietarios_con_Saldo_en_CtaCte
                a.Grupo = Brivitia.Entidades.Alerta.Grupos.Gestion
                oLis.Add(a)
            End If
        End If
        If [oR].TienePermisos(idUsuario, idSucursal, "AsociacionTarjetaTemporales") = True Then
            ' PersonasTarjetas is built without da, and only the row count of expired cards is
            ' used.
            Dim cantidad As Integer = (New PersonasTarjetas).GetAll_TarjetaVencidas().Rows.Count
            If cantidad > 0 Then
                Dim a As New Brivitia.Entidades.Alerta
                a.MensajeDeAlerta = cantidad.ToString & " Tarjetas Vencidas."
                a.TituloConsultaGenerica = cantidad.ToString & " Tarjetas Vencidas."
                a.Key = Brivitia.Entidades.Alerta.Tipos.Asociacion_Tarjetas_Temporales
                a.Grupo = Brivitia.Entidades.Alerta.Grupos.Gestion
                oLis.Add(a)
            End If
        End If
    End Sub

#End Region

End Class
