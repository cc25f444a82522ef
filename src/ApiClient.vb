Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Text
Imports System.Threading.Tasks
Imports Newtonsoft.Json.Linq
Imports System.Configuration

Module ApiClient

    ''' <summary>
    ''' One HttpClient is shared by every request method in this module. Its timeout and User-Agent
    ''' are set once in the module constructor, so every call gets the same settings.
    ''' </summary>
    Private ReadOnly client As New HttpClient()

    ' Leer URL de configuracion
    Public ApiBaseUrl As String

    ''' <summary>
    ''' Runs once, before any member of the module is first used. It reads the base URL from app
    ''' settings and falls back to the built-in address when the setting is missing or empty. It
    ''' also switches the whole process to TLS 1.2, which covers the HttpWebRequest used by
    ''' ProbarServidor as well as the HttpClient.
    ''' </summary>
    Sub New()
        ApiBaseUrl = ConfigurationManager.AppSettings("ApiBaseUrl")
        System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12
        If String.IsNullOrEmpty(ApiBaseUrl) Then
            ApiBaseUrl = "https://caja.example/api/index.php"
        End If
        client.Timeout = TimeSpan.FromSeconds(30)
        client.DefaultRequestHeaders.UserAgent.ParseAdd("DortaBex/1.0")
    End Sub

    ' Respuesta generica parseada
    Private Class ApiResponse
        Public Property success As Boolean
        Public Property data As Object
        Public Property message As String
    End Class

    ' POST sincrono (envia parametros por body como JSON)
    Public Function PostSync(action As String, params As Dictionary(Of String, String)) As JObject
        Try
            ' The dictionary becomes a flat JSON object of string values sent as the body, while
            ' the action travels in the query string, e.g. "auth.clave" gives the base URL plus
            ' "?action=auth.clave".
            Dim jsonBody As String = Newtonsoft.Json.JsonConvert.SerializeObject(params)
            Dim content As New StringContent(jsonBody, Encoding.UTF8, "application/json")
            Dim url As String = ApiBaseUrl & "?action=" & action
            ' The call blocks on .Result. The status code is not examined, so whatever body comes
            ' back is parsed, and a body that is not JSON makes JObject.Parse throw into the
            ' Catch.
            Dim response As HttpResponseMessage = client.PostAsync(url, content).Result
            Dim json As String = response.Content.ReadAsStringAsync().Result
            Return JObject.Parse(json)
        Catch ex As Exception
            ' Any exception (network, timeout, parse) is reshaped like a server failure, with
            ' success false, data null and the exception text in message, its double quotes
            ' backslash-escaped. Callers can then test only "success".
            Return JObject.Parse("{""success"":false,""data"":null,""message"":""" & ex.Message.Replace("""", "\""") & """}")
        End Try
    End Function

    ' POST sincrono con JObject como parametro
    Public Function PostSync(action As String, params As JObject) As JObject
        Try
            ' The JObject is sent as its own JSON text. A Nothing params throws here and comes
            ' back as the failure object.
            Dim jsonBody As String = params.ToString()
            Dim content As New StringContent(jsonBody, Encoding.UTF8, "application/json")
            Dim url As String = ApiBaseUrl & "?action=" & action
            Dim response As HttpResponseMessage = client.PostAsync(url, content).Result
            Dim json As String = response.Content.ReadAsStringAsync().Result
            Return JObject.Parse(json)
        Catch ex As Exception
            Return JObject.Parse("{""success"":false,""data"":null,""message"":""" & ex.Message.Replace("""", "\""") & """}")
        End Try
    End Function

    ' GET sincrono
    Public Function GetSync(action As String, params As Dictionary(Of String, String)) As JObject
        Try
            ' Only values are percent-escaped. Keys and the action are appended as given, e.g.
            ' {"dni_cliente","12 3"} gives "?action=clientes.existe&dni_cliente=12%203". A Nothing
            ' params sends just the action.
            Dim query As String = "?action=" & action
            If params IsNot Nothing Then
                For Each kvp In params
                    query &= "&" & kvp.Key & "=" & Uri.EscapeDataString(kvp.Value)
                Next
            End If
            Dim url As String = ApiBaseUrl & query
            Dim response As HttpResponseMessage = client.GetAsync(url).Result
            Dim json As String = response.Content.ReadAsStringAsync().Result
            Return JObject.Parse(json)
        Catch ex As Exception
            Return JObject.Parse("{""success"":false,""data"":null,""message"":""" & ex.Message.Replace("""", "\""") & """}")
        End Try
    End Function

    ' === POST asincrono (mantenido por compatibilidad) ===
    Private Async Function PostAsync(action As String, params As Dictionary(Of String, String)) As Task(Of JObject)
        ' Same request and error shaping as the synchronous version, but awaited. A failure still
        ' yields the failure object instead of a faulted task.
        Try
            Dim jsonBody As String = Newtonsoft.Json.JsonConvert.SerializeObject(params)
            Dim content As New StringContent(jsonBody, Encoding.UTF8, "application/json")
            Dim url As String = ApiBaseUrl & "?action=" & action
            Dim response As HttpResponseMessage = Await client.PostAsync(url, content)
            Dim json As String = Await response.Content.ReadAsStringAsync()
            Return JObject.Parse(json)
        Catch ex As Exception
            Return JObject.Parse("{""success"":false,""data"":null,""message"":""" & ex.Message.Replace("""", "\""") & """}")
        End Try
    End Function

    ' GET asincrono (mantenido por compatibilidad)
    Private Async Function GetAsync(action As String, params As Dictionary(Of String, String)) As Task(Of JObject)
        Try
            Dim query As String = "?action=" & action
            If params IsNot Nothing Then
                For Each kvp In params
                    query &= "&" & kvp.Key & "=" & Uri.EscapeDataString(kvp.Value)
                Next
            End If
            Dim url As String = ApiBaseUrl & query
            ' Awaited counterpart of GetSync, with identical query building and the same failure
            ' object on any exception.
            Dim response As HttpResponseMessage = Await client.GetAsync(url)
            Dim json As String = Await response.Content.ReadAsStringAsync()
            Return JObject.Parse(json)
        Catch ex As Exception
            Return JObject.Parse("{""success"":false,""data"":null,""message"":""" & ex.Message.Replace("""", "\""") & """}")
        End Try
    End Function

    ' Convierte JObject total a DataTable
    Public Function ToDataTable(json As JObject) As DataTable
        Dim dt As New DataTable()
        Dim data = json("data")
        ' Anything other than a non-empty "data" array returns an empty table with no columns.
        If data IsNot Nothing AndAlso data.Type = JTokenType.Array AndAlso data.HasValues Then
            ' Columns come only from the first element's properties, all typed String.
            Dim firstRow = data(0)
            For Each prop As JProperty In firstRow.Children(Of JProperty)()
                dt.Columns.Add(prop.Name, GetType(String))
            Next
            For Each row As JToken In data
                Dim dr As DataRow = dt.NewRow()
                For Each prop As JProperty In row.Children(Of JProperty)()
                    ' A JSON null becomes "", and nested objects or arrays are stored as their
                    ' JSON text. A column with no matching property in a row stays DBNull.
                    dr(prop.Name) = If(prop.Value.Type = JTokenType.Null, "", prop.Value.ToString())
                Next
                dt.Rows.Add(dr)
            Next
        End If
        Return dt
    End Function

    ' Convierte lista de diccionarios para acceso directo
    Public Function ToList(json As JObject) As List(Of Dictionary(Of String, String))
        Dim result As New List(Of Dictionary(Of String, String))
        Dim data = json("data")
        ' Each row gets its own dictionary, so rows may carry different keys. Values are strings
        ' with null mapped to "", and a missing or empty "data" array gives an empty list.
        If data IsNot Nothing AndAlso data.Type = JTokenType.Array AndAlso data.HasValues Then
            For Each row As JToken In data
                Dim dict As New Dictionary(Of String, String)
                For Each prop As JProperty In row.Children(Of JProperty)()
                    dict(prop.Name) = If(prop.Value.Type = JTokenType.Null, "", prop.Value.ToString())
                Next
                result.Add(dict)
            Next
        End If
        Return result
    End Function

    ' Helper para obtener valor de una fila
    Public Function GetStringValue(json As JObject, key As String) As String
        Dim row = json("data")
        ' A single-record reply keeps its fields in "data" as an object. That object is searched
        ' first, and a key absent there yields Nothing rather than throwing.
        If row IsNot Nothing AndAlso row.Type = JTokenType.Object AndAlso row(key) IsNot Nothing Then
            Return row(key).ToString()
        End If
        ' A failure comes with data null and its "message" beside it, at the top level.
        If json(key) IsNot Nothing Then Return json(key).ToString()
        ' Neither "data" nor the top level has the key.
        Return ""
    End Function

    ' Helper para obtener entero de una fila
    Public Function GetIntValue(json As JObject, key As String) As Integer
        Dim val = GetStringValue(json, key)
        Dim result As Integer
        ' The TryParse result is ignored, so empty or non-integer text such as "" or "12.5"
        ' returns 0.
        Integer.TryParse(val, result)
        Return result
    End Function

    ' Helper para obtener decimal de una fila
    Public Function GetDecimalValue(json As JObject, key As String) As Decimal
        Dim val = GetStringValue(json, key)
        Dim result As Decimal
        ' Unparsable text returns 0, and parsing follows the current culture's decimal and group
        ' separators.
        Decimal.TryParse(val, result)
        Return result
    End Function

    ' Helper para obtener boolean
    Public Function GetBoolValue(json As JObject, key As String) As Boolean
        ' Unlike the string helpers, only the top level is read, never "data". A JSON true prints
        ' as "True" and lowercases to "true"; "1" also counts; a missing key gives False.
        Dim val = json(key)
        If val IsNot Nothing Then
            Return val.ToString().ToLower() = "true" OrElse val.ToString() = "1"
        End If
        Return False
    End Function

    ''' <summary>
    ''' Prueba HTTP directa al servidor. Se ejecuta con timeout via Task.Wait.
    ''' </summary>
    Private Function ProbarServidor() As Boolean
        Try
            ' Any HTTP answer counts as reachable. A WebException that carries a response (for
            ' example a 404 or 500) returns True, and only no response at all (name lookup,
            ' refused connection, 5-second timeout) returns False.
            Dim request As HttpWebRequest = DirectCast(WebRequest.Create(ApiBaseUrl & "?action=ping"), HttpWebRequest)
            request.Method = "GET"
            request.Timeout = 5000
            request.ReadWriteTimeout = 5000
            request.UserAgent = "DortaBex/1.0"
            Try
                Dim response As WebResponse = request.GetResponse()
                response.Close()
                Return True
            Catch ex As WebException
                If ex.Response IsNot Nothing Then
                    ex.Response.Close()
                    Return True
                End If
                Return False
            End Try
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Verifica conexion a internet y al servidor API.
    ''' Dispara una tarea de fondo con timeout de 10 segundos para evitar bloqueos.
    ''' </summary>
    Public Function VerificarConexion() As Boolean
        Try
            ' The cheap local network check runs first, so no probe is started when the machine
            ' has no network.
            If Not My.Computer.Network.IsAvailable Then
                Return False
            End If
            Using taskObj = Task.Run(Of Boolean)(AddressOf ProbarServidor)
                ' The probe runs on the thread pool and is waited on for at most 10 seconds. If
                ' the wait runs out, disposing the still-running task throws, and the outer Catch
                ' turns that into False too.
                If taskObj.Wait(10000) AndAlso taskObj.Result Then
                    Return True
                End If
                Return False
            End Using
        Catch
            Return False
        End Try
    End Function

End Module
