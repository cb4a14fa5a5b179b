''' <summary>Every screen of the menu rows opens as its entry creates it, without an error on load.</summary>
<Collection("dominios_win")>
Public Class MenuTests

    ''' <summary>
    ''' Opens each screen listed for this assembly, collecting every message and exception per
    ''' screen, then checks there are 30 screens and none failed.
    ''' </summary>
    <Fact>
    Public Sub CadaPantallaDelMenuAbreSinErrores()
        Dim pantallas = BaseDominiosWin.Consultar("SELECT Pantalla FROM Funciones WHERE Archivo = 'Brivitia.Dominios.Win' ORDER BY Posicion").Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString()).ToList()
        Dim fallas As New List(Of String)
        For Each p In pantallas
            Using dialogos As New Dialogos()
                Try
                    Using f = PantallaMenu.Abrir(Of Form)(p)
                        Application.DoEvents()
                    End Using
                    If dialogos.Mensajes.Count > 0 Then fallas.Add(p & ": " & String.Join(" | ", dialogos.Mensajes))
                Catch ex As Exception
                    ' Uses the inner exception's message when there is one, otherwise the
                    ' exception's own.
                    fallas.Add(p & ": " & If(ex.InnerException, ex).Message)
                End Try
            End Using
        Next
        ' The count is asserted before the failures, so a change in the menu rows fails first.
        Assert.Equal(30, pantallas.Count)
        Assert.Empty(fallas)
    End Sub

End Class
