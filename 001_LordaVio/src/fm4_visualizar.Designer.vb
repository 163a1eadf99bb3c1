<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm4_visualizar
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
        Me.components = New System.ComponentModel.Container()
        Me.TempoEscolhidos = New System.Windows.Forms.Timer(Me.components)
        Me.ListaPNF = New System.Windows.Forms.ListView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lCombs = New System.Windows.Forms.Label()
        Me.Lista = New System.Windows.Forms.ListBox()
        Me.dArquivo = New System.Windows.Forms.ComboBox()
        Me.PB = New System.Windows.Forms.ProgressBar()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lTitulo = New System.Windows.Forms.Label()
        Me.TipAjuda = New System.Windows.Forms.ToolTip(Me.components)
        Me.bAbrir = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.bEstrutura = New System.Windows.Forms.Button()
        Me.lAtt = New System.Windows.Forms.Label()
        Me.bCarregar = New System.Windows.Forms.Button()
        Me.lNC = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListaPNF
        '
        Me.ListaPNF.Alignment = System.Windows.Forms.ListViewAlignment.SnapToGrid
        Me.ListaPNF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListaPNF.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaPNF.Location = New System.Drawing.Point(0, 0)
        Me.ListaPNF.Name = "ListaPNF"
        Me.ListaPNF.ShowGroups = False
        Me.ListaPNF.Size = New System.Drawing.Size(224, 240)
        Me.ListaPNF.TabIndex = 1
        Me.ListaPNF.TileSize = New System.Drawing.Size(22, 20)
        Me.ListaPNF.UseCompatibleStateImageBehavior = False
        Me.ListaPNF.View = System.Windows.Forms.View.Tile
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(440, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 13)
        Me.Label2.TabIndex = 139
        Me.Label2.Text = "Combinações: "
        '
        'lCombs
        '
        Me.lCombs.AutoSize = True
        Me.lCombs.Location = New System.Drawing.Point(536, 48)
        Me.lCombs.Name = "lCombs"
        Me.lCombs.Size = New System.Drawing.Size(14, 13)
        Me.lCombs.TabIndex = 138
        Me.lCombs.Text = "0"
        '
        'Lista
        '
        Me.Lista.FormattingEnabled = True
        Me.Lista.HorizontalScrollbar = True
        Me.Lista.Location = New System.Drawing.Point(256, 128)
        Me.Lista.Name = "Lista"
        Me.Lista.ScrollAlwaysVisible = True
        Me.Lista.Size = New System.Drawing.Size(552, 238)
        Me.Lista.TabIndex = 0
        '
        'dArquivo
        '
        Me.dArquivo.FormattingEnabled = True
        Me.dArquivo.Location = New System.Drawing.Point(8, 64)
        Me.dArquivo.Name = "dArquivo"
        Me.dArquivo.Size = New System.Drawing.Size(336, 21)
        Me.dArquivo.TabIndex = 139
        '
        'PB
        '
        Me.PB.Location = New System.Drawing.Point(440, 64)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(368, 21)
        Me.PB.TabIndex = 141
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.SlateBlue
        Me.Panel2.Controls.Add(Me.lTitulo)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(872, 32)
        Me.Panel2.TabIndex = 232
        '
        'lTitulo
        '
        Me.lTitulo.AutoSize = True
        Me.lTitulo.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTitulo.ForeColor = System.Drawing.Color.White
        Me.lTitulo.Location = New System.Drawing.Point(8, 8)
        Me.lTitulo.Name = "lTitulo"
        Me.lTitulo.Size = New System.Drawing.Size(187, 17)
        Me.lTitulo.TabIndex = 101
        Me.lTitulo.Text = "Visualizar combinações"
        '
        'TipAjuda
        '
        Me.TipAjuda.IsBalloon = True
        '
        'bAbrir
        '
        Me.bAbrir.Location = New System.Drawing.Point(352, 64)
        Me.bAbrir.Name = "bAbrir"
        Me.bAbrir.Size = New System.Drawing.Size(80, 21)
        Me.bAbrir.TabIndex = 233
        Me.bAbrir.Text = "Abrir"
        Me.bAbrir.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(256, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(147, 13)
        Me.Label1.TabIndex = 234
        Me.Label1.Text = "Lista de combinações"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lNC)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Location = New System.Drawing.Point(8, 96)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 280)
        Me.Panel1.TabIndex = 235
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.ListaPNF)
        Me.Panel3.Location = New System.Drawing.Point(8, 32)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(224, 240)
        Me.Panel3.TabIndex = 238
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(7, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 13)
        Me.Label4.TabIndex = 236
        Me.Label4.Text = "Números"
        '
        'bEstrutura
        '
        Me.bEstrutura.BackColor = System.Drawing.SystemColors.Control
        Me.bEstrutura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bEstrutura.Location = New System.Drawing.Point(352, 40)
        Me.bEstrutura.Name = "bEstrutura"
        Me.bEstrutura.Size = New System.Drawing.Size(80, 21)
        Me.bEstrutura.TabIndex = 236
        Me.bEstrutura.Text = "Estrutura"
        Me.bEstrutura.UseVisualStyleBackColor = True
        '
        'lAtt
        '
        Me.lAtt.Location = New System.Drawing.Point(8, 48)
        Me.lAtt.Name = "lAtt"
        Me.lAtt.Size = New System.Drawing.Size(288, 16)
        Me.lAtt.TabIndex = 237
        Me.lAtt.Text = "Arquivo de combinações (clique para atualizar)"
        Me.lAtt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bCarregar
        '
        Me.bCarregar.Location = New System.Drawing.Point(656, 104)
        Me.bCarregar.Name = "bCarregar"
        Me.bCarregar.Size = New System.Drawing.Size(152, 21)
        Me.bCarregar.TabIndex = 238
        Me.bCarregar.Text = "Carregar mais @"
        Me.bCarregar.UseVisualStyleBackColor = True
        Me.bCarregar.Visible = False
        '
        'lNC
        '
        Me.lNC.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lNC.Location = New System.Drawing.Point(80, 9)
        Me.lNC.Name = "lNC"
        Me.lNC.Size = New System.Drawing.Size(154, 13)
        Me.lNC.TabIndex = 239
        Me.lNC.Text = "-"
        Me.lNC.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'fm4_visualizar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(817, 376)
        Me.Controls.Add(Me.bCarregar)
        Me.Controls.Add(Me.lAtt)
        Me.Controls.Add(Me.bEstrutura)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.bAbrir)
        Me.Controls.Add(Me.Lista)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lCombs)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PB)
        Me.Controls.Add(Me.dArquivo)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "fm4_visualizar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TempoEscolhidos As System.Windows.Forms.Timer
    Friend WithEvents ListaPNF As System.Windows.Forms.ListView
    Friend WithEvents Lista As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lCombs As System.Windows.Forms.Label
    Friend WithEvents dArquivo As System.Windows.Forms.ComboBox
    Friend WithEvents PB As System.Windows.Forms.ProgressBar
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lTitulo As System.Windows.Forms.Label
    Friend WithEvents TipAjuda As System.Windows.Forms.ToolTip
    Friend WithEvents bAbrir As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents bEstrutura As System.Windows.Forms.Button
    Friend WithEvents lAtt As System.Windows.Forms.Label
    Friend WithEvents bCarregar As System.Windows.Forms.Button
    Friend WithEvents lNC As Label
End Class
