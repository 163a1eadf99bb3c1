<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm1_loterias_b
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
        Me.dDescricao = New System.Windows.Forms.TextBox()
        Me.bEfetuarOperacao = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dQtdNumeros = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dQtdMarcar = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dMinPremio = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dMaxPremio = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dProbabilidades = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dValorAposta = New System.Windows.Forms.NumericUpDown()
        Me.dPrefixo = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dQtdMarcarMax = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ckPZ = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Lista = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label8 = New System.Windows.Forms.Label()
        CType(Me.dQtdNumeros, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dQtdMarcar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dMinPremio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dMaxPremio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dValorAposta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.dQtdMarcarMax, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dDescricao
        '
        Me.dDescricao.BackColor = System.Drawing.Color.White
        Me.dDescricao.Location = New System.Drawing.Point(120, 48)
        Me.dDescricao.Name = "dDescricao"
        Me.dDescricao.Size = New System.Drawing.Size(208, 21)
        Me.dDescricao.TabIndex = 65
        '
        'bEfetuarOperacao
        '
        Me.bEfetuarOperacao.BackColor = System.Drawing.SystemColors.Control
        Me.bEfetuarOperacao.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bEfetuarOperacao.Location = New System.Drawing.Point(8, 440)
        Me.bEfetuarOperacao.Name = "bEfetuarOperacao"
        Me.bEfetuarOperacao.Size = New System.Drawing.Size(120, 21)
        Me.bEfetuarOperacao.TabIndex = 66
        Me.bEfetuarOperacao.Text = "Efetuar operação"
        Me.bEfetuarOperacao.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 16)
        Me.Label1.TabIndex = 67
        Me.Label1.Text = "Nome da loteria"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dQtdNumeros
        '
        Me.dQtdNumeros.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.dQtdNumeros.Location = New System.Drawing.Point(120, 80)
        Me.dQtdNumeros.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.dQtdNumeros.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dQtdNumeros.Name = "dQtdNumeros"
        Me.dQtdNumeros.Size = New System.Drawing.Size(80, 21)
        Me.dQtdNumeros.TabIndex = 71
        Me.dQtdNumeros.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 16)
        Me.Label2.TabIndex = 72
        Me.Label2.Text = "Qtd. de números"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(214, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 16)
        Me.Label3.TabIndex = 73
        Me.Label3.Text = "Min. para marcar"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dQtdMarcar
        '
        Me.dQtdMarcar.Location = New System.Drawing.Point(328, 112)
        Me.dQtdMarcar.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.dQtdMarcar.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dQtdMarcar.Name = "dQtdMarcar"
        Me.dQtdMarcar.Size = New System.Drawing.Size(80, 21)
        Me.dQtdMarcar.TabIndex = 74
        Me.dQtdMarcar.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 16)
        Me.Label4.TabIndex = 76
        Me.Label4.Text = "Min. p/ prêmio"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dMinPremio
        '
        Me.dMinPremio.Location = New System.Drawing.Point(120, 112)
        Me.dMinPremio.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.dMinPremio.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dMinPremio.Name = "dMinPremio"
        Me.dMinPremio.Size = New System.Drawing.Size(80, 21)
        Me.dMinPremio.TabIndex = 75
        Me.dMinPremio.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 136)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 16)
        Me.Label5.TabIndex = 78
        Me.Label5.Text = "Max. p/ prêmio"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dMaxPremio
        '
        Me.dMaxPremio.Location = New System.Drawing.Point(120, 136)
        Me.dMaxPremio.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.dMaxPremio.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dMaxPremio.Name = "dMaxPremio"
        Me.dMaxPremio.Size = New System.Drawing.Size(80, 21)
        Me.dMaxPremio.TabIndex = 77
        Me.dMaxPremio.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 200)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(192, 16)
        Me.Label6.TabIndex = 80
        Me.Label6.Text = "Probabilidades e Custos"
        '
        'dProbabilidades
        '
        Me.dProbabilidades.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dProbabilidades.Location = New System.Drawing.Point(8, 216)
        Me.dProbabilidades.Multiline = True
        Me.dProbabilidades.Name = "dProbabilidades"
        Me.dProbabilidades.ReadOnly = True
        Me.dProbabilidades.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dProbabilidades.Size = New System.Drawing.Size(400, 216)
        Me.dProbabilidades.TabIndex = 81
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(216, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 16)
        Me.Label7.TabIndex = 83
        Me.Label7.Text = "Valor da aposta"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dValorAposta
        '
        Me.dValorAposta.BackColor = System.Drawing.Color.GreenYellow
        Me.dValorAposta.DecimalPlaces = 2
        Me.dValorAposta.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.dValorAposta.Location = New System.Drawing.Point(328, 80)
        Me.dValorAposta.Maximum = New Decimal(New Integer() {999, 0, 0, 131072})
        Me.dValorAposta.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.dValorAposta.Name = "dValorAposta"
        Me.dValorAposta.Size = New System.Drawing.Size(80, 21)
        Me.dValorAposta.TabIndex = 82
        Me.dValorAposta.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        '
        'dPrefixo
        '
        Me.dPrefixo.BackColor = System.Drawing.Color.White
        Me.dPrefixo.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.dPrefixo.Location = New System.Drawing.Point(368, 48)
        Me.dPrefixo.MaxLength = 2
        Me.dPrefixo.Name = "dPrefixo"
        Me.dPrefixo.Size = New System.Drawing.Size(40, 21)
        Me.dPrefixo.TabIndex = 86
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(328, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(32, 16)
        Me.Label9.TabIndex = 87
        Me.Label9.Text = "Pf."
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DimGray
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(840, 32)
        Me.Panel1.TabIndex = 114
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(8, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(152, 17)
        Me.Label10.TabIndex = 101
        Me.Label10.Text = "Quadro de loterias"
        '
        'dQtdMarcarMax
        '
        Me.dQtdMarcarMax.Location = New System.Drawing.Point(328, 136)
        Me.dQtdMarcarMax.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.dQtdMarcarMax.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dQtdMarcarMax.Name = "dQtdMarcarMax"
        Me.dQtdMarcarMax.Size = New System.Drawing.Size(80, 21)
        Me.dQtdMarcarMax.TabIndex = 116
        Me.dQtdMarcarMax.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(214, 136)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(112, 16)
        Me.Label14.TabIndex = 115
        Me.Label14.Text = "Max. para marcar"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ckPZ
        '
        Me.ckPZ.AutoSize = True
        Me.ckPZ.Location = New System.Drawing.Point(120, 166)
        Me.ckPZ.Name = "ckPZ"
        Me.ckPZ.Size = New System.Drawing.Size(115, 17)
        Me.ckPZ.TabIndex = 117
        Me.ckPZ.Text = "Sim (0 acertos)"
        Me.ckPZ.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 164)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(104, 16)
        Me.Label11.TabIndex = 118
        Me.Label11.Text = "Premia zerando"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lista
        '
        Me.Lista.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader4, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.Lista.FullRowSelect = True
        Me.Lista.GridLines = True
        Me.Lista.HideSelection = False
        Me.Lista.Location = New System.Drawing.Point(424, 72)
        Me.Lista.Name = "Lista"
        Me.Lista.Size = New System.Drawing.Size(360, 360)
        Me.Lista.TabIndex = 176
        Me.Lista.UseCompatibleStateImageBehavior = False
        Me.Lista.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Ap. múltipla"
        Me.ColumnHeader1.Width = 80
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Padrão"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Custo (R$)"
        Me.ColumnHeader2.Width = 90
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Prêmio (R$)"
        Me.ColumnHeader3.Width = 100
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(424, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(312, 16)
        Me.Label8.TabIndex = 177
        Me.Label8.Text = "Apostas múltiplas geram valores diferenciados:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fm1_loterias_b
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(795, 469)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Lista)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.ckPZ)
        Me.Controls.Add(Me.dQtdMarcarMax)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.dPrefixo)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.dValorAposta)
        Me.Controls.Add(Me.dProbabilidades)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.dMaxPremio)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.dMinPremio)
        Me.Controls.Add(Me.dQtdMarcar)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dQtdNumeros)
        Me.Controls.Add(Me.dDescricao)
        Me.Controls.Add(Me.bEfetuarOperacao)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "fm1_loterias_b"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        CType(Me.dQtdNumeros, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dQtdMarcar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dMinPremio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dMaxPremio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dValorAposta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dQtdMarcarMax, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dDescricao As TextBox
    Friend WithEvents bEfetuarOperacao As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents dQtdNumeros As NumericUpDown
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents dQtdMarcar As NumericUpDown
    Friend WithEvents Label4 As Label
    Friend WithEvents dMinPremio As NumericUpDown
    Friend WithEvents Label5 As Label
    Friend WithEvents dMaxPremio As NumericUpDown
    Friend WithEvents Label6 As Label
    Friend WithEvents dProbabilidades As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents dValorAposta As NumericUpDown
    Friend WithEvents dPrefixo As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label10 As Label
    Friend WithEvents dQtdMarcarMax As NumericUpDown
    Friend WithEvents Label14 As Label
    Friend WithEvents ckPZ As CheckBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Lista As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents Label8 As Label
End Class
