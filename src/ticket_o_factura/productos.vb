' Plain line-item record for receipts; crearTicket inherits it for total and also keeps a list of
' it.
Namespace ticket_o_factura
    Public Class productos
        Public Property producto As String
        Public Property precio As Single
        Public Property codigo As String
        Public Property cantidad As Single
        Public Property total As Single
        Public Property subtotal As Single
    End Class
End Namespace
