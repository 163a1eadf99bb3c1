<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm2_contagem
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
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.bAtualizar = New System.Windows.Forms.Button()
        Me.lTitulo = New System.Windows.Forms.Label()
        Me.Lista = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ListaCtg = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dAgrupamento = New System.Windows.Forms.NumericUpDown()
        Me.dFiltro = New System.Windows.Forms.MaskedTextBox()
        Me.lAguarde = New System.Windows.Forms.Label()
        Me.PB = New System.Windows.Forms.ProgressBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dCasaI = New System.Windows.Forms.NumericUpDown()
        Me.dCasaF = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.bImprimir = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.bTrocar = New System.Windows.Forms.Button()
        Me.TipAjuda = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Grafico = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ckPrimos = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dFinalC = New System.Windows.Forms.NumericUpDown()
        Me.dInicioC = New System.Windows.Forms.NumericUpDown()
        Me.ckQuentes = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cAgrupamento = New System.Windows.Forms.ComboBox()
        Me.cCasaIF = New System.Windows.Forms.ComboBox()
        Me.cConcursos = New System.Windows.Forms.ComboBox()
        Me.PB2 = New System.Windows.Forms.ProgressBar()
        Me.ckZerados = New System.Windows.Forms.CheckBox()
        Me.btnAjuda = New System.Windows.Forms.Button()
        CType(Me.dAgrupamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dCasaI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dCasaF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.Grafico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dFinalC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dInicioC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bAtualizar
        '
        Me.bAtualizar.BackColor = System.Drawing.SystemColors.Control
        Me.bAtualizar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bAtualizar.Location = New System.Drawing.Point(752, 112)
        Me.bAtualizar.Name = "bAtualizar"
        Me.bAtualizar.Size = New System.Drawing.Size(72, 21)
        Me.bAtualizar.TabIndex = 109
        Me.bAtualizar.Text = "Analisar"
        Me.bAtualizar.UseVisualStyleBackColor = True
        '
        'lTitulo
        '
        Me.lTitulo.AutoSize = True
        Me.lTitulo.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTitulo.ForeColor = System.Drawing.Color.White
        Me.lTitulo.Location = New System.Drawing.Point(8, 8)
        Me.lTitulo.Name = "lTitulo"
        Me.lTitulo.Size = New System.Drawing.Size(66, 17)
        Me.lTitulo.TabIndex = 101
        Me.lTitulo.Text = "@Titulo"
        '
        'Lista
        '
        Me.Lista.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader3, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9})
        Me.Lista.FullRowSelect = True
        Me.Lista.GridLines = True
        Me.Lista.HideSelection = False
        Me.Lista.Location = New System.Drawing.Point(8, 8)
        Me.Lista.Name = "Lista"
        Me.Lista.Size = New System.Drawing.Size(656, 304)
        Me.Lista.TabIndex = 105
        Me.Lista.UseCompatibleStateImageBehavior = False
        Me.Lista.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Agrupamento de número(s)"
        Me.ColumnHeader1.Width = 230
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Saidas"
        Me.ColumnHeader3.Width = 65
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Última ocorrência"
        Me.ColumnHeader7.Width = 125
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Frequência"
        Me.ColumnHeader8.Width = 80
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Atraso"
        Me.ColumnHeader9.Width = 130
        '
        'ListaCtg
        '
        Me.ListaCtg.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader13})
        Me.ListaCtg.FullRowSelect = True
        Me.ListaCtg.GridLines = True
        Me.ListaCtg.HideSelection = False
        Me.ListaCtg.Location = New System.Drawing.Point(672, 8)
        Me.ListaCtg.Name = "ListaCtg"
        Me.ListaCtg.Size = New System.Drawing.Size(128, 304)
        Me.ListaCtg.TabIndex = 125
        Me.ListaCtg.UseCompatibleStateImageBehavior = False
        Me.ListaCtg.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Nº"
        Me.ColumnHeader4.Width = 40
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Qtd."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 13)
        Me.Label4.TabIndex = 123
        Me.Label4.Text = "Agrupamento"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dAgrupamento
        '
        Me.dAgrupamento.Location = New System.Drawing.Point(8, 82)
        Me.dAgrupamento.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dAgrupamento.Name = "dAgrupamento"
        Me.dAgrupamento.Size = New System.Drawing.Size(88, 21)
        Me.dAgrupamento.TabIndex = 122
        Me.dAgrupamento.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'dFiltro
        '
        Me.dFiltro.Location = New System.Drawing.Point(512, 80)
        Me.dFiltro.Name = "dFiltro"
        Me.dFiltro.Size = New System.Drawing.Size(312, 21)
        Me.dFiltro.TabIndex = 121
        '
        'lAguarde
        '
        Me.lAguarde.AutoSize = True
        Me.lAguarde.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lAguarde.Location = New System.Drawing.Point(144, 136)
        Me.lAguarde.Name = "lAguarde"
        Me.lAguarde.Size = New System.Drawing.Size(337, 23)
        Me.lAguarde.TabIndex = 118
        Me.lAguarde.Text = "Aguarde o término da análise."
        Me.lAguarde.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lAguarde.Visible = False
        '
        'PB
        '
        Me.PB.Location = New System.Drawing.Point(8, 112)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(576, 21)
        Me.PB.TabIndex = 115
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(312, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(146, 13)
        Me.Label1.TabIndex = 117
        Me.Label1.Text = "Concursos para analisar"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(112, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(185, 13)
        Me.Label6.TabIndex = 118
        Me.Label6.Text = "Delimitar casas para contagem"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TipAjuda.SetToolTip(Me.Label6, "As 'casas' são as posições das dezenas sorteadas em ordem crescente." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Exemplo:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ordem de sorteio: 05-10-0" &
        "1-15-40-30" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ordem crescente: 01-05-10-15-30-40" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Casas (od. crescente): 1-2-3-4-5-6")
        '
        'dCasaI
        '
        Me.dCasaI.Location = New System.Drawing.Point(112, 82)
        Me.dCasaI.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dCasaI.Name = "dCasaI"
        Me.dCasaI.Size = New System.Drawing.Size(72, 21)
        Me.dCasaI.TabIndex = 119
        Me.dCasaI.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'dCasaF
        '
        Me.dCasaF.Location = New System.Drawing.Point(224, 82)
        Me.dCasaF.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dCasaF.Name = "dCasaF"
        Me.dCasaF.Size = New System.Drawing.Size(72, 21)
        Me.dCasaF.TabIndex = 120
        Me.dCasaF.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(192, 82)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 21)
        Me.Label7.TabIndex = 121
        Me.Label7.Text = "até"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bImprimir
        '
        Me.bImprimir.BackColor = System.Drawing.SystemColors.Control
        Me.bImprimir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bImprimir.Image = Global.LordaVio.My.Resources.Resources.printer6
        Me.bImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bImprimir.Location = New System.Drawing.Point(728, 4)
        Me.bImprimir.Name = "bImprimir"
        Me.bImprimir.Size = New System.Drawing.Size(93, 24)
        Me.bImprimir.TabIndex = 222
        Me.bImprimir.Text = "Imprimir"
        Me.bImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bImprimir.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Brown
        Me.Panel1.Controls.Add(Me.btnAjuda)
        Me.Panel1.Controls.Add(Me.bTrocar)
        Me.Panel1.Controls.Add(Me.lTitulo)
        Me.Panel1.Controls.Add(Me.bImprimir)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(864, 32)
        Me.Panel1.TabIndex = 226
        '
        'bTrocar
        '
        Me.bTrocar.BackColor = System.Drawing.SystemColors.Control
        Me.bTrocar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bTrocar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bTrocar.Location = New System.Drawing.Point(656, 4)
        Me.bTrocar.Name = "bTrocar"
        Me.bTrocar.Size = New System.Drawing.Size(69, 24)
        Me.bTrocar.TabIndex = 223
        Me.bTrocar.Text = "Trocar"
        Me.bTrocar.UseVisualStyleBackColor = True
        '
        'TipAjuda
        '
        Me.TipAjuda.IsBalloon = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(8, 144)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(816, 344)
        Me.TabControl1.TabIndex = 126
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.ListaCtg)
        Me.TabPage1.Controls.Add(Me.lAguarde)
        Me.TabPage1.Controls.Add(Me.Lista)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(808, 318)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Números"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Grafico)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(808, 318)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Gráfico (saidas)"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 300)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(336, 12)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "*Exibe apenas os 100 primeiros resultados com maiores saídas."
        '
        'Grafico
        '
        ChartArea1.AxisX.Title = "Número (ou agrupamento)"
        ChartArea1.AxisY.Title = "Saídas"
        ChartArea1.Name = "ChartArea1"
        Me.Grafico.ChartAreas.Add(ChartArea1)
        Me.Grafico.Location = New System.Drawing.Point(8, 8)
        Me.Grafico.Name = "Grafico"
        Series1.ChartArea = "ChartArea1"
        Series1.Name = "Series1"
        Me.Grafico.Series.Add(Series1)
        Me.Grafico.Size = New System.Drawing.Size(792, 296)
        Me.Grafico.TabIndex = 0
        Me.Grafico.Text = "Chart1"
        '
        'ckPrimos
        '
        Me.ckPrimos.AutoSize = True
        Me.ckPrimos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckPrimos.Location = New System.Drawing.Point(629, 56)
        Me.ckPrimos.Name = "ckPrimos"
        Me.ckPrimos.Size = New System.Drawing.Size(120, 17)
        Me.ckPrimos.TabIndex = 227
        Me.ckPrimos.Text = "Somente primos"
        Me.TipAjuda.SetToolTip(Me.ckPrimos, "01, 02, 03, 05, 07, 11, ...")
        Me.ckPrimos.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(392, 82)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 21)
        Me.Label5.TabIndex = 230
        Me.Label5.Text = "até"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dFinalC
        '
        Me.dFinalC.Location = New System.Drawing.Point(424, 82)
        Me.dFinalC.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dFinalC.Name = "dFinalC"
        Me.dFinalC.Size = New System.Drawing.Size(72, 21)
        Me.dFinalC.TabIndex = 229
        Me.dFinalC.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'dInicioC
        '
        Me.dInicioC.Location = New System.Drawing.Point(312, 82)
        Me.dInicioC.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dInicioC.Name = "dInicioC"
        Me.dInicioC.Size = New System.Drawing.Size(72, 21)
        Me.dInicioC.TabIndex = 228
        Me.dInicioC.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ckQuentes
        '
        Me.ckQuentes.AutoSize = True
        Me.ckQuentes.Location = New System.Drawing.Point(512, 56)
        Me.ckQuentes.Name = "ckQuentes"
        Me.ckQuentes.Size = New System.Drawing.Size(116, 17)
        Me.ckQuentes.TabIndex = 231
        Me.ckQuentes.Text = "Quentes ou +-1"
        Me.ckQuentes.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(512, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(203, 13)
        Me.Label8.TabIndex = 232
        Me.Label8.Text = "Opções gerais e Filtro de números"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cAgrupamento
        '
        Me.cAgrupamento.FormattingEnabled = True
        Me.cAgrupamento.Location = New System.Drawing.Point(8, 56)
        Me.cAgrupamento.Name = "cAgrupamento"
        Me.cAgrupamento.Size = New System.Drawing.Size(88, 21)
        Me.cAgrupamento.TabIndex = 234
        '
        'cCasaIF
        '
        Me.cCasaIF.FormattingEnabled = True
        Me.cCasaIF.Items.AddRange(New Object() {"Todas as casas", "Casas iniciais", "Casas do meio", "Casas finais"})
        Me.cCasaIF.Location = New System.Drawing.Point(112, 56)
        Me.cCasaIF.Name = "cCasaIF"
        Me.cCasaIF.Size = New System.Drawing.Size(184, 21)
        Me.cCasaIF.TabIndex = 235
        Me.cCasaIF.Text = "Todas as casas"
        '
        'cConcursos
        '
        Me.cConcursos.FormattingEnabled = True
        Me.cConcursos.Items.AddRange(New Object() {"Genérico"})
        Me.cConcursos.Location = New System.Drawing.Point(312, 56)
        Me.cConcursos.Name = "cConcursos"
        Me.cConcursos.Size = New System.Drawing.Size(184, 21)
        Me.cConcursos.TabIndex = 236
        Me.cConcursos.Text = "Genérico"
        '
        'PB2
        '
        Me.PB2.Location = New System.Drawing.Point(592, 112)
        Me.PB2.Name = "PB2"
        Me.PB2.Size = New System.Drawing.Size(156, 21)
        Me.PB2.TabIndex = 237
        '
        'ckZerados
        '
        Me.ckZerados.AutoSize = True
        Me.ckZerados.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckZerados.Location = New System.Drawing.Point(752, 56)
        Me.ckZerados.Name = "ckZerados"
        Me.ckZerados.Size = New System.Drawing.Size(73, 17)
        Me.ckZerados.TabIndex = 238
        Me.ckZerados.Text = "Zerados"
        Me.TipAjuda.SetToolTip(Me.ckZerados, "Sem ocorrência também será exibido")
        Me.ckZerados.UseVisualStyleBackColor = True
        '
        'btnAjuda
        '
        Me.btnAjuda.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAjuda.ForeColor = System.Drawing.Color.MediumBlue
        Me.btnAjuda.Location = New System.Drawing.Point(608, 4)
        Me.btnAjuda.Name = "btnAjuda"
        Me.btnAjuda.Size = New System.Drawing.Size(44, 24)
        Me.btnAjuda.TabIndex = 224
        Me.btnAjuda.Text = "Ajuda"
        Me.btnAjuda.UseVisualStyleBackColor = True
        '
        'fm2_contagem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(832, 492)
        Me.Controls.Add(Me.ckZerados)
        Me.Controls.Add(Me.PB2)
        Me.Controls.Add(Me.cConcursos)
        Me.Controls.Add(Me.cCasaIF)
        Me.Controls.Add(Me.cAgrupamento)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ckQuentes)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.dFinalC)
        Me.Controls.Add(Me.dInicioC)
        Me.Controls.Add(Me.ckPrimos)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.dAgrupamento)
        Me.Controls.Add(Me.dCasaF)
        Me.Controls.Add(Me.dFiltro)
        Me.Controls.Add(Me.dCasaI)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.PB)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.bAtualizar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "fm2_contagem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        CType(Me.dAgrupamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dCasaI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dCasaF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.Grafico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dFinalC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dInicioC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bAtualizar As System.Windows.Forms.Button
    Friend WithEvents lTitulo As System.Windows.Forms.Label
    Friend WithEvents Lista As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PB As System.Windows.Forms.ProgressBar
    Friend WithEvents lAguarde As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dAgrupamento As System.Windows.Forms.NumericUpDown
    Friend WithEvents dFiltro As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dCasaI As System.Windows.Forms.NumericUpDown
    Friend WithEvents dCasaF As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ListaCtg As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents bImprimir As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TipAjuda As System.Windows.Forms.ToolTip
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Grafico As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Label3 As Windows.Forms.Label
    Friend WithEvents ckPrimos As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dFinalC As System.Windows.Forms.NumericUpDown
    Friend WithEvents dInicioC As System.Windows.Forms.NumericUpDown
    Friend WithEvents ckQuentes As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents bTrocar As Button
    Friend WithEvents cAgrupamento As ComboBox
    Friend WithEvents cCasaIF As ComboBox
    Friend WithEvents cConcursos As ComboBox
    Friend WithEvents PB2 As ProgressBar
    Friend WithEvents ckZerados As CheckBox
    Friend WithEvents btnAjuda As Button
End Class
