<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm4_confcombs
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
        Dim ListViewGroup1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Contemplados", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup2 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Não contemplados", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup3 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Números contemplados (C) e jogados (J)", System.Windows.Forms.HorizontalAlignment.Left)
        Me.Lista = New System.Windows.Forms.ListView()
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.dArquivo = New System.Windows.Forms.ComboBox()
        Me.PB = New System.Windows.Forms.ProgressBar()
        Me.dUC = New System.Windows.Forms.NumericUpDown()
        Me.lConsUlt = New System.Windows.Forms.Label()
        Me.dResultado = New System.Windows.Forms.TextBox()
        Me.ListaC = New System.Windows.Forms.CheckedListBox()
        Me.bExportarC = New System.Windows.Forms.Button()
        Me.lAtt = New System.Windows.Forms.Label()
        Me.bCarregar = New System.Windows.Forms.Button()
        Me.lAguarde = New System.Windows.Forms.Label()
        Me.bExportarNC = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ckNContempladas = New System.Windows.Forms.CheckBox()
        Me.ckContempladas = New System.Windows.Forms.CheckBox()
        Me.ckDoisAcertos = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.bEstrutura = New System.Windows.Forms.Button()
        Me.lCombs = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lTitulo = New System.Windows.Forms.Label()
        CType(Me.dUC,System.ComponentModel.ISupportInitialize).BeginInit
        Me.GroupBox1.SuspendLayout
        Me.GroupBox2.SuspendLayout
        Me.Panel2.SuspendLayout
        Me.SuspendLayout
        '
        'Lista
        '
        Me.Lista.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader3, Me.ColumnHeader2})
        Me.Lista.FullRowSelect = true
        Me.Lista.GridLines = true
        ListViewGroup1.Header = "Contemplados"
        ListViewGroup1.Name = "C"
        ListViewGroup2.Header = "Não contemplados"
        ListViewGroup2.Name = "N"
        ListViewGroup3.Header = "Números contemplados (C) e jogados (J)"
        ListViewGroup3.Name = "NC"
        Me.Lista.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup1, ListViewGroup2, ListViewGroup3})
        Me.Lista.HideSelection = false
        Me.Lista.Location = New System.Drawing.Point(144, 51)
        Me.Lista.Name = "Lista"
        Me.Lista.Size = New System.Drawing.Size(488, 248)
        Me.Lista.TabIndex = 105
        Me.Lista.UseCompatibleStateImageBehavior = false
        Me.Lista.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "C."
        Me.ColumnHeader6.Width = 45
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Números da combinação"
        Me.ColumnHeader3.Width = 320
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Contemplado"
        Me.ColumnHeader2.Width = 95
        '
        'dArquivo
        '
        Me.dArquivo.FormattingEnabled = true
        Me.dArquivo.Location = New System.Drawing.Point(8, 48)
        Me.dArquivo.Name = "dArquivo"
        Me.dArquivo.Size = New System.Drawing.Size(312, 21)
        Me.dArquivo.TabIndex = 106
        '
        'PB
        '
        Me.PB.Location = New System.Drawing.Point(416, 48)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(216, 21)
        Me.PB.TabIndex = 107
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
        'dResultado
        '
        Me.dResultado.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dResultado.Location = New System.Drawing.Point(8, 312)
        Me.dResultado.Multiline = true
        Me.dResultado.Name = "dResultado"
        Me.dResultado.ReadOnly = true
        Me.dResultado.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dResultado.Size = New System.Drawing.Size(504, 90)
        Me.dResultado.TabIndex = 110
        '
        'ListaC
        '
        Me.ListaC.FormattingEnabled = true
        Me.ListaC.Location = New System.Drawing.Point(8, 72)
        Me.ListaC.Name = "ListaC"
        Me.ListaC.Size = New System.Drawing.Size(120, 228)
        Me.ListaC.TabIndex = 113
        '
        'bExportarC
        '
        Me.bExportarC.BackColor = System.Drawing.SystemColors.Control
        Me.bExportarC.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.bExportarC.Location = New System.Drawing.Point(528, 312)
        Me.bExportarC.Name = "bExportarC"
        Me.bExportarC.Size = New System.Drawing.Size(104, 40)
        Me.bExportarC.TabIndex = 112
        Me.bExportarC.Text = "Exportar contemplados"
        Me.bExportarC.UseVisualStyleBackColor = true
        '
        'lAtt
        '
        Me.lAtt.Location = New System.Drawing.Point(8, 24)
        Me.lAtt.Name = "lAtt"
        Me.lAtt.Size = New System.Drawing.Size(288, 16)
        Me.lAtt.TabIndex = 114
        Me.lAtt.Text = "Arquivo de combinações (clique para atualizar)"
        Me.lAtt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bCarregar
        '
        Me.bCarregar.BackColor = System.Drawing.SystemColors.Control
        Me.bCarregar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.bCarregar.Location = New System.Drawing.Point(328, 48)
        Me.bCarregar.Name = "bCarregar"
        Me.bCarregar.Size = New System.Drawing.Size(80, 21)
        Me.bCarregar.TabIndex = 116
        Me.bCarregar.Text = "Conferir"
        Me.bCarregar.UseVisualStyleBackColor = true
        '
        'lAguarde
        '
        Me.lAguarde.AutoSize = true
        Me.lAguarde.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lAguarde.Location = New System.Drawing.Point(200, 120)
        Me.lAguarde.Name = "lAguarde"
        Me.lAguarde.Size = New System.Drawing.Size(381, 115)
        Me.lAguarde.TabIndex = 117
        Me.lAguarde.Text = "Aguarde o término da análise das "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"combinações."&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Lista invisí"& _ 
    "vel temporariamente."&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)
        Me.lAguarde.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lAguarde.Visible = false
        '
        'bExportarNC
        '
        Me.bExportarNC.BackColor = System.Drawing.SystemColors.Control
        Me.bExportarNC.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.bExportarNC.Location = New System.Drawing.Point(528, 360)
        Me.bExportarNC.Name = "bExportarNC"
        Me.bExportarNC.Size = New System.Drawing.Size(104, 40)
        Me.bExportarNC.TabIndex = 118
        Me.bExportarNC.Text = "Exportar não contemplados"
        Me.bExportarNC.UseVisualStyleBackColor = true
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ckNContempladas)
        Me.GroupBox1.Controls.Add(Me.ckContempladas)
        Me.GroupBox1.Controls.Add(Me.ckDoisAcertos)
        Me.GroupBox1.Controls.Add(Me.lAguarde)
        Me.GroupBox1.Controls.Add(Me.lConsUlt)
        Me.GroupBox1.Controls.Add(Me.Lista)
        Me.GroupBox1.Controls.Add(Me.bExportarNC)
        Me.GroupBox1.Controls.Add(Me.dUC)
        Me.GroupBox1.Controls.Add(Me.dResultado)
        Me.GroupBox1.Controls.Add(Me.bExportarC)
        Me.GroupBox1.Controls.Add(Me.ListaC)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 128)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(640, 408)
        Me.GroupBox1.TabIndex = 120
        Me.GroupBox1.TabStop = false
        Me.GroupBox1.Text = "Resultado da pesquisa"
        '
        'ckNContempladas
        '
        Me.ckNContempladas.AutoSize = true
        Me.ckNContempladas.Location = New System.Drawing.Point(256, 24)
        Me.ckNContempladas.Name = "ckNContempladas"
        Me.ckNContempladas.Size = New System.Drawing.Size(131, 17)
        Me.ckNContempladas.TabIndex = 122
        Me.ckNContempladas.Text = "Não contempladas"
        Me.ckNContempladas.UseVisualStyleBackColor = true
        '
        'ckContempladas
        '
        Me.ckContempladas.AutoSize = true
        Me.ckContempladas.Checked = true
        Me.ckContempladas.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckContempladas.Location = New System.Drawing.Point(144, 24)
        Me.ckContempladas.Name = "ckContempladas"
        Me.ckContempladas.Size = New System.Drawing.Size(108, 17)
        Me.ckContempladas.TabIndex = 121
        Me.ckContempladas.Text = "Contempladas"
        Me.ckContempladas.UseVisualStyleBackColor = true
        '
        'ckDoisAcertos
        '
        Me.ckDoisAcertos.AutoSize = true
        Me.ckDoisAcertos.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ckDoisAcertos.Location = New System.Drawing.Point(445, 24)
        Me.ckDoisAcertos.Name = "ckDoisAcertos"
        Me.ckDoisAcertos.Size = New System.Drawing.Size(187, 17)
        Me.ckDoisAcertos.TabIndex = 120
        Me.ckDoisAcertos.Text = "Considerar todos os acertos"
        Me.ckDoisAcertos.UseVisualStyleBackColor = true
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.bEstrutura)
        Me.GroupBox2.Controls.Add(Me.lCombs)
        Me.GroupBox2.Controls.Add(Me.dArquivo)
        Me.GroupBox2.Controls.Add(Me.lAtt)
        Me.GroupBox2.Controls.Add(Me.PB)
        Me.GroupBox2.Controls.Add(Me.bCarregar)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 40)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(640, 80)
        Me.GroupBox2.TabIndex = 121
        Me.GroupBox2.TabStop = false
        Me.GroupBox2.Text = "Configuração"
        '
        'bEstrutura
        '
        Me.bEstrutura.BackColor = System.Drawing.SystemColors.Control
        Me.bEstrutura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.bEstrutura.Location = New System.Drawing.Point(328, 24)
        Me.bEstrutura.Name = "bEstrutura"
        Me.bEstrutura.Size = New System.Drawing.Size(80, 21)
        Me.bEstrutura.TabIndex = 118
        Me.bEstrutura.Text = "Estrutura"
        Me.bEstrutura.UseVisualStyleBackColor = true
        '
        'lCombs
        '
        Me.lCombs.Location = New System.Drawing.Point(416, 24)
        Me.lCombs.Name = "lCombs"
        Me.lCombs.Size = New System.Drawing.Size(216, 16)
        Me.lCombs.TabIndex = 117
        Me.lCombs.Text = "*"
        Me.lCombs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.SlateBlue
        Me.Panel2.Controls.Add(Me.lTitulo)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(712, 32)
        Me.Panel2.TabIndex = 233
        '
        'lTitulo
        '
        Me.lTitulo.AutoSize = true
        Me.lTitulo.Font = New System.Drawing.Font("Verdana", 10!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lTitulo.ForeColor = System.Drawing.Color.White
        Me.lTitulo.Location = New System.Drawing.Point(8, 8)
        Me.lTitulo.Name = "lTitulo"
        Me.lTitulo.Size = New System.Drawing.Size(158, 17)
        Me.lTitulo.TabIndex = 101
        Me.lTitulo.Text = "Conferir resultados"
        '
        'fm4_confcombs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(656, 546)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = false
        Me.Name = "fm4_confcombs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        CType(Me.dUC,System.ComponentModel.ISupportInitialize).EndInit
        Me.GroupBox1.ResumeLayout(false)
        Me.GroupBox1.PerformLayout
        Me.GroupBox2.ResumeLayout(false)
        Me.Panel2.ResumeLayout(false)
        Me.Panel2.PerformLayout
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents Lista As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents dArquivo As System.Windows.Forms.ComboBox
    Friend WithEvents PB As System.Windows.Forms.ProgressBar
    Friend WithEvents dUC As System.Windows.Forms.NumericUpDown
    Friend WithEvents lConsUlt As System.Windows.Forms.Label
    Friend WithEvents dResultado As System.Windows.Forms.TextBox
    Friend WithEvents ListaC As System.Windows.Forms.CheckedListBox
    Friend WithEvents bExportarC As System.Windows.Forms.Button
    Friend WithEvents lAtt As System.Windows.Forms.Label
    Friend WithEvents bCarregar As System.Windows.Forms.Button
    Friend WithEvents lAguarde As System.Windows.Forms.Label
    Friend WithEvents bExportarNC As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lCombs As System.Windows.Forms.Label
    Friend WithEvents ckNContempladas As System.Windows.Forms.CheckBox
    Friend WithEvents ckContempladas As System.Windows.Forms.CheckBox
    Friend WithEvents ckDoisAcertos As System.Windows.Forms.CheckBox
    Friend WithEvents bEstrutura As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lTitulo As System.Windows.Forms.Label
End Class
