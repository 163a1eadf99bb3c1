Imports System.ComponentModel
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm4_agrupamento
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fm4_agrupamento))
        Me.IRelatorio = New System.Drawing.Printing.PrintDocument()
        Me.VRelatorio = New System.Windows.Forms.PrintPreviewDialog()
        Me.Lista = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ODir = New System.Windows.Forms.FolderBrowserDialog()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lTitulo = New System.Windows.Forms.Label()
        Me.bAgrupar = New System.Windows.Forms.Button()
        Me.PB = New System.Windows.Forms.ProgressBar()
        Me.btnAjuda = New System.Windows.Forms.Button()
        Me.Panel2.SuspendLayout
        Me.SuspendLayout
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
        Me.VRelatorio.Enabled = true
        Me.VRelatorio.Icon = CType(resources.GetObject("VRelatorio.Icon"),System.Drawing.Icon)
        Me.VRelatorio.Name = "VRelatorio"
        Me.VRelatorio.Visible = false
        '
        'Lista
        '
        Me.Lista.CheckBoxes = true
        Me.Lista.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.Lista.FullRowSelect = true
        Me.Lista.GridLines = true
        Me.Lista.HideSelection = false
        Me.Lista.Location = New System.Drawing.Point(8, 40)
        Me.Lista.Name = "Lista"
        Me.Lista.Size = New System.Drawing.Size(376, 328)
        Me.Lista.TabIndex = 175
        Me.Lista.UseCompatibleStateImageBehavior = false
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
        Me.Panel2.Size = New System.Drawing.Size(606, 32)
        Me.Panel2.TabIndex = 234
        '
        'lTitulo
        '
        Me.lTitulo.AutoSize = true
        Me.lTitulo.Font = New System.Drawing.Font("Verdana", 10!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lTitulo.ForeColor = System.Drawing.Color.White
        Me.lTitulo.Location = New System.Drawing.Point(8, 8)
        Me.lTitulo.Name = "lTitulo"
        Me.lTitulo.Size = New System.Drawing.Size(243, 17)
        Me.lTitulo.TabIndex = 101
        Me.lTitulo.Text = "Agrupamento de combinações"
        '
        'bAgrupar
        '
        Me.bAgrupar.BackColor = System.Drawing.SystemColors.Control
        Me.bAgrupar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.bAgrupar.Location = New System.Drawing.Point(312, 384)
        Me.bAgrupar.Name = "bAgrupar"
        Me.bAgrupar.Size = New System.Drawing.Size(72, 21)
        Me.bAgrupar.TabIndex = 235
        Me.bAgrupar.Text = "Agrupar"
        Me.bAgrupar.UseVisualStyleBackColor = true
        '
        'PB
        '
        Me.PB.Location = New System.Drawing.Point(8, 384)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(292, 21)
        Me.PB.TabIndex = 236
        '
        'btnAjuda
        '
        Me.btnAjuda.Font = New System.Drawing.Font("Verdana", 6!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnAjuda.ForeColor = System.Drawing.Color.MediumBlue
        Me.btnAjuda.Location = New System.Drawing.Point(344, 4)
        Me.btnAjuda.Name = "btnAjuda"
        Me.btnAjuda.Size = New System.Drawing.Size(44, 24)
        Me.btnAjuda.TabIndex = 247
        Me.btnAjuda.Text = "Ajuda"
        Me.btnAjuda.UseVisualStyleBackColor = true
        '
        'fm4_agrupamento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(394, 412)
        Me.Controls.Add(Me.PB)
        Me.Controls.Add(Me.bAgrupar)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Lista)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = false
        Me.Name = "fm4_agrupamento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        Me.Panel2.ResumeLayout(false)
        Me.Panel2.PerformLayout
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents IRelatorio As PrintDocument
    Friend WithEvents VRelatorio As PrintPreviewDialog
    Friend WithEvents Lista As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents ODir As FolderBrowserDialog
    Friend WithEvents Panel2 As Panel
    Friend WithEvents lTitulo As Label
    Friend WithEvents bAgrupar As Button
    Friend WithEvents PB As ProgressBar
    Friend WithEvents btnAjuda As Button
End Class
