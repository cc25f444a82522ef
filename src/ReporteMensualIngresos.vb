Imports Newtonsoft.Json.Linq

Public Class ReporteMensualIngresos
    Public Sub cargarambosreportes()
        Dim tabla As New DataTable()
        tabla.Columns.Add("Enero", GetType(Decimal))
        tabla.Columns.Add("Febrero", GetType(Decimal))
        tabla.Columns.Add("Marzo", GetType(Decimal))
        tabla.Columns.Add("Abril", GetType(Decimal))
        tabla.Columns.Add("Mayo", GetType(Decimal))
        tabla.Columns.Add("Junio", GetType(Decimal))
        tabla.Columns.Add("Julio", GetType(Decimal))
        tabla.Columns.Add("Agosto", GetType(Decimal))
        tabla.Columns.Add("Setiembre", GetType(Decimal))
        tabla.Columns.Add("Octubre", GetType(Decimal))
        tabla.Columns.Add("Noviembre", GetType(Decimal))
        tabla.Columns.Add("Diciembre", GetType(Decimal))
        tabla.Columns.Add("Total", GetType(Decimal))

        ' Se crean dos filas por separado con NewRow()
        Dim fila1 As DataRow = tabla.NewRow()
        ' Rows from NewRow are not in the table until Rows.Add, so both rows are filled completely
        ' first.
        Dim fila2 As DataRow = tabla.NewRow()

        Dim totalIngresos As Decimal = 0D
        Dim totalEgresos As Decimal = 0D
        Dim ingreso As Decimal = 0D
        Dim egreso As Decimal = 0D

        ' Index 0 is empty so that mes 1 to 12 maps straight to a month name. The names must match
        ' the column names exactly, including "Setiembre".
        Dim meses() As String = {"", "Enero", "Febrero", "Marzo", "Abril", "Mayo", "Junio",
                             "Julio", "Agosto", "Setiembre", "Octubre", "Noviembre", "Diciembre"}

        ' One synchronous server call per month, twelve in all, run on the UI thread before the
        ' grid is filled.
        For mes As Integer = 1 To 12
            Dim Parametros As New Dictionary(Of String, String)
            Parametros.Add("mes", mes.ToString())
            Parametros.Add("anio", CBanios.Text)

            Dim respuesta As JObject = ApiClient.GetSync("reportes.mensual_ingresos", Parametros)
            ' Reset for every month, so a failed or empty response writes 0 instead of carrying
            ' over the previous month's amounts.
            ingreso = 0
            egreso = 0

            ' Only a success value of "true", in any letter case, is read. Otherwise the month
            ' stays at 0 for both rows.
            If respuesta("success").ToString().ToLower() = "true" Then
                Dim datos = respuesta("data")

                ' Missing data, a non-array value or an empty array all leave the month at 0.
                If datos IsNot Nothing AndAlso datos.Type = JTokenType.Array AndAlso datos.HasValues Then
                    For Each item In datos
                        Dim tipo As String = item("tipo").ToString().ToUpper()
                        Dim total As Decimal = 0D

                        ' If parsing fails, TryParse leaves total at 0, so a bad amount counts as
                        ' zero rather than stopping the report. Parsing uses the current culture.
                        Decimal.TryParse(item("total").ToString(), total)

                        ' Any tipo other than "I" or "INGRESO" is added to expenses, so a new or
                        ' misspelled type from the server silently lowers the balance.
                        If tipo = "I" OrElse tipo = "INGRESO" Then
                            ingreso = ingreso + total
                        Else
                            egreso = egreso + total
                        End If
                    Next
                End If
            End If

            ' Row one holds income and row two holds expenses. obtenerSaldo depends on this order.
            fila1(meses(mes)) = ingreso
            fila2(meses(mes)) = egreso

            totalIngresos = totalIngresos + ingreso
            totalEgresos = totalEgresos + egreso
        Next

        ' Total is the sum of the twelve months. For example, 100 in January and 50 in March with
        ' nothing else gives 150.
        fila1("Total") = totalIngresos
        fila2("Total") = totalEgresos

        ' Se agregan las dos filas completas a la tabla
        tabla.Rows.Add(fila1)
        tabla.Rows.Add(fila2)

        DataGridView1.DataSource = tabla


    End Sub

    Public Sub obtenerSaldo()
        Try

            ' This relies on row 0 being income and row 1 expenses, the order in which
            ' cargarambosreportes adds them. Before any search the grid has no rows, Rows(0)
            ' throws, and the catch shows "No existen datos.". Example: income total 1500 minus
            ' expense total 400 gives a balance of 1100.
            Dim ingresototal As Decimal = DataGridView1.Rows(0).Cells("Total").Value
            Dim egresototal As Decimal = DataGridView1.Rows(1).Cells("Total").Value
            Dim saldo As Decimal
            saldo = ingresototal - egresototal

            ' The Decimal is turned into text with the current culture's format.
            TxtSaldo.Text = saldo

        Catch ex As Exception
            MsgBox("No existen datos.", MsgBoxStyle.Critical, "Verifique..!!")
        End Try


    End Sub

    ''' <summary>
    ''' This parameter hides the form's own DataGridView1, so the export uses whatever grid is
    ''' passed in.
    ''' </summary>
    Public Sub ExportarDatosExcel(ByVal DataGridView1 As DataGridView, ByVal titulo As String)
        Dim numCol As Integer = DataGridView1.ColumnCount

        ' Variables para trabajar con Excel.
        Dim Appexcel As New Microsoft.Office.Interop.Excel.Application
        Dim libro As Microsoft.Office.Interop.Excel.Workbook
        Dim hoja As Microsoft.Office.Interop.Excel.Worksheet
        Dim rango, rango1 As Microsoft.Office.Interop.Excel.Range

        Appexcel.Cursor = Microsoft.Office.Interop.Excel.XlMousePointer.xlWait
        Appexcel.Visible = True
        libro = Appexcel.Workbooks.Add()
        hoja = libro.Worksheets(1)


        With hoja
            .Visible = Microsoft.Office.Interop.Excel.XlSheetVisibility.xlSheetVisible
            .Activate()

            .Range("A1:A1").Merge()
            .Range("A1:A1").Value = "INSTITUCION EDUCATIVA MODELO"
            .Range("A1:A1").Font.Bold = True
            .Range("A1:A1").Font.Size = 14


            .Range("A2:A2").Merge()
            .Range("A2:A2").Value = "REPORTE DE INGRESOS Y EGRESOS DEL AÑO " & CBanios.Text
            .Range("A2:A2").Font.Bold = True
            .Range("A2:A2").Font.Size = 10

            .Range("A3:A3").Merge()
            .Range("A3:A3").Value = titulo
            .Range("A3:A3").Font.Bold = True
            .Range("A3:A3").Font.Size = 10


            ' 64 is the code just before "A", so the first increment gives column A.
            Dim numColEnLetra As Integer = 64
            Dim separadorDecimal As String = System.Globalization.CultureInfo.InvariantCulture.NumberFormat.NumberDecimalSeparator
            Dim separadorMiles As String = System.Globalization.CultureInfo.InvariantCulture.NumberFormat.NumberGroupSeparator
            Dim columnaEnLetra As String = ""                   'iniacisaliza la columna con vacio
            Dim prefijoLetra As String = ""
            Dim numColEnLetraPref As Integer = 64

            Dim columnaEnLetraPosterior As Char = "A"           'inicializa la colimna con el formato char A
            ' Headers go in row 5 and data starts in row 6. Rows 1 to 3 hold the titles and row 4
            ' stays blank.
            Dim filaGrilla As Integer = 5                       ' fila del grid donde se comienza a escribir

            'ciclo en el cual se busca el nombre de las columnas en el GRID y se va preguntando por cada uno, el ciclo termina
            'cuando la cantidad de veces del ciclo es igual que el numero de columnas visibles.
            For Each col As DataGridViewColumn In DataGridView1.Columns
                'Verificamos si la tabla permite visualizar la columna. Este punto es indispensable
                'si tenemos en cuenta que en el DataGridView se pueden ocultar columnas
                'entonces no se deben exportar.
                If col.Visible = True Then
                    'Preguntamos si la letra columnaEnLetra es igual que Z, es el limite de letras disponibles
                    'ya que solamente hay 26 letras en el abecedario.
                    If columnaEnLetraPosterior = "Z" Then
                        ' After Z the letter restarts at A and the prefix moves on, so the column
                        ' after Z is AA, then AB.
                        columnaEnLetraPosterior = "A"           'reiniciamos la letra columnaEnLetraPosterior para que vuelva a ser "A"
                        numColEnLetra = 65
                        numColEnLetraPref = numColEnLetraPref + 1
                        prefijoLetra = Chr(numColEnLetraPref)
                    Else
                        numColEnLetra = numColEnLetra + 1 ' Caso contrario columnaEnLetra tomará el valor de la letra entante en código ASCII +1
                        columnaEnLetraPosterior = Chr(numColEnLetra) 'aumentamos el valor la letra de la columna
                    End If


                    ' With the 13 columns of this report, the last header cell is M5.
                    columnaEnLetra = prefijoLetra + columnaEnLetraPosterior & filaGrilla.ToString
                    'Llenamos de valor las cabeceras de las columnas:
                    With hoja.Range(columnaEnLetra, Type.Missing)
                        .Value = col.HeaderText
                        .EntireColumn.Font.Size = 8
                        'Veriicamos si la columna contiene valores númericos. Así podemos darle formato al
                        'momento de exportar los valores, dejando el Excel a una familiaridad del GRID.
                        If col.ValueType Is GetType(System.Decimal) OrElse col.ValueType Is GetType(System.Double) Then

                            ' NumberFormat takes Excel's invariant codes, so the separators are the
                            ' invariant ones and the format is "#,0.00" whatever the culture.
                            .EntireColumn.NumberFormat = "#" + separadorMiles + "0" + separadorDecimal + "00"

                        End If

                    End With

                End If

            Next
            'Se toma la fila de cabeceras del grid como rango (Range).
            'El rango por ejemplo será de A5 a J5
            rango = hoja.Range("A" & filaGrilla.ToString, prefijoLetra + columnaEnLetraPosterior & filaGrilla.ToString)

            'Creamos el borde de la cabecera del GRID
            rango.BorderAround(1, Microsoft.Office.Interop.Excel.XlBorderWeight.xlMedium, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic, Type.Missing)

            ' Keeps the last header column, for example "M", because the row loop below reuses and
            ' resets the letter variables.
            Dim prefijo, columnaEnLetraPosteriorF0, prefijoF0 As String
            prefijoF0 = prefijoLetra
            prefijo = prefijoLetra
            columnaEnLetraPosteriorF0 = columnaEnLetraPosterior
            Dim filaGrillaF As Integer = filaGrilla + 1
            Dim columnaEnCeldas As String = Nothing


            'Ciclo que recorre las filas del GRID, tiene como limitación las columnas(columnas)
            For Each row As DataGridViewRow In DataGridView1.Rows
                ' Reset for every grid row so each sheet row starts again at column A.
                prefijo = ""
                numColEnLetraPref = 64
                numColEnLetra = 64
                columnaEnLetraPosterior = "A"                 ' iniciamos la columna con el valor A      

                For Each col As DataGridViewColumn In DataGridView1.Columns

                    If col.Visible = True Then
                        'Preguntamos si la letra columnaEnLetra es igual que Z, es el limite de letras disponibles
                        'ya que solamente hay 26 letras en el abecedario.
                        If columnaEnLetraPosterior = "Z" Then
                            columnaEnLetraPosterior = "A"           'reiniciamos la letra columnaEnLetra para que vuelva a ser "A"
                            numColEnLetra = 65
                            numColEnLetraPref = numColEnLetraPref + 1
                            prefijo = Chr(numColEnLetraPref)

                        Else
                            numColEnLetra = numColEnLetra + 1 ' Caso contrario columnaEnLetra tomará el valor de la letra entante en código ASCII +1
                            columnaEnLetraPosterior = Chr(numColEnLetra) 'aumentamos el valor la letra de la columna
                        End If

                        'Establecemos la columna y en la fila en la que se escribe
                        columnaEnCeldas = prefijo + columnaEnLetraPosterior

                        ' Establecemos la celda que se va escribir 
                        'Aquí se escribe el valor de las celdas ya sean normales o numéricas.
                        hoja.Cells(filaGrillaF, columnaEnCeldas) = IIf(IsDBNull(row.Cells(col.Index).Value), "", row.Cells(col.Index).Value)

                    End If

                Next
                'Se crean los bordes del Grid pera las filas del DataGridView1.
                'el rango es establecido en la columna final (prefijoLetra + columnaEnLetraPosterior ) y de la fila 6 en adelante
                'ya que de la 1 a la 3 son los titúlos y la 5 las cabeceras.
                rango1 = hoja.Range("A" & filaGrillaF.ToString, columnaEnCeldas + filaGrillaF.ToString)

                rango1.Rows.BorderAround(Type.Missing, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic, Type.Missing)

                rango1.Select()

                filaGrillaF = filaGrillaF + 1

            Next
            ' ultimoF is one past the last data row. With two rows written to rows 6 and 7 it is
            ' 8, so the ranges below end at row 7.
            Dim ultimoF As Integer = filaGrillaF

            prefijo = "" 'prefijo para crear bordes horizontales
            numColEnLetra = 65 ' asignamos la letra de la columna en Ascii
            numColEnLetraPref = 65

            'variables que nos permiten crear los bordes horizontales
            columnaEnLetraPosterior = "A"
            ' Draws a box around each visible column, from the header row down to the last data
            ' row.
            For Each col As DataGridViewColumn In DataGridView1.Columns

                If col.Visible = True Then
                    With hoja
                        Dim rangoHorizontal As Microsoft.Office.Interop.Excel.Range = hoja.Range(prefijo + columnaEnLetraPosterior & filaGrilla.ToString, _
                              prefijo + columnaEnLetraPosterior & (ultimoF - 1).ToString())
                        rangoHorizontal.BorderAround(Type.Missing, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic, Type.Missing)
                        If columnaEnLetraPosterior = "Z" Then
                            columnaEnLetraPosterior = "A"           'reiniciamos la letra columnaEnLetra para que vuelva a ser "A"
                            numColEnLetra = 65
                            prefijo = Chr(numColEnLetraPref)
                            numColEnLetraPref = numColEnLetraPref + 1
                        Else
                            numColEnLetra = numColEnLetra + 1 ' Caso contrario columnaEnLetra tomará el valor de la letra entante en código ASCII +1
                            columnaEnLetraPosterior = Chr(numColEnLetra) 'aumentamos el valor la letra de la columna
                        End If
                    End With
                End If
            Next
            With hoja
                'Ajustamos el ancho de las columnas al contenido y bordeamos toda la tabla
                Dim rango2 As Microsoft.Office.Interop.Excel.Range = hoja.Range("A" & filaGrilla.ToString, prefijoF0 + columnaEnLetraPosteriorF0 & (ultimoF - 1).ToString)
                rango2.Select()
                rango2.Columns.AutoFit()

                rango2.Columns.BorderAround(1, Microsoft.Office.Interop.Excel.XlBorderWeight.xlMedium, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic, Type.Missing)

            End With

        End With




        'Liberamos la memoria de la hoja.
        hoja = Nothing
        ' Excel is left open and visible with the new workbook, and only the wait cursor is
        ' cleared.
        Appexcel.Cursor = Microsoft.Office.Interop.Excel.XlMousePointer.xlDefault


    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        ' Without a year the server request would be sent with an empty anio.
        If CBanios.Text = "" Then
            MsgBox("Seleccione el año a generar", MsgBoxStyle.Critical, "Verifique..!!")
            Exit Sub
        End If


        cargarambosreportes()
        ' The grid must be loaded first because the balance is read from its Total cells.
        obtenerSaldo()
    End Sub

    Private Sub Button5_Click_1(sender As Object, e As EventArgs) Handles Button5.Click
        ' The third heading line is the generation date, shown in the current culture's date
        ' format.
        ExportarDatosExcel(DataGridView1, "Fecha de generación: " & Now.Date)
    End Sub

    Private Sub GroupPanel1_Click(sender As Object, e As EventArgs) Handles GroupPanel1.Click

    End Sub
End Class
