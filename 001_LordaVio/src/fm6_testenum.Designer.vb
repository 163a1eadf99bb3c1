<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm6_testenum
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
        Me.PB = New System.Windows.Forms.ProgressBar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.bAbrir = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dArquivo = New System.Windows.Forms.ComboBox()
        Me.lCombs = New System.Windows.Forms.Label()
        Me.lAtt = New System.Windows.Forms.Label()
        Me.Lista = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lConsUlt = New System.Windows.Forms.Label()
        Me.dUC = New System.Windows.Forms.NumericUpDown()
        Me.ListaC = New System.Windows.Forms.CheckedListBox()
        Me.bTeste = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lAguarde = New System.Windows.Forms.Label()
        Me.btnAjuda = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        CType(Me.dUC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lTitulo
        '
        Me.lTitulo.AutoSize = True
        Me.lTitulo.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTitulo.ForeColor = System.Drawing.Color.White
        Me.lTitulo.Location = New System.Drawing.Point(8, 8)
        Me.lTitulo.Name = "lTitulo"
        Me.lTitulo.Size = New System.Drawing.Size(127, 17)
        Me.lTitulo.TabIndex = 101
        Me.lTitulo.Text = "Teste numérico"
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
        'bAbrir
        '
        Me.bAbrir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bAbrir.Location = New System.Drawing.Point(424, 80)
        Me.bAbrir.Name = "bAbrir"
        Me.bAbrir.Size = New System.Drawing.Size(56, 23)
        Me.bAbrir.TabIndex = 239
        Me.bAbrir.Text = "Abrir"
        Me.bAbrir.UseVisualStyleBackColor = True
        Me.bAbrir.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 13)
        Me.Label2.TabIndex = 236
        Me.Label2.Text = "Combinações: "
        '
        'dArquivo
        '
        Me.dArquivo.FormattingEnabled = True
        Me.dArquivo.Location = New System.Drawing.Point(8, 56)
        Me.dArquivo.Name = "dArquivo"
        Me.dArquivo.Size = New System.Drawing.Size(472, 21)
        Me.dArquivo.TabIndex = 235
        '
        'lCombs
        '
        Me.lCombs.AutoSize = True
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
        'Lista
        '
        Me.Lista.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader1})
        Me.Lista.FullRowSelect = True
        Me.Lista.GridLines = True
        Me.Lista.HideSelection = False
        Me.Lista.Location = New System.Drawing.Point(8, 144)
        Me.Lista.Name = "Lista"
        Me.Lista.Size = New System.Drawing.Size(472, 280)
        Me.Lista.TabIndex = 118
        Me.Lista.UseCompatibleStateImageBehavior = False
        Me.Lista.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Modificador"
        Me.ColumnHeader7.Width = 100
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Nova combinação"
        Me.ColumnHeader8.Width = 300
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Score"
        Me.ColumnHeader9.Width = 65
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Pontuação"
        Me.ColumnHeader1.Width = 100
        '
        'lConsUlt
        '
        Me.lConsUlt.Location = New System.Drawing.Point(4, 2)
        Me.lConsUlt.Name = "lConsUlt"
        Me.lConsUlt.Size = New System.Drawing.Size(128, 16)
        Me.lConsUlt.TabIndex = 246
        Me.lConsUlt.Text = "Considerar últimos"
        Me.lConsUlt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dUC
        '
        Me.dUC.Location = New System.Drawing.Point(4, 24)
        Me.dUC.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.dUC.Name = "dUC"
        Me.dUC.Size = New System.Drawing.Size(120, 21)
        Me.dUC.TabIndex = 245
        '
        'ListaC
        '
        Me.ListaC.FormattingEnabled = True
        Me.ListaC.Location = New System.Drawing.Point(4, 48)
        Me.ListaC.Name = "ListaC"
        Me.ListaC.Size = New System.Drawing.Size(120, 228)
        Me.ListaC.TabIndex = 247
        '
        'bTeste
        '
        Me.bTeste.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bTeste.Location = New System.Drawing.Point(4, 331)
        Me.bTeste.Name = "bTeste"
        Me.bTeste.Size = New System.Drawing.Size(120, 39)
        Me.bTeste.TabIndex = 248
        Me.bTeste.Text = "Realizar teste de score"
        Me.bTeste.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(4, 280)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 48)
        Me.Label1.TabIndex = 249
        Me.Label1.Text = "Score: Soma das" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Premiações"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.ListaC)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.dUC)
        Me.Panel2.Controls.Add(Me.bTeste)
        Me.Panel2.Controls.Add(Me.lConsUlt)
        Me.Panel2.Location = New System.Drawing.Point(488, 48)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(130, 376)
        Me.Panel2.TabIndex = 250
        '
        'lAguarde
        '
        Me.lAguarde.AutoSize = True
        Me.lAguarde.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lAguarde.Location = New System.Drawing.Point(48, 224)
        Me.lAguarde.Name = "lAguarde"
        Me.lAguarde.Size = New System.Drawing.Size(381, 115)
        Me.lAguarde.TabIndex = 251
        Me.lAguarde.Text = "Aguarde o término da análise das " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "combinações." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Lista invisivel tem" & _
            "porariamente." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.lAguarde.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lAguarde.Visible = False
        '
        'btnAjuda
        '
        Me.btnAjuda.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAjuda.ForeColor = System.Drawing.Color.MediumBlue
        Me.btnAjuda.Location = New System.Drawing.Point(576, 4)
        Me.btnAjuda.Name = "btnAjuda"
        Me.btnAjuda.Size = New System.Drawing.Size(44, 24)
        Me.btnAjuda.TabIndex = 252
        Me.btnAjuda.Text = "Ajuda"
        Me.btnAjuda.UseVisualStyleBackColor = True
        '
        'fm6_testenum
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(625, 435)
        Me.Controls.Add(Me.lAguarde)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Lista)
        Me.Controls.Add(Me.lAtt)
        Me.Controls.Add(Me.lCombs)
        Me.Controls.Add(Me.bAbrir)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dArquivo)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PB)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "fm6_testenum"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dUC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lTitulo As Label
    Friend WithEvents PB As ProgressBar
    Friend WithEvents Panel1 As Panel
    Friend WithEvents bAbrir As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents dArquivo As ComboBox
    Friend WithEvents lCombs As Label
    Friend WithEvents lAtt As Label
    Friend WithEvents Lista As ListView
    Friend WithEvents ColumnHeader7 As ColumnHeader
    Friend WithEvents ColumnHeader8 As ColumnHeader
    Friend WithEvents ColumnHeader9 As ColumnHeader
    Friend WithEvents lConsUlt As Label
    Friend WithEvents dUC As NumericUpDown
    Friend WithEvents ListaC As CheckedListBox
    Friend WithEvents bTeste As Button
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents lAguarde As Label
    Friend WithEvents btnAjuda As Button
End Class
