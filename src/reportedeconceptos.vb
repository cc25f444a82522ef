Imports DevComponents.DotNetBar
Imports System.Data.SqlClient
Imports System
Imports Newtonsoft.Json.Linq

Public Class reportedeconceptos
    Dim dv As New DataView
    Sub FormatearGrid()
        ' Verificar si el DataGridView tiene columnas antes de intentar formatearlas
        If grddetalle.Columns.Count = 0 Then
            Exit Sub ' Si no hay columnas, salir del procedimiento
        End If

        ' Configurar las columnas del DataGridView
        grddetalle.Columns(0).ReadOnly = True
        grddetalle.Columns(1).ReadOnly = True
        grddetalle.Columns(2).ReadOnly = True
        grddetalle.Columns(3).ReadOnly = True

        'Change the header
        grddetalle.Columns(0).HeaderText = "CANTIDAD"
        grddetalle.Columns(1).HeaderText = "CODIGO"
        grddetalle.Columns(2).HeaderText = "CONCEPTO"
        grddetalle.Columns(3).HeaderText = "TOTAL"

        ' Ajustar el ancho de las columnas
        grddetalle.Columns(0).Width = grddetalle.Width * 0.1
        grddetalle.Columns(1).Width = grddetalle.Width * 0.1
        grddetalle.Columns(2).Width = grddetalle.Width * 0.5
        grddetalle.Columns(3).Width = grddetalle.Width * 0.12

        ' Alinear y formatear las celdas
        grddetalle.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
        ' The format only applies when the cell holds a number. With "," and "." separators,
        ' 1234.5 shows as 1,234.50.
        grddetalle.Columns(3).DefaultCellStyle.Format = "##,##0.00"
        grddetalle.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight

        ' Asegurarse de que no se puedan agregar filas manualmente
        grddetalle.AllowUserToAddRows = False

    End Sub
    Shared Sub FormatearGridDetallado(grddetalle As DataGridView)
        ' Verificar si el DataGridView tiene columnas antes de intentar formatearlas
        If grddetalle.Columns.Count = 0 Then
            Exit Sub ' Si no hay columnas, salir del procedimiento
        End If

        ' Configurar las columnas del DataGridView
        grddetalle.Columns(0).ReadOnly = True
        grddetalle.Columns(1).ReadOnly = True
        grddetalle.Columns(2).ReadOnly = True
        grddetalle.Columns(3).ReadOnly = True
        grddetalle.Columns(4).ReadOnly = True
        grddetalle.Columns(5).ReadOnly = True
        grddetalle.Columns(6).ReadOnly = True
        grddetalle.Columns(7).ReadOnly = True

        'Change the header
        grddetalle.Columns(0).HeaderText = "FECHA"
        grddetalle.Columns(1).HeaderText = "CODIGO"
        grddetalle.Columns(2).HeaderText = "CONCEPTO"
        grddetalle.Columns(3).HeaderText = "N° COMPR."
        grddetalle.Columns(4).HeaderText = "DNI APOD."
        grddetalle.Columns(5).HeaderText = "APODERADO"
        grddetalle.Columns(6).HeaderText = "DNI EST."
        grddetalle.Columns(7).HeaderText = "ESTUDIANTE"
        grddetalle.Columns(8).HeaderText = "CANT."
        grddetalle.Columns(9).HeaderText = "PRECIO"
        grddetalle.Columns(10).HeaderText = "SUBTOTAL"

        ' Ajustar el ancho de las columnas
        grddetalle.Columns(0).Width = grddetalle.Width * 0.1
        grddetalle.Columns(1).Width = grddetalle.Width * 0.06
        grddetalle.Columns(2).Width = grddetalle.Width * 0.28
        grddetalle.Columns(3).Width = grddetalle.Width * 0.1
        grddetalle.Columns(4).Width = grddetalle.Width * 0.1
        grddetalle.Columns(5).Width = grddetalle.Width * 0.3
        grddetalle.Columns(6).Width = grddetalle.Width * 0.1
        grddetalle.Columns(7).Width = grddetalle.Width * 0.3
        grddetalle.Columns(8).Width = grddetalle.Width * 0.1
        grddetalle.Columns(9).Width = grddetalle.Width * 0.1
        grddetalle.Columns(10).Width = grddetalle.Width * 0.1

        ' Alinear y formatear las celdas
        grddetalle.Columns(0).DefaultCellStyle.Format = "dd-MM-yyyy"
        grddetalle.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight

        grddetalle.Columns(9).DefaultCellStyle.Format = "##,##0.00"
        grddetalle.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight

        grddetalle.Columns(10).DefaultCellStyle.Format = "##,##0.00"
        grddetalle.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight

        ' Asegurarse de que no se puedan agregar filas manualmente
        grddetalle.AllowUserToAddRows = False

    End Sub
    Sub FormatearGrid1()
        ' Verificar si el DataGridView tiene columnas antes de intentar formatearlas
        If grddetalle1.Columns.Count = 0 Then
            Exit Sub ' Si no hay columnas, salir del procedimiento
        End If

        ' Alinear y formatear las celdas
        grddetalle1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
        grddetalle1.Columns(0).ReadOnly = True

        'Change the header
        grddetalle1.Columns(0).HeaderText = "TOTAL"

        ' Ajustar el ancho de las columnas
        grddetalle1.Columns(0).Width = grddetalle1.Width * 0.55

        grddetalle1.Columns(0).DefaultCellStyle.Format = "##,##0.00"

        ' Asegurarse de que no se puedan agregar filas manualmente
        grddetalle1.AllowUserToAddRows = False

    End Sub

    Private Sub reportedeconceptos_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        GroupBox1.Enabled = True
        GroupBox2.Enabled = True
        lblnum.Visible = False
        CmbConcepto.Text = ""
        grddetalle.DataSource = Nothing
        ProgressBar1.Visible = False
        ProgressBar1.Value = 0
        BtnExportar.Enabled = False

        cargarconceptos()

        Try

            ' Runs after cargarconceptos, which adds the table bound here. When no table was
            ' added, the exception is caught and the combo stays unbound.
            CmbConcepto.DataSource = ds.Tables(0)
            CmbConcepto.DisplayMember = "nombre_prod"
            CmbConcepto.ValueMember = "cod_producto"

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' BtnExportarX is created hidden, so this handler only runs if the button is made visible.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles BtnExportarX.Click
        GridAExcel(Me.grddetalle)
    End Sub
    ''' <summary>
    ''' TxtConcepto sits outside the client area and holds the cod_producto value sent by the detailed
    ''' search.
    ''' </summary>
    Private Sub CmbConcepto_SelectionChangeCommitted(sender As System.Object, e As System.EventArgs) Handles CmbConcepto.SelectionChangeCommitted
        Dim ID As String

        ' Obtener el valor seleccionado en la columna oculta (numeric_value)
        Dim selectedValue = Me.CmbConcepto.SelectedValue

        If Not selectedValue Is Nothing Then

            ' En caso de que sea una lista desplegable (ComboBox), obtenemos el valor numérico
            ID = Convert.ToString(selectedValue)

            ' Actualizar el TextBox con el valor numérico
            TxtConcepto.Text = ID
        End If

    End Sub

    ''' <summary>
    ''' Copies every column, hidden or not, into a new sheet of a new workbook. On error it shows
    ''' the message and returns False.
    ''' </summary>
    Public Function GridAExcel(ByVal ElGrid As DataGridView) As Boolean
        ProgressBar1.Visible = True
        ProgressBar1.Value = 0
        ' Rows are written with Value = Filas up to Fila - 1, which equals this Maximum, so the
        ' bar ends full.
        ProgressBar1.Maximum = ElGrid.RowCount - 1
        Dim Aplicacion As Microsoft.Office.Interop.Excel.Application
        Dim Libros_Trabajo As Microsoft.Office.Interop.Excel.Workbook
        Dim Hoja_trabajo As Microsoft.Office.Interop.Excel.Worksheet

        ' abre el programa de Excel
        Aplicacion = New Microsoft.Office.Interop.Excel.Application
        Try
            'obtiene el libro de trabajo
            Libros_Trabajo = Aplicacion.Workbooks.Add

            'obtiene la hoja en la que se va a trabajar
            Hoja_trabajo =
                CType(Libros_Trabajo.Worksheets.Add(),
                      Microsoft.Office.Interop.Excel.Worksheet)
            Dim Col, Fila As Integer
            Col = ElGrid.ColumnCount
            Fila = ElGrid.RowCount

            'recorre todas las filas, y por cada fila todas las columnas
            'grabando en siguiente caracter del acumulador
            For j As Integer = 1 To Col
                ' Excel cells are 1-based: headers go in row 1 and grid row n goes in sheet row n
                ' + 2.
                Hoja_trabajo.Cells.Item(1, j) = ElGrid.Columns(j - 1).HeaderText.ToString
            Next



            For Filas As Integer = 0 To Fila - 1
                For Columnas As Integer = 0 To Col - 1
                    Hoja_trabajo.Cells.Item(Filas + 2, Columnas + 1) =
                        ElGrid.Rows(Filas).Cells(Columnas).Value
                Next
                ProgressBar1.Value = Filas
            Next
            Dim fecha As String
            fecha = DateTime.Now.ToString("dd-MM-yyyy")
            'titulo en el libro
            Hoja_trabajo.Name = "Reporte realizado " & fecha
            'pone el texto en negrita y centrado
            Hoja_trabajo.Rows.Item(1).Font.Bold = 1
            Hoja_trabajo.Rows.Item(1).HorizontalAlignment = 3

            ' selecciona toda la hoja de trabajo y la autoajusta
            Hoja_trabajo.Columns.AutoFit()
            ' Excel is left open and visible with the new workbook; clearing the references does
            ' not close it.
            Aplicacion.Application.Visible = True
            Hoja_trabajo = Nothing
            Libros_Trabajo = Nothing
            Aplicacion = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
            Return False
        End Try
        Return True
    End Function



    Public Sub sumar()
    End Sub
    ''' <summary>
    ''' Writes a titled sheet from the grid's visible columns only. It puts a medium border around
    ''' the header row and the whole block, and a thin border around each data row.
    ''' </summary>
    Public Sub ExportarDatosExcel(ByVal DataGridView1 As DataGridView, ByVal titulo As String)

        '-----Inicialización de variables que vamos a utilizar en el proceso-----
        Dim NumeroDeColumnas As Integer
        Dim hoja_trabajo As Microsoft.Office.Interop.Excel._Worksheet
        Dim rango As Microsoft.Office.Interop.Excel.Range
        Dim NomColumna As String
        Dim NomFila As Integer
        Dim ValorCelda As String = System.Globalization.CultureInfo.InvariantCulture.NumberFormat.NumberDecimalSeparator
        Dim ValorCeldaMiles As String = System.Globalization.CultureInfo.InvariantCulture.NumberFormat.NumberGroupSeparator
        Dim NomNomColumnaCelda As String = ""
        Dim SegundaLetra As String = ""
        Dim SegundaLetra1 As String
        Dim SegundaLetra2 As String
        Dim CodigoAscii2 As Byte = 64
        Dim CodigoAscii As Byte

        NumeroDeColumnas = DataGridView1.ColumnCount
        'Creamos un nuevo libro de trabajo que contendrá la información del datagrid
        Dim Exc_app As New Microsoft.Office.Interop.Excel.Application
        Exc_app.Cursor = Microsoft.Office.Interop.Excel.XlMousePointer.xlWait
        ' Excel is shown before it is filled, and the cursor stays as the wait pointer until the
        ' end.
        Exc_app.Visible = True
        Dim Exc_libro As Microsoft.Office.Interop.Excel.Workbook 'Representará el libro de trabajo en Excel
        Dim Exc_hoja As Microsoft.Office.Interop.Excel.Worksheet
        Exc_libro = Exc_app.Workbooks.Add
        Exc_hoja = Exc_libro.Worksheets(1) 'Tomamos la primera hoja
        hoja_trabajo = Exc_hoja

        '-----Añadimos el título de la hoja de cálculo y formateamos su tipo de letra----
        With hoja_trabajo
            'Seleccionamos el rango de celdas mediante un rango con nombre
            .Visible = Microsoft.Office.Interop.Excel.XlSheetVisibility.xlSheetVisible
            ' The sheet must be active because Range.Select below only works on the active sheet.
            .Activate()
            .Range("A1:A1").Merge()
            .Range("A1:A1").Value = "COLEGIO EJEMPLO"
            .Range("A1:A1").Font.Bold = True
            .Range("A1:A1").Font.Size = 12
            .Range("A2:A2").Merge()
            .Range("A2:A2").Value = "REPORTE DE COMPROBANTES POR CONCEPTOS"
            .Range("A2:A2").Font.Bold = True
            .Range("A2:A2").Font.Size = 10
            .Range("A3:A3").Merge()
            .Range("A3:A3").Value = titulo
            .Range("A3:A3").Font.Bold = True
            .Range("A3:A3").Font.Size = 8
        End With

        '-----Proceso que recorre las columnas del datagridview para añadir los títulos de la tabla del libro de trabajo----
        'Nos situamos en la fila 5, por debajo del título
        NomFila = 5
        CodigoAscii = 64
        NomColumna = "A"
        For Each dtg As DataGridViewColumn In DataGridView1.Columns
            'Se comprueba si la columna es visible, en caso de ser invisible no se añade
            If dtg.Visible = True Then

                'Código para ir convirtiendo los valores númericos del acumulador a letras que representan las columnas
                'en el libro de trabajo
                If NomColumna = "Z" Then
                    NomColumna = "A"
                    CodigoAscii = 65
                    CodigoAscii2 += 1
                    SegundaLetra = Chr(CodigoAscii2)
                Else
                    CodigoAscii += 1
                    NomColumna = Chr(CodigoAscii)
                End If

                'Nombre de las columnas, los títulos con un rango con nombre y escribe el título correspondiente a la columna
                'Así hasta copiar todos los Encabezados
                NomNomColumnaCelda = SegundaLetra & NomColumna & NomFila.ToString
                rango = hoja_trabajo.Range(NomNomColumnaCelda)
                rango.Value = dtg.HeaderText
                rango.EntireColumn.Font.Size = 8 'Damos formato a la letra

                If dtg.ValueType Is GetType(System.Decimal) OrElse dtg.ValueType Is GetType(System.Double) Then
                    ' NumberFormat takes Excel's invariant codes, so the separators are the
                    ' invariant ones and the format is "#,0.00" whatever the machine's culture. Only
                    ' Decimal or Double columns get it, and it applies to the whole sheet column.
                    rango.EntireColumn.NumberFormat = "#" & ValorCeldaMiles & "0" & ValorCelda & "00"
                End If
            End If
        Next
        '------

        '-----Coloca los bordes en la fila de los Encabezados

        rango = hoja_trabajo.Range("A" & NomFila.ToString, SegundaLetra & NomColumna & NomFila.ToString)

        rango.BorderAround(1, Microsoft.Office.Interop.Excel.XlBorderWeight.xlMedium, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)

        ' The last header letters are kept here because the loops below reset NomColumna and
        ' SegundaLetra. The final block range is rebuilt from these two.
        SegundaLetra1 = NomColumna

        SegundaLetra2 = SegundaLetra

        '----Proceso que recorre el datagridview para copiar las filas al libro de trabajo----

        'Contador para situarnos en la fila correspondiente
        Dim conta_filas_exportadas As Integer = NomFila + 1

        'Recorremos el datagridview
        For Each dgr As DataGridViewRow In DataGridView1.Rows
            ' Letters restart for each row, so every row writes into the same columns as the
            ' headers above it.
            SegundaLetra = ""
            NomColumna = "A"
            CodigoAscii2 = 64
            CodigoAscii = 64
            For Each dtg As DataGridViewColumn In DataGridView1.Columns
                If dtg.Visible = True Then

                    If NomColumna = "Z" Then
                        NomColumna = "A"
                        CodigoAscii = 65
                        CodigoAscii2 += 1
                        SegundaLetra = Chr(CodigoAscii2)
                    Else
                        CodigoAscii += 1
                        NomColumna = Chr(CodigoAscii)
                    End If

                    NomNomColumnaCelda = SegundaLetra & NomColumna

                    'Si el contenido de la celda es DBNull se pasa una cadena vacía
                    hoja_trabajo.Cells(conta_filas_exportadas, NomNomColumnaCelda) = IIf(IsDBNull(dgr.Cells(dtg.Index).Value), "", dgr.Cells(dtg.Index).Value)
                End If
            Next

            'Ponemos bordes en cada fila vaciada en el libro de trabajo
            rango = hoja_trabajo.Range("A" & conta_filas_exportadas.ToString, NomNomColumnaCelda & (conta_filas_exportadas).ToString) 'esta selecciona toda la fila
            rango.Rows.BorderAround(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)

            rango.Select()

            conta_filas_exportadas += 1

        Next
        '-----
        'Poner bordes el bloque completo
        'Fila donde acaban las filas exportadas y será colocado el bordeado
        Dim ult_fila_exp As Integer = conta_filas_exportadas
        ' This pass borders first and then advances, unlike the loops above, which advance first.
        ' That is why CodigoAscii starts at 65 instead of 64, and the 27th column still comes out
        ' as AA.
        SegundaLetra = ""
        CodigoAscii2 = 65
        CodigoAscii = 65
        NomColumna = "A"

        For Each dtg As DataGridViewColumn In DataGridView1.Columns
            If dtg.Visible = True Then

                'Ponemos bordes en cada columna, celda por celda
                rango = hoja_trabajo.Range(SegundaLetra & NomColumna & NomFila.ToString, SegundaLetra & NomColumna & (ult_fila_exp - 1).ToString)
                rango.BorderAround(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)

                If NomColumna = "Z" Then
                    NomColumna = "A"
                    CodigoAscii = 65
                    SegundaLetra = Chr(CodigoAscii2)
                    CodigoAscii2 += 1
                Else
                    CodigoAscii = CodigoAscii + 1
                    NomColumna = Chr(CodigoAscii)
                End If
            End If
        Next

        rango = hoja_trabajo.Range("A" & NomFila.ToString, SegundaLetra2 & SegundaLetra1 & (ult_fila_exp - 1).ToString) 'selecciona todo el bloque
        rango.Select()

        'Ajustamos el ancho de las columnas a su contenido
        rango.Columns.AutoFit()
        'Aplicamos bordes al bloque completo
        rango.Columns.BorderAround(1, Microsoft.Office.Interop.Excel.XlBorderWeight.xlMedium, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)

        hoja_trabajo = Nothing

        Exc_app.Cursor = Microsoft.Office.Interop.Excel.XlMousePointer.xlDefault

    End Sub
    Private Sub btnmostrar_Click_1(sender As System.Object, e As System.EventArgs) Handles btnmostrar.Click


        If CheckGeneral.Checked = True Then
            lblnum.Visible = True
            ' Pasar parámetros al GET
            Dim parametros As New Dictionary(Of String, String) From {
                {"fecha_ini", dtfecini.Value.ToString("yyyy-MM-dd")},
                {"fecha_fin", dtfecfin.Value.ToString("yyyy-MM-dd")}
                }

            ' Llamada al endpoint GET con parámetros
            Dim response As JObject = ApiClient.GetSync("reportes.conceptos", parametros)

            ' Comparing the lowered text accepts both a JSON boolean true, whose ToString is
            ' "True", and the string "true".
            If response("success").ToString().ToLower() = "true" Then
                ' Convertir el JSON a DataTable
                grddetalle.DataSource = ApiClient.ToDataTable(response)
            Else
                grddetalle.DataSource = Nothing
            End If


            FormatearGrid()

            Dim fila As Integer
            Dim f As Integer

            ' recorremos el GridView
            fila = grddetalle.Rows.Count

            ' The loop leaves lblnum showing its last value, which is the row count.
            For f = 0 To fila
                lblnum.Text = f
            Next f


            ' The total comes from a second request with estado "E", not from adding up the grid
            ' rows.
            If grddetalle.Rows.Count = 0 Then
                txttotal.Text = ""
            Else

                ' Pasar parámetros al GET
                Dim parametros1 As New Dictionary(Of String, String) From {
                    {"fecha_ini", dtfecini.Value.ToString("yyyy-MM-dd")},
                    {"fecha_fin", dtfecfin.Value.ToString("yyyy-MM-dd")},
                    {"estado", "E"}
                    }

                ' Llamada al endpoint GET con parámetros
                Dim response2 As JObject = ApiClient.GetSync("reportes.total_por_rango", parametros1)

                Dim tot As Double = Convert.ToDouble(ApiClient.GetDecimalValue(response2, "total"))
                txttotal.Text = Format(tot, "##,##0.00")




                FormatearGrid1()
                ProgressBar1.Value = 0

                BtnExportar.Enabled = True
            End If
        Else
            ' The code sent to the server is TxtConcepto. It changes only when a selection is
            ' committed or the concepts option is checked.
            If CmbConcepto.Text = "" Then
                MsgBox("Seleccione el Concepto", vbCritical, "Verifique..!!")
                CmbConcepto.Focus()

            Else
                lblnum.Visible = True
                ' Pasar parámetros al GET
                Dim parametros1 As New Dictionary(Of String, String) From {
                    {"fecha_ini", dtfecini.Value.ToString("yyyy-MM-dd")},
                    {"fecha_fin", dtfecfin.Value.ToString("yyyy-MM-dd")},
                    {"cod_producto", Me.TxtConcepto.Text}
                    }

                ' Llamada al endpoint GET con parámetros
                Dim response1 As JObject = ApiClient.GetSync("reportes.conceptos_detallado", parametros1)

                If response1("success").ToString().ToLower() = "true" Then
                    ' Convertir el JSON a DataTable
                    grddetalle.DataSource = ApiClient.ToDataTable(response1)
                Else
                    grddetalle.DataSource = Nothing
                End If


                FormatearGridDetallado(grddetalle)

                Dim fila As Integer
                Dim f As Integer

                ' recorremos el GridView
                fila = grddetalle.Rows.Count

                For f = 0 To fila
                    lblnum.Text = f
                Next f


                If grddetalle.Rows.Count = 0 Then
                    txttotal.Text = ""
                Else
                    ProgressBar1.Value = 0

                    BtnExportar.Enabled = True
                    ' sumar los subtotales mediante un bucle

                    Dim totcodigo As Decimal = 0

                    For Each row As DataGridViewRow In grddetalle.Rows
                        ' Column 10 is SUBTOTAL in the detailed layout. Val returns Double, which
                        ' is added into the Decimal total.
                        totcodigo += Val(row.Cells(10).Value)
                    Next row
                    ' The format string begins with a space, so 1500 shows as " 1,500.00".
                    txttotal.Text = totcodigo.ToString(" #,##0.00")
                End If


            End If
        End If



    End Sub

    Private Sub BtnExportar_Click(sender As System.Object, e As System.EventArgs) Handles BtnExportar.Click


        ' The title uses dd-MM-yyyy while the requests send yyyy-MM-dd.
        Dim totfecini As String = dtfecini.Value.ToString("dd-MM-yyyy")
        Dim totfecfin As String = dtfecfin.Value.ToString("dd-MM-yyyy")
        Dim totconcepto As String = CmbConcepto.Text

        If CheckGeneral.Checked = True Then
            ExportarDatosExcel(grddetalle, "Emitidos del " + totfecini + " al " + totfecfin)
        Else
            ExportarDatosExcel(grddetalle, "Comprobantes emitidos por  " + totconcepto + " del " + totfecini + " al " + totfecfin)
        End If

    End Sub

    Private Sub CheckGeneral_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckGeneral.CheckedChanged
        CmbConcepto.Enabled = False
    End Sub

    ''' <summary>
    ''' Checking the concepts option copies the combo's current value at once, so a search without a
    ''' new selection still sends a code.
    ''' </summary>
    Private Sub CheckConceptos_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckConceptos.CheckedChanged
        CmbConcepto.Enabled = True
        Dim ID As String

        ' Obtener el valor seleccionado en la columna oculta (numeric_value)
        Dim selectedValue = Me.CmbConcepto.SelectedValue

        If Not selectedValue Is Nothing Then

            ' En caso de que sea una lista desplegable (ComboBox), obtenemos el valor numérico
            ID = Convert.ToString(selectedValue)

            ' Actualizar el TextBox con el valor numérico
            TxtConcepto.Text = ID
        End If
    End Sub

    Sub cargarconceptos()

        ' Errors are swallowed. If the request throws, the tables loaded before stay. If it
        ' returns without success, the list is left empty.
        Try
            ' Pasar parámetros al GET
            Dim parametros As New Dictionary(Of String, String) From {
                {"filtro", ""}
                }

            ' Llamada al endpoint GET con parámetros
            Dim response As JObject = ApiClient.GetSync("productos.listar_combo", parametros)

            ' Limpiar el DataSet antes de usarlo
            ds.Tables.Clear()

            ' Verificar si la respuesta es exitosa y contiene datos
            If response("success").ToString().ToLower() = "true" Then
                ' Convertir el JSON a DataTable
                Dim dt As DataTable = ApiClient.ToDataTable(response)

                ' Asignar el nombre de la tabla manualmente
                dt.TableName = "productos"

                ' Agregar la tabla al DataSet
                ds.Tables.Add(dt)
            End If
        Catch ex As Exception
            ' Manejar errores de la API o cualquier otro error
        End Try
    End Sub


End Class
