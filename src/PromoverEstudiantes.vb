''' <summary>
''' Lists the students of a chosen source grade and section from the API, shows them in a grid with
''' an added checkbox column, and posts a promotion to the chosen target grade, section and year for
''' each ticked row. The search path runs cargargrilla, which binds the data and then calls
''' formatogrilla to label the columns and append the checkbox column at index 6. The promote,
''' select-all and Button1 handlers all read that column by position, so a search must come first.
''' Picking a source grade or year refills the target grade or year box with only equal or later
''' choices.
''' </summary>
Public Class PromoverEstudiantes


    Sub cargargrilla()
        If CbGrado.Text.Trim = "" OrElse CbSeccion.Text.Trim = "" OrElse CbAnio.Text.Trim = "" Then
            MessageBox.Show("Debe ingresar los datos de grado, seccion y año origen.", "Mensaje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Reset the grid
        DgEstudiantes.DataSource = Nothing
        ' Clearing the columns also removes the checkbox column added by the previous search, so
        ' repeated searches do not pile up extra Promover columns.
        DgEstudiantes.Columns.Clear()

        ' Prepare request data
        Dim requestData As New Dictionary(Of String, String) From {
            {"grado", CbGrado.Text},
            {"seccion", CbSeccion.Text}
        }

        ' Get students data
        Dim response = ApiClient.GetSync("estudiantes.listar_por_grado_seccion", requestData)

        ' The success flag is compared as lowercase text. On failure nothing is bound,
        ' formatogrilla exits on zero columns, and the no-data message below is shown.
        If response("success").ToString().ToLower() = "true" Then
            Dim estudiantes = ApiClient.ToDataTable(response)
            DgEstudiantes.DataSource = estudiantes
        End If

        ' This must run after binding because it addresses columns 0 to 5 by position and appends
        ' the checkbox as index 6.
        Call formatogrilla()

        ' Display warning if no results
        If DgEstudiantes.Rows.Count = 0 Then
            MessageBox.Show("No existen datos para la consulta realizada.", "VERIFIQUE..!!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Sub formatogrilla()
        ' With no bound columns, index 0 to 5 would not exist, so formatting is skipped.
        If DgEstudiantes.Columns.Count = 0 Then Exit Sub
        Dim NewColumn As New DataGridViewCheckBoxColumn
        DgEstudiantes.Columns(0).HeaderText = "DNI"
        DgEstudiantes.Columns(1).HeaderText = "NOMBRES"
        DgEstudiantes.Columns(2).HeaderText = "APELLIDOS"
        DgEstudiantes.Columns(3).HeaderText = "AÑO"
        DgEstudiantes.Columns(4).HeaderText = "GRADO"
        DgEstudiantes.Columns(5).HeaderText = "SEC."
        NewColumn.HeaderText = "PROMOVER"
        NewColumn.Name = "Promover"
        DgEstudiantes.Columns.Add(NewColumn)
        ' Widths are fractions of the grid width that add up to 0.77. For an 800 px grid this
        ' gives 80, 120, 120, 64, 96, 56 and 80 px, about 616 px in total.
        DgEstudiantes.Columns(0).Width = DgEstudiantes.Width * 0.1
        DgEstudiantes.Columns(1).Width = DgEstudiantes.Width * 0.15
        DgEstudiantes.Columns(2).Width = DgEstudiantes.Width * 0.15
        DgEstudiantes.Columns(3).Width = DgEstudiantes.Width * 0.08
        DgEstudiantes.Columns(4).Width = DgEstudiantes.Width * 0.12
        DgEstudiantes.Columns(5).Width = DgEstudiantes.Width * 0.07
        DgEstudiantes.Columns(6).Width = DgEstudiantes.Width * 0.1
    End Sub

    Private Sub BtnBuscar_Click(sender As Object, e As EventArgs) Handles BtnBuscar.Click
        Call cargargrilla()
    End Sub


    Sub limpiargrilla()

    End Sub

    Private Sub BtnPromover_Click(sender As Object, e As EventArgs) Handles BtnPromover.Click
        If CbGradoPromov.Text.Trim = "" OrElse CbSeccPromov.Text.Trim = "" OrElse CbAnioPromov.Text.Trim = "" Then
            MessageBox.Show("Debe ingresar los datos de grado, seccion y año a promover", "Mensaje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim promovidos As Integer = 0
        For Each fila As DataGridViewRow In DgEstudiantes.Rows
            ' A checkbox cell that was never touched holds Nothing, which compares as False here,
            ' so only rows ticked by the user or by the select-all box are processed.
            If fila.Cells(6).Value = True Then      'Evalúo el checkbox
                Dim añooriginal As String = CStr(fila.Cells(3).Value)
                Dim dni As String = CStr(fila.Cells(0).Value)
                ' The display name puts the surname (cell 2) before the given names (cell 1).
                Dim noms As String = CStr(fila.Cells(2).Value & " " & fila.Cells(1).Value)

                ' Check if already registered
                If Conexion.MatriculaRegistrada(CbAnioPromov.Text, dni) Then
                    MsgBox("El alumno " & noms & " ya esta matriculado en el año lectivo " & añooriginal & ", VERIFIQUE", MsgBoxStyle.Critical)
                    Continue For
                End If

                ' Prepare request data
                Dim requestData As New Dictionary(Of String, String) From {
                    {"matricula_anio", CbAnioPromov.Text},
                    {"matricula_grado", CbGradoPromov.Text},
                    {"matricula_seccion", CbSeccPromov.Text},
                    {"matricula_estudiante", CStr(fila.Cells(0).Value)}
                }

                ' Call API
                Dim response = ApiClient.PostSync("estudiantes.promover", requestData)
                ' Each successful post adds to the count. A failed post shows the API message for
                ' that student and does not stop the loop.
                If response("success").ToString().ToLower() = "true" Then
                    promovidos += 1
                Else
                    MsgBox("No se pudo promover al alumno " & noms & ": " & ApiClient.GetStringValue(response, "message"), MsgBoxStyle.Critical)
                End If
            End If
        Next
        ' Any success produces the success message, even if other rows failed. For example, with 3
        ' ticked rows, 1 already registered and 2 posted successfully, the count is 2, so the
        ' success message follows one warning.
        If promovidos > 0 Then
            MsgBox("Los estudiantes seleccionados fueron promovidos correctamente.")
        Else
            MsgBox("No se promovió ningún estudiante, verifique.", MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub CbGrado_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CbGrado.SelectedIndexChanged
        ' Source index 0 offers SEGUNDO through QUINTO with SEGUNDO preselected, and each higher
        ' index drops the lowest option. Index 4 or above, or -1 after clearing, leaves only
        ' EGRESADO.
        Select Case CbGrado.SelectedIndex
            Case 0
                CbGradoPromov.Items.Clear()
                CbGradoPromov.Text = "SEGUNDO"
                CbGradoPromov.Items.Add("SEGUNDO")
                CbGradoPromov.Items.Add("TERCERO")
                CbGradoPromov.Items.Add("CUARTO")
                CbGradoPromov.Items.Add("QUINTO")

            Case 1
                CbGradoPromov.Items.Clear()
                CbGradoPromov.Text = "TERCERO"
                CbGradoPromov.Items.Add("TERCERO")
                CbGradoPromov.Items.Add("CUARTO")
                CbGradoPromov.Items.Add("QUINTO")

            Case 2
                CbGradoPromov.Items.Clear()
                CbGradoPromov.Text = "CUARTO"
                CbGradoPromov.Items.Add("CUARTO")
                CbGradoPromov.Items.Add("QUINTO")

            Case 3
                CbGradoPromov.Items.Clear()
                CbGradoPromov.Text = "QUINTO"
                CbGradoPromov.Items.Add("QUINTO")

            Case Else
                CbGradoPromov.Items.Clear()
                CbGradoPromov.Text = "EGRESADO"
                CbGradoPromov.Items.Add("EGRESADO")

        End Select
    End Sub

    Private Sub CbAnio_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CbAnio.SelectedIndexChanged
        ' This follows the same pattern for years: index 0 preselects 2023 and offers up to 2026,
        ' each higher index drops the earliest year, and any other index leaves only 2027.
        Select Case CbAnio.SelectedIndex
            Case 0
                CbAnioPromov.Items.Clear()
                CbAnioPromov.Text = "2023"
                CbAnioPromov.Items.Add("2023")
                CbAnioPromov.Items.Add("2024")
                CbAnioPromov.Items.Add("2025")
                CbAnioPromov.Items.Add("2026")
            Case 1
                CbAnioPromov.Items.Clear()
                CbAnioPromov.Text = "2024"
                CbAnioPromov.Items.Add("2024")
                CbAnioPromov.Items.Add("2025")
                CbAnioPromov.Items.Add("2026")
            Case 2
                CbAnioPromov.Items.Clear()
                CbAnioPromov.Text = "2025"
                CbAnioPromov.Items.Add("2025")
                CbAnioPromov.Items.Add("2026")
            Case 3
                CbAnioPromov.Items.Clear()
                CbAnioPromov.Text = "2026"
                CbAnioPromov.Items.Add("2026")
            Case Else
                CbAnioPromov.Items.Clear()
                CbAnioPromov.Text = "2027"
                CbAnioPromov.Items.Add("2027")

        End Select
    End Sub

    ''' <summary>
    ''' The same value is written into column 6 of every row, overwriting any ticks set by hand. An
    ''' empty grid has no rows, so nothing is touched.
    ''' </summary>
    Private Sub CheckBoxX1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxX1.CheckedChanged
        If Me.CheckBoxX1.Checked.Equals(True) Then
            For Each fila As DataGridViewRow In DgEstudiantes.Rows
                fila.Cells(6).Value = True
            Next
        Else
            For Each fila As DataGridViewRow In DgEstudiantes.Rows
                fila.Cells(6).Value = False
            Next
        End If
    End Sub

    Private Sub BtnCancelar_Click(sender As Object, e As EventArgs) Handles BtnCancelar.Click
        Me.Close()
    End Sub

    Private Sub PromoverEstudiantes_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' One message box appears per row, reporting its checkbox state. Convert.ToBoolean turns an
    ''' untouched Nothing cell into False.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        For Each fila As DataGridViewRow In DgEstudiantes.Rows
            If Convert.ToBoolean(fila.Cells(6).Value) Then MessageBox.Show("Imprimir: " & Convert.ToBoolean(fila.Cells(6).Value).ToString) Else MessageBox.Show("No Imprimir: " & Convert.ToBoolean(fila.Cells(6).Value).ToString)
        Next
    End Sub
End Class
