' Windows form that lists, adds, edits and deletes expense records through a remote API and
' exports the grid to Excel. On load the grid is filled from "egresos.listar" and the form is put
' in browse state. Nuevo and Modificar unlock the inputs, and Guardar or the second Modificar
' click posts them as a string dictionary, then reloads the grid. A grid click copies the row into
' the inputs, and TxtId carries its id to the update. BtnModificar's caption is the edit-mode flag
' ("Modificar" starts editing, "Actualizar" sends), and Option Strict Off lets the late-bound
' Excel calls and Object-to-String assignments compile.
Option Strict Off

Imports System.Data

Imports Excel = Microsoft.Office.Interop.Excel



Public Class Egresos


    ''' <summary>
    ''' The grid is filled before the buttons and inputs are set to browse state, so the form opens
    ''' read-only.
    ''' </summary>
    Private Sub Egresos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        llenardata()
        reestablecer()
    End Sub

    ''' <summary>
    ''' Only the visible inputs are cleared: TxtId and DTPickEmision keep their values, so TxtId
    ''' still holds the last selected id after a clear.
    ''' </summary>
    Sub limpiar()
        txtnumcomprobante.Clear()
        txtEntidad.Clear()
        txtMontoegreso.Clear()
        txtSustento.Clear()
        Me.CBtipodocumento.Text = ""

    End Sub

    ''' <summary>
    ''' Validated runs after focus leaves the box. IsNumeric is False for empty text too, so leaving
    ''' the amount blank also blanks it, shows the message and pulls focus back.
    ''' </summary>
    Private Sub txtMontoegreso_Validated(sender As Object, e As EventArgs) Handles txtMontoegreso.Validated
        If Not IsNumeric(txtMontoegreso.Text) Then
            txtMontoegreso.Text = ""
            MsgBox("Debe ingresar el Monto", vbCritical)
            txtMontoegreso.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The API call takes no parameters. The success flag is compared as lowered text, so a JSON
    ''' true (ToString "True") passes. On any other value the grid is bound to a new, column-less
    ''' DataTable, and formatodatagrid then returns at once.
    ''' </summary>
    Sub llenardata()
        Dim dt As New DataTable
        Dim respJ As Newtonsoft.Json.Linq.JObject = ApiClient.GetSync("egresos.listar", New Dictionary(Of String, String))
        If respJ("success").ToString().ToLower() = "true" Then
            dt = ApiClient.ToDataTable(respJ)
        End If
        Me.DgvEgresos.DataSource = dt
        formatodatagrid()
    End Sub
    ''' <summary>
    ''' Indexes the columns by position, so the API must return at least seven columns in this
    ''' order: id, document type, number, entity, note, amount, date. Widths are fractions of the
    ''' grid width taken at call time, e.g. a 1000-pixel grid gives the entity column CInt(1000 *
    ''' 0.23) = 230 pixels.
    ''' </summary>
    Sub formatodatagrid()
        If Me.DgvEgresos.Columns.Count = 0 Then Return

        Me.DgvEgresos.Columns(0).HeaderText = "Id"
        ' The "Id" name is how BtnEliminar finds this column, so renaming it here breaks deletion.
        Me.DgvEgresos.Columns(0).Name = "Id"
        Me.DgvEgresos.Columns(0).Visible = False
        Me.DgvEgresos.Columns(1).HeaderText = "DOCUMENTO"
        Me.DgvEgresos.Columns(2).HeaderText = "NÚMERO"
        Me.DgvEgresos.Columns(3).HeaderText = "ENTIDAD/EMISOR"
        Me.DgvEgresos.Columns(4).HeaderText = "SUSTENTO"
        Me.DgvEgresos.Columns(5).HeaderText = "MONTO"
        Me.DgvEgresos.Columns(6).HeaderText = "FECHA"

        Me.DgvEgresos.Columns(0).Width = CInt(Me.DgvEgresos.Width * 0.04)
        Me.DgvEgresos.Columns(1).Width = CInt(Me.DgvEgresos.Width * 0.15)
        Me.DgvEgresos.Columns(2).Width = CInt(Me.DgvEgresos.Width * 0.12)
        Me.DgvEgresos.Columns(3).Width = CInt(Me.DgvEgresos.Width * 0.23)
        Me.DgvEgresos.Columns(4).Width = CInt(Me.DgvEgresos.Width * 0.23)
        Me.DgvEgresos.Columns(5).Width = CInt(Me.DgvEgresos.Width * 0.12)
        Me.DgvEgresos.Columns(6).Width = CInt(Me.DgvEgresos.Width * 0.12)

        Me.DgvEgresos.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
        ' These format strings only act on numeric and date cell values; cells holding text are
        ' shown as they are.
        Me.DgvEgresos.Columns(5).DefaultCellStyle.Format = "##,##0.00"
        Me.DgvEgresos.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
        Me.DgvEgresos.Columns(6).DefaultCellStyle.Format = "dd-MM-yyyy"
    End Sub


    ''' <summary>
    ''' Copies every column of the current row into the inputs by position, including the hidden id
    ''' into TxtId, which the update later sends as id_egreso. The values are Objects converted
    ''' implicitly because Option Strict is off.
    ''' </summary>
    Private Sub DgvEgresos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvEgresos.CellContentClick
        If DgvEgresos.CurrentCell.Selected = True Then
            Me.DgvEgresos.CurrentRow.Selected = True
        End If
        Me.TxtId.Text = Me.DgvEgresos.Rows(Me.DgvEgresos.CurrentRow.Index).Cells(0).Value
        Me.CBtipodocumento.Text = Me.DgvEgresos.Rows(Me.DgvEgresos.CurrentRow.Index).Cells(1).Value
        Me.txtnumcomprobante.Text = Me.DgvEgresos.Rows(Me.DgvEgresos.CurrentRow.Index).Cells(2).Value
        Me.txtEntidad.Text = Me.DgvEgresos.Rows(Me.DgvEgresos.CurrentRow.Index).Cells(3).Value
        Me.txtSustento.Text = Me.DgvEgresos.Rows(Me.DgvEgresos.CurrentRow.Index).Cells(4).Value
        Me.txtMontoegreso.Text = Me.DgvEgresos.Rows(Me.DgvEgresos.CurrentRow.Index).Cells(5).Value
        Me.DTPickEmision.Value = Me.DgvEgresos.Rows(Me.DgvEgresos.CurrentRow.Index).Cells(6).Value
    End Sub

    ''' <summary>
    ''' New-record mode: inputs are cleared and unlocked, and Modificar and Eliminar are disabled,
    ''' so only Guardar or Cancelar can follow.
    ''' </summary>
    Private Sub btnNuevo_Click_1(sender As Object, e As EventArgs) Handles btnNuevo.Click
        limpiar()
        Me.btnNuevo.Enabled = False
        Me.BtnGuardar.Enabled = True
        Me.BtnCancelar.Enabled = True
        Me.BtnModificar.Enabled = False
        Me.BtnEliminar.Enabled = False
        '--------------- tipos de texbox
        Me.txtnumcomprobante.Enabled = True
        Me.txtEntidad.Enabled = True
        Me.txtMontoegreso.Enabled = True
        Me.txtSustento.Enabled = True
        Me.CBtipodocumento.Enabled = True
        ' ---------------

        ' --------- tipos de datetimepicker
        Me.DTPickEmision.Enabled = True
        ' --------- fin tipo datetimepicker

        Me.CBtipodocumento.Focus()
    End Sub

    ''' <summary>
    ''' Leaves new or edit mode. reestablecer also resets Modificar's caption, so an interrupted
    ''' edit does not leave the button on "Actualizar".
    ''' </summary>
    Private Sub BtnCancelar_Click_1(sender As Object, e As EventArgs) Handles BtnCancelar.Click
        limpiar()
        reestablecer()
    End Sub

    ''' <summary>
    ''' Browse state: only Nuevo, Modificar and Eliminar work, and all inputs are locked. The
    ''' caption reset is what makes the next Modificar click start an edit instead of sending an
    ''' update.
    ''' </summary>
    Sub reestablecer()
        Me.btnNuevo.Enabled = True
        Me.BtnGuardar.Enabled = False
        Me.BtnCancelar.Enabled = False
        Me.BtnModificar.Enabled = True
        Me.BtnModificar.Text = "Modificar"
        Me.BtnEliminar.Enabled = True
        Me.txtnumcomprobante.Enabled = False
        Me.txtEntidad.Enabled = False
        Me.txtMontoegreso.Enabled = False
        Me.txtSustento.Enabled = False
        Me.CBtipodocumento.Enabled = False
        Me.DTPickEmision.Enabled = False
    End Sub

    ''' <summary>
    ''' The checks run in order and stop at the first empty field, so one message is shown per
    ''' click. The note (txtSustento) is never required. The amount is only checked for emptiness
    ''' here, because its numeric check is in txtMontoegreso_Validated.
    ''' </summary>
    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        Try
            ' === Validaciones locales ===
            If CBtipodocumento.Text = "" Then
                MsgBox("Debe seleccionar el tipo de documento, VERIFIQUE", vbCritical)
                CBtipodocumento.Show()
            ElseIf txtnumcomprobante.Text = "" Then
                MsgBox("Debe registrar el número de documento, VERIFIQUE", vbCritical)
                txtnumcomprobante.Show()
            ElseIf txtEntidad.Text = "" Then
                MsgBox("Registre la Entidad, VERIFIQUE", vbCritical)
                txtEntidad.Show()
            ElseIf txtMontoegreso.Text = "" Then
                MsgBox("Registre el monto, VERIFIQUE", vbCritical)
                txtMontoegreso.Show()
            Else
                ' Two dates are sent: fecha_operacion is the picker's date without time, and
                ' fecha_registro is the local time at the click as "yyyy-MM-dd HH:mm:ss" on a
                ' 24-hour clock.
                Dim fecha_registro As Date = Date.Now
                Dim fregistro As String = Format(fecha_registro, "yyyy-MM-dd HH:mm:ss")
                Dim datos As New Dictionary(Of String, String) From {
                    {"tipodedocumento", CBtipodocumento.Text},
                    {"numdocumento", txtnumcomprobante.Text},
                    {"entidadproveedora", txtEntidad.Text},
                    {"monto_egreso", txtMontoegreso.Text},
                    {"comentario", txtSustento.Text},
                    {"fecha_operacion", DTPickEmision.Value.ToString("yyyy-MM-dd")},
                    {"fecha_registro", fregistro},
                    {"usuario_reg", Conexion.DniLogueado}
                }
                ' After a successful insert the grid is reloaded and the inputs cleared, but the
                ' buttons stay in new-record mode, so more records can be typed and saved until
                ' Cancelar is pressed.
                Dim respJ As Newtonsoft.Json.Linq.JObject = ApiClient.PostSync("egresos.insertar", datos)
                If respJ("success").ToString().ToLower() = "true" Then
                    MsgBox("El registro del egreso fue correctamente realizado.")
                    llenardata()
                    limpiar()
                Else
                    ' A server message is shown when present; an empty one is replaced by a fixed
                    ' text.
                    Dim msg As String = ApiClient.GetStringValue(respJ, "message")
                    If msg = "" Then msg = "No se pudo insertar el egreso"
                    MsgBox(msg, vbCritical)
                End If
            End If
        Catch ex As Exception
            ' Any exception, network or parsing included, is shown in full with its stack trace.
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation first and only then reads the current row, so answering No never
    ''' touches the grid. With no current row, for example an empty grid, nothing is sent.
    ''' </summary>
    Private Sub BtnEliminar_Click(sender As Object, e As EventArgs) Handles BtnEliminar.Click

        Dim result As DialogResult = MessageBox.Show("¿Esta seguro que desea eliminar este registro?", "Mensaje", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If result = DialogResult.Yes Then
            Dim row As DataGridViewRow
            row = Me.DgvEgresos.CurrentRow
            If row Is Nothing Then Return
            ' The cell is found by the name set in formatodatagrid and sent back as text, e.g. a
            ' cell value 17 becomes 17 and then "17". The inputs are not cleared after deletion.
            Dim valorcelda As Integer = Convert.ToInt32(row.Cells("Id").Value)

            Dim datos As New Dictionary(Of String, String) From {
                {"id_egreso", valorcelda.ToString()}
            }
            Dim respJ As Newtonsoft.Json.Linq.JObject = ApiClient.PostSync("egresos.eliminar", datos)
            If respJ("success").ToString().ToLower() = "true" Then
                llenardata()
            Else
                Dim msg As String = ApiClient.GetStringValue(respJ, "message")
                If msg = "" Then msg = "No se pudo eliminar el registro"
                MsgBox(msg, vbCritical)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Both steps share one button. While the caption is "Modificar", a non-empty txtEntidad is
    ''' taken as proof that a row was loaded by a grid click, and the inputs are unlocked for
    ''' editing. Otherwise the update is sent using TxtId.
    ''' </summary>
    Private Sub BtnModificar_Click(sender As Object, e As EventArgs) Handles BtnModificar.Click
        If BtnModificar.Text = "Modificar" Then
            If Me.txtEntidad.Text = "" Then
                MsgBox("Debe seleccionar el Registro a modificar", vbCritical)
            Else
                ' --------------- tipos de texbox
                Me.txtnumcomprobante.Enabled = True
                Me.txtEntidad.Enabled = True
                Me.txtMontoegreso.Enabled = True
                Me.txtSustento.Enabled = True
                Me.CBtipodocumento.Enabled = True
                Me.DTPickEmision.Enabled = True

                ' botones
                Me.btnNuevo.Enabled = False
                Me.BtnEliminar.Enabled = False
                Me.BtnCancelar.Enabled = True
                Me.BtnModificar.Enabled = True
                ' Changing the caption is what sends the next click of this button to the update
                ' branch.
                Me.BtnModificar.Text = "Actualizar"
            End If
        Else
            ' Sends the same keys as the insert plus id_egreso, and fecha_registro is set again to
            ' the time of the update.
            Try
                Dim fecha_registro As Date = Date.Now
                Dim fregistro As String = Format(fecha_registro, "yyyy-MM-dd HH:mm:ss")
                Dim datos As New Dictionary(Of String, String) From {
                    {"id_egreso", Me.TxtId.Text},
                    {"tipodedocumento", CBtipodocumento.Text},
                    {"numdocumento", txtnumcomprobante.Text},
                    {"entidadproveedora", txtEntidad.Text},
                    {"monto_egreso", txtMontoegreso.Text},
                    {"comentario", txtSustento.Text},
                    {"fecha_operacion", DTPickEmision.Value.ToString("yyyy-MM-dd")},
                    {"fecha_registro", fregistro},
                    {"usuario_reg", Conexion.DniLogueado}
                }
                Dim respJ As Newtonsoft.Json.Linq.JObject = ApiClient.PostSync("egresos.actualizar", datos)
                If respJ("success").ToString().ToLower() = "true" Then
                    ' On success the form goes back to browse state by hand, matching
                    ' reestablecer. On failure it stays in edit mode with "Actualizar", so the
                    ' user can fix the fields and click again.
                    MsgBox("El registro fue actualizado", vbExclamation)
                    ' --------------- tipos de texbox
                    Me.txtnumcomprobante.Enabled = False
                    Me.txtEntidad.Enabled = False
                    Me.txtMontoegreso.Enabled = False
                    Me.txtSustento.Enabled = False
                    Me.CBtipodocumento.Enabled = False
                    Me.DTPickEmision.Enabled = False

                    limpiar()

                    Me.btnNuevo.Enabled = True
                    Me.BtnModificar.Enabled = True
                    Me.BtnModificar.Text = "Modificar"
                    Me.BtnGuardar.Enabled = False
                    Me.BtnEliminar.Enabled = True
                    Me.BtnCancelar.Enabled = False
                Else
                    Dim msg As String = ApiClient.GetStringValue(respJ, "message")
                    If msg = "" Then msg = "No se logró actualizar el registro"
                    MsgBox(msg, vbCritical)
                End If
            Catch ex As Exception
                ' The exception detail is dropped here; only a fixed message is shown.
                MsgBox("No se logró actualizar el registro", vbCritical)
            End Try
            ' The grid is reloaded after every update attempt, whether it succeeded, failed or
            ' threw.
            llenardata()
        End If
    End Sub

    ''' <summary>
    ''' Exports what the grid shows now; the timestamp ends up in the sheet's third title line.
    ''' </summary>
    Private Sub BtnExportar_Click(sender As Object, e As EventArgs) Handles BtnExportar.Click
        Dim fecha_registro As Date = Date.Now
        Dim lafechaactual As String = Format(fecha_registro, "yyyy-MM-dd HH:mm:ss")
        ExportarDatosExcel(Me.DgvEgresos, "Reporte de egresos generado el " & lafechaactual)
    End Sub

    ''' <summary>
    ''' Late-bound export through CreateObject. Headers go in row 1 and data from row 2. It walks
    ''' ColumnCount, so hidden columns such as Id are written too. It returns False after showing
    ''' the error if any Excel call throws.
    ''' </summary>
    Function GridAExcel(ByVal ElGrid As DataGridView) As Boolean
        Dim Aplicacion As Object
        Dim LibroTrabajo As Object
        Dim HojaTrabajo As Object
        'Creamos los objetos de excel
        Aplicacion = CreateObject("Excel.Application")
        Try
            LibroTrabajo = Aplicacion.Workbooks.Add
            HojaTrabajo = LibroTrabajo.Worksheets.Add()
            Dim i As Integer
            Dim j As Integer
            Dim TotalColumnas As Integer
            Dim TotalFilas As Integer
            ' Headers go in row 1 and data from row 2.
            TotalColumnas = ElGrid.ColumnCount
            TotalFilas = ElGrid.RowCount
            For i = 1 To TotalColumnas
                'Llenamos los titulos de columnas
                HojaTrabajo.Cells(1, i) = ElGrid.Columns(i - 1).HeaderText.ToString
            Next
            For i = 0 To TotalFilas - 1
                'Llenamos las filas
                For j = 0 To TotalColumnas - 1
                    HojaTrabajo.Cells(i + 2, j + 1) = ElGrid.Rows(i).Cells(j).Value
                Next
            Next
            Dim laFechaActual As String = DateTime.Now.ToString("dd-MM-yyyy")
            ' The name "Reporte realizado " plus a dd-MM-yyyy date is 29 characters, inside
            ' Excel's 31-character limit for sheet names.
            HojaTrabajo.Name = "Reporte realizado " + laFechaActual
            'Formateamos la primera fila de encabezados para que quede en negrita y centramos el texto
            HojaTrabajo.Rows(1).Font.Bold = 1
            HojaTrabajo.Rows(1).HorizontalAlignment = 3
            'Ajustamos el tamaño de las columnas al texto
            HojaTrabajo.Columns.AutoFit()

            ' Excel is made visible only after the sheet is filled. Setting the variables to
            ' Nothing drops these references; Excel stays open for the user.
            Aplicacion.Application.Visible = True
            HojaTrabajo = Nothing
            LibroTrabajo = Nothing
            Aplicacion = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
            Return False
        End Try

        Return True
    End Function


    ' Exportando a excel

    Public Sub ExportarDatosExcel(ByVal DataGridView1 As DataGridView, ByVal titulo As String)
        ' Layout: title lines in A1 to A3, headers in row 5, and data rows from row 6, with only
        ' visible columns written. With this form's grid, the hidden Id column is skipped and the
        ' six other headers land in A5 to F5.
        Dim CantidadDeColumnasActivas As Integer = DataGridView1.ColumnCount
        Dim appXL As Excel.Application
        Dim wbXl As Excel.Workbook
        Dim shXL As Excel.Worksheet

        appXL = New Excel.Application
        ' The wait cursor is set while filling and restored at the end. Excel is visible from the
        ' start, so the user watches the sheet fill.
        appXL.Cursor = Excel.XlMousePointer.xlWait
        appXL.Visible = True
        wbXl = appXL.Workbooks.Add

        shXL = wbXl.Worksheets(1)
        With shXL
            .Visible = Excel.XlSheetVisibility.xlSheetVisible
            .Activate()
            .Range("A1:A1").Merge()
            .Range("A1:A1").Value = "IE. COLEGIO EJEMPLO"
            .Range("A1:A1").Font.Bold = True
            .Range("A1:A1").Font.Size = 12
            .Range("A2:A2").Merge()
            .Range("A2:A2").Value = "REPORTE DE EGRESOS"
            .Range("A2:A2").Font.Bold = True
            .Range("A2:A2").Font.Size = 10
            .Range("A3:A3").Merge()
            .Range("A3:A3").Value = titulo
            .Range("A3:A3").Font.Bold = True
            .Range("A3:A3").Font.Size = 8
            Dim columna As Char
            ' numero starts one below the code of "A", so the first increment gives "A". After "Z"
            ' the letter restarts at "A" and indice2 adds a leading letter, e.g. visible column 26
            ' is "Z", 27 is "AA" and 28 is "AB".
            Dim numero As Byte = 64
            Dim valor As Integer
            ' NumberFormat takes Excel's invariant codes, so both separators are the invariant
            ' ones: "." as decimal and "," as group give the format "#,0.00".
            Dim coma As String = System.Globalization.CultureInfo.InvariantCulture.NumberFormat.NumberDecimalSeparator
            Dim separador As String = System.Globalization.CultureInfo.InvariantCulture.NumberFormat.NumberGroupSeparator
            Dim indice As String = ""
            Dim indice2 As String = ""
            Dim numero2 As Byte = 64
            columna = "A"
            valor = 5
            For Each columnasVisibles As DataGridViewColumn In DataGridView1.Columns
                If columnasVisibles.Visible = True Then
                    If columna = "Z" Then
                        columna = "A"
                        numero = 65
                        numero2 = numero2 + 1
                        indice2 = Chr(numero2)
                    Else
                        numero += 1
                        columna = Chr(numero)
                    End If
                    indice = indice2 & columna & valor.ToString
                    With .Range(indice)
                        .Value = columnasVisibles.HeaderText
                        .EntireColumn.Font.Size = 8
                        ' Only Decimal or Double columns get the number format, and it is applied
                        ' to the whole sheet column, data rows included.
                        If columnasVisibles.ValueType Is GetType(Decimal) OrElse columnasVisibles.ValueType Is GetType(Double) Then
                            .EntireColumn.NumberFormat = "#" & separador & "0" & coma & "00"
                        End If
                    End With
                End If
            Next columnasVisibles
            ' Header row border from A5 to the last header cell. aux1 and aux2 keep that last
            ' column's letter and prefix for the final table range.
            Dim Rangito As Excel.Range = .Range("A" & valor.ToString, indice2 & columna & valor.ToString)
            Rangito.BorderAround(1, Excel.XlBorderWeight.xlMedium)
            Dim aux1 As Char = columna
            Dim aux2 As String = indice2
            valor += 1
            indice2 = ""
            For Each LasFilas As DataGridViewRow In DataGridView1.Rows
                indice2 = ""
                numero2 = 64
                columna = "A"
                numero = 64
                ' The letter state is reset for each row so every row starts again at column A.
                ' The column loop then repeats the header loop's lettering, so each value lands
                ' under its header.
                For Each ColumnasVisibles As DataGridViewColumn In DataGridView1.Columns
                    If ColumnasVisibles.Visible = True Then
                        If columna = "Z" Then
                            columna = "A"
                            numero = 65
                            numero2 = numero2 + 1
                            indice2 = Chr(numero2)
                        Else
                            numero += 1
                            columna = Chr(numero)
                        End If
                        indice = indice2 & columna
                        ' DBNull cells are written as empty text; other values are passed to Excel
                        ' as they are.
                        .Cells(valor, indice) = IIf(IsDBNull(LasFilas.Cells(ColumnasVisibles.Index).Value), "", LasFilas.Cells(ColumnasVisibles.Index).Value)
                    End If
                Next
                ' A thin border is drawn around each data row from A to the last visible column
                ' written.
                With .Range("A" & valor.ToString, indice & valor.ToString)
                    .Rows.BorderAround(, Excel.XlBorderWeight.xlThin)
                    .Select()
                End With
                valor += 1
            Next LasFilas
            ' FillaFinal is one past the last data row, e.g. 10 grid rows fill rows 6 to 15 and
            ' FillaFinal is 16. With no rows it is 6, so the column ranges cover only the header
            ' row 5.
            Dim FillaFinal As Integer = valor
            indice2 = ""
            numero2 = 65
            numero = 65
            columna = "A"
            ' This loop builds each column's range from the current letter before advancing it, so
            ' numero and columna start at "A" itself rather than one below it.
            For Each columnasVisibles As DataGridViewColumn In DataGridView1.Columns
                If columnasVisibles.Visible = True Then
                    Rangito = .Range(columna & 5.ToString, indice2 & columna & (FillaFinal - 1).ToString)
                    Rangito.BorderAround(, Excel.XlBorderWeight.xlThin)
                    If columna = "Z" Then
                        columna = "A"
                        numero = 65
                        indice2 = Chr(numero2)
                        numero2 = numero2 + 1
                    Else
                        numero += 1
                        columna = Chr(numero)
                    End If
                End If
            Next columnasVisibles
            ' The whole table, from A5 to the last visible column on the last data row, is
            ' autofitted and given a medium outer border.
            Rangito = .Range("A" & 5.ToString, aux2 & aux1 & (FillaFinal - 1).ToString)
            Rangito.Select()
            Rangito.Columns.AutoFit()
            Rangito.Columns.BorderAround(1, Excel.XlBorderWeight.xlMedium)
        End With
        appXL.Cursor = Excel.XlMousePointer.xlDefault
    End Sub

End Class
