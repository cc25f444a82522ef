' Stand-in for the cash-desk web API that src/ApiClient.vb calls, which can't be had here.
' It answers every action of ../shared/API.md from the data it keeps in a plain JSON file: read at
' start, written on each change. Usage: ApiServer.exe PORT DATAFILE (listens on localhost only).
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Text
Imports Newtonsoft.Json.Linq

Module ApiServer

    Private datos As JObject
    Private archivo As String
    Private p As JObject
    Private ReadOnly inv As CultureInfo = CultureInfo.InvariantCulture

    Sub Main(args As String())
        Dim puerto = If(args.Length > 0, args(0), "8085")
        archivo = If(args.Length > 1, args(1), "datos.json")
        If File.Exists(archivo) Then
            datos = JObject.Parse(File.ReadAllText(archivo))
        Else
            ' A new data file: one user to sign in with and single printing, nothing else.
            datos = New JObject From {
                {"usuarios", New JArray(New JObject From {{"dni", "70000001"}, {"ap1", "PEREZ"}, {"ap2", "GOMEZ"}, {"nombre", "ANA"}, {"clave", "1234"}})},
                {"impredoble", 0},
                {"clientes", New JArray()}, {"matriculas", New JArray()}, {"productos", New JArray()},
                {"egresos", New JArray()}, {"comprobantes", New JArray()}
            }
            Guardar()
        End If
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://localhost:" & puerto & "/")
        listener.Start()
        Console.WriteLine("API en http://localhost:" & puerto & "/ con " & Path.GetFullPath(archivo))
        While True
            Dim ctx = listener.GetContext()
            Dim respuesta As JObject
            Try
                p = Parametros(ctx.Request)
                respuesta = Atender(ctx.Request.QueryString("action"))
            Catch ex As Exception
                respuesta = Falla("Error en el servidor: " & ex.Message)
            End Try
            Dim bytes = Encoding.UTF8.GetBytes(respuesta.ToString(Newtonsoft.Json.Formatting.None))
            ctx.Response.ContentType = "application/json; charset=utf-8"
            ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
            ctx.Response.Close()
        End While
    End Sub

    ''' <summary>GET parameters come in the query string, POST ones as a JSON object in the body.</summary>
    Private Function Parametros(req As HttpListenerRequest) As JObject
        Dim r As New JObject
        For Each clave As String In req.QueryString.Keys
            If clave IsNot Nothing Then r(clave) = req.QueryString(clave)
        Next
        If req.HttpMethod = "POST" Then
            Dim cuerpo = New StreamReader(req.InputStream, Encoding.UTF8).ReadToEnd()
            If cuerpo.Trim <> "" Then r.Merge(JObject.Parse(cuerpo))
        End If
        Return r
    End Function

    Private Function P_(nombre As String) As String
        Return If(p(nombre) Is Nothing, "", p(nombre).ToString())
    End Function

    Private Function Num(nombre As String) As Decimal
        Return Decimal.Parse(P_(nombre), NumberStyles.Number, inv)
    End Function

    Private Function Ok(Optional data As JToken = Nothing) As JObject
        Return New JObject From {{"success", True}, {"data", data}, {"message", ""}}
    End Function

    Private Function Falla(mensaje As String) As JObject
        Return New JObject From {{"success", False}, {"data", Nothing}, {"message", mensaje}}
    End Function

    Private Function Existe(si As Boolean) As JObject
        Dim r = Ok()
        r("existe") = si
        Return r
    End Function

    Private Function Tabla(nombre As String) As JArray
        Return DirectCast(datos(nombre), JArray)
    End Function

    Private Sub Guardar()
        File.WriteAllText(archivo, datos.ToString(Newtonsoft.Json.Formatting.Indented))
    End Sub

    Private Function Filas(registros As IEnumerable(Of JToken), ParamArray claves As String()) As JArray
        Return New JArray(registros.Select(Function(r) New JObject(claves.Select(Function(c) New JProperty(c, r(c))))))
    End Function

    Private Function Buscar(nombre As String, clave As String, valor As String) As JObject
        Return CType(Tabla(nombre).FirstOrDefault(Function(r) CStr(r(clave)) = valor), JObject)
    End Function

    Private Function SiguienteId(nombre As String, clave As String) As Integer
        Return If(Tabla(nombre).Count = 0, 1, Tabla(nombre).Max(Function(r) CInt(r(clave))) + 1)
    End Function

    ''' <summary>Receipts not voided (or in the given state) issued between fecha_ini and fecha_fin.</summary>
    Private Function EnRango(Optional estado As String = Nothing) As IEnumerable(Of JToken)
        Return Tabla("comprobantes").Where(Function(c)
                                               Dim dia = CStr(c("fecha")).Substring(0, 10)
                                               Return dia >= P_("fecha_ini") AndAlso dia <= P_("fecha_fin") AndAlso
                                                   If(estado Is Nothing, CStr(c("estado")) <> "A", CStr(c("estado")) = estado)
                                           End Function)
    End Function

    Private Function NombreDe(dni As String, clave As String) As String
        Dim persona = Buscar("clientes", "dni_cliente", dni)
        Return If(persona Is Nothing, "", CStr(persona(clave)))
    End Function

    Private Function Contiene(r As JToken, texto As String, ParamArray claves As String()) As Boolean
        Return claves.Any(Function(c) CStr(r(c)).IndexOf(texto, StringComparison.OrdinalIgnoreCase) >= 0)
    End Function

    Private Function Atender(accion As String) As JObject
        Select Case accion
            Case "ping"
                Return Ok()

            Case "auth.login", "auth.clave"
                Dim u = Buscar("usuarios", "dni", P_("dni_user"))
                If u Is Nothing Then Return Falla("Usuario no registrado")
                ' The password is checked here and never sent back.
                If accion = "auth.clave" Then Return If(CStr(u("clave")) = P_("clave"), Ok(), Falla("La contraseña no es correcta"))
                Return Ok(New JObject(u.Properties().Where(Function(c) c.Name <> "clave")))
            Case "auth.cambiar_password"
                Dim u = Buscar("usuarios", "dni", P_("dni_user"))
                If u Is Nothing Then Return Falla("Usuario no registrado")
                If CStr(u("clave")) <> P_("clave_anterior") Then Return Falla("La contraseña anterior no es correcta.")
                u("clave") = P_("nueva_clave")

            Case "configuracion.obtener_impresion"
                Return Ok(New JObject From {{"impredoble", datos("impredoble")}})
            Case "configuracion.set_impresion_simple"
                datos("impredoble") = 0
            Case "configuracion.set_impresion_doble"
                datos("impredoble") = 1

            Case "clientes.existe"
                Return Existe(Buscar("clientes", "dni_cliente", P_("dni_cliente")) IsNot Nothing)
            Case "clientes.insertar"
                If Buscar("clientes", "dni_cliente", P_("dni_cliente")) IsNot Nothing Then Return Falla("El DNI " & P_("dni_cliente") & " ya está registrado")
                Tabla("clientes").Add(New JObject From {
                    {"id_cliente", SiguienteId("clientes", "id_cliente")}, {"dni_cliente", P_("dni_cliente")},
                    {"nombre_cliente", P_("nombre_cliente")}, {"apellidos", P_("apellidos")}, {"cel_cliente", P_("cel_cliente")},
                    {"situa_cliente", P_("situa_cliente")}, {"registro_cliente", P_("registro_cliente")}})
            Case "clientes.actualizar"
                Dim c = Buscar("clientes", "dni_cliente", P_("dni_cliente"))
                If c Is Nothing Then Return Falla("No existe el cliente")
                For Each clave In {"nombre_cliente", "apellidos", "cel_cliente", "situa_cliente"}
                    If p(clave) IsNot Nothing Then c(clave) = P_(clave)
                Next
            Case "clientes.listar"
                Return Ok(Tabla("clientes"))
            Case "clientes.buscar"
                If p("termino") IsNot Nothing Then
                    Return Ok(New JArray(Tabla("clientes").Where(Function(r) Contiene(r, P_("termino"), "dni_cliente", "nombre_cliente", "apellidos"))))
                End If
                Return Ok(Filas(Tabla("clientes").Where(Function(r) Contiene(r, P_("filtro"), "dni_cliente", "nombre_cliente", "apellidos") AndAlso
                    Contiene(r, P_("materno"), "apellidos") AndAlso Contiene(r, P_("nombre"), "nombre_cliente")), "dni_cliente", "nombre_cliente", "apellidos"))
            Case "clientes.listar_estudiantes"
                Return Ok(Filas(Tabla("clientes"), "dni_cliente", "nombre_cliente", "apellidos"))
            Case "clientes.buscar_apoderado"
                ' The guardian is the payer of the student's latest receipt not voided.
                Dim ultimo = Tabla("comprobantes").Where(Function(c) CStr(c("dni_estud")) = P_("dni_apoderado") AndAlso CStr(c("estado")) <> "A").
                    OrderBy(Function(c) CInt(c("num_comprobante"))).LastOrDefault()
                If ultimo Is Nothing Then Return Falla("El estudiante no tiene apoderado")
                Dim dni = CStr(ultimo("dni_cliente"))
                If Buscar("clientes", "dni_cliente", dni) Is Nothing Then
                    Return Ok(New JObject From {{"dni_cliente", dni}, {"nombre_cliente", ultimo("cliente")}, {"apellidos", ""}})
                End If
                Return Ok(New JObject From {{"dni_cliente", dni}, {"nombre_cliente", NombreDe(dni, "nombre_cliente")}, {"apellidos", NombreDe(dni, "apellidos")}})

            Case "estudiantes.existe_matricula"
                Return Existe(Tabla("matriculas").Any(Function(m) CStr(m("anio")) = P_("anio") AndAlso CStr(m("dni_estudiante")) = P_("dni_estudiante")))
            Case "estudiantes.listar_por_grado_seccion"
                Return Ok(New JArray(Tabla("matriculas").Where(Function(m) CStr(m("grado")) = P_("grado") AndAlso CStr(m("seccion")) = P_("seccion")).
                    Select(Function(m) New JObject From {
                        {"dni", m("dni_estudiante")}, {"nombres", NombreDe(CStr(m("dni_estudiante")), "nombre_cliente")},
                        {"apellidos", NombreDe(CStr(m("dni_estudiante")), "apellidos")}, {"anio", m("anio")}, {"grado", m("grado")}, {"seccion", m("seccion")}})))
            Case "estudiantes.promover"
                Tabla("matriculas").Add(New JObject From {{"anio", P_("matricula_anio")}, {"grado", P_("matricula_grado")},
                                                          {"seccion", P_("matricula_seccion")}, {"dni_estudiante", P_("matricula_estudiante")}})

            Case "productos.listar"
                Return Ok(Filas(Tabla("productos"), "id_producto", "cod_producto", "nombre_prod", "precio_prod"))
            Case "productos.listar_combo"
                Return Ok(Filas(Tabla("productos").Where(Function(r) Contiene(r, P_("filtro"), "cod_producto", "nombre_prod")), "cod_producto", "nombre_prod", "precio_prod"))
            Case "productos.siguiente_codigo"
                Dim codigos = Tabla("productos").Select(Function(r) CStr(r("cod_producto"))).Where(Function(c) c <> "" AndAlso c.All(AddressOf Char.IsDigit)).ToList()
                If codigos.Count = 0 Then Return Ok(New JObject From {{"codigo", "001"}})
                Dim mayor = codigos.OrderBy(Function(c) Long.Parse(c)).Last()
                Return Ok(New JObject From {{"codigo", (Long.Parse(mayor) + 1).ToString().PadLeft(mayor.Length, "0"c)}})
            Case "productos.existe"
                Return Existe(Buscar("productos", "cod_producto", P_("cod_producto")) IsNot Nothing)
            Case "productos.insertar", "productos.actualizar"
                Dim precio As Decimal
                If Not Decimal.TryParse(P_("precio_prod"), NumberStyles.Number, inv, precio) Then Return Falla("El precio no es un número")
                Dim prod As JObject
                If accion = "productos.insertar" Then
                    prod = New JObject From {{"id_producto", SiguienteId("productos", "id_producto")}}
                    Tabla("productos").Add(prod)
                Else
                    prod = Buscar("productos", "id_producto", P_("id_producto"))
                    If prod Is Nothing Then Return Falla("No existe el concepto")
                End If
                prod("cod_producto") = P_("cod_producto")
                prod("nombre_prod") = P_("nombre_prod")
                prod("precio_prod") = precio
                prod("fechaderegistro") = P_("fechaderegistro")
                prod("usuarioreg") = P_("usuarioreg")

            Case "egresos.listar"
                Return Ok(Filas(Tabla("egresos"), "id_egreso", "tipodedocumento", "numdocumento", "entidadproveedora", "comentario", "monto_egreso", "fecha_operacion"))
            Case "egresos.insertar", "egresos.actualizar"
                Dim monto As Decimal
                If Not Decimal.TryParse(P_("monto_egreso"), NumberStyles.Number, inv, monto) Then Return Falla("El monto no es un número")
                Dim egreso As JObject
                If accion = "egresos.insertar" Then
                    egreso = New JObject From {{"id_egreso", SiguienteId("egresos", "id_egreso")}}
                    Tabla("egresos").Add(egreso)
                Else
                    egreso = Buscar("egresos", "id_egreso", P_("id_egreso"))
                    If egreso Is Nothing Then Return Falla("No existe el egreso")
                End If
                For Each clave In {"tipodedocumento", "numdocumento", "entidadproveedora", "comentario", "fecha_operacion", "fecha_registro", "usuario_reg"}
                    egreso(clave) = P_(clave)
                Next
                egreso("monto_egreso") = monto
            Case "egresos.eliminar"
                Dim egreso = Buscar("egresos", "id_egreso", P_("id_egreso"))
                If egreso Is Nothing Then Return Falla("No existe el egreso")
                egreso.Remove()

            Case "comprobantes.insertar"
                Dim ahora = DateTime.Now
                Dim comp = New JObject From {
                    {"num_comprobante", SiguienteId("comprobantes", "num_comprobante").ToString()},
                    {"dni_cliente", P_("dni_cliente")}, {"cliente", P_("cliente")}, {"dni_estud", P_("dni_estud")},
                    {"grad_estud", P_("grad_estud")}, {"total", Num("total")}, {"observacion", P_("observacion")},
                    {"user_cod", P_("user_cod")}, {"fecha", ahora.ToString("yyyy-MM-dd HH:mm:ss", inv)},
                    {"hora", ahora.ToString("HH:mm:ss", inv)}, {"estado", "E"}, {"detalle", p("detalle")}}
                Tabla("comprobantes").Add(comp)
                Guardar()
                Return Ok(New JObject From {{"num_comprobante", comp("num_comprobante")}, {"fecha", comp("fecha")}, {"hora", comp("hora")}})
            Case "comprobantes.obtener_por_numero"
                Dim comp = Buscar("comprobantes", "num_comprobante", P_("num_comprobante"))
                If comp Is Nothing OrElse CStr(comp("estado")) = "A" Then Return Falla("No existe el comprobante o fue anulado")
                Dim r = CType(comp.DeepClone(), JObject)
                r.Remove("detalle")
                r.Remove("estado")
                r("apellidos_estud") = NombreDe(CStr(comp("dni_estud")), "apellidos")
                r("nombre_estud") = NombreDe(CStr(comp("dni_estud")), "nombre_cliente")
                Return Ok(r)
            Case "comprobantes.obtener_detalle"
                Dim comp = Buscar("comprobantes", "num_comprobante", P_("num_comprobante"))
                Return Ok(If(comp Is Nothing, New JArray(), Filas(comp("detalle"), "cod_producto", "nombre_prod", "cantidad", "precio", "subtotal")))
            Case "comprobantes.anular"
                Dim comp = Buscar("comprobantes", "num_comprobante", P_("num_comprobante"))
                If comp Is Nothing OrElse CStr(comp("estado")) = "A" Then Return Falla("No existe el comprobante o fue anulado")
                comp("estado") = "A"

            Case "reportes.emitidos"
                Return Ok(Filas(EnRango(P_("estado")), "num_comprobante", "fecha", "dni_cliente", "cliente", "total"))
            Case "reportes.total_por_rango"
                Return Ok(New JObject From {{"total", EnRango(P_("estado")).Sum(Function(c) CDec(c("total")))}})
            Case "reportes.mensual_ingresos"
                Dim mes = Integer.Parse(P_("mes")).ToString("00")
                Dim prefijo = P_("anio") & "-" & mes
                Dim ingresos = Tabla("comprobantes").Where(Function(c) CStr(c("fecha")).StartsWith(prefijo) AndAlso CStr(c("estado")) <> "A").Sum(Function(c) CDec(c("total")))
                Dim egresos = Tabla("egresos").Where(Function(c) CStr(c("fecha_operacion")).StartsWith(prefijo)).Sum(Function(c) CDec(c("monto_egreso")))
                Return Ok(New JArray(New JObject From {{"tipo", "I"}, {"total", ingresos}}, New JObject From {{"tipo", "E"}, {"total", egresos}}))
            Case "reportes.conceptos"
                Return Ok(New JArray(EnRango().SelectMany(Function(c) c("detalle")).GroupBy(Function(d) CStr(d("cod_producto"))).
                    Select(Function(g) New JObject From {{"cantidad", g.Sum(Function(d) CDec(d("cantidad")))}, {"cod_producto", g.Key},
                                                          {"nombre_prod", g.First()("nombre_prod")}, {"total", g.Sum(Function(d) CDec(d("subtotal")))}})))
            Case "reportes.conceptos_detallado"
                Dim lineas As New JArray
                For Each c In EnRango()
                    Dim estudiante = NombreDe(CStr(c("dni_estud")), "apellidos") & " " & NombreDe(CStr(c("dni_estud")), "nombre_cliente")
                    For Each d In c("detalle").Where(Function(x) P_("cod_producto") = "" OrElse CStr(x("cod_producto")) = P_("cod_producto"))
                        lineas.Add(New JObject From {
                            {"fecha", CStr(c("fecha")).Substring(0, 10)}, {"cod_producto", d("cod_producto")}, {"nombre_prod", d("nombre_prod")},
                            {"num_comprobante", c("num_comprobante")}, {"dni_cliente", c("dni_cliente")}, {"cliente", c("cliente")},
                            {"dni_estud", c("dni_estud")}, {"estudiante", estudiante.Trim()}, {"cantidad", d("cantidad")},
                            {"precio", d("precio")}, {"subtotal", d("subtotal")}})
                    Next
                Next
                Return Ok(lineas)

            Case Else
                Return Falla("Acción desconocida: " & accion)
        End Select
        ' The actions that change data and answer only success end here.
        Guardar()
        Return Ok()
    End Function

End Module
