' Both constructors build the form's components; the overload taking an Entidades.IngresoEgreso
' also keeps that record in _entidad afterwards.
Imports System.Drawing.Image
Imports Brivitia.SiCAP.Reglas

Namespace Brivitia.SiCAP.Win
Partial Public Class ControlAccesosPersonasDetalle
    Inherits Brivitia.SiCAP.Win.BaseDetalle

    Public WithEvents tsbGrabarEntrada As System.Windows.Forms.ToolStripButton

    ''' <summary>
    ''' Starts True, so the form counts as loading from construction onward.
    ''' </summary>
    Dim _estaCargando As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal entidad As Entidades.IngresoEgreso)
        InitializeComponent()
        Me._entidad = entidad
    End Sub

End Class
End Namespace
