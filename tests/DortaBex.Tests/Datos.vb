Imports DortaBex
Imports Newtonsoft.Json.Linq

''' <summary>Data that a test needs before it starts, written through the API as the screens write it.</summary>
Friend Module Datos

    ''' <summary>Issues a receipt as EmisiondeComprobante sends it; lineas are (code, name, quantity, price).</summary>
    Public Function Comprobante(dniEstudiante As String, dniApoderado As String, apoderado As String, ParamArray lineas As Object()()) As String
        Dim detalle As New JArray(lineas.Select(Function(l) New JObject From {
            {"cod_producto", CStr(l(0))}, {"nombre_prod", CStr(l(1))}, {"cantidad", CDbl(l(2))}, {"precio", CDbl(l(3))}, {"subtotal", CDbl(l(2)) * CDbl(l(3))}}))
        Dim resp = ApiClient.PostSync("comprobantes.insertar", New JObject From {
            {"dni_cliente", dniApoderado}, {"cliente", apoderado}, {"dni_estud", dniEstudiante}, {"grad_estud", "TERCERO B"},
            {"total", lineas.Sum(Function(l) CDbl(l(2)) * CDbl(l(3)))}, {"observacion", ""}, {"user_cod", "70000001"}, {"detalle", detalle}})
        Return ApiClient.GetStringValue(resp, "num_comprobante")
    End Function
End Module
