<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm2_redesneurais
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
        Me.bAtualizar = New System.Windows.Forms.Button()
        Me.dStatus = New System.Windows.Forms.TextBox()
        Me.dTempo = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dNCamadas = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dNProcs = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dTaxa = New System.Windows.Forms.NumericUpDown()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAjuda = New System.Windows.Forms.Button()
        Me.lTitulo = New System.Windows.Forms.Label()
        Me.TipAjuda = New System.Windows.Forms.ToolTip(Me.components)
        Me.bTeste = New System.Windows.Forms.Button()
        Me.ckCamadas = New System.Windows.Forms.CheckBox()
        Me.ckEspectro = New System.Windows.Forms.CheckBox()
        Me.ckPasso = New System.Windows.Forms.CheckBox()
        Me.cbModelos = New System.Windows.Forms.ComboBox()
        Me.Lista = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dEspectro = New System.Windows.Forms.NumericUpDown()
        Me.dStatusTeste = New System.Windows.Forms.TextBox()
        Me.dPasso = New System.Windows.Forms.NumericUpDown()
        CType(Me.dTempo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dNCamadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dNProcs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dTaxa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.dEspectro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dPasso, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bAtualizar
        '
        Me.bAtualizar.BackColor = System.Drawing.SystemColors.Control
        Me.bAtualizar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bAtualizar.Location = New System.Drawing.Point(376, 56)
        Me.bAtualizar.Name = "bAtualizar"
        Me.bAtualizar.Size = New System.Drawing.Size(80, 21)
        Me.bAtualizar.TabIndex = 109
        Me.bAtualizar.Text = "Processar"
        Me.bAtualizar.UseVisualStyleBackColor = True
        '
        'dStatus
        '
        Me.dStatus.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dStatus.Location = New System.Drawing.Point(462, 40)
        Me.dStatus.Multiline = True
        Me.dStatus.Name = "dStatus"
        Me.dStatus.ReadOnly = True
        Me.dStatus.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dStatus.Size = New System.Drawing.Size(211, 512)
        Me.dStatus.TabIndex = 116
        '
        'dTempo
        '
        Me.dTempo.Location = New System.Drawing.Point(376, 101)
        Me.dTempo.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.dTempo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dTempo.Name = "dTempo"
        Me.dTempo.Size = New System.Drawing.Size(80, 21)
        Me.dTempo.TabIndex = 117
        Me.dTempo.ThousandsSeparator = True
        Me.dTempo.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(376, 85)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 13)
        Me.Label1.TabIndex = 118
        Me.Label1.Text = "Tempo (min)"
        '
        'dNCamadas
        '
        Me.dNCamadas.Location = New System.Drawing.Point(8, 101)
        Me.dNCamadas.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.dNCamadas.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dNCamadas.Name = "dNCamadas"
        Me.dNCamadas.Size = New System.Drawing.Size(80, 21)
        Me.dNCamadas.TabIndex = 119
        Me.dNCamadas.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(94, 83)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 13)
        Me.Label4.TabIndex = 122
        Me.Label4.Text = "Neurônios"
        Me.TipAjuda.SetToolTip(Me.Label4, "Neurônios nas camadas intermediárias." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Os neurônios das camadas de entrada e saída são defi" & _
        "nidos conforme a modelagem da rede.")
        '
        'dNProcs
        '
        Me.dNProcs.Increment = New Decimal(New Integer() {2, 0, 0, 0})
        Me.dNProcs.Location = New System.Drawing.Point(94, 101)
        Me.dNProcs.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.dNProcs.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.dNProcs.Name = "dNProcs"
        Me.dNProcs.Size = New System.Drawing.Size(80, 21)
        Me.dNProcs.TabIndex = 121
        Me.dNProcs.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(298, 85)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 13)
        Me.Label6.TabIndex = 127
        Me.Label6.Text = "Aprender"
        Me.TipAjuda.SetToolTip(Me.Label6, "Taxa de aprendizagem. Conforme o erro diminui a taxa de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "aprendizagem aumenta automa" & _
        "ticamente e vice versa.")
        '
        'dTaxa
        '
        Me.dTaxa.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.dTaxa.Location = New System.Drawing.Point(298, 101)
        Me.dTaxa.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.dTaxa.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.dTaxa.Name = "dTaxa"
        Me.dTaxa.Size = New System.Drawing.Size(72, 21)
        Me.dTaxa.TabIndex = 126
        Me.dTaxa.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Brown
        Me.Panel1.Controls.Add(Me.btnAjuda)
        Me.Panel1.Controls.Add(Me.lTitulo)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(913, 32)
        Me.Panel1.TabIndex = 229
        '
        'btnAjuda
        '
        Me.btnAjuda.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAjuda.ForeColor = System.Drawing.Color.MediumBlue
        Me.btnAjuda.Location = New System.Drawing.Point(848, 4)
        Me.btnAjuda.Name = "btnAjuda"
        Me.btnAjuda.Size = New System.Drawing.Size(44, 24)
        Me.btnAjuda.TabIndex = 241
        Me.btnAjuda.Text = "Ajuda"
        Me.btnAjuda.UseVisualStyleBackColor = True
        '
        'lTitulo
        '
        Me.lTitulo.AutoSize = True
        Me.lTitulo.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTitulo.ForeColor = System.Drawing.Color.White
        Me.lTitulo.Location = New System.Drawing.Point(8, 8)
        Me.lTitulo.Name = "lTitulo"
        Me.lTitulo.Size = New System.Drawing.Size(117, 17)
        Me.lTitulo.TabIndex = 101
        Me.lTitulo.Text = "Redes neurais"
        '
        'TipAjuda
        '
        Me.TipAjuda.IsBalloon = True
        '
        'bTeste
        '
        Me.bTeste.BackColor = System.Drawing.SystemColors.Control
        Me.bTeste.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bTeste.Location = New System.Drawing.Point(317, 56)
        Me.bTeste.Name = "bTeste"
        Me.bTeste.Size = New System.Drawing.Size(53, 21)
        Me.bTeste.TabIndex = 236
        Me.bTeste.Text = "Teste"
        Me.TipAjuda.SetToolTip(Me.bTeste, "Testa a RNA variando as camadas (se selecionado), neurônios, espectro (se selecio" & _
        "nado) e passo (se selecionado)." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "O tempo e a taxa de aprendizagem mantém-se confor" & _
        "me indicado pelo usuário.")
        Me.bTeste.UseVisualStyleBackColor = True
        '
        'ckCamadas
        '
        Me.ckCamadas.AutoSize = True
        Me.ckCamadas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckCamadas.Location = New System.Drawing.Point(8, 83)
        Me.ckCamadas.Name = "ckCamadas"
        Me.ckCamadas.Size = New System.Drawing.Size(80, 17)
        Me.ckCamadas.TabIndex = 238
        Me.ckCamadas.Text = "Camadas"
        Me.TipAjuda.SetToolTip(Me.ckCamadas, "Quantidade de camadas intermediárias da rede. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A configuração das camadas são: entrada, " & _
        "intermediária [quantidade] e saída.")
        Me.ckCamadas.UseVisualStyleBackColor = True
        '
        'ckEspectro
        '
        Me.ckEspectro.AutoSize = True
        Me.ckEspectro.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckEspectro.Location = New System.Drawing.Point(180, 83)
        Me.ckEspectro.Name = "ckEspectro"
        Me.ckEspectro.Size = New System.Drawing.Size(75, 17)
        Me.ckEspectro.TabIndex = 239
        Me.ckEspectro.Text = "Espectro"
        Me.TipAjuda.SetToolTip(Me.ckEspectro, "Quantidade de dados a utilizar. Valores em porcentagem.")
        Me.ckEspectro.UseVisualStyleBackColor = True
        '
        'ckPasso
        '
        Me.ckPasso.AutoSize = True
        Me.ckPasso.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckPasso.Location = New System.Drawing.Point(8, 36)
        Me.ckPasso.Name = "ckPasso"
        Me.ckPasso.Size = New System.Drawing.Size(59, 17)
        Me.ckPasso.TabIndex = 240
        Me.ckPasso.Text = "Passo"
        Me.TipAjuda.SetToolTip(Me.ckPasso, "Passo da modelagem da rede, quando disponível.")
        Me.ckPasso.UseVisualStyleBackColor = True
        '
        'cbModelos
        '
        Me.cbModelos.FormattingEnabled = True
        Me.cbModelos.Location = New System.Drawing.Point(67, 56)
        Me.cbModelos.Name = "cbModelos"
        Me.cbModelos.Size = New System.Drawing.Size(244, 21)
        Me.cbModelos.TabIndex = 230
        '
        'Lista
        '
        Me.Lista.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader13})
        Me.Lista.FullRowSelect = True
        Me.Lista.GridLines = True
        Me.Lista.HideSelection = False
        Me.Lista.Location = New System.Drawing.Point(8, 128)
        Me.Lista.Name = "Lista"
        Me.Lista.Size = New System.Drawing.Size(448, 424)
        Me.Lista.TabIndex = 231
        Me.Lista.UseCompatibleStateImageBehavior = False
        Me.Lista.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Entradas"
        Me.ColumnHeader4.Width = 210
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Saída(s)"
        Me.ColumnHeader13.Width = 210
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(64, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 13)
        Me.Label3.TabIndex = 232
        Me.Label3.Text = "Modelagem da rede"
        '
        'dEspectro
        '
        Me.dEspectro.Increment = New Decimal(New Integer() {25, 0, 0, 0})
        Me.dEspectro.Location = New System.Drawing.Point(180, 101)
        Me.dEspectro.Minimum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.dEspectro.Name = "dEspectro"
        Me.dEspectro.Size = New System.Drawing.Size(80, 21)
        Me.dEspectro.TabIndex = 233
        Me.dEspectro.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'dStatusTeste
        '
        Me.dStatusTeste.BackColor = System.Drawing.Color.White
        Me.dStatusTeste.Location = New System.Drawing.Point(679, 40)
        Me.dStatusTeste.Multiline = True
        Me.dStatusTeste.Name = "dStatusTeste"
        Me.dStatusTeste.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dStatusTeste.Size = New System.Drawing.Size(211, 512)
        Me.dStatusTeste.TabIndex = 235
        '
        'dPasso
        '
        Me.dPasso.Location = New System.Drawing.Point(8, 56)
        Me.dPasso.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.dPasso.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.dPasso.Name = "dPasso"
        Me.dPasso.Size = New System.Drawing.Size(53, 21)
        Me.dPasso.TabIndex = 237
        Me.dPasso.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'fm2_redesneurais
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(902, 560)
        Me.Controls.Add(Me.ckPasso)
        Me.Controls.Add(Me.ckEspectro)
        Me.Controls.Add(Me.ckCamadas)
        Me.Controls.Add(Me.dPasso)
        Me.Controls.Add(Me.bTeste)
        Me.Controls.Add(Me.dStatusTeste)
        Me.Controls.Add(Me.dEspectro)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Lista)
        Me.Controls.Add(Me.cbModelos)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.dTaxa)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.dNProcs)
        Me.Controls.Add(Me.dNCamadas)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dTempo)
        Me.Controls.Add(Me.dStatus)
        Me.Controls.Add(Me.bAtualizar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "fm2_redesneurais"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        CType(Me.dTempo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dNCamadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dNProcs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dTaxa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dEspectro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dPasso, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bAtualizar As System.Windows.Forms.Button
    Friend WithEvents dStatus As System.Windows.Forms.TextBox
    Friend WithEvents dTempo As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dNCamadas As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dNProcs As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dTaxa As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lTitulo As System.Windows.Forms.Label
    Friend WithEvents TipAjuda As System.Windows.Forms.ToolTip
    Friend WithEvents cbModelos As System.Windows.Forms.ComboBox
    Friend WithEvents Lista As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dEspectro As System.Windows.Forms.NumericUpDown
    Friend WithEvents dStatusTeste As System.Windows.Forms.TextBox
    Friend WithEvents bTeste As System.Windows.Forms.Button
    Friend WithEvents dPasso As System.Windows.Forms.NumericUpDown
    Friend WithEvents ckCamadas As System.Windows.Forms.CheckBox
    Friend WithEvents ckEspectro As System.Windows.Forms.CheckBox
    Friend WithEvents ckPasso As System.Windows.Forms.CheckBox
    Friend WithEvents btnAjuda As Button
End Class
