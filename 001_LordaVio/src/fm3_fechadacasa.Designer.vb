<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm3_fechadacasa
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fm3_fechadacasa))
        Me.ListaN = New System.Windows.Forms.CheckedListBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lDesdobramento = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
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
        Me.PainelPNF = New System.Windows.Forms.Panel()
        Me.ListaCasaPNF = New System.Windows.Forms.ListBox()
        Me.bFecharPNF = New System.Windows.Forms.Button()
        Me.ListaPNF = New System.Windows.Forms.ListView()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.bAbrirPNF = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dGarantir = New System.Windows.Forms.ComboBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.bEspecial2 = New System.Windows.Forms.Button()
        Me.bEspecial1 = New System.Windows.Forms.Button()
        Me.lEscolhido = New System.Windows.Forms.Label()
        Me.TempoEscolhidos = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lTitulo = New System.Windows.Forms.Label()
        Me.TipAjuda = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnAjuda = New System.Windows.Forms.Button()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.PainelPNF.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListaN
        '
        Me.ListaN.FormattingEnabled = True
        Me.ListaN.Location = New System.Drawing.Point(8, 48)
        Me.ListaN.Name = "ListaN"
        Me.ListaN.Size = New System.Drawing.Size(128, 148)
        Me.ListaN.TabIndex = 110
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lDesdobramento)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.lCombProvaveis)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.bProcessar)
        Me.GroupBox3.Location = New System.Drawing.Point(160, 48)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(392, 64)
        Me.GroupBox3.TabIndex = 130
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Pré-processo"
        '
        'lDesdobramento
        '
        Me.lDesdobramento.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lDesdobramento.Location = New System.Drawing.Point(120, 40)
        Me.lDesdobramento.Name = "lDesdobramento"
        Me.lDesdobramento.Size = New System.Drawing.Size(184, 16)
        Me.lDesdobramento.TabIndex = 123
        Me.lDesdobramento.Text = "(não disponivel)"
        Me.lDesdobramento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 16)
        Me.Label2.TabIndex = 122
        Me.Label2.Text = "Desdobramento:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TipAjuda.SetToolTip(Me.Label2, "C-F-N-G" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "C=Números por combinação" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F=Total de números escolhidos por casa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "N=Total de números não repetid" &
                "os" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "G=Garantia")
        '
        'lCombProvaveis
        '
        Me.lCombProvaveis.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lCombProvaveis.Location = New System.Drawing.Point(120, 24)
        Me.lCombProvaveis.Name = "lCombProvaveis"
        Me.lCombProvaveis.Size = New System.Drawing.Size(184, 16)
        Me.lCombProvaveis.TabIndex = 121
        Me.lCombProvaveis.Text = "(não disponivel)"
        Me.lCombProvaveis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 16)
        Me.Label4.TabIndex = 120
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
        Me.GroupBox1.Location = New System.Drawing.Point(160, 120)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(392, 184)
        Me.GroupBox1.TabIndex = 129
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
        'PainelPNF
        '
        Me.PainelPNF.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PainelPNF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PainelPNF.Controls.Add(Me.ListaCasaPNF)
        Me.PainelPNF.Controls.Add(Me.bFecharPNF)
        Me.PainelPNF.Controls.Add(Me.ListaPNF)
        Me.PainelPNF.Location = New System.Drawing.Point(264, 48)
        Me.PainelPNF.Name = "PainelPNF"
        Me.PainelPNF.Size = New System.Drawing.Size(288, 288)
        Me.PainelPNF.TabIndex = 139
        Me.PainelPNF.Visible = False
        '
        'ListaCasaPNF
        '
        Me.ListaCasaPNF.FormattingEnabled = True
        Me.ListaCasaPNF.Location = New System.Drawing.Point(8, 9)
        Me.ListaCasaPNF.Name = "ListaCasaPNF"
        Me.ListaCasaPNF.Size = New System.Drawing.Size(48, 238)
        Me.ListaCasaPNF.TabIndex = 2
        '
        'bFecharPNF
        '
        Me.bFecharPNF.Location = New System.Drawing.Point(216, 256)
        Me.bFecharPNF.Name = "bFecharPNF"
        Me.bFecharPNF.Size = New System.Drawing.Size(64, 23)
        Me.bFecharPNF.TabIndex = 1
        Me.bFecharPNF.Text = "Fechar"
        Me.bFecharPNF.UseVisualStyleBackColor = True
        '
        'ListaPNF
        '
        Me.ListaPNF.Alignment = System.Windows.Forms.ListViewAlignment.SnapToGrid
        Me.ListaPNF.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaPNF.HideSelection = False
        Me.ListaPNF.Location = New System.Drawing.Point(64, 8)
        Me.ListaPNF.Name = "ListaPNF"
        Me.ListaPNF.ShowGroups = False
        Me.ListaPNF.Size = New System.Drawing.Size(216, 240)
        Me.ListaPNF.TabIndex = 0
        Me.ListaPNF.TileSize = New System.Drawing.Size(30, 21)
        Me.ListaPNF.UseCompatibleStateImageBehavior = False
        Me.ListaPNF.View = System.Windows.Forms.View.Tile
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.bAbrirPNF)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.dGarantir)
        Me.GroupBox2.Controls.Add(Me.ListaN)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 48)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(144, 256)
        Me.GroupBox2.TabIndex = 131
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Configurações"
        '
        'bAbrirPNF
        '
        Me.bAbrirPNF.Location = New System.Drawing.Point(8, 24)
        Me.bAbrirPNF.Name = "bAbrirPNF"
        Me.bAbrirPNF.Size = New System.Drawing.Size(128, 24)
        Me.bAbrirPNF.TabIndex = 140
        Me.bAbrirPNF.Text = "Números por casa"
        Me.bAbrirPNF.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 204)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 16)
        Me.Label7.TabIndex = 123
        Me.Label7.Text = "Garantia parcial"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TipAjuda.SetToolTip(Me.Label7, resources.GetString("Label7.ToolTip"))
        '
        'dGarantir
        '
        Me.dGarantir.FormattingEnabled = True
        Me.dGarantir.Location = New System.Drawing.Point(8, 224)
        Me.dGarantir.Name = "dGarantir"
        Me.dGarantir.Size = New System.Drawing.Size(128, 21)
        Me.dGarantir.TabIndex = 122
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.bEspecial2)
        Me.GroupBox4.Controls.Add(Me.bEspecial1)
        Me.GroupBox4.Controls.Add(Me.lEscolhido)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 312)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(544, 136)
        Me.GroupBox4.TabIndex = 137
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Números escolhidos"
        '
        'bEspecial2
        '
        Me.bEspecial2.Location = New System.Drawing.Point(384, -1)
        Me.bEspecial2.Name = "bEspecial2"
        Me.bEspecial2.Size = New System.Drawing.Size(72, 24)
        Me.bEspecial2.TabIndex = 126
        Me.bEspecial2.Text = "Especial 2"
        Me.TipAjuda.SetToolTip(Me.bEspecial2, "Adquire os números por casa (conc. normal), separado por cores.")
        Me.bEspecial2.UseVisualStyleBackColor = True
        '
        'bEspecial1
        '
        Me.bEspecial1.Location = New System.Drawing.Point(464, -1)
        Me.bEspecial1.Name = "bEspecial1"
        Me.bEspecial1.Size = New System.Drawing.Size(72, 24)
        Me.bEspecial1.TabIndex = 118
        Me.bEspecial1.Text = "Especial 1"
        Me.TipAjuda.SetToolTip(Me.bEspecial1, "Adquire os números correspondentes as casas dos concursos anteriores.")
        Me.bEspecial1.UseVisualStyleBackColor = True
        '
        'lEscolhido
        '
        Me.lEscolhido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lEscolhido.Location = New System.Drawing.Point(8, 24)
        Me.lEscolhido.Name = "lEscolhido"
        Me.lEscolhido.Size = New System.Drawing.Size(528, 104)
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
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.lTitulo)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(864, 32)
        Me.Panel1.TabIndex = 229
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(264, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(241, 17)
        Me.Label1.TabIndex = 103
        Me.Label1.Text = "(desdobramento por casa)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lTitulo
        '
        Me.lTitulo.AutoSize = True
        Me.lTitulo.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTitulo.ForeColor = System.Drawing.Color.White
        Me.lTitulo.Location = New System.Drawing.Point(8, 8)
        Me.lTitulo.Name = "lTitulo"
        Me.lTitulo.Size = New System.Drawing.Size(174, 17)
        Me.lTitulo.TabIndex = 101
        Me.lTitulo.Text = "Combinação por casa"
        '
        'TipAjuda
        '
        Me.TipAjuda.IsBalloon = True
        '
        'btnAjuda
        '
        Me.btnAjuda.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAjuda.ForeColor = System.Drawing.Color.MediumBlue
        Me.btnAjuda.Location = New System.Drawing.Point(512, 4)
        Me.btnAjuda.Name = "btnAjuda"
        Me.btnAjuda.Size = New System.Drawing.Size(44, 24)
        Me.btnAjuda.TabIndex = 249
        Me.btnAjuda.Text = "Ajuda"
        Me.btnAjuda.UseVisualStyleBackColor = True
        '
        'fm3_fechadacasa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(561, 458)
        Me.Controls.Add(Me.PainelPNF)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "fm3_fechadacasa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.PainelPNF.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListaN As CheckedListBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents bProcessar As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lQtdComb As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lUltComb As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lArquivo As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lEscolhido As System.Windows.Forms.Label
    Friend WithEvents TempoEscolhidos As System.Windows.Forms.Timer
    Friend WithEvents bEspecial1 As System.Windows.Forms.Button
    Friend WithEvents bEspecial2 As System.Windows.Forms.Button
    Friend WithEvents PainelPNF As System.Windows.Forms.Panel
    Friend WithEvents ListaCasaPNF As System.Windows.Forms.ListBox
    Friend WithEvents bFecharPNF As System.Windows.Forms.Button
    Friend WithEvents ListaPNF As System.Windows.Forms.ListView
    Friend WithEvents bAbrirPNF As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lTitulo As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TipAjuda As System.Windows.Forms.ToolTip
    Friend WithEvents lDesdobramento As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lCombProvaveis As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dGarantir As System.Windows.Forms.ComboBox
    Friend WithEvents btnAjuda As System.Windows.Forms.Button
End Class
