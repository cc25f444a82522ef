' A Windows Forms screen that lists, searches, adds and edits client records kept behind a remote
' JSON API, and binds each reply to the grid as a DataTable. Loading the form fetches the full
' list, clears the inputs and shows today's date. BtnGuardar works in two modes chosen by its
' caption: "Guardar" inserts after a duplicate-DNI check, and "Actualizar" updates a row that was
' picked in the grid and opened by BtnModificar. CancelarEdicion brings every box and button back
' to the idle state.
Imports Newtonsoft.Json.Linq
Public Class RegistrodeEstudiantes

    Private Sub RegistrodeEstudiantes_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Mostrardatos()
        Limpiar()
        TxtFecha.Text = DateTime.Now.ToString("yyyy-MM-dd")
    End Sub

    ''' <summary>
    ''' Reloads the whole list. The success flag is compared as lower-cased text, so both a JSON
    ''' true and the string "true" pass. On any other reply the grid keeps its previous source, but
    ''' the headers are still reapplied.
    ''' </summary>
    Sub Mostrardatos()

        Dim result As JObject = ApiClient.GetSync("clientes.listar", Nothing)
        If result("success").ToString().ToLower() = "true" Then
            DgvClientes.DataSource = ApiClient.ToDataTable(result)
        End If
        FormatoDatagrid()
    End Sub


    ''' <summary>
    ''' Assumes at least seven columns, in the order the server returns them. The widths add up to
    ''' the full grid width: 0.04+0.08+0.25+0.25+0.15+0.15+0.08 = 1.00, so a 1000-pixel grid gets
    ''' 40, 80, 250, 250, 150, 150 and 80. The early exit covers a grid that has no bound data yet.
    ''' </summary>
    Sub FormatoDatagrid()
        If DgvClientes.Columns.Count = 0 Then Exit Sub
        DgvClientes.Columns(0).HeaderText = "N°"
        DgvClientes.Columns(1).HeaderText = "DNI"
        DgvClientes.Columns(2).HeaderText = "NOMBRES"
        DgvClientes.Columns(3).HeaderText = "APELLIDOS"
        DgvClientes.Columns(4).HeaderText = "CELULAR"
        DgvClientes.Columns(5).HeaderText = "SITUACION"
        DgvClientes.Columns(6).HeaderText = "REGISTRO"


        DgvClientes.Columns(0).Width = DgvClientes.Width * 0.04
        DgvClientes.Columns(1).Width = DgvClientes.Width * 0.08
        DgvClientes.Columns(2).Width = DgvClientes.Width * 0.25
        DgvClientes.Columns(3).Width = DgvClientes.Width * 0.25
        DgvClientes.Columns(4).Width = DgvClientes.Width * 0.15
        DgvClientes.Columns(5).Width = DgvClientes.Width * 0.15
        DgvClientes.Columns(6).Width = DgvClientes.Width * 0.08

    End Sub


    ''' <summary>
    ''' Enters insert mode. The DNI box is enabled here because CancelarEdicion disables it.
    ''' </summary>
    Private Sub BtnNuevo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnNuevo.Click

        Limpiar()
        BtnNuevo.Enabled = False
        ' A typed DNI is not yet registered: Modificar waits for a grid click.
        BtnModificar.Enabled = False
        BtnGuardar.Enabled = True
        BtnGuardar.Text = "Guardar"
        TxtDni.Enabled = True
        TxtNombres.Enabled = True
        TxtApellidos.Enabled = True
        TxtCelular.Enabled = True
        TxtDni.Focus()

    End Sub


    Private Sub BtnGuardar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnGuardar.Click
        ' The button caption is the mode flag. BtnNuevo and CancelarEdicion set it to "Guardar",
        ' and BtnModificar sets it to "Actualizar".
        If BtnGuardar.Text = "Guardar" Then
            ' Validaciones mínimas
            If TxtDni.Text = "" Or TxtNombres.Text = "" Or TxtApellidos.Text = "" Then
                MessageBox.Show("Debe completar DNI, Nombres y Apellidos.", "Validación",
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)
                TxtDni.Focus()
                Exit Sub
            End If

            Try
                ' Verificar si ya existe por DNI
                If Conexion.PersonaRegistrada(TxtDni.Text) Then
                    MessageBox.Show("El cliente con DNI " & TxtDni.Text & " ya está registrado.", "Duplicado",
                                    MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                Dim celular As String = TxtCelular.Text
                ' The insert always sends cel_cliente, so an empty phone becomes "0". The update
                ' path sends the trimmed text even when it is empty.
                If celular = "" Then celular = "0"

                ' A new client always starts with situa_cliente "1" and today's date in the same
                ' yyyy-MM-dd format used for TxtFecha.
                Dim body = New Dictionary(Of String, String) From {
                    {"dni_cliente", TxtDni.Text},
                    {"nombre_cliente", TxtNombres.Text.Trim()},
                    {"apellidos", TxtApellidos.Text.Trim()},
                    {"cel_cliente", celular},
                    {"situa_cliente", "1"},
                    {"registro_cliente", DateTime.Now.ToString("yyyy-MM-dd")}
                }

                Dim result As JObject = ApiClient.PostSync("clientes.insertar", body)
                If result("success").ToString().ToLower() = "true" Then
                    MessageBox.Show("Cliente registrado correctamente.", "Éxito",
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("No se pudo registrar el cliente.", "Error",
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

                ' The grid is reloaded and the inputs cleared whether the insert succeeded or not.
                ' The form stays in insert mode so another client can be typed straight away.
                Mostrardatos()
                Limpiar()
                TxtDni.Focus()

            Catch ex As Exception
                MessageBox.Show(ex.ToString(), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try


        Else
            'AQUI ENTRA CUANDO VA HACERSE UN UPDATE

            Try
                ' The DNI identifies the row to change. BtnModificar made the box read-only, so it
                ' still matches the selected row. No status or date is sent.
                Dim body = New Dictionary(Of String, String) From {
                    {"dni_cliente", TxtDni.Text},
                    {"nombre_cliente", TxtNombres.Text.Trim()},
                    {"apellidos", TxtApellidos.Text.Trim()},
                    {"cel_cliente", TxtCelular.Text.Trim()}
                }

                Dim result As JObject = ApiClient.PostSync("clientes.actualizar", body)
                If result("success").ToString().ToLower() = "true" Then
                    MessageBox.Show("Cliente actualizado correctamente.", "Éxito",
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("No se pudo actualizar el registro.", "Error",
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            Catch ex As Exception
                MessageBox.Show("No se pudo actualizar el registro.", "Error",
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            ' Runs after success, failure or an exception, so the form always leaves edit mode.
            Mostrardatos()
            CancelarEdicion()
        End If

    End Sub

    ''' <summary>
    ''' Needs a DNI, which normally comes from a grid click. After CancelarEdicion this button is
    ''' enabled with an empty box, and this check stops that case.
    ''' </summary>
    Private Sub BtnModificar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnModificar.Click
        If TxtDni.Text = "" Then
            MessageBox.Show("Debe seleccionar un cliente de la lista.", "Validación",
                            MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        'NO PERMITIR EDITAR EL DNI
        TxtDni.ReadOnly = True

        TxtNombres.Enabled = True
        TxtApellidos.Enabled = True
        TxtCelular.Enabled = True

        BtnNuevo.Enabled = False
        BtnModificar.Enabled = False
        BtnGuardar.Enabled = True

        BtnGuardar.Text = "Actualizar"
        TxtNombres.Focus()
    End Sub

    Private Sub BtnCancelar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCancelar.Click
        CancelarEdicion()
    End Sub

    Private Sub BtnSalir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSalir.Click
        Close()
    End Sub

    ''' <summary>
    ''' Header clicks have RowIndex -1 and are ignored. Cells 1 to 4 follow the same column order
    ''' that FormatoDatagrid labels.
    ''' </summary>
    Private Sub DgvClientes_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DgvClientes.CellClick
        If e.RowIndex < 0 Then Exit Sub

        TxtDni.Text = DgvClientes.Rows(e.RowIndex).Cells(1).Value.ToString()
        TxtNombres.Text = DgvClientes.Rows(e.RowIndex).Cells(2).Value.ToString()
        TxtApellidos.Text = DgvClientes.Rows(e.RowIndex).Cells(3).Value.ToString()
        TxtCelular.Text = DgvClientes.Rows(e.RowIndex).Cells(4).Value.ToString()
        BtnModificar.Enabled = True
    End Sub

    ''' <summary>
    ''' Each change of the search text queries the server again. An empty or blank term brings back
    ''' the full list instead of searching.
    ''' </summary>
    Private Sub TxtBuscar_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtBuscar.TextChanged
        Dim txt As String = TxtBuscar.Text.Trim()

        If txt = "" Then
            Mostrardatos()
            Exit Sub
        End If

        Dim query = New Dictionary(Of String, String) From {{"termino", txt}}
        Dim result As JObject = ApiClient.GetSync("clientes.buscar", query)
        If result("success").ToString().ToLower() = "true" Then
            DgvClientes.DataSource = ApiClient.ToDataTable(result)
        End If
        FormatoDatagrid()
    End Sub


    Sub Limpiar()

        TxtDni.Clear()
        TxtNombres.Clear()
        TxtApellidos.Clear()
        TxtCelular.Clear()
    End Sub

    ''' <summary>
    ''' Clearing ReadOnly lets a later BtnNuevo accept a typed DNI again. The inputs are cleared
    ''' last, so no selection survives the reset.
    ''' </summary>
    Sub CancelarEdicion()
        TxtDni.Enabled = False
        TxtDni.ReadOnly = False
        TxtNombres.Enabled = False
        TxtApellidos.Enabled = False
        TxtCelular.Enabled = False

        BtnNuevo.Enabled = True
        BtnModificar.Enabled = True
        BtnGuardar.Enabled = False
        BtnGuardar.Text = "Guardar"
        Limpiar()
    End Sub

End Class
