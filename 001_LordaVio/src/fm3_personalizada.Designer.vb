<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm3_personalizada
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
        Me.lNumeros = New System.Windows.Forms.Label()
        Me.bAdd = New System.Windows.Forms.Button()
        Me.ListaPNF = New System.Windows.Forms.ListView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lCombs = New System.Windows.Forms.Label()
        Me.Lista = New System.Windows.Forms.ListBox()
        Me.bSalvar = New System.Windows.Forms.Button()
        Me.dArquivo = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PB = New System.Windows.Forms.ProgressBar()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lTitulo = New System.Windows.Forms.Label()
        Me.bAbrir = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.bEspelhar = New System.Windows.Forms.Button()
        Me.bLimpar = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'lNumeros
        '
        Me.lNumeros.AutoSize = True
        Me.lNumeros.Location = New System.Drawing.Point(96, 280)
        Me.lNumeros.Name = "lNumeros"
        Me.lNumeros.Size = New System.Drawing.Size(78, 13)
        Me.lNumeros.TabIndex = 137
        Me.lNumeros.Text = "0 número(s)"
        '
        'bAdd
        '
        Me.bAdd.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bAdd.Location = New System.Drawing.Point(160, 304)
        Me.bAdd.Name = "bAdd"
        Me.bAdd.Size = New System.Drawing.Size(72, 23)
        Me.bAdd.TabIndex = 137
        Me.bAdd.Text = "Adicionar"
        Me.bAdd.UseVisualStyleBackColor = True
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
        Me.Label2.Location = New System.Drawing.Point(472, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 13)
        Me.Label2.TabIndex = 139
        Me.Label2.Text = "Combinações: "
        '
        'lCombs
        '
        Me.lCombs.AutoSize = True
        Me.lCombs.Location = New System.Drawing.Point(568, 48)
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
        Me.Lista.Size = New System.Drawing.Size(552, 303)
        Me.Lista.TabIndex = 0
        '
        'bSalvar
        '
        Me.bSalvar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bSalvar.Location = New System.Drawing.Point(408, 64)
        Me.bSalvar.Name = "bSalvar"
        Me.bSalvar.Size = New System.Drawing.Size(56, 23)
        Me.bSalvar.TabIndex = 138
        Me.bSalvar.Text = "Salvar"
        Me.bSalvar.UseVisualStyleBackColor = True
        '
        'dArquivo
        '
        Me.dArquivo.FormattingEnabled = True
        Me.dArquivo.Location = New System.Drawing.Point(8, 64)
        Me.dArquivo.Name = "dArquivo"
        Me.dArquivo.Size = New System.Drawing.Size(336, 21)
        Me.dArquivo.TabIndex = 139
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(141, 13)
        Me.Label3.TabIndex = 140
        Me.Label3.Text = "Arquivo de combinação"
        '
        'PB
        '
        Me.PB.Location = New System.Drawing.Point(472, 64)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(336, 21)
        Me.PB.TabIndex = 141
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DarkOliveGreen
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
        Me.lTitulo.Size = New System.Drawing.Size(215, 17)
        Me.lTitulo.TabIndex = 101
        Me.lTitulo.Text = "Combinação personalizada"
        '
        'bAbrir
        '
        Me.bAbrir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bAbrir.Location = New System.Drawing.Point(352, 64)
        Me.bAbrir.Name = "bAbrir"
        Me.bAbrir.Size = New System.Drawing.Size(53, 23)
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
        Me.Panel1.Controls.Add(Me.bEspelhar)
        Me.Panel1.Controls.Add(Me.bLimpar)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.lNumeros)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.bAdd)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Location = New System.Drawing.Point(8, 96)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 336)
        Me.Panel1.TabIndex = 235
        '
        'bEspelhar
        '
        Me.bEspelhar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bEspelhar.Location = New System.Drawing.Point(80, 304)
        Me.bEspelhar.Name = "bEspelhar"
        Me.bEspelhar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.bEspelhar.Size = New System.Drawing.Size(72, 23)
        Me.bEspelhar.TabIndex = 241
        Me.bEspelhar.Text = "Espelhar"
        Me.bEspelhar.UseVisualStyleBackColor = True
        '
        'bLimpar
        '
        Me.bLimpar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bLimpar.Location = New System.Drawing.Point(8, 304)
        Me.bLimpar.Name = "bLimpar"
        Me.bLimpar.Size = New System.Drawing.Size(64, 23)
        Me.bLimpar.TabIndex = 240
        Me.bLimpar.Text = "Limpar"
        Me.bLimpar.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 280)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(87, 13)
        Me.Label7.TabIndex = 239
        Me.Label7.Text = "Selecionados:"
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
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(152, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 13)
        Me.Label5.TabIndex = 237
        Me.Label5.Text = "(duplo clique)"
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
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(524, 104)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(289, 13)
        Me.Label6.TabIndex = 238
        Me.Label6.Text = "(duplo clique para editar / tecla DEL para excluir)"
        '
        'fm3_personalizada
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(817, 440)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.bAbrir)
        Me.Controls.Add(Me.Lista)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lCombs)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PB)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dArquivo)
        Me.Controls.Add(Me.bSalvar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "fm3_personalizada"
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
    Friend WithEvents TempoEscolhidos As Timer
    Friend WithEvents lNumeros As Label
    Friend WithEvents bAdd As Button
    Friend WithEvents ListaPNF As ListView
    Friend WithEvents Lista As ListBox
    Friend WithEvents Label2 As Label
    Friend WithEvents lCombs As Label
    Friend WithEvents bSalvar As Button
    Friend WithEvents dArquivo As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents PB As ProgressBar
    Friend WithEvents Panel2 As Panel
    Friend WithEvents lTitulo As Label
    Friend WithEvents bAbrir As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents bLimpar As Button
    Friend WithEvents Label7 As Label
    Friend WithEvents bEspelhar As Button
End Class
