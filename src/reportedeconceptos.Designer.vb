<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class reportedeconceptos
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle113 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(reportedeconceptos))
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.BtnExportar = New DevComponents.DotNetBar.ButtonX()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.grddetalle = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txttotal = New System.Windows.Forms.TextBox()
        Me.lblnum = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckConceptos = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CheckGeneral = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.btnmostrar = New DevComponents.DotNetBar.ButtonX()
        Me.CmbConcepto = New System.Windows.Forms.ComboBox()
        Me.dtfecfin = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtfecini = New System.Windows.Forms.DateTimePicker()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.TxtConcepto = New System.Windows.Forms.TextBox()
        Me.BtnExportarX = New System.Windows.Forms.Button()
        Me.grddetalle1 = New System.Windows.Forms.DataGridView()
        Me.GroupPanel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.grddetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.grddetalle1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.BtnExportar)
        Me.GroupPanel1.Controls.Add(Me.GroupBox2)
        Me.GroupPanel1.Controls.Add(Me.GroupBox1)
        Me.GroupPanel1.Controls.Add(Me.ProgressBar1)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Location = New System.Drawing.Point(12, 12)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(913, 583)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 59
        Me.GroupPanel1.Text = "REPORTE POR CONCEPTOS EMITIDOS"
        '
        'BtnExportar
        '
        Me.BtnExportar.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnExportar.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnExportar.Location = New System.Drawing.Point(710, 74)
        Me.BtnExportar.Name = "BtnExportar"
        Me.BtnExportar.Size = New System.Drawing.Size(164, 50)
        Me.BtnExportar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnExportar.Symbol = ChrW(&HF1C3)
        Me.BtnExportar.TabIndex = 57
        Me.BtnExportar.Text = "EXPORTAR"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.grddetalle)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txttotal)
        Me.GroupBox2.Controls.Add(Me.lblnum)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 165)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(876, 374)
        Me.GroupBox2.TabIndex = 48
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Detalle de Ingreso"
        '
        'grddetalle
        '
        Me.grddetalle.AllowUserToAddRows = False
        Me.grddetalle.AllowUserToDeleteRows = False
        Me.grddetalle.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.grddetalle.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle113.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle113.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle113.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle113.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle113.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle113.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle113.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grddetalle.DefaultCellStyle = DataGridViewCellStyle113
        Me.grddetalle.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.grddetalle.Location = New System.Drawing.Point(15, 30)
        Me.grddetalle.Name = "grddetalle"
        Me.grddetalle.ReadOnly = True
        Me.grddetalle.RowHeadersVisible = False
        Me.grddetalle.RowHeadersWidth = 51
        Me.grddetalle.RowTemplate.Height = 24
        Me.grddetalle.Size = New System.Drawing.Size(846, 292)
        Me.grddetalle.TabIndex = 49
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 345)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(146, 17)
        Me.Label3.TabIndex = 40
        Me.Label3.Text = "Numero de Registros:"
        '
        'txttotal
        '
        Me.txttotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txttotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txttotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttotal.Location = New System.Drawing.Point(715, 336)
        Me.txttotal.Margin = New System.Windows.Forms.Padding(4)
        Me.txttotal.Name = "txttotal"
        Me.txttotal.ReadOnly = True
        Me.txttotal.Size = New System.Drawing.Size(111, 23)
        Me.txttotal.TabIndex = 6
        Me.txttotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblnum
        '
        Me.lblnum.AutoSize = True
        Me.lblnum.Location = New System.Drawing.Point(165, 345)
        Me.lblnum.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblnum.Name = "lblnum"
        Me.lblnum.Size = New System.Drawing.Size(49, 17)
        Me.lblnum.TabIndex = 39
        Me.lblnum.Text = "lblnum"
        Me.lblnum.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(638, 340)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 17)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Total S/."
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.CheckConceptos)
        Me.GroupBox1.Controls.Add(Me.CheckGeneral)
        Me.GroupBox1.Controls.Add(Me.btnmostrar)
        Me.GroupBox1.Controls.Add(Me.CmbConcepto)
        Me.GroupBox1.Controls.Add(Me.dtfecfin)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.dtfecini)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 14)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(674, 133)
        Me.GroupBox1.TabIndex = 45
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Selecciona fechas"
        '
        'CheckConceptos
        '
        '
        '
        '
        Me.CheckConceptos.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckConceptos.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CheckConceptos.Location = New System.Drawing.Point(101, 86)
        Me.CheckConceptos.Name = "CheckConceptos"
        Me.CheckConceptos.Size = New System.Drawing.Size(100, 23)
        Me.CheckConceptos.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheckConceptos.TabIndex = 57
        Me.CheckConceptos.Text = "Por Conceptos"
        '
        'CheckGeneral
        '
        '
        '
        '
        Me.CheckGeneral.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckGeneral.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CheckGeneral.Checked = True
        Me.CheckGeneral.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckGeneral.CheckValue = "Y"
        Me.CheckGeneral.Location = New System.Drawing.Point(11, 87)
        Me.CheckGeneral.Name = "CheckGeneral"
        Me.CheckGeneral.Size = New System.Drawing.Size(100, 23)
        Me.CheckGeneral.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheckGeneral.TabIndex = 57
        Me.CheckGeneral.Text = "General"
        '
        'btnmostrar
        '
        Me.btnmostrar.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnmostrar.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnmostrar.Location = New System.Drawing.Point(530, 63)
        Me.btnmostrar.Name = "btnmostrar"
        Me.btnmostrar.Size = New System.Drawing.Size(121, 47)
        Me.btnmostrar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnmostrar.Symbol = ChrW(&HF002)
        Me.btnmostrar.TabIndex = 56
        Me.btnmostrar.Text = "BUSCAR"
        '
        'CmbConcepto
        '
        Me.CmbConcepto.Enabled = False
        Me.CmbConcepto.FormattingEnabled = True
        Me.CmbConcepto.Location = New System.Drawing.Point(208, 86)
        Me.CmbConcepto.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbConcepto.Name = "CmbConcepto"
        Me.CmbConcepto.Size = New System.Drawing.Size(283, 24)
        Me.CmbConcepto.TabIndex = 55
        '
        'dtfecfin
        '
        Me.dtfecfin.Location = New System.Drawing.Point(101, 53)
        Me.dtfecfin.Margin = New System.Windows.Forms.Padding(4)
        Me.dtfecfin.Name = "dtfecfin"
        Me.dtfecfin.Size = New System.Drawing.Size(265, 22)
        Me.dtfecfin.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 55)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Fecha Final"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 25)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Fecha Inicial"
        '
        'dtfecini
        '
        Me.dtfecini.Location = New System.Drawing.Point(101, 21)
        Me.dtfecini.Margin = New System.Windows.Forms.Padding(4)
        Me.dtfecini.Name = "dtfecini"
        Me.dtfecini.Size = New System.Drawing.Size(265, 22)
        Me.dtfecini.TabIndex = 0
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ProgressBar1.Location = New System.Drawing.Point(566, 155)
        Me.ProgressBar1.Margin = New System.Windows.Forms.Padding(4)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(121, 10)
        Me.ProgressBar1.TabIndex = 55
        '
        'TxtConcepto
        '
        Me.TxtConcepto.Enabled = False
        Me.TxtConcepto.Location = New System.Drawing.Point(1070, 43)
        Me.TxtConcepto.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtConcepto.Name = "TxtConcepto"
        Me.TxtConcepto.Size = New System.Drawing.Size(90, 22)
        Me.TxtConcepto.TabIndex = 57
        '
        'BtnExportarX
        '
        Me.BtnExportarX.Location = New System.Drawing.Point(967, 35)
        Me.BtnExportarX.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnExportarX.Name = "BtnExportarX"
        Me.BtnExportarX.Size = New System.Drawing.Size(95, 53)
        Me.BtnExportarX.TabIndex = 58
        Me.BtnExportarX.Text = "Exporta"
        Me.BtnExportarX.UseVisualStyleBackColor = True
        Me.BtnExportarX.Visible = False
        '
        'grddetalle1
        '
        Me.grddetalle1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grddetalle1.Location = New System.Drawing.Point(1100, 80)
        Me.grddetalle1.Margin = New System.Windows.Forms.Padding(4)
        Me.grddetalle1.Name = "grddetalle1"
        Me.grddetalle1.RowHeadersVisible = False
        Me.grddetalle1.RowHeadersWidth = 51
        Me.grddetalle1.Size = New System.Drawing.Size(105, 47)
        Me.grddetalle1.TabIndex = 56
        '
        'reportedeconceptos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(942, 604)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Controls.Add(Me.TxtConcepto)
        Me.Controls.Add(Me.BtnExportarX)
        Me.Controls.Add(Me.grddetalle1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "reportedeconceptos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Reporte por conceptos"
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.grddetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.grddetalle1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents BtnExportar As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents grddetalle As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txttotal As System.Windows.Forms.TextBox
    Friend WithEvents lblnum As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnmostrar As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CmbConcepto As System.Windows.Forms.ComboBox
    Friend WithEvents dtfecfin As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtfecini As System.Windows.Forms.DateTimePicker
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents TxtConcepto As System.Windows.Forms.TextBox
    Friend WithEvents BtnExportarX As System.Windows.Forms.Button
    Friend WithEvents grddetalle1 As System.Windows.Forms.DataGridView
    Friend WithEvents CheckConceptos As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CheckGeneral As DevComponents.DotNetBar.Controls.CheckBoxX
End Class
