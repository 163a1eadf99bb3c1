Partial Class fmInicial
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmInicial))
        Me.pAguardar = New System.Windows.Forms.Panel()
        Me.pbIcone = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MenuPrincipal = New System.Windows.Forms.MenuStrip()
        Me.m1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GERALToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.m1_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m1_7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m1_8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.m1_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m1_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.m1_4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m1_6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m2_1_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m2_3_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m2_10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m2_5_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m2_4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.m2_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m2_2_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m2_2_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.m2_2_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m2_2_7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m2_2_6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m2_2_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.m2_2_4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m2_6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m2_8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.m2_9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m2_11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m2_12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.m2_7_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CRIARCOMBINAÇÕESToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.m3_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m3_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m3_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m3_4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m3_8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m3_9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m3_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.JOGORÁPIDOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me.m3_10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m3_11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.FILTROSDECOMBINAÇÕEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.m3_6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m3_7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m6_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m6_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m6_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m6_4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.IMPRESSÕESToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.m4_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m4_4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ARQUIVOSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.m4_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m4_6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.m4_7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m4_8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m4_9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.m4_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m5_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m5_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m5_Licenca = New System.Windows.Forms.ToolStripMenuItem()
        Me.BStatus = New System.Windows.Forms.StatusStrip()
        Me.bsTitulo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lExtremosConcs = New System.Windows.Forms.ToolStripStatusLabel()
        Me.BFerramentas = New System.Windows.Forms.ToolStrip()
        Me.tsLoterias = New System.Windows.Forms.ToolStripComboBox()
        Me.ts14 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ts211 = New System.Windows.Forms.ToolStripButton()
        Me.ts22 = New System.Windows.Forms.ToolStripSplitButton()
        Me.ts22_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ts22_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ts22_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ts225 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ts231 = New System.Windows.Forms.ToolStripButton()
        Me.ts251 = New System.Windows.Forms.ToolStripButton()
        Me.ts26 = New System.Windows.Forms.ToolStripButton()
        Me.ts271 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ts3 = New System.Windows.Forms.ToolStripSplitButton()
        Me.ts3_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ts3_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ts3_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ts3_4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ts3_8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ts3_9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ts310 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ts311 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ts36 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ts41 = New System.Windows.Forms.ToolStripButton()
        Me.ts4 = New System.Windows.Forms.ToolStripSplitButton()
        Me.ts4_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ts4_4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsLicenca = New System.Windows.Forms.ToolStripButton()
        Me.tsAjuda = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsUC = New System.Windows.Forms.ToolStripLabel()
        Me.PAnuncios = New System.Windows.Forms.Panel()
        Me.BarraAtualize = New System.Windows.Forms.StatusStrip()
        Me.bFecharAtualize = New System.Windows.Forms.ToolStripStatusLabel()
        Me.NewAtualize = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LinkAtualize = New System.Windows.Forms.ToolStripStatusLabel()
        Me.bConverterArquivos_INTERNO = New System.Windows.Forms.Button()
        Me.TempoNR = New System.Windows.Forms.Timer(Me.components)
        Me.pAguardar.SuspendLayout()
        CType(Me.pbIcone, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuPrincipal.SuspendLayout()
        Me.BStatus.SuspendLayout()
        Me.BFerramentas.SuspendLayout()
        Me.BarraAtualize.SuspendLayout()
        Me.SuspendLayout()
        '
        'pAguardar
        '
        Me.pAguardar.BackColor = System.Drawing.Color.White
        Me.pAguardar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pAguardar.Controls.Add(Me.pbIcone)
        Me.pAguardar.Controls.Add(Me.Label1)
        Me.pAguardar.Location = New System.Drawing.Point(544, 112)
        Me.pAguardar.Name = "pAguardar"
        Me.pAguardar.Size = New System.Drawing.Size(280, 66)
        Me.pAguardar.TabIndex = 5
        Me.pAguardar.Visible = False
        '
        'pbIcone
        '
        Me.pbIcone.BackColor = System.Drawing.Color.White
        Me.pbIcone.Location = New System.Drawing.Point(15, 13)
        Me.pbIcone.Name = "pbIcone"
        Me.pbIcone.Size = New System.Drawing.Size(40, 40)
        Me.pbIcone.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbIcone.TabIndex = 24
        Me.pbIcone.TabStop = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(64, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(208, 48)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Aguarde um momento" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Processando..."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MenuPrincipal
        '
        Me.MenuPrincipal.BackColor = System.Drawing.Color.White
        Me.MenuPrincipal.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuPrincipal.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m1, Me.m2, Me.m3, Me.m6, Me.m4, Me.m5})
        Me.MenuPrincipal.Location = New System.Drawing.Point(0, 0)
        Me.MenuPrincipal.Name = "MenuPrincipal"
        Me.MenuPrincipal.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuPrincipal.Size = New System.Drawing.Size(1232, 24)
        Me.MenuPrincipal.TabIndex = 10
        Me.MenuPrincipal.Text = "MenuPrincipal"
        '
        'm1
        '
        Me.m1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GERALToolStripMenuItem, Me.ToolStripSeparator17, Me.m1_1, Me.m1_7, Me.m1_8, Me.ToolStripSeparator3, Me.m1_2, Me.m1_3, Me.ToolStripMenuItem1, Me.ToolStripMenuItem4, Me.ToolStripSeparator1, Me.m1_4, Me.m1_6})
        Me.m1.Name = "m1"
        Me.m1.Size = New System.Drawing.Size(65, 20)
        Me.m1.Text = "Loteria"
        '
        'GERALToolStripMenuItem
        '
        Me.GERALToolStripMenuItem.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GERALToolStripMenuItem.ForeColor = System.Drawing.Color.DimGray
        Me.GERALToolStripMenuItem.Name = "GERALToolStripMenuItem"
        Me.GERALToolStripMenuItem.Size = New System.Drawing.Size(306, 22)
        Me.GERALToolStripMenuItem.Text = "GERAL"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(303, 6)
        '
        'm1_1
        '
        Me.m1_1.Name = "m1_1"
        Me.m1_1.Size = New System.Drawing.Size(306, 22)
        Me.m1_1.Text = "Quadro de loterias"
        '
        'm1_7
        '
        Me.m1_7.Name = "m1_7"
        Me.m1_7.Size = New System.Drawing.Size(306, 22)
        Me.m1_7.Text = "Utilizar base diferenciada"
        '
        'm1_8
        '
        Me.m1_8.Name = "m1_8"
        Me.m1_8.Size = New System.Drawing.Size(306, 22)
        Me.m1_8.Text = "Simulação de sorteios"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(303, 6)
        '
        'm1_2
        '
        Me.m1_2.Name = "m1_2"
        Me.m1_2.Size = New System.Drawing.Size(306, 22)
        Me.m1_2.Text = "Concursos sorteados"
        '
        'm1_3
        '
        Me.m1_3.Name = "m1_3"
        Me.m1_3.Size = New System.Drawing.Size(306, 22)
        Me.m1_3.Text = "Espelho dos concursos sorteados"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(303, 6)
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Enabled = False
        Me.ToolStripMenuItem4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(306, 22)
        Me.ToolStripMenuItem4.Text = "ATUALIZAÇÃO DAS LOTERIAS"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(303, 6)
        '
        'm1_4
        '
        Me.m1_4.Name = "m1_4"
        Me.m1_4.Size = New System.Drawing.Size(306, 22)
        Me.m1_4.Text = "Atualizar loterias automaticamente"
        '
        'm1_6
        '
        Me.m1_6.Name = "m1_6"
        Me.m1_6.Size = New System.Drawing.Size(306, 22)
        Me.m1_6.Text = "Adicionar concurso manualmente"
        '
        'm2
        '
        Me.m2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m2_1_1, Me.m2_3_1, Me.m2_10, Me.m2_5_1, Me.m2_4, Me.ToolStripSeparator2, Me.m2_2, Me.m2_6, Me.m2_8, Me.ToolStripSeparator5, Me.m2_9, Me.m2_11, Me.m2_12, Me.ToolStripSeparator6, Me.m2_7_1})
        Me.m2.Name = "m2"
        Me.m2.Size = New System.Drawing.Size(173, 20)
        Me.m2.Text = "Análises dos concursos"
        '
        'm2_1_1
        '
        Me.m2_1_1.Name = "m2_1_1"
        Me.m2_1_1.Size = New System.Drawing.Size(300, 22)
        Me.m2_1_1.Text = "Análise geral dos números"
        '
        'm2_3_1
        '
        Me.m2_3_1.Name = "m2_3_1"
        Me.m2_3_1.Size = New System.Drawing.Size(300, 22)
        Me.m2_3_1.Text = "Repetição numérica"
        '
        'm2_10
        '
        Me.m2_10.Name = "m2_10"
        Me.m2_10.Size = New System.Drawing.Size(300, 22)
        Me.m2_10.Text = "Repetição numérica em sequência"
        '
        'm2_5_1
        '
        Me.m2_5_1.Name = "m2_5_1"
        Me.m2_5_1.Size = New System.Drawing.Size(300, 22)
        Me.m2_5_1.Text = "Números por casa"
        '
        'm2_4
        '
        Me.m2_4.Name = "m2_4"
        Me.m2_4.Size = New System.Drawing.Size(300, 22)
        Me.m2_4.Text = "Repetição de casas"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(297, 6)
        '
        'm2_2
        '
        Me.m2_2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m2_2_1, Me.m2_2_2, Me.ToolStripMenuItem6, Me.m2_2_3, Me.m2_2_7, Me.m2_2_6, Me.m2_2_5, Me.ToolStripMenuItem3, Me.m2_2_4})
        Me.m2_2.Name = "m2_2"
        Me.m2_2.Size = New System.Drawing.Size(300, 22)
        Me.m2_2.Text = "Grupos e sequências"
        '
        'm2_2_1
        '
        Me.m2_2_1.Name = "m2_2_1"
        Me.m2_2_1.Size = New System.Drawing.Size(180, 22)
        Me.m2_2_1.Text = "Linha "
        '
        'm2_2_2
        '
        Me.m2_2_2.Name = "m2_2_2"
        Me.m2_2_2.Size = New System.Drawing.Size(180, 22)
        Me.m2_2_2.Text = "Coluna"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(177, 6)
        '
        'm2_2_3
        '
        Me.m2_2_3.Name = "m2_2_3"
        Me.m2_2_3.Size = New System.Drawing.Size(180, 22)
        Me.m2_2_3.Text = "Pares e ímpares"
        '
        'm2_2_7
        '
        Me.m2_2_7.Name = "m2_2_7"
        Me.m2_2_7.Size = New System.Drawing.Size(180, 22)
        Me.m2_2_7.Text = "Números primos"
        '
        'm2_2_6
        '
        Me.m2_2_6.Name = "m2_2_6"
        Me.m2_2_6.Size = New System.Drawing.Size(180, 22)
        Me.m2_2_6.Text = "Gradiente"
        '
        'm2_2_5
        '
        Me.m2_2_5.Name = "m2_2_5"
        Me.m2_2_5.Size = New System.Drawing.Size(180, 22)
        Me.m2_2_5.Text = "Progressões"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(177, 6)
        '
        'm2_2_4
        '
        Me.m2_2_4.Name = "m2_2_4"
        Me.m2_2_4.Size = New System.Drawing.Size(180, 22)
        Me.m2_2_4.Text = "Personalizado"
        '
        'm2_6
        '
        Me.m2_6.Name = "m2_6"
        Me.m2_6.Size = New System.Drawing.Size(300, 22)
        Me.m2_6.Text = "Somatório dos concursos"
        '
        'm2_8
        '
        Me.m2_8.Name = "m2_8"
        Me.m2_8.Size = New System.Drawing.Size(300, 22)
        Me.m2_8.Text = "Ciclos completos"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(297, 6)
        '
        'm2_9
        '
        Me.m2_9.Name = "m2_9"
        Me.m2_9.Size = New System.Drawing.Size(300, 22)
        Me.m2_9.Text = "Números em binário"
        '
        'm2_11
        '
        Me.m2_11.Name = "m2_11"
        Me.m2_11.Size = New System.Drawing.Size(300, 22)
        Me.m2_11.Text = "Redes neurais"
        '
        'm2_12
        '
        Me.m2_12.Name = "m2_12"
        Me.m2_12.Size = New System.Drawing.Size(300, 22)
        Me.m2_12.Text = "Score progressivo"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(297, 6)
        '
        'm2_7_1
        '
        Me.m2_7_1.Name = "m2_7_1"
        Me.m2_7_1.Size = New System.Drawing.Size(300, 22)
        Me.m2_7_1.Text = "Método visual"
        '
        'm3
        '
        Me.m3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CRIARCOMBINAÇÕESToolStripMenuItem, Me.ToolStripSeparator14, Me.m3_1, Me.m3_2, Me.m3_3, Me.m3_4, Me.m3_8, Me.m3_9, Me.m3_5, Me.ToolStripMenuItem2, Me.JOGORÁPIDOToolStripMenuItem, Me.ToolStripMenuItem8, Me.m3_10, Me.m3_11, Me.ToolStripMenuItem7, Me.FILTROSDECOMBINAÇÕEToolStripMenuItem, Me.ToolStripSeparator15, Me.m3_6, Me.m3_7})
        Me.m3.Name = "m3"
        Me.m3.Size = New System.Drawing.Size(193, 20)
        Me.m3.Text = "Criar e filtrar combinações"
        '
        'CRIARCOMBINAÇÕESToolStripMenuItem
        '
        Me.CRIARCOMBINAÇÕESToolStripMenuItem.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRIARCOMBINAÇÕESToolStripMenuItem.ForeColor = System.Drawing.Color.DimGray
        Me.CRIARCOMBINAÇÕESToolStripMenuItem.Name = "CRIARCOMBINAÇÕESToolStripMenuItem"
        Me.CRIARCOMBINAÇÕESToolStripMenuItem.Size = New System.Drawing.Size(295, 22)
        Me.CRIARCOMBINAÇÕESToolStripMenuItem.Text = "GERAR COMBINAÇÕES"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(292, 6)
        '
        'm3_1
        '
        Me.m3_1.Name = "m3_1"
        Me.m3_1.Size = New System.Drawing.Size(295, 22)
        Me.m3_1.Text = "Combinação fechada"
        '
        'm3_2
        '
        Me.m3_2.Name = "m3_2"
        Me.m3_2.Size = New System.Drawing.Size(295, 22)
        Me.m3_2.Text = "Combinação por casa"
        '
        'm3_3
        '
        Me.m3_3.Name = "m3_3"
        Me.m3_3.Size = New System.Drawing.Size(295, 22)
        Me.m3_3.Text = "Combinação por grupo"
        '
        'm3_4
        '
        Me.m3_4.Name = "m3_4"
        Me.m3_4.Size = New System.Drawing.Size(295, 22)
        Me.m3_4.Text = "Combinação aleatória com regras"
        '
        'm3_8
        '
        Me.m3_8.Name = "m3_8"
        Me.m3_8.Size = New System.Drawing.Size(295, 22)
        Me.m3_8.Text = "Combinação por feeling"
        '
        'm3_9
        '
        Me.m3_9.Name = "m3_9"
        Me.m3_9.Size = New System.Drawing.Size(295, 22)
        Me.m3_9.Text = "Combinação por binário"
        '
        'm3_5
        '
        Me.m3_5.Name = "m3_5"
        Me.m3_5.Size = New System.Drawing.Size(295, 22)
        Me.m3_5.Text = "Combinação personalizada"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(292, 6)
        '
        'JOGORÁPIDOToolStripMenuItem
        '
        Me.JOGORÁPIDOToolStripMenuItem.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JOGORÁPIDOToolStripMenuItem.ForeColor = System.Drawing.Color.DimGray
        Me.JOGORÁPIDOToolStripMenuItem.Name = "JOGORÁPIDOToolStripMenuItem"
        Me.JOGORÁPIDOToolStripMenuItem.Size = New System.Drawing.Size(295, 22)
        Me.JOGORÁPIDOToolStripMenuItem.Text = "JOGO RÁPIDO"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(292, 6)
        '
        'm3_10
        '
        Me.m3_10.Name = "m3_10"
        Me.m3_10.Size = New System.Drawing.Size(295, 22)
        Me.m3_10.Text = "Método de Seleção"
        '
        'm3_11
        '
        Me.m3_11.Name = "m3_11"
        Me.m3_11.Size = New System.Drawing.Size(295, 22)
        Me.m3_11.Text = "Método das 14 dezenas fixas"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(292, 6)
        '
        'FILTROSDECOMBINAÇÕEToolStripMenuItem
        '
        Me.FILTROSDECOMBINAÇÕEToolStripMenuItem.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FILTROSDECOMBINAÇÕEToolStripMenuItem.ForeColor = System.Drawing.Color.DimGray
        Me.FILTROSDECOMBINAÇÕEToolStripMenuItem.Name = "FILTROSDECOMBINAÇÕEToolStripMenuItem"
        Me.FILTROSDECOMBINAÇÕEToolStripMenuItem.Size = New System.Drawing.Size(295, 22)
        Me.FILTROSDECOMBINAÇÕEToolStripMenuItem.Text = "FILTROS DE COMBINAÇÕES"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(292, 6)
        '
        'm3_6
        '
        Me.m3_6.Name = "m3_6"
        Me.m3_6.Size = New System.Drawing.Size(295, 22)
        Me.m3_6.Text = "Filtrar combinações criadas"
        '
        'm3_7
        '
        Me.m3_7.Name = "m3_7"
        Me.m3_7.Size = New System.Drawing.Size(295, 22)
        Me.m3_7.Text = "Calcular probabilidades"
        '
        'm6
        '
        Me.m6.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m6_1, Me.m6_2, Me.m6_3, Me.m6_4})
        Me.m6.Name = "m6"
        Me.m6.Size = New System.Drawing.Size(191, 20)
        Me.m6.Text = "Análises das combinações"
        '
        'm6_1
        '
        Me.m6_1.Name = "m6_1"
        Me.m6_1.Size = New System.Drawing.Size(243, 22)
        Me.m6_1.Text = "Números e agrupamentos"
        '
        'm6_2
        '
        Me.m6_2.Name = "m6_2"
        Me.m6_2.Size = New System.Drawing.Size(243, 22)
        Me.m6_2.Text = "Grupos numéricos"
        '
        'm6_3
        '
        Me.m6_3.Name = "m6_3"
        Me.m6_3.Size = New System.Drawing.Size(243, 22)
        Me.m6_3.Text = "Teste de score"
        '
        'm6_4
        '
        Me.m6_4.Name = "m6_4"
        Me.m6_4.Size = New System.Drawing.Size(243, 22)
        Me.m6_4.Text = "Teste numérico"
        '
        'm4
        '
        Me.m4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IMPRESSÕESToolStripMenuItem, Me.ToolStripSeparator7, Me.m4_3, Me.m4_4, Me.ToolStripMenuItem5, Me.ARQUIVOSToolStripMenuItem, Me.ToolStripSeparator16, Me.m4_1, Me.m4_6, Me.ToolStripSeparator4, Me.m4_7, Me.m4_8, Me.m4_9, Me.ToolStripSeparator13, Me.m4_5})
        Me.m4.Name = "m4"
        Me.m4.Size = New System.Drawing.Size(172, 20)
        Me.m4.Text = "Gerenciar combinações"
        '
        'IMPRESSÕESToolStripMenuItem
        '
        Me.IMPRESSÕESToolStripMenuItem.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMPRESSÕESToolStripMenuItem.ForeColor = System.Drawing.Color.DimGray
        Me.IMPRESSÕESToolStripMenuItem.Name = "IMPRESSÕESToolStripMenuItem"
        Me.IMPRESSÕESToolStripMenuItem.Size = New System.Drawing.Size(283, 22)
        Me.IMPRESSÕESToolStripMenuItem.Text = "IMPRESSÕES"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(280, 6)
        '
        'm4_3
        '
        Me.m4_3.Name = "m4_3"
        Me.m4_3.Size = New System.Drawing.Size(283, 22)
        Me.m4_3.Text = "Imprimir em volantes"
        '
        'm4_4
        '
        Me.m4_4.Name = "m4_4"
        Me.m4_4.Size = New System.Drawing.Size(283, 22)
        Me.m4_4.Text = "Imprimir em lista"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(280, 6)
        '
        'ARQUIVOSToolStripMenuItem
        '
        Me.ARQUIVOSToolStripMenuItem.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ARQUIVOSToolStripMenuItem.ForeColor = System.Drawing.Color.DimGray
        Me.ARQUIVOSToolStripMenuItem.Name = "ARQUIVOSToolStripMenuItem"
        Me.ARQUIVOSToolStripMenuItem.Size = New System.Drawing.Size(283, 22)
        Me.ARQUIVOSToolStripMenuItem.Text = "COMBINAÇÕES"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(280, 6)
        '
        'm4_1
        '
        Me.m4_1.Name = "m4_1"
        Me.m4_1.Size = New System.Drawing.Size(283, 22)
        Me.m4_1.Text = "Conferir resultados"
        '
        'm4_6
        '
        Me.m4_6.Name = "m4_6"
        Me.m4_6.Size = New System.Drawing.Size(283, 22)
        Me.m4_6.Text = "Visualizar combinações"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(280, 6)
        '
        'm4_7
        '
        Me.m4_7.Name = "m4_7"
        Me.m4_7.Size = New System.Drawing.Size(283, 22)
        Me.m4_7.Text = "Estrutura das combinações"
        '
        'm4_8
        '
        Me.m4_8.Name = "m4_8"
        Me.m4_8.Size = New System.Drawing.Size(283, 22)
        Me.m4_8.Text = "Agrupamento de combinações"
        '
        'm4_9
        '
        Me.m4_9.Name = "m4_9"
        Me.m4_9.Size = New System.Drawing.Size(283, 22)
        Me.m4_9.Text = "Combinar sequências prontas"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(280, 6)
        '
        'm4_5
        '
        Me.m4_5.Name = "m4_5"
        Me.m4_5.Size = New System.Drawing.Size(283, 22)
        Me.m4_5.Text = "Gerenciar combinações e filtros"
        '
        'm5
        '
        Me.m5.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m5_1, Me.m5_2, Me.m5_Licenca})
        Me.m5.Name = "m5"
        Me.m5.Size = New System.Drawing.Size(113, 20)
        Me.m5.Text = "Configurações"
        '
        'm5_1
        '
        Me.m5_1.Name = "m5_1"
        Me.m5_1.Size = New System.Drawing.Size(223, 22)
        Me.m5_1.Text = "Sobre o programa"
        '
        'm5_2
        '
        Me.m5_2.Name = "m5_2"
        Me.m5_2.Size = New System.Drawing.Size(223, 22)
        Me.m5_2.Text = "Site do desenvolvedor"
        '
        'm5_Licenca
        '
        Me.m5_Licenca.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m5_Licenca.ForeColor = System.Drawing.Color.Black
        Me.m5_Licenca.Name = "m5_Licenca"
        Me.m5_Licenca.Size = New System.Drawing.Size(223, 22)
        Me.m5_Licenca.Text = "Licença de uso"
        '
        'BStatus
        '
        Me.BStatus.BackColor = System.Drawing.Color.White
        Me.BStatus.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BStatus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.bsTitulo, Me.lExtremosConcs})
        Me.BStatus.Location = New System.Drawing.Point(0, 568)
        Me.BStatus.Name = "BStatus"
        Me.BStatus.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.BStatus.Size = New System.Drawing.Size(1232, 22)
        Me.BStatus.SizingGrip = False
        Me.BStatus.TabIndex = 12
        Me.BStatus.Text = "Barra de status"
        '
        'bsTitulo
        '
        Me.bsTitulo.BackColor = System.Drawing.SystemColors.Control
        Me.bsTitulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bsTitulo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bsTitulo.Name = "bsTitulo"
        Me.bsTitulo.Size = New System.Drawing.Size(1017, 17)
        Me.bsTitulo.Spring = True
        Me.bsTitulo.Text = "%titulo%"
        Me.bsTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lExtremosConcs
        '
        Me.lExtremosConcs.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lExtremosConcs.ForeColor = System.Drawing.Color.DarkRed
        Me.lExtremosConcs.Name = "lExtremosConcs"
        Me.lExtremosConcs.Size = New System.Drawing.Size(200, 17)
        Me.lExtremosConcs.Text = "(Simulação de sorteios ativa)"
        Me.lExtremosConcs.ToolTipText = resources.GetString("lExtremosConcs.ToolTipText")
        '
        'BFerramentas
        '
        Me.BFerramentas.BackColor = System.Drawing.Color.White
        Me.BFerramentas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BFerramentas.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.BFerramentas.ImageScalingSize = New System.Drawing.Size(50, 50)
        Me.BFerramentas.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsLoterias, Me.ts14, Me.ToolStripSeparator8, Me.ts211, Me.ts22, Me.ts231, Me.ts251, Me.ts26, Me.ts271, Me.ToolStripSeparator9, Me.ts3, Me.ToolStripButton1, Me.ts36, Me.ToolStripSeparator10, Me.ts41, Me.ts4, Me.ToolStripSeparator11, Me.tsLicenca, Me.tsAjuda, Me.ToolStripSeparator12, Me.tsUC})
        Me.BFerramentas.Location = New System.Drawing.Point(0, 24)
        Me.BFerramentas.Name = "BFerramentas"
        Me.BFerramentas.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.BFerramentas.Size = New System.Drawing.Size(1232, 57)
        Me.BFerramentas.Stretch = True
        Me.BFerramentas.TabIndex = 14
        Me.BFerramentas.Text = "ToolStrip1"
        '
        'tsLoterias
        '
        Me.tsLoterias.AutoSize = False
        Me.tsLoterias.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.tsLoterias.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsLoterias.Name = "tsLoterias"
        Me.tsLoterias.Size = New System.Drawing.Size(125, 24)
        Me.tsLoterias.ToolTipText = "Escolha a loteria para analisar"
        '
        'ts14
        '
        Me.ts14.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts14.Image = CType(resources.GetObject("ts14.Image"), System.Drawing.Image)
        Me.ts14.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts14.Name = "ts14"
        Me.ts14.Size = New System.Drawing.Size(54, 54)
        Me.ts14.Text = "ToolStripButton1"
        Me.ts14.ToolTipText = "Atualizar loterias automaticamente"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 57)
        '
        'ts211
        '
        Me.ts211.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts211.Image = CType(resources.GetObject("ts211.Image"), System.Drawing.Image)
        Me.ts211.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts211.Name = "ts211"
        Me.ts211.Size = New System.Drawing.Size(54, 54)
        Me.ts211.Text = "ToolStripButton1"
        Me.ts211.ToolTipText = "Análise geral dos números"
        '
        'ts22
        '
        Me.ts22.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts22.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ts22_1, Me.ts22_2, Me.ts22_3, Me.ts225})
        Me.ts22.Image = CType(resources.GetObject("ts22.Image"), System.Drawing.Image)
        Me.ts22.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts22.Name = "ts22"
        Me.ts22.Size = New System.Drawing.Size(66, 54)
        Me.ts22.Text = "ToolStripButton1"
        Me.ts22.ToolTipText = "Grupos e sequências"
        '
        'ts22_1
        '
        Me.ts22_1.Name = "ts22_1"
        Me.ts22_1.Size = New System.Drawing.Size(167, 22)
        Me.ts22_1.Text = "Linha"
        '
        'ts22_2
        '
        Me.ts22_2.Name = "ts22_2"
        Me.ts22_2.Size = New System.Drawing.Size(167, 22)
        Me.ts22_2.Text = "Coluna"
        '
        'ts22_3
        '
        Me.ts22_3.Name = "ts22_3"
        Me.ts22_3.Size = New System.Drawing.Size(167, 22)
        Me.ts22_3.Text = "Pares e impares"
        '
        'ts225
        '
        Me.ts225.Name = "ts225"
        Me.ts225.Size = New System.Drawing.Size(167, 22)
        Me.ts225.Text = "Progressões"
        '
        'ts231
        '
        Me.ts231.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts231.Image = CType(resources.GetObject("ts231.Image"), System.Drawing.Image)
        Me.ts231.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts231.Name = "ts231"
        Me.ts231.Size = New System.Drawing.Size(54, 54)
        Me.ts231.Text = "Repetição numérica"
        '
        'ts251
        '
        Me.ts251.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts251.Image = CType(resources.GetObject("ts251.Image"), System.Drawing.Image)
        Me.ts251.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts251.Name = "ts251"
        Me.ts251.Size = New System.Drawing.Size(54, 54)
        Me.ts251.Text = "ToolStripButton1"
        Me.ts251.ToolTipText = "Números por casa"
        '
        'ts26
        '
        Me.ts26.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts26.Image = CType(resources.GetObject("ts26.Image"), System.Drawing.Image)
        Me.ts26.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts26.Name = "ts26"
        Me.ts26.Size = New System.Drawing.Size(54, 54)
        Me.ts26.Text = "ToolStripButton1"
        Me.ts26.ToolTipText = "Somatório dos concursos"
        '
        'ts271
        '
        Me.ts271.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts271.Image = CType(resources.GetObject("ts271.Image"), System.Drawing.Image)
        Me.ts271.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts271.Name = "ts271"
        Me.ts271.Size = New System.Drawing.Size(54, 54)
        Me.ts271.Text = "ToolStripButton1"
        Me.ts271.ToolTipText = "Método visual"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 57)
        '
        'ts3
        '
        Me.ts3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ts3_1, Me.ts3_2, Me.ts3_3, Me.ts3_4, Me.ts3_8, Me.ts3_9})
        Me.ts3.Image = CType(resources.GetObject("ts3.Image"), System.Drawing.Image)
        Me.ts3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts3.Name = "ts3"
        Me.ts3.Size = New System.Drawing.Size(66, 54)
        Me.ts3.Text = "ToolStripSplitButton1"
        Me.ts3.ToolTipText = "Criar combinações"
        '
        'ts3_1
        '
        Me.ts3_1.Name = "ts3_1"
        Me.ts3_1.Size = New System.Drawing.Size(194, 22)
        Me.ts3_1.Text = "Fechada"
        '
        'ts3_2
        '
        Me.ts3_2.Name = "ts3_2"
        Me.ts3_2.Size = New System.Drawing.Size(194, 22)
        Me.ts3_2.Text = "Fechada por casa"
        '
        'ts3_3
        '
        Me.ts3_3.Name = "ts3_3"
        Me.ts3_3.Size = New System.Drawing.Size(194, 22)
        Me.ts3_3.Text = "Fechada por grupo"
        '
        'ts3_4
        '
        Me.ts3_4.Name = "ts3_4"
        Me.ts3_4.Size = New System.Drawing.Size(194, 22)
        Me.ts3_4.Text = "Aleatória com regras"
        '
        'ts3_8
        '
        Me.ts3_8.Name = "ts3_8"
        Me.ts3_8.Size = New System.Drawing.Size(194, 22)
        Me.ts3_8.Text = "Feeling"
        '
        'ts3_9
        '
        Me.ts3_9.Name = "ts3_9"
        Me.ts3_9.Size = New System.Drawing.Size(194, 22)
        Me.ts3_9.Text = "Personalizada"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ts310, Me.ts311})
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(63, 54)
        Me.ToolStripButton1.Text = "ToolStripButton1"
        Me.ToolStripButton1.ToolTipText = "Jogo rápido"
        '
        'ts310
        '
        Me.ts310.Name = "ts310"
        Me.ts310.Size = New System.Drawing.Size(239, 22)
        Me.ts310.Text = "Método de Seleção"
        '
        'ts311
        '
        Me.ts311.Name = "ts311"
        Me.ts311.Size = New System.Drawing.Size(239, 22)
        Me.ts311.Text = "Método das 14 dezenas fixas"
        '
        'ts36
        '
        Me.ts36.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts36.Image = CType(resources.GetObject("ts36.Image"), System.Drawing.Image)
        Me.ts36.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts36.Name = "ts36"
        Me.ts36.Size = New System.Drawing.Size(54, 54)
        Me.ts36.Text = "ToolStripButton1"
        Me.ts36.ToolTipText = "Filtrar combinações criadas"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 57)
        '
        'ts41
        '
        Me.ts41.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts41.Image = CType(resources.GetObject("ts41.Image"), System.Drawing.Image)
        Me.ts41.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts41.Name = "ts41"
        Me.ts41.Size = New System.Drawing.Size(54, 54)
        Me.ts41.Text = "ToolStripButton1"
        Me.ts41.ToolTipText = "Conferir resultados"
        '
        'ts4
        '
        Me.ts4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ts4_3, Me.ts4_4})
        Me.ts4.Image = CType(resources.GetObject("ts4.Image"), System.Drawing.Image)
        Me.ts4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts4.Name = "ts4"
        Me.ts4.Size = New System.Drawing.Size(66, 54)
        Me.ts4.Text = "ToolStripSplitButton1"
        Me.ts4.ToolTipText = "Imprimir"
        '
        'ts4_3
        '
        Me.ts4_3.Name = "ts4_3"
        Me.ts4_3.Size = New System.Drawing.Size(123, 22)
        Me.ts4_3.Text = "Volantes"
        '
        'ts4_4
        '
        Me.ts4_4.Name = "ts4_4"
        Me.ts4_4.Size = New System.Drawing.Size(123, 22)
        Me.ts4_4.Text = "Lista"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 57)
        '
        'tsLicenca
        '
        Me.tsLicenca.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsLicenca.Image = CType(resources.GetObject("tsLicenca.Image"), System.Drawing.Image)
        Me.tsLicenca.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsLicenca.Name = "tsLicenca"
        Me.tsLicenca.Size = New System.Drawing.Size(54, 54)
        Me.tsLicenca.Text = "ToolStripButton1"
        Me.tsLicenca.ToolTipText = "Licença de uso"
        '
        'tsAjuda
        '
        Me.tsAjuda.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsAjuda.Image = CType(resources.GetObject("tsAjuda.Image"), System.Drawing.Image)
        Me.tsAjuda.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsAjuda.Name = "tsAjuda"
        Me.tsAjuda.Size = New System.Drawing.Size(54, 54)
        Me.tsAjuda.Text = "ToolStripButton1"
        Me.tsAjuda.ToolTipText = "Site do desenvolvedor"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 57)
        '
        'tsUC
        '
        Me.tsUC.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsUC.ForeColor = System.Drawing.Color.DarkGray
        Me.tsUC.Name = "tsUC"
        Me.tsUC.Size = New System.Drawing.Size(85, 54)
        Me.tsUC.Text = "(aguardando)"
        Me.tsUC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PAnuncios
        '
        Me.PAnuncios.BackColor = System.Drawing.Color.White
        Me.PAnuncios.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PAnuncios.Location = New System.Drawing.Point(0, 448)
        Me.PAnuncios.Name = "PAnuncios"
        Me.PAnuncios.Size = New System.Drawing.Size(1232, 120)
        Me.PAnuncios.TabIndex = 19
        Me.PAnuncios.Visible = False
        '
        'BarraAtualize
        '
        Me.BarraAtualize.BackColor = System.Drawing.Color.Gainsboro
        Me.BarraAtualize.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.bFecharAtualize, Me.NewAtualize, Me.LinkAtualize})
        Me.BarraAtualize.Location = New System.Drawing.Point(0, 424)
        Me.BarraAtualize.Name = "BarraAtualize"
        Me.BarraAtualize.Size = New System.Drawing.Size(1232, 24)
        Me.BarraAtualize.TabIndex = 23
        Me.BarraAtualize.Text = "StatusStrip1"
        '
        'bFecharAtualize
        '
        Me.bFecharAtualize.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.bFecharAtualize.Name = "bFecharAtualize"
        Me.bFecharAtualize.Size = New System.Drawing.Size(46, 19)
        Me.bFecharAtualize.Text = "Fechar"
        '
        'NewAtualize
        '
        Me.NewAtualize.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.NewAtualize.Name = "NewAtualize"
        Me.NewAtualize.Size = New System.Drawing.Size(844, 19)
        Me.NewAtualize.Spring = True
        Me.NewAtualize.Text = "Visite www.NorlaVan.net"
        Me.NewAtualize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkAtualize
        '
        Me.LinkAtualize.IsLink = True
        Me.LinkAtualize.LinkColor = System.Drawing.Color.Blue
        Me.LinkAtualize.Name = "LinkAtualize"
        Me.LinkAtualize.Size = New System.Drawing.Size(327, 19)
        Me.LinkAtualize.Text = "Seu aplicativo tem uma nova versão! Clique aqui para baixar."
        Me.LinkAtualize.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'bConverterArquivos_INTERNO
        '
        Me.bConverterArquivos_INTERNO.BackColor = System.Drawing.Color.Red
        Me.bConverterArquivos_INTERNO.ForeColor = System.Drawing.Color.White
        Me.bConverterArquivos_INTERNO.Location = New System.Drawing.Point(0, 8)
        Me.bConverterArquivos_INTERNO.Name = "bConverterArquivos_INTERNO"
        Me.bConverterArquivos_INTERNO.Size = New System.Drawing.Size(16, 23)
        Me.bConverterArquivos_INTERNO.TabIndex = 25
        Me.bConverterArquivos_INTERNO.Text = "#"
        Me.bConverterArquivos_INTERNO.UseVisualStyleBackColor = False
        Me.bConverterArquivos_INTERNO.Visible = False
        '
        'TempoNR
        '
        Me.TempoNR.Interval = 1000
        '
        'fmInicial
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1232, 590)
        Me.Controls.Add(Me.bConverterArquivos_INTERNO)
        Me.Controls.Add(Me.BarraAtualize)
        Me.Controls.Add(Me.PAnuncios)
        Me.Controls.Add(Me.BFerramentas)
        Me.Controls.Add(Me.BStatus)
        Me.Controls.Add(Me.pAguardar)
        Me.Controls.Add(Me.MenuPrincipal)
        Me.DoubleBuffered = True
        Me.Enabled = False
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuPrincipal
        Me.Name = "fmInicial"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.pAguardar.ResumeLayout(False)
        CType(Me.pbIcone, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuPrincipal.ResumeLayout(False)
        Me.MenuPrincipal.PerformLayout()
        Me.BStatus.ResumeLayout(False)
        Me.BStatus.PerformLayout()
        Me.BFerramentas.ResumeLayout(False)
        Me.BFerramentas.PerformLayout()
        Me.BarraAtualize.ResumeLayout(False)
        Me.BarraAtualize.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
