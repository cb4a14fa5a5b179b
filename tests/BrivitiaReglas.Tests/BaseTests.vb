''' <summary>
''' Checks that EjecutaConTransaccion undoes what its action wrote when the action throws. A nested
''' rule saves a parameter and then raises an error. The test expects the exception to reach the
''' caller, and the parameter to read back as its default because nothing stayed saved.
''' </summary>
<Collection("Base")>
Public Class BaseTests

    Public Sub New(ByVal bd As BaseDeDatos)
    End Sub

    ''' <summary>Una regla que graba un parámetro y después falla, dentro de una transacción.</summary>
    Private Class ReglaQueFalla
        Inherits Base

        Public Sub New()
            da = New Brivitia.Datos.DataAccess
        End Sub

        Public Sub GrabarYFallar()
            EjecutaConTransaccion(
                Sub()
                    Call New Brivitia.SqlServer.Parametros(da).Parametros_I(1, "GRABADOANTESDEFALLAR", "1", Nothing, Nothing)
                    Throw New InvalidOperationException("falla")
                End Sub)
        End Sub
    End Class

    <Fact>
    Public Sub LaTransaccionSeDeshaceCuandoLaAccionFalla()
        Assert.Throws(Of InvalidOperationException)(Sub() Call New ReglaQueFalla().GrabarYFallar())
        Assert.Equal("no", New Parametros().GetValorPD("GrabadoAntesDeFallar", "no"))
    End Sub

End Class
