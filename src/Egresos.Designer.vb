<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Egresos
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Egresos))
        Me.Label1 = New Label()
        Me.Label2 = New Label()
        Me.CBtipodocumento = New ComboBox()
        Me.DTPickEmision = New DateTimePicker()
        Me.Label3 = New Label()
        Me.Label4 = New Label()
        Me.Label5 = New Label()
        Me.Label6 = New Label()
        Me.txtnumcomprobante = New TextBox()
        Me.txtEntidad = New TextBox()
        Me.txtMontoegreso = New TextBox()
        Me.txtSustento = New TextBox()
        Me.DgvEgresos = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.BtnEliminar = New DevComponents.DotNetBar.ButtonX()
        Me.BtnModificar = New DevComponents.DotNetBar.ButtonX()
        Me.BtnCancelar = New DevComponents.DotNetBar.ButtonX()
        Me.BtnGuardar = New DevComponents.DotNetBar.ButtonX()
        Me.btnNuevo = New DevComponents.DotNetBar.ButtonX()
        Me.TxtId = New TextBox()
        Me.BtnExportar = New DevComponents.DotNetBar.ButtonX()
        CType(Me.DgvEgresos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = Color.Transparent
        Me.Label1.Location = New Point(349, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New Size(123, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Fecha de emisión:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = Color.Transparent
        Me.Label2.Location = New Point(16, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New Size(136, 17)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Tipo de Documento:"
        '
        'CBtipodocumento
        '
        Me.CBtipodocumento.DropDownStyle = ComboBoxStyle.DropDownList
        Me.CBtipodocumento.Enabled = False
        Me.CBtipodocumento.FormattingEnabled = True
        Me.CBtipodocumento.Items.AddRange(New Object() {"Factura", "Boleta de venta", "Recibo por honorarios", "Recibo", "Otros"})
        Me.CBtipodocumento.Location = New Point(171, 15)
        Me.CBtipodocumento.Name = "CBtipodocumento"
        Me.CBtipodocumento.Size = New Size(244, 24)
        Me.CBtipodocumento.TabIndex = 2
        '
        'DTPickEmision
        '
        Me.DTPickEmision.Enabled = False
        Me.DTPickEmision.Location = New Point(509, 85)
        Me.DTPickEmision.Name = "DTPickEmision"
        Me.DTPickEmision.Size = New Size(200, 22)
        Me.DTPickEmision.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = Color.Transparent
        Me.Label3.Location = New Point(437, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New Size(24, 17)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "N°"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = Color.Transparent
        Me.Label4.Location = New Point(16, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New Size(107, 17)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Entidad/Emisor:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = Color.Transparent
        Me.Label5.Location = New Point(16, 90)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New Size(78, 17)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "S/. Egreso:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = Color.Transparent
        Me.Label6.Location = New Point(12, 125)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New Size(144, 17)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Sustento/Comentario:"
        '
        'txtnumcomprobante
        '
        Me.txtnumcomprobante.Enabled = False
        Me.txtnumcomprobante.Location = New Point(486, 18)
        Me.txtnumcomprobante.Name = "txtnumcomprobante"
        Me.txtnumcomprobante.Size = New Size(100, 22)
        Me.txtnumcomprobante.TabIndex = 10
        '
        'txtEntidad
        '
        Me.txtEntidad.Enabled = False
        Me.txtEntidad.Location = New Point(171, 50)
        Me.txtEntidad.Name = "txtEntidad"
        Me.txtEntidad.Size = New Size(543, 22)
        Me.txtEntidad.TabIndex = 11
        '
        'txtMontoegreso
        '
        Me.txtMontoegreso.Enabled = False
        Me.txtMontoegreso.Location = New Point(171, 85)
        Me.txtMontoegreso.Name = "txtMontoegreso"
        Me.txtMontoegreso.Size = New Size(111, 22)
        Me.txtMontoegreso.TabIndex = 12
        '
        'txtSustento
        '
        Me.txtSustento.Enabled = False
        Me.txtSustento.Location = New Point(171, 120)
        Me.txtSustento.Multiline = True
        Me.txtSustento.Name = "txtSustento"
        Me.txtSustento.Size = New Size(543, 93)
        Me.txtSustento.TabIndex = 13
        '
        'DgvEgresos
        '
        Me.DgvEgresos.AllowUserToAddRows = False
        Me.DgvEgresos.AllowUserToDeleteRows = False
        Me.DgvEgresos.BackgroundColor = SystemColors.ButtonHighlight
        Me.DgvEgresos.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = SystemColors.Window
        DataGridViewCellStyle1.Font = New Font("Microsoft Sans Serif", 7.8!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = DataGridViewTriState.[False]
        Me.DgvEgresos.DefaultCellStyle = DataGridViewCellStyle1
        Me.DgvEgresos.GridColor = Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DgvEgresos.Location = New Point(15, 230)
        Me.DgvEgresos.Name = "DgvEgresos"
        Me.DgvEgresos.ReadOnly = True
        Me.DgvEgresos.RowHeadersVisible = False
        Me.DgvEgresos.RowHeadersWidth = 51
        Me.DgvEgresos.RowTemplate.Height = 24
        Me.DgvEgresos.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.DgvEgresos.Size = New Size(863, 180)
        Me.DgvEgresos.TabIndex = 16
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.BtnExportar)
        Me.GroupPanel1.Controls.Add(Me.TxtId)
        Me.GroupPanel1.Controls.Add(Me.BtnEliminar)
        Me.GroupPanel1.Controls.Add(Me.BtnModificar)
        Me.GroupPanel1.Controls.Add(Me.BtnCancelar)
        Me.GroupPanel1.Controls.Add(Me.BtnGuardar)
        Me.GroupPanel1.Controls.Add(Me.btnNuevo)
        Me.GroupPanel1.Controls.Add(Me.DgvEgresos)
        Me.GroupPanel1.Controls.Add(Me.Label1)
        Me.GroupPanel1.Controls.Add(Me.Label3)
        Me.GroupPanel1.Controls.Add(Me.Label4)
        Me.GroupPanel1.Controls.Add(Me.txtSustento)
        Me.GroupPanel1.Controls.Add(Me.Label6)
        Me.GroupPanel1.Controls.Add(Me.txtMontoegreso)
        Me.GroupPanel1.Controls.Add(Me.Label5)
        Me.GroupPanel1.Controls.Add(Me.txtEntidad)
        Me.GroupPanel1.Controls.Add(Me.Label2)
        Me.GroupPanel1.Controls.Add(Me.txtnumcomprobante)
        Me.GroupPanel1.Controls.Add(Me.DTPickEmision)
        Me.GroupPanel1.Controls.Add(Me.CBtipodocumento)
        Me.GroupPanel1.DisabledBackColor = Color.Empty
        Me.GroupPanel1.Location = New Point(12, 12)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New Size(905, 489)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.[Single]
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.[Single]
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.[Single]
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.[Single]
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
        Me.GroupPanel1.TabIndex = 17
        Me.GroupPanel1.Text = "REGISTRO Y EDICION DETALLE DE EGRESOS"
        '
        'BtnEliminar
        '
        Me.BtnEliminar.AccessibleRole = AccessibleRole.PushButton
        Me.BtnEliminar.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnEliminar.Location = New Point(754, 139)
        Me.BtnEliminar.Name = "BtnEliminar"
        Me.BtnEliminar.Size = New Size(124, 34)
        Me.BtnEliminar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnEliminar.Symbol = ChrW(&HF00D)
        Me.BtnEliminar.TabIndex = 21
        Me.BtnEliminar.Text = "Eliminar"
        '
        'BtnModificar
        '
        Me.BtnModificar.AccessibleRole = AccessibleRole.PushButton
        Me.BtnModificar.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnModificar.Location = New Point(754, 99)
        Me.BtnModificar.Name = "BtnModificar"
        Me.BtnModificar.Size = New Size(124, 34)
        Me.BtnModificar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnModificar.Symbol = ChrW(&HF021)
        Me.BtnModificar.TabIndex = 20
        Me.BtnModificar.Text = "Modificar"
        '
        'BtnCancelar
        '
        Me.BtnCancelar.AccessibleRole = AccessibleRole.PushButton
        Me.BtnCancelar.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnCancelar.Location = New Point(754, 179)
        Me.BtnCancelar.Name = "BtnCancelar"
        Me.BtnCancelar.Size = New Size(124, 34)
        Me.BtnCancelar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnCancelar.Symbol = ChrW(&HF146)
        Me.BtnCancelar.TabIndex = 19
        Me.BtnCancelar.Text = " Cancelar"
        '
        'BtnGuardar
        '
        Me.BtnGuardar.AccessibleRole = AccessibleRole.PushButton
        Me.BtnGuardar.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnGuardar.Location = New Point(754, 59)
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.Size = New Size(124, 34)
        Me.BtnGuardar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnGuardar.Symbol = ChrW(&HF14A)
        Me.BtnGuardar.TabIndex = 18
        Me.BtnGuardar.Text = " Guardar"
        '
        'btnNuevo
        '
        Me.btnNuevo.AccessibleRole = AccessibleRole.PushButton
        Me.btnNuevo.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnNuevo.Location = New Point(754, 16)
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New Size(124, 37)
        Me.btnNuevo.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnNuevo.Symbol = ChrW(&HF14B)
        Me.btnNuevo.TabIndex = 17
        Me.btnNuevo.Text = "  Nuevo"
        '
        'TxtId
        '
        Me.TxtId.Enabled = False
        Me.TxtId.Location = New Point(614, 13)
        Me.TxtId.Name = "TxtId"
        Me.TxtId.Size = New Size(84, 22)
        Me.TxtId.TabIndex = 22
        Me.TxtId.Visible = False
        '
        'BtnExportar
        '
        Me.BtnExportar.AccessibleRole = AccessibleRole.PushButton
        Me.BtnExportar.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnExportar.Location = New Point(740, 416)
        Me.BtnExportar.Name = "BtnExportar"
        Me.BtnExportar.Size = New Size(138, 45)
        Me.BtnExportar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnExportar.Symbol = ChrW(&HF1C3)
        Me.BtnExportar.TabIndex = 58
        Me.BtnExportar.Text = "EXPORTAR"
        '
        'Egresos
        '
        Me.AutoScaleDimensions = New SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.BackColor = Color.White
        Me.ClientSize = New Size(930, 505)
        Me.Controls.Add(Me.GroupPanel1)
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Egresos"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Registro de Egresos"
        CType(Me.DgvEgresos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents CBtipodocumento As ComboBox
    Friend WithEvents DTPickEmision As DateTimePicker
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents txtnumcomprobante As TextBox
    Friend WithEvents txtEntidad As TextBox
    Friend WithEvents txtMontoegreso As TextBox
    Friend WithEvents txtSustento As TextBox
    Friend WithEvents DgvEgresos As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents BtnCancelar As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnGuardar As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnNuevo As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnModificar As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnEliminar As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TxtId As TextBox
    Friend WithEvents BtnExportar As DevComponents.DotNetBar.ButtonX
End Class
