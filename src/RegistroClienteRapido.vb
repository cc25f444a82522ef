''' <summary>
''' Takes a DNI from the caller, collects names and a mobile number for it, saves them with
''' Conexion.InsertarPersona and reports the outcome through DialogResult. Save closes the form with
''' OK only when the returned message contains "correctamente". Any other message is shown as an
''' error and the form stays open. A confirmed cancel closes with Cancel and blanks two text boxes
''' on EmisiondeComprobante.
''' </summary>
Public Class RegistroClienteRapido

    Private dniCliente As String

    Public Sub New(dni As String)
        InitializeComponent()
        dniCliente = dni
        LblDni.Text = "DNI: " & dni
    End Sub

    Public ReadOnly Property NombreCompleto As String
        Get
            ' Surname comes first: apellidos " Pérez " and nombres "Ana" give "Pérez Ana".
            Return $"{TxtApellidos.Text.Trim()} {TxtNombres.Text.Trim()}"
        End Get
    End Property

    Private Sub TxtCelular_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCelular.KeyPress
        ' Letting control characters through keeps Backspace working while typed letters are
        ' dropped.
        If Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click

        If String.IsNullOrWhiteSpace(TxtNombres.Text) Then
            MessageBox.Show("Debe ingresar el nombre.", "Validación", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtNombres.Focus()
            Exit Sub
        End If

        If String.IsNullOrWhiteSpace(TxtApellidos.Text) Then
            MessageBox.Show("Debe ingresar los apellidos.", "Validación", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtApellidos.Focus()
            Exit Sub
        End If

        If String.IsNullOrWhiteSpace(TxtCelular.Text) Then
            MessageBox.Show("Debe ingresar el número de celular.", "Validación", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TxtCelular.Focus()
            Exit Sub
        End If

        ' Names and number are trimmed before saving, but the DNI is stored exactly as the
        ' constructor received it.
        Dim msg = Conexion.InsertarPersona(dniCliente, TxtNombres.Text.Trim, TxtApellidos.Text.Trim, TxtCelular.Text.Trim)

        ' Success is recognised only by this text in the returned message, so rewording that
        ' message changes the outcome here.
        If msg.Contains("correctamente") Then
            DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            MessageBox.Show(msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub


    Private Sub BtnCancelar_Click(sender As Object, e As EventArgs) Handles BtnCancelar.Click

        Dim result = MessageBox.Show(
        $"¿Está seguro de cancelar? La persona no será registrado y no podrá continuar con el DNI {dniCliente}.",
        "Confirmar",
        MessageBoxButtons.YesNo,
        MessageBoxIcon.Question
    )

        If result = DialogResult.Yes Then
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            ' Blanking these fields leaves the calling form without the DNI that was not
            ' registered.
            EmisiondeComprobante.TxtDniEstudiante.Text = ""
            EmisiondeComprobante.TxtNombreestudiante.Text = ""
            Me.Close()
        End If

    End Sub


    Private Sub RegistroClienteRapido_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
