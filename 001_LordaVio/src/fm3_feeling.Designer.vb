<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm3_feeling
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
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnAjuda = New System.Windows.Forms.Button()
        Me.lTitulo = New System.Windows.Forms.Label()
        Me.TipAjuda = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ckAmplo = New System.Windows.Forms.RadioButton()
        Me.ckReduzido = New System.Windows.Forms.RadioButton()
        Me.ckMovel = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.bLimpar = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ListaF = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabC = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lInfo = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabC.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lNumeros
        '
        Me.lNumeros.AutoSize = True
        Me.lNumeros.Location = New System.Drawing.Point(96, 272)
        Me.lNumeros.Name = "lNumeros"
        Me.lNumeros.Size = New System.Drawing.Size(78, 13)
        Me.lNumeros.TabIndex = 137
        Me.lNumeros.Text = "0 número(s)"
        '
        'bAdd
        '
        Me.bAdd.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bAdd.Location = New System.Drawing.Point(80, 296)
        Me.bAdd.Name = "bAdd"
        Me.bAdd.Size = New System.Drawing.Size(152, 23)
        Me.bAdd.TabIndex = 137
        Me.bAdd.Text = "Adicionar combinação"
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
        Me.Label2.Location = New System.Drawing.Point(144, 309)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 13)
        Me.Label2.TabIndex = 139
        Me.Label2.Text = "Combinações: "
        '
        'lCombs
        '
        Me.lCombs.AutoSize = True
        Me.lCombs.Location = New System.Drawing.Point(240, 309)
        Me.lCombs.Name = "lCombs"
        Me.lCombs.Size = New System.Drawing.Size(14, 13)
        Me.lCombs.TabIndex = 138
        Me.lCombs.Text = "0"
        '
        'Lista
        '
        Me.Lista.FormattingEnabled = True
        Me.Lista.HorizontalScrollbar = True
        Me.Lista.Location = New System.Drawing.Point(0, 32)
        Me.Lista.Name = "Lista"
        Me.Lista.ScrollAlwaysVisible = True
        Me.Lista.Size = New System.Drawing.Size(712, 264)
        Me.Lista.TabIndex = 0
        '
        'bSalvar
        '
        Me.bSalvar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bSalvar.Location = New System.Drawing.Point(0, 304)
        Me.bSalvar.Name = "bSalvar"
        Me.bSalvar.Size = New System.Drawing.Size(136, 23)
        Me.bSalvar.TabIndex = 138
        Me.bSalvar.Text = "Salvar combinações"
        Me.TipAjuda.SetToolTip(Me.bSalvar, "As combinações são sempre salvas em um novo arquivo.")
        Me.bSalvar.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.Panel2.Controls.Add(Me.btnAjuda)
        Me.Panel2.Controls.Add(Me.lTitulo)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(952, 32)
        Me.Panel2.TabIndex = 232
        '
        'btnAjuda
        '
        Me.btnAjuda.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAjuda.ForeColor = System.Drawing.Color.MediumBlue
        Me.btnAjuda.Location = New System.Drawing.Point(684, 5)
        Me.btnAjuda.Name = "btnAjuda"
        Me.btnAjuda.Size = New System.Drawing.Size(44, 24)
        Me.btnAjuda.TabIndex = 251
        Me.btnAjuda.Text = "Ajuda"
        Me.btnAjuda.UseVisualStyleBackColor = True
        '
        'lTitulo
        '
        Me.lTitulo.AutoSize = True
        Me.lTitulo.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTitulo.ForeColor = System.Drawing.Color.White
        Me.lTitulo.Location = New System.Drawing.Point(8, 8)
        Me.lTitulo.Name = "lTitulo"
        Me.lTitulo.Size = New System.Drawing.Size(192, 17)
        Me.lTitulo.TabIndex = 101
        Me.lTitulo.Text = "Combinação por feeling"
        '
        'TipAjuda
        '
        Me.TipAjuda.IsBalloon = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 13)
        Me.Label4.TabIndex = 236
        Me.Label4.Text = "Escolha dos números"
        Me.TipAjuda.SetToolTip(Me.Label4, "Escolha os números em ordem crescente.")
        '
        'ckAmplo
        '
        Me.ckAmplo.AutoSize = True
        Me.ckAmplo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckAmplo.Location = New System.Drawing.Point(240, 40)
        Me.ckAmplo.Name = "ckAmplo"
        Me.ckAmplo.Size = New System.Drawing.Size(61, 17)
        Me.ckAmplo.TabIndex = 240
        Me.ckAmplo.Text = "Amplo"
        Me.TipAjuda.SetToolTip(Me.ckAmplo, "Todas as casas")
        Me.ckAmplo.UseVisualStyleBackColor = True
        '
        'ckReduzido
        '
        Me.ckReduzido.AutoSize = True
        Me.ckReduzido.Checked = True
        Me.ckReduzido.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckReduzido.Location = New System.Drawing.Point(240, 24)
        Me.ckReduzido.Name = "ckReduzido"
        Me.ckReduzido.Size = New System.Drawing.Size(77, 17)
        Me.ckReduzido.TabIndex = 241
        Me.ckReduzido.TabStop = True
        Me.ckReduzido.Text = "Reduzido"
        Me.TipAjuda.SetToolTip(Me.ckReduzido, "Da primeira casa até a próxima.")
        Me.ckReduzido.UseVisualStyleBackColor = True
        '
        'ckMovel
        '
        Me.ckMovel.AutoSize = True
        Me.ckMovel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckMovel.Location = New System.Drawing.Point(240, 56)
        Me.ckMovel.Name = "ckMovel"
        Me.ckMovel.Size = New System.Drawing.Size(58, 17)
        Me.ckMovel.TabIndex = 242
        Me.ckMovel.Text = "Móvel"
        Me.TipAjuda.SetToolTip(Me.ckMovel, "A casa atual e a próxima.")
        Me.ckMovel.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.bLimpar)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.lNumeros)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.bAdd)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Location = New System.Drawing.Point(-8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 328)
        Me.Panel1.TabIndex = 235
        '
        'bLimpar
        '
        Me.bLimpar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bLimpar.Location = New System.Drawing.Point(8, 296)
        Me.bLimpar.Name = "bLimpar"
        Me.bLimpar.Size = New System.Drawing.Size(64, 23)
        Me.bLimpar.TabIndex = 240
        Me.bLimpar.Text = "Limpar"
        Me.bLimpar.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 272)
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
        Me.Panel3.Location = New System.Drawing.Point(8, 24)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(224, 240)
        Me.Panel3.TabIndex = 238
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(152, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 13)
        Me.Label5.TabIndex = 237
        Me.Label5.Text = "(duplo clique)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(424, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(289, 13)
        Me.Label6.TabIndex = 238
        Me.Label6.Text = "(duplo clique para editar / tecla DEL para excluir)"
        '
        'ListaF
        '
        Me.ListaF.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader3, Me.ColumnHeader2, Me.ColumnHeader8, Me.ColumnHeader9})
        Me.ListaF.FullRowSelect = True
        Me.ListaF.GridLines = True
        Me.ListaF.HideSelection = False
        Me.ListaF.Location = New System.Drawing.Point(240, 80)
        Me.ListaF.Name = "ListaF"
        Me.ListaF.Size = New System.Drawing.Size(472, 248)
        Me.ListaF.TabIndex = 239
        Me.ListaF.UseCompatibleStateImageBehavior = False
        Me.ListaF.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Número"
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Saídas"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Última ocorrência"
        Me.ColumnHeader2.Width = 130
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "F. Média"
        Me.ColumnHeader8.Width = 0
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Atraso"
        Me.ColumnHeader9.Width = 150
        '
        'TabC
        '
        Me.TabC.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabC.Controls.Add(Me.TabPage1)
        Me.TabC.Controls.Add(Me.TabPage2)
        Me.TabC.Location = New System.Drawing.Point(8, 40)
        Me.TabC.Name = "TabC"
        Me.TabC.SelectedIndex = 0
        Me.TabC.Size = New System.Drawing.Size(728, 368)
        Me.TabC.TabIndex = 243
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lInfo)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.ckMovel)
        Me.TabPage1.Controls.Add(Me.ListaF)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Controls.Add(Me.ckReduzido)
        Me.TabPage1.Controls.Add(Me.ckAmplo)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(720, 339)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Feeling"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lInfo
        '
        Me.lInfo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lInfo.Location = New System.Drawing.Point(328, 24)
        Me.lInfo.Name = "lInfo"
        Me.lInfo.Size = New System.Drawing.Size(379, 48)
        Me.lInfo.TabIndex = 245
        Me.lInfo.Text = "Escolha o primeiro número."
        Me.lInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(328, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(379, 13)
        Me.Label8.TabIndex = 244
        Me.Label8.Text = "Na análise geral dos números, utiliza o seguinte o procedimento:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(240, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 13)
        Me.Label3.TabIndex = 243
        Me.Label3.Text = "Modo:"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Lista)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.bSalvar)
        Me.TabPage2.Controls.Add(Me.lCombs)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(720, 339)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Combinações"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(174, 13)
        Me.Label1.TabIndex = 234
        Me.Label1.Text = "Lista de combinações criadas"
        '
        'fm3_feeling
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(737, 404)
        Me.Controls.Add(Me.TabC)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "fm3_feeling"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.TabC.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TempoEscolhidos As System.Windows.Forms.Timer
    Friend WithEvents lNumeros As System.Windows.Forms.Label
    Friend WithEvents bAdd As System.Windows.Forms.Button
    Friend WithEvents ListaPNF As System.Windows.Forms.ListView
    Friend WithEvents Lista As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lCombs As System.Windows.Forms.Label
    Friend WithEvents bSalvar As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lTitulo As System.Windows.Forms.Label
    Friend WithEvents TipAjuda As System.Windows.Forms.ToolTip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents bLimpar As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ListaF As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ckAmplo As System.Windows.Forms.RadioButton
    Friend WithEvents ckReduzido As System.Windows.Forms.RadioButton
    Friend WithEvents TabC As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ckMovel As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lInfo As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnAjuda As System.Windows.Forms.Button
End Class
