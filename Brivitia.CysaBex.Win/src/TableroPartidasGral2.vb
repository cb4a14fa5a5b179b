''' <summary>
''' hereda de TableroPartidasGral3 y solo deja las primeras dos grillas de datos (para un tablero donde solo entran 2 grillas).
''' </summary>
Public Class TableroPartidasGral2
    Inherits TableroPartidasGral3

#Region "Enventos"

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)

        ' Cleared before MyBase.OnLoad so the third grid is not loaded; setting it after the base
        ' call would be too late.
        _cargarGrilla3 = False
        MyBase.OnLoad(e)

        Me.TableLayoutPanel1.Controls.Remove(Panel3)
        Me.TableLayoutPanel1.Controls.Remove(dgvInfo3)

        TableLayoutPanel1.ColumnStyles.RemoveAt(TableLayoutPanel1.ColumnStyles.Count - 1)
        TableLayoutPanel1.ColumnCount -= 1

    End Sub

#End Region

End Class
