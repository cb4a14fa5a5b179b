Option Explicit On
Option Strict On

Imports Brivitia.Win.Ayuda
Imports Brivitia.Win.Ayudante.Grilla
Imports Brivitia.Win.Controles.Grilla

Imports Brivitia.SiCAP.Win
Imports Brivitia.SiCAP.Reglas
Imports Brivitia.SiCAP.Entidades

Imports Infragistics.Win.UltraWinGrid

Namespace Brivitia.SiCAP.Win
Public Class VehiculosABM
    Inherits BaseABM2

#Region "Inicio"
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        ' Set after MyBase.OnLoad so it applies on top of the base load.
        Me.tsbImprimir.Visible = False
    End Sub
#End Region

#Region "Metodos Generador - Toda esta zona se puede generar"

    Protected Overrides Function GetDetalle(ByVal estado As StateForm) As BaseDetalle
        ' Only Actualizar loads the selected grid row; every other state edits a new, empty
        ' Vehiculo.
        If estado = StateForm.Actualizar Then
            Return New VehiculosDetalle(CType(Me.GetEntidad(), Vehiculo))
        Else
            Return New VehiculosDetalle(New Vehiculo)
        End If
    End Function

    Protected Overrides Function GetReglas() As Base
        Return New Vehiculos
    End Function

    Protected Overrides Function GetEntidad() As Entidad
        MyBase.GetEntidad()
        Dim r As New Vehiculos
        ' Needs an active cell; the record key is read from the first column of that row, whatever
        ' its type, as text.
        With Me.dgvDatos.ActiveCell.Row
            'Aca puede ser numerica o no, depende de lo tilde en la creacion
            Return r.GetUno(.Cells(0).Value.ToString())
        End With
    End Function

    Protected Overrides Sub FormatearGrilla()

        ' Columns are looked up by the enum member names, so renaming a member of
        ' Vehiculo.Columnas, Visitante.Columnas, Persona.Columnas or TipoAcceso.Columnas breaks
        ' these lookups; "NombrePropietario" is a plain string key and must match by hand.
        Dim columnas As Infragistics.Win.UltraWinGrid.UltraGridColumnsCollection = Me.dgvDatos.DisplayLayout.Bands(0).Columns
        Dim ancho As Int32 = 0

        'FORMATEO DE COLUMNAS
        FormatearColumna(columnas(Vehiculo.Columnas.Patente.ToString), "Patente", ancho, 70)
        FormatearColumna(columnas(Vehiculo.Columnas.DescripcionMarca.ToString), "Descripcion Marca", ancho, 150)
        FormatearColumna(columnas(Vehiculo.Columnas.IdMarca.ToString), "ID Marca", ancho, 150, , True)
        FormatearColumna(columnas(Vehiculo.Columnas.IdModelo.ToString), "ID Modelo", ancho, 150, , True)
        FormatearColumna(columnas(Vehiculo.Columnas.DescripcionModelo.ToString), "Descripcion Modelo", ancho, 150)
        FormatearColumna(columnas(Vehiculo.Columnas.Color.ToString), "Color", ancho, 100)
        FormatearColumna(columnas(Vehiculo.Columnas.VencimientoSeguro.ToString), "Venc. Seguro", ancho, 70, HAlign.Center, , "dd/MM/yyyy")
        FormatearColumna(columnas(Vehiculo.Columnas.IDTipoAcceso.ToString), "T. Acceso", ancho, 100, , True)
        columnas(Vehiculo.Columnas.Dominio.ToString).Hidden = True
        ' The sixth argument is the one passed True for the ID columns, and here it follows
        ' Publicos.ConductorVehiculoPersona, so Propietario and Visitante always get the opposite
        ' value from Último Conductor.
        FormatearColumna(columnas("NombrePropietario"), "Propietario", ancho, 310, , Publicos.ConductorVehiculoPersona)
        columnas(Vehiculo.Columnas.ID_Propietario.ToString).Hidden = True
        columnas(Vehiculo.Columnas.ID_TipoPropietario.ToString).Hidden = True
        'FORMATEO DE COLUMNAS DE SP DENTRO DE ESTA PARA APRECIACION
        FormatearColumna(columnas(Visitante.Columnas.Documento.ToString), "Visitante", ancho, 310, , Publicos.ConductorVehiculoPersona)
        columnas(Vehiculo.Columnas.LegajoEmpleadoCond.ToString).Hidden = True
        columnas(Vehiculo.Columnas.CodEmpresaCond.ToString).Hidden = True
        FormatearColumna(columnas(Persona.Columnas.Nombre_Apellido.ToString), "Último Conductor", ancho, 310, , Not Publicos.ConductorVehiculoPersona)
        ' Day first with a 24-hour clock, unlike the date-only columns.
        FormatearColumna(columnas(Vehiculo.Columnas.UltimoIngreso.ToString), "Ult. Ingreso", ancho, 100, HAlign.Center, , "dd/MM/yyyy HH:mm")
        FormatearColumna(columnas(Vehiculo.Columnas.UltimoEgreso.ToString), "Ult. Egreso", ancho, 100, HAlign.Center, , "dd/MM/yyyy HH:mm")
        FormatearColumna(columnas(Vehiculo.Columnas.Adentro.ToString), "Está Adentro", ancho, 80, HAlign.Center)
        FormatearColumna(columnas(Vehiculo.Columnas.Ruta.ToString), "RUTA", ancho, 70, HAlign.Center, , "dd/MM/yyyy")
        FormatearColumna(columnas(Vehiculo.Columnas.VTV.ToString), "VTV", ancho, 70, HAlign.Center, , "dd/MM/yyyy")
        FormatearColumna(columnas(TipoAcceso.Columnas.Nombre.ToString), "Tipo Acceso", ancho, 140)
        FormatearColumna(columnas(Vehiculo.Columnas.Activo.ToString), "Activo", ancho, 70)

        'FILTRO EN LINEA
        AgregarFiltroEnLinea(Me.dgvDatos, New String() {Vehiculo.Columnas.Patente.ToString, Vehiculo.Columnas.DescripcionMarca.ToString, Vehiculo.Columnas.DescripcionModelo.ToString, Vehiculo.Columnas.Color.ToString, "NombrePropietario", Visitante.Columnas.Documento.ToString, Persona.Columnas.Nombre_Apellido.ToString})

    End Sub
#End Region

End Class
End Namespace
