<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm4_combinar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fm4_combinar))
        Me.IRelatorio = New System.Drawing.Printing.PrintDocument()
        Me.VRelatorio = New System.Windows.Forms.PrintPreviewDialog()
        Me.ODir = New System.Windows.Forms.FolderBrowserDialog()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lTitulo = New System.Windows.Forms.Label()
        Me.bAgrupar = New System.Windows.Forms.Button()
        Me.ListaA = New System.Windows.Forms.CheckedListBox()
        Me.dArquivoA = New System.Windows.Forms.ComboBox()
        Me.lAtt = New System.Windows.Forms.Label()
        Me.dArquivoB = New System.Windows.Forms.ComboBox()
        Me.ListaB = New System.Windows.Forms.CheckedListBox()
        Me.bSalvar = New System.Windows.Forms.Button()
        Me.ListaC = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnAjuda = New System.Windows.Forms.Button()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'IRelatorio
        '
        Me.IRelatorio.DocumentName = "Relatório de Volantes"
        '
        'VRelatorio
        '
        Me.VRelatorio.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.VRelatorio.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.VRelatorio.ClientSize = New System.Drawing.Size(400, 300)
        Me.VRelatorio.Document = Me.IRelatorio
        Me.VRelatorio.Enabled = True
        Me.VRelatorio.Icon = CType(resources.GetObject("VRelatorio.Icon"), System.Drawing.Icon)
        Me.VRelatorio.Name = "VRelatorio"
        Me.VRelatorio.Visible = False
        '
        'ODir
        '
        Me.ODir.Description = "Procurando diretório..."
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.SlateBlue
        Me.Panel2.Controls.Add(Me.btnAjuda)
        Me.Panel2.Controls.Add(Me.lTitulo)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(872, 32)
        Me.Panel2.TabIndex = 234
        '
        'lTitulo
        '
        Me.lTitulo.AutoSize = True
        Me.lTitulo.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTitulo.ForeColor = System.Drawing.Color.White
        Me.lTitulo.Location = New System.Drawing.Point(8, 8)
        Me.lTitulo.Name = "lTitulo"
        Me.lTitulo.Size = New System.Drawing.Size(238, 17)
        Me.lTitulo.TabIndex = 101
        Me.lTitulo.Text = "Combinar sequências prontas"
        '
        'bAgrupar
        '
        Me.bAgrupar.BackColor = System.Drawing.SystemColors.Control
        Me.bAgrupar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bAgrupar.Location = New System.Drawing.Point(552, 40)
        Me.bAgrupar.Name = "bAgrupar"
        Me.bAgrupar.Size = New System.Drawing.Size(72, 21)
        Me.bAgrupar.TabIndex = 235
        Me.bAgrupar.Text = "Combinar"
        Me.bAgrupar.UseVisualStyleBackColor = True
        '
        'ListaA
        '
        Me.ListaA.FormattingEnabled = True
        Me.ListaA.Location = New System.Drawing.Point(8, 88)
        Me.ListaA.Name = "ListaA"
        Me.ListaA.Size = New System.Drawing.Size(264, 292)
        Me.ListaA.TabIndex = 237
        '
        'dArquivoA
        '
        Me.dArquivoA.FormattingEnabled = True
        Me.dArquivoA.Location = New System.Drawing.Point(8, 64)
        Me.dArquivoA.Name = "dArquivoA"
        Me.dArquivoA.Size = New System.Drawing.Size(264, 21)
        Me.dArquivoA.TabIndex = 239
        '
        'lAtt
        '
        Me.lAtt.Location = New System.Drawing.Point(8, 40)
        Me.lAtt.Name = "lAtt"
        Me.lAtt.Size = New System.Drawing.Size(288, 16)
        Me.lAtt.TabIndex = 240
        Me.lAtt.Text = "Arquivos de combinações (clique para atualizar)"
        Me.lAtt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dArquivoB
        '
        Me.dArquivoB.FormattingEnabled = True
        Me.dArquivoB.Location = New System.Drawing.Point(280, 64)
        Me.dArquivoB.Name = "dArquivoB"
        Me.dArquivoB.Size = New System.Drawing.Size(264, 21)
        Me.dArquivoB.TabIndex = 242
        '
        'ListaB
        '
        Me.ListaB.FormattingEnabled = True
        Me.ListaB.Location = New System.Drawing.Point(280, 88)
        Me.ListaB.Name = "ListaB"
        Me.ListaB.Size = New System.Drawing.Size(264, 292)
        Me.ListaB.TabIndex = 241
        '
        'bSalvar
        '
        Me.bSalvar.BackColor = System.Drawing.SystemColors.Control
        Me.bSalvar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bSalvar.Location = New System.Drawing.Point(744, 40)
        Me.bSalvar.Name = "bSalvar"
        Me.bSalvar.Size = New System.Drawing.Size(72, 21)
        Me.bSalvar.TabIndex = 244
        Me.bSalvar.Text = "Salvar"
        Me.bSalvar.UseVisualStyleBackColor = True
        '
        'ListaC
        '
        Me.ListaC.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ListaC.FullRowSelect = True
        Me.ListaC.GridLines = True
        Me.ListaC.HideSelection = False
        Me.ListaC.Location = New System.Drawing.Point(552, 66)
        Me.ListaC.Name = "ListaC"
        Me.ListaC.Size = New System.Drawing.Size(264, 312)
        Me.ListaC.TabIndex = 245
        Me.ListaC.UseCompatibleStateImageBehavior = False
        Me.ListaC.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "#"
        Me.ColumnHeader1.Width = 40
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Combinação"
        Me.ColumnHeader2.Width = 200
        '
        'btnAjuda
        '
        Me.btnAjuda.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAjuda.ForeColor = System.Drawing.Color.MediumBlue
        Me.btnAjuda.Location = New System.Drawing.Point(776, 4)
        Me.btnAjuda.Name = "btnAjuda"
        Me.btnAjuda.Size = New System.Drawing.Size(44, 24)
        Me.btnAjuda.TabIndex = 248
        Me.btnAjuda.Text = "Ajuda"
        Me.btnAjuda.UseVisualStyleBackColor = True
        '
        'fm4_combinar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(826, 391)
        Me.Controls.Add(Me.ListaC)
        Me.Controls.Add(Me.bSalvar)
        Me.Controls.Add(Me.dArquivoB)
        Me.Controls.Add(Me.ListaB)
        Me.Controls.Add(Me.dArquivoA)
        Me.Controls.Add(Me.lAtt)
        Me.Controls.Add(Me.ListaA)
        Me.Controls.Add(Me.bAgrupar)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "fm4_combinar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents IRelatorio As Printing.PrintDocument
    Friend WithEvents VRelatorio As PrintPreviewDialog
    Friend WithEvents ODir As FolderBrowserDialog
    Friend WithEvents Panel2 As Panel
    Friend WithEvents lTitulo As Label
    Friend WithEvents bAgrupar As Button
    Friend WithEvents ListaA As CheckedListBox
    Friend WithEvents dArquivoA As ComboBox
    Friend WithEvents lAtt As Label
    Friend WithEvents dArquivoB As ComboBox
    Friend WithEvents ListaB As CheckedListBox
    Friend WithEvents bSalvar As Button
    Friend WithEvents ListaC As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents btnAjuda As Button
End Class
