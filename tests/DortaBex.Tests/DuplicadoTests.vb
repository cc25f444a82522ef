Imports DortaBex

''' <summary>
''' Tests of the duplicate screens, which find, show and reprint a receipt, and of cancelling a
''' receipt, which then is refused by those screens and listed among the cancelled ones.
''' </summary>
Public Class DuplicadoTests

    <Fact>
    Public Sub DuplicadoListaElComprobanteLoMuestraYLoReimprime()
        Ingresar()
        ' The person record gives the name shown in the view, surnames then given name, as "TORRES
        ' VEGA MARIA".
        Conexion.InsertarPersona("43000001", "MARIA", "TORRES VEGA", "999")
        ' Two lines: 120 + 2 × 15 = 150. This gives the view's total and the amount in words on
        ' the ticket.
        Dim numero = Comprobante("43000001", "44000001", "TORRES JOSE", {"201", "PENSION ABRIL", 1, 120}, {"202", "AGENDA", 2, 15})
        Dim antes = PdfsImpresos().Count
        Ejecutar(Sub()
                     Dim rango = Formas.DuplicadoRango
                     rango.Show()
                     rango.btnmostrar.PerformClick()
                     Elegir(rango.grddetalle, 0, numero)
                     ' Registered before BtnVer is clicked, because that click opens the view.
                     AlAbrir(Of DuplicadoVista)(Sub(vista)
                                                    Assert.Equal(numero, vista.TxtNcomprobante.Text)
                                                    Assert.Equal("TORRES VEGA MARIA", vista.TextBox3.Text)
                                                    Assert.Equal("44000001", vista.TxtDni.Text)
                                                    Assert.Equal({"PENSION ABRIL", "AGENDA"}, vista.DgvConceptos.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(1).Value)))
                                                    Assert.Equal("150", vista.TxtTotal.Text)
                                                    Assert.NotNull(vista.Plogo.Image)
                                                    vista.BtnImprimir.PerformClick()
                                                    vista.Close()
                                                End Sub)
                     rango.BtnVer.PerformClick()
                     rango.Close()
                 End Sub)
        ' Single requires exactly one new ticket from the reprint.
        Dim ticket = Tickets(antes, 1).Single()
        Assert.Contains("COMPROBANTE DUPLICADO..!!", ticket)
        Assert.Contains("PENSION ABRIL", ticket)
        Assert.Contains("AGENDA", ticket)
        Assert.Contains("CIENTO CINCUENTA SOLES", ticket)
    End Sub

    <Fact>
    Public Sub AnularComprobanteLoQuitaDelDuplicadoYLoCuentaEntreLosAnulados()
        Ingresar()
        Dim numero = Comprobante("43000002", "44000002", "LOPEZ RAUL", {"203", "TALLER", 1, 40})
        Mensajes.Clear()
        Ejecutar(Sub()
                     Dim anular = Formas.FormAnularcomprobante
                     anular.Show()
                     ' Searching with an empty box gives the first expected message.
                     anular.btnBuscar.PerformClick()
                     anular.TxtBuscar.Text = numero
                     anular.btnBuscar.PerformClick()
                     Assert.Equal("LOPEZ RAUL", anular.TxtApellidosNombres.Text)
                     Assert.Equal(1, anular.DgvConceptos.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
                     ' Cancelling asks for confirmation (message two), then reports success
                     ' (message three).
                     anular.BtnAnular.PerformClick()
                     anular.TxtBuscar.Text = numero
                     ' Searching again for the cancelled number gives "No existe" for the first
                     ' time.
                     anular.btnBuscar.PerformClick()
                     anular.Close()

                     Conexion.NumComprobanteDuplicado = numero
                     ' Opening the view directly with the cancelled number gives the same message
                     ' a second time.
                     Formas.DuplicadoVista.Show()
                     Formas.DuplicadoVista.Close()

                     Dim emitidos = Formas.DocumentosEmitidos
                     emitidos.Show()
                     ' Index 1 lists the cancelled receipts, which now include this one.
                     emitidos.CmbEstado.SelectedIndex = 1
                     emitidos.btnmostrar.PerformClick()
                     Assert.Contains(numero, emitidos.grddetalle.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)))
                     emitidos.Close()
                 End Sub)
        Assert.Equal({"Digite el número de Comprobante", "¿Esta seguro de anular el comprobante?" & vbNewLine & "N°" & numero,
                      "EL COMPROBANTE FUE ANULADO CORRECTAMENTE", "No existe el Comprobante o fue anulado.", "No existe el Comprobante o fue anulado."}, Mensajes)
    End Sub
End Class
