Imports DortaBex

''' <summary>
''' Checks the detailed concepts report against the API's own lines for today, both empty and after
''' three known lines are added.
''' </summary>
Public Class ReporteDetalladoTests

    <Fact>
    Public Sub ListaCadaLineaDelRangoYSuSuma()
        Ingresar()
        Ejecutar(Sub()
                     Dim reporte = Formas.ReporteDetallado
                     reporte.Show()
                     reporte.dtfecini.Value = New Date(2001, 1, 1)
                     reporte.dtfecfin.Value = New Date(2001, 1, 2)
                     reporte.btnmostrar.PerformClick()
                     ' Nothing was issued on those days, so the grid is empty and the total box
                     ' stays "".
                     Assert.Equal(0, reporte.grddetalle.Rows.Count)
                     Assert.Equal("", reporte.txttotal.Text)

                     ' Everything issued today, as the API itself sums it.
                     Dim hoy = Date.Today.ToString("yyyy-MM-dd")
                     ' Today's lines are read before adding any, so other tests' receipts count
                     ' only as a baseline.
                     Dim lineas = ApiClient.ToList(ApiClient.GetSync("reportes.conceptos_detallado", New Dictionary(Of String, String) From {{"fecha_ini", hoy}, {"fecha_fin", hoy}}))
                     Comprobante("45000001", "46000001", "DIAZ ANA", {"301", "UNIFORME", 1, 80}, {"302", "BUZO", 1, 60.5})
                     Comprobante("45000002", "46000002", "CRUZ LUZ", {"301", "UNIFORME", 2, 80})
                     reporte.dtfecini.Value = Date.Today
                     reporte.dtfecfin.Value = Date.Today
                     reporte.btnmostrar.PerformClick()
                     Assert.Equal(lineas.Count + 3, reporte.grddetalle.Rows.Count)
                     Assert.Equal((lineas.Count + 3).ToString(), reporte.lblnum.Text)
                     ' The added lines come to 80 + 60.5 + 2 × 80 = 300.5.
                     Dim total = lineas.Sum(Function(l) CDec(l("subtotal"))) + 300.5D
                     ' The total uses thousands separators and two decimals, so 1234.5 reads
                     ' "1,234.50".
                     Assert.Equal(total.ToString("#,##0.00"), reporte.txttotal.Text)
                     Assert.Equal("SUBTOTAL", reporte.grddetalle.Columns(10).HeaderText)

                     ' Scrolled right to the amounts, a range with nothing empties the grid, which still paints.
                     DesplazarALaDerecha(reporte.grddetalle)
                     reporte.dtfecini.Value = New Date(2001, 1, 1)
                     reporte.dtfecfin.Value = New Date(2001, 1, 2)
                     reporte.btnmostrar.PerformClick()
                     Pintar(reporte.grddetalle)
                     Assert.Equal("0", reporte.lblnum.Text)
                     Assert.Equal("", reporte.txttotal.Text)
                     reporte.dtfecini.Value = Date.Today
                     reporte.dtfecfin.Value = Date.Today
                     reporte.btnmostrar.PerformClick()
                     Pintar(reporte.grddetalle)
                     Assert.Equal(lineas.Count + 3, reporte.grddetalle.Rows.Count)
                     reporte.Close()
                 End Sub)
    End Sub
End Class
