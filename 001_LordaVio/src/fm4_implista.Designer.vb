<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm4_implista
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fm4_implista))
    Me.dArquivo = New System.Windows.Forms.ComboBox()
    Me.IRelatorio = New System.Drawing.Printing.PrintDocument()
    Me.VRelatorio = New System.Windows.Forms.PrintPreviewDialog()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.lStatus = New System.Windows.Forms.Label()
    Me.bCarregar = New System.Windows.Forms.Button()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.dApostadores = New System.Windows.Forms.TextBox()
    Me.bImprimir = New System.Windows.Forms.Button()
    Me.Panel2 = New System.Windows.Forms.Panel()
    Me.lTitulo = New System.Windows.Forms.Label()
    Me.Panel2.SuspendLayout()
    Me.SuspendLayout()
    '
    'dArquivo
    '
    Me.dArquivo.FormattingEnabled = True
    Me.dArquivo.Location = New System.Drawing.Point(8, 56)
    Me.dArquivo.Name = "dArquivo"
    Me.dArquivo.Size = New System.Drawing.Size(408, 21)
    Me.dArquivo.TabIndex = 106
    '
    'IRelatorio
    '
    Me.IRelatorio.DocumentName = "Relatório de Lista"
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
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label2.Location = New System.Drawing.Point(8, 40)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(147, 13)
    Me.Label2.TabIndex = 173
    Me.Label2.Text = "Arquivo de combinações"
    '
    'lStatus
    '
    Me.lStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lStatus.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lStatus.Location = New System.Drawing.Point(104, 81)
    Me.lStatus.Name = "lStatus"
    Me.lStatus.Size = New System.Drawing.Size(312, 21)
    Me.lStatus.TabIndex = 177
    Me.lStatus.Text = "Aguardando..."
    Me.lStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'bCarregar
    '
    Me.bCarregar.Location = New System.Drawing.Point(8, 80)
    Me.bCarregar.Name = "bCarregar"
    Me.bCarregar.Size = New System.Drawing.Size(88, 24)
    Me.bCarregar.TabIndex = 174
    Me.bCarregar.Text = "Carregar"
    Me.bCarregar.UseVisualStyleBackColor = True
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label5.Location = New System.Drawing.Point(8, 120)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(103, 13)
    Me.Label5.TabIndex = 176
    Me.Label5.Text = "Observação final"
    '
    'dApostadores
    '
    Me.dApostadores.Location = New System.Drawing.Point(8, 136)
    Me.dApostadores.Multiline = True
    Me.dApostadores.Name = "dApostadores"
    Me.dApostadores.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.dApostadores.Size = New System.Drawing.Size(408, 104)
    Me.dApostadores.TabIndex = 177
    '
    'bImprimir
    '
    Me.bImprimir.BackColor = System.Drawing.SystemColors.Control
    Me.bImprimir.Enabled = False
    Me.bImprimir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.bImprimir.Image = My.Resources.Resources.printer6
    Me.bImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.bImprimir.Location = New System.Drawing.Point(8, 248)
    Me.bImprimir.Name = "bImprimir"
    Me.bImprimir.Size = New System.Drawing.Size(93, 24)
    Me.bImprimir.TabIndex = 223
    Me.bImprimir.Text = "Imprimir"
    Me.bImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.bImprimir.UseVisualStyleBackColor = True
    '
    'Panel2
    '
    Me.Panel2.BackColor = System.Drawing.Color.SlateBlue
    Me.Panel2.Controls.Add(Me.lTitulo)
    Me.Panel2.Location = New System.Drawing.Point(0, 0)
    Me.Panel2.Name = "Panel2"
    Me.Panel2.Size = New System.Drawing.Size(606, 32)
    Me.Panel2.TabIndex = 235
    '
    'lTitulo
    '
    Me.lTitulo.AutoSize = True
    Me.lTitulo.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lTitulo.ForeColor = System.Drawing.Color.White
    Me.lTitulo.Location = New System.Drawing.Point(8, 8)
    Me.lTitulo.Name = "lTitulo"
    Me.lTitulo.Size = New System.Drawing.Size(140, 17)
    Me.lTitulo.TabIndex = 101
    Me.lTitulo.Text = "Imprimir em lista"
    '
    'fm4_implista
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(428, 283)
    Me.Controls.Add(Me.Panel2)
    Me.Controls.Add(Me.bImprimir)
    Me.Controls.Add(Me.dApostadores)
    Me.Controls.Add(Me.Label5)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.lStatus)
    Me.Controls.Add(Me.dArquivo)
    Me.Controls.Add(Me.bCarregar)
    Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.MaximizeBox = False
    Me.Name = "fm4_implista"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "%titulo%"
    Me.Panel2.ResumeLayout(False)
    Me.Panel2.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents dArquivo As ComboBox
  Friend WithEvents IRelatorio As Printing.PrintDocument
  Friend WithEvents VRelatorio As PrintPreviewDialog
  Friend WithEvents Label2 As Label
  Friend WithEvents lStatus As Label
  Friend WithEvents bCarregar As Button
  Friend WithEvents Label5 As Label
  Friend WithEvents dApostadores As TextBox
  Friend WithEvents bImprimir As Button
  Friend WithEvents Panel2 As Panel
  Friend WithEvents lTitulo As Label
End Class
