<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm6_seqs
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
        Me.lTitulo = New System.Windows.Forms.Label()
        Me.PB = New System.Windows.Forms.ProgressBar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAjuda = New System.Windows.Forms.Button()
        Me.bAbrir = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dArquivo = New System.Windows.Forms.ComboBox()
        Me.lCombs = New System.Windows.Forms.Label()
        Me.lAtt = New System.Windows.Forms.Label()
        Me.ListaLV2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = (CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader))
        Me.ColumnHeader5 = (CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader))
        Me.ColumnHeader6 = (CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader))
        Me.ColumnHeader10 = (CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader))
        Me.ListaLV1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = (CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader))
        Me.ColumnHeader3 = (CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader))
        Me.ColumnHeader2 = (CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.ListaLH1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = (CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader))
        Me.ColumnHeader8 = (CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader))
        Me.ColumnHeader9 = (CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader))
        Me.ListaLH2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader11 = (CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader))
        Me.ColumnHeader12 = (CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader))
        Me.ColumnHeader13 = (CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader))
        Me.ColumnHeader14 = (CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader))
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.ListaPI1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader15 = (CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader))
        Me.ColumnHeader16 = (CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader))
        Me.ColumnHeader17 = (CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader))
        Me.ListaPI2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader18 = (CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader))
        Me.ColumnHeader19 = (CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader))
        Me.ColumnHeader20 = (CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader))
        Me.ColumnHeader21 = (CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader))
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.ListaNP1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader22 = (CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader))
        Me.ColumnHeader23 = (CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader))
        Me.ColumnHeader24 = (CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader))
        Me.ListaNP2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader25 = (CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader))
        Me.ColumnHeader26 = (CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader))
        Me.ColumnHeader27 = (CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader))
        Me.ColumnHeader28 = (CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader))
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.ListaG1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader29 = (CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader))
        Me.ColumnHeader30 = (CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader))
        Me.ColumnHeader31 = (CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader))
        Me.ListaG2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader32 = (CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader))
        Me.ColumnHeader33 = (CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader))
        Me.ColumnHeader34 = (CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader))
        Me.ColumnHeader35 = (CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader))
        Me.Panel1.SuspendLayout
        Me.TabControl1.SuspendLayout
        Me.TabPage3.SuspendLayout
        Me.TabPage2.SuspendLayout
        Me.TabPage1.SuspendLayout
        Me.TabPage4.SuspendLayout
        Me.TabPage5.SuspendLayout
        Me.SuspendLayout
        '
        'lTitulo
        '
        Me.lTitulo.AutoSize = true
        Me.lTitulo.Font = New System.Drawing.Font("Verdana", 10!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lTitulo.ForeColor = System.Drawing.Color.White
        Me.lTitulo.Location = New System.Drawing.Point(8, 8)
        Me.lTitulo.Name = "lTitulo"
        Me.lTitulo.Size = New System.Drawing.Size(149, 17)
        Me.lTitulo.TabIndex = 101
        Me.lTitulo.Text = "Grupos numéricos"
        '
        'PB
        '
        Me.PB.Location = New System.Drawing.Point(8, 104)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(472, 21)
        Me.PB.TabIndex = 115
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.OrangeRed
        Me.Panel1.Controls.Add(Me.btnAjuda)
        Me.Panel1.Controls.Add(Me.lTitulo)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(864, 32)
        Me.Panel1.TabIndex = 226
        '
        'btnAjuda
        '
        Me.btnAjuda.Font = New System.Drawing.Font("Verdana", 6!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnAjuda.ForeColor = System.Drawing.Color.MediumBlue
        Me.btnAjuda.Location = New System.Drawing.Point(440, 4)
        Me.btnAjuda.Name = "btnAjuda"
        Me.btnAjuda.Size = New System.Drawing.Size(44, 24)
        Me.btnAjuda.TabIndex = 250
        Me.btnAjuda.Text = "Ajuda"
        Me.btnAjuda.UseVisualStyleBackColor = true
        '
        'bAbrir
        '
        Me.bAbrir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.bAbrir.Location = New System.Drawing.Point(368, 55)
        Me.bAbrir.Name = "bAbrir"
        Me.bAbrir.Size = New System.Drawing.Size(112, 23)
        Me.bAbrir.TabIndex = 239
        Me.bAbrir.Text = "Abrir e analisar"
        Me.bAbrir.UseVisualStyleBackColor = true
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.Location = New System.Drawing.Point(8, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 13)
        Me.Label2.TabIndex = 236
        Me.Label2.Text = "Combinações: "
        '
        'dArquivo
        '
        Me.dArquivo.FormattingEnabled = true
        Me.dArquivo.Location = New System.Drawing.Point(8, 56)
        Me.dArquivo.Name = "dArquivo"
        Me.dArquivo.Size = New System.Drawing.Size(352, 21)
        Me.dArquivo.TabIndex = 235
        '
        'lCombs
        '
        Me.lCombs.AutoSize = true
        Me.lCombs.Location = New System.Drawing.Point(100, 88)
        Me.lCombs.Name = "lCombs"
        Me.lCombs.Size = New System.Drawing.Size(14, 13)
        Me.lCombs.TabIndex = 240
        Me.lCombs.Text = "0"
        '
        'lAtt
        '
        Me.lAtt.Location = New System.Drawing.Point(8, 40)
        Me.lAtt.Name = "lAtt"
        Me.lAtt.Size = New System.Drawing.Size(288, 16)
        Me.lAtt.TabIndex = 244
        Me.lAtt.Text = "Arquivo de combinações (clique para atualizar)"
        Me.lAtt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ListaLV2
        '
        Me.ListaLV2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader10})
        Me.ListaLV2.FullRowSelect = true
        Me.ListaLV2.GridLines = true
        Me.ListaLV2.HideSelection = false
        Me.ListaLV2.Location = New System.Drawing.Point(8, 160)
        Me.ListaLV2.Name = "ListaLV2"
        Me.ListaLV2.Size = New System.Drawing.Size(448, 144)
        Me.ListaLV2.TabIndex = 117
        Me.ListaLV2.UseCompatibleStateImageBehavior = false
        Me.ListaLV2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Sequência baseada no grupo"
        Me.ColumnHeader4.Width = 260
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Total"
        Me.ColumnHeader5.Width = 55
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Média"
        Me.ColumnHeader6.Width = 55
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Acm."
        Me.ColumnHeader10.Width = 55
        '
        'ListaLV1
        '
        Me.ListaLV1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader3, Me.ColumnHeader2})
        Me.ListaLV1.FullRowSelect = true
        Me.ListaLV1.GridLines = true
        Me.ListaLV1.HideSelection = false
        Me.ListaLV1.Location = New System.Drawing.Point(8, 8)
        Me.ListaLV1.Name = "ListaLV1"
        Me.ListaLV1.Size = New System.Drawing.Size(448, 144)
        Me.ListaLV1.TabIndex = 112
        Me.ListaLV1.UseCompatibleStateImageBehavior = false
        Me.ListaLV1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Grupo"
        Me.ColumnHeader1.Width = 260
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Total"
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Média"
        Me.ColumnHeader2.Width = 80
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(8, 136)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(472, 336)
        Me.TabControl1.TabIndex = 246
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.ListaLH1)
        Me.TabPage3.Controls.Add(Me.ListaLH2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(464, 310)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Linha horizontal"
        Me.TabPage3.UseVisualStyleBackColor = true
        '
        'ListaLH1
        '
        Me.ListaLH1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9})
        Me.ListaLH1.FullRowSelect = true
        Me.ListaLH1.GridLines = true
        Me.ListaLH1.HideSelection = false
        Me.ListaLH1.Location = New System.Drawing.Point(8, 8)
        Me.ListaLH1.Name = "ListaLH1"
        Me.ListaLH1.Size = New System.Drawing.Size(448, 144)
        Me.ListaLH1.TabIndex = 118
        Me.ListaLH1.UseCompatibleStateImageBehavior = false
        Me.ListaLH1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Grupo"
        Me.ColumnHeader7.Width = 260
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Total"
        Me.ColumnHeader8.Width = 80
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Média"
        Me.ColumnHeader9.Width = 80
        '
        'ListaLH2
        '
        Me.ListaLH2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14})
        Me.ListaLH2.FullRowSelect = true
        Me.ListaLH2.GridLines = true
        Me.ListaLH2.HideSelection = false
        Me.ListaLH2.Location = New System.Drawing.Point(8, 160)
        Me.ListaLH2.Name = "ListaLH2"
        Me.ListaLH2.Size = New System.Drawing.Size(448, 144)
        Me.ListaLH2.TabIndex = 119
        Me.ListaLH2.UseCompatibleStateImageBehavior = false
        Me.ListaLH2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Sequência baseada no grupo"
        Me.ColumnHeader11.Width = 260
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Total"
        Me.ColumnHeader12.Width = 55
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Média"
        Me.ColumnHeader13.Width = 55
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Acm."
        Me.ColumnHeader14.Width = 55
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ListaLV1)
        Me.TabPage2.Controls.Add(Me.ListaLV2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(464, 310)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Linha vertical"
        Me.TabPage2.UseVisualStyleBackColor = true
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.ListaPI1)
        Me.TabPage1.Controls.Add(Me.ListaPI2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(464, 310)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Pares e ímpares"
        Me.TabPage1.UseVisualStyleBackColor = true
        '
        'ListaPI1
        '
        Me.ListaPI1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17})
        Me.ListaPI1.FullRowSelect = true
        Me.ListaPI1.GridLines = true
        Me.ListaPI1.HideSelection = false
        Me.ListaPI1.Location = New System.Drawing.Point(8, 8)
        Me.ListaPI1.Name = "ListaPI1"
        Me.ListaPI1.Size = New System.Drawing.Size(448, 144)
        Me.ListaPI1.TabIndex = 118
        Me.ListaPI1.UseCompatibleStateImageBehavior = false
        Me.ListaPI1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "Grupo"
        Me.ColumnHeader15.Width = 260
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Total"
        Me.ColumnHeader16.Width = 80
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "Média"
        Me.ColumnHeader17.Width = 80
        '
        'ListaPI2
        '
        Me.ListaPI2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader21})
        Me.ListaPI2.FullRowSelect = true
        Me.ListaPI2.GridLines = true
        Me.ListaPI2.HideSelection = false
        Me.ListaPI2.Location = New System.Drawing.Point(8, 160)
        Me.ListaPI2.Name = "ListaPI2"
        Me.ListaPI2.Size = New System.Drawing.Size(448, 144)
        Me.ListaPI2.TabIndex = 119
        Me.ListaPI2.UseCompatibleStateImageBehavior = false
        Me.ListaPI2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Sequência baseada no grupo"
        Me.ColumnHeader18.Width = 260
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "Total"
        Me.ColumnHeader19.Width = 55
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "Média"
        Me.ColumnHeader20.Width = 55
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "Acm."
        Me.ColumnHeader21.Width = 55
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.ListaNP1)
        Me.TabPage4.Controls.Add(Me.ListaNP2)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(464, 310)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Números primos"
        Me.TabPage4.UseVisualStyleBackColor = true
        '
        'ListaNP1
        '
        Me.ListaNP1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24})
        Me.ListaNP1.FullRowSelect = true
        Me.ListaNP1.GridLines = true
        Me.ListaNP1.HideSelection = false
        Me.ListaNP1.Location = New System.Drawing.Point(8, 8)
        Me.ListaNP1.Name = "ListaNP1"
        Me.ListaNP1.Size = New System.Drawing.Size(448, 144)
        Me.ListaNP1.TabIndex = 118
        Me.ListaNP1.UseCompatibleStateImageBehavior = false
        Me.ListaNP1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "Grupo"
        Me.ColumnHeader22.Width = 260
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "Total"
        Me.ColumnHeader23.Width = 80
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "Média"
        Me.ColumnHeader24.Width = 80
        '
        'ListaNP2
        '
        Me.ListaNP2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader25, Me.ColumnHeader26, Me.ColumnHeader27, Me.ColumnHeader28})
        Me.ListaNP2.FullRowSelect = true
        Me.ListaNP2.GridLines = true
        Me.ListaNP2.HideSelection = false
        Me.ListaNP2.Location = New System.Drawing.Point(8, 160)
        Me.ListaNP2.Name = "ListaNP2"
        Me.ListaNP2.Size = New System.Drawing.Size(448, 144)
        Me.ListaNP2.TabIndex = 119
        Me.ListaNP2.UseCompatibleStateImageBehavior = false
        Me.ListaNP2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "Sequência baseada no grupo"
        Me.ColumnHeader25.Width = 260
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "Total"
        Me.ColumnHeader26.Width = 55
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "Média"
        Me.ColumnHeader27.Width = 55
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "Acm."
        Me.ColumnHeader28.Width = 55
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.ListaG1)
        Me.TabPage5.Controls.Add(Me.ListaG2)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(464, 310)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Gradiente total"
        Me.TabPage5.UseVisualStyleBackColor = true
        '
        'ListaG1
        '
        Me.ListaG1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader31})
        Me.ListaG1.FullRowSelect = true
        Me.ListaG1.GridLines = true
        Me.ListaG1.HideSelection = false
        Me.ListaG1.Location = New System.Drawing.Point(8, 8)
        Me.ListaG1.Name = "ListaG1"
        Me.ListaG1.Size = New System.Drawing.Size(448, 144)
        Me.ListaG1.TabIndex = 120
        Me.ListaG1.UseCompatibleStateImageBehavior = false
        Me.ListaG1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "Grupo"
        Me.ColumnHeader29.Width = 260
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "Total"
        Me.ColumnHeader30.Width = 80
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "Média"
        Me.ColumnHeader31.Width = 80
        '
        'ListaG2
        '
        Me.ListaG2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader32, Me.ColumnHeader33, Me.ColumnHeader34, Me.ColumnHeader35})
        Me.ListaG2.FullRowSelect = true
        Me.ListaG2.GridLines = true
        Me.ListaG2.HideSelection = false
        Me.ListaG2.Location = New System.Drawing.Point(8, 160)
        Me.ListaG2.Name = "ListaG2"
        Me.ListaG2.Size = New System.Drawing.Size(448, 144)
        Me.ListaG2.TabIndex = 121
        Me.ListaG2.UseCompatibleStateImageBehavior = false
        Me.ListaG2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "Sequência baseada no grupo"
        Me.ColumnHeader32.Width = 260
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "Total"
        Me.ColumnHeader33.Width = 55
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "Média"
        Me.ColumnHeader34.Width = 55
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.Text = "Acm."
        Me.ColumnHeader35.Width = 55
        '
        'fm6_seqs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(490, 480)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lAtt)
        Me.Controls.Add(Me.lCombs)
        Me.Controls.Add(Me.bAbrir)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dArquivo)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PB)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = false
        Me.Name = "fm6_seqs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        Me.Panel1.ResumeLayout(false)
        Me.Panel1.PerformLayout
        Me.TabControl1.ResumeLayout(false)
        Me.TabPage3.ResumeLayout(false)
        Me.TabPage2.ResumeLayout(false)
        Me.TabPage1.ResumeLayout(false)
        Me.TabPage4.ResumeLayout(false)
        Me.TabPage5.ResumeLayout(false)
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents lTitulo As System.Windows.Forms.Label
    Friend WithEvents PB As System.Windows.Forms.ProgressBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents bAbrir As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dArquivo As System.Windows.Forms.ComboBox
    Friend WithEvents lCombs As System.Windows.Forms.Label
    Friend WithEvents lAtt As System.Windows.Forms.Label
    Friend WithEvents ListaLV2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListaLV1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents ListaLH1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListaLH2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListaPI1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListaPI2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListaNP1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader24 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListaNP2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader25 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader26 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader27 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader28 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents ListaG1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader29 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader30 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader31 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListaG2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader32 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader33 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader34 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader35 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnAjuda As System.Windows.Forms.Button
End Class
