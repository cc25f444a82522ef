' Prints a fixed-layout cash receipt for a school payment by drawing text at pixel offsets on each
' PrintPage event of a PrintDocument. Callers fill the header properties and listaProducto, set
' the inherited total, and then call imprimir or imprimirDoble. Those attach a page handler to a
' document and call Print, which raises PrintPage and runs imprimeticket or imprimeticketcopia.
' Both handlers read the same instance state and move a y cursor down the page, so each later line
' depends on every earlier increment. The double path prints the receipt first and then a second
' document that differs only in the control line near the footer.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Windows
Imports System.Windows.Forms

Namespace ticket_o_factura
    ''' <summary>
    ''' Receipt data and printing live on one object; because it inherits productos, the TOTAL line
    ''' shows this object's own inherited total, not a sum computed from listaProducto.
    ''' </summary>
    Public Class crearTicket
        Inherits productos

        ''' <summary>
        ''' Text properties are concatenated into the receipt as they stand and none is checked or
        ''' formatted here, so a Nothing value just leaves its label printed with nothing after it.
        ''' </summary>
        Public Property fechadeemision As String
        Public Property horadeemision As String
        Public Property usuarioemisor As String
        Public Property ruc As String
        Public Property ticketdniestudiante As String
        Public Property ticketNombreestudiante As String
        Public Property ticketgradoestudiante As String
        Public Property solesenletra As String
        Public Property dnicliente As String
        Public Property nombrecliente As String
        Public Property numerodecomprobante As String
        Public Property Mensajefinal As String
        Public Property observaciones As String

        ''' <summary>
        ''' Drawn in a 50 by 50 box at 15,5 at the top-left of each page; it must be set before
        ''' printing, since DrawImage throws on Nothing and the handler's catch then skips the rest
        ''' of the page.
        ''' </summary>
        Public Property logotipo As Image

        ''' <summary>
        ''' Line items for the receipt; the page handlers index it directly, so it must be filled
        ''' before Print is called.
        ''' </summary>
        Public listaProducto As New List(Of productos)
        ''' <summary>
        ''' Main receipt document, held for the object's lifetime and used by both print paths.
        ''' </summary>
        Dim doc As New Printing.PrintDocument()
        ''' <summary>
        ''' Second document, used only by the double path and wired to the copy handler.
        ''' </summary>
        Dim docControl As New Printing.PrintDocument()
        Dim vista As New PrintPreviewDialog()
        ''' <summary>
        ''' Overridable entry point for printing the receipt plus its control copy, drawn from this
        ''' instance's state through envioparaimprimirDoble.
        ''' </summary>
        Public Overridable Sub imprimirDoble(ByVal ticket As crearTicket)
            envioparaimprimirDoble()
        End Sub
        Public Sub envioparaimprimirDoble()
            ' Copies the printer name from the document's default page settings into its printer
            ' settings, so the job goes to that printer.
            doc.PrinterSettings.PrinterName = doc.DefaultPageSettings.PrinterSettings.PrinterName
            AddHandler doc.PrintPage, AddressOf imprimeticket
            vista.Document = doc
            ' Print raises PrintPage for this document before returning, so the receipt is drawn
            ' before the copy document is set up below.
            doc.Print()

            ' Same printer selection for the copy, which is drawn by imprimeticketcopia.
            docControl.PrinterSettings.PrinterName = docControl.DefaultPageSettings.PrinterSettings.PrinterName
            AddHandler docControl.PrintPage, AddressOf imprimeticketcopia
            vista.Document = docControl
            docControl.Print()
        End Sub
        ''' <summary>
        ''' Overridable single-copy entry point; it prints from this instance's state through
        ''' envioparaimprimir.
        ''' </summary>
        Public Overridable Sub imprimir(ByVal ticket As crearTicket)
            envioparaimprimir()
        End Sub
        ''' <summary>
        ''' Single-receipt path with the same steps as the first half of envioparaimprimirDoble,
        ''' using only doc and imprimeticket.
        ''' </summary>
        Public Sub envioparaimprimir()
            doc.PrinterSettings.PrinterName = doc.DefaultPageSettings.PrinterSettings.PrinterName
            AddHandler doc.PrintPage, AddressOf imprimeticket
            vista.Document = doc
            doc.Print()
        End Sub
        ''' <summary>
        ''' PrintPage handler that draws the whole receipt on one page; it never sets
        ''' e.HasMorePages, so anything past the bottom of the page is cut off rather than
        ''' continued.
        ''' </summary>
        Public Sub imprimeticket(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)

            ' x stays at 10 for every line, and horizontal placement comes from leading spaces in
            ' the strings; y is the running vertical position in page units.
            Dim x, y As Integer

            Dim fuente As New Font("consola", 12, FontStyle.Bold)
            Dim textoEncabezado1 As String = "                            Colegio Emblemático del Perú"
            Dim textoEncabezado2 As String = "                                     I.E. CORONEL"
            Dim textoEncabezado3 As String = "                                 MITENOR RENDANIX"
            Dim textoEncabezado4 As String = "                              Avenida Principal N° 100"
            Dim textoEncabezado5 As String = "                                   Ciudad - Región"
            Dim tipo As String = "   RECIBO DE CAJA N°: "
            Dim textofecha As String = "         Fecha de emisión: "

            ' Any drawing error stops the remaining lines of the page and is shown to the user in
            ' a message box instead of ending the print job.
            Try
                x = 10
                y = 1

                e.Graphics.DrawImage(logotipo, 15, 5, 50, 50)
                y += 5
                ' Header lines are 12 units apart in the 7-point font; tracing from y = 1, the
                ' five header lines land at 6, 18, 30, 42 and 54.
                fuente = New Font("consola", 7, FontStyle.Bold)
                e.Graphics.DrawString(textoEncabezado1, fuente, Brushes.Black, x, y)
                y += 12
                e.Graphics.DrawString(textoEncabezado2, fuente, Brushes.Black, x, y)
                y += 12
                e.Graphics.DrawString(textoEncabezado3, fuente, Brushes.Black, x, y)
                y += 12
                e.Graphics.DrawString(textoEncabezado4, fuente, Brushes.Black, x, y)
                y += 12
                e.Graphics.DrawString(textoEncabezado5, fuente, Brushes.Black, x, y)

                ' Continuing the trace, the receipt number lands at 74 and the date at 94. The
                ' guardian block sits at 122 and 138, the student block at 166, 182 and 198, and
                ' the column heading and rules at 210, 227 and 235, so the first item starts at
                ' 252.
                y += 20
                fuente = New Font("consola", 10, FontStyle.Bold)
                e.Graphics.DrawString(tipo + Me.numerodecomprobante, fuente, Brushes.Black, x, y)

                y += 20
                fuente = New Font("consola", 7, FontStyle.Bold)
                e.Graphics.DrawString(textofecha + fechadeemision + "   " + horadeemision, fuente, Brushes.Black, x, y)

                y += 28
                e.Graphics.DrawString("Apoderado: " + nombrecliente, fuente, Brushes.Black, x, y) ' Datos del cliente

                y += 16
                e.Graphics.DrawString("DNI               : " + dnicliente, fuente, Brushes.Black, x, y) ' Datos del cliente

                y += 28
                e.Graphics.DrawString("Estudiante: " + ticketNombreestudiante, fuente, Brushes.Black, x, y)

                y += 16
                e.Graphics.DrawString("DNI               : " + ticketdniestudiante, fuente, Brushes.Black, x, y)
                y += 16
                e.Graphics.DrawString("Grado            : " + ticketgradoestudiante, fuente, Brushes.Black, x, y)

                y += 12
                fuente = New Font("consola", 7, FontStyle.Bold)
                e.Graphics.DrawString("____________________________________________", fuente, Brushes.Black, x, y)
                y += 17
                e.Graphics.DrawString("Cant.  Detalle                             Precio          Importe ", fuente, Brushes.Black, x, y)
                y += 8
                e.Graphics.DrawString("____________________________________________", fuente, Brushes.Black, x, y)
                y += 17


                fuente = New Font("consola", 7, FontStyle.Bold)
                ' Each item takes 24 units: the name line at y, the amounts line at y + 10, then y
                ' moves down 14 more. The loop ends at Count - 2, so with 3 entries it draws
                ' entries 0 and 1 and not the last, and with zero or one entry it draws none. With
                ' two drawn items, the closing rule lands at 300.
                For i As Integer = 0 To listaProducto.Count - 2

                    y += 0
                    ' Quantity, then five spaces from espaciar, then the item name.
                    e.Graphics.DrawString(Convert.ToString(listaProducto(i).cantidad) + espaciar(0, 5) + Convert.ToString(listaProducto(i).producto), fuente, Brushes.Black, x, y)
                    y += 10
                    ' Price and subtotal are pushed right by 61 spaces and formatted with two
                    ' decimals, so 5 prints as 5.00 and 12.5 as 12.50.
                    e.Graphics.DrawString(" " + espaciar(0, 60) + Format(Convert.ToSingle(listaProducto(i).precio), "###0.00") + "       " + Format(Convert.ToSingle(listaProducto(i).subtotal), "###0.00"), fuente, Brushes.Black, x, y)

                    y += 14
                Next

                e.Graphics.DrawString("____________________________________________________", fuente, Brushes.Black, x, y)
                y += 16
                fuente = New Font("consola", 8, FontStyle.Bold)
                ' total comes from the inherited productos property; the ###0.00 format keeps at
                ' least one integer digit, so 0.5 prints as 0.50.
                e.Graphics.DrawString("                                                   TOTAL :  " + Format(total, "###0.00"), fuente, Brushes.Black, x, y)
                ' The observations block is drawn only when its text is non-empty, and it then
                ' moves everything below it down by 38 units.
                If String.IsNullOrEmpty(observaciones) Then

                Else
                    y += 22
                    fuente = New Font("consola", 6, FontStyle.Bold)
                    e.Graphics.DrawString("Observaciones: ", fuente, Brushes.Black, x, y)
                    y += 16
                    fuente = New Font("consola", 6, FontStyle.Bold)
                    e.Graphics.DrawString(observaciones, fuente, Brushes.Black, x, y)
                End If

                ' The amount in words is printed as given and is not derived from total here, so
                ' the caller has to keep the two consistent.
                y += 24
                fuente = New Font("consola", 7, FontStyle.Bold)
                e.Graphics.DrawString("SON : " + solesenletra, fuente, Brushes.Black, x, y)
                y += 22
                fuente = New Font("consola", 7, FontStyle.Bold)
                e.Graphics.DrawString("Usuario:  " + usuarioemisor, fuente, Brushes.Black, x, y)

                y += 25
                fuente = New Font("consola", 8, FontStyle.Bold)
                ' Closing message from Mensajefinal; imprimeticketcopia puts its fixed control
                ' text in this slot instead.
                e.Graphics.DrawString(Mensajefinal, fuente, Brushes.Black, x, y)
                y += 25
                fuente = New Font("consola", 8, FontStyle.Bold)
                e.Graphics.DrawString("         MITENOR, Alma, Corazón y Vida. ", fuente, Brushes.Black, x, y)

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Sub
        ''' <summary>
        ''' PrintPage handler for the control copy; its layout and y trace match imprimeticket line
        ''' for line, so a change to one layout has to be repeated here to keep both prints alike.
        ''' </summary>
        Public Sub imprimeticketcopia(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)
            ' x posicion horizontal del punto a utilizar 
            ' y posicion vertical del punto a utilizar
            Dim x, y As Integer
            ' Fuentes a utilizar para la impresion
            Dim fuente As New Font("consola", 12, FontStyle.Bold)
            Dim textoEncabezado1 As String = "                            Colegio Emblemático del Perú"
            Dim textoEncabezado2 As String = "                                     I.E. CORONEL"
            Dim textoEncabezado3 As String = "                                 MITENOR RENDANIX"
            Dim textoEncabezado4 As String = "                              Avenida Principal N° 100"
            Dim textoEncabezado5 As String = "                                   Ciudad - Región"
            Dim tipo As String = "   RECIBO DE CAJA N°: "
            Dim textofecha As String = "         Fecha de emisión: "
            ' Takes the place of Mensajefinal in the footer, so the copy can be told apart from
            ' the receipt.
            Dim tipocopia As String = "PARA CONTROL DE CAJA"

            Try
                x = 10
                y = 1

                e.Graphics.DrawImage(logotipo, 15, 5, 50, 50)
                y += 5
                fuente = New Font("consola", 7, FontStyle.Bold)
                e.Graphics.DrawString(textoEncabezado1, fuente, Brushes.Black, x, y)
                y += 12
                e.Graphics.DrawString(textoEncabezado2, fuente, Brushes.Black, x, y)
                y += 12
                e.Graphics.DrawString(textoEncabezado3, fuente, Brushes.Black, x, y)
                y += 12
                e.Graphics.DrawString(textoEncabezado4, fuente, Brushes.Black, x, y)
                y += 12
                e.Graphics.DrawString(textoEncabezado5, fuente, Brushes.Black, x, y)

                y += 20
                fuente = New Font("consola", 10, FontStyle.Bold)
                e.Graphics.DrawString(tipo + Me.numerodecomprobante, fuente, Brushes.Black, x, y)

                y += 20
                fuente = New Font("consola", 7, FontStyle.Bold)
                e.Graphics.DrawString(textofecha + fechadeemision + "   " + horadeemision, fuente, Brushes.Black, x, y)

                y += 28
                e.Graphics.DrawString("Apoderado: " + nombrecliente, fuente, Brushes.Black, x, y) ' Datos del cliente

                y += 16
                e.Graphics.DrawString("DNI               : " + dnicliente, fuente, Brushes.Black, x, y) ' Datos del cliente

                y += 28
                e.Graphics.DrawString("Estudiante: " + ticketNombreestudiante, fuente, Brushes.Black, x, y)

                y += 16
                e.Graphics.DrawString("DNI               : " + ticketdniestudiante, fuente, Brushes.Black, x, y)
                y += 16
                e.Graphics.DrawString("Grado            : " + ticketgradoestudiante, fuente, Brushes.Black, x, y)

                y += 12
                fuente = New Font("consola", 7, FontStyle.Bold)
                e.Graphics.DrawString("____________________________________________", fuente, Brushes.Black, x, y)
                y += 17
                e.Graphics.DrawString("Cant.  Detalle                             Precio          Importe ", fuente, Brushes.Black, x, y)
                y += 8
                e.Graphics.DrawString("____________________________________________", fuente, Brushes.Black, x, y)
                y += 17


                fuente = New Font("consola", 7, FontStyle.Bold)
                For i As Integer = 0 To listaProducto.Count - 2

                    y += 0
                    e.Graphics.DrawString(Convert.ToString(listaProducto(i).cantidad) + espaciar(0, 5) + Convert.ToString(listaProducto(i).producto), fuente, Brushes.Black, x, y)
                    y += 10
                    e.Graphics.DrawString(" " + espaciar(0, 60) + Format(Convert.ToSingle(listaProducto(i).precio), "###0.00") + "       " + Format(Convert.ToSingle(listaProducto(i).subtotal), "###0.00"), fuente, Brushes.Black, x, y)

                    y += 14
                Next

                e.Graphics.DrawString("____________________________________________________", fuente, Brushes.Black, x, y)
                y += 16
                fuente = New Font("consola", 8, FontStyle.Bold)
                e.Graphics.DrawString("                                                   TOTAL :  " + Format(total, "###0.00"), fuente, Brushes.Black, x, y)
                If String.IsNullOrEmpty(observaciones) Then

                Else
                    y += 22
                    fuente = New Font("consola", 6, FontStyle.Bold)
                    e.Graphics.DrawString("Observaciones: ", fuente, Brushes.Black, x, y)
                    y += 16
                    fuente = New Font("consola", 6, FontStyle.Bold)
                    e.Graphics.DrawString(observaciones, fuente, Brushes.Black, x, y)
                End If

                y += 24
                fuente = New Font("consola", 7, FontStyle.Bold)
                e.Graphics.DrawString("SON : " + solesenletra, fuente, Brushes.Black, x, y)
                y += 22
                fuente = New Font("consola", 7, FontStyle.Bold)
                e.Graphics.DrawString("Usuario:  " + usuarioemisor, fuente, Brushes.Black, x, y)

                y += 25
                fuente = New Font("consola", 8, FontStyle.Bold)
                e.Graphics.DrawString(tipocopia, fuente, Brushes.Black, x, y)
                y += 25
                fuente = New Font("consola", 8, FontStyle.Bold)
                e.Graphics.DrawString("         MITENOR, Alma, Corazón y Vida. ", fuente, Brushes.Black, x, y)

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Sub
        ''' <summary>
        ''' Builds a string of valor - tamaño spaces; for example, espaciar(0, 60) gives 60 spaces.
        ''' When valor is not greater than tamaño the loop does not run, and an empty string is
        ''' returned.
        ''' </summary>
        Public Function espaciar(ByVal tamaño As Integer, ByVal valor As Integer) As String
            'a es una cadena de espacios
            Dim a As String = ""
            Dim b As Integer = 0
            b = valor - tamaño
            For i = 0 To b - 1 Step 1
                a = a + " "
            Next
            Return a
        End Function
    End Class
End Namespace
