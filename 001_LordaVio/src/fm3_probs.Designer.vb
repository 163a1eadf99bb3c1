<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm3_probs
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.dProbabilidades = New System.Windows.Forms.TextBox()
        Me.dQtdCartoes = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.bCalcular = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dQMConf = New System.Windows.Forms.NumericUpDown()
        Me.TipAjuda = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.dQtdCartoes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.dQMConf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dProbabilidades
        '
        Me.dProbabilidades.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dProbabilidades.Location = New System.Drawing.Point(8, 72)
        Me.dProbabilidades.Multiline = True
        Me.dProbabilidades.Name = "dProbabilidades"
        Me.dProbabilidades.ReadOnly = True
        Me.dProbabilidades.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dProbabilidades.Size = New System.Drawing.Size(400, 344)
        Me.dProbabilidades.TabIndex = 103
        '
        'dQtdCartoes
        '
        Me.dQtdCartoes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dQtdCartoes.Location = New System.Drawing.Point(96, 40)
        Me.dQtdCartoes.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.dQtdCartoes.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dQtdCartoes.Name = "dQtdCartoes"
        Me.dQtdCartoes.Size = New System.Drawing.Size(88, 21)
        Me.dQtdCartoes.TabIndex = 102
        Me.dQtdCartoes.ThousandsSeparator = True
        Me.dQtdCartoes.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 13)
        Me.Label2.TabIndex = 104
        Me.Label2.Text = "Combinações"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(606, 32)
        Me.Panel2.TabIndex = 237
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(8, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(189, 17)
        Me.Label8.TabIndex = 101
        Me.Label8.Text = "Calcular probabilidades"
        '
        'bCalcular
        '
        Me.bCalcular.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bCalcular.Location = New System.Drawing.Point(336, 40)
        Me.bCalcular.Name = "bCalcular"
        Me.bCalcular.Size = New System.Drawing.Size(72, 21)
        Me.bCalcular.TabIndex = 238
        Me.bCalcular.Text = "Calcular"
        Me.bCalcular.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(192, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 240
        Me.Label1.Text = "Qtd./Cartão"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TipAjuda.SetToolTip(Me.Label1, "Quantidade de números por cartão.")
        '
        'dQMConf
        '
        Me.dQMConf.Location = New System.Drawing.Point(272, 40)
        Me.dQMConf.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.dQMConf.Name = "dQMConf"
        Me.dQMConf.Size = New System.Drawing.Size(56, 21)
        Me.dQMConf.TabIndex = 239
        Me.dQMConf.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'TipAjuda
        '
        Me.TipAjuda.IsBalloon = True
        '
        'fm3_probs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(416, 425)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dQMConf)
        Me.Controls.Add(Me.bCalcular)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dProbabilidades)
        Me.Controls.Add(Me.dQtdCartoes)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "fm3_probs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        CType(Me.dQtdCartoes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.dQMConf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dProbabilidades As System.Windows.Forms.TextBox
    Friend WithEvents dQtdCartoes As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents bCalcular As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dQMConf As System.Windows.Forms.NumericUpDown
    Friend WithEvents TipAjuda As System.Windows.Forms.ToolTip
End Class
