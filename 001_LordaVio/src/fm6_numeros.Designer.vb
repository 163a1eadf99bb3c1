<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm6_numeros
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
        Me.bAtualizar = New System.Windows.Forms.Button()
        Me.lTitulo = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dAgrupamento = New System.Windows.Forms.NumericUpDown()
        Me.PB = New System.Windows.Forms.ProgressBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.bImprimir = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAjuda = New System.Windows.Forms.Button()
        Me.bTrocar = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dFinalC = New System.Windows.Forms.NumericUpDown()
        Me.dInicioC = New System.Windows.Forms.NumericUpDown()
        Me.bAbrir = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PBC = New System.Windows.Forms.ProgressBar()
        Me.dArquivo = New System.Windows.Forms.ComboBox()
        Me.lCombs = New System.Windows.Forms.Label()
        Me.lAguarde = New System.Windows.Forms.Label()
        Me.Lista = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lAtt = New System.Windows.Forms.Label()
        CType(Me.dAgrupamento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.dFinalC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dInicioC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bAtualizar
        '
        Me.bAtualizar.BackColor = System.Drawing.SystemColors.Control
        Me.bAtualizar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bAtualizar.Location = New System.Drawing.Point(200, 104)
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
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(352, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 13)
        Me.Label4.TabIndex = 123
        Me.Label4.Text = "Agrupamento"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dAgrupamento
        '
        Me.dAgrupamento.Location = New System.Drawing.Point(352, 56)
        Me.dAgrupamento.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dAgrupamento.Name = "dAgrupamento"
        Me.dAgrupamento.Size = New System.Drawing.Size(88, 21)
        Me.dAgrupamento.TabIndex = 122
        Me.dAgrupamento.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'PB
        '
        Me.PB.Location = New System.Drawing.Point(280, 104)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(536, 21)
        Me.PB.TabIndex = 115
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(146, 13)
        Me.Label1.TabIndex = 117
        Me.Label1.Text = "Concursos para analisar"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Panel1.BackColor = System.Drawing.Color.OrangeRed
        Me.Panel1.Controls.Add(Me.btnAjuda)
        Me.Panel1.Controls.Add(Me.bTrocar)
        Me.Panel1.Controls.Add(Me.lTitulo)
        Me.Panel1.Controls.Add(Me.bImprimir)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(864, 32)
        Me.Panel1.TabIndex = 226
        '
        'btnAjuda
        '
        Me.btnAjuda.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAjuda.ForeColor = System.Drawing.Color.MediumBlue
        Me.btnAjuda.Location = New System.Drawing.Point(608, 4)
        Me.btnAjuda.Name = "btnAjuda"
        Me.btnAjuda.Size = New System.Drawing.Size(44, 24)
        Me.btnAjuda.TabIndex = 249
        Me.btnAjuda.Text = "Ajuda"
        Me.btnAjuda.UseVisualStyleBackColor = True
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
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(88, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 21)
        Me.Label5.TabIndex = 230
        Me.Label5.Text = "até"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dFinalC
        '
        Me.dFinalC.Location = New System.Drawing.Point(120, 104)
        Me.dFinalC.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dFinalC.Name = "dFinalC"
        Me.dFinalC.Size = New System.Drawing.Size(72, 21)
        Me.dFinalC.TabIndex = 229
        Me.dFinalC.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'dInicioC
        '
        Me.dInicioC.Location = New System.Drawing.Point(8, 104)
        Me.dInicioC.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dInicioC.Name = "dInicioC"
        Me.dInicioC.Size = New System.Drawing.Size(72, 21)
        Me.dInicioC.TabIndex = 228
        Me.dInicioC.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'bAbrir
        '
        Me.bAbrir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bAbrir.Location = New System.Drawing.Point(448, 55)
        Me.bAbrir.Name = "bAbrir"
        Me.bAbrir.Size = New System.Drawing.Size(112, 23)
        Me.bAbrir.TabIndex = 239
        Me.bAbrir.Text = "Abrir e montar"
        Me.bAbrir.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(568, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 13)
        Me.Label2.TabIndex = 236
        Me.Label2.Text = "Combinações: "
        '
        'PBC
        '
        Me.PBC.Location = New System.Drawing.Point(568, 56)
        Me.PBC.Name = "PBC"
        Me.PBC.Size = New System.Drawing.Size(248, 21)
        Me.PBC.TabIndex = 238
        '
        'dArquivo
        '
        Me.dArquivo.FormattingEnabled = True
        Me.dArquivo.Location = New System.Drawing.Point(8, 56)
        Me.dArquivo.Name = "dArquivo"
        Me.dArquivo.Size = New System.Drawing.Size(336, 21)
        Me.dArquivo.TabIndex = 235
        '
        'lCombs
        '
        Me.lCombs.AutoSize = True
        Me.lCombs.Location = New System.Drawing.Point(660, 40)
        Me.lCombs.Name = "lCombs"
        Me.lCombs.Size = New System.Drawing.Size(14, 13)
        Me.lCombs.TabIndex = 240
        Me.lCombs.Text = "0"
        '
        'lAguarde
        '
        Me.lAguarde.AutoSize = True
        Me.lAguarde.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lAguarde.Location = New System.Drawing.Point(240, 304)
        Me.lAguarde.Name = "lAguarde"
        Me.lAguarde.Size = New System.Drawing.Size(337, 23)
        Me.lAguarde.TabIndex = 242
        Me.lAguarde.Text = "Aguarde o término da análise."
        Me.lAguarde.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lAguarde.Visible = False
        '
        'Lista
        '
        Me.Lista.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader3, Me.ColumnHeader2, Me.ColumnHeader7})
        Me.Lista.FullRowSelect = True
        Me.Lista.GridLines = True
        Me.Lista.HideSelection = False
        Me.Lista.Location = New System.Drawing.Point(8, 144)
        Me.Lista.Name = "Lista"
        Me.Lista.Size = New System.Drawing.Size(808, 352)
        Me.Lista.TabIndex = 241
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
        Me.ColumnHeader3.Text = "Qtd."
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Concursos"
        Me.ColumnHeader2.Width = 430
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Qtd."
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
        'fm6_numeros
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(832, 506)
        Me.Controls.Add(Me.lAtt)
        Me.Controls.Add(Me.lAguarde)
        Me.Controls.Add(Me.Lista)
        Me.Controls.Add(Me.lCombs)
        Me.Controls.Add(Me.bAbrir)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PBC)
        Me.Controls.Add(Me.dArquivo)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.dFinalC)
        Me.Controls.Add(Me.dInicioC)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.dAgrupamento)
        Me.Controls.Add(Me.PB)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.bAtualizar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "fm6_numeros"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        CType(Me.dAgrupamento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dFinalC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dInicioC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bAtualizar As System.Windows.Forms.Button
    Friend WithEvents lTitulo As System.Windows.Forms.Label
    Friend WithEvents PB As System.Windows.Forms.ProgressBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dAgrupamento As System.Windows.Forms.NumericUpDown
    Friend WithEvents bImprimir As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dFinalC As System.Windows.Forms.NumericUpDown
    Friend WithEvents dInicioC As System.Windows.Forms.NumericUpDown
    Friend WithEvents bTrocar As System.Windows.Forms.Button
    Friend WithEvents bAbrir As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PBC As System.Windows.Forms.ProgressBar
    Friend WithEvents dArquivo As System.Windows.Forms.ComboBox
    Friend WithEvents lCombs As System.Windows.Forms.Label
    Friend WithEvents lAguarde As System.Windows.Forms.Label
    Friend WithEvents Lista As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lAtt As System.Windows.Forms.Label
    Friend WithEvents btnAjuda As System.Windows.Forms.Button

End Class
