Imports DortaBex.ticket_o_factura
Imports Newtonsoft.Json.Linq

Public Class EmisiondeComprobante
    ''' <summary>
    ''' One converter per form, used only to write the printed total in words.
    ''' </summary>
    Private cALetra As numeros_a_letra = New numeros_a_letra

    Private Sub EmisiondeComprobante_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        limpiar()
    End Sub

    Public Sub limpiar()
        TxtDniEstudiante.Clear()
        TxtNombreestudiante.Clear()
        TxtGrado.Clear()
        TxtDniApodeX.Clear()
        TxtNombreApoderaX.Clear()
        TxtObservacion.Clear()
        DgvConceptos.Rows.Clear()
        ' Recomputing after the clear leaves TxtTotal at "0.00", which BtnEmitir later converts
        ' back to a number.
        calculartotal()
        TxtDniEstudiante.Focus()
    End Sub

    Private Sub BtnBuscarEstudiante_Click(sender As Object, e As EventArgs) Handles BtnBuscarEstudiante.Click
        ListadeEstudiantes.ShowDialog()
    End Sub

    ''' <summary>
    ''' Enter on a typed DNI: a registered person fills the name, surnames first as
    ''' ListadeEstudiantes does; an unregistered one opens the quick registration.
    ''' </summary>
    Private Sub TxtDniEstudiante_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtDniEstudiante.KeyDown
        ' Keys other than Enter, and a blank DNI, leave the form untouched.
        If e.KeyCode <> Keys.Enter OrElse TxtDniEstudiante.Text.Trim = "" Then Exit Sub
        Dim dni As String = TxtDniEstudiante.Text.Trim
        ' The name is cleared first, so a lookup with no exact match leaves it empty, and
        ' BtnEmitir then rejects the emission.
        TxtNombreestudiante.Clear()
        If Conexion.PersonaRegistrada(dni) Then
            ' "filtro" may match more than the exact DNI: a filter of 7000 can also return
            ' 70001234. The loop below keeps only rows whose DNI is equal, and if several are
            ' equal the last one wins.
            Dim resp As JObject = ApiClient.GetSync("clientes.buscar", New Dictionary(Of String, String) From {{"filtro", dni}})
            For Each fila In ApiClient.ToList(resp)
                If fila("dni_cliente") = dni Then TxtNombreestudiante.Text = fila("apellidos") & " " & fila("nombre_cliente")
            Next
        Else
            Dim registro As New RegistroClienteRapido(dni)
            ' If the quick registration is cancelled, the name stays empty.
            If registro.ShowDialog() = DialogResult.OK Then TxtNombreestudiante.Text = registro.NombreCompleto
        End If
    End Sub

    Private Sub BtnAgregarConcepto_Click(sender As Object, e As EventArgs) Handles BtnAgregarConcepto.Click
        ListaConceptos.ShowDialog()
        ' Rows may have been added while the modal list was open, so the total is recomputed once
        ' it closes.
        calculartotal()
    End Sub

    Private Sub DgvConceptos_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles DgvConceptos.RowsRemoved
        ' Removals recompute here; additions are covered after ListaConceptos closes.
        calculartotal()
    End Sub

    ''' <summary>The total is the sum of the amounts in column 4; the new-row placeholder adds 0.</summary>
    Sub calculartotal()
        Dim total As Double = 0
        For Each fila As DataGridViewRow In DgvConceptos.Rows
            ' Text cells are parsed with the current culture, and a cell that is not a number
            ' throws.
            total += Convert.ToDouble(fila.Cells(4).Value)
        Next
        ' The total is rounded to two places, so 150.5 shows as "150.50". BtnEmitir and
        ' imprimircomprobante read this text back instead of summing again.
        TxtTotal.Text = Format(total, "0.00")
    End Sub

    Private Sub BtnEmitir_Click(sender As Object, e As EventArgs) Handles BtnEmitir.Click
        ' The student's name is filled only by the DNI lookup or by the student list, so an empty
        ' name means no student was chosen.
        If TxtDniEstudiante.Text = "" Or TxtNombreestudiante.Text = "" Then
            MsgBox("Debe seleccionar el estudiante, verifique.", MsgBoxStyle.Critical, "Verifique..!!")
            Exit Sub
        End If
        If TxtDniApodeX.Text = "" Or TxtNombreApoderaX.Text = "" Then
            MsgBox("Debe ingresar el apoderado, verifique.", MsgBoxStyle.Critical, "Verifique..!!")
            Exit Sub
        End If
        Dim detalle As New JArray
        For Each fila As DataGridViewRow In DgvConceptos.Rows
            ' The placeholder row is skipped here but not when printing.
            If fila.IsNewRow Then Continue For
            detalle.Add(New JObject From {
                {"cod_producto", Convert.ToString(fila.Cells(0).Value)},
                {"nombre_prod", Convert.ToString(fila.Cells(1).Value)},
                {"cantidad", Convert.ToDouble(fila.Cells(2).Value)},
                {"precio", Convert.ToDouble(fila.Cells(3).Value)},
                {"subtotal", Convert.ToDouble(fila.Cells(4).Value)}
            })
        Next
        ' A grid that holds only the placeholder row gives an empty detail and is rejected before
        ' anything is posted.
        If detalle.Count = 0 Then
            MsgBox("Debe agregar al menos un concepto, verifique.", MsgBoxStyle.Critical, "Verifique..!!")
            Exit Sub
        End If

        ' The payer is the guardian (dni_cliente and cliente). Only the student's DNI and grade
        ' are sent, not the name. The total is the rounded text of TxtTotal.
        Dim comprobante As New JObject From {
            {"dni_cliente", TxtDniApodeX.Text},
            {"cliente", TxtNombreApoderaX.Text},
            {"dni_estud", TxtDniEstudiante.Text},
            {"grad_estud", TxtGrado.Text},
            {"total", Convert.ToDouble(TxtTotal.Text)},
            {"observacion", TxtObservacion.Text},
            {"user_cod", Conexion.DniLogueado},
            {"detalle", detalle}
        }
        Dim resp As JObject = ApiClient.PostSync("comprobantes.insertar", comprobante)
        If Not ApiClient.GetBoolValue(resp, "success") Then
            Dim msg = ApiClient.GetStringValue(resp, "message")
            ' An empty server message falls back to the generic one.
            If msg = "" Then msg = "No se pudo registrar el comprobante"
            MsgBox(msg, MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim numero As String = ApiClient.GetStringValue(resp, "num_comprobante")
        ' Number, date and time come from the response, so the ticket shows what was stored, not
        ' the local clock.
        imprimircomprobante(numero, ApiClient.GetStringValue(resp, "fecha"), ApiClient.GetStringValue(resp, "hora"))
        MsgBox("El comprobante N° " & numero & " fue registrado correctamente.", MsgBoxStyle.Information)
        ' The form is cleared only after printing, because imprimircomprobante reads every value
        ' from these fields.
        limpiar()
    End Sub

    ''' <summary>Filled as DuplicadoVista fills it; double printing adds the cash-control copy.</summary>
    Public Sub imprimircomprobante(numero As String, fecha As String, hora As String)
        Dim objComprobante As New DortaBex.ticket_o_factura.crearTicket
        Dim objProducto As DortaBex.ticket_o_factura.productos

        objComprobante.ticketdniestudiante = TxtDniEstudiante.Text
        objComprobante.ticketNombreestudiante = TxtNombreestudiante.Text
        objComprobante.ticketgradoestudiante = TxtGrado.Text

        objComprobante.numerodecomprobante = numero
        objComprobante.usuarioemisor = Conexion.DniLogueado
        objComprobante.Mensajefinal = "GRACIAS POR SU PAGO"
        objComprobante.observaciones = TxtObservacion.Text
        objComprobante.dnicliente = TxtDniApodeX.Text
        objComprobante.nombrecliente = TxtNombreApoderaX.Text
        ' Mid keeps at most the first ten characters, dropping any time that follows a yyyy-MM-dd
        ' date; a shorter value is kept whole.
        objComprobante.fechadeemision = Mid(fecha, 1, 10)
        objComprobante.horadeemision = hora
        ' The logo is read from imagenes\logo.png under the startup folder; Image.FromFile throws
        ' if it is missing, before anything is printed.
        objComprobante.logotipo = Image.FromFile(IO.Path.Combine(Application.StartupPath, "imagenes", "logo.png"))
        objComprobante.total = Convert.ToSingle(TxtTotal.Text)
        ' The total is written with the invariant culture so its "." matches the invariant parse
        ' inside Numero2Letra. With two decimals and masculine sol and céntimo, 1.05 gives entero
        ' 1 and fraccion 5, that is "UN SOL CON CINCO CÉNTIMOS".
        objComprobante.solesenletra = cALetra.Numero2Letra(Convert.ToDouble(TxtTotal.Text).ToString(Globalization.CultureInfo.InvariantCulture), 0, 2, "sol", "céntimo", numeros_a_letra.eSexo.Masculino, numeros_a_letra.eSexo.Masculino).ToUpper

        ' The new-row placeholder goes in too: the ticket's item loop leaves the last entry out.
        For Each row As DataGridViewRow In DgvConceptos.Rows
            objProducto = New DortaBex.ticket_o_factura.productos
            objProducto.codigo = Convert.ToString(row.Cells(0).Value)
            objProducto.producto = Convert.ToString(row.Cells(1).Value)
            objProducto.cantidad = Convert.ToSingle(row.Cells(2).Value)
            objProducto.precio = Convert.ToSingle(row.Cells(3).Value)
            objProducto.subtotal = Convert.ToSingle(row.Cells(4).Value)
            objComprobante.listaProducto.Add(objProducto)
        Next
        ' Any value other than 0 selects double printing.
        If Conexion.confiImpresiondoble = 0 Then
            objComprobante.imprimir(objComprobante)
        Else
            objComprobante.imprimirDoble(objComprobante)
        End If
    End Sub

    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        Me.Close()
    End Sub
End Class
