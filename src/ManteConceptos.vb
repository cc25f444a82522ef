' Maintains the product list that this form shows as concepts, through a remote API reached by
' ApiClient. llenardata loads productos.listar into DgvConceptos, Nuevo asks the API for the next
' code, and Guardar posts either an insert or an update. Guardar's caption, "Guardar" or
' "Actualizar", decides which request it sends. A grid click copies the row's id into txtid and
' its fields into the boxes. Each text change in the three boxes reruns Puedeguardar, which
' enables Guardar only while all three hold text.
Imports Newtonsoft.Json.Linq

Public Class ManteConceptos

    Private Sub ManteConceptos_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        llenardata()
        TextBox1.Enabled = False
        TextBox2.Enabled = False
        TextBox3.Enabled = False
        TextBox1.Clear()
        TextBox2.Clear()
        TextBox3.Clear()

        BtnNuevo.Enabled = True
        BtnModificar.Enabled = True
        ' Guardar stays off until Nuevo or Modificar puts the form into an editing state.
        BtnGuardar.Enabled = False
        BtnGuardar.Text = "Guardar"

    End Sub

    Sub llenardata()
        Dim dt As New System.Data.DataTable()
        Dim resp As JObject = ApiClient.GetSync("productos.listar", New Dictionary(Of String, String))
        ' On a failed response dt stays an empty table, so the grid is emptied rather than keeping
        ' old rows, and formatodatagrid then finds zero columns and returns.
        If resp("success").ToString().ToLower() = "true" Then dt = ApiClient.ToDataTable(resp)
        DgvConceptos.DataSource = dt
        formatodatagrid()
    End Sub

    Sub formatodatagrid()
        ' When columns exist, the code assumes at least four of them, in the order id, code,
        ' description, price.
        If DgvConceptos.Columns.Count = 0 Then Exit Sub
        DgvConceptos.Columns(0).HeaderText = "N°"
        DgvConceptos.Columns(1).HeaderText = "CODIGO"
        DgvConceptos.Columns(2).HeaderText = "DESCRIPCION"
        DgvConceptos.Columns(3).HeaderText = "IMPORTE"

        ' Example: at a width of 569 this gives 46, 46, 398 and 68, which is 558 in total.
        DgvConceptos.Columns(0).Width = DgvConceptos.Width * 0.08
        ' The Double product is rounded to the Integer Width on assignment, and the four fractions
        ' add up to 0.98, so a little grid width stays free.
        DgvConceptos.Columns(1).Width = DgvConceptos.Width * 0.08
        DgvConceptos.Columns(2).Width = DgvConceptos.Width * 0.7
        DgvConceptos.Columns(3).Width = DgvConceptos.Width * 0.12

    End Sub

    Private Sub TextBox3_Validated(sender As Object, e As EventArgs) Handles TextBox3.Validated

        ' An empty box is not numeric either, so a blank price also shows the message, and
        ' clearing the text fires TextChanged, which disables Guardar.
        If Not IsNumeric(TextBox3.Text) Then
            TextBox3.Text = ""
            MsgBox("Debe ingresar el costo del concepto", MsgBoxStyle.Critical)
            TextBox3.Focus()
        End If
    End Sub

    Private Sub BtnNuevo_Click(sender As Object, e As EventArgs) Handles BtnNuevo.Click

        TextBox1.Enabled = False
        ' The code comes only from the API below, so the user cannot type it.
        TextBox1.ReadOnly = True
        TextBox2.Enabled = True
        TextBox3.Enabled = True
        txtid.Clear()
        TextBox1.Clear()
        TextBox2.Clear()
        TextBox3.Clear()
        TextBox2.Focus()

        Dim respSig As JObject = ApiClient.GetSync("productos.siguiente_codigo", New Dictionary(Of String, String))
        ' If this request fails, TextBox1 stays empty, and since it cannot be edited, Puedeguardar
        ' never enables Guardar for the new concept.
        If respSig("success").ToString().ToLower() = "true" Then
            Dim nuevoCodigo = ApiClient.GetStringValue(respSig, "codigo")
            TextBox1.Text = nuevoCodigo
        End If

        BtnNuevo.Enabled = False
        BtnModificar.Enabled = False
        ' Guardar is not enabled here; Puedeguardar turns it on once code, description and price
        ' all hold text, and this caption routes the click to the insert branch.
        BtnGuardar.Text = "Guardar"
    End Sub

    Private Sub BtnModificar_Click_1(sender As Object, e As EventArgs) Handles BtnModificar.Click

        ' txtid is filled only by a grid click, so an empty one means no row was picked (Nuevo
        ' clears it but leaves an inserted concept in the boxes).
        If txtid.Text = "" Or TextBox2.Text = "" Then
            MsgBox("Debe seleccionar el concepto a modificar", MsgBoxStyle.Critical)
        Else
            TextBox1.ReadOnly = True
            TextBox2.Enabled = True
            TextBox3.Enabled = True

            BtnNuevo.Enabled = False
            BtnModificar.Enabled = False
            BtnGuardar.Enabled = True
            ' BtnGuardar_Click checks this caption to send productos.actualizar instead of
            ' productos.insertar.
            BtnGuardar.Text = "Actualizar"
        End If
    End Sub

    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        ' The same timestamp, formatted as year-month-day with 24-hour time, goes into both the
        ' insert and the update payloads as fechaderegistro.
        Dim fecha_registro As DateTime

        ' Obtener fecha y hora actual
        fecha_registro = DateTime.Now

        ' Formatear a string
        Dim fregistro As String = Format(fecha_registro, "yyyy-MM-dd HH:mm:ss")

        ' The two caption checks are separate Ifs, but the insert branch never changes the
        ' caption, so one click runs only one of them.
        If BtnGuardar.Text = "Guardar" Then

            If TextBox1.Text = "" And TextBox2.Text = "" And TextBox3.Text = "" Then
                MsgBox("No se puede insertar existen campos vacios")
                TextBox1.Focus()
            Else
                Try
                    ' When Conexion.Comprobarproductos returns True for this code, the insert is
                    ' skipped and the user is told the code is already registered.
                    If Conexion.Comprobarproductos(TextBox1.Text) Then
                        MsgBox("El Concepto con el codigo " + TextBox1.Text + " ya esta registrado, VERIFIQUE", MsgBoxStyle.Critical)
                    Else

                        ' All values travel as strings, with the price as the raw TextBox3 text
                        ' and usuarioreg taken from Conexion.DniLogueado.
                        Dim dataInsert As New Dictionary(Of String, String) From {
                            {"cod_producto", TextBox1.Text},
                            {"nombre_prod", TextBox2.Text},
                            {"precio_prod", TextBox3.Text},
                            {"fechaderegistro", fregistro},
                            {"usuarioreg", Conexion.DniLogueado}
                        }
                        Dim respI As JObject = ApiClient.PostSync("productos.insertar", dataInsert)
                        If respI("success").ToString().ToLower() = "true" Then
                            MsgBox("Concepto registrado correctamente")
                            llenardata()

                            ' The boxes keep the inserted values, so Guardar must be turned off
                            ' explicitly here while all three are still filled.
                            TextBox1.Enabled = False
                            TextBox2.Enabled = False
                            TextBox3.Enabled = False

                            BtnNuevo.Enabled = True
                            BtnModificar.Enabled = True
                            BtnGuardar.Enabled = False

                        Else
                            ' The API's own message is shown when present, otherwise a fixed
                            ' fallback.
                            Dim msgI = ApiClient.GetStringValue(respI, "message")
                            If msgI = "" Then msgI = "No se pudo registrar el concepto"
                            MsgBox(msgI, MsgBoxStyle.Critical)

                        End If
                    End If

                Catch ex As Exception
                    ' Insert errors show the full exception text, while the update branch shows a
                    ' fixed message.
                    MsgBox(ex.ToString)
                End Try

            End If

        End If

        If BtnGuardar.Text = "Actualizar" Then
            Try
                Dim dataUpdate As New Dictionary(Of String, String) From {
                    {"id_producto", txtid.Text},
                    {"cod_producto", TextBox1.Text},
                    {"nombre_prod", TextBox2.Text},
                    {"precio_prod", TextBox3.Text},
                    {"fechaderegistro", fregistro},
                    {"usuarioreg", Conexion.DniLogueado}
                }
                Dim respU As JObject = ApiClient.PostSync("productos.actualizar", dataUpdate)
                If respU("success").ToString().ToLower() = "true" Then

                    MsgBox("El registro fue actualizado", MsgBoxStyle.Exclamation)

                    TextBox1.Enabled = False
                    TextBox2.Enabled = False
                    TextBox3.Enabled = False
                    ' Clearing fires TextChanged, so Puedeguardar already disables Guardar before
                    ' the explicit line below.
                    TextBox1.Clear()
                    TextBox2.Clear()
                    TextBox3.Clear()
                    BtnNuevo.Enabled = True
                    BtnModificar.Enabled = True
                    BtnGuardar.Enabled = False
                Else
                    Dim msgU = ApiClient.GetStringValue(respU, "message")
                    If msgU = "" Then msgU = "No se logró actualizar el registro"
                    MsgBox(msgU, MsgBoxStyle.Critical)
                End If
            Catch ex As Exception
                MsgBox("No se logró actualizar el registro", MsgBoxStyle.Critical)
            End Try
            ' This runs after the Try whatever the outcome, so the grid reloads after success, API
            ' refusal or exception.
            llenardata()
        End If

    End Sub

    Private Sub Puedeguardar()
        ' One empty box is enough to disable Guardar.
        If TextBox1.TextLength > 0 And TextBox2.TextLength > 0 And TextBox3.TextLength > 0 Then
            BtnGuardar.Enabled = True
        Else
            BtnGuardar.Enabled = False
        End If

    End Sub

    Private Sub DgvConceptos_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DgvConceptos.CellContentClick
        If DgvConceptos.CurrentCell.Selected = True Then
            DgvConceptos.CurrentRow.Selected = True
        End If

        ' Cells 0 to 3 follow the column order named in formatodatagrid, and filling the three
        ' boxes fires Puedeguardar, which enables Guardar.
        txtid.Text = DgvConceptos.Rows(DgvConceptos.CurrentRow.Index).Cells(0).Value
        TextBox1.Text = DgvConceptos.Rows(DgvConceptos.CurrentRow.Index).Cells(1).Value
        TextBox2.Text = DgvConceptos.Rows(DgvConceptos.CurrentRow.Index).Cells(2).Value
        TextBox3.Text = DgvConceptos.Rows(DgvConceptos.CurrentRow.Index).Cells(3).Value
    End Sub

    Private Sub BtnCancelar_Click(sender As Object, e As EventArgs) Handles BtnCancelar.Click
        Close()
    End Sub

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
        Puedeguardar()
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        Puedeguardar()
    End Sub

    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles TextBox3.TextChanged
        Puedeguardar()
    End Sub
End Class
