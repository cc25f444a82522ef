<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReporteDetallado
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.dtfecini = New System.Windows.Forms.DateTimePicker()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.dtfecfin = New System.Windows.Forms.DateTimePicker()
        Me.btnmostrar = New DevComponents.DotNetBar.ButtonX()
        Me.grddetalle = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.lblnum = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.txttotal = New DevComponents.DotNetBar.Controls.TextBoxX()
        CType(Me.grddetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelX1
        '
        Me.LabelX1.Location = New System.Drawing.Point(10, 15)
        Me.LabelX1.Size = New System.Drawing.Size(60, 22)
        Me.LabelX1.Text = "Del:"
        Me.LabelX1.Name = "LabelX1"
        '
        'dtfecini
        '
        Me.dtfecini.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtfecini.Location = New System.Drawing.Point(70, 13)
        Me.dtfecini.Size = New System.Drawing.Size(130, 22)
        Me.dtfecini.TabIndex = 0
        Me.dtfecini.Name = "dtfecini"
        '
        'LabelX2
        '
        Me.LabelX2.Location = New System.Drawing.Point(215, 15)
        Me.LabelX2.Size = New System.Drawing.Size(40, 22)
        Me.LabelX2.Text = "Al:"
        Me.LabelX2.Name = "LabelX2"
        '
        'dtfecfin
        '
        Me.dtfecfin.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtfecfin.Location = New System.Drawing.Point(255, 13)
        Me.dtfecfin.Size = New System.Drawing.Size(130, 22)
        Me.dtfecfin.TabIndex = 1
        Me.dtfecfin.Name = "dtfecfin"
        '
        'btnmostrar
        '
        Me.btnmostrar.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnmostrar.Location = New System.Drawing.Point(400, 10)
        Me.btnmostrar.Size = New System.Drawing.Size(110, 28)
        Me.btnmostrar.TabIndex = 2
        Me.btnmostrar.Text = "Mostrar"
        Me.btnmostrar.Name = "btnmostrar"
        '
        'grddetalle
        '
        Me.grddetalle.AllowUserToAddRows = False
        Me.grddetalle.AllowUserToDeleteRows = False
        Me.grddetalle.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.grddetalle.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grddetalle.ReadOnly = True
        Me.grddetalle.RowHeadersVisible = False
        Me.grddetalle.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grddetalle.Location = New System.Drawing.Point(10, 50)
        Me.grddetalle.Size = New System.Drawing.Size(1080, 410)
        Me.grddetalle.TabIndex = 3
        Me.grddetalle.Name = "grddetalle"
        '
        'LabelX3
        '
        Me.LabelX3.Location = New System.Drawing.Point(10, 475)
        Me.LabelX3.Size = New System.Drawing.Size(90, 22)
        Me.LabelX3.Text = "Registros:"
        Me.LabelX3.Name = "LabelX3"
        '
        'lblnum
        '
        Me.lblnum.Location = New System.Drawing.Point(100, 475)
        Me.lblnum.Size = New System.Drawing.Size(80, 22)
        Me.lblnum.Text = "0"
        Me.lblnum.Name = "lblnum"
        '
        'LabelX4
        '
        Me.LabelX4.Location = New System.Drawing.Point(800, 475)
        Me.LabelX4.Size = New System.Drawing.Size(90, 22)
        Me.LabelX4.Text = "TOTAL S/:"
        Me.LabelX4.Name = "LabelX4"
        '
        'txttotal
        '
        Me.txttotal.Location = New System.Drawing.Point(890, 475)
        Me.txttotal.ReadOnly = True
        Me.txttotal.Size = New System.Drawing.Size(200, 22)
        Me.txttotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txttotal.Name = "txttotal"
        '
        'ReporteDetallado
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1100, 520)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.dtfecini)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.dtfecfin)
        Me.Controls.Add(Me.btnmostrar)
        Me.Controls.Add(Me.grddetalle)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.lblnum)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.txttotal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ReporteDetallado"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Comprobantes detallado"
        CType(Me.grddetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtfecini As System.Windows.Forms.DateTimePicker
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtfecfin As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnmostrar As DevComponents.DotNetBar.ButtonX
    Friend WithEvents grddetalle As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblnum As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txttotal As DevComponents.DotNetBar.Controls.TextBoxX
End Class
