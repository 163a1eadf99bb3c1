<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm5_registro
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fm5_registro))
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lVersao = New System.Windows.Forms.Label()
        Me.lNome = New System.Windows.Forms.Label()
        Me.lTitulo = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lSITE = New System.Windows.Forms.Label()
        Me.dCodigoPC = New System.Windows.Forms.TextBox()
        Me.dLicenca = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dEmail = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.bAtivarOff = New System.Windows.Forms.Button()
        Me.bGerar = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.dVersaoPrograma = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dEstacao = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(504, 56)
        Me.Label3.TabIndex = 140
        Me.Label3.Text = resources.GetString("Label3.Text")
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lVersao
        '
        Me.lVersao.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lVersao.Location = New System.Drawing.Point(400, 40)
        Me.lVersao.Name = "lVersao"
        Me.lVersao.Size = New System.Drawing.Size(112, 16)
        Me.lVersao.TabIndex = 133
        Me.lVersao.Text = "%versao%"
        Me.lVersao.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lNome
        '
        Me.lNome.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lNome.Location = New System.Drawing.Point(8, 40)
        Me.lNome.Name = "lNome"
        Me.lNome.Size = New System.Drawing.Size(200, 16)
        Me.lNome.TabIndex = 131
        Me.lNome.Text = "%titulo%"
        '
        'lTitulo
        '
        Me.lTitulo.AutoSize = True
        Me.lTitulo.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTitulo.ForeColor = System.Drawing.Color.White
        Me.lTitulo.Location = New System.Drawing.Point(8, 8)
        Me.lTitulo.Name = "lTitulo"
        Me.lTitulo.Size = New System.Drawing.Size(122, 17)
        Me.lTitulo.TabIndex = 130
        Me.lTitulo.Text = "Licença de uso"
        Me.lTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label5.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(504, 24)
        Me.Label5.TabIndex = 129
        Me.Label5.Text = "Licença de uso"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lSITE
        '
        Me.lSITE.Location = New System.Drawing.Point(8, 56)
        Me.lSITE.Name = "lSITE"
        Me.lSITE.Size = New System.Drawing.Size(320, 16)
        Me.lSITE.TabIndex = 141
        Me.lSITE.Text = "%site%"
        Me.lSITE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dCodigoPC
        '
        Me.dCodigoPC.BackColor = System.Drawing.Color.White
        Me.dCodigoPC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.dCodigoPC.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dCodigoPC.Location = New System.Drawing.Point(128, 40)
        Me.dCodigoPC.Name = "dCodigoPC"
        Me.dCodigoPC.ReadOnly = True
        Me.dCodigoPC.Size = New System.Drawing.Size(368, 23)
        Me.dCodigoPC.TabIndex = 3
        Me.dCodigoPC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dLicenca
        '
        Me.dLicenca.BackColor = System.Drawing.Color.White
        Me.dLicenca.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.dLicenca.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dLicenca.ForeColor = System.Drawing.SystemColors.WindowText
        Me.dLicenca.Location = New System.Drawing.Point(8, 96)
        Me.dLicenca.Name = "dLicenca"
        Me.dLicenca.Size = New System.Drawing.Size(368, 23)
        Me.dLicenca.TabIndex = 4
        Me.dLicenca.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(128, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(320, 16)
        Me.Label1.TabIndex = 144
        Me.Label1.Text = "Código do Programa"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(7, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(368, 16)
        Me.Label2.TabIndex = 145
        Me.Label2.Text = "Licença de uso (fornecido pela NorlaVan.net)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(256, 16)
        Me.Label4.TabIndex = 147
        Me.Label4.Text = "E-mail (cadastrado na NorlaVan.net)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dEmail
        '
        Me.dEmail.BackColor = System.Drawing.Color.White
        Me.dEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.dEmail.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dEmail.Location = New System.Drawing.Point(8, 48)
        Me.dEmail.MaxLength = 35
        Me.dEmail.Name = "dEmail"
        Me.dEmail.Size = New System.Drawing.Size(488, 23)
        Me.dEmail.TabIndex = 0
        Me.dEmail.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Controls.Add(Me.lTitulo)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(560, 32)
        Me.Panel2.TabIndex = 229
        '
        'bAtivarOff
        '
        Me.bAtivarOff.BackColor = System.Drawing.SystemColors.Control
        Me.bAtivarOff.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bAtivarOff.Location = New System.Drawing.Point(384, 80)
        Me.bAtivarOff.Name = "bAtivarOff"
        Me.bAtivarOff.Size = New System.Drawing.Size(112, 40)
        Me.bAtivarOff.TabIndex = 145
        Me.bAtivarOff.Text = "Ativar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Licença de uso"
        Me.bAtivarOff.UseVisualStyleBackColor = True
        '
        'bGerar
        '
        Me.bGerar.BackColor = System.Drawing.SystemColors.Control
        Me.bGerar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bGerar.Location = New System.Drawing.Point(7, 23)
        Me.bGerar.Name = "bGerar"
        Me.bGerar.Size = New System.Drawing.Size(112, 40)
        Me.bGerar.TabIndex = 2
        Me.bGerar.Text = "Gerar 'Código do Programa'"
        Me.bGerar.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.dLicenca)
        Me.Panel1.Controls.Add(Me.bAtivarOff)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.dEmail)
        Me.Panel1.Location = New System.Drawing.Point(8, 160)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(504, 128)
        Me.Panel1.TabIndex = 234
        '
        'dVersaoPrograma
        '
        Me.dVersaoPrograma.BackColor = System.Drawing.Color.White
        Me.dVersaoPrograma.FormattingEnabled = True
        Me.dVersaoPrograma.Items.AddRange(New Object() {"NorlaVan Loterias - Versão única"})
        Me.dVersaoPrograma.Location = New System.Drawing.Point(9, 97)
        Me.dVersaoPrograma.Name = "dVersaoPrograma"
        Me.dVersaoPrograma.Size = New System.Drawing.Size(392, 21)
        Me.dVersaoPrograma.TabIndex = 237
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(9, 81)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(160, 16)
        Me.Label8.TabIndex = 236
        Me.Label8.Text = "Versão do programa"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(409, 81)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 16)
        Me.Label7.TabIndex = 235
        Me.Label7.Text = "Estação"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dEstacao
        '
        Me.dEstacao.BackColor = System.Drawing.Color.White
        Me.dEstacao.FormattingEnabled = True
        Me.dEstacao.Items.AddRange(New Object() {"Servidor"})
        Me.dEstacao.Location = New System.Drawing.Point(409, 97)
        Me.dEstacao.Name = "dEstacao"
        Me.dEstacao.Size = New System.Drawing.Size(88, 21)
        Me.dEstacao.TabIndex = 234
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dVersaoPrograma)
        Me.GroupBox1.Controls.Add(Me.bGerar)
        Me.GroupBox1.Controls.Add(Me.dCodigoPC)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.dEstacao)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Location = New System.Drawing.Point(536, 72)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(511, 192)
        Me.GroupBox1.TabIndex = 239
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Licença de Uso / CP"
        Me.GroupBox1.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Location = New System.Drawing.Point(8, 304)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(504, 96)
        Me.Panel3.TabIndex = 240
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label9.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(504, 24)
        Me.Label9.TabIndex = 129
        Me.Label9.Text = "Quero colaborar com este app!"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 32)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(488, 56)
        Me.Label10.TabIndex = 147
        Me.Label10.Text = "Tem interesse em colaborar com a manutenção deste app? Entre em contato com a ARF" &
    "pg.net e verifique as possibilidades." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "www.norlavan.net |" &
    " contato@norlavan.net"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fm5_registro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 411)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lSITE)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lVersao)
        Me.Controls.Add(Me.lNome)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "fm5_registro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label3 As Label
    Friend WithEvents lVersao As Label
    Friend WithEvents lNome As Label
    Friend WithEvents lTitulo As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents lSITE As Label
    Friend WithEvents dCodigoPC As TextBox
    Friend WithEvents dLicenca As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents dEmail As TextBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents bAtivarOff As Button
    Friend WithEvents bGerar As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents dVersaoPrograma As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents dEstacao As ComboBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
End Class
