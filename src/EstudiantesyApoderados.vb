''' <summary>
''' Searches for students through ApiClient, lists them in the grid, and shows the selected
''' student's guardian. The search boxes and the Mostrar button run buscarestudiante, which replaces
''' the grid's data with the returned table and then labels and sizes the first three columns.
''' Changing the grid selection copies the row's ID and full name into the detail boxes and puts the
''' ID in TextBoxApoderado. buscarapoderado1 then sends that ID to fetch the guardian.
''' </summary>
Public Class EstudiantesyApoderados

    Private Sub EstudiantesyApoderados_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call limpiar()
    End Sub

    ''' <summary>
    ''' Exits on an empty grid before indexing columns 0 to 2. The widths are 15, 35 and 40 percent
    ''' of the grid width, so a 600-pixel grid gives 90, 210 and 240 pixels.
    ''' </summary>
    Public Sub MostrarCabecera()
        If DgvClientes.Columns.Count = 0 Then Exit Sub
        Me.DgvClientes.Columns(0).HeaderText = "DNI"
        Me.DgvClientes.Columns(1).HeaderText = "NOMBRES"
        Me.DgvClientes.Columns(2).HeaderText = "APELLIDOS"
        Me.DgvClientes.Columns(0).Width = CInt(DgvClientes.Width * 0.15)
        Me.DgvClientes.Columns(1).Width = CInt(DgvClientes.Width * 0.35)
        Me.DgvClientes.Columns(2).Width = CInt(DgvClientes.Width * 0.4)
        Me.DgvClientes.AlternatingRowsDefaultCellStyle.BackColor = Color.FloralWhite
        Me.DgvClientes.DefaultCellStyle.BackColor = Color.Beige
    End Sub


    Public Sub Mostrardatos()
        Dim resultado As Newtonsoft.Json.Linq.JObject = ApiClient.GetSync("clientes.listar_estudiantes", Nothing)
        ' The flag is compared in lower case, so "True" also counts; otherwise the grid keeps its
        ' previous data, and the formatting below still applies to it.
        If resultado("success").ToString().ToLower() = "true" Then
            DgvClientes.DataSource = ApiClient.ToDataTable(resultado)
        End If
        If DgvClientes.Columns.Count > 0 Then
            Me.DgvClientes.Columns(0).HeaderText = "DNI"
            Me.DgvClientes.Columns(1).HeaderText = "NOMBRES"
            Me.DgvClientes.Columns(2).HeaderText = "APELLIDOS"
            Me.DgvClientes.Columns(0).Width = CInt(DgvClientes.Width * 0.15)
            Me.DgvClientes.Columns(1).Width = CInt(DgvClientes.Width * 0.35)
            Me.DgvClientes.Columns(2).Width = CInt(DgvClientes.Width * 0.4)
            Me.DgvClientes.AlternatingRowsDefaultCellStyle.BackColor = Color.FloralWhite
            Me.DgvClientes.DefaultCellStyle.BackColor = Color.Beige
        End If
    End Sub
    Public Sub buscarestudiante()
        Try
            ' The paternal surname box is the main filter; the maternal surname and the names
            ' narrow it when typed.
            Dim args As New Dictionary(Of String, String) From {
                {"filtro", Txtbuscar.Text},
                {"materno", TxtBuscaMaterno.Text},
                {"nombre", TxtBuscaNombre.Text}
            }
            ' All three filters are sent on every search, and empty boxes go as empty strings
            ' rather than being left out.
            Dim resultado As Newtonsoft.Json.Linq.JObject = ApiClient.GetSync("clientes.buscar", args)
            If resultado("success").ToString().ToLower() = "true" Then
                DgvClientes.DataSource = ApiClient.ToDataTable(resultado)
            End If
            If DgvClientes.Columns.Count > 0 Then
                Me.DgvClientes.Columns(0).HeaderText = "DNI"
                Me.DgvClientes.Columns(1).HeaderText = "NOMBRES"
                Me.DgvClientes.Columns(2).HeaderText = "APELLIDOS"
                Me.DgvClientes.Columns(0).Width = CInt(DgvClientes.Width * 0.15)
                Me.DgvClientes.Columns(1).Width = CInt(DgvClientes.Width * 0.35)
                Me.DgvClientes.Columns(2).Width = CInt(DgvClientes.Width * 0.4)
                Me.DgvClientes.AlternatingRowsDefaultCellStyle.BackColor = Color.FloralWhite
                Me.DgvClientes.DefaultCellStyle.BackColor = Color.Beige
            End If
        Catch ex As Exception
            ' Any exception in the request, the table conversion or the formatting is reported
            ' with this same no-records message.
            MsgBox("No existen registros con los datos ingresados, verifique.")
        End Try
    End Sub

    Private Sub Txtbuscar_KeyDown(sender As Object, e As KeyEventArgs) Handles Txtbuscar.KeyDown
        ' KeyData includes modifier keys, so Shift+Enter or Ctrl+Enter does not match Keys.Enter
        ' and does not search.
        Select Case e.KeyData
            Case Keys.Enter
                Call buscarestudiante()

        End Select
    End Sub
    Public Sub buscarapoderado1()
        ' Clears both guardian boxes first, so an unsuccessful lookup cannot leave the previous
        ' student's guardian on screen.
        TxtDniApode.Text = ""
        TxtNombreApodera.Text = ""
        Try
            Dim args As New Dictionary(Of String, String) From {
                {"dni_apoderado", TextBoxApoderado.Text}
            }
            Dim resultado As Newtonsoft.Json.Linq.JObject = ApiClient.GetSync("clientes.buscar_apoderado", args)
            If resultado("success").ToString().ToLower() = "true" Then
                TxtDniApode.Text = ApiClient.GetStringValue(resultado, "dni_cliente")
                ' Builds the guardian's name as names then surnames, the reverse of the order used
                ' for the student on selection.
                TxtNombreApodera.Text = ApiClient.GetStringValue(resultado, "nombre_cliente") & " " & ApiClient.GetStringValue(resultado, "apellidos")
            End If

            ' An empty ID, from a false success flag or an empty field, is read as the student
            ' having no guardian; an exception skips this message.
            If TxtDniApode.Text = "" Then
                MsgBox("La persona seleccionada no tiene apoderado, debe registrarlo, verifique.")
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Runs on load and empties the main search box, the student detail boxes and the guardian
    ''' boxes.
    ''' </summary>
    Public Sub limpiar()
        Txtbuscar.Clear()
        TextBox1.Clear()
        TextBox2.Clear()
        TextBox3.Clear()
        TextBoxApoderado.Clear()
        TxtDniApode.Clear()
        TxtNombreApodera.Clear()
    End Sub

    Private Sub TxtBuscaMaterno_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles TxtBuscaMaterno.PreviewKeyDown
        Select Case e.KeyData
            Case Keys.Enter
                Call buscarestudiante()
        End Select
    End Sub

    Private Sub TxtBuscaNombre_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtBuscaNombre.KeyDown
        Select Case e.KeyData
            Case Keys.Enter
                Call buscarestudiante()
        End Select
    End Sub

    Private Sub BtnMostrar_Click_1(sender As Object, e As EventArgs) Handles BtnMostrar.Click
        Call buscarestudiante()
    End Sub

    Private Sub DgvClientes_SelectionChanged_1(sender As Object, e As EventArgs) Handles DgvClientes.SelectionChanged
        ' A search with no rows leaves no row to read nor a student to look up.
        If DgvClientes.CurrentRow Is Nothing Then Exit Sub
        Try
            If DgvClientes.CurrentCell.Selected = True Then
                DgvClientes.CurrentRow.Selected = True
            End If
            ' Reads cells by position, assuming columns 0, 1 and 2 are the ID, the names and the
            ' surnames.
            Dim DNI As String = DgvClientes.Rows(Me.DgvClientes.CurrentRow.Index).Cells(0).Value
            Dim Nombres As String = DgvClientes.Rows(Me.DgvClientes.CurrentRow.Index).Cells(1).Value
            Dim Apellidos As String = DgvClientes.Rows(Me.DgvClientes.CurrentRow.Index).Cells(2).Value
            ' Joins surnames then names, so names "Ana" and surnames "Rojas Vega" give "Rojas Vega
            ' Ana".
            Dim NComplet As String = Apellidos & " " & Nombres

            TextBox1.Text = DNI
            TextBox2.Text = NComplet
            TextBox3.Text = ""
            ' Puts the student's own ID in the guardian box; buscarapoderado1 sends it as
            ' dni_apoderado.
            TextBoxApoderado.Text = DNI
        Catch ex As Exception
            MsgBox("Error al seleccionar el registro, verifique.")
        End Try
        ' Runs outside the Try, so the guardian lookup still happens after a failed row read,
        ' using whatever ID TextBoxApoderado holds.
        Call buscarapoderado1()
    End Sub

End Class
