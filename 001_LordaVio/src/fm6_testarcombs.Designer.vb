<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm6_testarcombs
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
        Me.dUC = New System.Windows.Forms.NumericUpDown()
        Me.lConsUlt = New System.Windows.Forms.Label()
        Me.ListaC = New System.Windows.Forms.CheckedListBox()
        Me.lAtt = New System.Windows.Forms.Label()
        Me.bCarregar = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Lista = New System.Windows.Forms.ListView()
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.bSelecionar = New System.Windows.Forms.Button()
        Me.PBg = New System.Windows.Forms.ProgressBar()
        Me.ckArquivos = New System.Windows.Forms.CheckedListBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnAjuda = New System.Windows.Forms.Button()
        CType(Me.dUC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'dUC
        '
        Me.dUC.Location = New System.Drawing.Point(8, 46)
        Me.dUC.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.dUC.Name = "dUC"
        Me.dUC.Size = New System.Drawing.Size(120, 21)
        Me.dUC.TabIndex = 108
        '
        'lConsUlt
        '
        Me.lConsUlt.Location = New System.Drawing.Point(8, 24)
        Me.lConsUlt.Name = "lConsUlt"
        Me.lConsUlt.Size = New System.Drawing.Size(128, 16)
        Me.lConsUlt.TabIndex = 109
        Me.lConsUlt.Text = "Considerar últimos"
        Me.lConsUlt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ListaC
        '
        Me.ListaC.FormattingEnabled = True
        Me.ListaC.Location = New System.Drawing.Point(8, 78)
        Me.ListaC.Name = "ListaC"
        Me.ListaC.Size = New System.Drawing.Size(120, 244)
        Me.ListaC.TabIndex = 113
        '
        'lAtt
        '
        Me.lAtt.Location = New System.Drawing.Point(8, 24)
        Me.lAtt.Name = "lAtt"
        Me.lAtt.Size = New System.Drawing.Size(288, 16)
        Me.lAtt.TabIndex = 114
        Me.lAtt.Text = "Arquivos de combinações (clique para atualizar)"
        Me.lAtt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bCarregar
        '
        Me.bCarregar.BackColor = System.Drawing.SystemColors.Control
        Me.bCarregar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bCarregar.Location = New System.Drawing.Point(352, 48)
        Me.bCarregar.Name = "bCarregar"
        Me.bCarregar.Size = New System.Drawing.Size(64, 33)
        Me.bCarregar.TabIndex = 116
        Me.bCarregar.Text = "Testar"
        Me.bCarregar.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lConsUlt)
        Me.GroupBox1.Controls.Add(Me.Lista)
        Me.GroupBox1.Controls.Add(Me.dUC)
        Me.GroupBox1.Controls.Add(Me.ListaC)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 200)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(640, 333)
        Me.GroupBox1.TabIndex = 120
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Resultado da pesquisa"
        '
        'Lista
        '
        Me.Lista.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader3, Me.ColumnHeader2})
        Me.Lista.FullRowSelect = True
        Me.Lista.GridLines = True
        Me.Lista.HideSelection = False
        Me.Lista.Location = New System.Drawing.Point(144, 24)
        Me.Lista.Name = "Lista"
        Me.Lista.Size = New System.Drawing.Size(488, 296)
        Me.Lista.TabIndex = 105
        Me.Lista.UseCompatibleStateImageBehavior = False
        Me.Lista.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Arquivo"
        Me.ColumnHeader6.Width = 150
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Pontuação"
        Me.ColumnHeader3.Width = 250
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Score"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.bSelecionar)
        Me.GroupBox2.Controls.Add(Me.PBg)
        Me.GroupBox2.Controls.Add(Me.ckArquivos)
        Me.GroupBox2.Controls.Add(Me.lAtt)
        Me.GroupBox2.Controls.Add(Me.bCarregar)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 48)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(640, 144)
        Me.GroupBox2.TabIndex = 121
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Configuração"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(424, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(208, 32)
        Me.Label2.TabIndex = 123
        Me.Label2.Text = "Score: " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Premiações / Qtd. de co" &
    "mbs"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bSelecionar
        '
        Me.bSelecionar.BackColor = System.Drawing.SystemColors.Control
        Me.bSelecionar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bSelecionar.Location = New System.Drawing.Point(321, 24)
        Me.bSelecionar.Name = "bSelecionar"
        Me.bSelecionar.Size = New System.Drawing.Size(24, 21)
        Me.bSelecionar.TabIndex = 122
        Me.bSelecionar.Text = "S"
        Me.bSelecionar.UseVisualStyleBackColor = True
        '
        'PBg
        '
        Me.PBg.Location = New System.Drawing.Point(352, 96)
        Me.PBg.Name = "PBg"
        Me.PBg.Size = New System.Drawing.Size(280, 32)
        Me.PBg.TabIndex = 122
        '
        'ckArquivos
        '
        Me.ckArquivos.FormattingEnabled = True
        Me.ckArquivos.Location = New System.Drawing.Point(8, 48)
        Me.ckArquivos.Name = "ckArquivos"
        Me.ckArquivos.Size = New System.Drawing.Size(336, 84)
        Me.ckArquivos.TabIndex = 118
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.OrangeRed
        Me.Panel2.Controls.Add(Me.btnAjuda)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(680, 32)
        Me.Panel2.TabIndex = 238
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(8, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(121, 17)
        Me.Label8.TabIndex = 101
        Me.Label8.Text = "Teste de score"
        '
        'btnAjuda
        '
        Me.btnAjuda.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAjuda.ForeColor = System.Drawing.Color.MediumBlue
        Me.btnAjuda.Location = New System.Drawing.Point(608, 4)
        Me.btnAjuda.Name = "btnAjuda"
        Me.btnAjuda.Size = New System.Drawing.Size(44, 24)
        Me.btnAjuda.TabIndex = 250
        Me.btnAjuda.Text = "Ajuda"
        Me.btnAjuda.UseVisualStyleBackColor = True
        '
        'fm6_testarcombs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(660, 543)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "fm6_testarcombs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        CType(Me.dUC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dUC As NumericUpDown
    Friend WithEvents lConsUlt As Label
    Friend WithEvents ListaC As CheckedListBox
    Friend WithEvents lAtt As Label
    Friend WithEvents bCarregar As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents PBg As ProgressBar
    Friend WithEvents ckArquivos As CheckedListBox
    Friend WithEvents Lista As ListView
    Friend WithEvents ColumnHeader6 As ColumnHeader
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents bSelecionar As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label8 As Label
    Friend WithEvents btnAjuda As Button
End Class
