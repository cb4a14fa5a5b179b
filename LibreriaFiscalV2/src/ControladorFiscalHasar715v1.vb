''' <summary>
''' Hasar 715, first firmware version (model HASAR_715_VER1): the Hasar serial protocol as it is.
''' </summary>
Public Class ControladorFiscalHasar715v1
    Inherits ControladorFiscalHasar

    Public Sub New(ByVal Modelo As ModelosFiscales)
        MyBase.New(Modelo)
    End Sub
End Class
