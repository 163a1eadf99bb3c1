<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm1_base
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
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.bImportar = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.AbrirArquivo = New System.Windows.Forms.OpenFileDialog()
        Me.lLoteria = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dArquivo = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lTitulo = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'bImportar
        '
        Me.bImportar.BackColor = System.Drawing.SystemColors.Control
        Me.bImportar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bImportar.Location = New System.Drawing.Point(320, 152)
        Me.bImportar.Name = "bImportar"
        Me.bImportar.Size = New System.Drawing.Size(128, 21)
        Me.bImportar.TabIndex = 110
        Me.bImportar.Text = "Utilizar como base"
        Me.bImportar.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 120)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 16)
        Me.Label2.TabIndex = 111
        Me.Label2.Text = "Combinação"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(448, 45)
        Me.Label3.TabIndex = 114
        Me.Label3.Text = "Escolha um arquivo de combinações gerados pelo próprio software para que sirva de" & _
    " base de dados para a loteria. Esta função é temporária e não altera os concursos" & _
    " reais."
        '
        'AbrirArquivo
        '
        Me.AbrirArquivo.AddExtension = False
        Me.AbrirArquivo.DefaultExt = "*.HTM"
        Me.AbrirArquivo.Filter = "Arquivo HTML|*.HTM|Arquivo ZIP|*.ZIP"
        '
        'lLoteria
        '
        Me.lLoteria.AutoSize = True
        Me.lLoteria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lLoteria.Location = New System.Drawing.Point(224, 40)
        Me.lLoteria.Name = "lLoteria"
        Me.lLoteria.Size = New System.Drawing.Size(74, 13)
        Me.lLoteria.TabIndex = 119
        Me.lLoteria.Text = "(LOTERIA)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(215, 13)
        Me.Label5.TabIndex = 118
        Me.Label5.Text = "Lembre-se que você está na loteria:"
        '
        'dArquivo
        '
        Me.dArquivo.FormattingEnabled = True
        Me.dArquivo.Location = New System.Drawing.Point(96, 120)
        Me.dArquivo.Name = "dArquivo"
        Me.dArquivo.Size = New System.Drawing.Size(352, 21)
        Me.dArquivo.TabIndex = 120
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DimGray
        Me.Panel1.Controls.Add(Me.lTitulo)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(680, 32)
        Me.Panel1.TabIndex = 225
        '
        'lTitulo
        '
        Me.lTitulo.AutoSize = True
        Me.lTitulo.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTitulo.ForeColor = System.Drawing.Color.White
        Me.lTitulo.Location = New System.Drawing.Point(8, 8)
        Me.lTitulo.Name = "lTitulo"
        Me.lTitulo.Size = New System.Drawing.Size(202, 17)
        Me.lTitulo.TabIndex = 101
        Me.lTitulo.Text = "Utilizar base diferenciada"
        '
        'fm1_base
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(458, 181)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.dArquivo)
        Me.Controls.Add(Me.lLoteria)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.bImportar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "fm1_base"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bImportar As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents AbrirArquivo As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lLoteria As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dArquivo As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lTitulo As System.Windows.Forms.Label
End Class
