' Looks up a receipt by number through the API, fills the form with its header fields and line
' items, and voids it after the user confirms. The search click fills the fields, then detall
' loads the items into the grid and enables the void button. The void click needs a loaded
' receipt, asks for a Yes/No confirmation, and then modificarcomprobantes posts the void request.
' The filled text boxes are the state that these steps share. limpiar resets the form after a
' failed lookup, a void or a cancel.
Imports DevComponents.DotNetBar.Controls
Imports Newtonsoft.Json.Linq

Public Class FormAnularcomprobante

    Private Sub btnBuscar_Click(sender As Object, e As EventArgs) Handles btnBuscar.Click
        ' Only these four fields are cleared before the lookup, so an empty TxtNcomprobante
        ' afterwards marks a lookup that found nothing.
        TxtDni.Clear()
        TxtApellidosNombres.Clear()
        dtpfecha.Clear()
        TxtNcomprobante.Clear()
        If (TxtBuscar.Text = "") Then
            MsgBox("Digite el número de Comprobante", vbCritical, "Verifique..!!")
        Else
            Dim num As String = TxtBuscar.Text.Trim()
            Try
                Dim queryParams = New Dictionary(Of String, String) From {
                    {"num_comprobante", num}
                }
                Dim response As JObject = ApiClient.GetSync("comprobantes.obtener_por_numero", queryParams)

                If response IsNot Nothing AndAlso ApiClient.GetBoolValue(response, "success") Then
                    ' GetStringValue reads each field from the response's data object.
                    TxtNcomprobante.Text = ApiClient.GetStringValue(response, "num_comprobante")
                    TxtDni.Text = ApiClient.GetStringValue(response, "dni_cliente")
                    TxtApellidosNombres.Text = ApiClient.GetStringValue(response, "cliente")
                    TextBox1.Text = ApiClient.GetStringValue(response, "dni_estud")
                    TextBox3.Text = ApiClient.GetStringValue(response, "apellidos_estud") + " " + ApiClient.GetStringValue(response, "nombre_estud")
                    TextBox2.Text = ApiClient.GetStringValue(response, "grad_estud")
                    TxtTotal.Text = ApiClient.GetStringValue(response, "total")
                    ' Keeps only the first 11 characters of fecha and appends hora straight after
                    ' them.
                    dtpfecha.Text = Mid(ApiClient.GetStringValue(response, "fecha"), 1, 11) + ApiClient.GetStringValue(response, "hora")
                    txtEmisor.Text = ApiClient.GetStringValue(response, "user_cod")
                    Txtobservacion.Text = ApiClient.GetStringValue(response, "observacion")
                End If
            Catch ex As Exception
                ' A failed call leaves TxtNcomprobante empty, so the check below treats it like a
                ' receipt that was not found.
                MsgBox(ex.ToString)
            End Try


            ' An empty number covers three cases: no match, an unsuccessful response, or an
            ' exception.
            If TxtNcomprobante.Text = "" Then
                MsgBox("No existe el Comprobante o fue anulado.", vbCritical, "Verifique..!!")
                limpiar()
            Else
                Call detall()
            End If
        End If

        TxtBuscar.Focus()
    End Sub

    Sub detall()
        ' TxtDni serves as the marker that a receipt header was loaded.
        If TxtDni.Text = "" Then
            MsgBox("Verifique.", vbCritical, "Verifique..!!")
            limpiar()
        Else

            Dim queryParams = New Dictionary(Of String, String) From {
                {"num_comprobante", TxtNcomprobante.Text}
            }
            Dim response As JObject = ApiClient.GetSync("comprobantes.obtener_detalle", queryParams)

            ' If the call fails, the grid is bound to an empty table with no columns, so
            ' formatodatagrid returns early.
            Dim dt As New DataTable
            If response IsNot Nothing AndAlso ApiClient.GetBoolValue(response, "success") Then
                dt = ApiClient.ToDataTable(response)
            End If

            DgvConceptos.DataSource = dt
            Call formatodatagrid()

        End If
        ' This line runs on both branches, so the void button is enabled even after the empty-DNI
        ' message.
        BtnAnular.Enabled = True
    End Sub

    Sub formatodatagrid()
        ' Once any columns exist, the code expects at least five, in the order COD, DETALLE,
        ' CANTIDAD, PRECIO, SUBTOTAL.
        If DgvConceptos.Columns.Count = 0 Then Return

        DgvConceptos.Columns(0).HeaderText = "COD"
        DgvConceptos.Columns(1).HeaderText = "DETALLE"
        DgvConceptos.Columns(2).HeaderText = "CANTIDAD"
        DgvConceptos.Columns(3).HeaderText = "PRECIO"
        DgvConceptos.Columns(4).HeaderText = "SUBTOTAL"

        ' Widths are fractions of the grid width: at 500 pixels the columns are 60, 350, 60, 75
        ' and 75.
        DgvConceptos.Columns(0).Width = DgvConceptos.Width * 0.12
        DgvConceptos.Columns(1).Width = DgvConceptos.Width * 0.7
        DgvConceptos.Columns(2).Width = DgvConceptos.Width * 0.12
        DgvConceptos.Columns(3).Width = DgvConceptos.Width * 0.15
        DgvConceptos.Columns(4).Width = DgvConceptos.Width * 0.15

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)

    End Sub

    Public Sub modificarcomprobantes()
        Try
            Dim dataBody = New Dictionary(Of String, String) From {
                {"num_comprobante", TxtNcomprobante.Text}
            }
            ' The void request sends only the receipt number that the last successful search
            ' loaded into TxtNcomprobante.
            Dim response As JObject = ApiClient.PostSync("comprobantes.anular", dataBody)

            If response IsNot Nothing AndAlso ApiClient.GetBoolValue(response, "success") Then
                MessageBox.Show("EL COMPROBANTE FUE ANULADO CORRECTAMENTE")
                limpiar()
            Else
                Dim msg = "Error al anular el comprobante"
                ' When a response exists but is unsuccessful, its message replaces the generic
                ' error text.
                If response IsNot Nothing Then msg = ApiClient.GetStringValue(response, "message")
                MsgBox(msg)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Sub limpiar()
        TxtDni.Clear()
        TxtApellidosNombres.Clear()
        DgvConceptos.DataSource = Nothing
        TxtNcomprobante.Clear()
        dtpfecha.Clear()
        txtEmisor.Clear()
        TextBox1.Clear()
        TextBox2.Clear()
        TextBox3.Clear()
        Txtobservacion.Clear()
        ' Resets every header field, the grid and the search box, then returns focus to the search
        ' box for the next number.
        TxtTotal.Text = ("")
        TxtBuscar.Clear()
        TxtBuscar.Focus()
    End Sub

    Private Sub FormAnularcomprobante_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        limpiar()
        ' Voiding stays disabled until detall runs after a search.
        BtnAnular.Enabled = False
        Dim anio As String
        anio = DateTime.Now.ToString("yy")
        ' Shows a dash and the current two-digit year next to the search box, for example "-25".
        LabelAnio.Text = "-" & anio
    End Sub

    Private Sub TxtBuscar_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtBuscar.KeyDown
        If e.KeyCode = Keys.Return Then
            ' Enter only moves focus to the search button; it does not start the search.
            btnBuscar.Focus()
        End If
    End Sub

    'anular
    Private Sub BtnAnular_Click(sender As Object, e As EventArgs) Handles BtnAnular.Click
        ' Stops the void if no receipt has been loaded.
        If TxtDni.Text = "" Then
            MsgBox("Realize la busqueda del comprobante.", vbCritical, "Verifique..!!")
            TxtBuscar.Focus()
            Return
        End If
        Dim result As DialogResult
        result = MessageBox.Show("¿Esta seguro de anular el comprobante?" & vbNewLine & "N°" & TxtNcomprobante.Text, "Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = DialogResult.Yes Then
            Call modificarcomprobantes()
            ' This clears the form again after modificarcomprobantes, whether or not the void
            ' succeeded.
            Call limpiar()
        Else
            ' Cancelling disables voiding, so the receipt must be searched again before it can be
            ' voided.
            BtnAnular.Enabled = False
            Call limpiar()
        End If

    End Sub
End Class
