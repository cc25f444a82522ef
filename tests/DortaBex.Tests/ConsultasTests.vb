Imports DortaBex

''' <summary>
''' Each test sets up data through the API, drives one query or report screen, and checks what it
''' shows against what the API returns for the same data, along with the messages the screen raised.
''' </summary>
Public Class ConsultasTests

    ''' <summary>
    ''' Query parameters for a range of today only, with both ends the same yyyy-MM-dd text and
    ''' estado "E". The first test uses them for the receipt list and the conceptos test uses them
    ''' for the range total.
    ''' </summary>
    Private Shared Function Hoy() As Dictionary(Of String, String)
        Return New Dictionary(Of String, String) From {{"fecha_ini", Date.Today.ToString("yyyy-MM-dd")}, {"fecha_fin", Date.Today.ToString("yyyy-MM-dd")}, {"estado", "E"}}
    End Function

    <Fact>
    Public Sub ComprobantesPorRangoCuentaYSumaLosDelEstadoElegido()
        Ingresar()
        ' Issues one receipt so that today's range has at least one entry in it.
        Comprobante("50000001", "51000001", "NUÑEZ IRMA", {"501", "RECUPERACION", 3, 20})
        ' Expected rows are read from the API before the screen opens, so they include this
        ' receipt and any others issued today.
        Dim esperados = ApiClient.ToList(ApiClient.GetSync("reportes.emitidos", Hoy()))
        ' Cleared after setup, so the assertion at the end compares only the messages raised by
        ' the screen.
        Mensajes.Clear()
        Ejecutar(Sub()
                     Dim emitidos = Formas.DocumentosEmitidos
                     emitidos.Show()
                     ' This first click comes before any estado is chosen, and it raises the
                     ' single warning expected at the end.
                     emitidos.btnmostrar.PerformClick()
                     ' The count and total checks only hold if the first estado in the combo lists
                     ' the same receipts as estado "E" in Hoy.
                     emitidos.CmbEstado.SelectedIndex = 0
                     emitidos.btnmostrar.PerformClick()
                     Assert.Equal(esperados.Count.ToString(), emitidos.lblnum.Text)
                     ' The screen's total must equal the API rows' sum in the same format. On a
                     ' day with only this receipt it is 3 × 20 = 60, shown as "60.00".
                     Assert.Equal(Format(esperados.Sum(Function(c) CDec(c("total"))), "##,##0.00"), emitidos.txttotal.Text)
                     emitidos.Close()
                 End Sub)
        ' Exactly one message is expected, because only the click without an estado warns.
        Assert.Equal({"Seleccione el Estado del comprobante"}, Mensajes)
    End Sub

    <Fact>
    Public Sub ReporteMensualDaIngresosEgresosTotalesYSaldo()
        Ingresar()
        ' One income of 35 and, below, one expense of 12 dated today, so both of this month's rows
        ' have a value.
        Comprobante("50000002", "51000002", "ORTIZ LIA", {"502", "CERTIFICADO", 1, 35})
        ApiClient.PostSync("egresos.insertar", New Dictionary(Of String, String) From {
            {"tipodedocumento", "Recibo"}, {"numdocumento", "R-1"}, {"entidadproveedora", "AGUA"}, {"monto_egreso", "12"},
            {"comentario", ""}, {"fecha_operacion", Date.Today.ToString("yyyy-MM-dd")}, {"fecha_registro", ""}, {"usuario_reg", ""}})
        ' Judging by the assertions below, row 0 of the result is the month's income and row 1 its
        ' expenses.
        Dim mes = ApiClient.ToList(ApiClient.GetSync("reportes.mensual_ingresos", New Dictionary(Of String, String) From {{"mes", Date.Today.Month.ToString()}, {"anio", Date.Today.Year.ToString()}}))
        Mensajes.Clear()
        Ejecutar(Sub()
                     Dim reporte = Formas.ReporteMensualIngresos
                     reporte.Show()
                     ' Clicking before a year is chosen raises the warning checked at the end.
                     reporte.Button1.PerformClick()
                     reporte.CBanios.SelectedItem = Date.Today.Year.ToString()
                     reporte.Button1.PerformClick()
                     ' Month columns start at index 0 for January, so in March the column read is
                     ' index 2.
                     Dim columna = reporte.DataGridView1.Columns(Date.Today.Month - 1).Name
                     Dim ingreso = CDec(reporte.DataGridView1.Rows(0).Cells(columna).Value)
                     Dim egreso = CDec(reporte.DataGridView1.Rows(1).Cells(columna).Value)
                     Assert.Equal(CDec(mes(0)("total")), ingreso)
                     Assert.Equal(CDec(mes(1)("total")), egreso)
                     ' The Total column covers the whole year, so it can only be equal to or
                     ' larger than the current month's figure.
                     Dim totalIngresos = CDec(reporte.DataGridView1.Rows(0).Cells("Total").Value)
                     Dim totalEgresos = CDec(reporte.DataGridView1.Rows(1).Cells("Total").Value)
                     Assert.True(totalIngresos >= ingreso AndAlso totalEgresos >= egreso)
                     ' The balance is compared with Decimal.ToString of income minus expenses, so
                     ' the box holds the plain difference with no grouping format.
                     Assert.Equal((totalIngresos - totalEgresos).ToString(), reporte.TxtSaldo.Text)
                     reporte.Close()
                 End Sub)
        ' Only the click made before a year was chosen produces a message.
        Assert.Equal({"Seleccione el año a generar"}, Mensajes)
    End Sub

    <Fact>
    Public Sub ReportePorConceptosGeneralYPorConcepto()
        Ingresar()
        ' The product is registered first so that 601 is in the concept combo checked below.
        ApiClient.PostSync("productos.insertar", New Dictionary(Of String, String) From {
            {"cod_producto", "601"}, {"nombre_prod", "LABORATORIO"}, {"precio_prod", "25"}, {"fechaderegistro", ""}, {"usuarioreg", ""}})
        ' Product 601 is sold 2 + 1 = 3 times at 25, giving 75. Product 602 appears only in the
        ' second receipt.
        Comprobante("50000003", "51000003", "LEON ADA", {"601", "LABORATORIO", 2, 25})
        Comprobante("50000004", "51000004", "VERA EMA", {"601", "LABORATORIO", 1, 25}, {"602", "FOTOS", 1, 8})
        Ejecutar(Sub()
                     Dim reporte = Formas.reportedeconceptos
                     reporte.Show()
                     ' The combo's DataSource is a DataTable, and its cod_producto column holds
                     ' the codes.
                     Assert.Contains("601", CType(reporte.CmbConcepto.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("cod_producto"))))
                     ' A click on the option already chosen leaves it chosen, as a radio button.
                     Clic(reporte.CheckGeneral)
                     Assert.True(reporte.CheckGeneral.Checked)
                     reporte.btnmostrar.PerformClick()
                     ' In General mode each code has one row: cell 0 is the quantity, cell 1 the
                     ' code and cell 3 the amount. Single fails if 601 has no row or appears
                     ' twice.
                     Dim fila = reporte.grddetalle.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells(1).Value) = "601")
                     Assert.Equal("3", fila.Cells(0).Value)
                     Assert.Equal("75", fila.Cells(3).Value)
                     ' The General total is checked against the service's total for today's range,
                     ' in the same ##,##0.00 format.
                     Dim total = CDec(ApiClient.GetDecimalValue(ApiClient.GetSync("reportes.total_por_rango", Hoy()), "total"))
                     Assert.Equal(Format(total, "##,##0.00"), reporte.txttotal.Text)

                     ' The concept is chosen before the mode is switched and the button clicked.
                     reporte.CmbConcepto.SelectedValue = "601"
                     Clic(reporte.CheckConceptos)
                     ' The two checks act as an exclusive pair, so choosing Conceptos clears
                     ' General.
                     Assert.False(reporte.CheckGeneral.Checked)
                     reporte.btnmostrar.PerformClick()
                     ' By concept, the grid lists one row per receipt line, so the two lines of
                     ' 601 give two rows.
                     Assert.Equal({"601", "601"}, reporte.grddetalle.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(1).Value)))
                     ' The total of 2 × 25 + 1 × 25 = 75 is shown with a leading space, unlike the
                     ' General format.
                     Assert.Equal(" 75.00", reporte.txttotal.Text)
                     ' Scrolled right to the amounts, the General report's fewer columns still paint.
                     DesplazarALaDerecha(reporte.grddetalle)
                     Clic(reporte.CheckGeneral)
                     reporte.btnmostrar.PerformClick()
                     ' Forces a paint after the column count drops while the grid is still
                     ' scrolled to the right.
                     Pintar(reporte.grddetalle)
                     ' The General layout has four columns, indices 0 to 3, as read above.
                     Assert.Equal(4, reporte.grddetalle.ColumnCount)
                     reporte.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub ApoderadosRegistradosMuestraAlQuePagoOAvisaQueNoTiene()
        Ingresar()
        ' Two students share the surname CASTRO PAZ, but only 50000005 gets a receipt paid by
        ' 51000005.
        Conexion.InsertarPersona("50000005", "IVAN", "CASTRO PAZ", "1")
        Conexion.InsertarPersona("50000006", "NORA", "CASTRO PAZ", "1")
        Conexion.InsertarPersona("51000005", "ELSA", "PAZ MORI", "1")
        Comprobante("50000005", "51000005", "PAZ MORI ELSA", {"603", "CUADERNO", 1, 4})
        Mensajes.Clear()
        Ejecutar(Sub()
                     Dim lista = Formas.EstudiantesyApoderados
                     lista.Show()
                     ' Searching by surname returns both students.
                     lista.Txtbuscar.Text = "CASTRO PAZ"
                     lista.BtnMostrar.PerformClick()
                     Elegir(lista.DgvClientes, 0, "50000005")
                     Assert.Equal("51000005", lista.TxtDniApode.Text)
                     ' The guardian's name comes out as given name then surnames, not as the
                     ' receipt's "PAZ MORI ELSA".
                     Assert.Equal("ELSA PAZ MORI", lista.TxtNombreApodera.Text)
                     Elegir(lista.DgvClientes, 0, "50000006")
                     ' The student without a paid receipt leaves the DNI box empty and raises the
                     ' message checked at the end.
                     Assert.Equal("", lista.TxtDniApode.Text)
                     ' The names box narrows the search.
                     lista.TxtBuscaNombre.Text = "NORA"
                     ' Enter in the names box applies the name filter, which leaves only NORA.
                     Tecla(lista.TxtBuscaNombre, Keys.Enter)
                     Assert.Equal({"50000006"}, lista.DgvClientes.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)))
                     lista.Close()
                 End Sub)
        ' Only the last message is checked, since earlier steps may add others.
        Assert.Equal("La persona seleccionada no tiene apoderado, debe registrarlo, verifique.", Mensajes.Last())
    End Sub

    <Fact>
    Public Sub CambioDePasswordPideLaAnteriorYDosIgualesTerminaElProgramaYLaSiguienteEntradaLaUsa()
        Ingresar()
        ' The service itself refuses a change that does not bring the current password.
        Assert.False(ApiClient.GetBoolValue(ApiClient.PostSync("auth.cambiar_password", New Dictionary(Of String, String) From {
            {"dni_user", "70000001"}, {"clave_anterior", "9999"}, {"nueva_clave", "abcd"}}), "success"))
        ' Cleared after the direct call above, so only the screens' messages are compared at the
        ' end.
        Mensajes.Clear()
        Dim principal As Principal = Nothing
        ' The count of ended loops is taken now, so the wait below detects exactly one more.
        Dim lazos = LazosTerminados
        Try
            Ejecutar(Sub()
                         principal = Formas.Principal
                         principal.Show()
                         ' Three attempts, in order: a wrong current password, two new ones that
                         ' differ, then a valid change. Each gives one of the first three messages
                         ' expected at the end.
                         AlAbrir(Of cambioPassword)(Sub(cambio)
                                                        cambio.txtcontraAnterior.Text = "9999"
                                                        cambio.btnCambiar.PerformClick()
                                                        cambio.txtcontraAnterior.Text = "1234"
                                                        cambio.txtcontraNueva.Text = "abcd"
                                                        cambio.txtcontraNueva2.Text = "abce"
                                                        cambio.btnCambiar.PerformClick()
                                                        cambio.txtcontraNueva2.Text = "abcd"
                                                        cambio.btnCambiar.PerformClick()
                                                    End Sub)
                         ' The handler is registered before this click because the click is what
                         ' opens the dialog.
                         principal.Metrocambiopassword.RaiseClick()
                     End Sub)
            ' The program's own message loop ends, as after Salir.
            For i = 1 To 50
                If LazosTerminados > lazos Then Exit For
                Threading.Thread.Sleep(100)
            Next
            ' Exactly one loop ended, not more.
            Assert.Equal(lazos + 1, LazosTerminados)
            Ejecutar(Sub()
                         Assert.True(principal.IsDisposed)
                         Dim login = Formas.Login
                         login.Show()
                         ' The old password is now refused: the login stays visible and the fourth
                         ' message is raised.
                         login.TxtDni.Text = "70000001"
                         login.TxtClave.Text = "1234"
                         login.BtnIngresar.PerformClick()
                         Assert.True(login.Visible)
                         ' The new password opens Principal again.
                         login.TxtClave.Text = "abcd"
                         login.BtnIngresar.PerformClick()
                         Assert.True(Formas.Principal.Visible)
                         Formas.Principal.Close()
                     End Sub)
        Finally
            ' Runs even when the test fails, putting 1234 back so later logins with 70000001 and
            ' 1234 still work. If the change never happened, this call is refused and its result
            ' is ignored.
            ApiClient.PostSync("auth.cambiar_password", New Dictionary(Of String, String) From {{"dni_user", "70000001"}, {"clave_anterior", "abcd"}, {"nueva_clave", "1234"}})
            ' The program has ended: the next test starts with a new dialog, as a new start would.
            Ejecutar(Sub() Formas.cambioPassword = Nothing)
        End Try
        ' The four messages, in the order the attempts were made.
        Assert.Equal({"La contraseña anterior no es correcta.", "Las nuevas contraseñas no son iguales", "El cambio de contraseña fue correcto, se cerrará el programa.",
                     "La contraseña no es correcta, verifique."}, Mensajes)
    End Sub

    <Fact>
    Public Sub ImpresionDobleSeGuardaSeLeeAlIniciarYSacaDosTickets()
        Ingresar()
        Mensajes.Clear()
        Try
            Ejecutar(Sub()
                         Dim config = Formas.MisConfiguraciones
                         config.Show()
                         ' Chooses double printing, and Button1 saves it, raising the first
                         ' message, which is checked at the end.
                         config.RBconControl.Checked = True
                         config.Button1.PerformClick()
                         config.Close()
                         ' The flag is reset in memory, so the next assertion shows that showing
                         ' Principal loads the saved setting back.
                         Conexion.confiImpresiondoble = 0
                         Formas.Principal.Show()
                         Assert.Equal(1, Conexion.confiImpresiondoble)
                         Formas.Principal.Close()
                     End Sub)
            Conexion.InsertarPersona("50000007", "RUTH", "GIL SAAVEDRA", "1")
            ApiClient.PostSync("productos.insertar", New Dictionary(Of String, String) From {
                {"cod_producto", "701"}, {"nombre_prod", "DEPORTES"}, {"precio_prod", "10"}, {"fechaderegistro", ""}, {"usuarioreg", ""}})
            ' The count of printed PDFs before emitting, so only the new tickets are read.
            Dim antes = PdfsImpresos().Count
            Ejecutar(Sub()
                         Dim emision = Formas.EmisiondeComprobante
                         emision.Show()
                         emision.TxtDniEstudiante.Text = "50000007"
                         ' Enter after the student DNI loads the student before the guardian
                         ' fields are filled.
                         Tecla(emision.TxtDniEstudiante, Keys.Enter)
                         emision.TxtDniApodeX.Text = "51000007"
                         emision.TxtNombreApoderaX.Text = "GIL JUAN"
                         ' The concept list is handled before the click that opens it, and it adds
                         ' DEPORTES to the receipt.
                         AlAbrir(Of ListaConceptos)(Sub(lista)
                                                        lista.Txtbuscar.Text = "DEPORTES"
                                                        lista.BtnAgregar.PerformClick()
                                                    End Sub)
                         emision.BtnAgregarConcepto.PerformClick()
                         emision.BtnEmitir.PerformClick()
                         emision.Close()
                     End Sub)
            ' Two new tickets are expected: the payer's copy first and the cash-control copy
            ' second.
            Dim impresos = Tickets(antes, 2)
            Assert.Contains("GRACIAS POR SU PAGO", impresos(0))
            Assert.Contains("PARA CONTROL DE CAJA", impresos(1))
            Assert.All(impresos, Sub(t) Assert.Contains("DEPORTES", t))
        Finally
            ' Puts simple printing back on the service and in memory, so later tests that expect a
            ' single ticket are not affected.
            ApiClient.PostSync("configuracion.set_impresion_simple", New Dictionary(Of String, String))
            Conexion.confiImpresiondoble = 0
        End Try
        ' Only the first message is checked, since emitting may raise more.
        Assert.Equal("El registro fue actualizado", Mensajes(0))
    End Sub
End Class
