' Looks up an issued receipt by number through the API, fills the header fields and a concept
' grid, and reprints it as a ticket. On load the form clears itself, shows the two-digit year,
' loads the logo and searches at once with the number held in Conexion.NumComprobanteDuplicado.
' buscaraltoque fills the header and then calls detall, which binds the grid and calls
' formatodatagrid. imprimircomprobante reads everything back from those same controls, so printing
' depends on a prior search, and limpiar resets all of them afterwards.
Imports DortaBex.ticket_o_factura
Imports System.Data.SqlClient
Public Class DuplicadoVista
    Private cALetra As numeros_a_letra = New numeros_a_letra
    Private Sub btnBuscar_Click(sender As Object, e As EventArgs) Handles btnBuscar.Click
        buscaraltoque()
        TxtBuscar.Focus()
    End Sub
    Public Sub buscaraltoque()
        ' Clearing TxtNcomprobante first matters: the check after the Try relies on it staying
        ' empty whenever the lookup fails.
        TxtDni.Clear()
        TxtApellidosNombres.Clear()
        dtpfecha.Clear()
        TxtNcomprobante.Clear()

        'Detalle de comprobante a buscar'
        If TxtBuscar.Text = "" Then
            MsgBox("Digite el número de Comprobante", MsgBoxStyle.Critical, "Verifique..!!")
        Else
            Dim vnumcomprobante As String = TxtBuscar.Text
            Try
                ' Buscar comprobante vía API
                Dim parameters As New Dictionary(Of String, String)
                parameters("num_comprobante") = vnumcomprobante
                Dim response = ApiClient.GetSync("comprobantes.obtener_por_numero", parameters)

                If response IsNot Nothing AndAlso ApiClient.GetBoolValue(response, "success") Then
                    ' Mid is 1-based, so this keeps characters 1 to 11 of the date text, and the
                    ' hour text is appended to it further down.
                    Dim fechaSolo As String = Mid(ApiClient.GetStringValue(response, "fecha"), 1, 11)
                    TxtNcomprobante.Text = ApiClient.GetStringValue(response, "num_comprobante")
                    TxtDni.Text = ApiClient.GetStringValue(response, "dni_cliente")
                    TxtApellidosNombres.Text = ApiClient.GetStringValue(response, "cliente")
                    TextBox1.Text = ApiClient.GetStringValue(response, "dni_estud")
                    TextBox3.Text = ApiClient.GetStringValue(response, "apellidos_estud") & " " & ApiClient.GetStringValue(response, "nombre_estud")
                    TextBox2.Text = ApiClient.GetStringValue(response, "grad_estud")
                    TxtTotal.Text = ApiClient.GetStringValue(response, "total")
                    dtpfecha.Text = fechaSolo & ApiClient.GetStringValue(response, "hora")
                    txtEmisor.Text = ApiClient.GetStringValue(response, "user_cod")
                    Txtobservacion.Text = ApiClient.GetStringValue(response, "observacion")
                End If
                ' This runs even when the header lookup failed, in which case the detail query is
                ' sent with an empty receipt number.
                detall()

            Catch ex As Exception
                ' The full exception text is shown, and the empty-number check below still runs
                ' afterwards.
                MsgBox(ex.ToString)
            End Try

            ' This one check covers a Nothing response, an unsuccessful one and an exception
            ' thrown before the number was filled in.
            If TxtNcomprobante.Text = "" Then
                MsgBox("No existe el Comprobante o fue anulado.", MsgBoxStyle.Critical, "Verifique..!!")
                limpiar()
            End If

        End If
    End Sub
    Public Sub detall()
        ' Buscar detalle vía API
        Dim parameters As New Dictionary(Of String, String)
        parameters("num_comprobante") = TxtNcomprobante.Text
        Dim response = ApiClient.GetSync("comprobantes.obtener_detalle", parameters)

        Dim dt As New DataTable
        ' On a failed or Nothing response dt stays an empty table, so the grid is emptied instead
        ' of keeping the previous receipt's rows.
        If response IsNot Nothing AndAlso ApiClient.GetBoolValue(response, "success") Then
            dt = ApiClient.ToDataTable(response)
        End If
        DgvConceptos.DataSource = dt
        formatodatagrid()
    End Sub
    Public Sub formatodatagrid()
        ' An empty table has no columns, so nothing is formatted; otherwise at least five columns
        ' are expected in the order code, detail, quantity, price, subtotal.
        If DgvConceptos.Columns.Count = 0 Then Exit Sub
        DgvConceptos.Columns(0).HeaderText = "COD"
        DgvConceptos.Columns(1).HeaderText = "DETALLE"
        DgvConceptos.Columns(2).HeaderText = "CANTIDAD"
        DgvConceptos.Columns(3).HeaderText = "PRECIO"
        DgvConceptos.Columns(4).HeaderText = "SUBTOTAL"
        ' The fractions add up to 1.24, so on a 500 px grid the widths are 60, 350, 60, 75 and 75,
        ' which is 620 px and wider than the grid.
        DgvConceptos.Columns(0).Width = DgvConceptos.Width * 0.12
        DgvConceptos.Columns(1).Width = DgvConceptos.Width * 0.7
        DgvConceptos.Columns(2).Width = DgvConceptos.Width * 0.12
        DgvConceptos.Columns(3).Width = DgvConceptos.Width * 0.15
        DgvConceptos.Columns(4).Width = DgvConceptos.Width * 0.15
    End Sub
    Public Sub imprimircomprobante()
        Dim objComprobante As New DortaBex.ticket_o_factura.crearTicket
        Dim objProducto As New DortaBex.ticket_o_factura.productos

        'DATOS DEL ESTUDIANTE
        objComprobante.ticketdniestudiante = TextBox1.Text
        objComprobante.ticketNombreestudiante = TextBox3.Text
        objComprobante.ticketgradoestudiante = TextBox2.Text

        'DATOS DE LA CABECERA
        objComprobante.numerodecomprobante = TxtNcomprobante.Text
        objComprobante.usuarioemisor = txtEmisor.Text
        objComprobante.Mensajefinal = LblMensaje.Text
        objComprobante.observaciones = Txtobservacion.Text
        objComprobante.dnicliente = TxtDni.Text
        objComprobante.nombrecliente = TxtApellidosNombres.Text
        objComprobante.fechadeemision = dtpfecha.Text
        objComprobante.logotipo = Plogo.Image
        ' Convert.ToSingle throws if the total text is not numeric; the print button only guards
        ' against an empty total.
        objComprobante.total = Convert.ToSingle(TxtTotal.Text)
        objComprobante.solesenletra = cALetra.Numero2Letra(TxtTotal.Text, 0, 2, "sol", "céntimo", numeros_a_letra.eSexo.Masculino, numeros_a_letra.eSexo.Masculino).ToUpper

        ''DATOS DEL DETALLE''
        For Each row As DataGridViewRow In DgvConceptos.Rows
            ' A new instance is created for each row because the list keeps references, and
            ' reusing one object would make every entry show the last row.
            objProducto = New DortaBex.ticket_o_factura.productos
            objProducto.codigo = Convert.ToString(row.Cells(0).Value)
            objProducto.producto = Convert.ToString(row.Cells(1).Value)
            objProducto.cantidad = Convert.ToSingle(row.Cells(2).Value)
            objProducto.precio = Convert.ToSingle(row.Cells(3).Value)
            objProducto.subtotal = Convert.ToSingle(row.Cells(4).Value)
            objComprobante.listaProducto.Add(objProducto)
        Next
        ' The ticket object is passed to its own imprimir method, with the header fields and
        ' product list filled in above.
        objComprobante.imprimir(objComprobante)
    End Sub
    Private Sub TxtBuscar_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtBuscar.KeyDown
        ' Enter only moves focus to the search button; the search itself still needs a click or a
        ' press on that button.
        If e.KeyCode = Keys.Enter Then
            btnBuscar.Focus()
        End If
    End Sub
    Public Sub limpiar()
        DgvConceptos.DataSource = Nothing
        TxtBuscar.Clear()
        TxtDni.Clear()
        TxtNcomprobante.Clear()
        TxtApellidosNombres.Clear()
        dtpfecha.Clear()
        txtEmisor.Clear()
        TxtTotal.Clear()
        TextBox1.Clear()
        TextBox2.Clear()
        TextBox3.Clear()
        Txtobservacion.Clear()
        TxtBuscar.Focus()
    End Sub
    Private Sub Duplicado_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        limpiar()
        ' The format "yy" gives the last two digits of the year, so 2025 is shown as "-25".
        Dim anioactual As String = DateTime.Now.ToString("yy")
        LabelAnio.Text = "-" & anioactual
        Plogo.Load(IO.Path.Combine(Application.StartupPath, "imagenes", "logo.png"))
        TxtBuscar.Text = Conexion.NumComprobanteDuplicado
        buscaraltoque()
    End Sub

    Private Sub BtnImprimir_Click(sender As Object, e As EventArgs) Handles BtnImprimir.Click
        ' limpiar empties TxtTotal, so an empty total is taken to mean that no receipt is loaded.
        If TxtTotal.Text = "" Then
            MsgBox("No existen registros", MsgBoxStyle.Critical, "Verifique..!!")
            TxtBuscar.Focus()
            Exit Sub
        End If
        imprimircomprobante()
        ' Clearing after printing means a second click hits the empty-total guard instead of
        ' printing again.
        limpiar()
    End Sub

    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        ' This reloads only the grid, using whatever number is currently in TxtNcomprobante.
        detall()
    End Sub
End Class
