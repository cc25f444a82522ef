' Lists receipts issued or voided within a date range, fetched from a remote API, and exports them
' to Excel. The user picks a state in CmbEstado, which writes a one-letter code into TxtEstado.
' btnmostrar sends both dates and that code to one endpoint for the rows and, when rows come back,
' to a second endpoint for the grand total, then formats the grids and enables BtnExportar. There
' are two export paths: BtnExportarX copies the grid as a plain table through GridAExcel with a
' progress bar, and BtnExportar builds a titled, bordered report through ExportarDatosExcel. On
' success both leave Excel open and visible for the user.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel


Public Class DocumentosEmitidos

    Dim dv As DataView = New DataView()
    ''' <summary>
    ''' Shared, so it works on any grid passed in. It checks only that columns exist, then indexes
    ''' columns 0 through 4, so it needs at least five columns in the report's order: number, date,
    ''' DNI, name, total. Widths are fractions of the grid width: an 800-pixel grid gives 80, 96,
    ''' 96, 400 and 96, leaving 4% unused.
    ''' </summary>
    Public Shared Sub FormatearGrid(grddetalle As DataGridView)
        If grddetalle.Columns.Count = 0 Then Return
        grddetalle.Columns(0).ReadOnly = True
        grddetalle.Columns(1).ReadOnly = True
        grddetalle.Columns(2).ReadOnly = True
        grddetalle.Columns(3).ReadOnly = True
        grddetalle.Columns(4).ReadOnly = True
        grddetalle.Columns(0).HeaderText = "N° RC"
        grddetalle.Columns(1).HeaderText = "FECHA"
        grddetalle.Columns(2).HeaderText = "DNI"
        grddetalle.Columns(3).HeaderText = "APELLIDOS Y NOMBRES"
        grddetalle.Columns(4).HeaderText = "TOTAL"
        grddetalle.Columns(0).Width = grddetalle.Width * 0.1
        grddetalle.Columns(1).Width = grddetalle.Width * 0.12
        grddetalle.Columns(2).Width = grddetalle.Width * 0.12
        grddetalle.Columns(3).Width = grddetalle.Width * 0.5
        grddetalle.Columns(4).Width = grddetalle.Width * 0.12
        ' These formats change only how values are shown; the bound values stay as the data table
        ' holds them.
        grddetalle.Columns(1).DefaultCellStyle.Format = "dd-MM-yyyy"
        grddetalle.Columns(4).DefaultCellStyle.Format = "##,##0.00"
        grddetalle.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
        grddetalle.AllowUserToAddRows = False
    End Sub
    ''' <summary>
    ''' Styles only the first column of the second grid, grddetalle1, as a right-aligned total.
    ''' </summary>
    Public Sub FormatearGrid1()
        If grddetalle1.Columns.Count = 0 Then Return
        grddetalle1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
        grddetalle1.Columns(0).ReadOnly = True
        grddetalle1.Columns(0).HeaderText = "TOTAL"
        grddetalle1.Columns(0).Width = grddetalle1.Width * 0.55
        grddetalle1.Columns(0).DefaultCellStyle.Format = "##,##0.00"
        grddetalle1.AllowUserToAddRows = False
    End Sub


    ''' <summary>
    ''' Puts the form in its idle state: no data shown, progress bar hidden, and the formatted
    ''' export disabled until a query returns rows.
    ''' </summary>
    Private Sub DocumentosEmitidos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GroupBox1.Enabled = True
        GroupBox2.Enabled = True
        lblnum.Visible = False

        Me.CmbEstado.Text = ""
        grddetalle.DataSource = Nothing
        ProgressBar1.Visible = False
        ProgressBar1.Value = 0
        BtnExportar.Enabled = False
    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles BtnExportarX.Click
        GridAExcel(Me.grddetalle)
    End Sub

    ''' <summary>
    ''' Maps the visible state name to the one-letter code sent to the API as "estado"; any other
    ''' text leaves TxtEstado unchanged.
    ''' </summary>
    Private Sub CmbEstado_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbEstado.SelectedIndexChanged
        If CmbEstado.Text = "Emitidos" Then
            TxtEstado.Text = "E"
        End If
        If CmbEstado.Text = "Anulados" Then
            TxtEstado.Text = "A"
        End If
    End Sub
    ''' <summary>
    ''' Copies ElGrid into a new worksheet as a plain table: headers go on row 1, and grid row r,
    ''' column c goes to Excel cell (r + 2, c + 1), so the first data value lands in A2. It returns
    ''' True once the sheet is filled and shown, and False after reporting an error and closing
    ''' Excel.
    ''' </summary>
    Public Function GridAExcel(ByVal ElGrid As DataGridView) As Boolean
        ProgressBar1.Visible = True
        ProgressBar1.Value = 0
        ' Value runs from 0 to RowCount - 1 in the loop below, so the last row fills the bar. An
        ' empty grid keeps 0, as a negative Maximum throws.
        ProgressBar1.Maximum = Math.Max(ElGrid.RowCount - 1, 0)
        Dim Aplicacion As Microsoft.Office.Interop.Excel.Application
        Dim LibroTrabajo As Microsoft.Office.Interop.Excel.Workbook
        Dim HojaTrabajo As Microsoft.Office.Interop.Excel.Worksheet
        ' Excel is started outside the Try so that the Catch can call Quit on it.
        Aplicacion = New Microsoft.Office.Interop.Excel.Application
        Try
            LibroTrabajo = Aplicacion.Workbooks.Add
            ' With no arguments, Worksheets.Add inserts a new sheet before the active one, so the
            ' workbook's default sheet stays as well.
            HojaTrabajo =
            LibroTrabajo.Worksheets.Add()
            Dim TotalColumnas As Integer = ElGrid.ColumnCount
            Dim TotalFilas As Integer = ElGrid.RowCount

            Dim i As Integer
            ' Excel cells are 1-based while grid columns are 0-based, hence the i - 1.
            For i = 1 To TotalColumnas
                HojaTrabajo.Cells.Item(1, i) = ElGrid.Columns(i -
                    1).HeaderText.ToString()
            Next
            Dim NumeroFila As Integer
            For NumeroFila = 0 To TotalFilas - 1
                Dim c1 As Integer
                For c1 = 0 To TotalColumnas - 1
                    HojaTrabajo.Cells.Item(NumeroFila + 2, c1 + 1) = ElGrid.Rows(NumeroFila).Cells(c1).Value
                Next
                ' The bar moves once per copied row, not once per cell.
                ProgressBar1.Value = NumeroFila
            Next
            ' The date uses dashes because Excel rejects slashes in sheet names. The resulting
            ' name has 28 characters, within Excel's 31-character limit.
            Dim fecha As String = Date.Now.ToString("dd-MM-yyyy")
            HojaTrabajo.Name = "Reporte realizado " + fecha

            HojaTrabajo.Rows.Item(1).Font.Bold = 1
            HojaTrabajo.Rows.Item(1).HorizontalAlignment = 3
            HojaTrabajo.Columns.AutoFit()
            ' Excel is shown and the references dropped without calling Quit, so the workbook
            ' stays open for the user to save.
            Aplicacion.Application.Visible = True
            HojaTrabajo = Nothing
            LibroTrabajo = Nothing
            Aplicacion = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
            ' On failure Excel is closed so no hidden instance stays running; the partly filled
            ' workbook is discarded.
            Aplicacion.Quit()
            Return False
        End Try
        Return True
    End Function
    Public Sub sumar()
    End Sub
    ''' <summary>
    ''' Builds a report in the first sheet of a new workbook: three title lines in A1 to A3, column
    ''' headers on row 5 and data from row 6, with borders and number formats. Only visible grid
    ''' columns are written, and they take consecutive letters, so hidden columns leave no gaps.
    ''' </summary>
    Public Sub ExportarDatosExcel(ByVal DataGridView1 As DataGridView, ByVal titulo As String)
        'Se declara la variable numColumn del tipo entero para que almacene el numero total de columnas del DataGridView.
        Dim numColumn As Integer = DataGridView1.ColumnCount
        'Se declara las variables para crear los objetos como el libro y la hoja de Excel
        Dim Libro As Microsoft.Office.Interop.Excel.Workbook
        Dim Hoja As Microsoft.Office.Interop.Excel.Worksheet
        'Se crea el objeto aplicacion de Excel llamada XLAPP de la libreria Microsoft.Office.Interop.Excel
        Dim XLAPP As New Microsoft.Office.Interop.Excel.Application
        'Se establece el tipo de cursor y se muestra la hoja de calculo
        XLAPP.Cursor = Microsoft.Office.Interop.Excel.XlMousePointer.xlWait
        ' Excel is visible from the start, so the user sees the sheet fill while the wait cursor
        ' shows.
        XLAPP.Visible = True
        'Se crea el objeto libro a partir de la propiedad Add del objeto workbooks
        Libro = XLAPP.Workbooks.Add
        'Se establece la hoja activa de trabajo al crear el libro
        Hoja = Libro.Worksheets(1)
        With Hoja
            .Visible = Microsoft.Office.Interop.Excel.XlSheetVisibility.xlSheetVisible
            .Activate()
            .Range("A1:A1").Merge()
            .Range("A1:A1").Value = "IE. INSTITUCION EDUCATIVA MODELO"
            .Range("A1:A1").Font.Bold = True
            .Range("A1:A1").Font.Size = 12
            .Range("A2:A2").Merge()
            .Range("A2:A2").Value = "REPORTE GENERAL"
            .Range("A2:A2").Font.Bold = True
            .Range("A2:A2").Font.Size = 10
            .Range("A3:A3").Merge()
            .Range("A3:A3").Value = titulo
            .Range("A3:A3").Font.Bold = True
            .Range("A3:A3").Font.Size = 8
            'Se declaran las variables para recorrer el DataGridView
            Dim l_caracter As Char   'Letras de las columnas: A, B, C  ..
            Dim s_final_col_let As Char
            Dim i_con_row As Integer
            Dim i_num_fila As Integer
            ' cont holds the character code of the last letter used. 64 is the code just before
            ' "A", so the first increment gives "A". s_col_let_cont does the same for the prefix
            ' letter of two-letter columns.
            Dim cont As Byte = 64
            Dim s_separadorDecimal As String = System.Globalization.CultureInfo.InvariantCulture.NumberFormat.NumberDecimalSeparator   'Separador Decimal Ej: 0.00
            Dim s_separadorMiles As String = System.Globalization.CultureInfo.InvariantCulture.NumberFormat.NumberGroupSeparator       'Separador de Miles: Ej: 1,000.00
            Dim col_let As String = ""
            Dim s_col_let As String = ""
            Dim s_col_let_cont As Byte = 64
            l_caracter = "A" 'En la celda A se escribe el titulo de la columna
            ' Row 4 stays blank between the titles and the headers.
            i_con_row = 5 'Fila Actual      ------- Esta fila estará despues de los titulos
            Dim Colu As Range
            Dim s_final_col_let_pre As String
            Dim i_final_row As Integer
            'Se crea este bloque para recorrer por columna hasta la columna requerida del DataGridView
            For Each columna As DataGridViewColumn In DataGridView1.Columns
                If columna.Visible = True Then
                    ' After Z the last letter wraps to A and the prefix advances. The 26th visible
                    ' column is Z, the 27th gets prefix A and becomes AA, and the 28th is AB.
                    If l_caracter = "Z" Then      'Compara si el caracter es 'Z' 
                        l_caracter = "A"
                        cont = 65
                        s_col_let_cont = s_col_let_cont + 1
                        s_col_let = Chr(s_col_let_cont)
                    Else
                        cont = cont + 1
                        l_caracter = Chr(cont)
                    End If
                    col_let = s_col_let & l_caracter & i_con_row.ToString
                    Colu = .Range(col_let)
                    Colu.Value = columna.HeaderText
                    Colu.EntireColumn.Font.Size = 8
                    'Las columnas numericas se muestran con separador de miles y dos decimales.
                    If (columna.ValueType Is GetType(Decimal) OrElse columna.ValueType Is GetType(Double)) Then
                        ' NumberFormat takes Excel's invariant codes, so the separators are the
                        ' invariant ones and the format is "#,0.00" whatever the machine's culture.
                        Colu.EntireColumn.NumberFormat = "#" & s_separadorMiles & "0" & s_separadorDecimal & "00" '"#,##0.00"
                    End If
                End If
            Next
            'Se dibujan los bordes en los titulos de las columnas y en las celdas con datos. 
            Dim cont1 As Range = .Range("A" & i_con_row.ToString, s_col_let & l_caracter & i_con_row.ToString)
            cont1.BorderAround(1, Microsoft.Office.Interop.Excel.XlBorderWeight.xlMedium)
            s_final_col_let = l_caracter
            s_final_col_let_pre = s_col_let
            i_final_row = i_con_row + 1
            For Each fila As DataGridViewRow In DataGridView1.Rows
                ' The letter counters are reset for each row, so every row starts again at column
                ' A and follows the same letter sequence as the headers.
                s_col_let = ""
                s_col_let_cont = 64
                l_caracter = "A"
                cont = 64
                For Each columna As DataGridViewColumn In DataGridView1.Columns
                    If columna.Visible = True Then
                        If l_caracter = "Z" Then      'Compara si el caracter es 'Z' 
                            l_caracter = "A"
                            cont = 65
                            s_col_let_cont = s_col_let_cont + 1
                            s_col_let = Chr(s_col_let_cont)
                        Else
                            cont = cont + 1
                            l_caracter = Chr(cont)
                        End If
                        col_let = s_col_let & l_caracter
                        ' DBNull values are written as empty strings, leaving blank cells. Cells
                        ' accepts the column letters in place of a column number.
                        .Cells(i_final_row, col_let) = IIf(IsDBNull(fila.Cells(columna.Index).Value), "", fila.Cells(columna.Index).Value)
                    End If
                Next
                'Se dibujan los bordes de cada celda con datos.
                Dim Colm As Range = .Range("A" & i_final_row.ToString, col_let & i_final_row.ToString)
                Colm.Rows.BorderAround(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin)
                Colm.Select()
                i_final_row = i_final_row + 1
            Next
            ' i_num_fila is one past the last data row. With no rows it is 6, so the column ranges
            ' below end at header row 5.
            i_num_fila = i_final_row
            s_col_let = ""
            ' This loop uses each letter before advancing, so its counters start at A (65) rather
            ' than at the code before it. After Z the prefix is taken from s_col_let_cont first
            ' and then incremented, which gives the same AA, AB sequence as the loops above.
            s_col_let_cont = 65
            cont = 65
            l_caracter = "A"
            For Each columna As DataGridViewColumn In DataGridView1.Columns
                If columna.Visible = True Then
                    Colu = .Range(s_col_let & l_caracter & i_con_row.ToString, s_col_let & l_caracter & (i_num_fila - 1).ToString)
                    Colu.BorderAround(, XlBorderWeight.xlThin)
                    If l_caracter = "Z" Then       'Compara si el caracter es 'Z'
                        l_caracter = "A"
                        cont = 65
                        s_col_let = Chr(s_col_let_cont)
                        s_col_let_cont = s_col_let_cont + 1
                    Else
                        cont = cont + 1
                        l_caracter = Chr(cont)
                    End If
                End If
            Next
            ' Spans from the header row to the last data row, using the last column letters saved
            ' after the header loop.
            Dim RangoTotal As Range = .Range("A" & i_con_row.ToString, s_final_col_let_pre & s_final_col_let & (i_num_fila - 1).ToString)
            RangoTotal.Select()
            RangoTotal.Columns.AutoFit()
            RangoTotal.Columns.BorderAround(1, Microsoft.Office.Interop.Excel.XlBorderWeight.xlMedium)
        End With
        XLAPP.Cursor = Microsoft.Office.Interop.Excel.XlMousePointer.xlDefault
    End Sub
    ''' <summary>
    ''' Needs a state first, then fetches the rows for the chosen dates and state. Dates go to the
    ''' API as yyyy-MM-dd. A response whose success field is not "true" clears the grid.
    ''' </summary>
    Private Sub btnmostrar_Click_1(sender As Object, e As EventArgs) Handles btnmostrar.Click
        Dim total As Double = 0
        If CmbEstado.Text = "" Then
            MsgBox("Seleccione el Estado del comprobante", MsgBoxStyle.Critical, "Verifique..!!")
            CmbEstado.Focus()
            Return
        End If

        lblnum.Visible = True


        Dim dtDetalle = New Dictionary(Of String, String)
        dtDetalle.Add("fecha_ini", Me.dtfecini.Value.ToString("yyyy-MM-dd"))
        dtDetalle.Add("fecha_fin", Me.dtfecfin.Value.ToString("yyyy-MM-dd"))
        dtDetalle.Add("estado", Me.TxtEstado.Text)


        Dim json = ApiClient.GetSync("reportes.emitidos", dtDetalle)
        If json("success").ToString().ToLower() = "true" Then

            Me.grddetalle.DataSource = ApiClient.ToDataTable(json)

        Else
            Me.grddetalle.DataSource = Nothing

        End If

        FormatearGrid(grddetalle)
        Dim i As Integer
        ' The loop runs from 0 to Rows.Count, so lblnum ends up showing the row count: with 3 rows
        ' it passes through 0, 1, 2 and 3 and keeps "3".
        For i = 0 To Me.grddetalle.Rows.Count
            Me.lblnum.Text = i
        Next

        ' With no rows the total is blanked and the method returns before the total request, so
        ' BtnExportar keeps whatever state it had.
        If grddetalle.Rows.Count = 0 Then
            txttotal.Text = ""
            Return
        End If

        Dim cabecera = New Dictionary(Of String, String)
        cabecera.Add("fecha_ini", Me.dtfecini.Value.ToString("yyyy-MM-dd"))
        cabecera.Add("fecha_fin", Me.dtfecfin.Value.ToString("yyyy-MM-dd"))
        cabecera.Add("estado", Me.TxtEstado.Text)


        Dim json1 = ApiClient.GetSync("reportes.total_por_rango", cabecera)
        ' The total comes from the server instead of being summed from the grid. Format then shows
        ' 1234.5 as 1,234.50 under a culture with comma grouping.
        total = System.Convert.ToDouble(ApiClient.GetDecimalValue(json1, "total"))

        txttotal.Text = Format(total, "##,##0.00")


        FormatearGrid1()
        ProgressBar1.Value = 0
        ' Export is enabled only after a query that returned rows.
        BtnExportar.Enabled = True


    End Sub

    ''' <summary>
    ''' Builds the report title from the chosen state name and both dates in dd-MM-yyyy, then passes
    ''' the detail grid to the formatted export.
    ''' </summary>
    Private Sub BtnExportar_Click(sender As Object, e As EventArgs) Handles BtnExportar.Click
        Dim fchi As String = Me.dtfecini.Value.ToString("dd-MM-yyyy")
        Dim fchf As String = Me.dtfecfin.Value.ToString("dd-MM-yyyy")
        Dim est As String = Me.CmbEstado.Text


        ExportarDatosExcel(grddetalle, "Reporte de comprobantes " + est + " del " + fchi + " al " + fchf)

    End Sub

End Class
