<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm3_jrselecao
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.bAtualizar = New System.Windows.Forms.Button()
        Me.Lista = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.bGerar = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lTitulo = New System.Windows.Forms.Label()
        Me.TipAjuda = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dMelhores = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dSomatorio = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dRepeticao = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dConcurso = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dGarantia = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dNumeros = New System.Windows.Forms.NumericUpDown()
        Me.btnAjuda = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        CType(Me.dMelhores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dSomatorio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dRepeticao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dConcurso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dGarantia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dNumeros, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bAtualizar
        '
        Me.bAtualizar.BackColor = System.Drawing.SystemColors.Control
        Me.bAtualizar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bAtualizar.Location = New System.Drawing.Point(488, 296)
        Me.bAtualizar.Name = "bAtualizar"
        Me.bAtualizar.Size = New System.Drawing.Size(64, 21)
        Me.bAtualizar.TabIndex = 109
        Me.bAtualizar.Text = "Gerar"
        Me.bAtualizar.UseVisualStyleBackColor = True
        '
        'Lista
        '
        Me.Lista.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.Lista.FullRowSelect = True
        Me.Lista.GridLines = True
        Me.Lista.Location = New System.Drawing.Point(8, 48)
        Me.Lista.Name = "Lista"
        Me.Lista.Size = New System.Drawing.Size(648, 224)
        Me.Lista.TabIndex = 115
        Me.Lista.UseCompatibleStateImageBehavior = False
        Me.Lista.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Tópico"
        Me.ColumnHeader1.Width = 350
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Resultado"
        Me.ColumnHeader2.Width = 270
        '
        'bGerar
        '
        Me.bGerar.BackColor = System.Drawing.SystemColors.Control
        Me.bGerar.Enabled = False
        Me.bGerar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bGerar.Location = New System.Drawing.Point(560, 296)
        Me.bGerar.Name = "bGerar"
        Me.bGerar.Size = New System.Drawing.Size(96, 21)
        Me.bGerar.TabIndex = 116
        Me.bGerar.Text = "Criar e Salvar"
        Me.bGerar.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Panel1.Controls.Add(Me.btnAjuda)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.lTitulo)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(704, 32)
        Me.Panel1.TabIndex = 229
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(368, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(241, 17)
        Me.Label8.TabIndex = 229
        Me.Label8.Text = "(jogo rápido)"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lTitulo
        '
        Me.lTitulo.AutoSize = True
        Me.lTitulo.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTitulo.ForeColor = System.Drawing.Color.White
        Me.lTitulo.Location = New System.Drawing.Point(8, 8)
        Me.lTitulo.Name = "lTitulo"
        Me.lTitulo.Size = New System.Drawing.Size(154, 17)
        Me.lTitulo.TabIndex = 101
        Me.lTitulo.Text = "Método de Seleção"
        '
        'TipAjuda
        '
        Me.TipAjuda.IsBalloon = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 280)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 231
        Me.Label1.Text = "Melhores"
        '
        'dMelhores
        '
        Me.dMelhores.Location = New System.Drawing.Point(8, 296)
        Me.dMelhores.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.dMelhores.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dMelhores.Name = "dMelhores"
        Me.dMelhores.Size = New System.Drawing.Size(72, 21)
        Me.dMelhores.TabIndex = 230
        Me.dMelhores.ThousandsSeparator = True
        Me.dMelhores.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(88, 280)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 233
        Me.Label2.Text = "Somatório"
        '
        'dSomatorio
        '
        Me.dSomatorio.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.dSomatorio.Location = New System.Drawing.Point(88, 296)
        Me.dSomatorio.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.dSomatorio.Name = "dSomatorio"
        Me.dSomatorio.Size = New System.Drawing.Size(72, 21)
        Me.dSomatorio.TabIndex = 232
        Me.dSomatorio.ThousandsSeparator = True
        Me.dSomatorio.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(168, 280)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 13)
        Me.Label3.TabIndex = 235
        Me.Label3.Text = "Repetição"
        '
        'dRepeticao
        '
        Me.dRepeticao.Location = New System.Drawing.Point(168, 296)
        Me.dRepeticao.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.dRepeticao.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.dRepeticao.Name = "dRepeticao"
        Me.dRepeticao.Size = New System.Drawing.Size(72, 21)
        Me.dRepeticao.TabIndex = 234
        Me.dRepeticao.ThousandsSeparator = True
        Me.dRepeticao.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(248, 280)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 13)
        Me.Label4.TabIndex = 236
        Me.Label4.Text = "Concurso"
        '
        'dConcurso
        '
        Me.dConcurso.Location = New System.Drawing.Point(248, 296)
        Me.dConcurso.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dConcurso.Name = "dConcurso"
        Me.dConcurso.Size = New System.Drawing.Size(72, 21)
        Me.dConcurso.TabIndex = 237
        Me.dConcurso.ThousandsSeparator = True
        Me.dConcurso.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(328, 280)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 13)
        Me.Label5.TabIndex = 238
        Me.Label5.Text = "Garantia"
        '
        'dGarantia
        '
        Me.dGarantia.Location = New System.Drawing.Point(328, 296)
        Me.dGarantia.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dGarantia.Name = "dGarantia"
        Me.dGarantia.Size = New System.Drawing.Size(72, 21)
        Me.dGarantia.TabIndex = 239
        Me.dGarantia.ThousandsSeparator = True
        Me.dGarantia.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(408, 280)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 13)
        Me.Label6.TabIndex = 240
        Me.Label6.Text = "Números"
        '
        'dNumeros
        '
        Me.dNumeros.Location = New System.Drawing.Point(408, 296)
        Me.dNumeros.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dNumeros.Name = "dNumeros"
        Me.dNumeros.Size = New System.Drawing.Size(72, 21)
        Me.dNumeros.TabIndex = 241
        Me.dNumeros.ThousandsSeparator = True
        Me.dNumeros.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnAjuda
        '
        Me.btnAjuda.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAjuda.ForeColor = System.Drawing.Color.MediumBlue
        Me.btnAjuda.Location = New System.Drawing.Point(616, 4)
        Me.btnAjuda.Name = "btnAjuda"
        Me.btnAjuda.Size = New System.Drawing.Size(44, 24)
        Me.btnAjuda.TabIndex = 253
        Me.btnAjuda.Text = "Ajuda"
        Me.btnAjuda.UseVisualStyleBackColor = True
        '
        'fm3_jrselecao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(668, 327)
        Me.Controls.Add(Me.dNumeros)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.dGarantia)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.dConcurso)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dRepeticao)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dSomatorio)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dMelhores)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.bGerar)
        Me.Controls.Add(Me.Lista)
        Me.Controls.Add(Me.bAtualizar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "fm3_jrselecao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dMelhores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dSomatorio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dRepeticao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dConcurso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dGarantia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dNumeros, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bAtualizar As System.Windows.Forms.Button
    Friend WithEvents Lista As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents bGerar As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lTitulo As System.Windows.Forms.Label
    Friend WithEvents TipAjuda As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dMelhores As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dSomatorio As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dRepeticao As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dConcurso As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dGarantia As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dNumeros As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnAjuda As System.Windows.Forms.Button
End Class
