<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm3_fechada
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fm3_fechada))
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lDesdobramento = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lCombProvaveis = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.bProcessar = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lQtdComb = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lUltComb = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lArquivo = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dQMConf = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dGarantir = New System.Windows.Forms.ComboBox()
        Me.ListaNF = New System.Windows.Forms.CheckedListBox()
        Me.lFixos = New System.Windows.Forms.Label()
        Me.ListaN = New System.Windows.Forms.CheckedListBox()
        Me.lOutros = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.bEspecial2 = New System.Windows.Forms.Button()
        Me.bEspecial1 = New System.Windows.Forms.Button()
        Me.lEscolhido = New System.Windows.Forms.Label()
        Me.TempoEscolhidos = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lTitulo = New System.Windows.Forms.Label()
        Me.TipAjuda = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnAjuda = New System.Windows.Forms.Button()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dQMConf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lDesdobramento)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.lCombProvaveis)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.bProcessar)
        Me.GroupBox3.Location = New System.Drawing.Point(208, 48)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(392, 64)
        Me.GroupBox3.TabIndex = 132
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Pré-processo"
        '
        'lDesdobramento
        '
        Me.lDesdobramento.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lDesdobramento.Location = New System.Drawing.Point(120, 40)
        Me.lDesdobramento.Name = "lDesdobramento"
        Me.lDesdobramento.Size = New System.Drawing.Size(184, 16)
        Me.lDesdobramento.TabIndex = 119
        Me.lDesdobramento.Text = "(não disponivel)"
        Me.lDesdobramento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 16)
        Me.Label1.TabIndex = 118
        Me.Label1.Text = "Desdobramento:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TipAjuda.SetToolTip(Me.Label1, "C-F-N-G" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "C=Números por combinação" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F=Números fixos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "N=Números normais" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "G=Garantia")
        '
        'lCombProvaveis
        '
        Me.lCombProvaveis.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lCombProvaveis.Location = New System.Drawing.Point(120, 24)
        Me.lCombProvaveis.Name = "lCombProvaveis"
        Me.lCombProvaveis.Size = New System.Drawing.Size(184, 16)
        Me.lCombProvaveis.TabIndex = 117
        Me.lCombProvaveis.Text = "(não disponivel)"
        Me.lCombProvaveis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 16)
        Me.Label4.TabIndex = 116
        Me.Label4.Text = "Combinações:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bProcessar
        '
        Me.bProcessar.Location = New System.Drawing.Point(312, 16)
        Me.bProcessar.Name = "bProcessar"
        Me.bProcessar.Size = New System.Drawing.Size(72, 37)
        Me.bProcessar.TabIndex = 115
        Me.bProcessar.Text = "Iniciar processo"
        Me.bProcessar.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.lQtdComb)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.lUltComb)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.lArquivo)
        Me.GroupBox1.Location = New System.Drawing.Point(208, 120)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(392, 184)
        Me.GroupBox1.TabIndex = 131
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Status atual do processo"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(368, 16)
        Me.Label3.TabIndex = 112
        Me.Label3.Text = "Quantidade de combinações e valor atual"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lQtdComb
        '
        Me.lQtdComb.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lQtdComb.Location = New System.Drawing.Point(8, 40)
        Me.lQtdComb.Name = "lQtdComb"
        Me.lQtdComb.Size = New System.Drawing.Size(360, 16)
        Me.lQtdComb.TabIndex = 114
        Me.lQtdComb.Text = "0"
        Me.lQtdComb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(368, 16)
        Me.Label5.TabIndex = 116
        Me.Label5.Text = "Última combinação processada"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lUltComb
        '
        Me.lUltComb.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lUltComb.Location = New System.Drawing.Point(8, 80)
        Me.lUltComb.Name = "lUltComb"
        Me.lUltComb.Size = New System.Drawing.Size(360, 56)
        Me.lUltComb.TabIndex = 117
        Me.lUltComb.Text = "0"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 144)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(368, 16)
        Me.Label6.TabIndex = 118
        Me.Label6.Text = "Salvando no arquivo"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lArquivo
        '
        Me.lArquivo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lArquivo.Location = New System.Drawing.Point(8, 160)
        Me.lArquivo.Name = "lArquivo"
        Me.lArquivo.Size = New System.Drawing.Size(360, 16)
        Me.lArquivo.TabIndex = 119
        Me.lArquivo.Text = "*"
        Me.lArquivo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.dQMConf)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.dGarantir)
        Me.GroupBox2.Controls.Add(Me.ListaNF)
        Me.GroupBox2.Controls.Add(Me.lFixos)
        Me.GroupBox2.Controls.Add(Me.ListaN)
        Me.GroupBox2.Controls.Add(Me.lOutros)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 48)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(192, 256)
        Me.GroupBox2.TabIndex = 133
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Configurações"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 16)
        Me.Label8.TabIndex = 127
        Me.Label8.Text = "Qtd./Cartão"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TipAjuda.SetToolTip(Me.Label8, "Quantidade de números por cartão.")
        '
        'dQMConf
        '
        Me.dQMConf.Location = New System.Drawing.Point(8, 40)
        Me.dQMConf.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.dQMConf.Name = "dQMConf"
        Me.dQMConf.Size = New System.Drawing.Size(80, 21)
        Me.dQMConf.TabIndex = 103
        Me.dQMConf.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(96, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 16)
        Me.Label2.TabIndex = 126
        Me.Label2.Text = "Garantia"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TipAjuda.SetToolTip(Me.Label2, resources.GetString("Label2.ToolTip"))
        '
        'dGarantir
        '
        Me.dGarantir.FormattingEnabled = True
        Me.dGarantir.Location = New System.Drawing.Point(96, 40)
        Me.dGarantir.Name = "dGarantir"
        Me.dGarantir.Size = New System.Drawing.Size(88, 21)
        Me.dGarantir.TabIndex = 125
        '
        'ListaNF
        '
        Me.ListaNF.FormattingEnabled = True
        Me.ListaNF.Location = New System.Drawing.Point(8, 96)
        Me.ListaNF.Name = "ListaNF"
        Me.ListaNF.Size = New System.Drawing.Size(80, 148)
        Me.ListaNF.TabIndex = 123
        '
        'lFixos
        '
        Me.lFixos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lFixos.Location = New System.Drawing.Point(8, 72)
        Me.lFixos.Name = "lFixos"
        Me.lFixos.Size = New System.Drawing.Size(80, 16)
        Me.lFixos.TabIndex = 124
        Me.lFixos.Text = "Fixos"
        Me.lFixos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TipAjuda.SetToolTip(Me.lFixos, "Números fixos para todas as combinações.")
        '
        'ListaN
        '
        Me.ListaN.FormattingEnabled = True
        Me.ListaN.Location = New System.Drawing.Point(96, 96)
        Me.ListaN.Name = "ListaN"
        Me.ListaN.Size = New System.Drawing.Size(88, 148)
        Me.ListaN.TabIndex = 114
        '
        'lOutros
        '
        Me.lOutros.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lOutros.Location = New System.Drawing.Point(96, 72)
        Me.lOutros.Name = "lOutros"
        Me.lOutros.Size = New System.Drawing.Size(88, 16)
        Me.lOutros.TabIndex = 113
        Me.lOutros.Text = "Normais"
        Me.lOutros.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.bEspecial2)
        Me.GroupBox4.Controls.Add(Me.bEspecial1)
        Me.GroupBox4.Controls.Add(Me.lEscolhido)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 312)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(592, 104)
        Me.GroupBox4.TabIndex = 136
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Números escolhidos"
        '
        'bEspecial2
        '
        Me.bEspecial2.Location = New System.Drawing.Point(432, -1)
        Me.bEspecial2.Name = "bEspecial2"
        Me.bEspecial2.Size = New System.Drawing.Size(72, 24)
        Me.bEspecial2.TabIndex = 138
        Me.bEspecial2.Text = "Especial 2"
        Me.TipAjuda.SetToolTip(Me.bEspecial2, "Adquire os números correspondentes aos concursos espelhos anteriores.")
        Me.bEspecial2.UseVisualStyleBackColor = True
        '
        'bEspecial1
        '
        Me.bEspecial1.Location = New System.Drawing.Point(512, -1)
        Me.bEspecial1.Name = "bEspecial1"
        Me.bEspecial1.Size = New System.Drawing.Size(72, 24)
        Me.bEspecial1.TabIndex = 137
        Me.bEspecial1.Text = "Especial 1"
        Me.TipAjuda.SetToolTip(Me.bEspecial1, "Adquire os números correspondentes aos concursos anteriores.")
        Me.bEspecial1.UseVisualStyleBackColor = True
        '
        'lEscolhido
        '
        Me.lEscolhido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lEscolhido.Location = New System.Drawing.Point(8, 24)
        Me.lEscolhido.Name = "lEscolhido"
        Me.lEscolhido.Size = New System.Drawing.Size(576, 72)
        Me.lEscolhido.TabIndex = 125
        Me.lEscolhido.Text = "Nenhum número escolhido"
        '
        'TempoEscolhidos
        '
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Panel1.Controls.Add(Me.btnAjuda)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.lTitulo)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(864, 32)
        Me.Panel1.TabIndex = 228
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(312, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(241, 17)
        Me.Label7.TabIndex = 102
        Me.Label7.Text = "(desdobramento completo)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lTitulo
        '
        Me.lTitulo.AutoSize = True
        Me.lTitulo.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTitulo.ForeColor = System.Drawing.Color.White
        Me.lTitulo.Location = New System.Drawing.Point(8, 8)
        Me.lTitulo.Name = "lTitulo"
        Me.lTitulo.Size = New System.Drawing.Size(169, 17)
        Me.lTitulo.TabIndex = 101
        Me.lTitulo.Text = "Combinação fechada"
        '
        'TipAjuda
        '
        Me.TipAjuda.IsBalloon = True
        '
        'btnAjuda
        '
        Me.btnAjuda.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAjuda.ForeColor = System.Drawing.Color.MediumBlue
        Me.btnAjuda.Location = New System.Drawing.Point(560, 4)
        Me.btnAjuda.Name = "btnAjuda"
        Me.btnAjuda.Size = New System.Drawing.Size(44, 24)
        Me.btnAjuda.TabIndex = 247
        Me.btnAjuda.Text = "Ajuda"
        Me.btnAjuda.UseVisualStyleBackColor = True
        '
        'fm3_fechada
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(611, 425)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "fm3_fechada"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.dQMConf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lCombProvaveis As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents bProcessar As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lQtdComb As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lUltComb As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lArquivo As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ListaN As System.Windows.Forms.CheckedListBox
    Friend WithEvents lOutros As System.Windows.Forms.Label
    Friend WithEvents ListaNF As System.Windows.Forms.CheckedListBox
    Friend WithEvents lFixos As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lEscolhido As System.Windows.Forms.Label
    Friend WithEvents TempoEscolhidos As System.Windows.Forms.Timer
    Friend WithEvents bEspecial1 As System.Windows.Forms.Button
    Friend WithEvents bEspecial2 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lTitulo As System.Windows.Forms.Label
    Friend WithEvents TipAjuda As System.Windows.Forms.ToolTip
    Friend WithEvents lDesdobramento As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dQMConf As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dGarantir As System.Windows.Forms.ComboBox
    Friend WithEvents btnAjuda As System.Windows.Forms.Button
End Class
