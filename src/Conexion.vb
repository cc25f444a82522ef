Imports System.Data.OleDb

Module Conexion

    ''' <summary>
    ''' These fields hold the signed-in user's session. UsuarioRegistrado fills them, and they stay
    ''' set until overwritten.
    ''' </summary>
    Public DniLogueado As String
    Public UsuarioLogueado As String
    Public NombreLogueado As String
    Public ds As New DataSet
    Public ingresodiario As String
    Public confiImpresiondoble As Integer
    Public NumComprobanteDuplicado As String

    Public Function UsuarioRegistrado(nombreUsuario As String) As Boolean
        Dim resp As Boolean = False
        Try
            ' The DNI goes as a query parameter, and success true alone means the user exists. If
            ' the reply lacks "success", ToString on Nothing throws and the message box is shown.
            Dim jsonResp = ApiClient.GetSync("auth.login", New Dictionary(Of String, String) From {{"dni_user", nombreUsuario}})
            If jsonResp("success").ToString().ToLower() = "true" Then
                resp = True
                DniLogueado = ApiClient.GetStringValue(jsonResp, "dni")
                Dim ap1 As String = ApiClient.GetStringValue(jsonResp, "ap1")
                Dim ap2 As String = ApiClient.GetStringValue(jsonResp, "ap2")
                Dim nom As String = ApiClient.GetStringValue(jsonResp, "nombre")
                ' Only the given name is proper-cased: ap1 "PEREZ", ap2 "LOPEZ", nombre "ana
                ' maria" give "PEREZ LOPEZ Ana Maria", while NombreLogueado keeps "ana maria".
                Dim Mayu As String = StrConv(nom, VbStrConv.ProperCase)
                UsuarioLogueado = ap1 & " " & ap2 & " " & Mayu
                NombreLogueado = nom
            End If
        Catch ex As Exception
            MsgBox("No se pudo conectar" & ex.ToString)
        End Try
        Return resp
    End Function

    Public Function Contrasena(nombreUsuario As String, clave As String) As Boolean
        Dim resp As Boolean = False
        Try
            ' DNI and password go in the POST body rather than the URL. The result is only the
            ' success flag, and no session field is touched.
            Dim jsonResp = ApiClient.PostSync("auth.clave", New Dictionary(Of String, String) From {{"dni_user", nombreUsuario}, {"clave", clave}})
            If jsonResp("success").ToString().ToLower() = "true" Then
                resp = True
            End If
        Catch ex As Exception
            MsgBox("Contraseña invalida" & ex.ToString)
        End Try
        Return resp
    End Function

    Public Function PersonaRegistrada(DniCliente As String) As Boolean
        Dim resp As Boolean = False
        Try
            Dim jsonResp = ApiClient.GetSync("clientes.existe", New Dictionary(Of String, String) From {{"dni_cliente", DniCliente}})
            If jsonResp("success").ToString().ToLower() = "true" Then
                ' Success only means the query ran, and the "existe" flag decides. GetBoolValue
                ' reads it from the top level of the reply, not from "data".
                resp = ApiClient.GetBoolValue(jsonResp, "existe")
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        Return resp
    End Function

    Public Function MatriculaRegistrada(anioMatricula As String, DniEstudiante As String) As Boolean
        Dim resp As Boolean = False
        Try
            Dim jsonResp = ApiClient.GetSync("estudiantes.existe_matricula", New Dictionary(Of String, String) From {{"anio", anioMatricula}, {"dni_estudiante", DniEstudiante}})
            If jsonResp("success").ToString().ToLower() = "true" Then
                resp = ApiClient.GetBoolValue(jsonResp, "existe")
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        Return resp
    End Function

    Public Function Comprobarproductos(CodProducto As String) As Boolean
        Dim resp As Boolean = False
        Try
            Dim jsonResp = ApiClient.GetSync("productos.existe", New Dictionary(Of String, String) From {{"cod_producto", CodProducto}})
            If jsonResp("success").ToString().ToLower() = "true" Then
                ' Same pattern as the other existence checks: "existe" at the top level decides,
                ' and any failure leaves the result False.
                resp = ApiClient.GetBoolValue(jsonResp, "existe")
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        Return resp
    End Function

    Public Function InsertarPersona(dni As String, nombres As String, apellidos As String, celular As String) As String
        ' Returns text, not a flag. The success message stands unless "success" is not true.
        Dim resp As String = "Se ha insertado correctamente"
        Try
            Dim params As New Dictionary(Of String, String) From {
                {"dni_cliente", dni},
                {"nombre_cliente", nombres},
                {"apellidos", apellidos},
                {"cel_cliente", celular},
                {"situa_cliente", "1"},
                {"registro_cliente", DateTime.Now.ToString("yyyy-MM-dd")}
            }
            Dim jsonResp = ApiClient.PostSync("clientes.insertar", params)
            If jsonResp("success").ToString().ToLower() <> "true" Then
                ' The server's message is looked up in "data" first, then at the top level, with
                ' fixed text when both are empty. Exceptions instead return the full exception
                ' text.
                resp = ApiClient.GetStringValue(jsonResp, "message")
                If resp = "" Then resp = "No se pudo insertar"
            End If
        Catch ex As Exception
            resp = "No se inserto debido a: " & ex.ToString
        End Try
        Return resp
    End Function

End Module
