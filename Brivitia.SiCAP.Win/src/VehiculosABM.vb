' Lists vehicles in a grid and supplies the base maintenance form with what it needs: a detail
' form for the current state, a Vehiculos rules object, the vehicle behind the selected grid row,
' and the grid's column layout. GetDetalle relies on GetEntidad when updating, and GetEntidad
' needs a cell to be active in dgvDatos. FormatearGrilla formats columns by name, so the grid must
' already hold columns named after the Vehiculo, Visitante, Persona and TipoAcceso column enums
' and NombrePropietario.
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
    ''' <summary>
    ''' Runs the base load first, then hides the print button so this form offers no printing.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Me.tsbImprimir.Visible = False
    End Sub
#End Region

#Region "Metodos Generador - Toda esta zona se puede generar"

    ''' <summary>
    ''' Only the Actualizar state edits an existing vehicle, looked up from the selected row; every
    ''' other state gets a new, empty Vehiculo.
    ''' </summary>
    Protected Overrides Function GetDetalle(ByVal estado As StateForm) As BaseDetalle
        If estado = StateForm.Actualizar Then
            Return New VehiculosDetalle(CType(Me.GetEntidad(), Vehiculo))
        Else
            Return New VehiculosDetalle(New Vehiculo)
        End If
    End Function

    Protected Overrides Function GetReglas() As Base
        Return New Vehiculos
    End Function

    ''' <summary>
    ''' The base call's result is discarded; the vehicle is instead fetched again through
    ''' Vehiculos.GetUno, using the first cell of the active cell's row as text as the key.
    ''' </summary>
    Protected Overrides Function GetEntidad() As Entidad
        MyBase.GetEntidad()
        Dim r As New Vehiculos
        With Me.dgvDatos.ActiveCell.Row
            'Aca puede ser numerica o no, depende de lo tilde en la creacion
            Return r.GetUno(.Cells(0).Value.ToString())
        End With
    End Function

    Protected Overrides Sub FormatearGrilla()

        ' Only band 0 is formatted, and columns are looked up by the text of each enum member.
        Dim columnas As Infragistics.Win.UltraWinGrid.UltraGridColumnsCollection = Me.dgvDatos.DisplayLayout.Bands(0).Columns
        Dim ancho As Int32 = 0

        'FORMATEO DE COLUMNAS
        FormatearColumna(columnas(Vehiculo.Columnas.PatenteVehiculo.ToString), "Patente", ancho, 70)
        FormatearColumna(columnas(Vehiculo.Columnas.NombreMarcaVehiculo.ToString), "Descripcion Marca", ancho, 150)
        FormatearColumna(columnas(Vehiculo.Columnas.IdMarcaVehiculo.ToString), "ID Marca", ancho, 150, , True)
        FormatearColumna(columnas(Vehiculo.Columnas.IdModeloVehiculo.ToString), "ID Modelo", ancho, 150, , True)
        FormatearColumna(columnas(Vehiculo.Columnas.NombreModeloVehiculo.ToString), "Descripcion Modelo", ancho, 150)
        FormatearColumna(columnas(Vehiculo.Columnas.Color.ToString), "Color", ancho, 100)
        FormatearColumna(columnas(Vehiculo.Columnas.VencimientoSeguro.ToString), "Venc. Seguro", ancho, 70, HAlign.Center, , "dd/MM/yyyy")
        FormatearColumna(columnas(Vehiculo.Columnas.IdTipoAcceso.ToString), "T. Acceso", ancho, 100, , True)
        ' The sixth argument follows Publicos.ConductorVehiculoPersona for Propietario and
        ' Visitante and takes its negation for Último Conductor, so those two groups always
        ' receive opposite values.
        FormatearColumna(columnas("NombrePropietario"), "Propietario", ancho, 310, , Publicos.ConductorVehiculoPersona)
        columnas(Vehiculo.Columnas.IdCliente.ToString).Hidden = True
        'FORMATEO DE COLUMNAS DE SP DENTRO DE ESTA PARA APRECIACION
        FormatearColumna(columnas(Visitante.Columnas.NombreVisitante.ToString), "Visitante", ancho, 310, , Publicos.ConductorVehiculoPersona)
        FormatearColumna(columnas(Persona.Columnas.NombrePersona.ToString), "Último Conductor", ancho, 310, , Not Publicos.ConductorVehiculoPersona)
        ' Entry and exit dates also show hour and minute, while the other date columns show the
        ' day only.
        FormatearColumna(columnas(Vehiculo.Columnas.FechaUltimoIngreso.ToString), "Ult. Ingreso", ancho, 100, HAlign.Center, , "dd/MM/yyyy HH:mm")
        FormatearColumna(columnas(Vehiculo.Columnas.FechaUltimoEgreso.ToString), "Ult. Egreso", ancho, 100, HAlign.Center, , "dd/MM/yyyy HH:mm")
        FormatearColumna(columnas(Vehiculo.Columnas.EstaAdentro.ToString), "Está Adentro", ancho, 80, HAlign.Center)
        FormatearColumna(columnas(Vehiculo.Columnas.RUTA.ToString), "RUTA", ancho, 70, HAlign.Center, , "dd/MM/yyyy")
        FormatearColumna(columnas(Vehiculo.Columnas.VTV.ToString), "VTV", ancho, 70, HAlign.Center, , "dd/MM/yyyy")
        FormatearColumna(columnas(TipoAcceso.Columnas.NombreTipoAcceso.ToString), "Tipo Acceso", ancho, 140)
        FormatearColumna(columnas(Vehiculo.Columnas.Activo.ToString), "Activo", ancho, 70)

        'FILTRO EN LINEA
        AgregarFiltroEnLinea(Me.dgvDatos, New String() {Vehiculo.Columnas.PatenteVehiculo.ToString, Vehiculo.Columnas.NombreMarcaVehiculo.ToString, Vehiculo.Columnas.NombreModeloVehiculo.ToString, Vehiculo.Columnas.Color.ToString, "NombrePropietario", Visitante.Columnas.NombreVisitante.ToString, Persona.Columnas.NombrePersona.ToString})

    End Sub
#End Region

End Class
End Namespace
