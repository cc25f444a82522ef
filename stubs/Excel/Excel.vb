' Stand-in for Microsoft Excel and its interop library (Microsoft.Office.Interop.Excel), a host
' program that can't be had here. It keeps every value written, by cell; merges, fonts, borders,
' selection and AutoFit are accepted and not drawn. Made visible, the application shows a plain
' window with the active sheet's cells in a grid, under the sheet's name.
Imports System.Runtime.InteropServices

Namespace Microsoft.Office.Interop.Excel

    Public Enum XlMousePointer
        xlDefault = -4143
        xlWait = 2
    End Enum

    Public Enum XlSheetVisibility
        xlSheetVisible = -1
    End Enum

    Public Enum XlBorderWeight
        xlThin = 2
        xlMedium = -4138
    End Enum

    Public Enum XlColorIndex
        xlColorIndexAutomatic = -4105
    End Enum

    <ProgId("Excel.Application")>
    Public Class Application
        Public ReadOnly Property Workbooks As Workbooks
        ''' <summary>
        ''' The pointer is kept only: setting it doesn't change the mouse pointer as Excel does.
        ''' </summary>
        Public Property Cursor As XlMousePointer
        Friend HojaActiva As _Worksheet
        Private ventana As Form
        Private rejilla As DataGridView

        Public Sub New()
            Workbooks = New Workbooks(Me)
        End Sub

        Public ReadOnly Property Application As Application
            Get
                Return Me
            End Get
        End Property

        Public Property Visible As Boolean
            Get
                Return ventana IsNot Nothing AndAlso ventana.Visible
            End Get
            Set(value As Boolean)
                If Not value Then
                    If ventana IsNot Nothing Then ventana.Hide()
                    Return
                End If
                If ventana Is Nothing Then
                    rejilla = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersWidth = 60}
                    ventana = New Form With {.Width = 900, .Height = 600, .Text = "Excel"}
                    ventana.Controls.Add(rejilla)
                End If
                ventana.Show()
                Mostrar()
            End Set
        End Property

        ''' <summary>Ends the application: its window, if any, closes.</summary>
        Public Sub Quit()
            If ventana IsNot Nothing Then ventana.Close()
        End Sub

        ''' <summary>Draws the active sheet anew in the window, when the window is shown.</summary>
        Friend Sub Mostrar()
            If Not Visible OrElse HojaActiva Is Nothing Then Return
            ventana.Text = HojaActiva.Name
            Dim filas = If(HojaActiva.Celdas.Count = 0, 0, HojaActiva.Celdas.Keys.Max(Function(p) p.Y))
            Dim columnas = If(HojaActiva.Celdas.Count = 0, 0, HojaActiva.Celdas.Keys.Max(Function(p) p.X))
            While rejilla.ColumnCount < columnas
                rejilla.Columns.Add(Range.Letras(rejilla.ColumnCount + 1), Range.Letras(rejilla.ColumnCount + 1))
            End While
            While rejilla.RowCount < filas
                rejilla.Rows(rejilla.Rows.Add()).HeaderCell.Value = rejilla.RowCount.ToString()
            End While
            For Each celda In HojaActiva.Celdas
                rejilla.Rows(celda.Key.Y - 1).Cells(celda.Key.X - 1).Value = HojaActiva.Texto(celda.Key)
            Next
        End Sub
    End Class

    Public Class Workbooks
        Private ReadOnly app As Application
        Private ReadOnly libros As New List(Of Workbook)

        Friend Sub New(app As Application)
            Me.app = app
        End Sub

        Public Function Add() As Workbook
            Dim libro As New Workbook(app)
            libros.Add(libro)
            Return libro
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Property Worksheets As Worksheets

        Friend Sub New(app As Application)
            Worksheets = New Worksheets(app)
            Worksheets.Add()
        End Sub
    End Class

    Public Class Worksheets
        Private ReadOnly app As Application
        Private ReadOnly hojas As New List(Of Worksheet)

        Friend Sub New(app As Application)
            Me.app = app
        End Sub

        ''' <summary>A new sheet goes first and becomes the active one, as in Excel.</summary>
        Public Function Add() As Object
            Dim hoja As New Worksheet(app, "Hoja" & (hojas.Count + 1))
            hojas.Insert(0, hoja)
            hoja.Activate()
            Return hoja
        End Function

        Default Public ReadOnly Property Item(index As Object) As Object
            Get
                ' Only a 1-based number works here, while Excel also takes a sheet name, which
                ' CInt can't turn into an index.
                Return hojas(CInt(index) - 1)
            End Get
        End Property
    End Class

    Public Class _Worksheet
        Friend ReadOnly app As Application
        Friend ReadOnly Celdas As New Dictionary(Of Point, Object)
        Friend ReadOnly Formatos As New Dictionary(Of Integer, Object)
        Private nombre As String
        Public Property Visible As XlSheetVisibility

        Friend Sub New(app As Application, nombre As String)
            Me.app = app
            Me.nombre = nombre
        End Sub

        Public Property Name As String
            Get
                Return nombre
            End Get
            Set(value As String)
                nombre = value
                Cambio()
            End Set
        End Property

        Public Sub Activate()
            app.HojaActiva = Me
            Cambio()
        End Sub

        Public ReadOnly Property Range(cell1 As Object, Optional cell2 As Object = Nothing) As Microsoft.Office.Interop.Excel.Range
            Get
                Dim r = Microsoft.Office.Interop.Excel.Range.Desde(Me, CStr(cell1))
                If cell2 Is Nothing OrElse TypeOf cell2 Is System.Reflection.Missing Then Return r
                Dim r2 = Microsoft.Office.Interop.Excel.Range.Desde(Me, CStr(cell2))
                Return New Microsoft.Office.Interop.Excel.Range(Me, r.Fila1, r.Col1, r2.Fila2, r2.Col2)
            End Get
        End Property

        Public ReadOnly Property Cells As Microsoft.Office.Interop.Excel.Range
            Get
                ' The column bound is Ultima as well, while an Excel sheet ends at 16384 columns.
                Return New Microsoft.Office.Interop.Excel.Range(Me, 1, 1, Microsoft.Office.Interop.Excel.Range.Ultima, Microsoft.Office.Interop.Excel.Range.Ultima)
            End Get
        End Property

        ''' <summary>
        ''' Rows and Columns give the whole sheet here, so Rows(2) is the single cell in row 2,
        ''' column 1. In Excel, these return row and column collections, so Rows(2) is the whole
        ''' second row.
        ''' </summary>
        Public ReadOnly Property Rows As Microsoft.Office.Interop.Excel.Range
            Get
                Return Cells
            End Get
        End Property

        Public ReadOnly Property Columns As Microsoft.Office.Interop.Excel.Range
            Get
                Return Cells
            End Get
        End Property

        Friend Sub Cambio()
            If app.HojaActiva Is Me Then app.Mostrar()
        End Sub

        ''' <summary>The value as the sheet shows it: numbers in a column with a number format take that format.</summary>
        Friend Function Texto(celda As Point) As String
            Dim valor = Celdas(celda)
            If valor Is Nothing Then Return ""
            If Formatos.ContainsKey(celda.X) AndAlso (TypeOf valor Is Decimal OrElse TypeOf valor Is Double) Then
                Return Format(valor, CStr(Formatos(celda.X)))
            End If
            Return valor.ToString()
        End Function
    End Class

    Public Class Worksheet
        Inherits _Worksheet

        Friend Sub New(app As Application, nombre As String)
            MyBase.New(app, nombre)
        End Sub
    End Class

    Public Class Font
        Public Property Bold As Object
        Public Property Size As Object
    End Class

    ''' <summary>A block of cells, from (Fila1, Col1) to (Fila2, Col2), both 1-based.</summary>
    Public Class Range
        Friend Const Ultima As Integer = 1048576
        Private ReadOnly hoja As _Worksheet
        Friend ReadOnly Fila1, Col1, Fila2, Col2 As Integer
        Public ReadOnly Property Font As New Font()
        Public Property HorizontalAlignment As Object

        Friend Sub New(hoja As _Worksheet, fila1 As Integer, col1 As Integer, fila2 As Integer, col2 As Integer)
            Me.hoja = hoja
            Me.Fila1 = fila1
            Me.Col1 = col1
            Me.Fila2 = fila2
            Me.Col2 = col2
        End Sub

        ''' <summary>An address such as "B5" or "A1:C3".</summary>
        Friend Shared Function Desde(hoja As _Worksheet, direccion As String) As Range
            ' Only plain addresses parse here; Excel also takes names and whole-column forms such
            ' as "A:A", which leave Integer.Parse an empty string here and throw.
            Dim partes = direccion.ToUpperInvariant().Split(":"c)
            Dim a = Celda(partes(0))
            Dim b = Celda(partes(partes.Length - 1))
            Return New Range(hoja, a.Y, a.X, b.Y, b.X)
        End Function

        Private Shared Function Celda(texto As String) As Point
            Dim letras = New String(texto.TakeWhile(AddressOf Char.IsLetter).ToArray())
            Return New Point(Columna(letras), Integer.Parse(texto.Substring(letras.Length)))
        End Function

        Friend Shared Function Columna(letras As String) As Integer
            Dim n = 0
            For Each c In letras.ToUpperInvariant()
                n = n * 26 + (AscW(c) - 64)
            Next
            Return n
        End Function

        Friend Shared Function Letras(columna As Integer) As String
            Dim s = ""
            While columna > 0
                s = ChrW(65 + (columna - 1) Mod 26) & s
                columna = (columna - 1) \ 26
            End While
            Return s
        End Function

        ''' <summary>The cell at (row, column) counted from this block's corner; the column may be letters.</summary>
        Default Public Property Item(row As Object, Optional column As Object = Nothing) As Object
            Get
                Dim c = If(column Is Nothing, 1, If(TypeOf column Is String, Columna(CStr(column)), CInt(column)))
                Dim f = Fila1 + CInt(row) - 1
                c = Col1 + c - 1
                Return New Range(hoja, f, c, f, c)
            End Get
            Set(value As Object)
                DirectCast(Item(row, column), Range).Value = value
            End Set
        End Property

        Public Property Value As Object
            Get
                ' For a block of several cells this gives only the corner cell's value, while
                ' Excel returns a two-dimensional array; likewise an array written here is stored
                ' whole in every cell instead of being spread across them.
                Dim v As Object = Nothing
                hoja.Celdas.TryGetValue(New Point(Col1, Fila1), v)
                Return v
            End Get
            Set(value As Object)
                For f = Fila1 To Fila2
                    For c = Col1 To Col2
                        hoja.Celdas(New Point(c, f)) = value
                    Next
                Next
                hoja.Cambio()
            End Set
        End Property

        Public Property NumberFormat As Object
            Get
                Dim v As Object = Nothing
                hoja.Formatos.TryGetValue(Col1, v)
                Return v
            End Get
            Set(value As Object)
                ' Formats are kept per column, so a format set on one cell applies to its whole
                ' column; Excel keeps them per cell.
                For c = Col1 To Col2
                    hoja.Formatos(c) = value
                Next
                hoja.Cambio()
            End Set
        End Property

        Public ReadOnly Property EntireColumn As Range
            Get
                Return New Range(hoja, 1, Col1, Ultima, Col2)
            End Get
        End Property

        Public ReadOnly Property Rows As Range
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property Columns As Range
            Get
                Return Me
            End Get
        End Property

        Public Sub Merge()
        End Sub

        Public Sub [Select]()
        End Sub

        Public Sub AutoFit()
        End Sub

        Public Sub BorderAround(Optional LineStyle As Object = Nothing, Optional Weight As XlBorderWeight = XlBorderWeight.xlThin, Optional ColorIndex As XlColorIndex = XlColorIndex.xlColorIndexAutomatic, Optional Color As Object = Nothing)
        End Sub
    End Class

End Namespace
