<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmisiondeComprobante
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
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.TxtDniEstudiante = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.BtnBuscarEstudiante = New DevComponents.DotNetBar.ButtonX()
        Me.TxtNombreestudiante = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.TxtGrado = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.TxtDniApodeX = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtNombreApoderaX = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.TxtObservacion = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.BtnAgregarConcepto = New DevComponents.DotNetBar.ButtonX()
        Me.DgvConceptos = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.TxtTotal = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.BtnEmitir = New DevComponents.DotNetBar.ButtonX()
        Me.BtnSalir = New DevComponents.DotNetBar.ButtonX()
        Me.ColCodigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDetalle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPrecio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColImporte = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.DgvConceptos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Controls.Add(Me.LabelX1)
        Me.GroupPanel1.Controls.Add(Me.TxtDniEstudiante)
        Me.GroupPanel1.Controls.Add(Me.BtnBuscarEstudiante)
        Me.GroupPanel1.Controls.Add(Me.TxtNombreestudiante)
        Me.GroupPanel1.Controls.Add(Me.LabelX2)
        Me.GroupPanel1.Controls.Add(Me.TxtGrado)
        Me.GroupPanel1.Controls.Add(Me.LabelX3)
        Me.GroupPanel1.Controls.Add(Me.TxtDniApodeX)
        Me.GroupPanel1.Controls.Add(Me.TxtNombreApoderaX)
        Me.GroupPanel1.Location = New System.Drawing.Point(10, 10)
        Me.GroupPanel1.Size = New System.Drawing.Size(760, 150)
        Me.GroupPanel1.Text = "Estudiante y apoderado"
        Me.GroupPanel1.Name = "GroupPanel1"
        '
        'LabelX1
        '
        Me.LabelX1.Location = New System.Drawing.Point(10, 10)
        Me.LabelX1.Size = New System.Drawing.Size(120, 22)
        Me.LabelX1.Text = "DNI Estudiante:"
        Me.LabelX1.Name = "LabelX1"
        '
        'TxtDniEstudiante
        '
        Me.TxtDniEstudiante.Location = New System.Drawing.Point(135, 10)
        Me.TxtDniEstudiante.MaxLength = 15
        Me.TxtDniEstudiante.Size = New System.Drawing.Size(120, 22)
        Me.TxtDniEstudiante.TabIndex = 0
        Me.TxtDniEstudiante.Name = "TxtDniEstudiante"
        '
        'BtnBuscarEstudiante
        '
        Me.BtnBuscarEstudiante.Location = New System.Drawing.Point(260, 8)
        Me.BtnBuscarEstudiante.Size = New System.Drawing.Size(90, 26)
        Me.BtnBuscarEstudiante.TabIndex = 1
        Me.BtnBuscarEstudiante.Text = "Buscar"
        Me.BtnBuscarEstudiante.Name = "BtnBuscarEstudiante"
        '
        'TxtNombreestudiante
        '
        Me.TxtNombreestudiante.Location = New System.Drawing.Point(355, 10)
        Me.TxtNombreestudiante.ReadOnly = True
        Me.TxtNombreestudiante.Size = New System.Drawing.Size(390, 22)
        Me.TxtNombreestudiante.Name = "TxtNombreestudiante"
        '
        'LabelX2
        '
        Me.LabelX2.Location = New System.Drawing.Point(10, 45)
        Me.LabelX2.Size = New System.Drawing.Size(120, 22)
        Me.LabelX2.Text = "Grado:"
        Me.LabelX2.Name = "LabelX2"
        '
        'TxtGrado
        '
        Me.TxtGrado.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGrado.Location = New System.Drawing.Point(135, 45)
        Me.TxtGrado.Size = New System.Drawing.Size(215, 22)
        Me.TxtGrado.TabIndex = 2
        Me.TxtGrado.Name = "TxtGrado"
        '
        'LabelX3
        '
        Me.LabelX3.Location = New System.Drawing.Point(10, 80)
        Me.LabelX3.Size = New System.Drawing.Size(120, 22)
        Me.LabelX3.Text = "DNI Apoderado:"
        Me.LabelX3.Name = "LabelX3"
        '
        'TxtDniApodeX
        '
        Me.TxtDniApodeX.Location = New System.Drawing.Point(135, 80)
        Me.TxtDniApodeX.MaxLength = 15
        Me.TxtDniApodeX.Size = New System.Drawing.Size(120, 22)
        Me.TxtDniApodeX.TabIndex = 3
        Me.TxtDniApodeX.Name = "TxtDniApodeX"
        '
        'TxtNombreApoderaX
        '
        Me.TxtNombreApoderaX.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNombreApoderaX.Location = New System.Drawing.Point(355, 80)
        Me.TxtNombreApoderaX.Size = New System.Drawing.Size(390, 22)
        Me.TxtNombreApoderaX.TabIndex = 4
        Me.TxtNombreApoderaX.Name = "TxtNombreApoderaX"
        '
        'LabelX4
        '
        Me.LabelX4.Location = New System.Drawing.Point(10, 170)
        Me.LabelX4.Size = New System.Drawing.Size(120, 22)
        Me.LabelX4.Text = "Observación:"
        Me.LabelX4.Name = "LabelX4"
        '
        'TxtObservacion
        '
        Me.TxtObservacion.Location = New System.Drawing.Point(135, 170)
        Me.TxtObservacion.MaxLength = 100
        Me.TxtObservacion.Size = New System.Drawing.Size(635, 22)
        Me.TxtObservacion.TabIndex = 5
        Me.TxtObservacion.Name = "TxtObservacion"
        '
        'BtnAgregarConcepto
        '
        Me.BtnAgregarConcepto.Location = New System.Drawing.Point(10, 205)
        Me.BtnAgregarConcepto.Size = New System.Drawing.Size(160, 28)
        Me.BtnAgregarConcepto.TabIndex = 6
        Me.BtnAgregarConcepto.Text = "Agregar concepto"
        Me.BtnAgregarConcepto.Name = "BtnAgregarConcepto"
        '
        'DgvConceptos
        '
        Me.DgvConceptos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColCodigo, Me.ColDetalle, Me.ColCantidad, Me.ColPrecio, Me.ColImporte})
        Me.DgvConceptos.AllowUserToResizeRows = False
        Me.DgvConceptos.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.DgvConceptos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvConceptos.Location = New System.Drawing.Point(10, 240)
        Me.DgvConceptos.RowHeadersVisible = False
        Me.DgvConceptos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvConceptos.Size = New System.Drawing.Size(760, 220)
        Me.DgvConceptos.TabIndex = 7
        Me.DgvConceptos.Name = "DgvConceptos"
        '
        'LabelX5
        '
        Me.LabelX5.Location = New System.Drawing.Point(520, 470)
        Me.LabelX5.Size = New System.Drawing.Size(90, 22)
        Me.LabelX5.Text = "TOTAL S/:"
        Me.LabelX5.Name = "LabelX5"
        '
        'TxtTotal
        '
        Me.TxtTotal.Location = New System.Drawing.Point(615, 470)
        Me.TxtTotal.ReadOnly = True
        Me.TxtTotal.Size = New System.Drawing.Size(155, 22)
        Me.TxtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtTotal.Name = "TxtTotal"
        '
        'BtnEmitir
        '
        Me.BtnEmitir.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnEmitir.Location = New System.Drawing.Point(520, 505)
        Me.BtnEmitir.Size = New System.Drawing.Size(120, 32)
        Me.BtnEmitir.TabIndex = 8
        Me.BtnEmitir.Text = "Emitir"
        Me.BtnEmitir.Name = "BtnEmitir"
        '
        'BtnSalir
        '
        Me.BtnSalir.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnSalir.Location = New System.Drawing.Point(650, 505)
        Me.BtnSalir.Size = New System.Drawing.Size(120, 32)
        Me.BtnSalir.TabIndex = 9
        Me.BtnSalir.Text = "Salir"
        Me.BtnSalir.Name = "BtnSalir"
        '
        'ColCodigo
        '
        Me.ColCodigo.HeaderText = "COD"
        Me.ColCodigo.Name = "ColCodigo"
        Me.ColCodigo.ReadOnly = True
        Me.ColCodigo.Width = 60
        '
        'ColDetalle
        '
        Me.ColDetalle.HeaderText = "DETALLE"
        Me.ColDetalle.Name = "ColDetalle"
        Me.ColDetalle.ReadOnly = True
        Me.ColDetalle.Width = 400
        '
        'ColCantidad
        '
        Me.ColCantidad.HeaderText = "CANTIDAD"
        Me.ColCantidad.Name = "ColCantidad"
        Me.ColCantidad.ReadOnly = True
        Me.ColCantidad.Width = 90
        '
        'ColPrecio
        '
        Me.ColPrecio.HeaderText = "PRECIO"
        Me.ColPrecio.Name = "ColPrecio"
        Me.ColPrecio.ReadOnly = True
        Me.ColPrecio.Width = 90
        '
        'ColImporte
        '
        Me.ColImporte.HeaderText = "IMPORTE"
        Me.ColImporte.Name = "ColImporte"
        Me.ColImporte.ReadOnly = True
        Me.ColImporte.Width = 100
        '
        'EmisiondeComprobante
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 550)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.TxtObservacion)
        Me.Controls.Add(Me.BtnAgregarConcepto)
        Me.Controls.Add(Me.DgvConceptos)
        Me.Controls.Add(Me.LabelX5)
        Me.Controls.Add(Me.TxtTotal)
        Me.Controls.Add(Me.BtnEmitir)
        Me.Controls.Add(Me.BtnSalir)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EmisiondeComprobante"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Emisión de comprobantes"
        Me.GroupPanel1.ResumeLayout(False)
        CType(Me.DgvConceptos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtDniEstudiante As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents BtnBuscarEstudiante As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TxtNombreestudiante As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtGrado As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtDniApodeX As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtNombreApoderaX As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtObservacion As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents BtnAgregarConcepto As DevComponents.DotNetBar.ButtonX
    Friend WithEvents DgvConceptos As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtTotal As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents BtnEmitir As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnSalir As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ColCodigo As DataGridViewTextBoxColumn
    Friend WithEvents ColDetalle As DataGridViewTextBoxColumn
    Friend WithEvents ColCantidad As DataGridViewTextBoxColumn
    Friend WithEvents ColPrecio As DataGridViewTextBoxColumn
    Friend WithEvents ColImporte As DataGridViewTextBoxColumn
End Class
