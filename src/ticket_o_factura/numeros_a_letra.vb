Imports System.Globalization

Namespace ticket_o_factura
    ''' <summary>
    ''' Writes an amount in Spanish words with its currency and its cents, plural where due, up to
    ''' millions: 150.50 gives "ciento cincuenta soles con cincuenta céntimos", 1 gives "un sol".
    ''' </summary>
    Public Class numeros_a_letra

        Public Enum eSexo
            Femenino
            Masculino
        End Enum

        Private Shared ReadOnly unidades() As String = {"cero", "uno", "dos", "tres", "cuatro", "cinco", "seis", "siete", "ocho", "nueve",
            "diez", "once", "doce", "trece", "catorce", "quince", "dieciséis", "diecisiete", "dieciocho", "diecinueve",
            "veinte", "veintiuno", "veintidós", "veintitrés", "veinticuatro", "veinticinco", "veintiséis", "veintisiete", "veintiocho", "veintinueve"}
        Private Shared ReadOnly decenas() As String = {"", "", "", "treinta", "cuarenta", "cincuenta", "sesenta", "setenta", "ochenta", "noventa"}
        Private Shared ReadOnly centenas() As String = {"", "ciento", "doscientos", "trescientos", "cuatrocientos", "quinientos", "seiscientos", "setecientos", "ochocientos", "novecientos"}

        ''' <summary>
        ''' numero is the amount as text with "." for decimals; formato 0 writes the cents in words,
        ''' the only form the program asks for; decimales is how many decimal places count as cents.
        ''' </summary>
        Public Function Numero2Letra(numero As String, formato As Integer, decimales As Integer, moneda As String, centimo As String,
                                     sexoMoneda As eSexo, sexoCentimo As eSexo) As String
            Dim valor As Decimal = Math.Round(Decimal.Parse(numero, CultureInfo.InvariantCulture), decimales)
            Dim entero As Long = CLng(Decimal.Truncate(valor))
            Dim fraccion As Long = CLng((valor - entero) * CDec(10 ^ decimales))
            Dim texto As String = Cantidad(entero, moneda, sexoMoneda)
            If fraccion > 0 Then texto &= " con " & Cantidad(fraccion, centimo, sexoCentimo)
            Return texto
        End Function

        ' The number before its noun: 1 "un sol", 2 "dos soles", 1000000 "un millón de soles".
        Private Function Cantidad(n As Long, nombre As String, sexo As eSexo) As String
            Dim texto As String = Letras(n, sexo)
            If n = 1 Then Return texto & " " & nombre
            If n Mod 1000000 = 0 AndAlso n > 0 Then texto &= " de"
            If "aeiouáéíóú".Contains(Char.ToLower(nombre(nombre.Length - 1))) Then Return texto & " " & nombre & "s"
            Return texto & " " & nombre & "es"
        End Function

        Private Function Letras(n As Long, sexo As eSexo) As String
            If n = 0 Then Return "cero"
            Dim millones As Long = n \ 1000000
            Dim miles As Long = (n \ 1000) Mod 1000
            Dim resto As Long = n Mod 1000
            Dim partes As New List(Of String)
            If millones = 1 Then
                partes.Add("un millón")
            ElseIf millones > 1 Then
                partes.Add(Hasta999(millones, eSexo.Masculino) & " millones")
            End If
            If miles = 1 Then
                partes.Add("mil")
            ElseIf miles > 1 Then
                partes.Add(Hasta999(miles, sexo) & " mil")
            End If
            If resto > 0 Then partes.Add(Hasta999(resto, sexo))
            Return String.Join(" ", partes)
        End Function

        ' 1 to 999, with "uno" shortened before the noun: "un" or "una", "veintiún", "treinta y un".
        Private Function Hasta999(n As Long, sexo As eSexo) As String
            If n = 100 Then Return "cien"
            Dim c As Integer = CInt(n \ 100)
            Dim d As Integer = CInt(n Mod 100)
            Dim partes As New List(Of String)
            If c > 0 Then partes.Add(If(sexo = eSexo.Femenino AndAlso c > 1, centenas(c).Replace("tos", "tas"), centenas(c)))
            If d > 0 AndAlso d < 30 Then
                partes.Add(Uno(unidades(d), sexo))
            ElseIf d >= 30 Then
                partes.Add(decenas(d \ 10) & If(d Mod 10 > 0, " y " & Uno(unidades(d Mod 10), sexo), ""))
            End If
            Return String.Join(" ", partes)
        End Function

        Private Function Uno(palabra As String, sexo As eSexo) As String
            If Not palabra.EndsWith("uno") Then Return palabra
            If sexo = eSexo.Femenino Then Return palabra.Substring(0, palabra.Length - 1) & "a"
            Return If(palabra = "uno", "un", "veintiún")
        End Function
    End Class
End Namespace
