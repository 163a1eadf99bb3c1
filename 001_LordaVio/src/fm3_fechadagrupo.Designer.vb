<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm3_fechadagrupo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fm3_fechadagrupo))
        Me.ListaNF = New System.Windows.Forms.CheckedListBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lQtdComb = New System.Windows.Forms.Label()
        Me.bProcessar = New System.Windows.Forms.Button()
        Me.lUltComb = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lArquivo = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dGrupo = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ListaNG = New System.Windows.Forms.CheckedListBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.bColar = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.dQMConf = New System.Windows.Forms.NumericUpDown()
        Me.bPainel = New System.Windows.Forms.Button()
        Me.dQG = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ListaGrupos = New System.Windows.Forms.ListBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ckFlexivel = New System.Windows.Forms.CheckBox()
        Me.ckAleatorio = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lDesdobramento = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lCombProvaveis = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.bEspecial3 = New System.Windows.Forms.Button()
        Me.bEspecial2 = New System.Windows.Forms.Button()
        Me.bEspecial1 = New System.Windows.Forms.Button()
        Me.dEscolhido = New System.Windows.Forms.TextBox()
        Me.TempoEscolhidos = New System.Windows.Forms.Timer(Me.components)
        Me.PainelPNF = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ListaPNF = New System.Windows.Forms.ListView()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.bFecharPNF = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lTitulo = New System.Windows.Forms.Label()
        Me.TipAjuda = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnAjuda = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dQMConf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dQG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.PainelPNF.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListaNF
        '
        Me.ListaNF.FormattingEnabled = True
        Me.ListaNF.Location = New System.Drawing.Point(8, 128)
        Me.ListaNF.Name = "ListaNF"
        Me.ListaNF.Size = New System.Drawing.Size(64, 116)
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
        Me.Label2.Location = New System.Drawing.Point(8, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 113
        Me.Label2.Text = "Fixos"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TipAjuda.SetToolTip(Me.Label2, "Números fixos para todas as combinações.")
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
        Me.bProcessar.Location = New System.Drawing.Point(312, 16)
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
        Me.lUltComb.Size = New System.Drawing.Size(360, 56)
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
        Me.lArquivo.Location = New System.Drawing.Point(8, 160)
        Me.lArquivo.Name = "lArquivo"
        Me.lArquivo.Size = New System.Drawing.Size(360, 16)
        Me.lArquivo.TabIndex = 119
        Me.lArquivo.Text = "*"
        Me.lArquivo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'dGrupo
        '
        Me.dGrupo.FormattingEnabled = True
        Me.dGrupo.Location = New System.Drawing.Point(96, 40)
        Me.dGrupo.Name = "dGrupo"
        Me.dGrupo.Size = New System.Drawing.Size(64, 21)
        Me.dGrupo.TabIndex = 121
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(96, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 16)
        Me.Label7.TabIndex = 123
        Me.Label7.Text = "N/Grupo"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TipAjuda.SetToolTip(Me.Label7, resources.GetString("Label7.ToolTip"))
        '
        'ListaNG
        '
        Me.ListaNG.Location = New System.Drawing.Point(120, 104)
        Me.ListaNG.Name = "ListaNG"
        Me.ListaNG.Size = New System.Drawing.Size(72, 20)
        Me.ListaNG.TabIndex = 122
        Me.ListaNG.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.lQtdComb)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.lUltComb)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.lArquivo)
        Me.GroupBox1.Location = New System.Drawing.Point(256, 120)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(392, 184)
        Me.GroupBox1.TabIndex = 127
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Status atual do processo"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.bColar)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.dQMConf)
        Me.GroupBox2.Controls.Add(Me.bPainel)
        Me.GroupBox2.Controls.Add(Me.dQG)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.ListaGrupos)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.ckFlexivel)
        Me.GroupBox2.Controls.Add(Me.ckAleatorio)
        Me.GroupBox2.Controls.Add(Me.ListaNG)
        Me.GroupBox2.Controls.Add(Me.ListaNF)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.dGrupo)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 48)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(240, 256)
        Me.GroupBox2.TabIndex = 120
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Configurações"
        '
        'bColar
        '
        Me.bColar.Location = New System.Drawing.Point(184, 128)
        Me.bColar.Name = "bColar"
        Me.bColar.Size = New System.Drawing.Size(46, 23)
        Me.bColar.TabIndex = 248
        Me.bColar.Text = "Colar"
        Me.bColar.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 16)
        Me.Label12.TabIndex = 247
        Me.Label12.Text = "Qtd./Cartão"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TipAjuda.SetToolTip(Me.Label12, "Quantidade de números por cartão.")
        '
        'dQMConf
        '
        Me.dQMConf.Location = New System.Drawing.Point(8, 40)
        Me.dQMConf.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.dQMConf.Name = "dQMConf"
        Me.dQMConf.Size = New System.Drawing.Size(80, 21)
        Me.dQMConf.TabIndex = 246
        Me.dQMConf.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'bPainel
        '
        Me.bPainel.Location = New System.Drawing.Point(80, 128)
        Me.bPainel.Name = "bPainel"
        Me.bPainel.Size = New System.Drawing.Size(22, 23)
        Me.bPainel.TabIndex = 245
        Me.bPainel.Text = "P"
        Me.bPainel.UseVisualStyleBackColor = True
        '
        'dQG
        '
        Me.dQG.Location = New System.Drawing.Point(168, 40)
        Me.dQG.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dQG.Name = "dQG"
        Me.dQG.Size = New System.Drawing.Size(64, 21)
        Me.dQG.TabIndex = 245
        Me.dQG.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(168, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(56, 16)
        Me.Label11.TabIndex = 233
        Me.Label11.Text = "Grupos"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TipAjuda.SetToolTip(Me.Label11, "Quantidade de grupos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "*Veja a explicação de N/Gru" &
        "po")
        '
        'ListaGrupos
        '
        Me.ListaGrupos.FormattingEnabled = True
        Me.ListaGrupos.Location = New System.Drawing.Point(80, 152)
        Me.ListaGrupos.Name = "ListaGrupos"
        Me.ListaGrupos.Size = New System.Drawing.Size(150, 95)
        Me.ListaGrupos.TabIndex = 231
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(104, 131)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 16)
        Me.Label10.TabIndex = 128
        Me.Label10.Text = "Grupos"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ckFlexivel
        '
        Me.ckFlexivel.Checked = True
        Me.ckFlexivel.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckFlexivel.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckFlexivel.Location = New System.Drawing.Point(8, 64)
        Me.ckFlexivel.Name = "ckFlexivel"
        Me.ckFlexivel.Size = New System.Drawing.Size(232, 16)
        Me.ckFlexivel.TabIndex = 126
        Me.ckFlexivel.Text = "Flexível na qtd. de números dos grupos"
        Me.TipAjuda.SetToolTip(Me.ckFlexivel, "Aceitar que os grupos tenham quantidades de números diferentes." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "O sistema verificará a quanti" &
        "dade permitida para gerar a combinação.")
        Me.ckFlexivel.UseVisualStyleBackColor = True
        '
        'ckAleatorio
        '
        Me.ckAleatorio.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckAleatorio.Location = New System.Drawing.Point(8, 80)
        Me.ckAleatorio.Name = "ckAleatorio"
        Me.ckAleatorio.Size = New System.Drawing.Size(224, 16)
        Me.ckAleatorio.TabIndex = 118
        Me.ckAleatorio.Text = "Montar combinações quase completas"
        Me.TipAjuda.SetToolTip(Me.ckAleatorio, resources.GetString("ckAleatorio.ToolTip"))
        Me.ckAleatorio.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lDesdobramento)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.lCombProvaveis)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.bProcessar)
        Me.GroupBox3.Location = New System.Drawing.Point(256, 48)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(392, 64)
        Me.GroupBox3.TabIndex = 128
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
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 16)
        Me.Label4.TabIndex = 122
        Me.Label4.Text = "Desdobramento:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TipAjuda.SetToolTip(Me.Label4, "C-F-N-G" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "C=Números por combinação" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F=Númer" &
        "os fixos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "N=Números por grupo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "G=Quantidade de grupos")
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
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 16)
        Me.Label9.TabIndex = 120
        Me.Label9.Text = "Combinações:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.bEspecial3)
        Me.GroupBox4.Controls.Add(Me.bEspecial2)
        Me.GroupBox4.Controls.Add(Me.bEspecial1)
        Me.GroupBox4.Controls.Add(Me.dEscolhido)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 312)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(640, 136)
        Me.GroupBox4.TabIndex = 137
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Números escolhidos"
        '
        'bEspecial3
        '
        Me.bEspecial3.Location = New System.Drawing.Point(400, 0)
        Me.bEspecial3.Name = "bEspecial3"
        Me.bEspecial3.Size = New System.Drawing.Size(72, 24)
        Me.bEspecial3.TabIndex = 141
        Me.bEspecial3.Text = "Especial 3"
        Me.TipAjuda.SetToolTip(Me.bEspecial3, "Adquire dos concursos anteriores os números separados em grupos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "pelos múltiplos selecionados no c" &
        "ampo ""N/Grupo"".")
        Me.bEspecial3.UseVisualStyleBackColor = True
        '
        'bEspecial2
        '
        Me.bEspecial2.Location = New System.Drawing.Point(480, -1)
        Me.bEspecial2.Name = "bEspecial2"
        Me.bEspecial2.Size = New System.Drawing.Size(72, 24)
        Me.bEspecial2.TabIndex = 140
        Me.bEspecial2.Text = "Especial 2"
        Me.TipAjuda.SetToolTip(Me.bEspecial2, "Adquire da análises dos números (conc. normal) por ordem de saida, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "obtém 3 grupos c/ quente variando as" &
        " casas.")
        Me.bEspecial2.UseVisualStyleBackColor = True
        '
        'bEspecial1
        '
        Me.bEspecial1.Location = New System.Drawing.Point(560, -1)
        Me.bEspecial1.Name = "bEspecial1"
        Me.bEspecial1.Size = New System.Drawing.Size(72, 24)
        Me.bEspecial1.TabIndex = 139
        Me.bEspecial1.Text = "Especial 1"
        Me.TipAjuda.SetToolTip(Me.bEspecial1, "Adquire da análises dos números (conc. normal) por ordem de saida.")
        Me.bEspecial1.UseVisualStyleBackColor = True
        '
        'dEscolhido
        '
        Me.dEscolhido.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dEscolhido.Location = New System.Drawing.Point(8, 24)
        Me.dEscolhido.Multiline = True
        Me.dEscolhido.Name = "dEscolhido"
        Me.dEscolhido.ReadOnly = True
        Me.dEscolhido.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dEscolhido.Size = New System.Drawing.Size(624, 104)
        Me.dEscolhido.TabIndex = 139
        '
        'TempoEscolhidos
        '
        '
        'PainelPNF
        '
        Me.PainelPNF.BackColor = System.Drawing.Color.Gainsboro
        Me.PainelPNF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PainelPNF.Controls.Add(Me.Panel3)
        Me.PainelPNF.Controls.Add(Me.bFecharPNF)
        Me.PainelPNF.Location = New System.Drawing.Point(256, 48)
        Me.PainelPNF.Name = "PainelPNF"
        Me.PainelPNF.Size = New System.Drawing.Size(240, 288)
        Me.PainelPNF.TabIndex = 138
        Me.PainelPNF.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.ListaPNF)
        Me.Panel3.Controls.Add(Me.ListView1)
        Me.Panel3.Location = New System.Drawing.Point(8, 8)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(224, 240)
        Me.Panel3.TabIndex = 244
        '
        'ListaPNF
        '
        Me.ListaPNF.Alignment = System.Windows.Forms.ListViewAlignment.SnapToGrid
        Me.ListaPNF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListaPNF.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaPNF.HideSelection = False
        Me.ListaPNF.Location = New System.Drawing.Point(0, 0)
        Me.ListaPNF.Name = "ListaPNF"
        Me.ListaPNF.ShowGroups = False
        Me.ListaPNF.Size = New System.Drawing.Size(224, 240)
        Me.ListaPNF.TabIndex = 0
        Me.ListaPNF.TileSize = New System.Drawing.Size(22, 20)
        Me.ListaPNF.UseCompatibleStateImageBehavior = False
        Me.ListaPNF.View = System.Windows.Forms.View.Tile
        '
        'ListView1
        '
        Me.ListView1.Alignment = System.Windows.Forms.ListViewAlignment.SnapToGrid
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView1.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.Location = New System.Drawing.Point(16, 24)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.ShowGroups = False
        Me.ListView1.Size = New System.Drawing.Size(224, 240)
        Me.ListView1.TabIndex = 1
        Me.ListView1.TileSize = New System.Drawing.Size(22, 20)
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Tile
        '
        'bFecharPNF
        '
        Me.bFecharPNF.Location = New System.Drawing.Point(168, 256)
        Me.bFecharPNF.Name = "bFecharPNF"
        Me.bFecharPNF.Size = New System.Drawing.Size(64, 23)
        Me.bFecharPNF.TabIndex = 1
        Me.bFecharPNF.Text = "Fechar"
        Me.bFecharPNF.UseVisualStyleBackColor = True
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
        Me.Panel1.TabIndex = 230
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(360, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(241, 17)
        Me.Label1.TabIndex = 231
        Me.Label1.Text = "(desdobramento por grupo)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lTitulo
        '
        Me.lTitulo.AutoSize = True
        Me.lTitulo.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTitulo.ForeColor = System.Drawing.Color.White
        Me.lTitulo.Location = New System.Drawing.Point(8, 8)
        Me.lTitulo.Name = "lTitulo"
        Me.lTitulo.Size = New System.Drawing.Size(187, 17)
        Me.lTitulo.TabIndex = 101
        Me.lTitulo.Text = "Combinação por grupo"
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
        Me.btnAjuda.TabIndex = 250
        Me.btnAjuda.Text = "Ajuda"
        Me.btnAjuda.UseVisualStyleBackColor = True
        '
        'fm3_fechadagrupo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(657, 457)
        Me.Controls.Add(Me.PainelPNF)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "fm3_fechadagrupo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.dQMConf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dQG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.PainelPNF.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListaNF As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lQtdComb As System.Windows.Forms.Label
    Friend WithEvents bProcessar As System.Windows.Forms.Button
    Friend WithEvents lUltComb As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lArquivo As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dGrupo As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ListaNG As System.Windows.Forms.CheckedListBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TempoEscolhidos As Timer
    Friend WithEvents ckAleatorio As CheckBox
    Friend WithEvents dEscolhido As TextBox
    Friend WithEvents PainelPNF As Panel
    Friend WithEvents ListaPNF As ListView
    Friend WithEvents bFecharPNF As Button
    Friend WithEvents bEspecial1 As Button
    Friend WithEvents bEspecial2 As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents lTitulo As Label
    Friend WithEvents TipAjuda As ToolTip
    Friend WithEvents Label1 As Label
    Friend WithEvents lDesdobramento As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents lCombProvaveis As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents ckFlexivel As CheckBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents ListView1 As ListView
    Friend WithEvents bEspecial3 As Button
    Friend WithEvents ListaGrupos As ListBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents dQG As NumericUpDown
    Friend WithEvents bPainel As Button
    Friend WithEvents Label12 As Label
    Friend WithEvents dQMConf As NumericUpDown
    Friend WithEvents bColar As Button
    Friend WithEvents btnAjuda As Button
End Class
