''' <summary>
''' hereda de TableroPartidasGral2 y solo deja la primer grilla de datos  (para un tablero donde solo entra una grilla).
''' </summary>
Public Class TableroPartidasGral1
    Inherits TableroPartidasGral2

#Region "Enventos"

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)

        ' Cleared before MyBase.OnLoad so the second grid is not loaded; the base OnLoad has
        ' already removed the third grid's column.
        _cargarGrilla2 = False
        MyBase.OnLoad(e)

        Me.TableLayoutPanel1.Controls.Remove(Panel2)
        Me.TableLayoutPanel1.Controls.Remove(dgvInfo2)

        TableLayoutPanel1.ColumnStyles.RemoveAt(TableLayoutPanel1.ColumnStyles.Count - 1)
        TableLayoutPanel1.ColumnCount -= 1

    End Sub

#End Region

End Class
