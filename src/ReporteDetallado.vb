Imports Newtonsoft.Json.Linq

Public Class ReporteDetallado

    Private Sub ReporteDetallado_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        grddetalle.DataSource = Nothing
        ' The count and total are reset along with the grid, so nothing from an earlier query
        ' shows on opening.
        lblnum.Text = "0"
        txttotal.Text = ""
    End Sub

    ''' <summary>Every receipt line of every concept in the range, their count and their sum.</summary>
    Private Sub btnmostrar_Click(sender As Object, e As EventArgs) Handles btnmostrar.Click
        Dim parametros As New Dictionary(Of String, String) From {
            {"fecha_ini", dtfecini.Value.ToString("yyyy-MM-dd")},
            {"fecha_fin", dtfecfin.Value.ToString("yyyy-MM-dd")}
        }
        Dim response As JObject = ApiClient.GetSync("reportes.conceptos_detallado", parametros)
        If response("success").ToString().ToLower() = "true" Then
            grddetalle.DataSource = ApiClient.ToDataTable(response)
        Else
            grddetalle.DataSource = Nothing
        End If
        reportedeconceptos.FormatearGridDetallado(grddetalle)

        ' The count is taken after the grid is formatted.
        lblnum.Text = grddetalle.Rows.Count
        If grddetalle.Rows.Count = 0 Then
            txttotal.Text = ""
            Return
        End If
        Dim total As Decimal = 0
        For Each row As DataGridViewRow In grddetalle.Rows
            ' Val reads text with "." as the decimal mark whatever the culture and stops at the
            ' first character it cannot read, so "12.50" adds 12.5, a blank adds 0 and "1,250.00"
            ' adds 1.
            total += Val(row.Cells(10).Value)
        Next row
        ' Thousands are grouped with the current culture's separators, so 1234.5 can show as
        ' "1,234.50".
        txttotal.Text = total.ToString("#,##0.00")
    End Sub
End Class
