' Carries a person's dni and names, mapped to JSON keys through Newtonsoft.Json attributes.
Imports Newtonsoft.Json

Public Class PersonaEN
    <JsonProperty("dni")>
    Public Property Dni As String

    <JsonProperty("nombres")>
    Public Property Nombres As String

    ''' <summary>
    ''' The JSON key stays fixed even if the shorter property name changes.
    ''' </summary>
    <JsonProperty("apellidoPaterno")>
    Public Property ApellidoPat As String

    <JsonProperty("apellidoMaterno")>
    Public Property ApellidoMat As String
End Class
