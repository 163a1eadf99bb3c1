<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm3_aleatoriaregras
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
        Me.ListaNF = New System.Windows.Forms.CheckedListBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lQtdComb = New System.Windows.Forms.Label()
        Me.bProcessar = New System.Windows.Forms.Button()
        Me.lUltComb = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lArquivo = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ListaNPC = New System.Windows.Forms.CheckedListBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lDesdobramento = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ckVrfCombRep = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dRepetir = New System.Windows.Forms.NumericUpDown()
        Me.dMaxCombs = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.bEspecial1 = New System.Windows.Forms.Button()
        Me.lEscolhido = New System.Windows.Forms.Label()
        Me.TempoEscolhidos = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lTitulo = New System.Windows.Forms.Label()
        Me.TipAjuda = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnAjuda = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dRepetir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dMaxCombs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListaNF
        '
        Me.ListaNF.FormattingEnabled = True
        Me.ListaNF.Location = New System.Drawing.Point(8, 52)
        Me.ListaNF.Name = "ListaNF"
        Me.ListaNF.Size = New System.Drawing.Size(64, 212)
        Me.ListaNF.TabIndex = 110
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
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 113
        Me.Label2.Text = "Fixos"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TipAjuda.SetToolTip(Me.Label2, "Números fixos em todas as combinações.")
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
        'bProcessar
        '
        Me.bProcessar.Location = New System.Drawing.Point(312, 24)
        Me.bProcessar.Name = "bProcessar"
        Me.bProcessar.Size = New System.Drawing.Size(72, 37)
        Me.bProcessar.TabIndex = 115
        Me.bProcessar.Text = "Iniciar processo"
        Me.bProcessar.UseVisualStyleBackColor = True
        '
        'lUltComb
        '
        Me.lUltComb.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lUltComb.Location = New System.Drawing.Point(8, 80)
        Me.lUltComb.Name = "lUltComb"
        Me.lUltComb.Size = New System.Drawing.Size(360, 48)
        Me.lUltComb.TabIndex = 117
        Me.lUltComb.Text = "0"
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
        'lArquivo
        '
        Me.lArquivo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lArquivo.Location = New System.Drawing.Point(8, 152)
        Me.lArquivo.Name = "lArquivo"
        Me.lArquivo.Size = New System.Drawing.Size(360, 16)
        Me.lArquivo.TabIndex = 119
        Me.lArquivo.Text = "*"
        Me.lArquivo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 136)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(368, 16)
        Me.Label6.TabIndex = 118
        Me.Label6.Text = "Salvando no arquivo os não filtrados"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ListaNPC
        '
        Me.ListaNPC.FormattingEnabled = True
        Me.ListaNPC.Location = New System.Drawing.Point(88, 52)
        Me.ListaNPC.Name = "ListaNPC"
        Me.ListaNPC.Size = New System.Drawing.Size(144, 212)
        Me.ListaNPC.TabIndex = 122
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(88, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(144, 16)
        Me.Label9.TabIndex = 126
        Me.Label9.Text = "Núm. proibido por casa"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TipAjuda.SetToolTip(Me.Label9, "Números que não irão aparecer nas combinações. Os selecionados na casa C00 não ap" &
        "arecem em nenhuma posição. ")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.lQtdComb)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.lUltComb)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.lArquivo)
        Me.GroupBox1.Location = New System.Drawing.Point(256, 152)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(392, 176)
        Me.GroupBox1.TabIndex = 127
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Status atual do processo"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ListaNPC)
        Me.GroupBox2.Controls.Add(Me.ListaNF)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 48)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(240, 280)
        Me.GroupBox2.TabIndex = 120
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Configurações"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lDesdobramento)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.ckVrfCombRep)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.dRepetir)
        Me.GroupBox3.Controls.Add(Me.dMaxCombs)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.bProcessar)
        Me.GroupBox3.Location = New System.Drawing.Point(256, 48)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(392, 96)
        Me.GroupBox3.TabIndex = 128
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Pré-processo"
        '
        'lDesdobramento
        '
        Me.lDesdobramento.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lDesdobramento.Location = New System.Drawing.Point(200, 42)
        Me.lDesdobramento.Name = "lDesdobramento"
        Me.lDesdobramento.Size = New System.Drawing.Size(104, 16)
        Me.lDesdobramento.TabIndex = 141
        Me.lDesdobramento.Text = "(não disponivel)"
        Me.lDesdobramento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(200, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 16)
        Me.Label1.TabIndex = 140
        Me.Label1.Text = "Desdobramento:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TipAjuda.SetToolTip(Me.Label1, "C-F-N-G" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "C=Números por combinação" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F=Números fixos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "N=Total de números proibidos gerais" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "G=Total de números proibidos por casa")
        '
        'ckVrfCombRep
        '
        Me.ckVrfCombRep.AutoSize = True
        Me.ckVrfCombRep.Checked = True
        Me.ckVrfCombRep.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckVrfCombRep.Location = New System.Drawing.Point(8, 72)
        Me.ckVrfCombRep.Name = "ckVrfCombRep"
        Me.ckVrfCombRep.Size = New System.Drawing.Size(370, 17)
        Me.ckVrfCombRep.TabIndex = 139
        Me.ckVrfCombRep.Text = "Não verificar combinações repetidas em arquivos diferentes"
        Me.ckVrfCombRep.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(128, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 16)
        Me.Label7.TabIndex = 120
        Me.Label7.Text = "Arquivos"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TipAjuda.SetToolTip(Me.Label7, "Repetição de arquivos com o mesmo esquema de desdobramento.")
        '
        'dRepetir
        '
        Me.dRepetir.Location = New System.Drawing.Point(128, 40)
        Me.dRepetir.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.dRepetir.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dRepetir.Name = "dRepetir"
        Me.dRepetir.Size = New System.Drawing.Size(64, 21)
        Me.dRepetir.TabIndex = 119
        Me.dRepetir.ThousandsSeparator = True
        Me.dRepetir.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'dMaxCombs
        '
        Me.dMaxCombs.Location = New System.Drawing.Point(8, 40)
        Me.dMaxCombs.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.dMaxCombs.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dMaxCombs.Name = "dMaxCombs"
        Me.dMaxCombs.Size = New System.Drawing.Size(112, 21)
        Me.dMaxCombs.TabIndex = 118
        Me.dMaxCombs.ThousandsSeparator = True
        Me.dMaxCombs.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 16)
        Me.Label4.TabIndex = 116
        Me.Label4.Text = "Combinações"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.bEspecial1)
        Me.GroupBox4.Controls.Add(Me.lEscolhido)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 336)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(640, 136)
        Me.GroupBox4.TabIndex = 138
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Números escolhidos"
        '
        'bEspecial1
        '
        Me.bEspecial1.Location = New System.Drawing.Point(560, -1)
        Me.bEspecial1.Name = "bEspecial1"
        Me.bEspecial1.Size = New System.Drawing.Size(72, 24)
        Me.bEspecial1.TabIndex = 139
        Me.bEspecial1.Text = "Especial 1"
        Me.TipAjuda.SetToolTip(Me.bEspecial1, "Adquire os números por casa (conc. normal), separado por cores.")
        Me.bEspecial1.UseVisualStyleBackColor = True
        '
        'lEscolhido
        '
        Me.lEscolhido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lEscolhido.Location = New System.Drawing.Point(8, 24)
        Me.lEscolhido.Name = "lEscolhido"
        Me.lEscolhido.Size = New System.Drawing.Size(624, 104)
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
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.lTitulo)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(864, 32)
        Me.Panel1.TabIndex = 227
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(360, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(241, 17)
        Me.Label8.TabIndex = 228
        Me.Label8.Text = "(desdobramento aleatório)"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lTitulo
        '
        Me.lTitulo.AutoSize = True
        Me.lTitulo.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTitulo.ForeColor = System.Drawing.Color.White
        Me.lTitulo.Location = New System.Drawing.Point(8, 8)
        Me.lTitulo.Name = "lTitulo"
        Me.lTitulo.Size = New System.Drawing.Size(267, 17)
        Me.lTitulo.TabIndex = 101
        Me.lTitulo.Text = "Combinação aleatória com regras"
        '
        'TipAjuda
        '
        Me.TipAjuda.IsBalloon = True
        '
        'btnAjuda
        '
        Me.btnAjuda.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAjuda.ForeColor = System.Drawing.Color.MediumBlue
        Me.btnAjuda.Location = New System.Drawing.Point(608, 4)
        Me.btnAjuda.Name = "btnAjuda"
        Me.btnAjuda.Size = New System.Drawing.Size(44, 24)
        Me.btnAjuda.TabIndex = 246
        Me.btnAjuda.Text = "Ajuda"
        Me.btnAjuda.UseVisualStyleBackColor = True
        '
        'fm3_aleatoriaregras
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(657, 482)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "fm3_aleatoriaregras"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.dRepetir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dMaxCombs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ListaNF As CheckedListBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lQtdComb As Label
    Friend WithEvents bProcessar As Button
    Friend WithEvents lUltComb As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents lArquivo As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents ListaNPC As CheckedListBox
    Friend WithEvents Label9 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label4 As Label
    Friend WithEvents dMaxCombs As NumericUpDown
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents lEscolhido As Label
    Friend WithEvents TempoEscolhidos As Timer
    Friend WithEvents dRepetir As NumericUpDown
    Friend WithEvents Label7 As Label
    Friend WithEvents ckVrfCombRep As CheckBox
    Friend WithEvents bEspecial1 As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents lTitulo As Label
    Friend WithEvents TipAjuda As ToolTip
    Friend WithEvents lDesdobramento As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents btnAjuda As Button
End Class
