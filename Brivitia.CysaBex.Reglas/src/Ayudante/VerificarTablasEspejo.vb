' Extends the base mirror-table check with this application's table pairs. The override first runs
' the base checks, then calls one Verifica_ method per pair. Each of those methods hands the base
' helper's result for its pair, together with the shared StringBuilder, to ControlaErrores. Every
' pair check is Overridable, so a subclass can drop or change one pair without touching the
' others.
Imports Brivitia.Reglas

Namespace Ayudante
    Public Class VerificarTablasEspejo
        Inherits Brivitia.Reglas.Ayudante.VerificarTablasEspejo

        ''' <summary>
        ''' The base checks run before the nine pairs below, which then run in the order listed.
        ''' </summary>
        Protected Overrides Sub VerificaTablasEspejo(result As System.Text.StringBuilder)
            MyBase.VerificaTablasEspejo(result)

            Verifica_Clientes_LiquidacionesClientes(result)
            Verifica_Acciones_LiquidacionesAcciones(result)
            Verifica_AccionesClientes_LiquidacionesAccionesClientes(result)
            Verifica_EmbarcacionesClientes_LiquidacionesEmbarcacionesClientes(result)
            Verifica_Categorias_LiquidacionesCategorias(result)
            Verifica_CategoriasAcciones_LiquidacionesCategoriasAcciones(result)
            Verifica_CategoriasEmbarcaciones_LiquidacionesCategoriasEmbarcaciones(result)
            Verifica_Embarcaciones_LiquidacionesEmbarcaciones(result)
            Verifica_Embarcaciones_AuditoriaEmbarcaciones(result)
        End Sub

        ''' <summary>
        ''' Empty override, so the base version of this pair check never runs through this method.
        ''' </summary>
        Protected Overrides Sub Verifica_Clientes_Prospectos(result As System.Text.StringBuilder)
            'La tabla puede estar vacia
        End Sub

        ''' <summary>
        ''' Table names reach the base helper as plain strings, so a renamed table must also be
        ''' changed here.
        ''' </summary>
        Protected Overridable Sub Verifica_Clientes_LiquidacionesClientes(result As System.Text.StringBuilder)
            ControlaErrores(VerificaTablasEspejo("Clientes", "LiquidacionesClientes"), result)
        End Sub

        Protected Overridable Sub Verifica_Acciones_LiquidacionesAcciones(result As System.Text.StringBuilder)
            ControlaErrores(VerificaTablasEspejo("Acciones", "LiquidacionesAcciones"), result)
        End Sub

        Protected Overridable Sub Verifica_AccionesClientes_LiquidacionesAccionesClientes(result As System.Text.StringBuilder)
            ControlaErrores(VerificaTablasEspejo("AccionesClientes", "LiquidacionesAccionesClientes"), result)
        End Sub

        Protected Overridable Sub Verifica_EmbarcacionesClientes_LiquidacionesEmbarcacionesClientes(result As System.Text.StringBuilder)
            ControlaErrores(VerificaTablasEspejo("EmbarcacionesClientes", "LiquidacionesEmbarcacionesClientes"), result)
        End Sub

        Protected Overridable Sub Verifica_Categorias_LiquidacionesCategorias(result As System.Text.StringBuilder)
            ControlaErrores(VerificaTablasEspejo("Categorias", "LiquidacionesCategorias"), result)
        End Sub

        Protected Overridable Sub Verifica_CategoriasAcciones_LiquidacionesCategoriasAcciones(result As System.Text.StringBuilder)
            ControlaErrores(VerificaTablasEspejo("CategoriasAcciones", "LiquidacionesCategoriasAcciones"), result)
        End Sub

        Protected Overridable Sub Verifica_CategoriasEmbarcaciones_LiquidacionesCategoriasEmbarcaciones(result As System.Text.StringBuilder)
            ControlaErrores(VerificaTablasEspejo("CategoriasEmbarcaciones", "LiquidacionesCategoriasEmbarcaciones"), result)
        End Sub

        Protected Overridable Sub Verifica_Embarcaciones_LiquidacionesEmbarcaciones(result As System.Text.StringBuilder)
            ControlaErrores(VerificaTablasEspejo("Embarcaciones", "LiquidacionesEmbarcaciones"), result)
        End Sub

        ''' <summary>
        ''' Embarcaciones is also compared with LiquidacionesEmbarcaciones above; this second pair
        ''' checks it against AuditoriaEmbarcaciones.
        ''' </summary>
        Protected Overridable Sub Verifica_Embarcaciones_AuditoriaEmbarcaciones(result As System.Text.StringBuilder)
            ControlaErrores(VerificaTablasEspejo("Embarcaciones", "AuditoriaEmbarcaciones"), result)
        End Sub

    End Class
End Namespace
