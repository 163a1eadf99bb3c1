<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm3_jr14fixos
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
        Me.bProcessar = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lTitulo = New System.Windows.Forms.Label()
        Me.TipAjuda = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dUltimos = New System.Windows.Forms.NumericUpDown()
        Me.LEspelho = New System.Windows.Forms.CheckedListBox()
        Me.bEscolher = New System.Windows.Forms.Button()
        Me.bAleatorio = New System.Windows.Forms.Button()
        Me.Lista = New System.Windows.Forms.ListBox()
        Me.LMelhores = New System.Windows.Forms.ListBox()
        Me.bSalvar = New System.Windows.Forms.Button()
        Me.btnAjuda = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        CType(Me.dUltimos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bProcessar
        '
        Me.bProcessar.BackColor = System.Drawing.SystemColors.Control
        Me.bProcessar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bProcessar.Location = New System.Drawing.Point(184, 64)
        Me.bProcessar.Name = "bProcessar"
        Me.bProcessar.Size = New System.Drawing.Size(56, 21)
        Me.bProcessar.TabIndex = 109
        Me.bProcessar.Text = "Gerar"
        Me.bProcessar.UseVisualStyleBackColor = True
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
        Me.Label8.Location = New System.Drawing.Point(328, 8)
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
        Me.lTitulo.Size = New System.Drawing.Size(232, 17)
        Me.lTitulo.TabIndex = 101
        Me.lTitulo.Text = "Método das 14 dezenas fixas"
        '
        'TipAjuda
        '
        Me.TipAjuda.IsBalloon = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(96, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 233
        Me.Label2.Text = "Últimos"
        Me.TipAjuda.SetToolTip(Me.Label2, "A partir do último concurso até o limite selecionado, escolhe os melhores números" & _
        ".")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(184, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 13)
        Me.Label3.TabIndex = 247
        Me.Label3.Text = "Combinações"
        Me.TipAjuda.SetToolTip(Me.Label3, "Exclui o último concurso, e a partir do penúltimo até o limite selecionado, escolh" & _
        "e os melhores números.")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.TabIndex = 231
        Me.Label1.Text = "Espelho"
        Me.TipAjuda.SetToolTip(Me.Label1, "Números espelho do último concurso. Selecione quantos desejar.")
        '
        'dUltimos
        '
        Me.dUltimos.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.dUltimos.Location = New System.Drawing.Point(96, 91)
        Me.dUltimos.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.dUltimos.Name = "dUltimos"
        Me.dUltimos.Size = New System.Drawing.Size(72, 21)
        Me.dUltimos.TabIndex = 232
        Me.dUltimos.ThousandsSeparator = True
        Me.dUltimos.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'LEspelho
        '
        Me.LEspelho.FormattingEnabled = True
        Me.LEspelho.Location = New System.Drawing.Point(8, 90)
        Me.LEspelho.Name = "LEspelho"
        Me.LEspelho.Size = New System.Drawing.Size(72, 164)
        Me.LEspelho.TabIndex = 242
        '
        'bEscolher
        '
        Me.bEscolher.BackColor = System.Drawing.SystemColors.Control
        Me.bEscolher.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bEscolher.Location = New System.Drawing.Point(96, 64)
        Me.bEscolher.Name = "bEscolher"
        Me.bEscolher.Size = New System.Drawing.Size(72, 21)
        Me.bEscolher.TabIndex = 244
        Me.bEscolher.Text = "Escolher"
        Me.bEscolher.UseVisualStyleBackColor = True
        '
        'bAleatorio
        '
        Me.bAleatorio.BackColor = System.Drawing.SystemColors.Control
        Me.bAleatorio.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bAleatorio.Location = New System.Drawing.Point(8, 64)
        Me.bAleatorio.Name = "bAleatorio"
        Me.bAleatorio.Size = New System.Drawing.Size(72, 21)
        Me.bAleatorio.TabIndex = 245
        Me.bAleatorio.Text = "Aleatório"
        Me.bAleatorio.UseVisualStyleBackColor = True
        '
        'Lista
        '
        Me.Lista.FormattingEnabled = True
        Me.Lista.Location = New System.Drawing.Point(184, 93)
        Me.Lista.Name = "Lista"
        Me.Lista.Size = New System.Drawing.Size(432, 160)
        Me.Lista.TabIndex = 246
        '
        'LMelhores
        '
        Me.LMelhores.FormattingEnabled = True
        Me.LMelhores.Location = New System.Drawing.Point(96, 120)
        Me.LMelhores.Name = "LMelhores"
        Me.LMelhores.Size = New System.Drawing.Size(72, 134)
        Me.LMelhores.TabIndex = 248
        '
        'bSalvar
        '
        Me.bSalvar.BackColor = System.Drawing.SystemColors.Control
        Me.bSalvar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bSalvar.Location = New System.Drawing.Point(552, 64)
        Me.bSalvar.Name = "bSalvar"
        Me.bSalvar.Size = New System.Drawing.Size(64, 21)
        Me.bSalvar.TabIndex = 249
        Me.bSalvar.Text = "Salvar"
        Me.bSalvar.UseVisualStyleBackColor = True
        '
        'btnAjuda
        '
        Me.btnAjuda.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAjuda.ForeColor = System.Drawing.Color.MediumBlue
        Me.btnAjuda.Location = New System.Drawing.Point(576, 4)
        Me.btnAjuda.Name = "btnAjuda"
        Me.btnAjuda.Size = New System.Drawing.Size(44, 24)
        Me.btnAjuda.TabIndex = 252
        Me.btnAjuda.Text = "Ajuda"
        Me.btnAjuda.UseVisualStyleBackColor = True
        '
        'fm3_jr14fixos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(626, 263)
        Me.Controls.Add(Me.bSalvar)
        Me.Controls.Add(Me.LMelhores)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Lista)
        Me.Controls.Add(Me.bAleatorio)
        Me.Controls.Add(Me.bEscolher)
        Me.Controls.Add(Me.LEspelho)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dUltimos)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.bProcessar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "fm3_jr14fixos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dUltimos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bProcessar As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lTitulo As System.Windows.Forms.Label
    Friend WithEvents TipAjuda As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dUltimos As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LEspelho As System.Windows.Forms.CheckedListBox
    Friend WithEvents bEscolher As System.Windows.Forms.Button
    Friend WithEvents bAleatorio As System.Windows.Forms.Button
    Friend WithEvents Lista As System.Windows.Forms.ListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LMelhores As System.Windows.Forms.ListBox
    Friend WithEvents bSalvar As System.Windows.Forms.Button
    Friend WithEvents btnAjuda As System.Windows.Forms.Button
End Class
