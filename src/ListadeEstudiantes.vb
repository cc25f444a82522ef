' Lists students from the API in a grid, narrows the list with a text filter, and hands the chosen
' student and their guardian to EmisiondeComprobante. Selecting a grid row fills TextBox1,
' TextBox2 and TextBoxApoderado. BtnAgregar reads those boxes, so a row must be selected first. It
' then runs the guardian lookup, which writes into EmisiondeComprobante's fields before the form
' closes.
Imports System.Net.Http
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports DortaBex.ApiClient
Imports System.Data.OleDb
Imports Newtonsoft.Json.Linq
Imports DevComponents.DotNetBar

Public Class ListadeEstudiantes

    Private Sub ListadeEstudiantes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LblAnio.Text = DateTime.Now.ToString("yyyy")
        ' Setting the grid's DataSource can raise SelectionChanged and refill the boxes, so
        ' clearing runs before the load.
        limpiar()
        Mostrardatos()
    End Sub

    Public Sub Mostrardatos()
        Dim resp = ApiClient.GetSync("clientes.listar_estudiantes", Nothing)
        ' The flag is compared as lowercase text, so "True" and "true" both pass. On failure the
        ' grid keeps whatever it showed before.
        If resp("success").ToString().ToLower() = "true" Then
            DgvClientes.DataSource = ApiClient.ToDataTable(resp)
        End If
        ' Assumes at least three columns in the order DNI, names, surnames. Widths are fractions
        ' of the grid: a 600 px grid gives 90, 210 and 240.
        If DgvClientes.Columns.Count > 0 Then
            DgvClientes.Columns(0).HeaderText = "DNI"
            DgvClientes.Columns(1).HeaderText = "NOMBRES"
            DgvClientes.Columns(2).HeaderText = "APELLIDOS"
            DgvClientes.Columns(0).Width = CInt(DgvClientes.Width * 0.15)
            DgvClientes.Columns(1).Width = CInt(DgvClientes.Width * 0.35)
            DgvClientes.Columns(2).Width = CInt(DgvClientes.Width * 0.4)
            DgvClientes.AlternatingRowsDefaultCellStyle.BackColor = Color.FloralWhite
            DgvClientes.DefaultCellStyle.BackColor = Color.Beige
        End If

    End Sub
    Public Sub buscarestudiante()
        Try
            Dim parametros As New Dictionary(Of String, String) From {
                {"filtro", Txtbuscar.Text}
            }
            Dim resp = ApiClient.GetSync("clientes.buscar", parametros)
            If resp("success").ToString().ToLower() = "true" Then
                DgvClientes.DataSource = ApiClient.ToDataTable(resp)
            End If
        Catch ex As Exception
            ' Any exception, a network failure included, ends in this same no-records message.
            MsgBox("No existen registros con los datos ingresados, verifique.")

        End Try
    End Sub

    Private Sub Txtbuscar_KeyDown(sender As Object, e As KeyEventArgs) Handles Txtbuscar.KeyDown
        ' KeyData equals Keys.Enter only when no modifier key is held.
        Select Case e.KeyData
            Case Keys.Enter
                buscarestudiante()
        End Select
    End Sub

    Public Sub buscarapoderado1()
        ' A failed lookup must not leave the previous student's guardian.
        TxtDniApode.Text = ""
        TxtNombreApodera.Text = ""
        Try
            Dim parametros As New Dictionary(Of String, String) From {
                {"dni_apoderado", TextBoxApoderado.Text}
            }
            ' The key sent is TextBoxApoderado, which SelectionChanged sets to the selected
            ' student's DNI.
            Dim resp = ApiClient.GetSync("clientes.buscar_apoderado", parametros)
            If resp("success").ToString().ToLower() = "true" Then
                TxtDniApode.Text = ApiClient.GetStringValue(resp, "dni_cliente")
                TxtNombreApodera.Text = ApiClient.GetStringValue(resp, "nombre_cliente") & " " & ApiClient.GetStringValue(resp, "apellidos")
            End If
            ' An empty DNI after the lookup means no guardian was found, whether from a failed
            ' response or a missing field.
            If TxtDniApode.Text = "" Then
                EmisiondeComprobante.TxtDniApodeX.Text = ""
                EmisiondeComprobante.TxtNombreApoderaX.Text = ""
                MsgBox("La persona seleccionada no tiene apoderado, debe registrarlo, verifique.")
            End If
            ' Runs in both cases, so the other form gets the found guardian or empty text.
            EmisiondeComprobante.TxtDniApodeX.Text = TxtDniApode.Text
            EmisiondeComprobante.TxtNombreApoderaX.Text = TxtNombreApodera.Text

        Catch ex As Exception

        End Try
    End Sub

    Public Sub limpiar()

        Txtbuscar.Clear()
        TextBox1.Clear()
        TextBox2.Clear()
        TextBox3.Clear()
        TextBoxApoderado.Clear()
        TxtDniApode.Clear()
        TxtNombreApodera.Clear()
    End Sub

    ''' <summary>
    ''' The search still sends Txtbuscar's text, not this box's.
    ''' </summary>
    Private Sub TxtBuscaMaterno_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles TxtBuscaMaterno.PreviewKeyDown
        Select Case e.KeyData
            Case Keys.Enter
                buscarestudiante()
        End Select
    End Sub

    Private Sub TxtBuscaNombre_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtBuscaNombre.KeyDown
        Select Case e.KeyData
            Case Keys.Enter
                buscarestudiante()
        End Select
    End Sub

    Private Sub BtnMostrar_Click_1(sender As Object, e As EventArgs) Handles BtnMostrar.Click
        buscarestudiante()
    End Sub

    Private Sub BtnAgregar_Click_1(sender As Object, e As EventArgs) Handles BtnAgregar.Click
        ' TextBox2 holds surnames followed by names, as built in SelectionChanged.
        EmisiondeComprobante.TxtDniEstudiante.Text = TextBox1.Text
        EmisiondeComprobante.TxtNombreestudiante.Text = TextBox2.Text
        EmisiondeComprobante.TxtGrado.Text = ""
        ' The guardian lookup must run before Close because it fills EmisiondeComprobante's
        ' guardian fields.
        buscarapoderado1()
        Me.Close()
    End Sub

    Private Sub DgvClientes_SelectionChanged_1(sender As Object, e As EventArgs) Handles DgvClientes.SelectionChanged
        Try
            ' Selecting one cell promotes the selection to the whole row.
            If DgvClientes.CurrentCell.Selected = True Then
                DgvClientes.CurrentRow.Selected = True
            End If
            Dim Dni, Apes, Nombre As String
            ' Cells 0 to 2 are read in the same order Mostrardatos labels them.
            Dni = CStr(DgvClientes.Rows(DgvClientes.CurrentRow.Index).Cells(0).Value)
            Nombre = CStr(DgvClientes.Rows(DgvClientes.CurrentRow.Index).Cells(1).Value)
            Apes = CStr(DgvClientes.Rows(DgvClientes.CurrentRow.Index).Cells(2).Value)
            Dim Mostraplena As String
            ' Surnames come first. Apes "X Y" and Nombre "Z" give "X Y Z".
            Mostraplena = Apes & " " & Nombre
            TextBox1.Text = Dni
            TextBox2.Text = Mostraplena
            TextBox3.Text = ""
            ' The student's DNI doubles as the guardian lookup key for buscarapoderado1.
            TextBoxApoderado.Text = Dni
        Catch ex As Exception
            ' Reached, for example, when CurrentRow or CurrentCell is Nothing after the grid
            ' empties. The other form's guardian fields are cleared too.
            MsgBox("Error al seleccionar el registro, verifique.")
            EmisiondeComprobante.TxtDniApodeX.Text = ""
            EmisiondeComprobante.TxtNombreApoderaX.Text = ""

        End Try
    End Sub
End Class
