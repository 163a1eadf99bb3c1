<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm4_gerenciar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fm4_gerenciar))
        Me.IRelatorio = New System.Drawing.Printing.PrintDocument()
        Me.VRelatorio = New System.Windows.Forms.PrintPreviewDialog()
        Me.dTipo = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Lista = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.bAbrir = New System.Windows.Forms.Button()
        Me.bExcluir = New System.Windows.Forms.Button()
        Me.bRenomar = New System.Windows.Forms.Button()
        Me.bExportar = New System.Windows.Forms.Button()
        Me.ODir = New System.Windows.Forms.FolderBrowserDialog()
        Me.bCopiarTodos = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lTitulo = New System.Windows.Forms.Label()
        Me.bExportarTXT = New System.Windows.Forms.Button()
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
        'dTipo
        '
        Me.dTipo.FormattingEnabled = True
        Me.dTipo.Items.AddRange(New Object() {"Todas as combinações", "Todos os filtros"})
        Me.dTipo.Location = New System.Drawing.Point(8, 56)
        Me.dTipo.Name = "dTipo"
        Me.dTipo.Size = New System.Drawing.Size(376, 21)
        Me.dTipo.TabIndex = 102
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(223, 13)
        Me.Label2.TabIndex = 174
        Me.Label2.Text = "Quais arquivos você deseja visualizar"
        '
        'Lista
        '
        Me.Lista.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.Lista.FullRowSelect = True
        Me.Lista.GridLines = True
        Me.Lista.HideSelection = False
        Me.Lista.Location = New System.Drawing.Point(8, 88)
        Me.Lista.Name = "Lista"
        Me.Lista.Size = New System.Drawing.Size(376, 328)
        Me.Lista.TabIndex = 175
        Me.Lista.UseCompatibleStateImageBehavior = False
        Me.Lista.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Arquivo"
        Me.ColumnHeader1.Width = 210
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Data"
        Me.ColumnHeader2.Width = 140
        '
        'bAbrir
        '
        Me.bAbrir.Location = New System.Drawing.Point(328, 424)
        Me.bAbrir.Name = "bAbrir"
        Me.bAbrir.Size = New System.Drawing.Size(56, 21)
        Me.bAbrir.TabIndex = 176
        Me.bAbrir.Text = "Abrir"
        Me.bAbrir.UseVisualStyleBackColor = True
        '
        'bExcluir
        '
        Me.bExcluir.Location = New System.Drawing.Point(8, 424)
        Me.bExcluir.Name = "bExcluir"
        Me.bExcluir.Size = New System.Drawing.Size(80, 21)
        Me.bExcluir.TabIndex = 177
        Me.bExcluir.Text = "Excluir"
        Me.bExcluir.UseVisualStyleBackColor = True
        '
        'bRenomar
        '
        Me.bRenomar.Location = New System.Drawing.Point(8, 448)
        Me.bRenomar.Name = "bRenomar"
        Me.bRenomar.Size = New System.Drawing.Size(80, 21)
        Me.bRenomar.TabIndex = 178
        Me.bRenomar.Text = "Renomear"
        Me.bRenomar.UseVisualStyleBackColor = True
        '
        'bExportar
        '
        Me.bExportar.Location = New System.Drawing.Point(208, 424)
        Me.bExportar.Name = "bExportar"
        Me.bExportar.Size = New System.Drawing.Size(88, 21)
        Me.bExportar.TabIndex = 179
        Me.bExportar.Text = "Copiar item"
        Me.bExportar.UseVisualStyleBackColor = True
        '
        'ODir
        '
        Me.ODir.Description = "Procurando diretório..."
        '
        'bCopiarTodos
        '
        Me.bCopiarTodos.Location = New System.Drawing.Point(120, 424)
        Me.bCopiarTodos.Name = "bCopiarTodos"
        Me.bCopiarTodos.Size = New System.Drawing.Size(88, 21)
        Me.bCopiarTodos.TabIndex = 180
        Me.bCopiarTodos.Text = "Copiar todos"
        Me.bCopiarTodos.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.SlateBlue
        Me.Panel2.Controls.Add(Me.lTitulo)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(606, 32)
        Me.Panel2.TabIndex = 234
        '
        'lTitulo
        '
        Me.lTitulo.AutoSize = True
        Me.lTitulo.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTitulo.ForeColor = System.Drawing.Color.White
        Me.lTitulo.Location = New System.Drawing.Point(8, 8)
        Me.lTitulo.Name = "lTitulo"
        Me.lTitulo.Size = New System.Drawing.Size(251, 17)
        Me.lTitulo.TabIndex = 101
        Me.lTitulo.Text = "Gerenciar combinações e filtros"
        '
        'bExportarTXT
        '
        Me.bExportarTXT.Location = New System.Drawing.Point(120, 448)
        Me.bExportarTXT.Name = "bExportarTXT"
        Me.bExportarTXT.Size = New System.Drawing.Size(176, 21)
        Me.bExportarTXT.TabIndex = 235
        Me.bExportarTXT.Text = "Exportar em formato TXT"
        Me.bExportarTXT.UseVisualStyleBackColor = True
        '
        'fm4_gerenciar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(396, 476)
        Me.Controls.Add(Me.bExportarTXT)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.bCopiarTodos)
        Me.Controls.Add(Me.bExportar)
        Me.Controls.Add(Me.bRenomar)
        Me.Controls.Add(Me.bExcluir)
        Me.Controls.Add(Me.bAbrir)
        Me.Controls.Add(Me.Lista)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dTipo)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "fm4_gerenciar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents IRelatorio As System.Drawing.Printing.PrintDocument
    Friend WithEvents VRelatorio As PrintPreviewDialog
    Friend WithEvents dTipo As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Lista As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents bAbrir As Button
    Friend WithEvents bExcluir As Button
    Friend WithEvents bRenomar As Button
    Friend WithEvents bExportar As Button
    Friend WithEvents ODir As FolderBrowserDialog
    Friend WithEvents bCopiarTodos As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents lTitulo As Label
    Friend WithEvents bExportarTXT As Button
End Class
