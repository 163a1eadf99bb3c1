<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm3_filtros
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
        Me.gbGrupos = New System.Windows.Forms.GroupBox()
        Me.bAddNP = New System.Windows.Forms.Button()
        Me.bAbrirNP = New System.Windows.Forms.Button()
        Me.bColarNP = New System.Windows.Forms.Button()
        Me.dSeqNP = New System.Windows.Forms.MaskedTextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ListaNP = New System.Windows.Forms.ListBox()
        Me.bAbrir3 = New System.Windows.Forms.Button()
        Me.bAbrir2 = New System.Windows.Forms.Button()
        Me.bAbrir1 = New System.Windows.Forms.Button()
        Me.bColarGP = New System.Windows.Forms.Button()
        Me.ckPermGrupo = New System.Windows.Forms.CheckBox()
        Me.bColarGV = New System.Windows.Forms.Button()
        Me.bColarGH = New System.Windows.Forms.Button()
        Me.dSeqGP = New System.Windows.Forms.MaskedTextBox()
        Me.dSeqGV = New System.Windows.Forms.MaskedTextBox()
        Me.dSeqGH = New System.Windows.Forms.MaskedTextBox()
        Me.bAddGH = New System.Windows.Forms.Button()
        Me.bAddGV = New System.Windows.Forms.Button()
        Me.bAddGP = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ListaGV = New System.Windows.Forms.ListBox()
        Me.ListaGP = New System.Windows.Forms.ListBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ListaGH = New System.Windows.Forms.ListBox()
        Me.ListaI = New System.Windows.Forms.CheckedListBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ckNumInd = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.bEliminar = New System.Windows.Forms.Button()
        Me.gbSomatorio = New System.Windows.Forms.GroupBox()
        Me.bPadraoSomatorio = New System.Windows.Forms.Button()
        Me.bAbrir5 = New System.Windows.Forms.Button()
        Me.dSomaMin = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dSomaMax = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dPGr = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.dPGs = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.dPAr = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dPAs = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ckPA = New System.Windows.Forms.CheckBox()
        Me.ckPG = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ckOpEliminar = New System.Windows.Forms.CheckBox()
        Me.dVarX = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dVarN = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.dArquivoFiltro = New System.Windows.Forms.ComboBox()
        Me.bCarregarFiltro = New System.Windows.Forms.Button()
        Me.bSalvar = New System.Windows.Forms.Button()
        Me.ckArquivos = New System.Windows.Forms.CheckedListBox()
        Me.lAtt = New System.Windows.Forms.Label()
        Me.Lista = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lStatus = New System.Windows.Forms.Label()
        Me.PB = New System.Windows.Forms.ProgressBar()
        Me.bFiltrar = New System.Windows.Forms.Button()
        Me.dSobrarMax = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.bAbrir4 = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.ckSeqNum = New System.Windows.Forms.CheckBox()
        Me.dSeqNum = New System.Windows.Forms.MaskedTextBox()
        Me.bAddSeqNum = New System.Windows.Forms.Button()
        Me.ListaS = New System.Windows.Forms.ListBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lTitulo = New System.Windows.Forms.Label()
        Me.TipAjuda = New System.Windows.Forms.ToolTip(Me.components)
        Me.gbGrupos.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbSomatorio.SuspendLayout()
        CType(Me.dSomaMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dSomaMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dPGr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dPGs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dPAr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dPAs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.dVarX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dVarN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.dSobrarMax, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbGrupos
        '
        Me.gbGrupos.Controls.Add(Me.bAddNP)
        Me.gbGrupos.Controls.Add(Me.bAbrirNP)
        Me.gbGrupos.Controls.Add(Me.bColarNP)
        Me.gbGrupos.Controls.Add(Me.dSeqNP)
        Me.gbGrupos.Controls.Add(Me.Label18)
        Me.gbGrupos.Controls.Add(Me.ListaNP)
        Me.gbGrupos.Controls.Add(Me.bAbrir3)
        Me.gbGrupos.Controls.Add(Me.bAbrir2)
        Me.gbGrupos.Controls.Add(Me.bAbrir1)
        Me.gbGrupos.Controls.Add(Me.bColarGP)
        Me.gbGrupos.Controls.Add(Me.ckPermGrupo)
        Me.gbGrupos.Controls.Add(Me.bColarGV)
        Me.gbGrupos.Controls.Add(Me.bColarGH)
        Me.gbGrupos.Controls.Add(Me.dSeqGP)
        Me.gbGrupos.Controls.Add(Me.dSeqGV)
        Me.gbGrupos.Controls.Add(Me.dSeqGH)
        Me.gbGrupos.Controls.Add(Me.bAddGH)
        Me.gbGrupos.Controls.Add(Me.bAddGV)
        Me.gbGrupos.Controls.Add(Me.bAddGP)
        Me.gbGrupos.Controls.Add(Me.Label3)
        Me.gbGrupos.Controls.Add(Me.ListaGV)
        Me.gbGrupos.Controls.Add(Me.ListaGP)
        Me.gbGrupos.Controls.Add(Me.Label6)
        Me.gbGrupos.Controls.Add(Me.Label2)
        Me.gbGrupos.Controls.Add(Me.ListaGH)
        Me.gbGrupos.Location = New System.Drawing.Point(8, 8)
        Me.gbGrupos.Name = "gbGrupos"
        Me.gbGrupos.Size = New System.Drawing.Size(728, 176)
        Me.gbGrupos.TabIndex = 121
        Me.gbGrupos.TabStop = False
        Me.gbGrupos.Text = "Grupos e sequências"
        '
        'bAddNP
        '
        Me.bAddNP.BackColor = System.Drawing.SystemColors.Control
        Me.bAddNP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bAddNP.Location = New System.Drawing.Point(696, 48)
        Me.bAddNP.Name = "bAddNP"
        Me.bAddNP.Size = New System.Drawing.Size(24, 21)
        Me.bAddNP.TabIndex = 134
        Me.bAddNP.Text = "A"
        Me.bAddNP.UseVisualStyleBackColor = True
        '
        'bAbrirNP
        '
        Me.bAbrirNP.BackColor = System.Drawing.SystemColors.Control
        Me.bAbrirNP.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bAbrirNP.ForeColor = System.Drawing.Color.MediumBlue
        Me.bAbrirNP.Location = New System.Drawing.Point(664, 144)
        Me.bAbrirNP.Name = "bAbrirNP"
        Me.bAbrirNP.Size = New System.Drawing.Size(56, 21)
        Me.bAbrirNP.TabIndex = 133
        Me.bAbrirNP.Text = "Análise"
        Me.bAbrirNP.UseVisualStyleBackColor = True
        '
        'bColarNP
        '
        Me.bColarNP.BackColor = System.Drawing.SystemColors.Control
        Me.bColarNP.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bColarNP.Location = New System.Drawing.Point(536, 144)
        Me.bColarNP.Name = "bColarNP"
        Me.bColarNP.Size = New System.Drawing.Size(48, 21)
        Me.bColarNP.TabIndex = 132
        Me.bColarNP.Text = "Colar"
        Me.bColarNP.UseVisualStyleBackColor = True
        '
        'dSeqNP
        '
        Me.dSeqNP.Location = New System.Drawing.Point(536, 48)
        Me.dSeqNP.Mask = "00-00"
        Me.dSeqNP.Name = "dSeqNP"
        Me.dSeqNP.Size = New System.Drawing.Size(152, 21)
        Me.dSeqNP.TabIndex = 131
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(536, 32)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(135, 13)
        Me.Label18.TabIndex = 130
        Me.Label18.Text = "Seqs. números primos"
        '
        'ListaNP
        '
        Me.ListaNP.FormattingEnabled = True
        Me.ListaNP.Location = New System.Drawing.Point(536, 72)
        Me.ListaNP.Name = "ListaNP"
        Me.ListaNP.Size = New System.Drawing.Size(184, 69)
        Me.ListaNP.TabIndex = 129
        '
        'bAbrir3
        '
        Me.bAbrir3.BackColor = System.Drawing.SystemColors.Control
        Me.bAbrir3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bAbrir3.ForeColor = System.Drawing.Color.MediumBlue
        Me.bAbrir3.Location = New System.Drawing.Point(472, 144)
        Me.bAbrir3.Name = "bAbrir3"
        Me.bAbrir3.Size = New System.Drawing.Size(56, 21)
        Me.bAbrir3.TabIndex = 128
        Me.bAbrir3.Text = "Análise"
        Me.bAbrir3.UseVisualStyleBackColor = True
        '
        'bAbrir2
        '
        Me.bAbrir2.BackColor = System.Drawing.SystemColors.Control
        Me.bAbrir2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bAbrir2.ForeColor = System.Drawing.Color.MediumBlue
        Me.bAbrir2.Location = New System.Drawing.Point(280, 144)
        Me.bAbrir2.Name = "bAbrir2"
        Me.bAbrir2.Size = New System.Drawing.Size(56, 21)
        Me.bAbrir2.TabIndex = 127
        Me.bAbrir2.Text = "Análise"
        Me.bAbrir2.UseVisualStyleBackColor = True
        '
        'bAbrir1
        '
        Me.bAbrir1.BackColor = System.Drawing.SystemColors.Control
        Me.bAbrir1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bAbrir1.ForeColor = System.Drawing.Color.MediumBlue
        Me.bAbrir1.Location = New System.Drawing.Point(88, 144)
        Me.bAbrir1.Name = "bAbrir1"
        Me.bAbrir1.Size = New System.Drawing.Size(56, 21)
        Me.bAbrir1.TabIndex = 126
        Me.bAbrir1.Text = "Análise"
        Me.bAbrir1.UseVisualStyleBackColor = True
        '
        'bColarGP
        '
        Me.bColarGP.BackColor = System.Drawing.SystemColors.Control
        Me.bColarGP.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bColarGP.Location = New System.Drawing.Point(8, 144)
        Me.bColarGP.Name = "bColarGP"
        Me.bColarGP.Size = New System.Drawing.Size(48, 21)
        Me.bColarGP.TabIndex = 125
        Me.bColarGP.Text = "Colar"
        Me.bColarGP.UseVisualStyleBackColor = True
        '
        'ckPermGrupo
        '
        Me.ckPermGrupo.BackColor = System.Drawing.Color.White
        Me.ckPermGrupo.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ckPermGrupo.Checked = True
        Me.ckPermGrupo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckPermGrupo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckPermGrupo.ForeColor = System.Drawing.Color.MediumBlue
        Me.ckPermGrupo.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ckPermGrupo.Location = New System.Drawing.Point(624, 0)
        Me.ckPermGrupo.Name = "ckPermGrupo"
        Me.ckPermGrupo.Size = New System.Drawing.Size(98, 17)
        Me.ckPermGrupo.TabIndex = 122
        Me.ckPermGrupo.Text = "PERMITIR"
        Me.ckPermGrupo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TipAjuda.SetToolTip(Me.ckPermGrupo, "PERMITIR - A combinação que contém o grupo ou sequência listado abaixo será permi" &
        "tida." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DESCARTAR - A combinação que contém o grupo ou sequência listado aba" &
        "ixo será descartada.")
        Me.ckPermGrupo.UseVisualStyleBackColor = False
        '
        'bColarGV
        '
        Me.bColarGV.BackColor = System.Drawing.SystemColors.Control
        Me.bColarGV.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bColarGV.Location = New System.Drawing.Point(344, 144)
        Me.bColarGV.Name = "bColarGV"
        Me.bColarGV.Size = New System.Drawing.Size(48, 21)
        Me.bColarGV.TabIndex = 124
        Me.bColarGV.Text = "Colar"
        Me.bColarGV.UseVisualStyleBackColor = True
        '
        'bColarGH
        '
        Me.bColarGH.BackColor = System.Drawing.SystemColors.Control
        Me.bColarGH.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bColarGH.Location = New System.Drawing.Point(152, 144)
        Me.bColarGH.Name = "bColarGH"
        Me.bColarGH.Size = New System.Drawing.Size(48, 21)
        Me.bColarGH.TabIndex = 123
        Me.bColarGH.Text = "Colar"
        Me.bColarGH.UseVisualStyleBackColor = True
        '
        'dSeqGP
        '
        Me.dSeqGP.Location = New System.Drawing.Point(8, 48)
        Me.dSeqGP.Mask = "0-0"
        Me.dSeqGP.Name = "dSeqGP"
        Me.dSeqGP.Size = New System.Drawing.Size(104, 21)
        Me.dSeqGP.TabIndex = 121
        '
        'dSeqGV
        '
        Me.dSeqGV.Location = New System.Drawing.Point(344, 48)
        Me.dSeqGV.Mask = "0-0"
        Me.dSeqGV.Name = "dSeqGV"
        Me.dSeqGV.Size = New System.Drawing.Size(152, 21)
        Me.dSeqGV.TabIndex = 120
        '
        'dSeqGH
        '
        Me.dSeqGH.Location = New System.Drawing.Point(152, 48)
        Me.dSeqGH.Mask = "0-0"
        Me.dSeqGH.Name = "dSeqGH"
        Me.dSeqGH.Size = New System.Drawing.Size(152, 21)
        Me.dSeqGH.TabIndex = 119
        '
        'bAddGH
        '
        Me.bAddGH.BackColor = System.Drawing.SystemColors.Control
        Me.bAddGH.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bAddGH.Location = New System.Drawing.Point(312, 48)
        Me.bAddGH.Name = "bAddGH"
        Me.bAddGH.Size = New System.Drawing.Size(24, 21)
        Me.bAddGH.TabIndex = 115
        Me.bAddGH.Text = "A"
        Me.bAddGH.UseVisualStyleBackColor = True
        '
        'bAddGV
        '
        Me.bAddGV.BackColor = System.Drawing.SystemColors.Control
        Me.bAddGV.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bAddGV.Location = New System.Drawing.Point(504, 48)
        Me.bAddGV.Name = "bAddGV"
        Me.bAddGV.Size = New System.Drawing.Size(24, 21)
        Me.bAddGV.TabIndex = 114
        Me.bAddGV.Text = "A"
        Me.bAddGV.UseVisualStyleBackColor = True
        '
        'bAddGP
        '
        Me.bAddGP.BackColor = System.Drawing.SystemColors.Control
        Me.bAddGP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bAddGP.Location = New System.Drawing.Point(120, 48)
        Me.bAddGP.Name = "bAddGP"
        Me.bAddGP.Size = New System.Drawing.Size(24, 21)
        Me.bAddGP.TabIndex = 118
        Me.bAddGP.Text = "A"
        Me.bAddGP.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(344, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Seqs. verticais"
        '
        'ListaGV
        '
        Me.ListaGV.FormattingEnabled = True
        Me.ListaGV.Location = New System.Drawing.Point(344, 72)
        Me.ListaGV.Name = "ListaGV"
        Me.ListaGV.Size = New System.Drawing.Size(184, 69)
        Me.ListaGV.TabIndex = 2
        '
        'ListaGP
        '
        Me.ListaGP.FormattingEnabled = True
        Me.ListaGP.Location = New System.Drawing.Point(8, 72)
        Me.ListaGP.Name = "ListaGP"
        Me.ListaGP.Size = New System.Drawing.Size(136, 69)
        Me.ListaGP.TabIndex = 117
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 30)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(135, 13)
        Me.Label6.TabIndex = 116
        Me.Label6.Text = "Seqs. pares e impares"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(152, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Seqs. horizontais"
        '
        'ListaGH
        '
        Me.ListaGH.FormattingEnabled = True
        Me.ListaGH.Location = New System.Drawing.Point(152, 72)
        Me.ListaGH.Name = "ListaGH"
        Me.ListaGH.Size = New System.Drawing.Size(184, 69)
        Me.ListaGH.TabIndex = 0
        '
        'ListaI
        '
        Me.ListaI.FormattingEnabled = True
        Me.ListaI.Location = New System.Drawing.Point(8, 48)
        Me.ListaI.Name = "ListaI"
        Me.ListaI.Size = New System.Drawing.Size(160, 276)
        Me.ListaI.TabIndex = 123
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ckNumInd)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.bEliminar)
        Me.GroupBox1.Controls.Add(Me.ListaI)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(176, 384)
        Me.GroupBox1.TabIndex = 124
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Números"
        '
        'ckNumInd
        '
        Me.ckNumInd.BackColor = System.Drawing.Color.White
        Me.ckNumInd.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ckNumInd.Checked = True
        Me.ckNumInd.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckNumInd.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckNumInd.ForeColor = System.Drawing.Color.MediumBlue
        Me.ckNumInd.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ckNumInd.Location = New System.Drawing.Point(72, 0)
        Me.ckNumInd.Name = "ckNumInd"
        Me.ckNumInd.Size = New System.Drawing.Size(98, 17)
        Me.ckNumInd.TabIndex = 126
        Me.ckNumInd.Text = "PERMITIR"
        Me.ckNumInd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TipAjuda.SetToolTip(Me.ckNumInd, "PERMITIR - A combinação que contém o número listado abaixo será permitida." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DESCARTAR - A combinaç" &
        "ão que contém o número listado abaixo será descartada.")
        Me.ckNumInd.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(148, 13)
        Me.Label1.TabIndex = 129
        Me.Label1.Text = "(Todas as casas = C:00)"
        '
        'bEliminar
        '
        Me.bEliminar.Location = New System.Drawing.Point(8, 336)
        Me.bEliminar.Name = "bEliminar"
        Me.bEliminar.Size = New System.Drawing.Size(160, 40)
        Me.bEliminar.TabIndex = 126
        Me.bEliminar.Text = "Buscar números através da análise"
        Me.bEliminar.UseVisualStyleBackColor = True
        '
        'gbSomatorio
        '
        Me.gbSomatorio.Controls.Add(Me.bPadraoSomatorio)
        Me.gbSomatorio.Controls.Add(Me.bAbrir5)
        Me.gbSomatorio.Controls.Add(Me.dSomaMin)
        Me.gbSomatorio.Controls.Add(Me.Label5)
        Me.gbSomatorio.Controls.Add(Me.dSomaMax)
        Me.gbSomatorio.Controls.Add(Me.Label4)
        Me.gbSomatorio.Location = New System.Drawing.Point(8, 320)
        Me.gbSomatorio.Name = "gbSomatorio"
        Me.gbSomatorio.Size = New System.Drawing.Size(376, 72)
        Me.gbSomatorio.TabIndex = 125
        Me.gbSomatorio.TabStop = False
        Me.gbSomatorio.Text = "Somatório permitido"
        '
        'bPadraoSomatorio
        '
        Me.bPadraoSomatorio.BackColor = System.Drawing.SystemColors.Control
        Me.bPadraoSomatorio.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bPadraoSomatorio.Location = New System.Drawing.Point(224, 40)
        Me.bPadraoSomatorio.Name = "bPadraoSomatorio"
        Me.bPadraoSomatorio.Size = New System.Drawing.Size(72, 21)
        Me.bPadraoSomatorio.TabIndex = 130
        Me.bPadraoSomatorio.Text = "Padrão"
        Me.bPadraoSomatorio.UseVisualStyleBackColor = True
        '
        'bAbrir5
        '
        Me.bAbrir5.BackColor = System.Drawing.SystemColors.Control
        Me.bAbrir5.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bAbrir5.ForeColor = System.Drawing.Color.MediumBlue
        Me.bAbrir5.Location = New System.Drawing.Point(312, 40)
        Me.bAbrir5.Name = "bAbrir5"
        Me.bAbrir5.Size = New System.Drawing.Size(56, 21)
        Me.bAbrir5.TabIndex = 129
        Me.bAbrir5.Text = "Análise"
        Me.bAbrir5.UseVisualStyleBackColor = True
        '
        'dSomaMin
        '
        Me.dSomaMin.Location = New System.Drawing.Point(8, 40)
        Me.dSomaMin.Name = "dSomaMin"
        Me.dSomaMin.Size = New System.Drawing.Size(96, 21)
        Me.dSomaMin.TabIndex = 125
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 16)
        Me.Label5.TabIndex = 124
        Me.Label5.Text = "Mínimo"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dSomaMax
        '
        Me.dSomaMax.Location = New System.Drawing.Point(112, 40)
        Me.dSomaMax.Name = "dSomaMax"
        Me.dSomaMax.Size = New System.Drawing.Size(96, 21)
        Me.dSomaMax.TabIndex = 123
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(112, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 16)
        Me.Label4.TabIndex = 122
        Me.Label4.Text = "Máximo"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dPGr
        '
        Me.dPGr.Location = New System.Drawing.Point(56, 40)
        Me.dPGr.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.dPGr.Name = "dPGr"
        Me.dPGr.Size = New System.Drawing.Size(56, 21)
        Me.dPGr.TabIndex = 133
        Me.dPGr.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(56, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 16)
        Me.Label14.TabIndex = 132
        Me.Label14.Text = "Razão"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dPGs
        '
        Me.dPGs.Location = New System.Drawing.Point(120, 40)
        Me.dPGs.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.dPGs.Name = "dPGs"
        Me.dPGs.Size = New System.Drawing.Size(64, 21)
        Me.dPGs.TabIndex = 131
        Me.dPGs.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(120, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 16)
        Me.Label15.TabIndex = 130
        Me.Label15.Text = "Seq. Min."
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dPAr
        '
        Me.dPAr.Location = New System.Drawing.Point(56, 88)
        Me.dPAr.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dPAr.Name = "dPAr"
        Me.dPAr.Size = New System.Drawing.Size(56, 21)
        Me.dPAr.TabIndex = 129
        Me.dPAr.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(56, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 16)
        Me.Label7.TabIndex = 128
        Me.Label7.Text = "Razão"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dPAs
        '
        Me.dPAs.Location = New System.Drawing.Point(120, 88)
        Me.dPAs.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.dPAs.Name = "dPAs"
        Me.dPAs.Size = New System.Drawing.Size(64, 21)
        Me.dPAs.TabIndex = 127
        Me.dPAs.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(120, 72)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(64, 16)
        Me.Label13.TabIndex = 126
        Me.Label13.Text = "Seq. Min."
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ckPA
        '
        Me.ckPA.AutoSize = True
        Me.ckPA.Location = New System.Drawing.Point(8, 90)
        Me.ckPA.Name = "ckPA"
        Me.ckPA.Size = New System.Drawing.Size(41, 17)
        Me.ckPA.TabIndex = 4
        Me.ckPA.Text = "PA"
        Me.ckPA.UseVisualStyleBackColor = True
        '
        'ckPG
        '
        Me.ckPG.AutoSize = True
        Me.ckPG.Location = New System.Drawing.Point(8, 42)
        Me.ckPG.Name = "ckPG"
        Me.ckPG.Size = New System.Drawing.Size(42, 17)
        Me.ckPG.TabIndex = 3
        Me.ckPG.Text = "PG"
        Me.ckPG.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.ckOpEliminar)
        Me.GroupBox5.Controls.Add(Me.dVarX)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.dVarN)
        Me.GroupBox5.Location = New System.Drawing.Point(400, 192)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(336, 120)
        Me.GroupBox5.TabIndex = 127
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Eliminar por concursos"
        '
        'ckOpEliminar
        '
        Me.ckOpEliminar.Checked = True
        Me.ckOpEliminar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckOpEliminar.Location = New System.Drawing.Point(8, 64)
        Me.ckOpEliminar.Name = "ckOpEliminar"
        Me.ckOpEliminar.Size = New System.Drawing.Size(120, 48)
        Me.ckOpEliminar.TabIndex = 130
        Me.ckOpEliminar.Text = "Maior ou igual ao número de acertos"
        Me.ckOpEliminar.UseVisualStyleBackColor = True
        '
        'dVarX
        '
        Me.dVarX.Location = New System.Drawing.Point(72, 40)
        Me.dVarX.Name = "dVarX"
        Me.dVarX.Size = New System.Drawing.Size(56, 21)
        Me.dVarX.TabIndex = 129
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(136, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(192, 88)
        Me.Label8.TabIndex = 123
        Me.Label8.Text = "Elimina as combinações com base na quantidade de acertos em concursos anteriores." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Concs - Últimos conc" &
        "ursos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Acertos - Quantidade de acertos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Opção - Maior que / menor que"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(72, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 16)
        Me.Label9.TabIndex = 128
        Me.Label9.Text = "Concs."
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 16)
        Me.Label10.TabIndex = 126
        Me.Label10.Text = "Acertos"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dVarN
        '
        Me.dVarN.Location = New System.Drawing.Point(8, 40)
        Me.dVarN.Name = "dVarN"
        Me.dVarN.Size = New System.Drawing.Size(56, 21)
        Me.dVarN.TabIndex = 127
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.dArquivoFiltro)
        Me.GroupBox6.Controls.Add(Me.bCarregarFiltro)
        Me.GroupBox6.Controls.Add(Me.bSalvar)
        Me.GroupBox6.Location = New System.Drawing.Point(8, 40)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(744, 56)
        Me.GroupBox6.TabIndex = 128
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Carregar/Salvar filtros"
        '
        'dArquivoFiltro
        '
        Me.dArquivoFiltro.FormattingEnabled = True
        Me.dArquivoFiltro.Location = New System.Drawing.Point(120, 24)
        Me.dArquivoFiltro.Name = "dArquivoFiltro"
        Me.dArquivoFiltro.Size = New System.Drawing.Size(464, 21)
        Me.dArquivoFiltro.TabIndex = 118
        '
        'bCarregarFiltro
        '
        Me.bCarregarFiltro.BackColor = System.Drawing.SystemColors.Control
        Me.bCarregarFiltro.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bCarregarFiltro.Location = New System.Drawing.Point(592, 24)
        Me.bCarregarFiltro.Name = "bCarregarFiltro"
        Me.bCarregarFiltro.Size = New System.Drawing.Size(144, 21)
        Me.bCarregarFiltro.TabIndex = 117
        Me.bCarregarFiltro.Text = "Carregar filtro salvo"
        Me.bCarregarFiltro.UseVisualStyleBackColor = True
        '
        'bSalvar
        '
        Me.bSalvar.BackColor = System.Drawing.SystemColors.Control
        Me.bSalvar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bSalvar.ForeColor = System.Drawing.Color.MediumBlue
        Me.bSalvar.Location = New System.Drawing.Point(8, 24)
        Me.bSalvar.Name = "bSalvar"
        Me.bSalvar.Size = New System.Drawing.Size(96, 21)
        Me.bSalvar.TabIndex = 116
        Me.bSalvar.Text = "Salvar filtro"
        Me.bSalvar.UseVisualStyleBackColor = True
        '
        'ckArquivos
        '
        Me.ckArquivos.FormattingEnabled = True
        Me.ckArquivos.Location = New System.Drawing.Point(96, 6)
        Me.ckArquivos.Name = "ckArquivos"
        Me.ckArquivos.Size = New System.Drawing.Size(640, 68)
        Me.ckArquivos.TabIndex = 128
        '
        'lAtt
        '
        Me.lAtt.Location = New System.Drawing.Point(8, 8)
        Me.lAtt.Name = "lAtt"
        Me.lAtt.Size = New System.Drawing.Size(88, 64)
        Me.lAtt.TabIndex = 127
        Me.lAtt.Text = "Arquivos de combs. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(clique para atualizar)"
        Me.lAtt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lista
        '
        Me.Lista.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.Lista.FullRowSelect = True
        Me.Lista.GridLines = True
        Me.Lista.Location = New System.Drawing.Point(8, 142)
        Me.Lista.Name = "Lista"
        Me.Lista.Size = New System.Drawing.Size(728, 250)
        Me.Lista.TabIndex = 126
        Me.Lista.UseCompatibleStateImageBehavior = False
        Me.Lista.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Tópico"
        Me.ColumnHeader1.Width = 400
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Informação"
        Me.ColumnHeader2.Width = 300
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Panel1.Location = New System.Drawing.Point(8, 118)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(728, 8)
        Me.Panel1.TabIndex = 125
        '
        'lStatus
        '
        Me.lStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lStatus.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lStatus.Location = New System.Drawing.Point(448, 86)
        Me.lStatus.Name = "lStatus"
        Me.lStatus.Size = New System.Drawing.Size(288, 21)
        Me.lStatus.TabIndex = 124
        Me.lStatus.Text = "Aguardando..."
        Me.lStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PB
        '
        Me.PB.Location = New System.Drawing.Point(96, 86)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(344, 21)
        Me.PB.TabIndex = 120
        '
        'bFiltrar
        '
        Me.bFiltrar.BackColor = System.Drawing.SystemColors.Control
        Me.bFiltrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bFiltrar.Location = New System.Drawing.Point(8, 86)
        Me.bFiltrar.Name = "bFiltrar"
        Me.bFiltrar.Size = New System.Drawing.Size(80, 21)
        Me.bFiltrar.TabIndex = 117
        Me.bFiltrar.Text = "Filtrar"
        Me.bFiltrar.UseVisualStyleBackColor = True
        '
        'dSobrarMax
        '
        Me.dSobrarMax.Location = New System.Drawing.Point(8, 40)
        Me.dSobrarMax.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.dSobrarMax.Name = "dSobrarMax"
        Me.dSobrarMax.Size = New System.Drawing.Size(80, 21)
        Me.dSobrarMax.TabIndex = 131
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(96, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(232, 16)
        Me.Label11.TabIndex = 130
        Me.Label11.Text = "Ao final, sobrar ao menos X combs."
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label17)
        Me.GroupBox8.Controls.Add(Me.Label12)
        Me.GroupBox8.Controls.Add(Me.Label11)
        Me.GroupBox8.Controls.Add(Me.dSobrarMax)
        Me.GroupBox8.Location = New System.Drawing.Point(400, 320)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(336, 72)
        Me.GroupBox8.TabIndex = 5
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Limitador de combinações"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(8, 24)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(80, 16)
        Me.Label17.TabIndex = 133
        Me.Label17.Text = "Quantidade"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(95, 40)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(233, 21)
        Me.Label12.TabIndex = 132
        Me.Label12.Text = "Para desativar digite zero (0)."
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(8, 104)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(752, 424)
        Me.TabControl1.TabIndex = 138
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox8)
        Me.TabPage1.Controls.Add(Me.gbSomatorio)
        Me.TabPage1.Controls.Add(Me.gbGrupos)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(744, 398)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Configurações gerais"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.dPGr)
        Me.GroupBox4.Controls.Add(Me.bAbrir4)
        Me.GroupBox4.Controls.Add(Me.ckPG)
        Me.GroupBox4.Controls.Add(Me.ckPA)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.dPAs)
        Me.GroupBox4.Controls.Add(Me.dPGs)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.dPAr)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 192)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(376, 120)
        Me.GroupBox4.TabIndex = 136
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Progressões (PA e PG)"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(200, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(168, 56)
        Me.Label16.TabIndex = 137
        Me.Label16.Text = "Elimina as progressões contidas nas combinações a partir da sequência mínima naqu" &
    "ela razão específica."
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bAbrir4
        '
        Me.bAbrir4.BackColor = System.Drawing.SystemColors.Control
        Me.bAbrir4.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bAbrir4.ForeColor = System.Drawing.Color.MediumBlue
        Me.bAbrir4.Location = New System.Drawing.Point(312, 88)
        Me.bAbrir4.Name = "bAbrir4"
        Me.bAbrir4.Size = New System.Drawing.Size(56, 21)
        Me.bAbrir4.TabIndex = 135
        Me.bAbrir4.Text = "Análise"
        Me.bAbrir4.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox9)
        Me.TabPage3.Controls.Add(Me.GroupBox1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(744, 398)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Configurações numéricas"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.ckSeqNum)
        Me.GroupBox9.Controls.Add(Me.dSeqNum)
        Me.GroupBox9.Controls.Add(Me.bAddSeqNum)
        Me.GroupBox9.Controls.Add(Me.ListaS)
        Me.GroupBox9.Location = New System.Drawing.Point(192, 8)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(544, 384)
        Me.GroupBox9.TabIndex = 127
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Sequências numéricas (adicione em ordem numérica)"
        '
        'ckSeqNum
        '
        Me.ckSeqNum.BackColor = System.Drawing.Color.White
        Me.ckSeqNum.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ckSeqNum.Checked = True
        Me.ckSeqNum.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckSeqNum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckSeqNum.ForeColor = System.Drawing.Color.MediumBlue
        Me.ckSeqNum.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ckSeqNum.Location = New System.Drawing.Point(440, 0)
        Me.ckSeqNum.Name = "ckSeqNum"
        Me.ckSeqNum.Size = New System.Drawing.Size(98, 17)
        Me.ckSeqNum.TabIndex = 125
        Me.ckSeqNum.Text = "PERMITIR"
        Me.ckSeqNum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TipAjuda.SetToolTip(Me.ckSeqNum, "PERMITIR - A combinação que contém a sequência numérica listado abaixo será permi" &
        "tida." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DESCARTAR - A combinação que contém a sequência numérica listado a" &
        "baixo será descartada.")
        Me.ckSeqNum.UseVisualStyleBackColor = False
        '
        'dSeqNum
        '
        Me.dSeqNum.Location = New System.Drawing.Point(8, 24)
        Me.dSeqNum.Mask = "0-0"
        Me.dSeqNum.Name = "dSeqNum"
        Me.dSeqNum.Size = New System.Drawing.Size(440, 21)
        Me.dSeqNum.TabIndex = 124
        '
        'bAddSeqNum
        '
        Me.bAddSeqNum.BackColor = System.Drawing.SystemColors.Control
        Me.bAddSeqNum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bAddSeqNum.Location = New System.Drawing.Point(456, 24)
        Me.bAddSeqNum.Name = "bAddSeqNum"
        Me.bAddSeqNum.Size = New System.Drawing.Size(80, 21)
        Me.bAddSeqNum.TabIndex = 123
        Me.bAddSeqNum.Text = "Adicionar"
        Me.bAddSeqNum.UseVisualStyleBackColor = True
        '
        'ListaS
        '
        Me.ListaS.FormattingEnabled = True
        Me.ListaS.Location = New System.Drawing.Point(8, 56)
        Me.ListaS.Name = "ListaS"
        Me.ListaS.Size = New System.Drawing.Size(528, 316)
        Me.ListaS.TabIndex = 122
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Transparent
        Me.TabPage2.Controls.Add(Me.lAtt)
        Me.TabPage2.Controls.Add(Me.ckArquivos)
        Me.TabPage2.Controls.Add(Me.bFiltrar)
        Me.TabPage2.Controls.Add(Me.PB)
        Me.TabPage2.Controls.Add(Me.Lista)
        Me.TabPage2.Controls.Add(Me.lStatus)
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(744, 398)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "EXECUTAR FILTRO DE COMBINAÇÕES"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Panel2.Controls.Add(Me.lTitulo)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(936, 32)
        Me.Panel2.TabIndex = 231
        '
        'lTitulo
        '
        Me.lTitulo.AutoSize = True
        Me.lTitulo.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTitulo.ForeColor = System.Drawing.Color.White
        Me.lTitulo.Location = New System.Drawing.Point(8, 8)
        Me.lTitulo.Name = "lTitulo"
        Me.lTitulo.Size = New System.Drawing.Size(219, 17)
        Me.lTitulo.TabIndex = 101
        Me.lTitulo.Text = "Filtrar combinações criadas"
        '
        'TipAjuda
        '
        Me.TipAjuda.IsBalloon = True
        '
        'fm3_filtros
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(765, 537)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "fm3_filtros"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        Me.gbGrupos.ResumeLayout(False)
        Me.gbGrupos.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbSomatorio.ResumeLayout(False)
        CType(Me.dSomaMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dSomaMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dPGr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dPGs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dPAr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dPAs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.dVarX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dVarN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        CType(Me.dSobrarMax, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbGrupos As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ListaGH As System.Windows.Forms.ListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ListaGV As System.Windows.Forms.ListBox
    Friend WithEvents bAddGH As System.Windows.Forms.Button
    Friend WithEvents bAddGV As System.Windows.Forms.Button
    Friend WithEvents ListaI As System.Windows.Forms.CheckedListBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents gbSomatorio As System.Windows.Forms.GroupBox
    Friend WithEvents dSomaMin As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dSomaMax As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents bAddGP As System.Windows.Forms.Button
    Friend WithEvents ListaGP As System.Windows.Forms.ListBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ckPG As System.Windows.Forms.CheckBox
    Friend WithEvents ckPA As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents dVarX As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents dVarN As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents dArquivoFiltro As System.Windows.Forms.ComboBox
    Friend WithEvents bCarregarFiltro As System.Windows.Forms.Button
    Friend WithEvents bSalvar As System.Windows.Forms.Button
    Friend WithEvents bFiltrar As System.Windows.Forms.Button
    Friend WithEvents dSeqGP As System.Windows.Forms.MaskedTextBox
    Friend WithEvents dSeqGV As System.Windows.Forms.MaskedTextBox
    Friend WithEvents dSeqGH As System.Windows.Forms.MaskedTextBox
    Friend WithEvents PB As System.Windows.Forms.ProgressBar
    Friend WithEvents lStatus As System.Windows.Forms.Label
    Friend WithEvents dSobrarMax As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Lista As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ckPermGrupo As System.Windows.Forms.CheckBox
    Friend WithEvents bColarGV As System.Windows.Forms.Button
    Friend WithEvents bColarGH As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lAtt As System.Windows.Forms.Label
    Friend WithEvents bColarGP As System.Windows.Forms.Button
    Friend WithEvents bEliminar As System.Windows.Forms.Button
    Friend WithEvents ckArquivos As System.Windows.Forms.CheckedListBox
    Friend WithEvents dPGr As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents dPGs As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents dPAr As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dPAs As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents bAbrir1 As System.Windows.Forms.Button
    Friend WithEvents bAbrir3 As System.Windows.Forms.Button
    Friend WithEvents bAbrir2 As System.Windows.Forms.Button
    Friend WithEvents bAbrir5 As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents bAbrir4 As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lTitulo As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents bPadraoSomatorio As System.Windows.Forms.Button
    Friend WithEvents dSeqNum As System.Windows.Forms.MaskedTextBox
    Friend WithEvents bAddSeqNum As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ListaS As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ckSeqNum As System.Windows.Forms.CheckBox
    Friend WithEvents ckNumInd As System.Windows.Forms.CheckBox
    Friend WithEvents TipAjuda As System.Windows.Forms.ToolTip
    Friend WithEvents ckOpEliminar As System.Windows.Forms.CheckBox
    Friend WithEvents bAbrirNP As System.Windows.Forms.Button
    Friend WithEvents bColarNP As System.Windows.Forms.Button
    Friend WithEvents dSeqNP As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ListaNP As System.Windows.Forms.ListBox
    Friend WithEvents bAddNP As System.Windows.Forms.Button
End Class
