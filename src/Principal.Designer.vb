<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Principal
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
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Lblnombreslogueado = New System.Windows.Forms.Label()
        Me.Lbldnilogueado = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.pnlStatusBar = New System.Windows.Forms.Panel()
        Me.lblConexion = New System.Windows.Forms.Label()
        Me.tmrConexion = New System.Windows.Forms.Timer(Me.components)
        Me.SideNav1 = New DevComponents.DotNetBar.Controls.SideNav()
        Me.SideNavPanel2 = New DevComponents.DotNetBar.Controls.SideNavPanel()
        Me.MetroTilePanel2 = New DevComponents.DotNetBar.Metro.MetroTilePanel()
        Me.ItemContainer2 = New DevComponents.DotNetBar.ItemContainer()
        Me.MetroTileItem5 = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.MetroTileItem6 = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.MetroTileItem7 = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.MetroTileItem4 = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.SideNavPanel1 = New DevComponents.DotNetBar.Controls.SideNavPanel()
        Me.MetroTilePanel3 = New DevComponents.DotNetBar.Metro.MetroTilePanel()
        Me.ItemContainer3 = New DevComponents.DotNetBar.ItemContainer()
        Me.MetroTileItem8 = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.MetroTileItem9 = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.MetroTileItem10 = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.MetroTileItem11 = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.SideNavPanel3 = New DevComponents.DotNetBar.Controls.SideNavPanel()
        Me.MetroTilePanel1 = New DevComponents.DotNetBar.Metro.MetroTilePanel()
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer()
        Me.MetroTileItem1 = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.MetroReportedetalla = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.MetroTileItem3 = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.MetroReporteConceptos = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.MetroTileItem17 = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.SideNavPanel4 = New DevComponents.DotNetBar.Controls.SideNavPanel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.SideNavPanel5 = New DevComponents.DotNetBar.Controls.SideNavPanel()
        Me.MetroTilePanel4 = New DevComponents.DotNetBar.Metro.MetroTilePanel()
        Me.ItemContainer4 = New DevComponents.DotNetBar.ItemContainer()
        Me.Metrocambiopassword = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.MetroImpresion = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.MetroTileItem14 = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.MetroTileItem15 = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.SideNavPanel6 = New DevComponents.DotNetBar.Controls.SideNavPanel()
        Me.MetroTilePanel5 = New DevComponents.DotNetBar.Metro.MetroTilePanel()
        Me.ItemContainer5 = New DevComponents.DotNetBar.ItemContainer()
        Me.MetroTileItem2 = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.MetroTileItem12 = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.MetroTileItem13 = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.MetroTileItem16 = New DevComponents.DotNetBar.Metro.MetroTileItem()
        Me.SideNavItem1 = New DevComponents.DotNetBar.Controls.SideNavItem()
        Me.Separator1 = New DevComponents.DotNetBar.Separator()
        Me.SideNavItem2 = New DevComponents.DotNetBar.Controls.SideNavItem()
        Me.ComboBoxItem1 = New DevComponents.DotNetBar.ComboBoxItem()
        Me.SideNavItem3 = New DevComponents.DotNetBar.Controls.SideNavItem()
        Me.SideNavItem4 = New DevComponents.DotNetBar.Controls.SideNavItem()
        Me.SideNavItem8 = New DevComponents.DotNetBar.Controls.SideNavItem()
        Me.SideNavItem7 = New DevComponents.DotNetBar.Controls.SideNavItem()
        Me.SideNavItem5 = New DevComponents.DotNetBar.Controls.SideNavItem()
        Me.SideNavItem6 = New DevComponents.DotNetBar.Controls.SideNavItem()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlStatusBar.SuspendLayout()
        Me.SideNav1.SuspendLayout()
        Me.SideNavPanel2.SuspendLayout()
        Me.SideNavPanel1.SuspendLayout()
        Me.SideNavPanel3.SuspendLayout()
        Me.SideNavPanel4.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SideNavPanel5.SuspendLayout()
        Me.SideNavPanel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Lblnombreslogueado)
        Me.Panel1.Controls.Add(Me.Lbldnilogueado)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1414, 117)
        Me.Panel1.TabIndex = 6
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.HotTrack
        Me.Panel2.Controls.Add(Me.PictureBox3)
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(247, 117)
        Me.Panel2.TabIndex = 16
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.bannerMitenor2023
        Me.PictureBox3.Location = New System.Drawing.Point(5, 18)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(227, 86)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 12
        Me.PictureBox3.TabStop = False
        '
        'Lblnombreslogueado
        '
        Me.Lblnombreslogueado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lblnombreslogueado.AutoSize = True
        Me.Lblnombreslogueado.BackColor = System.Drawing.Color.Transparent
        Me.Lblnombreslogueado.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Lblnombreslogueado.Location = New System.Drawing.Point(1108, 60)
        Me.Lblnombreslogueado.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lblnombreslogueado.Name = "Lblnombreslogueado"
        Me.Lblnombreslogueado.Size = New System.Drawing.Size(51, 17)
        Me.Lblnombreslogueado.TabIndex = 15
        Me.Lblnombreslogueado.Text = "Label5"
        '
        'Lbldnilogueado
        '
        Me.Lbldnilogueado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lbldnilogueado.AutoSize = True
        Me.Lbldnilogueado.BackColor = System.Drawing.Color.Transparent
        Me.Lbldnilogueado.ForeColor = System.Drawing.Color.White
        Me.Lbldnilogueado.Location = New System.Drawing.Point(1188, 43)
        Me.Lbldnilogueado.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbldnilogueado.Name = "Lbldnilogueado"
        Me.Lbldnilogueado.Size = New System.Drawing.Size(51, 17)
        Me.Lbldnilogueado.TabIndex = 15
        Me.Lbldnilogueado.Text = "Label5"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label4.Location = New System.Drawing.Point(255, 90)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(159, 17)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Total de Ingreso hoy S/:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label3.Location = New System.Drawing.Point(423, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 24)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "0.00"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(1104, 21)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 17)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "USUARIO:"
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = My.Resources.Resources.usuarioblanco1
        Me.PictureBox2.Location = New System.Drawing.Point(1319, 12)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(75, 71)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 11
        Me.PictureBox2.TabStop = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(1316, 88)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(79, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Salir"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'pnlStatusBar
        '
        Me.pnlStatusBar.BackColor = System.Drawing.Color.RoyalBlue
        Me.pnlStatusBar.Controls.Add(Me.lblConexion)
        Me.pnlStatusBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlStatusBar.Location = New System.Drawing.Point(0, 735)
        Me.pnlStatusBar.Name = "pnlStatusBar"
        Me.pnlStatusBar.Size = New System.Drawing.Size(1414, 28)
        Me.pnlStatusBar.TabIndex = 1
        '
        'lblConexion
        '
        Me.lblConexion.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblConexion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblConexion.ForeColor = System.Drawing.Color.LimeGreen
        Me.lblConexion.Location = New System.Drawing.Point(1280, 0)
        Me.lblConexion.Name = "lblConexion"
        Me.lblConexion.Padding = New System.Windows.Forms.Padding(10, 6, 0, 0)
        Me.lblConexion.Size = New System.Drawing.Size(134, 28)
        Me.lblConexion.TabIndex = 0
        Me.lblConexion.Text = "● Conectado"
        '
        'tmrConexion
        '
        Me.tmrConexion.Interval = 20000
        '
        'SideNav1
        '
        Me.SideNav1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.SideNav1.Controls.Add(Me.SideNavPanel1)
        Me.SideNav1.Controls.Add(Me.SideNavPanel2)
        Me.SideNav1.Controls.Add(Me.SideNavPanel3)
        Me.SideNav1.Controls.Add(Me.SideNavPanel4)
        Me.SideNav1.Controls.Add(Me.SideNavPanel5)
        Me.SideNav1.Controls.Add(Me.SideNavPanel6)
        Me.SideNav1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SideNav1.EnableClose = False
        Me.SideNav1.EnableMaximize = False
        Me.SideNav1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SideNavItem1, Me.Separator1, Me.SideNavItem2, Me.SideNavItem3, Me.SideNavItem4, Me.SideNavItem8, Me.SideNavItem7, Me.SideNavItem5, Me.SideNavItem6})
        Me.SideNav1.Location = New System.Drawing.Point(0, 117)
        Me.SideNav1.Margin = New System.Windows.Forms.Padding(2)
        Me.SideNav1.Name = "SideNav1"
        Me.SideNav1.Padding = New System.Windows.Forms.Padding(1)
        Me.SideNav1.Size = New System.Drawing.Size(1414, 646)
        Me.SideNav1.TabIndex = 16
        Me.SideNav1.Text = "SideNav1"
        '
        'SideNavPanel2
        '
        Me.SideNavPanel2.Controls.Add(Me.MetroTilePanel2)
        Me.SideNavPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SideNavPanel2.Location = New System.Drawing.Point(139, 35)
        Me.SideNavPanel2.Margin = New System.Windows.Forms.Padding(2)
        Me.SideNavPanel2.Name = "SideNavPanel2"
        Me.SideNavPanel2.Size = New System.Drawing.Size(1270, 610)
        Me.SideNavPanel2.TabIndex = 6
        Me.SideNavPanel2.Visible = False
        '
        'MetroTilePanel2
        '
        Me.MetroTilePanel2.BackgroundStyle.Class = "MetroTilePanel"
        Me.MetroTilePanel2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroTilePanel2.ContainerControlProcessDialogKey = True
        Me.MetroTilePanel2.DragDropSupport = True
        Me.MetroTilePanel2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer2})
        Me.MetroTilePanel2.Location = New System.Drawing.Point(16, 20)
        Me.MetroTilePanel2.Margin = New System.Windows.Forms.Padding(2)
        Me.MetroTilePanel2.Name = "MetroTilePanel2"
        Me.MetroTilePanel2.ReserveLeftSpace = False
        Me.MetroTilePanel2.Size = New System.Drawing.Size(777, 295)
        Me.MetroTilePanel2.TabIndex = 0
        Me.MetroTilePanel2.Text = "MetroTilePanel2"
        '
        'ItemContainer2
        '
        Me.ItemContainer2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer2.MultiLine = True
        Me.ItemContainer2.Name = "ItemContainer2"
        Me.ItemContainer2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.MetroTileItem5, Me.MetroTileItem6, Me.MetroTileItem7, Me.MetroTileItem4})
        Me.ItemContainer2.TitleMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer2.TitleStyle.Class = "MetroTileGroupTitle"
        Me.ItemContainer2.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer2.TitleText = "Mantenimiento de registros"
        '
        'MetroTileItem5
        '
        Me.MetroTileItem5.Name = "MetroTileItem5"
        Me.MetroTileItem5.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61771)
        Me.MetroTileItem5.SymbolColor = System.Drawing.Color.Empty
        Me.MetroTileItem5.SymbolSize = 40.0!
        Me.MetroTileItem5.Text = "Registro de conceptos"
        Me.MetroTileItem5.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Default
        Me.MetroTileItem5.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'MetroTileItem6
        '
        Me.MetroTileItem6.Name = "MetroTileItem6"
        Me.MetroTileItem6.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61632)
        Me.MetroTileItem6.SymbolColor = System.Drawing.Color.Empty
        Me.MetroTileItem6.SymbolSize = 40.0!
        Me.MetroTileItem6.Text = "Registro de Estudiante y Apoderado"
        Me.MetroTileItem6.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Default
        Me.MetroTileItem6.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'MetroTileItem7
        '
        Me.MetroTileItem7.Name = "MetroTileItem7"
        Me.MetroTileItem7.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61509)
        Me.MetroTileItem7.SymbolColor = System.Drawing.Color.Empty
        Me.MetroTileItem7.SymbolSize = 40.0!
        Me.MetroTileItem7.Text = "Promover Estudiantes"
        Me.MetroTileItem7.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Default
        Me.MetroTileItem7.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroTileItem7.Visible = False
        '
        'MetroTileItem4
        '
        Me.MetroTileItem4.Name = "MetroTileItem4"
        Me.MetroTileItem4.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61632)
        Me.MetroTileItem4.SymbolColor = System.Drawing.Color.Empty
        Me.MetroTileItem4.SymbolSize = 40.0!
        Me.MetroTileItem4.Text = "Registro de Apoderados"
        Me.MetroTileItem4.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Default
        Me.MetroTileItem4.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroTileItem4.Visible = False
        '
        'SideNavPanel1
        '
        Me.SideNavPanel1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.SideNavPanel1.Controls.Add(Me.MetroTilePanel3)
        Me.SideNavPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SideNavPanel1.Location = New System.Drawing.Point(139, 35)
        Me.SideNavPanel1.Margin = New System.Windows.Forms.Padding(2)
        Me.SideNavPanel1.Name = "SideNavPanel1"
        Me.SideNavPanel1.Size = New System.Drawing.Size(1270, 610)
        Me.SideNavPanel1.TabIndex = 2
        '
        'MetroTilePanel3
        '
        Me.MetroTilePanel3.BackColor = System.Drawing.Color.Gray
        Me.MetroTilePanel3.BackgroundStyle.Class = "MetroTilePanel"
        Me.MetroTilePanel3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroTilePanel3.ContainerControlProcessDialogKey = True
        Me.MetroTilePanel3.DragDropSupport = True
        Me.MetroTilePanel3.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer3})
        Me.MetroTilePanel3.Location = New System.Drawing.Point(16, 20)
        Me.MetroTilePanel3.Margin = New System.Windows.Forms.Padding(2)
        Me.MetroTilePanel3.Name = "MetroTilePanel3"
        Me.MetroTilePanel3.ReserveLeftSpace = False
        Me.MetroTilePanel3.Size = New System.Drawing.Size(713, 325)
        Me.MetroTilePanel3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.MetroTilePanel3.TabIndex = 1
        Me.MetroTilePanel3.Text = "MetroTilePanel3"
        '
        'ItemContainer3
        '
        Me.ItemContainer3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer3.MultiLine = True
        Me.ItemContainer3.Name = "ItemContainer3"
        Me.ItemContainer3.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.MetroTileItem8, Me.MetroTileItem9, Me.MetroTileItem10, Me.MetroTileItem11})
        Me.ItemContainer3.TitleMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer3.TitleStyle.Class = "MetroTileGroupTitle"
        Me.ItemContainer3.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer3.TitleText = "Procesos de emisión"
        '
        'MetroTileItem8
        '
        Me.MetroTileItem8.Name = "MetroTileItem8"
        Me.MetroTileItem8.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61686)
        Me.MetroTileItem8.SymbolColor = System.Drawing.Color.Empty
        Me.MetroTileItem8.SymbolSize = 40.0!
        Me.MetroTileItem8.Text = "Emisión de comprobantes"
        Me.MetroTileItem8.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Default
        Me.MetroTileItem8.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'MetroTileItem9
        '
        Me.MetroTileItem9.Name = "MetroTileItem9"
        Me.MetroTileItem9.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61637)
        Me.MetroTileItem9.SymbolColor = System.Drawing.Color.Empty
        Me.MetroTileItem9.SymbolSize = 40.0!
        Me.MetroTileItem9.Text = "Duplicado de comprobante"
        Me.MetroTileItem9.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Default
        Me.MetroTileItem9.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'MetroTileItem10
        '
        Me.MetroTileItem10.Name = "MetroTileItem10"
        Me.MetroTileItem10.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61527)
        Me.MetroTileItem10.SymbolColor = System.Drawing.Color.Empty
        Me.MetroTileItem10.SymbolSize = 40.0!
        Me.MetroTileItem10.Text = "Anular comprobante"
        Me.MetroTileItem10.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Default
        Me.MetroTileItem10.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'MetroTileItem11
        '
        Me.MetroTileItem11.Name = "MetroTileItem11"
        Me.MetroTileItem11.SymbolColor = System.Drawing.Color.Empty
        Me.MetroTileItem11.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Default
        Me.MetroTileItem11.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'SideNavPanel3
        '
        Me.SideNavPanel3.Controls.Add(Me.MetroTilePanel1)
        Me.SideNavPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SideNavPanel3.Location = New System.Drawing.Point(139, 35)
        Me.SideNavPanel3.Margin = New System.Windows.Forms.Padding(2)
        Me.SideNavPanel3.Name = "SideNavPanel3"
        Me.SideNavPanel3.Size = New System.Drawing.Size(1270, 610)
        Me.SideNavPanel3.TabIndex = 10
        Me.SideNavPanel3.Visible = False
        '
        'MetroTilePanel1
        '
        Me.MetroTilePanel1.BackgroundStyle.Class = "MetroTilePanel"
        Me.MetroTilePanel1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroTilePanel1.ContainerControlProcessDialogKey = True
        Me.MetroTilePanel1.DragDropSupport = True
        Me.MetroTilePanel1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer1})
        Me.MetroTilePanel1.Location = New System.Drawing.Point(19, 20)
        Me.MetroTilePanel1.Margin = New System.Windows.Forms.Padding(2)
        Me.MetroTilePanel1.Name = "MetroTilePanel1"
        Me.MetroTilePanel1.ReserveLeftSpace = False
        Me.MetroTilePanel1.Size = New System.Drawing.Size(914, 371)
        Me.MetroTilePanel1.TabIndex = 0
        Me.MetroTilePanel1.Text = "MetroTilePanel1"
        '
        'ItemContainer1
        '
        Me.ItemContainer1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer1.MultiLine = True
        Me.ItemContainer1.Name = "ItemContainer1"
        Me.ItemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.MetroTileItem1, Me.MetroReportedetalla, Me.MetroTileItem3, Me.MetroReporteConceptos, Me.MetroTileItem17})
        Me.ItemContainer1.TitleMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer1.TitleStyle.Class = "MetroTileGroupTitle"
        Me.ItemContainer1.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer1.TitleText = "Consultas"
        '
        'MetroTileItem1
        '
        Me.MetroTileItem1.Name = "MetroTileItem1"
        Me.MetroTileItem1.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61891)
        Me.MetroTileItem1.SymbolColor = System.Drawing.Color.Empty
        Me.MetroTileItem1.SymbolSize = 40.0!
        Me.MetroTileItem1.Text = "Comprobantes por rango de fechas"
        Me.MetroTileItem1.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Default
        Me.MetroTileItem1.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'MetroReportedetalla
        '
        Me.MetroReportedetalla.Name = "MetroReportedetalla"
        Me.MetroReportedetalla.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61891)
        Me.MetroReportedetalla.SymbolColor = System.Drawing.Color.Empty
        Me.MetroReportedetalla.SymbolSize = 40.0!
        Me.MetroReportedetalla.Text = "Comprobantes detallado"
        Me.MetroReportedetalla.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Default
        Me.MetroReportedetalla.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'MetroTileItem3
        '
        Me.MetroTileItem3.Name = "MetroTileItem3"
        Me.MetroTileItem3.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61952)
        Me.MetroTileItem3.SymbolColor = System.Drawing.Color.Empty
        Me.MetroTileItem3.SymbolSize = 40.0!
        Me.MetroTileItem3.Text = "Reporte general de ingresos y egresos"
        Me.MetroTileItem3.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Default
        Me.MetroTileItem3.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroTileItem3.Visible = False
        '
        'MetroReporteConceptos
        '
        Me.MetroReporteConceptos.Name = "MetroReporteConceptos"
        Me.MetroReporteConceptos.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61498)
        Me.MetroReporteConceptos.SymbolColor = System.Drawing.Color.Empty
        Me.MetroReporteConceptos.SymbolSize = 40.0!
        Me.MetroReporteConceptos.Text = "Reporte por Conceptos"
        Me.MetroReporteConceptos.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Default
        Me.MetroReporteConceptos.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'MetroTileItem17
        '
        Me.MetroTileItem17.Name = "MetroTileItem17"
        Me.MetroTileItem17.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61447)
        Me.MetroTileItem17.SymbolColor = System.Drawing.Color.Empty
        Me.MetroTileItem17.SymbolSize = 40.0!
        Me.MetroTileItem17.Text = "Apoderados registrados"
        Me.MetroTileItem17.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Default
        Me.MetroTileItem17.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroTileItem17.Visible = False
        '
        'SideNavPanel4
        '
        Me.SideNavPanel4.Controls.Add(Me.PictureBox4)
        Me.SideNavPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SideNavPanel4.Location = New System.Drawing.Point(139, 35)
        Me.SideNavPanel4.Margin = New System.Windows.Forms.Padding(2)
        Me.SideNavPanel4.Name = "SideNavPanel4"
        Me.SideNavPanel4.Size = New System.Drawing.Size(1270, 610)
        Me.SideNavPanel4.TabIndex = 14
        Me.SideNavPanel4.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.logo_soluciones
        Me.PictureBox4.Location = New System.Drawing.Point(428, 223)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(215, 176)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 1
        Me.PictureBox4.TabStop = False
        '
        'SideNavPanel5
        '
        Me.SideNavPanel5.Controls.Add(Me.MetroTilePanel4)
        Me.SideNavPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SideNavPanel5.Location = New System.Drawing.Point(139, 35)
        Me.SideNavPanel5.Margin = New System.Windows.Forms.Padding(2)
        Me.SideNavPanel5.Name = "SideNavPanel5"
        Me.SideNavPanel5.Size = New System.Drawing.Size(1270, 610)
        Me.SideNavPanel5.TabIndex = 20
        Me.SideNavPanel5.Visible = False
        '
        'MetroTilePanel4
        '
        Me.MetroTilePanel4.BackgroundStyle.Class = "MetroTilePanel"
        Me.MetroTilePanel4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroTilePanel4.ContainerControlProcessDialogKey = True
        Me.MetroTilePanel4.DragDropSupport = True
        Me.MetroTilePanel4.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer4})
        Me.MetroTilePanel4.Location = New System.Drawing.Point(19, 20)
        Me.MetroTilePanel4.Name = "MetroTilePanel4"
        Me.MetroTilePanel4.ReserveLeftSpace = False
        Me.MetroTilePanel4.Size = New System.Drawing.Size(806, 400)
        Me.MetroTilePanel4.TabIndex = 0
        Me.MetroTilePanel4.Text = "MetroTilePanel4"
        '
        'ItemContainer4
        '
        Me.ItemContainer4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer4.MultiLine = True
        Me.ItemContainer4.Name = "ItemContainer4"
        Me.ItemContainer4.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Metrocambiopassword, Me.MetroImpresion, Me.MetroTileItem14, Me.MetroTileItem15})
        Me.ItemContainer4.TitleMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer4.TitleStyle.Class = "MetroTileGroupTitle"
        Me.ItemContainer4.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer4.TitleText = "Configuración"
        '
        'Metrocambiopassword
        '
        Me.Metrocambiopassword.Name = "Metrocambiopassword"
        Me.Metrocambiopassword.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61572)
        Me.Metrocambiopassword.SymbolColor = System.Drawing.Color.Empty
        Me.Metrocambiopassword.SymbolSize = 40.0!
        Me.Metrocambiopassword.Text = "Cambio de password"
        Me.Metrocambiopassword.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Default
        Me.Metrocambiopassword.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'MetroImpresion
        '
        Me.MetroImpresion.Name = "MetroImpresion"
        Me.MetroImpresion.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61487)
        Me.MetroImpresion.SymbolColor = System.Drawing.Color.Empty
        Me.MetroImpresion.SymbolSize = 40.0!
        Me.MetroImpresion.Text = "Configuración de Impresion"
        Me.MetroImpresion.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Default
        Me.MetroImpresion.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'MetroTileItem14
        '
        Me.MetroTileItem14.Name = "MetroTileItem14"
        Me.MetroTileItem14.SymbolColor = System.Drawing.Color.Empty
        Me.MetroTileItem14.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Default
        Me.MetroTileItem14.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'MetroTileItem15
        '
        Me.MetroTileItem15.Name = "MetroTileItem15"
        Me.MetroTileItem15.SymbolColor = System.Drawing.Color.Empty
        Me.MetroTileItem15.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Default
        Me.MetroTileItem15.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'SideNavPanel6
        '
        Me.SideNavPanel6.Controls.Add(Me.MetroTilePanel5)
        Me.SideNavPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SideNavPanel6.Location = New System.Drawing.Point(139, 35)
        Me.SideNavPanel6.Margin = New System.Windows.Forms.Padding(2)
        Me.SideNavPanel6.Name = "SideNavPanel6"
        Me.SideNavPanel6.Size = New System.Drawing.Size(1270, 610)
        Me.SideNavPanel6.TabIndex = 30
        Me.SideNavPanel6.Visible = False
        '
        'MetroTilePanel5
        '
        Me.MetroTilePanel5.BackgroundStyle.Class = "MetroTilePanel"
        Me.MetroTilePanel5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroTilePanel5.ContainerControlProcessDialogKey = True
        Me.MetroTilePanel5.DragDropSupport = True
        Me.MetroTilePanel5.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer5})
        Me.MetroTilePanel5.Location = New System.Drawing.Point(16, 18)
        Me.MetroTilePanel5.Margin = New System.Windows.Forms.Padding(2)
        Me.MetroTilePanel5.Name = "MetroTilePanel5"
        Me.MetroTilePanel5.ReserveLeftSpace = False
        Me.MetroTilePanel5.Size = New System.Drawing.Size(756, 325)
        Me.MetroTilePanel5.TabIndex = 0
        Me.MetroTilePanel5.Text = "MetroTilePanel5"
        '
        'ItemContainer5
        '
        Me.ItemContainer5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer5.MultiLine = True
        Me.ItemContainer5.Name = "ItemContainer5"
        Me.ItemContainer5.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.MetroTileItem2, Me.MetroTileItem12, Me.MetroTileItem13, Me.MetroTileItem16})
        Me.ItemContainer5.TitleMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer5.TitleStyle.Class = "MetroTileGroupTitle"
        Me.ItemContainer5.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer5.TitleText = "Egresos"
        '
        'MetroTileItem2
        '
        Me.MetroTileItem2.Name = "MetroTileItem2"
        Me.MetroTileItem2.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61766)
        Me.MetroTileItem2.SymbolColor = System.Drawing.Color.Empty
        Me.MetroTileItem2.SymbolSize = 40.0!
        Me.MetroTileItem2.Text = "Registro de Egresos"
        Me.MetroTileItem2.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Default
        Me.MetroTileItem2.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'MetroTileItem12
        '
        Me.MetroTileItem12.Name = "MetroTileItem12"
        Me.MetroTileItem12.SymbolColor = System.Drawing.Color.Empty
        Me.MetroTileItem12.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Default
        Me.MetroTileItem12.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'MetroTileItem13
        '
        Me.MetroTileItem13.Name = "MetroTileItem13"
        Me.MetroTileItem13.SymbolColor = System.Drawing.Color.Empty
        Me.MetroTileItem13.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Default
        Me.MetroTileItem13.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'MetroTileItem16
        '
        Me.MetroTileItem16.Name = "MetroTileItem16"
        Me.MetroTileItem16.SymbolColor = System.Drawing.Color.Empty
        Me.MetroTileItem16.TileColor = DevComponents.DotNetBar.Metro.eMetroTileColor.Default
        Me.MetroTileItem16.TileStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'SideNavItem1
        '
        Me.SideNavItem1.IsSystemMenu = True
        Me.SideNavItem1.Name = "SideNavItem1"
        Me.SideNavItem1.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61641)
        Me.SideNavItem1.Text = "Menu"
        '
        'Separator1
        '
        Me.Separator1.FixedSize = New System.Drawing.Size(3, 1)
        Me.Separator1.Name = "Separator1"
        Me.Separator1.Padding.Bottom = 2
        Me.Separator1.Padding.Left = 6
        Me.Separator1.Padding.Right = 6
        Me.Separator1.Padding.Top = 2
        Me.Separator1.SeparatorOrientation = DevComponents.DotNetBar.eDesignMarkerOrientation.Vertical
        '
        'SideNavItem2
        '
        Me.SideNavItem2.Checked = True
        Me.SideNavItem2.Name = "SideNavItem2"
        Me.SideNavItem2.Panel = Me.SideNavPanel1
        Me.SideNavItem2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ComboBoxItem1})
        Me.SideNavItem2.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61452)
        Me.SideNavItem2.Text = "Procesos"
        '
        'ComboBoxItem1
        '
        Me.ComboBoxItem1.DropDownHeight = 106
        Me.ComboBoxItem1.ItemHeight = 17
        Me.ComboBoxItem1.Name = "ComboBoxItem1"
        Me.ComboBoxItem1.Text = "ComboBoxItem1"
        '
        'SideNavItem3
        '
        Me.SideNavItem3.Name = "SideNavItem3"
        Me.SideNavItem3.Panel = Me.SideNavPanel2
        Me.SideNavItem3.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61508)
        Me.SideNavItem3.Text = "Mantenimiento"
        '
        'SideNavItem4
        '
        Me.SideNavItem4.Name = "SideNavItem4"
        Me.SideNavItem4.Panel = Me.SideNavPanel3
        Me.SideNavItem4.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61555)
        Me.SideNavItem4.Text = "Consulta"
        '
        'SideNavItem8
        '
        Me.SideNavItem8.Name = "SideNavItem8"
        Me.SideNavItem8.Panel = Me.SideNavPanel6
        Me.SideNavItem8.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61766)
        Me.SideNavItem8.Text = "Egresos"
        '
        'SideNavItem7
        '
        Me.SideNavItem7.Name = "SideNavItem7"
        Me.SideNavItem7.Panel = Me.SideNavPanel5
        Me.SideNavItem7.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61459)
        Me.SideNavItem7.Text = "Configuración"
        '
        'SideNavItem5
        '
        Me.SideNavItem5.Name = "SideNavItem5"
        Me.SideNavItem5.Panel = Me.SideNavPanel4
        Me.SideNavItem5.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61737)
        Me.SideNavItem5.Text = "Acerca de:"
        '
        'SideNavItem6
        '
        Me.SideNavItem6.Name = "SideNavItem6"
        Me.SideNavItem6.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61457)
        Me.SideNavItem6.SymbolColor = System.Drawing.Color.Red
        Me.SideNavItem6.Text = "Salir"
        '
        'Principal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.HotTrack
        Me.ClientSize = New System.Drawing.Size(1414, 763)
        Me.Controls.Add(Me.pnlStatusBar)
        Me.Controls.Add(Me.SideNav1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Principal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Principal"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlStatusBar.ResumeLayout(False)
        Me.SideNav1.ResumeLayout(False)
        Me.SideNav1.PerformLayout()
        Me.SideNavPanel2.ResumeLayout(False)
        Me.SideNavPanel1.ResumeLayout(False)
        Me.SideNavPanel3.ResumeLayout(False)
        Me.SideNavPanel4.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SideNavPanel5.ResumeLayout(False)
        Me.SideNavPanel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents Lblnombreslogueado As Label
    Friend WithEvents Lbldnilogueado As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Button1 As Button
    Friend WithEvents SideNav1 As DevComponents.DotNetBar.Controls.SideNav
    Friend WithEvents SideNavPanel5 As DevComponents.DotNetBar.Controls.SideNavPanel
    Friend WithEvents MetroTilePanel4 As DevComponents.DotNetBar.Metro.MetroTilePanel
    Friend WithEvents ItemContainer4 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents Metrocambiopassword As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents MetroImpresion As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents MetroTileItem14 As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents MetroTileItem15 As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents SideNavPanel4 As DevComponents.DotNetBar.Controls.SideNavPanel
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents SideNavPanel1 As DevComponents.DotNetBar.Controls.SideNavPanel
    Friend WithEvents MetroTilePanel3 As DevComponents.DotNetBar.Metro.MetroTilePanel
    Friend WithEvents ItemContainer3 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents MetroTileItem8 As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents MetroTileItem9 As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents MetroTileItem10 As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents MetroTileItem11 As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents SideNavPanel6 As DevComponents.DotNetBar.Controls.SideNavPanel
    Friend WithEvents MetroTilePanel5 As DevComponents.DotNetBar.Metro.MetroTilePanel
    Friend WithEvents ItemContainer5 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents MetroTileItem2 As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents MetroTileItem12 As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents MetroTileItem13 As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents MetroTileItem16 As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents SideNavPanel3 As DevComponents.DotNetBar.Controls.SideNavPanel
    Friend WithEvents MetroTilePanel1 As DevComponents.DotNetBar.Metro.MetroTilePanel
    Friend WithEvents ItemContainer1 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents MetroTileItem1 As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents MetroReportedetalla As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents MetroTileItem3 As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents MetroReporteConceptos As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents MetroTileItem17 As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents SideNavPanel2 As DevComponents.DotNetBar.Controls.SideNavPanel
    Friend WithEvents MetroTilePanel2 As DevComponents.DotNetBar.Metro.MetroTilePanel
    Friend WithEvents ItemContainer2 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents MetroTileItem6 As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents MetroTileItem5 As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents MetroTileItem7 As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents MetroTileItem4 As DevComponents.DotNetBar.Metro.MetroTileItem
    Friend WithEvents SideNavItem1 As DevComponents.DotNetBar.Controls.SideNavItem
    Friend WithEvents Separator1 As DevComponents.DotNetBar.Separator
    Friend WithEvents SideNavItem2 As DevComponents.DotNetBar.Controls.SideNavItem
    Friend WithEvents ComboBoxItem1 As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents SideNavItem3 As DevComponents.DotNetBar.Controls.SideNavItem
    Friend WithEvents SideNavItem4 As DevComponents.DotNetBar.Controls.SideNavItem
    Friend WithEvents SideNavItem8 As DevComponents.DotNetBar.Controls.SideNavItem
    Friend WithEvents SideNavItem7 As DevComponents.DotNetBar.Controls.SideNavItem
    Friend WithEvents SideNavItem5 As DevComponents.DotNetBar.Controls.SideNavItem
    Friend WithEvents SideNavItem6 As DevComponents.DotNetBar.Controls.SideNavItem
    Friend WithEvents pnlStatusBar As Panel
    Friend WithEvents lblConexion As Label
    Friend WithEvents tmrConexion As Timer
End Class
