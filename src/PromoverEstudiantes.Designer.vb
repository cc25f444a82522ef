<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PromoverEstudiantes
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PromoverEstudiantes))
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.CheckBoxX1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.BtnCancelar = New DevComponents.DotNetBar.ButtonX()
        Me.BtnPromover = New DevComponents.DotNetBar.ButtonX()
        Me.BtnBuscar = New DevComponents.DotNetBar.ButtonX()
        Me.DgEstudiantes = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.CbAnioPromov = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.CbSeccPromov = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem19 = New DevComponents.Editors.ComboItem()
        Me.ComboItem20 = New DevComponents.Editors.ComboItem()
        Me.ComboItem21 = New DevComponents.Editors.ComboItem()
        Me.ComboItem22 = New DevComponents.Editors.ComboItem()
        Me.ComboItem23 = New DevComponents.Editors.ComboItem()
        Me.ComboItem24 = New DevComponents.Editors.ComboItem()
        Me.ComboItem25 = New DevComponents.Editors.ComboItem()
        Me.ComboItem26 = New DevComponents.Editors.ComboItem()
        Me.ComboItem10 = New DevComponents.Editors.ComboItem()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.CbGradoPromov = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.CbAnio = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.CbItem0 = New DevComponents.Editors.ComboItem()
        Me.CbItem1 = New DevComponents.Editors.ComboItem()
        Me.CbItem2 = New DevComponents.Editors.ComboItem()
        Me.CbItem3 = New DevComponents.Editors.ComboItem()
        Me.CbItem4 = New DevComponents.Editors.ComboItem()
        Me.CbSeccion = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.ComboItem3 = New DevComponents.Editors.ComboItem()
        Me.ComboItem4 = New DevComponents.Editors.ComboItem()
        Me.ComboItem5 = New DevComponents.Editors.ComboItem()
        Me.ComboItem6 = New DevComponents.Editors.ComboItem()
        Me.ComboItem7 = New DevComponents.Editors.ComboItem()
        Me.ComboItem8 = New DevComponents.Editors.ComboItem()
        Me.ComboItem9 = New DevComponents.Editors.ComboItem()
        Me.CbGrado = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Cb1grado = New DevComponents.Editors.ComboItem()
        Me.Cb2grado = New DevComponents.Editors.ComboItem()
        Me.Cb3grado = New DevComponents.Editors.ComboItem()
        Me.Cb4grado = New DevComponents.Editors.ComboItem()
        Me.Cb5grado = New DevComponents.Editors.ComboItem()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.DgEstudiantes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel3.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.CheckBoxX1)
        Me.GroupPanel1.Controls.Add(Me.BtnCancelar)
        Me.GroupPanel1.Controls.Add(Me.BtnPromover)
        Me.GroupPanel1.Controls.Add(Me.BtnBuscar)
        Me.GroupPanel1.Controls.Add(Me.DgEstudiantes)
        Me.GroupPanel1.Controls.Add(Me.GroupPanel3)
        Me.GroupPanel1.Controls.Add(Me.GroupPanel2)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Location = New System.Drawing.Point(12, 8)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(1089, 541)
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
        Me.GroupPanel1.TabIndex = 0
        Me.GroupPanel1.Text = "PROMOVER ESTUDIANTES:"
        '
        'CheckBoxX1
        '
        Me.CheckBoxX1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CheckBoxX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBoxX1.CheckBoxPosition = DevComponents.DotNetBar.eCheckBoxPosition.Right
        Me.CheckBoxX1.Location = New System.Drawing.Point(895, 81)
        Me.CheckBoxX1.Name = "CheckBoxX1"
        Me.CheckBoxX1.Size = New System.Drawing.Size(148, 31)
        Me.CheckBoxX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheckBoxX1.TabIndex = 8
        Me.CheckBoxX1.Text = "Seleccionar todos<b></b>"
        '
        'BtnCancelar
        '
        Me.BtnCancelar.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnCancelar.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnCancelar.Location = New System.Drawing.Point(927, 472)
        Me.BtnCancelar.Name = "BtnCancelar"
        Me.BtnCancelar.Size = New System.Drawing.Size(121, 35)
        Me.BtnCancelar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnCancelar.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61457)
        Me.BtnCancelar.TabIndex = 10
        Me.BtnCancelar.Text = "Cancelar"
        '
        'BtnPromover
        '
        Me.BtnPromover.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnPromover.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnPromover.Location = New System.Drawing.Point(775, 472)
        Me.BtnPromover.Name = "BtnPromover"
        Me.BtnPromover.Size = New System.Drawing.Size(135, 35)
        Me.BtnPromover.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnPromover.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61510)
        Me.BtnPromover.TabIndex = 9
        Me.BtnPromover.Text = "Promover"
        '
        'BtnBuscar
        '
        Me.BtnBuscar.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnBuscar.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnBuscar.Location = New System.Drawing.Point(942, 20)
        Me.BtnBuscar.Name = "BtnBuscar"
        Me.BtnBuscar.Size = New System.Drawing.Size(106, 47)
        Me.BtnBuscar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnBuscar.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61442)
        Me.BtnBuscar.TabIndex = 7
        Me.BtnBuscar.Text = "Buscar"
        '
        'DgEstudiantes
        '
        Me.DgEstudiantes.AllowUserToAddRows = False
        Me.DgEstudiantes.AllowUserToDeleteRows = False
        Me.DgEstudiantes.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.DgEstudiantes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgEstudiantes.DefaultCellStyle = DataGridViewCellStyle1
        Me.DgEstudiantes.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DgEstudiantes.Location = New System.Drawing.Point(17, 116)
        Me.DgEstudiantes.Name = "DgEstudiantes"
        Me.DgEstudiantes.RowHeadersVisible = False
        Me.DgEstudiantes.RowHeadersWidth = 51
        Me.DgEstudiantes.RowTemplate.Height = 24
        Me.DgEstudiantes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgEstudiantes.Size = New System.Drawing.Size(1045, 339)
        Me.DgEstudiantes.TabIndex = 1
        '
        'GroupPanel3
        '
        Me.GroupPanel3.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.CbAnioPromov)
        Me.GroupPanel3.Controls.Add(Me.CbSeccPromov)
        Me.GroupPanel3.Controls.Add(Me.LabelX6)
        Me.GroupPanel3.Controls.Add(Me.CbGradoPromov)
        Me.GroupPanel3.Controls.Add(Me.LabelX5)
        Me.GroupPanel3.Controls.Add(Me.LabelX4)
        Me.GroupPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel3.Location = New System.Drawing.Point(470, 7)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(440, 65)
        '
        '
        '
        Me.GroupPanel3.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel3.Style.BackColorGradientAngle = 90
        Me.GroupPanel3.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel3.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderBottomWidth = 1
        Me.GroupPanel3.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel3.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderLeftWidth = 1
        Me.GroupPanel3.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderRightWidth = 1
        Me.GroupPanel3.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderTopWidth = 1
        Me.GroupPanel3.Style.CornerDiameter = 4
        Me.GroupPanel3.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel3.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel3.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel3.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel3.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.TabIndex = 0
        Me.GroupPanel3.Text = "A:"
        Me.GroupPanel3.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Top
        '
        'CbAnioPromov
        '
        Me.CbAnioPromov.DisplayMember = "Text"
        Me.CbAnioPromov.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CbAnioPromov.FormattingEnabled = True
        Me.CbAnioPromov.ItemHeight = 16
        Me.CbAnioPromov.Location = New System.Drawing.Point(354, 7)
        Me.CbAnioPromov.Name = "CbAnioPromov"
        Me.CbAnioPromov.Size = New System.Drawing.Size(67, 22)
        Me.CbAnioPromov.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CbAnioPromov.TabIndex = 6
        '
        'CbSeccPromov
        '
        Me.CbSeccPromov.DisplayMember = "Text"
        Me.CbSeccPromov.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CbSeccPromov.FormattingEnabled = True
        Me.CbSeccPromov.ItemHeight = 16
        Me.CbSeccPromov.Items.AddRange(New Object() {Me.ComboItem19, Me.ComboItem20, Me.ComboItem21, Me.ComboItem22, Me.ComboItem23, Me.ComboItem24, Me.ComboItem25, Me.ComboItem26, Me.ComboItem10})
        Me.CbSeccPromov.Location = New System.Drawing.Point(249, 7)
        Me.CbSeccPromov.Name = "CbSeccPromov"
        Me.CbSeccPromov.Size = New System.Drawing.Size(49, 22)
        Me.CbSeccPromov.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CbSeccPromov.TabIndex = 5
        '
        'ComboItem19
        '
        Me.ComboItem19.Text = "A"
        '
        'ComboItem20
        '
        Me.ComboItem20.Text = "B"
        '
        'ComboItem21
        '
        Me.ComboItem21.Text = "C"
        '
        'ComboItem22
        '
        Me.ComboItem22.Text = "D"
        '
        'ComboItem23
        '
        Me.ComboItem23.Text = "E"
        '
        'ComboItem24
        '
        Me.ComboItem24.Text = "F"
        '
        'ComboItem25
        '
        Me.ComboItem25.Text = "G"
        '
        'ComboItem26
        '
        Me.ComboItem26.Text = "H"
        '
        'ComboItem10
        '
        Me.ComboItem10.Text = "-"
        '
        'LabelX6
        '
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Location = New System.Drawing.Point(316, 6)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(46, 23)
        Me.LabelX6.TabIndex = 0
        Me.LabelX6.Text = "AÑO"
        '
        'CbGradoPromov
        '
        Me.CbGradoPromov.DisplayMember = "Text"
        Me.CbGradoPromov.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CbGradoPromov.FormattingEnabled = True
        Me.CbGradoPromov.ItemHeight = 16
        Me.CbGradoPromov.Location = New System.Drawing.Point(59, 7)
        Me.CbGradoPromov.Name = "CbGradoPromov"
        Me.CbGradoPromov.Size = New System.Drawing.Size(109, 22)
        Me.CbGradoPromov.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CbGradoPromov.TabIndex = 4
        '
        'LabelX5
        '
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(178, 6)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(75, 23)
        Me.LabelX5.TabIndex = 0
        Me.LabelX5.Text = "SECCIÓN"
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(3, 6)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(75, 23)
        Me.LabelX4.TabIndex = 0
        Me.LabelX4.Text = "GRADO:"
        '
        'GroupPanel2
        '
        Me.GroupPanel2.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.CbAnio)
        Me.GroupPanel2.Controls.Add(Me.CbSeccion)
        Me.GroupPanel2.Controls.Add(Me.CbGrado)
        Me.GroupPanel2.Controls.Add(Me.LabelX3)
        Me.GroupPanel2.Controls.Add(Me.LabelX2)
        Me.GroupPanel2.Controls.Add(Me.LabelX1)
        Me.GroupPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel2.Location = New System.Drawing.Point(17, 7)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(442, 65)
        '
        '
        '
        Me.GroupPanel2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel2.Style.BackColorGradientAngle = 90
        Me.GroupPanel2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderBottomWidth = 1
        Me.GroupPanel2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderLeftWidth = 1
        Me.GroupPanel2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderRightWidth = 1
        Me.GroupPanel2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderTopWidth = 1
        Me.GroupPanel2.Style.CornerDiameter = 4
        Me.GroupPanel2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.TabIndex = 0
        Me.GroupPanel2.Text = "De:"
        Me.GroupPanel2.TitleImagePosition = DevComponents.DotNetBar.eTitleImagePosition.Top
        '
        'CbAnio
        '
        Me.CbAnio.DisplayMember = "Text"
        Me.CbAnio.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CbAnio.FormattingEnabled = True
        Me.CbAnio.ItemHeight = 16
        Me.CbAnio.Items.AddRange(New Object() {Me.CbItem0, Me.CbItem1, Me.CbItem2, Me.CbItem3, Me.CbItem4})
        Me.CbAnio.Location = New System.Drawing.Point(362, 7)
        Me.CbAnio.Name = "CbAnio"
        Me.CbAnio.Size = New System.Drawing.Size(67, 22)
        Me.CbAnio.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CbAnio.TabIndex = 3
        '
        'CbItem0
        '
        Me.CbItem0.Text = "2022"
        '
        'CbItem1
        '
        Me.CbItem1.Text = "2023"
        '
        'CbItem2
        '
        Me.CbItem2.Text = "2024"
        '
        'CbItem3
        '
        Me.CbItem3.Text = "2025"
        '
        'CbItem4
        '
        Me.CbItem4.Text = "2026"
        '
        'CbSeccion
        '
        Me.CbSeccion.DisplayMember = "Text"
        Me.CbSeccion.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CbSeccion.FormattingEnabled = True
        Me.CbSeccion.ItemHeight = 16
        Me.CbSeccion.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2, Me.ComboItem3, Me.ComboItem4, Me.ComboItem5, Me.ComboItem6, Me.ComboItem7, Me.ComboItem8, Me.ComboItem9})
        Me.CbSeccion.Location = New System.Drawing.Point(261, 8)
        Me.CbSeccion.Name = "CbSeccion"
        Me.CbSeccion.Size = New System.Drawing.Size(49, 22)
        Me.CbSeccion.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CbSeccion.TabIndex = 2
        Me.CbSeccion.Text = "A"
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "A"
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "B"
        '
        'ComboItem3
        '
        Me.ComboItem3.Text = "C"
        '
        'ComboItem4
        '
        Me.ComboItem4.Text = "D"
        '
        'ComboItem5
        '
        Me.ComboItem5.Text = "E"
        '
        'ComboItem6
        '
        Me.ComboItem6.Text = "F"
        '
        'ComboItem7
        '
        Me.ComboItem7.Text = "G"
        '
        'ComboItem8
        '
        Me.ComboItem8.Text = "H"
        '
        'ComboItem9
        '
        Me.ComboItem9.Text = "-"
        '
        'CbGrado
        '
        Me.CbGrado.DisplayMember = "Text"
        Me.CbGrado.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CbGrado.FormattingEnabled = True
        Me.CbGrado.ItemHeight = 16
        Me.CbGrado.Items.AddRange(New Object() {Me.Cb1grado, Me.Cb2grado, Me.Cb3grado, Me.Cb4grado, Me.Cb5grado})
        Me.CbGrado.Location = New System.Drawing.Point(67, 8)
        Me.CbGrado.Name = "CbGrado"
        Me.CbGrado.Size = New System.Drawing.Size(109, 22)
        Me.CbGrado.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CbGrado.TabIndex = 1
        '
        'Cb1grado
        '
        Me.Cb1grado.Text = "PRIMERO"
        '
        'Cb2grado
        '
        Me.Cb2grado.Text = "SEGUNDO"
        '
        'Cb3grado
        '
        Me.Cb3grado.Text = "TERCERO"
        '
        'Cb4grado
        '
        Me.Cb4grado.Text = "CUARTO"
        '
        'Cb5grado
        '
        Me.Cb5grado.Text = "QUINTO"
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(323, 7)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(59, 23)
        Me.LabelX3.TabIndex = 0
        Me.LabelX3.Text = "AÑO"
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(191, 7)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(75, 23)
        Me.LabelX2.TabIndex = 0
        Me.LabelX2.Text = "SECCIÓN"
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(9, 7)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(75, 23)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "GRADO:"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(1134, 195)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(80, 47)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PromoverEstudiantes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ClientSize = New System.Drawing.Size(1112, 562)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PromoverEstudiantes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Promover a Estudiantes"
        Me.GroupPanel1.ResumeLayout(False)
        CType(Me.DgEstudiantes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel3.ResumeLayout(False)
        Me.GroupPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel3 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents CbAnio As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents CbSeccion As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents CbGrado As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Cb1grado As DevComponents.Editors.ComboItem
    Friend WithEvents Cb2grado As DevComponents.Editors.ComboItem
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Cb3grado As DevComponents.Editors.ComboItem
    Friend WithEvents Cb4grado As DevComponents.Editors.ComboItem
    Friend WithEvents Cb5grado As DevComponents.Editors.ComboItem
    Friend WithEvents CbItem0 As DevComponents.Editors.ComboItem
    Friend WithEvents CbItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents CbItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents CbItem3 As DevComponents.Editors.ComboItem
    Friend WithEvents CbItem4 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem4 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem5 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem6 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem7 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem8 As DevComponents.Editors.ComboItem
    Friend WithEvents BtnPromover As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnBuscar As DevComponents.DotNetBar.ButtonX
    Friend WithEvents DgEstudiantes As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents BtnCancelar As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CbAnioPromov As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents CbSeccPromov As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem19 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem20 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem21 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem22 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem23 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem24 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem25 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem26 As DevComponents.Editors.ComboItem
    Friend WithEvents CbGradoPromov As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem9 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem10 As DevComponents.Editors.ComboItem
    Friend WithEvents CheckBoxX1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Button1 As Button
End Class
