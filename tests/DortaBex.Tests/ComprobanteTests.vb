Imports DortaBex
Imports DortaBex.ticket_o_factura

''' <summary>
''' Each test drives the forms inside Ejecutar, then checks Mensajes, the printed tickets or what
''' ApiClient reads back from the server.
''' </summary>
Public Class ComprobanteTests

    ''' <summary>
    ''' Registers a concept through the API, with the price sent as text and the registration date
    ''' and user sent empty.
    ''' </summary>
    Private Shared Sub Concepto(codigo As String, nombre As String, precio As String)
        ApiClient.PostSync("productos.insertar", New Dictionary(Of String, String) From {
            {"cod_producto", codigo}, {"nombre_prod", nombre}, {"precio_prod", precio}, {"fechaderegistro", ""}, {"usuarioreg", ""}})
    End Sub

    ''' <summary>
    ''' The list form's steps are handed to AlAbrir first and the button is clicked after; the steps
    ''' search by name, give Elegir column 1 and the name, set the quantity and add.
    ''' </summary>
    Private Shared Sub AgregarConcepto(emision As EmisiondeComprobante, nombre As String, cantidad As Integer)
        AlAbrir(Of ListaConceptos)(Sub(lista)
                                       lista.Txtbuscar.Text = nombre
                                       Elegir(lista.DgvConceptos, 1, nombre)
                                       lista.IntegerInput1.Value = cantidad
                                       lista.BtnAgregar.PerformClick()
                                   End Sub)
        emision.BtnAgregarConcepto.PerformClick()
    End Sub

    ''' <summary>
    ''' Same pattern as AgregarConcepto, but Elegir gets column 0 and the DNI.
    ''' </summary>
    Private Shared Sub BuscarEstudiante(emision As EmisiondeComprobante, dni As String)
        AlAbrir(Of ListadeEstudiantes)(Sub(lista)
                                           Elegir(lista.DgvClientes, 0, dni)
                                           lista.BtnAgregar.PerformClick()
                                       End Sub)
        emision.BtnBuscarEstudiante.PerformClick()
    End Sub

    <Fact>
    Public Sub ComprobanteSeGuardaImprimeYElSiguienteTraeAlApoderado()
        Ingresar()
        Conexion.InsertarPersona("41000001", "JUAN", "QUISPE MAMANI", "999")
        Concepto("101", "PENSION MARZO", "150.50")
        Concepto("102", "CARNET", "5")
        ' PDFs printed before the run are counted, so that Tickets can look only at those printed
        ' after it.
        Dim antes = PdfsImpresos().Count
        Mensajes.Clear()
        Ejecutar(Sub()
                     Dim emision = Formas.EmisiondeComprobante
                     emision.Show()
                     BuscarEstudiante(emision, "41000001")
                     ' The name comes back as surnames followed by the given name.
                     Assert.Equal("QUISPE MAMANI JUAN", emision.TxtNombreestudiante.Text)
                     emision.TxtGrado.Text = "PRIMERO A"
                     emision.TxtDniApodeX.Text = "42000001"
                     emision.TxtNombreApoderaX.Text = "RAMOS LUIS"
                     AgregarConcepto(emision, "PENSION MARZO", 1)
                     AgregarConcepto(emision, "CARNET", 2)
                     ' 150.50 × 1 + 5 × 2 = 160.50.
                     Assert.Equal("160.50", emision.TxtTotal.Text)
                     emision.BtnEmitir.PerformClick()
                     ' An emptied DNI box shows that the form was cleared after the receipt was
                     ' emitted.
                     Assert.Equal("", emision.TxtDniEstudiante.Text)
                 End Sub)
        ' The fourth space-separated word of the last message is taken as the receipt number,
        ' which the ticket must show.
        Dim numero = Mensajes.Last().Split(" "c)(3)
        ' Single fails the test unless exactly one ticket appeared after the earlier count.
        Dim ticket = Tickets(antes, 1).Single()
        Assert.Contains("RECIBO DE CAJA N°: " & numero, ticket)
        Assert.Contains("PENSION MARZO", ticket)
        Assert.Contains("CARNET", ticket)
        Assert.Contains("TOTAL : 160.50", ticket)
        ' 160.50 in upper-case words: 160 as soles and the 50 as céntimos.
        Assert.Contains("SON : CIENTO SESENTA SOLES CON CINCUENTA CÉNTIMOS", ticket)
        Assert.Contains("RAMOS LUIS", ticket)

        ' The next receipt for that student takes the payer of this one as the guardian.
        Ejecutar(Sub()
                     Dim emision = Formas.EmisiondeComprobante
                     BuscarEstudiante(emision, "41000001")
                     Assert.Equal("42000001", emision.TxtDniApodeX.Text)
                     Assert.Equal("RAMOS LUIS", emision.TxtNombreApoderaX.Text.Trim())
                     emision.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub EmitirSinConceptoAvisaYNoGuarda()
        Ingresar()
        Mensajes.Clear()
        ' Counts receipts with estado E over a span wide enough for any date, to compare with the
        ' same count taken after the emission.
        Dim antes = ApiClient.ToList(ApiClient.GetSync("reportes.emitidos", New Dictionary(Of String, String) From {
            {"fecha_ini", "2000-01-01"}, {"fecha_fin", "2100-01-01"}, {"estado", "E"}})).Count
        Ejecutar(Sub()
                     Dim emision = Formas.EmisiondeComprobante
                     emision.Show()
                     ' Agregar with a search that shows no concept adds nothing.
                     Dim lista = Formas.ListaConceptos
                     lista.Show()
                     lista.Txtbuscar.Text = "NINGUNO"
                     lista.BtnAgregar.PerformClick()
                     lista.Close()
                     ' The grid's new-row placeholder is left out, so an empty grid counts as 0.
                     Assert.Equal(0, emision.DgvConceptos.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
                     emision.TxtDniEstudiante.Text = "41000002"
                     emision.TxtNombreestudiante.Text = "ROJAS ANA"
                     emision.TxtDniApodeX.Text = "42000002"
                     emision.TxtNombreApoderaX.Text = "ROJAS PEDRO"
                     emision.BtnEmitir.PerformClick()
                     emision.Close()
                 End Sub)
        ' Exactly this one message, so no success message was shown.
        Assert.Equal({"Debe agregar al menos un concepto, verifique."}, Mensajes)
        Dim despues = ApiClient.ToList(ApiClient.GetSync("reportes.emitidos", New Dictionary(Of String, String) From {
            {"fecha_ini", "2000-01-01"}, {"fecha_fin", "2100-01-01"}, {"estado", "E"}})).Count
        ' An unchanged count shows that the failed emission saved nothing.
        Assert.Equal(antes, despues)
    End Sub

    <Fact>
    Public Sub DniNoRegistradoAbreElRegistroRapidoYLlenaElNombre()
        Ingresar()
        Ejecutar(Sub()
                     Dim emision = Formas.EmisiondeComprobante
                     emision.Show()
                     ' A DNI not yet registered; the quick registration steps are set before Enter
                     ' is pressed in the DNI box.
                     emision.TxtDniEstudiante.Text = "41000003"
                     AlAbrir(Of RegistroClienteRapido)(Sub(registro)
                                                           registro.TxtNombres.Text = "ROSA"
                                                           registro.TxtApellidos.Text = "HUAMAN"
                                                           registro.TxtCelular.Text = "987"
                                                           registro.BtnGuardar.PerformClick()
                                                       End Sub)
                     Tecla(emision.TxtDniEstudiante, Keys.Enter)
                     ' Surnames then given name, as in the first test.
                     Assert.Equal("HUAMAN ROSA", emision.TxtNombreestudiante.Text)
                     emision.Close()
                 End Sub)
        Assert.True(Conexion.PersonaRegistrada("41000003"))
        ' Inserting the same DNI again returns this message, which proves that the quick
        ' registration saved the person.
        Assert.Equal("El DNI 41000003 ya está registrado", Conexion.InsertarPersona("41000003", "ROSA", "HUAMAN", "987"))
    End Sub

    <Fact>
    Public Sub ImporteEnLetras()
        Dim letras As New numeros_a_letra
        Dim m = numeros_a_letra.eSexo.Masculino
        ' The 0 and 2 stay the same in every case; only the amount, the unit names and the gender
        ' of the main unit change.
        Assert.Equal("ciento cincuenta soles con cincuenta céntimos", letras.Numero2Letra("150.50", 0, 2, "sol", "céntimo", m, m))
        Assert.Equal("un sol", letras.Numero2Letra("1", 0, 2, "sol", "céntimo", m, m))
        ' 21 turns into veintiún before the masculine unit, and one céntimo stays singular.
        Assert.Equal("veintiún soles con un céntimo", letras.Numero2Letra("21.01", 0, 2, "sol", "céntimo", m, m))
        ' A round million takes "de" before the unit.
        Assert.Equal("un millón de soles", letras.Numero2Letra("1000000", 0, 2, "sol", "céntimo", m, m))
        Assert.Equal("dos mil cien soles", letras.Numero2Letra("2100", 0, 2, "sol", "céntimo", m, m))
        ' With eSexo.Femenino, 201 agrees with the feminine unit, giving doscientas una.
        Assert.Equal("doscientas una personas", letras.Numero2Letra("201", 0, 2, "persona", "céntimo", numeros_a_letra.eSexo.Femenino, m))
    End Sub
End Class
