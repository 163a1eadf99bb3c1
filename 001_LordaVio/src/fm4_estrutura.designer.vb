<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm4_estrutura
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
        Me.TempoEscolhidos = New System.Windows.Forms.Timer(Me.components)
        Me.dArquivo = New System.Windows.Forms.ComboBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lTitulo = New System.Windows.Forms.Label()
        Me.TipAjuda = New System.Windows.Forms.ToolTip(Me.components)
        Me.bAbrir = New System.Windows.Forms.Button()
        Me.dEstrutura = New System.Windows.Forms.TextBox()
        Me.bAbrirEstrutura = New System.Windows.Forms.Button()
        Me.lAtt = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'dArquivo
        '
        Me.dArquivo.FormattingEnabled = True
        Me.dArquivo.Location = New System.Drawing.Point(8, 64)
        Me.dArquivo.Name = "dArquivo"
        Me.dArquivo.Size = New System.Drawing.Size(336, 21)
        Me.dArquivo.TabIndex = 139
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.SlateBlue
        Me.Panel2.Controls.Add(Me.lTitulo)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(456, 32)
        Me.Panel2.TabIndex = 232
        '
        'lTitulo
        '
        Me.lTitulo.AutoSize = True
        Me.lTitulo.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTitulo.ForeColor = System.Drawing.Color.White
        Me.lTitulo.Location = New System.Drawing.Point(8, 8)
        Me.lTitulo.Name = "lTitulo"
        Me.lTitulo.Size = New System.Drawing.Size(218, 17)
        Me.lTitulo.TabIndex = 101
        Me.lTitulo.Text = "Estrutura das combinações"
        '
        'TipAjuda
        '
        Me.TipAjuda.IsBalloon = True
        '
        'bAbrir
        '
        Me.bAbrir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bAbrir.Location = New System.Drawing.Point(352, 64)
        Me.bAbrir.Name = "bAbrir"
        Me.bAbrir.Size = New System.Drawing.Size(39, 23)
        Me.bAbrir.TabIndex = 233
        Me.bAbrir.Text = "Ver"
        Me.bAbrir.UseVisualStyleBackColor = True
        '
        'dEstrutura
        '
        Me.dEstrutura.BackColor = System.Drawing.Color.White
        Me.dEstrutura.Location = New System.Drawing.Point(8, 96)
        Me.dEstrutura.Multiline = True
        Me.dEstrutura.Name = "dEstrutura"
        Me.dEstrutura.ReadOnly = True
        Me.dEstrutura.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dEstrutura.Size = New System.Drawing.Size(384, 416)
        Me.dEstrutura.TabIndex = 234
        '
        'bAbrirEstrutura
        '
        Me.bAbrirEstrutura.BackColor = System.Drawing.SystemColors.Control
        Me.bAbrirEstrutura.Enabled = False
        Me.bAbrirEstrutura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bAbrirEstrutura.Location = New System.Drawing.Point(256, 520)
        Me.bAbrirEstrutura.Name = "bAbrirEstrutura"
        Me.bAbrirEstrutura.Size = New System.Drawing.Size(136, 21)
        Me.bAbrirEstrutura.TabIndex = 235
        Me.bAbrirEstrutura.Text = "Abrir configuração"
        Me.bAbrirEstrutura.UseVisualStyleBackColor = True
        '
        'lAtt
        '
        Me.lAtt.Location = New System.Drawing.Point(8, 48)
        Me.lAtt.Name = "lAtt"
        Me.lAtt.Size = New System.Drawing.Size(288, 16)
        Me.lAtt.TabIndex = 236
        Me.lAtt.Text = "Arquivo de combinações (clique para atualizar)"
        Me.lAtt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fm4_estrutura
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(402, 548)
        Me.Controls.Add(Me.lAtt)
        Me.Controls.Add(Me.bAbrirEstrutura)
        Me.Controls.Add(Me.dEstrutura)
        Me.Controls.Add(Me.bAbrir)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.dArquivo)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "fm4_estrutura"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TempoEscolhidos As System.Windows.Forms.Timer
    Friend WithEvents dArquivo As System.Windows.Forms.ComboBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lTitulo As System.Windows.Forms.Label
    Friend WithEvents TipAjuda As System.Windows.Forms.ToolTip
    Friend WithEvents bAbrir As System.Windows.Forms.Button
    Friend WithEvents dEstrutura As System.Windows.Forms.TextBox
    Friend WithEvents bAbrirEstrutura As System.Windows.Forms.Button
    Friend WithEvents lAtt As System.Windows.Forms.Label
End Class
