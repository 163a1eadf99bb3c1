<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm2_scoreprogressivo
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
        Me.lTitulo = New System.Windows.Forms.Label()
        Me.Lista = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAjuda = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cConcursos = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dFinalC = New System.Windows.Forms.NumericUpDown()
        Me.dInicioC = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dQMConf = New System.Windows.Forms.NumericUpDown()
        Me.PB = New System.Windows.Forms.ProgressBar()
        Me.dAdaptar = New System.Windows.Forms.NumericUpDown()
        Me.ckTotal = New System.Windows.Forms.CheckBox()
        Me.TipAjuda = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.dFinalC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dInicioC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dQMConf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dAdaptar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bAtualizar
        '
        Me.bAtualizar.BackColor = System.Drawing.SystemColors.Control
        Me.bAtualizar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bAtualizar.Location = New System.Drawing.Point(752, 96)
        Me.bAtualizar.Name = "bAtualizar"
        Me.bAtualizar.Size = New System.Drawing.Size(64, 21)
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
        Me.lTitulo.Size = New System.Drawing.Size(149, 17)
        Me.lTitulo.TabIndex = 101
        Me.lTitulo.Text = "Score progressivo"
        '
        'Lista
        '
        Me.Lista.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader2})
        Me.Lista.FullRowSelect = True
        Me.Lista.GridLines = True
        Me.Lista.HideSelection = False
        Me.Lista.Location = New System.Drawing.Point(8, 128)
        Me.Lista.Name = "Lista"
        Me.Lista.Size = New System.Drawing.Size(808, 272)
        Me.Lista.TabIndex = 115
        Me.Lista.UseCompatibleStateImageBehavior = False
        Me.Lista.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Conc."
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Jogo"
        Me.ColumnHeader3.Width = 525
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Troca"
        Me.ColumnHeader4.Width = 70
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Score"
        Me.ColumnHeader2.Width = 130
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Brown
        Me.Panel1.Controls.Add(Me.btnAjuda)
        Me.Panel1.Controls.Add(Me.lTitulo)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1032, 32)
        Me.Panel1.TabIndex = 232
        '
        'btnAjuda
        '
        Me.btnAjuda.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAjuda.ForeColor = System.Drawing.Color.MediumBlue
        Me.btnAjuda.Location = New System.Drawing.Point(776, 4)
        Me.btnAjuda.Name = "btnAjuda"
        Me.btnAjuda.Size = New System.Drawing.Size(44, 24)
        Me.btnAjuda.TabIndex = 249
        Me.btnAjuda.Text = "Ajuda"
        Me.btnAjuda.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(400, 44)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 16)
        Me.Label8.TabIndex = 243
        Me.Label8.Text = "Qtd./Cartão"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TipAjuda.SetToolTip(Me.Label8, "Quantidade de números por combinação.")
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(488, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 16)
        Me.Label2.TabIndex = 246
        Me.Label2.Text = "Adaptar"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TipAjuda.SetToolTip(Me.Label2, "Quantidade de concursos anteriores que a combinação deve-se adaptar.")
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(584, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 16)
        Me.Label3.TabIndex = 248
        Me.Label3.Text = "Tipo de abordagem"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TipAjuda.SetToolTip(Me.Label3, "Por padrão troca-se um número. Na troca total todos os números são modificados.")
        '
        'cConcursos
        '
        Me.cConcursos.FormattingEnabled = True
        Me.cConcursos.Items.AddRange(New Object() {"Genérico"})
        Me.cConcursos.Location = New System.Drawing.Point(8, 64)
        Me.cConcursos.Name = "cConcursos"
        Me.cConcursos.Size = New System.Drawing.Size(184, 21)
        Me.cConcursos.TabIndex = 241
        Me.cConcursos.Text = "Genérico"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(280, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 21)
        Me.Label5.TabIndex = 240
        Me.Label5.Text = "até"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dFinalC
        '
        Me.dFinalC.Location = New System.Drawing.Point(312, 64)
        Me.dFinalC.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dFinalC.Name = "dFinalC"
        Me.dFinalC.Size = New System.Drawing.Size(72, 21)
        Me.dFinalC.TabIndex = 239
        Me.dFinalC.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'dInicioC
        '
        Me.dInicioC.Location = New System.Drawing.Point(200, 64)
        Me.dInicioC.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dInicioC.Name = "dInicioC"
        Me.dInicioC.Size = New System.Drawing.Size(72, 21)
        Me.dInicioC.TabIndex = 238
        Me.dInicioC.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(146, 13)
        Me.Label1.TabIndex = 237
        Me.Label1.Text = "Concursos para analisar"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dQMConf
        '
        Me.dQMConf.Location = New System.Drawing.Point(400, 64)
        Me.dQMConf.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.dQMConf.Name = "dQMConf"
        Me.dQMConf.Size = New System.Drawing.Size(80, 21)
        Me.dQMConf.TabIndex = 242
        Me.dQMConf.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'PB
        '
        Me.PB.Location = New System.Drawing.Point(8, 96)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(736, 21)
        Me.PB.TabIndex = 244
        '
        'dAdaptar
        '
        Me.dAdaptar.Location = New System.Drawing.Point(488, 64)
        Me.dAdaptar.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dAdaptar.Name = "dAdaptar"
        Me.dAdaptar.Size = New System.Drawing.Size(80, 21)
        Me.dAdaptar.TabIndex = 245
        Me.dAdaptar.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'ckTotal
        '
        Me.ckTotal.AutoSize = True
        Me.ckTotal.Location = New System.Drawing.Point(584, 67)
        Me.ckTotal.Name = "ckTotal"
        Me.ckTotal.Size = New System.Drawing.Size(86, 17)
        Me.ckTotal.TabIndex = 247
        Me.ckTotal.Text = "Troca total"
        Me.ckTotal.UseVisualStyleBackColor = True
        '
        'TipAjuda
        '
        Me.TipAjuda.IsBalloon = True
        '
        'fm2_scoreprogressivo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(825, 411)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ckTotal)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dAdaptar)
        Me.Controls.Add(Me.PB)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.dQMConf)
        Me.Controls.Add(Me.cConcursos)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.dFinalC)
        Me.Controls.Add(Me.dInicioC)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.bAtualizar)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Lista)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "fm2_scoreprogressivo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dFinalC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dInicioC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dQMConf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dAdaptar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bAtualizar As System.Windows.Forms.Button
    Friend WithEvents lTitulo As System.Windows.Forms.Label
    Friend WithEvents Lista As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cConcursos As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dFinalC As System.Windows.Forms.NumericUpDown
    Friend WithEvents dInicioC As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dQMConf As System.Windows.Forms.NumericUpDown
    Friend WithEvents PB As System.Windows.Forms.ProgressBar
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dAdaptar As System.Windows.Forms.NumericUpDown
    Friend WithEvents ckTotal As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TipAjuda As System.Windows.Forms.ToolTip
    Friend WithEvents btnAjuda As System.Windows.Forms.Button
End Class
