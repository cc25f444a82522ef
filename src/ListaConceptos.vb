Imports System.Net.Http
Imports Newtonsoft.Json.Linq
Public Class ListaConceptos
    Private Sub ListaConceptos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Txtbuscar.Text = ""
        IntegerInput1.Value = 1
        BuscarConceptos()
    End Sub

    Private Sub Txtbuscar_TextChanged(sender As Object, e As EventArgs) Handles Txtbuscar.TextChanged
        BuscarConceptos()
    End Sub

    ''' <summary>
    ''' This runs on every keystroke, and a failed request leaves the previous rows in place.
    ''' </summary>
    Public Sub BuscarConceptos()

        Dim Datos As New Dictionary(Of String, String) From {
            {"filtro", Txtbuscar.Text}
        }

        ' Pegamos al API usando la función sincrónica
        Dim JsonRespuesta As JObject = ApiClient.GetSync("productos.listar_combo", Datos)

        ' Verificamos si fue exitoso
        If JsonRespuesta("success").ToString().ToLower() = "true" Then
            ' Convertimos los datos a DataTable y los ponemos en el grid
            DgvConceptos.DataSource = ApiClient.ToDataTable(JsonRespuesta)
        End If

        formatodatagrid()
    End Sub
    Public Sub formatodatagrid()
        ' The grid has no columns until a request succeeds, and there must be at least three.
        If DgvConceptos.Columns.Count = 0 Then Exit Sub

        DgvConceptos.Columns(0).HeaderText = "COD"
        DgvConceptos.Columns(1).HeaderText = "DETALLE"
        DgvConceptos.Columns(2).HeaderText = "PRECIO"

        ' Widths follow the grid width, so at 504 pixels they round to 60, 333 and 76.
        DgvConceptos.Columns(0).Width = DgvConceptos.Width * 0.12
        DgvConceptos.Columns(1).Width = DgvConceptos.Width * 0.66
        DgvConceptos.Columns(2).Width = DgvConceptos.Width * 0.15


        DgvConceptos.Columns(2).DefaultCellStyle.Format = "##,##0.00"
        DgvConceptos.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight

    End Sub

    Private Sub BtnAgregar_Click_1(sender As Object, e As EventArgs) Handles BtnAgregar.Click
        ' With no row shown, the boxes hold nothing or an earlier selection.
        If DgvConceptos.CurrentRow Is Nothing Then Exit Sub
        Dim exist As Boolean = False

        For Each fRow As DataGridViewRow In EmisiondeComprobante.DgvConceptos.Rows
            ' Duplicates are matched only by the code in column 0 of the invoice grid against the
            ' selected product's code.
            If Convert.ToString(fRow.Cells(0).Value).Equals(DgvConceptos.CurrentRow.Cells(0).Value) Then ' aquí verificas si existe
                exist = True
            End If
        Next
        'verificamos si el usuario ya fue agregador a la tabla
        If exist = True Then
            MsgBox("Éste concepto ya fue agregado", MsgBoxStyle.OkOnly, "INFORMACIÓN")
        Else
            'si los datos están ok, ingresamos el usuario al grid
            'Luego con esta información podemos Validar la Factura, Generar el XML y Generar el PDF del comporbante
            Dim cant = IntegerInput1.Value
            ' The price comes from TextBox3, which the selection handler fills, and is parsed with
            ' the current culture; for example, quantity 3 at 2.50 gives an amount of 7.50.
            Dim prec As Double = Double.Parse(TextBox3.Text)
            Dim imp = (cant * prec)
            EmisiondeComprobante.DgvConceptos.Rows.Add(TextBox1.Text, TextBox2.Text, cant, prec, imp)
        End If
        ' With a row chosen, the window closes whether or not the line was added.
        Me.Close()
    End Sub
    Private Sub DgvConceptos_SelectionChanged_1(sender As Object, e As EventArgs) Handles DgvConceptos.SelectionChanged
        If DgvConceptos.CurrentRow Is Nothing Then Exit Sub
        If DgvConceptos.CurrentCell.Selected Then
            DgvConceptos.CurrentRow.Selected = True
        End If
        Dim colum1 As String = DgvConceptos.Rows(DgvConceptos.CurrentRow.Index).Cells(0).Value
        Dim Col2 As String = DgvConceptos.Rows(DgvConceptos.CurrentRow.Index).Cells(1).Value
        Dim Col3 As String = DgvConceptos.Rows(DgvConceptos.CurrentRow.Index).Cells(2).Value

        TextBox1.Text = colum1
        TextBox2.Text = Col2
        TextBox3.Text = Col3

    End Sub
End Class
