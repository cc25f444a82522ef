Imports Newtonsoft.Json.Linq

Public Class DuplicadoRango

    Private Sub DuplicadoRango_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        grddetalle.DataSource = Nothing
    End Sub

    ''' <summary>The receipts issued in the range and not voided.</summary>
    Private Sub btnmostrar_Click(sender As Object, e As EventArgs) Handles btnmostrar.Click
        ' Only the yyyy-MM-dd part of each picker goes to the API, so the time of day held by the
        ' pickers plays no part in the range.
        Dim parametros As New Dictionary(Of String, String) From {
            {"fecha_ini", dtfecini.Value.ToString("yyyy-MM-dd")},
            {"fecha_fin", dtfecfin.Value.ToString("yyyy-MM-dd")},
            {"estado", "E"}
        }
        Dim json As JObject = ApiClient.GetSync("reportes.emitidos", parametros)
        ' A JSON true renders as "True" through ToString, so lower-casing lets both a boolean true
        ' and the text "true" count as success.
        If json("success").ToString().ToLower() = "true" Then
            grddetalle.DataSource = ApiClient.ToDataTable(json)
        Else
            grddetalle.DataSource = Nothing
        End If
        ' The grid is formatted in both branches, so it also runs on an empty grid.
        DocumentosEmitidos.FormatearGrid(grddetalle)
    End Sub

    ''' <summary>The chosen receipt's number is what DuplicadoVista searches for.</summary>
    Private Sub BtnVer_Click(sender As Object, e As EventArgs) Handles BtnVer.Click
        ' CurrentRow is Nothing when the grid has no rows, for example after a failed query.
        If grddetalle.CurrentRow Is Nothing Then
            MsgBox("Seleccione el comprobante", MsgBoxStyle.Critical, "Verifique..!!")
            Return
        End If
        ' Column 0 must hold the receipt number. The value reaches the dialog only through the
        ' shared Conexion field, so it is set before ShowDialog. An empty cell gives an empty
        ' string.
        Conexion.NumComprobanteDuplicado = Convert.ToString(grddetalle.CurrentRow.Cells(0).Value)
        DuplicadoVista.ShowDialog()
    End Sub

    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        Me.Close()
    End Sub
End Class
