Imports DortaBex

''' <summary>
''' Each scenario drives a registration form only through its buttons, boxes and grid clicks on the
''' UI thread. It then checks the grid contents and the ordered texts of the message boxes that Ui
''' answered and kept in Mensajes.
''' </summary>
Public Class RegistrosTests

    ''' <summary>
    ''' Gives the index of the first row whose cell in columna reads valor as text; First throws
    ''' when nothing matches, so a missing row fails the test.
    ''' </summary>
    Private Shared Function Fila(grilla As DataGridView, columna As Integer, valor As String) As Integer
        Return grilla.Rows.Cast(Of DataGridViewRow)().First(Function(r) Convert.ToString(r.Cells(columna).Value) = valor).Index
    End Function

    ''' <summary>
    ''' Gives every row's cell in column indice as text, in grid order; a Nothing cell becomes "",
    ''' so the list is as long as the grid.
    ''' </summary>
    Private Shared Function Columna(grilla As DataGridView, indice As Integer) As List(Of String)
        Return grilla.Rows.Cast(Of DataGridViewRow)().Select(Function(r) Convert.ToString(r.Cells(indice).Value)).ToList()
    End Function

    <Fact>
    Public Sub ConceptoNuevoSeGuardaSeModificaYSeRechazanCodigoRepetidoYPrecioNoNumerico()
        Ingresar()
        ' Mensajes is shared by every test in the run, so it is emptied after signing in and holds
        ' only this scenario's boxes.
        Mensajes.Clear()
        ' The whole scenario runs inside one Ejecutar call on the UI thread; a failed Assert
        ' inside it is rethrown there and fails the test.
        Ejecutar(Sub()
                     Dim mante = Formas.ManteConceptos
                     mante.Show()
                     mante.BtnNuevo.PerformClick()
                     Dim codigo = mante.TextBox1.Text
                     ' The code that Nuevo puts in the box must equal what the API reports as the
                     ' next product code at this moment.
                     Assert.Equal(ApiClient.GetStringValue(ApiClient.GetSync("productos.siguiente_codigo", Nothing), "codigo"), codigo)
                     mante.TextBox2.Text = "BIBLIOTECA"
                     mante.TextBox3.Text = "abc"
                     ' Leaving the price box with "abc" must empty it and show the cost box, which
                     ' is Mensajes(0) below.
                     Validar(mante.TextBox3)
                     Assert.Equal("", mante.TextBox3.Text)
                     mante.TextBox3.Text = "12.5"
                     mante.BtnGuardar.PerformClick()
                     Assert.Contains("BIBLIOTECA", Columna(mante.DgvConceptos, 2))
                     ' The boxes still show the new concept, but no row was picked.
                     mante.BtnModificar.PerformClick()
                     ' With no row chosen, Modificar shows its warning and leaves Guardar
                     ' disabled, even though the boxes still hold data.
                     Assert.False(mante.BtnGuardar.Enabled)

                     ' Clicking a cell of the row with the saved code is what picks it for
                     ' Modificar.
                     ClicCelda(mante.DgvConceptos, Fila(mante.DgvConceptos, 1, codigo), 2)
                     mante.BtnModificar.PerformClick()
                     mante.TextBox2.Text = "BIBLIOTECA ANUAL"
                     mante.BtnGuardar.PerformClick()
                     ' The row is looked up again by code, since the grid may be refilled after
                     ' saving.
                     Assert.Equal("BIBLIOTECA ANUAL", mante.DgvConceptos.Rows(Fila(mante.DgvConceptos, 1, codigo)).Cells(2).Value)

                     ' Another desk took the code that Nuevo offered.
                     mante.BtnNuevo.PerformClick()
                     ' Saving under a code already taken must be refused, so that code stays in
                     ' the grid exactly once and the last box names the clash.
                     mante.TextBox1.Text = codigo
                     mante.TextBox2.Text = "OTRO"
                     mante.TextBox3.Text = "1"
                     mante.BtnGuardar.PerformClick()
                     Assert.Single(Columna(mante.DgvConceptos, 1).Where(Function(c) c = codigo))
                     mante.Close()
                 End Sub)
        Assert.Equal("Debe ingresar el costo del concepto", Mensajes(0))
        ' Skip(1).Take(3) checks positions 1 to 3 exactly; any boxes between them and the last one
        ' go unchecked.
        Assert.Equal({"Concepto registrado correctamente", "Debe seleccionar el concepto a modificar", "El registro fue actualizado"}, Mensajes.Skip(1).Take(3))
        Assert.Contains("ya esta registrado", Mensajes.Last())
    End Sub

    <Fact>
    Public Sub ApoderadoSeRegistraSeRechazaRepetidoYSeModifica()
        Ingresar()
        Mensajes.Clear()
        Ejecutar(Sub()
                     Dim reg = Formas.RegClientes
                     reg.Show()
                     ' A missing surname and a DNI already held are told, and the entry can be corrected.
                     reg.BtnNuevo.PerformClick()
                     reg.txtdni.Text = "49000001"
                     reg.txtnombres.Text = "CARLOS"
                     ' The surname is missing, so this click gives the empty-fields box, and the
                     ' typed DNI and names stay for the next click.
                     reg.btnRegistrar.PerformClick()
                     reg.txtapellidos.Text = "MENDOZA RUIZ"
                     reg.txttelefono.Text = "955"
                     reg.btnRegistrar.PerformClick()
                     reg.BtnNuevo.PerformClick()
                     reg.txtdni.Text = "49000001"
                     reg.txtnombres.Text = "CARLA"
                     reg.txtapellidos.Text = "MENDOZA RUIZ"
                     ' The DNI 49000001 is already held, so this is refused; only the DNI is
                     ' changed next, which shows that the other boxes keep their text.
                     reg.btnRegistrar.PerformClick()
                     reg.txtdni.Text = "49000004"
                     reg.btnRegistrar.PerformClick()
                     Dim f = Fila(reg.DgvClientes, 1, "49000001")
                     ClicCelda(reg.DgvClientes, f, 2)
                     ' Cancelar leaves Modificar usable.
                     reg.BtnModificar.PerformClick()
                     ' Cancelar in the middle of an edit must leave Modificar working for the next
                     ' click.
                     reg.BtnCancelar.PerformClick()
                     reg.BtnModificar.PerformClick()
                     reg.txtnombres.Text = "CARLOS ALBERTO"
                     reg.txttelefono.Text = "966"
                     reg.btnRegistrar.PerformClick()
                     f = Fila(reg.DgvClientes, 1, "49000001")
                     Assert.Equal("CARLOS ALBERTO", reg.DgvClientes.Rows(f).Cells(2).Value)
                     Assert.Equal("966", reg.DgvClientes.Rows(f).Cells(4).Value)
                     reg.Close()
                 End Sub)
        ' The list is compared whole, so Modificar and Cancelar must raise no box of their own.
        Assert.Equal({"No se puede insertar existen campos vacios", "El Usuario: 49000001 fue registrado correctamente", "El Usuario con el DNI 49000001 ya esta registrado, VERIFIQUE",
                      "El Usuario: 49000004 fue registrado correctamente", "El registro fue actualizado"}, Mensajes)
    End Sub

    <Fact>
    Public Sub EstudianteSeRegistraSeBuscaSeRechazaRepetidoYSeModifica()
        Ingresar()
        Mensajes.Clear()
        Ejecutar(Sub()
                     Dim reg = Formas.RegistrodeEstudiantes
                     reg.Show()
                     reg.BtnNuevo.PerformClick()
                     ' The same student is saved twice; the second pass must give the
                     ' duplicate-DNI box.
                     For i = 1 To 2
                         reg.TxtDni.Text = "49000002"
                         reg.TxtNombres.Text = "LUCIA"
                         reg.TxtApellidos.Text = "VARGAS LLOSA"
                         reg.BtnGuardar.PerformClick()
                     Next
                     ' Typing in the search box filters the grid at once and ignores case, so
                     ' "varGAS" leaves only this student.
                     reg.TxtBuscar.Text = "varGAS"
                     Assert.Equal({"49000002"}, Columna(reg.DgvClientes, 1))
                     ClicCelda(reg.DgvClientes, 0, 2)
                     reg.BtnModificar.PerformClick()
                     reg.TxtApellidos.Text = "VARGAS PRADO"
                     reg.TxtCelular.Text = "977"
                     reg.BtnGuardar.PerformClick()
                     ' Clearing the search brings back every row, so the row is found again by
                     ' DNI.
                     reg.TxtBuscar.Text = ""
                     Dim f = Fila(reg.DgvClientes, 1, "49000002")
                     Assert.Equal("VARGAS PRADO", reg.DgvClientes.Rows(f).Cells(3).Value)
                     Assert.Equal("977", reg.DgvClientes.Rows(f).Cells(4).Value)
                     reg.Close()
                 End Sub)
        ' Compared whole: editing must raise no box apart from the final confirmation.
        Assert.Equal({"Cliente registrado correctamente.", "El cliente con DNI 49000002 ya está registrado.", "Cliente actualizado correctamente."}, Mensajes)
    End Sub

    <Fact>
    Public Sub PromoverMatriculaLosMarcadosYRechazaAlYaMatriculado()
        Ingresar()
        Conexion.InsertarPersona("49000003", "PEDRO", "SOTO LUNA", "1")
        ' The first enrolment comes from the data, as no screen creates it.
        ApiClient.PostSync("estudiantes.promover", New Dictionary(Of String, String) From {
            {"matricula_anio", "2025"}, {"matricula_grado", "TERCERO"}, {"matricula_seccion", "C"}, {"matricula_estudiante", "49000003"}})
        Mensajes.Clear()
        Ejecutar(Sub()
                     Dim prom = Formas.PromoverEstudiantes
                     prom.Show()
                     ' The indices must pick the grade and year of the enrolment posted above,
                     ' because the search has to return 49000003.
                     prom.CbGrado.SelectedIndex = 2
                     prom.CbSeccion.Text = "C"
                     prom.CbAnio.SelectedIndex = 3
                     prom.BtnBuscar.PerformClick()
                     Assert.Equal({"49000003"}, Columna(prom.DgEstudiantes, 0))
                     ' After the search, the form proposes the next grade by itself.
                     Assert.Equal("CUARTO", prom.CbGradoPromov.Text)
                     prom.CbSeccPromov.SelectedIndex = 0
                     prom.CbAnioPromov.Text = "2026"
                     prom.CheckBoxX1.Checked = True
                     prom.BtnPromover.PerformClick()
                     ' The second click finds the student already enrolled; it gives that box and
                     ' then the box saying no one was promoted, in that order.
                     prom.BtnPromover.PerformClick()
                     prom.CbGrado.SelectedIndex = 3
                     prom.CbSeccion.Text = "A"
                     prom.BtnBuscar.PerformClick()
                     ' CbAnio keeps its index; the promoted row found under the new grade shows
                     ' 2026 in column 3.
                     Assert.Equal({"2026"}, Columna(prom.DgEstudiantes, 3))
                     prom.Close()
                 End Sub)
        Assert.Equal({"Los estudiantes seleccionados fueron promovidos correctamente.", "El alumno SOTO LUNA PEDRO ya esta matriculado en el año lectivo 2025, VERIFIQUE",
                      "No se promovió ningún estudiante, verifique."}, Mensajes)
    End Sub

    <Fact>
    Public Sub EgresoSeGuardaSeModificaSeEliminaYRechazaMontoNoNumerico()
        Ingresar()
        Mensajes.Clear()
        Ejecutar(Sub()
                     Dim egr = Formas.Egresos
                     egr.Show()
                     egr.btnNuevo.PerformClick()
                     egr.CBtipodocumento.Text = "Boleta de venta"
                     egr.txtnumcomprobante.Text = "B001-77"
                     egr.txtEntidad.Text = "FERRETERIA LUZ"
                     egr.txtMontoegreso.Text = "diez"
                     ' Leaving the amount box with "diez" must empty it and show "Debe ingresar el
                     ' Monto".
                     Validar(egr.txtMontoegreso)
                     Assert.Equal("", egr.txtMontoegreso.Text)
                     egr.txtMontoegreso.Text = "88.40"
                     egr.txtSustento.Text = "CANDADOS"
                     egr.DTPickEmision.Value = New Date(2026, 5, 4)
                     egr.BtnGuardar.PerformClick()
                     egr.BtnCancelar.PerformClick()
                     Dim f = Fila(egr.DgvEgresos, 2, "B001-77")
                     ' The emission date is shown as yyyy-MM-dd text in column 6, so 4 May 2026
                     ' reads "2026-05-04".
                     Assert.Equal("2026-05-04", egr.DgvEgresos.Rows(f).Cells(6).Value)

                     ClicCelda(egr.DgvEgresos, f, 3)
                     egr.BtnModificar.PerformClick()
                     egr.txtEntidad.Text = "FERRETERIA SOL"
                     ' Modificar both opens the edit and, on its second click, saves it, giving
                     ' "El registro fue actualizado".
                     egr.BtnModificar.PerformClick()
                     f = Fila(egr.DgvEgresos, 2, "B001-77")
                     Assert.Equal("FERRETERIA SOL", egr.DgvEgresos.Rows(f).Cells(3).Value)

                     egr.DgvEgresos.CurrentCell = egr.DgvEgresos.Rows(f).Cells(3)
                     ' Eliminar asks for confirmation; Ui clicks Yes on it, so the row is removed.
                     egr.BtnEliminar.PerformClick()
                     Assert.DoesNotContain("B001-77", Columna(egr.DgvEgresos, 2))
                     egr.Close()
                 End Sub)
        ' Only the first four boxes are checked; later ones go unchecked.
        Assert.Equal({"Debe ingresar el Monto", "El registro del egreso fue correctamente realizado.", "El registro fue actualizado",
                      "¿Esta seguro que desea eliminar este registro?"}, Mensajes.Take(4))
    End Sub
End Class
