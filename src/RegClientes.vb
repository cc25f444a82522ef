' Windows form for listing, registering and updating clients through ApiClient calls. Mostrardatos
' fetches the list into DgvClientes and formatodatagrid labels and sizes its columns. The Text of
' btnRegistrar serves as the mode: BtnNuevo sets it to "Registrar" for an insert and BtnModificar
' sets it to "Actualizar" for an update. A grid click copies a row into the text boxes. The
' buttons' Enabled states decide which step the user can take next.
Imports System.Data.SqlClient
Imports DortaBex.ApiClient
Imports Newtonsoft.Json.Linq

Public Class RegClientes
    Private Sub RegClientes_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Mostrardatos()
        limpiar()
        ' Date.Now is implicitly converted to text in the current culture's date and time format.
        txtFecha.Text = Date.Now
    End Sub


    Sub Mostrardatos()
        Dim json = ApiClient.GetSync("clientes.listar", Nothing)
        ' The result is compared as lowercase text, so a JSON true and the string "True" both
        ' pass. On failure the grid keeps its previous data source, and formatodatagrid still
        ' runs.
        If json("success").ToString().ToLower() = "true" Then
            DgvClientes.DataSource = ApiClient.ToDataTable(json)
        End If
        ' Formato y encabezado 
        formatodatagrid()
    End Sub
    ''' <summary>
    ''' Expects at least seven columns once any exist. The width fractions add up to exactly 1.00,
    ''' so a 1000-pixel grid gets columns of 40, 80, 250, 250, 150, 150 and 80 pixels.
    ''' </summary>
    Sub formatodatagrid()
        ' Verificar que DgvClientes tenga columnas antes de acceder
        If DgvClientes.Columns.Count = 0 Then Return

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


    Private Sub BtnNuevo_Click(sender As System.Object, e As System.EventArgs) Handles BtnNuevo.Click
        limpiar()
        BtnNuevo.Enabled = False
        ' A typed DNI is not yet registered: Modificar waits for a grid click.
        BtnModificar.Enabled = False
        btnRegistrar.Enabled = True
        btnRegistrar.Text = "Registrar"
        txtdni.Enabled = True
        txtdni.ReadOnly = False

        txtnombres.Enabled = True
        txtapellidos.Enabled = True
        txtsituacion.Enabled = True
        txttelefono.Enabled = True
        txtdni.Focus() 'Posiciona el foco en el primer campo para escribir el nuevo cliente
    End Sub

    Private Sub Btnregistrar_Click(sender As System.Object, e As System.EventArgs) Handles btnRegistrar.Click
        ' Bloque de registrar 
        If btnRegistrar.Text = "Registrar" Then

            ' Only DNI, names and surnames are required. Status and phone may be blank and are
            ' filled in below.
            If txtdni.Text = "" Or txtnombres.Text = "" Or txtapellidos.Text = "" Then
                MsgBox("No se puede insertar existen campos vacios")
                txtdni.Focus()
            Else
                Try
                    ' The duplicate check runs before anything is posted. An exception from it, or
                    ' from the post, falls to the Catch, which shows the full exception text.
                    If Conexion.PersonaRegistrada(txtdni.Text) Then
                        MsgBox("El Usuario con el DNI " & txtdni.Text & " ya esta registrado, VERIFIQUE", MsgBoxStyle.Critical)
                    Else
                        ' Ajustes de datos vacios
                        If txtsituacion.Text = "" Then txtsituacion.Text = "-"
                        If txttelefono.Text = "" Then txttelefono.Text = "0"

                        ' The status goes as situa_cliente. The "-" and "0" fallbacks match the
                        ' designer defaults for status and phone.
                        Dim data As New Dictionary(Of String, String) From {
                            {"dni_cliente", txtdni.Text},
                            {"nombre_cliente", txtnombres.Text},
                            {"apellidos", txtapellidos.Text},
                            {"cel_cliente", txttelefono.Text},
                            {"situa_cliente", txtsituacion.Text},
                            {"registro_cliente", Date.Now.ToString("yyyy-MM-dd")}
                        }
                        ' registro_cliente is the current day as year-month-day with dashes; no
                        ' time part is sent.
                        Dim json = ApiClient.PostSync("clientes.insertar", data)

                        ' Both failure and success lead to the reset below. Only the message
                        ' differs.
                        If json("success").ToString().ToLower() = "true" Then
                            MsgBox("El Usuario: " & txtdni.Text & " fue registrado correctamente")
                        Else
                            MsgBox("No se pudo registrar el usuario.", MsgBoxStyle.Critical)
                        End If

                        ' The list is reloaded whether the insert succeeded or not. A refused or
                        ' incomplete entry above leaves the buttons as they were, to correct it.
                        Mostrardatos()
                        ' The text boxes stay enabled and the mode stays "Registrar". After Nuevo
                        ' is clicked again, the next client can be typed at once.
                        BtnNuevo.Enabled = True
                        btnRegistrar.Enabled = False
                        txtdni.Clear()
                        txtnombres.Clear()
                        txtapellidos.Clear()
                        ' Unlike limpiar, this refills the status and phone with the same
                        ' fallbacks used for blanks above.
                        txtsituacion.Text = "-"
                        txttelefono.Text = "0"
                        txtdni.Focus()
                    End If
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
            End If
        End If
        ' Bloque de Modificar
        If btnRegistrar.Text = "Actualizar" Then

            Try
                ' registro_cliente is not sent, so an update leaves the stored registration date
                ' alone. The DNI identifies the record and is read-only in this mode.
                Dim upd As New Dictionary(Of String, String) From {
                    {"dni_cliente", txtdni.Text},
                    {"nombre_cliente", txtnombres.Text},
                    {"apellidos", txtapellidos.Text},
                    {"cel_cliente", txttelefono.Text},
                    {"situa_cliente", txtsituacion.Text}
                }
                Dim json = ApiClient.PostSync("clientes.actualizar", upd)

                If json("success").ToString().ToLower() = "true" Then
                    MsgBox("El registro fue actualizado", MsgBoxStyle.Exclamation)
                Else
                    MsgBox("No se logró actualizar el registro", MsgBoxStyle.Critical)
                End If

                ' The form is locked and cleared, but the Text stays "Actualizar" until BtnNuevo
                ' resets it. Disabling btnRegistrar keeps the same update from being posted twice.
                txtdni.Enabled = False
                txtnombres.Enabled = False
                txtapellidos.Enabled = False
                txtsituacion.Enabled = False
                txttelefono.Enabled = False
                limpiar()
                BtnNuevo.Enabled = True
                BtnModificar.Enabled = True
                btnRegistrar.Enabled = False
                BtnSalir.Focus()

            Catch ex As Exception
                ' Unlike the insert path, the exception details are not shown here.
                MsgBox("No se logró actualizar el registro", MsgBoxStyle.Critical)
            End Try
            ' The list is reloaded after a success, a refusal or an exception.
            Mostrardatos()
        End If
    End Sub

    ''' <summary>
    ''' Only the Enabled states are reset. The field contents, the DNI's ReadOnly flag and the
    ''' button Text are kept.
    ''' </summary>
    Private Sub BtnCancelar_Click(sender As System.Object, e As System.EventArgs) Handles BtnCancelar.Click
        BtnNuevo.Enabled = True
        BtnModificar.Enabled = True
        btnRegistrar.Enabled = False
        txtdni.Enabled = False

        txtnombres.Enabled = False
        txtapellidos.Enabled = False
        txtsituacion.Enabled = False
        txttelefono.Enabled = False
        BtnNuevo.Focus()
    End Sub

    Private Sub BtnSalir_Click_1(sender As System.Object, e As System.EventArgs) Handles BtnSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The DNI is normally filled by a grid click. BtnNuevo disables this button, so a typed DNI
    ''' cannot reach here by that route.
    ''' </summary>
    Private Sub BtnModificar_Click(sender As System.Object, e As System.EventArgs) Handles BtnModificar.Click
        If txtdni.Text = "" Then
            MsgBox("Debe seleccionar el usuario a modificar", MsgBoxStyle.Critical)
        Else
            ' The key field is made read-only rather than disabled, so it stays visible while the
            ' other fields become editable.
            txtdni.ReadOnly = True

            txtnombres.Enabled = True
            txtapellidos.Enabled = True
            txtsituacion.Enabled = True
            txttelefono.Enabled = True

            BtnNuevo.Enabled = False
            BtnModificar.Enabled = False
            btnRegistrar.Enabled = True
            btnRegistrar.Text = "Actualizar"
        End If
    End Sub

    ''' <summary>
    ''' Fires only when a cell's content is clicked, not anywhere in the row. The current row is
    ''' read in every case.
    ''' </summary>
    Private Sub DgvClientes_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvClientes.CellContentClick
        If DgvClientes.CurrentCell.Selected = True Then
            DgvClientes.CurrentRow.Selected = True
        End If
        ' The column indices follow the layout set in formatodatagrid. Column 4 (CELULAR) goes to
        ' the phone box and column 5 (SITUACION) goes to the status box.
        txtdni.Text = DgvClientes.Rows(DgvClientes.CurrentRow.Index).Cells(1).Value
        txtnombres.Text = DgvClientes.Rows(DgvClientes.CurrentRow.Index).Cells(2).Value
        txtapellidos.Text = DgvClientes.Rows(DgvClientes.CurrentRow.Index).Cells(3).Value
        txttelefono.Text = DgvClientes.Rows(DgvClientes.CurrentRow.Index).Cells(4).Value
        txtsituacion.Text = DgvClientes.Rows(DgvClientes.CurrentRow.Index).Cells(5).Value
        BtnModificar.Enabled = True
    End Sub
    ''' <summary>
    ''' Leaves status and phone empty. Btnregistrar_Click turns those blanks into "-" and "0" when
    ''' inserting.
    ''' </summary>
    Sub limpiar()
        txtdni.Clear()
        txtnombres.Clear()
        txtapellidos.Clear()
        txtsituacion.Clear()
        txttelefono.Clear()
    End Sub
End Class
