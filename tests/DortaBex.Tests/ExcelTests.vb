Imports DortaBex

''' <summary>Each Exportar writes its grid into the Excel stand-in, whose window shows the cells.</summary>
Public Class ExcelTests

    ''' <summary>The Excel window opened last: titles in rows 1 to 3, headers in row 5, the grid from row 6.</summary>
    Private Shared Sub VerHoja(grilla As DataGridView, titulo As String, Optional formato As String = Nothing)
        ' The sheet window is the last visible form whose type is exactly Form, so the program's
        ' own screens, which are subclasses, are skipped.
        Dim ventana = Application.OpenForms.Cast(Of Form)().Last(Function(f) f.GetType() Is GetType(Form) AndAlso f.Visible)
        Dim hoja = ventana.Controls.OfType(Of DataGridView)().Single()
        ' Rows and columns are 1-based, as Excel numbers them, and mapped to the grid's 0-based
        ' indices.
        Dim celda = Function(fila As Integer, col As Integer) Convert.ToString(hoja.Rows(fila - 1).Cells(col - 1).Value)
        Assert.Equal(titulo, celda(1, 1))
        Dim columnas = grilla.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).ToList()
        ' Only visible columns are exported, and their header texts sit in row 5, columns 1 to n.
        Assert.Equal(columnas.Select(Function(c) c.HeaderText), Enumerable.Range(1, columnas.Count).Select(Function(c) celda(5, c)))
        ' Three title rows, the header row and each data row have a value, and row 4 is empty. So
        ' rows with values = grid rows + 4, written here as grid rows + 5 = that count + 1.
        Assert.Equal(grilla.Rows.Count + 5, hoja.Rows.Cast(Of DataGridViewRow)().Count(Function(r) r.Cells.Cast(Of DataGridViewCell)().Any(Function(c) c.Value IsNot Nothing)) + 1)
        For i = 0 To grilla.Rows.Count - 1
            For c = 0 To columnas.Count - 1
                Dim valor = grilla.Rows(i).Cells(columnas(c).Index).Value
                ' With a format, the grid value is formatted under the current culture. For
                ' example, 1234.5 under es-ES with "#,0.00" gives "1.234,50".
                Assert.Equal(If(formato Is Nothing, Convert.ToString(valor), Format(valor, formato)), celda(6 + i, c + 1))
            Next
        Next
        ' Closed so that the next call finds its own sheet window as the last one.
        ventana.Close()
    End Sub

    <Fact>
    Public Sub ExportarComprobantesPorRango()
        Ingresar()
        Comprobante("47000001", "48000001", "SALAS EVA", {"401", "MATRICULA", 1, 200})
        Ejecutar(Sub()
                     Dim emitidos = Formas.DocumentosEmitidos
                     emitidos.Show()
                     ' Index 0, the same estado as in the query tests, so the grid has rows to
                     ' export.
                     emitidos.CmbEstado.SelectedIndex = 0
                     emitidos.btnmostrar.PerformClick()
                     emitidos.BtnExportar.PerformClick()
                     VerHoja(emitidos.grddetalle, "IE. INSTITUCION EDUCATIVA MODELO")
                     emitidos.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub ExportarReportePorConceptos()
        Ingresar()
        Comprobante("47000002", "48000002", "PAZ OLGA", {"402", "EXAMEN", 1, 30})
        Ejecutar(Sub()
                     Dim reporte = Formas.reportedeconceptos
                     reporte.Show()
                     reporte.btnmostrar.PerformClick()
                     reporte.BtnExportar.PerformClick()
                     VerHoja(reporte.grddetalle, "COLEGIO EJEMPLO")
                     reporte.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub ExportarReporteMensual()
        Ingresar()
        Comprobante("47000003", "48000003", "RIOS ANA", {"403", "PENSION", 1, 100})
        Ejecutar(Sub()
                     Dim reporte = Formas.ReporteMensualIngresos
                     reporte.Show()
                     ' The year is chosen before the click, so the report is filled when it is
                     ' exported.
                     reporte.CBanios.SelectedItem = Date.Today.Year.ToString()
                     reporte.Button1.PerformClick()
                     ' On a machine with decimal commas the amounts show as that machine writes them.
                     ' Mono keeps Application.CurrentCulture apart from the thread's, so both are set.
                     Dim cultura = Threading.Thread.CurrentThread.CurrentCulture
                     Dim culturaAplicacion = Application.CurrentCulture
                     Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
                     Application.CurrentCulture = Threading.Thread.CurrentThread.CurrentCulture
                     Try
                         reporte.Button5.PerformClick()
                         VerHoja(reporte.DataGridView1, "INSTITUCION EDUCATIVA MODELO", "#,0.00")
                     Finally
                         Threading.Thread.CurrentThread.CurrentCulture = cultura
                         Application.CurrentCulture = culturaAplicacion
                     End Try
                     reporte.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub ExportarEgresos()
        Ingresar()
        ApiClient.PostSync("egresos.insertar", New Dictionary(Of String, String) From {
            {"tipodedocumento", "FACTURA"}, {"numdocumento", "F001-9"}, {"entidadproveedora", "LIBRERIA SOL"}, {"monto_egreso", "45.90"},
            {"comentario", "UTILES"}, {"fecha_operacion", "2026-03-10"}, {"fecha_registro", ""}, {"usuario_reg", ""}})
        Ejecutar(Sub()
                     Dim egresos = Formas.Egresos
                     egresos.Show()
                     egresos.BtnExportar.PerformClick()
                     VerHoja(egresos.DgvEgresos, "IE. COLEGIO EJEMPLO")
                     egresos.Close()
                 End Sub)
    End Sub
End Class
