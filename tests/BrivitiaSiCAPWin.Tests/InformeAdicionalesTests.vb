''' <summary>
''' The extra charges report (as the menu opens it): for a period and a lot, each extra charge billed with the lot's
''' expense is listed with its owner, and the total adds up their amounts.
''' </summary>
<Collection("sicap_win")>
Public Class InformeAdicionalesTests

    <Fact>
    Public Sub LosAdicionalesDelLoteSeListanConSuTotal()
        ' Two active extras worth 250 and 900.5, neither paid in installments.
        SqlPrueba.Ejecutar("INSERT INTO AdicionalesLiquidacion (IdAdicional, NombreAdicional, Monto, Activo, ImprimeVoucher, ModificaImporte, CantidadCuotas, CantidadMeses, CuotaActual)" &
                              " VALUES (46, 'Pileta', 250, 1, 0, 0, 0, 0, 0), (47, 'Cochera', 900.5, 1, 0, 0, 0, 0, 0)")
        ' Expense 9046 bills lot 76 for period 201901 and carries the owner name the report must
        ' list.
        SqlPrueba.Ejecutar("INSERT INTO Expensas (IdExpensa, PeriodoLiquidacion, IdInmueble, ExpensasInmueble, idCliente, NombreCliente) VALUES (9046, 201901, 76, 1000, 7, 'Perez Dueño')")
        ' Both extras are billed on expense 9046, so the lot's list has two rows and the total is
        ' 250 + 900.5 = 1150.5.
        SqlPrueba.Ejecutar("INSERT INTO ExpensasAdicionales (IdExpensa, IdAdicional, ImporteAdicional, CantidadCuotas, CuotaActual) VALUES (9046, 46, 250, 0, 0)")
        SqlPrueba.Ejecutar("INSERT INTO ExpensasAdicionales (IdExpensa, IdAdicional, ImporteAdicional, CantidadCuotas, CuotaActual) VALUES (9046, 47, 900.5, 0, 0)")
        Using d As New Dialogos()
            Dim f = PantallaMenu.Abrir(Of Form)("InfExpensasAdicionales")
            ' Both ends of the range fall on 1 January 2019, the month of period 201901.
            Ctl(Of DateTimePicker)(f, "dtpDesde").Value = New Date(2019, 1, 1)
            Ctl(Of DateTimePicker)(f, "dtpHasta").Value = New Date(2019, 1, 1)
            ' The box is checked so the lot number typed below narrows the list to lot 76, the lot
            ' of the expense.
            Ctl(Of CheckBox)(f, "chbIdInmueble").Checked = True
            Ctl(Of Control)(f, "txtIdInmueble").Text = "76"
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            Application.DoEvents()
            Dim tabla = CType(Ctl(Of Infragistics.Win.UltraWinGrid.UltraGrid)(f, "ugDetalle").DataSource, DataTable)
            Dim total = Ctl(Of Control)(f, "txtTotal").Text
            f.Close()
            Assert.True(tabla IsNot Nothing AndAlso tabla.Rows.Count = 2, String.Join(" | ", d.Mensajes))
            ' Rows are picked by IdAdicional rather than by position, so row order does not
            ' matter.
            Assert.Equal("Perez Dueño", tabla.Select("IdAdicional = 46").Single()("NombreCliente").ToString())
            Assert.Equal("Pileta", tabla.Select("IdAdicional = 46").Single()("NombreAdicional").ToString())
            ' The expected text uses the same pattern and the current culture as the total box, so
            ' 1150.5 reads as 1,150.50 or its local form.
            Assert.Equal(1150.5D.ToString("#,##0.00"), total)
        End Using
    End Sub

End Class
