<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm1_volantes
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
        Me.lTitulo = New System.Windows.Forms.Label()
        Me.dDescricao = New System.Windows.Forms.TextBox()
        Me.bEfetuarOperacao = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dQuadrosVolante = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dPrefixo = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dMP01 = New System.Windows.Forms.TextBox()
        Me.dMP02 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dMP03 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dMP04 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dMP05 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dMP10 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dMP09 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.dMP08 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.dMP07 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.dMP06 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.dMP12 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.dMP11 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.dNumeroAA = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.dNumeroAB = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.dNumeroBA = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.dDifNumL = New System.Windows.Forms.NumericUpDown()
        Me.dVolanteAbrir = New System.Windows.Forms.ComboBox()
        Me.dNumeroAA2 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.dNumeroAA3 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.dNumeroAA4 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.dQM = New System.Windows.Forms.TextBox()
        Me.dQV = New System.Windows.Forms.TextBox()
        Me.dDifNumC = New System.Windows.Forms.NumericUpDown()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.dMPLX = New System.Windows.Forms.NumericUpDown()
        Me.ckOrdemLinha = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dMP16 = New System.Windows.Forms.TextBox()
        Me.dMP13 = New System.Windows.Forms.TextBox()
        Me.dMP15 = New System.Windows.Forms.TextBox()
        Me.dMP14 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.dQtdCol = New System.Windows.Forms.NumericUpDown()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.dQtdLinhas = New System.Windows.Forms.NumericUpDown()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.dNumeroBAE = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.dNumeroABE = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.dNumeroAAE = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.dTamCartao = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.dQtdCV = New System.Windows.Forms.NumericUpDown()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.bNovo = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.dMaxBolao = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dCotasLAA = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.dCotasUAB = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.dCotasUAA = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.dCotasDAB = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.dCotasDAA = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.dMarcaAB = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.dMarcaAA = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.dTeimoOP = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.dTeimoAB = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.dTeimoAA = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.bCodigo = New System.Windows.Forms.Button()
        Me.dInexato = New System.Windows.Forms.NumericUpDown()
        Me.Label49 = New System.Windows.Forms.Label()
        CType(Me.dQuadrosVolante, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dDifNumL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dDifNumC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dMPLX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dQtdCol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dQtdLinhas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dQtdCV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.dMaxBolao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.dInexato, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lTitulo
        '
        Me.lTitulo.AutoSize = True
        Me.lTitulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTitulo.ForeColor = System.Drawing.Color.Brown
        Me.lTitulo.Location = New System.Drawing.Point(8, 8)
        Me.lTitulo.Name = "lTitulo"
        Me.lTitulo.Size = New System.Drawing.Size(221, 13)
        Me.lTitulo.TabIndex = 69
        Me.lTitulo.Text = "1.1. Loterias - Volantes (interno)"
        Me.lTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dDescricao
        '
        Me.dDescricao.BackColor = System.Drawing.Color.White
        Me.dDescricao.Location = New System.Drawing.Point(72, 24)
        Me.dDescricao.Name = "dDescricao"
        Me.dDescricao.Size = New System.Drawing.Size(352, 21)
        Me.dDescricao.TabIndex = 1
        '
        'bEfetuarOperacao
        '
        Me.bEfetuarOperacao.BackColor = System.Drawing.SystemColors.Control
        Me.bEfetuarOperacao.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bEfetuarOperacao.Location = New System.Drawing.Point(760, 400)
        Me.bEfetuarOperacao.Name = "bEfetuarOperacao"
        Me.bEfetuarOperacao.Size = New System.Drawing.Size(224, 40)
        Me.bEfetuarOperacao.TabIndex = 21
        Me.bEfetuarOperacao.Text = "Efetuar operação"
        Me.bEfetuarOperacao.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 16)
        Me.Label1.TabIndex = 67
        Me.Label1.Text = "Volante"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dQuadrosVolante
        '
        Me.dQuadrosVolante.Location = New System.Drawing.Point(344, 48)
        Me.dQuadrosVolante.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dQuadrosVolante.Name = "dQuadrosVolante"
        Me.dQuadrosVolante.Size = New System.Drawing.Size(80, 21)
        Me.dQuadrosVolante.TabIndex = 3
        Me.dQuadrosVolante.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(216, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 16)
        Me.Label2.TabIndex = 72
        Me.Label2.Text = "Quadros P/ Volante"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dPrefixo
        '
        Me.dPrefixo.BackColor = System.Drawing.Color.White
        Me.dPrefixo.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.dPrefixo.Location = New System.Drawing.Point(72, 48)
        Me.dPrefixo.MaxLength = 2
        Me.dPrefixo.Name = "dPrefixo"
        Me.dPrefixo.Size = New System.Drawing.Size(136, 21)
        Me.dPrefixo.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(32, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(32, 16)
        Me.Label9.TabIndex = 87
        Me.Label9.Text = "Pf."
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 136)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 16)
        Me.Label4.TabIndex = 90
        Me.Label4.Text = "MP 01 (X|Y)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dMP01
        '
        Me.dMP01.BackColor = System.Drawing.Color.White
        Me.dMP01.Location = New System.Drawing.Point(88, 136)
        Me.dMP01.Name = "dMP01"
        Me.dMP01.Size = New System.Drawing.Size(120, 21)
        Me.dMP01.TabIndex = 5
        '
        'dMP02
        '
        Me.dMP02.BackColor = System.Drawing.Color.White
        Me.dMP02.Location = New System.Drawing.Point(88, 160)
        Me.dMP02.Name = "dMP02"
        Me.dMP02.Size = New System.Drawing.Size(120, 21)
        Me.dMP02.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 160)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 16)
        Me.Label5.TabIndex = 92
        Me.Label5.Text = "MP 02 (X|Y)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dMP03
        '
        Me.dMP03.BackColor = System.Drawing.Color.White
        Me.dMP03.Location = New System.Drawing.Point(88, 184)
        Me.dMP03.Name = "dMP03"
        Me.dMP03.Size = New System.Drawing.Size(120, 21)
        Me.dMP03.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 184)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 16)
        Me.Label6.TabIndex = 94
        Me.Label6.Text = "MP 03 (X|Y)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dMP04
        '
        Me.dMP04.BackColor = System.Drawing.Color.White
        Me.dMP04.Location = New System.Drawing.Point(88, 208)
        Me.dMP04.Name = "dMP04"
        Me.dMP04.Size = New System.Drawing.Size(120, 21)
        Me.dMP04.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 208)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 16)
        Me.Label7.TabIndex = 96
        Me.Label7.Text = "MP 04 (X|Y)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dMP05
        '
        Me.dMP05.BackColor = System.Drawing.Color.White
        Me.dMP05.Location = New System.Drawing.Point(88, 232)
        Me.dMP05.Name = "dMP05"
        Me.dMP05.Size = New System.Drawing.Size(120, 21)
        Me.dMP05.TabIndex = 9
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 232)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 16)
        Me.Label8.TabIndex = 98
        Me.Label8.Text = "MP 05 (X|Y)"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dMP10
        '
        Me.dMP10.BackColor = System.Drawing.Color.White
        Me.dMP10.Location = New System.Drawing.Point(304, 160)
        Me.dMP10.Name = "dMP10"
        Me.dMP10.Size = New System.Drawing.Size(120, 21)
        Me.dMP10.TabIndex = 14
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(224, 160)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 16)
        Me.Label10.TabIndex = 108
        Me.Label10.Text = "MP 10 (X|Y)"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dMP09
        '
        Me.dMP09.BackColor = System.Drawing.Color.White
        Me.dMP09.Location = New System.Drawing.Point(304, 136)
        Me.dMP09.Name = "dMP09"
        Me.dMP09.Size = New System.Drawing.Size(120, 21)
        Me.dMP09.TabIndex = 13
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(224, 136)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 16)
        Me.Label11.TabIndex = 106
        Me.Label11.Text = "MP 09 (X|Y)"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dMP08
        '
        Me.dMP08.BackColor = System.Drawing.Color.White
        Me.dMP08.Location = New System.Drawing.Point(88, 304)
        Me.dMP08.Name = "dMP08"
        Me.dMP08.Size = New System.Drawing.Size(120, 21)
        Me.dMP08.TabIndex = 12
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(8, 304)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(88, 16)
        Me.Label12.TabIndex = 104
        Me.Label12.Text = "MP 08 (X|Y)"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dMP07
        '
        Me.dMP07.BackColor = System.Drawing.Color.White
        Me.dMP07.Location = New System.Drawing.Point(88, 280)
        Me.dMP07.Name = "dMP07"
        Me.dMP07.Size = New System.Drawing.Size(120, 21)
        Me.dMP07.TabIndex = 11
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(8, 280)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(88, 16)
        Me.Label13.TabIndex = 102
        Me.Label13.Text = "MP 07 (X|Y)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dMP06
        '
        Me.dMP06.BackColor = System.Drawing.Color.White
        Me.dMP06.Location = New System.Drawing.Point(88, 256)
        Me.dMP06.Name = "dMP06"
        Me.dMP06.Size = New System.Drawing.Size(120, 21)
        Me.dMP06.TabIndex = 10
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 256)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(88, 16)
        Me.Label14.TabIndex = 100
        Me.Label14.Text = "MP 06 (X|Y)"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dMP12
        '
        Me.dMP12.BackColor = System.Drawing.Color.White
        Me.dMP12.Location = New System.Drawing.Point(304, 208)
        Me.dMP12.Name = "dMP12"
        Me.dMP12.Size = New System.Drawing.Size(120, 21)
        Me.dMP12.TabIndex = 16
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(224, 208)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(88, 16)
        Me.Label15.TabIndex = 112
        Me.Label15.Text = "MP 12 (X|Y)"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dMP11
        '
        Me.dMP11.BackColor = System.Drawing.Color.White
        Me.dMP11.Location = New System.Drawing.Point(304, 184)
        Me.dMP11.Name = "dMP11"
        Me.dMP11.Size = New System.Drawing.Size(120, 21)
        Me.dMP11.TabIndex = 15
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(224, 184)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(88, 16)
        Me.Label16.TabIndex = 110
        Me.Label16.Text = "MP 11 (X|Y)"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dNumeroAA
        '
        Me.dNumeroAA.BackColor = System.Drawing.Color.White
        Me.dNumeroAA.Location = New System.Drawing.Point(152, 344)
        Me.dNumeroAA.Name = "dNumeroAA"
        Me.dNumeroAA.Size = New System.Drawing.Size(88, 21)
        Me.dNumeroAA.TabIndex = 17
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(8, 344)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(136, 16)
        Me.Label17.TabIndex = 114
        Me.Label17.Text = "Número La Ca (X|Y)"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dNumeroAB
        '
        Me.dNumeroAB.BackColor = System.Drawing.Color.White
        Me.dNumeroAB.Location = New System.Drawing.Point(152, 368)
        Me.dNumeroAB.Name = "dNumeroAB"
        Me.dNumeroAB.Size = New System.Drawing.Size(88, 21)
        Me.dNumeroAB.TabIndex = 18
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(8, 368)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(136, 16)
        Me.Label18.TabIndex = 116
        Me.Label18.Text = "Número La Cb (X|Y)"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dNumeroBA
        '
        Me.dNumeroBA.BackColor = System.Drawing.Color.White
        Me.dNumeroBA.Location = New System.Drawing.Point(152, 392)
        Me.dNumeroBA.Name = "dNumeroBA"
        Me.dNumeroBA.Size = New System.Drawing.Size(88, 21)
        Me.dNumeroBA.TabIndex = 19
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(8, 392)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(136, 16)
        Me.Label19.TabIndex = 118
        Me.Label19.Text = "Número Lb Ca (X|Y)"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(256, 344)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(80, 40)
        Me.Label20.TabIndex = 120
        Me.Label20.Text = "Diferença de números entre La/Lb"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dDifNumL
        '
        Me.dDifNumL.Location = New System.Drawing.Point(256, 392)
        Me.dDifNumL.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dDifNumL.Name = "dDifNumL"
        Me.dDifNumL.Size = New System.Drawing.Size(80, 21)
        Me.dDifNumL.TabIndex = 20
        Me.dDifNumL.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'dVolanteAbrir
        '
        Me.dVolanteAbrir.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dVolanteAbrir.FormattingEnabled = True
        Me.dVolanteAbrir.Location = New System.Drawing.Point(8, 40)
        Me.dVolanteAbrir.Name = "dVolanteAbrir"
        Me.dVolanteAbrir.Size = New System.Drawing.Size(616, 21)
        Me.dVolanteAbrir.TabIndex = 0
        '
        'dNumeroAA2
        '
        Me.dNumeroAA2.BackColor = System.Drawing.Color.White
        Me.dNumeroAA2.Location = New System.Drawing.Point(152, 424)
        Me.dNumeroAA2.Name = "dNumeroAA2"
        Me.dNumeroAA2.Size = New System.Drawing.Size(88, 21)
        Me.dNumeroAA2.TabIndex = 121
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(8, 424)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(136, 16)
        Me.Label21.TabIndex = 122
        Me.Label21.Text = "Núm. La Ca #2 (X|Y)"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dNumeroAA3
        '
        Me.dNumeroAA3.BackColor = System.Drawing.Color.White
        Me.dNumeroAA3.Location = New System.Drawing.Point(152, 448)
        Me.dNumeroAA3.Name = "dNumeroAA3"
        Me.dNumeroAA3.Size = New System.Drawing.Size(88, 21)
        Me.dNumeroAA3.TabIndex = 123
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(8, 448)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(136, 16)
        Me.Label22.TabIndex = 124
        Me.Label22.Text = "Núm. La Ca #3 (X|Y)"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dNumeroAA4
        '
        Me.dNumeroAA4.BackColor = System.Drawing.Color.White
        Me.dNumeroAA4.Location = New System.Drawing.Point(152, 472)
        Me.dNumeroAA4.Name = "dNumeroAA4"
        Me.dNumeroAA4.Size = New System.Drawing.Size(88, 21)
        Me.dNumeroAA4.TabIndex = 125
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(8, 472)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(136, 16)
        Me.Label23.TabIndex = 126
        Me.Label23.Text = "Núm. La Ca #4 (X|Y)"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(288, 424)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(72, 16)
        Me.Label24.TabIndex = 127
        Me.Label24.Text = "Q.M. (X|Y)"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(288, 448)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(72, 16)
        Me.Label25.TabIndex = 128
        Me.Label25.Text = "Q.V. (X|Y)"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dQM
        '
        Me.dQM.BackColor = System.Drawing.Color.White
        Me.dQM.Location = New System.Drawing.Point(360, 424)
        Me.dQM.Name = "dQM"
        Me.dQM.Size = New System.Drawing.Size(48, 21)
        Me.dQM.TabIndex = 129
        '
        'dQV
        '
        Me.dQV.BackColor = System.Drawing.Color.White
        Me.dQV.Location = New System.Drawing.Point(360, 448)
        Me.dQV.Name = "dQV"
        Me.dQV.Size = New System.Drawing.Size(48, 21)
        Me.dQV.TabIndex = 130
        '
        'dDifNumC
        '
        Me.dDifNumC.Location = New System.Drawing.Point(344, 392)
        Me.dDifNumC.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dDifNumC.Name = "dDifNumC"
        Me.dDifNumC.Size = New System.Drawing.Size(80, 21)
        Me.dDifNumC.TabIndex = 131
        Me.dDifNumC.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(344, 344)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(80, 40)
        Me.Label26.TabIndex = 132
        Me.Label26.Text = "Diferença de números entre Ca/Cb"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(56, 88)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(232, 16)
        Me.Label27.TabIndex = 134
        Me.Label27.Text = "Marcação Horizontal dos MP Lateral (X)"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dMPLX
        '
        Me.dMPLX.Location = New System.Drawing.Point(304, 88)
        Me.dMPLX.Name = "dMPLX"
        Me.dMPLX.Size = New System.Drawing.Size(120, 21)
        Me.dMPLX.TabIndex = 135
        '
        'ckOrdemLinha
        '
        Me.ckOrdemLinha.AutoSize = True
        Me.ckOrdemLinha.Location = New System.Drawing.Point(288, 472)
        Me.ckOrdemLinha.Name = "ckOrdemLinha"
        Me.ckOrdemLinha.Size = New System.Drawing.Size(118, 17)
        Me.ckOrdemLinha.TabIndex = 136
        Me.ckOrdemLinha.Text = "Ordem em linha"
        Me.ckOrdemLinha.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dMP16)
        Me.GroupBox1.Controls.Add(Me.dMP13)
        Me.GroupBox1.Controls.Add(Me.dMP15)
        Me.GroupBox1.Controls.Add(Me.dMP14)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.Label37)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.dMP01)
        Me.GroupBox1.Controls.Add(Me.dMP02)
        Me.GroupBox1.Controls.Add(Me.dMP03)
        Me.GroupBox1.Controls.Add(Me.dMP04)
        Me.GroupBox1.Controls.Add(Me.dMP05)
        Me.GroupBox1.Controls.Add(Me.dMP06)
        Me.GroupBox1.Controls.Add(Me.dMP07)
        Me.GroupBox1.Controls.Add(Me.dMP08)
        Me.GroupBox1.Controls.Add(Me.dMP12)
        Me.GroupBox1.Controls.Add(Me.dMP09)
        Me.GroupBox1.Controls.Add(Me.dMP11)
        Me.GroupBox1.Controls.Add(Me.dMP10)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ckOrdemLinha)
        Me.GroupBox1.Controls.Add(Me.dDescricao)
        Me.GroupBox1.Controls.Add(Me.dMPLX)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.dPrefixo)
        Me.GroupBox1.Controls.Add(Me.dDifNumC)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.dQuadrosVolante)
        Me.GroupBox1.Controls.Add(Me.dQV)
        Me.GroupBox1.Controls.Add(Me.dQM)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.dNumeroAA4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.dNumeroAA3)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.dNumeroAA2)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.dDifNumL)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.dNumeroBA)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.dNumeroAB)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.dNumeroAA)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 80)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(432, 504)
        Me.GroupBox1.TabIndex = 137
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Volantes normais"
        '
        'dMP16
        '
        Me.dMP16.BackColor = System.Drawing.Color.White
        Me.dMP16.Location = New System.Drawing.Point(304, 304)
        Me.dMP16.Name = "dMP16"
        Me.dMP16.Size = New System.Drawing.Size(120, 21)
        Me.dMP16.TabIndex = 140
        '
        'dMP13
        '
        Me.dMP13.BackColor = System.Drawing.Color.White
        Me.dMP13.Location = New System.Drawing.Point(304, 232)
        Me.dMP13.Name = "dMP13"
        Me.dMP13.Size = New System.Drawing.Size(120, 21)
        Me.dMP13.TabIndex = 137
        '
        'dMP15
        '
        Me.dMP15.BackColor = System.Drawing.Color.White
        Me.dMP15.Location = New System.Drawing.Point(304, 280)
        Me.dMP15.Name = "dMP15"
        Me.dMP15.Size = New System.Drawing.Size(120, 21)
        Me.dMP15.TabIndex = 139
        '
        'dMP14
        '
        Me.dMP14.BackColor = System.Drawing.Color.White
        Me.dMP14.Location = New System.Drawing.Point(304, 256)
        Me.dMP14.Name = "dMP14"
        Me.dMP14.Size = New System.Drawing.Size(120, 21)
        Me.dMP14.TabIndex = 138
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(224, 232)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(88, 16)
        Me.Label35.TabIndex = 141
        Me.Label35.Text = "MP 13 (X|Y)"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(224, 304)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(88, 16)
        Me.Label36.TabIndex = 144
        Me.Label36.Text = "MP 16 (X|Y)"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(224, 256)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(88, 16)
        Me.Label37.TabIndex = 142
        Me.Label37.Text = "MP 14 (X|Y)"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(224, 280)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(88, 16)
        Me.Label38.TabIndex = 143
        Me.Label38.Text = "MP 15 (X|Y)"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.dQtdCol)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.dQtdLinhas)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.dNumeroBAE)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.dNumeroABE)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.dNumeroAAE)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Location = New System.Drawing.Point(448, 80)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(272, 184)
        Me.GroupBox2.TabIndex = 138
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Volante especial"
        '
        'dQtdCol
        '
        Me.dQtdCol.Location = New System.Drawing.Point(96, 152)
        Me.dQtdCol.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dQtdCol.Name = "dQtdCol"
        Me.dQtdCol.Size = New System.Drawing.Size(80, 21)
        Me.dQtdCol.TabIndex = 135
        Me.dQtdCol.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(96, 104)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(80, 40)
        Me.Label31.TabIndex = 136
        Me.Label31.Text = "Quantidade de colunas"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dQtdLinhas
        '
        Me.dQtdLinhas.Location = New System.Drawing.Point(8, 152)
        Me.dQtdLinhas.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dQtdLinhas.Name = "dQtdLinhas"
        Me.dQtdLinhas.Size = New System.Drawing.Size(80, 21)
        Me.dQtdLinhas.TabIndex = 133
        Me.dQtdLinhas.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(8, 104)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(80, 40)
        Me.Label32.TabIndex = 134
        Me.Label32.Text = "Quantidade de linhas"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dNumeroBAE
        '
        Me.dNumeroBAE.BackColor = System.Drawing.Color.White
        Me.dNumeroBAE.Location = New System.Drawing.Point(152, 72)
        Me.dNumeroBAE.Name = "dNumeroBAE"
        Me.dNumeroBAE.Size = New System.Drawing.Size(112, 21)
        Me.dNumeroBAE.TabIndex = 121
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(8, 72)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(136, 16)
        Me.Label28.TabIndex = 124
        Me.Label28.Text = "Número Lb Ca (X|Y)"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dNumeroABE
        '
        Me.dNumeroABE.BackColor = System.Drawing.Color.White
        Me.dNumeroABE.Location = New System.Drawing.Point(152, 48)
        Me.dNumeroABE.Name = "dNumeroABE"
        Me.dNumeroABE.Size = New System.Drawing.Size(112, 21)
        Me.dNumeroABE.TabIndex = 120
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(8, 48)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(136, 16)
        Me.Label29.TabIndex = 123
        Me.Label29.Text = "Número La Cb (X|Y)"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dNumeroAAE
        '
        Me.dNumeroAAE.BackColor = System.Drawing.Color.White
        Me.dNumeroAAE.Location = New System.Drawing.Point(152, 24)
        Me.dNumeroAAE.Name = "dNumeroAAE"
        Me.dNumeroAAE.Size = New System.Drawing.Size(112, 21)
        Me.dNumeroAAE.TabIndex = 119
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(8, 24)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(136, 16)
        Me.Label30.TabIndex = 122
        Me.Label30.Text = "Número La Ca (X|Y)"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.dInexato)
        Me.GroupBox3.Controls.Add(Me.Label49)
        Me.GroupBox3.Controls.Add(Me.dTamCartao)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.dQtdCV)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Location = New System.Drawing.Point(448, 456)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(272, 128)
        Me.GroupBox3.TabIndex = 139
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Cartão"
        '
        'dTamCartao
        '
        Me.dTamCartao.BackColor = System.Drawing.Color.White
        Me.dTamCartao.Location = New System.Drawing.Point(152, 96)
        Me.dTamCartao.Name = "dTamCartao"
        Me.dTamCartao.Size = New System.Drawing.Size(104, 21)
        Me.dTamCartao.TabIndex = 137
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(8, 96)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(144, 24)
        Me.Label34.TabIndex = 138
        Me.Label34.Text = "Tamanho Cartão (X|Y)"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dQtdCV
        '
        Me.dQtdCV.Location = New System.Drawing.Point(152, 24)
        Me.dQtdCV.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.dQtdCV.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dQtdCV.Name = "dQtdCV"
        Me.dQtdCV.Size = New System.Drawing.Size(80, 21)
        Me.dQtdCV.TabIndex = 135
        Me.dQtdCV.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(8, 24)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(128, 16)
        Me.Label33.TabIndex = 136
        Me.Label33.Text = "Qtd. cartao vertical"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bNovo
        '
        Me.bNovo.BackColor = System.Drawing.SystemColors.Control
        Me.bNovo.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bNovo.Location = New System.Drawing.Point(640, 40)
        Me.bNovo.Name = "bNovo"
        Me.bNovo.Size = New System.Drawing.Size(80, 24)
        Me.bNovo.TabIndex = 140
        Me.bNovo.Text = "NOVO"
        Me.bNovo.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.dMaxBolao)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.dCotasLAA)
        Me.GroupBox4.Controls.Add(Me.Label40)
        Me.GroupBox4.Controls.Add(Me.dCotasUAB)
        Me.GroupBox4.Controls.Add(Me.Label39)
        Me.GroupBox4.Controls.Add(Me.dCotasUAA)
        Me.GroupBox4.Controls.Add(Me.Label41)
        Me.GroupBox4.Controls.Add(Me.dCotasDAB)
        Me.GroupBox4.Controls.Add(Me.Label42)
        Me.GroupBox4.Controls.Add(Me.dCotasDAA)
        Me.GroupBox4.Controls.Add(Me.Label43)
        Me.GroupBox4.Location = New System.Drawing.Point(448, 272)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(272, 176)
        Me.GroupBox4.TabIndex = 139
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Bolão - Cotas"
        '
        'dMaxBolao
        '
        Me.dMaxBolao.Location = New System.Drawing.Point(152, 144)
        Me.dMaxBolao.Name = "dMaxBolao"
        Me.dMaxBolao.Size = New System.Drawing.Size(112, 21)
        Me.dMaxBolao.TabIndex = 137
        Me.dMaxBolao.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 144)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(136, 16)
        Me.Label3.TabIndex = 129
        Me.Label3.Text = "MaxBolao"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dCotasLAA
        '
        Me.dCotasLAA.BackColor = System.Drawing.Color.White
        Me.dCotasLAA.Location = New System.Drawing.Point(152, 120)
        Me.dCotasLAA.Name = "dCotasLAA"
        Me.dCotasLAA.Size = New System.Drawing.Size(112, 21)
        Me.dCotasLAA.TabIndex = 127
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(8, 120)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(136, 16)
        Me.Label40.TabIndex = 128
        Me.Label40.Text = "Limite La Ca (X|Y)"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dCotasUAB
        '
        Me.dCotasUAB.BackColor = System.Drawing.Color.White
        Me.dCotasUAB.Location = New System.Drawing.Point(152, 96)
        Me.dCotasUAB.Name = "dCotasUAB"
        Me.dCotasUAB.Size = New System.Drawing.Size(112, 21)
        Me.dCotasUAB.TabIndex = 125
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(8, 96)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(136, 16)
        Me.Label39.TabIndex = 126
        Me.Label39.Text = "Unidade La Cb (X|Y)"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dCotasUAA
        '
        Me.dCotasUAA.BackColor = System.Drawing.Color.White
        Me.dCotasUAA.Location = New System.Drawing.Point(152, 72)
        Me.dCotasUAA.Name = "dCotasUAA"
        Me.dCotasUAA.Size = New System.Drawing.Size(112, 21)
        Me.dCotasUAA.TabIndex = 121
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(8, 72)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(136, 16)
        Me.Label41.TabIndex = 124
        Me.Label41.Text = "Unidade La Ca (X|Y)"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dCotasDAB
        '
        Me.dCotasDAB.BackColor = System.Drawing.Color.White
        Me.dCotasDAB.Location = New System.Drawing.Point(152, 48)
        Me.dCotasDAB.Name = "dCotasDAB"
        Me.dCotasDAB.Size = New System.Drawing.Size(112, 21)
        Me.dCotasDAB.TabIndex = 120
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(8, 48)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(136, 16)
        Me.Label42.TabIndex = 123
        Me.Label42.Text = "Dezena La Cb (X|Y)"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dCotasDAA
        '
        Me.dCotasDAA.BackColor = System.Drawing.Color.White
        Me.dCotasDAA.Location = New System.Drawing.Point(152, 24)
        Me.dCotasDAA.Name = "dCotasDAA"
        Me.dCotasDAA.Size = New System.Drawing.Size(112, 21)
        Me.dCotasDAA.TabIndex = 119
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(8, 24)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(136, 16)
        Me.Label43.TabIndex = 122
        Me.Label43.Text = "Dezena La Ca (X|Y)"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.dMarcaAB)
        Me.GroupBox5.Controls.Add(Me.Label44)
        Me.GroupBox5.Controls.Add(Me.dMarcaAA)
        Me.GroupBox5.Controls.Add(Me.Label45)
        Me.GroupBox5.Location = New System.Drawing.Point(728, 80)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(272, 80)
        Me.GroupBox5.TabIndex = 140
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "QTD Marca"
        '
        'dMarcaAB
        '
        Me.dMarcaAB.BackColor = System.Drawing.Color.White
        Me.dMarcaAB.Location = New System.Drawing.Point(152, 48)
        Me.dMarcaAB.Name = "dMarcaAB"
        Me.dMarcaAB.Size = New System.Drawing.Size(112, 21)
        Me.dMarcaAB.TabIndex = 125
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(8, 48)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(136, 16)
        Me.Label44.TabIndex = 127
        Me.Label44.Text = "Número La Cb (X|Y)"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dMarcaAA
        '
        Me.dMarcaAA.BackColor = System.Drawing.Color.White
        Me.dMarcaAA.Location = New System.Drawing.Point(152, 24)
        Me.dMarcaAA.Name = "dMarcaAA"
        Me.dMarcaAA.Size = New System.Drawing.Size(112, 21)
        Me.dMarcaAA.TabIndex = 124
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(8, 24)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(136, 16)
        Me.Label45.TabIndex = 126
        Me.Label45.Text = "Número La Ca (X|Y)"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.dTeimoOP)
        Me.GroupBox6.Controls.Add(Me.Label48)
        Me.GroupBox6.Controls.Add(Me.dTeimoAB)
        Me.GroupBox6.Controls.Add(Me.Label46)
        Me.GroupBox6.Controls.Add(Me.dTeimoAA)
        Me.GroupBox6.Controls.Add(Me.Label47)
        Me.GroupBox6.Location = New System.Drawing.Point(728, 184)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(272, 104)
        Me.GroupBox6.TabIndex = 141
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Teimosinha"
        '
        'dTeimoOP
        '
        Me.dTeimoOP.BackColor = System.Drawing.Color.White
        Me.dTeimoOP.Location = New System.Drawing.Point(152, 72)
        Me.dTeimoOP.Name = "dTeimoOP"
        Me.dTeimoOP.Size = New System.Drawing.Size(112, 21)
        Me.dTeimoOP.TabIndex = 128
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(8, 72)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(136, 16)
        Me.Label48.TabIndex = 129
        Me.Label48.Text = "Opções (sep. por |)"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dTeimoAB
        '
        Me.dTeimoAB.BackColor = System.Drawing.Color.White
        Me.dTeimoAB.Location = New System.Drawing.Point(152, 48)
        Me.dTeimoAB.Name = "dTeimoAB"
        Me.dTeimoAB.Size = New System.Drawing.Size(112, 21)
        Me.dTeimoAB.TabIndex = 125
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(8, 48)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(136, 16)
        Me.Label46.TabIndex = 127
        Me.Label46.Text = "Número La Cb (X|Y)"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dTeimoAA
        '
        Me.dTeimoAA.BackColor = System.Drawing.Color.White
        Me.dTeimoAA.Location = New System.Drawing.Point(152, 24)
        Me.dTeimoAA.Name = "dTeimoAA"
        Me.dTeimoAA.Size = New System.Drawing.Size(112, 21)
        Me.dTeimoAA.TabIndex = 124
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(8, 24)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(136, 16)
        Me.Label47.TabIndex = 126
        Me.Label47.Text = "Número La Ca (X|Y)"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bCodigo
        '
        Me.bCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.bCodigo.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bCodigo.Location = New System.Drawing.Point(760, 464)
        Me.bCodigo.Name = "bCodigo"
        Me.bCodigo.Size = New System.Drawing.Size(224, 40)
        Me.bCodigo.TabIndex = 142
        Me.bCodigo.Text = "Código pronto"
        Me.bCodigo.UseVisualStyleBackColor = True
        '
        'dInexato
        '
        Me.dInexato.Location = New System.Drawing.Point(152, 56)
        Me.dInexato.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.dInexato.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.dInexato.Name = "dInexato"
        Me.dInexato.Size = New System.Drawing.Size(80, 21)
        Me.dInexato.TabIndex = 139
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(8, 56)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(128, 32)
        Me.Label49.TabIndex = 140
        Me.Label49.Text = "Inexato (n total primo)"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fm1_volantes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 593)
        Me.Controls.Add(Me.bCodigo)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.bNovo)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.dVolanteAbrir)
        Me.Controls.Add(Me.lTitulo)
        Me.Controls.Add(Me.bEfetuarOperacao)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "fm1_volantes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        CType(Me.dQuadrosVolante, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dDifNumL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dDifNumC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dMPLX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.dQtdCol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dQtdLinhas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.dQtdCV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.dMaxBolao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.dInexato, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lTitulo As System.Windows.Forms.Label
    Friend WithEvents dDescricao As System.Windows.Forms.TextBox
    Friend WithEvents bEfetuarOperacao As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dQuadrosVolante As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dPrefixo As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dMP01 As System.Windows.Forms.TextBox
    Friend WithEvents dMP02 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dMP03 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dMP04 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dMP05 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dMP10 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents dMP09 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents dMP08 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents dMP07 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents dMP06 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents dMP12 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents dMP11 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents dNumeroAA As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents dNumeroAB As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents dNumeroBA As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents dDifNumL As System.Windows.Forms.NumericUpDown
    Friend WithEvents dVolanteAbrir As System.Windows.Forms.ComboBox
    Friend WithEvents dNumeroAA2 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents dNumeroAA3 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents dNumeroAA4 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents dQM As System.Windows.Forms.TextBox
    Friend WithEvents dQV As System.Windows.Forms.TextBox
    Friend WithEvents dDifNumC As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents dMPLX As System.Windows.Forms.NumericUpDown
    Friend WithEvents ckOrdemLinha As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents dQtdCol As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents dQtdLinhas As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents dNumeroBAE As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents dNumeroABE As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents dNumeroAAE As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents dTamCartao As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents dQtdCV As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents bNovo As System.Windows.Forms.Button
    Friend WithEvents dMP16 As System.Windows.Forms.TextBox
    Friend WithEvents dMP13 As System.Windows.Forms.TextBox
    Friend WithEvents dMP15 As System.Windows.Forms.TextBox
    Friend WithEvents dMP14 As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents dCotasLAA As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents dCotasUAB As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents dCotasUAA As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents dCotasDAB As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents dCotasDAA As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents dMarcaAB As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents dMarcaAA As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents dTeimoOP As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents dTeimoAB As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents dTeimoAA As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents bCodigo As System.Windows.Forms.Button
    Friend WithEvents dMaxBolao As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dInexato As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label49 As System.Windows.Forms.Label
End Class
