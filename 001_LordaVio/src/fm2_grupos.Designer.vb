<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm2_grupos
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
        Me.lTitulo = New System.Windows.Forms.Label()
        Me.bPesquisar = New System.Windows.Forms.Button()
        Me.ListaA = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lGrupo1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ListaB = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ListaC = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.bCopiar = New System.Windows.Forms.Button()
        Me.bImprimirQ1 = New System.Windows.Forms.Button()
        Me.bImprimirQ2 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAjuda = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lTitulo
        '
        Me.lTitulo.AutoSize = True
        Me.lTitulo.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTitulo.ForeColor = System.Drawing.Color.White
        Me.lTitulo.Location = New System.Drawing.Point(8, 8)
        Me.lTitulo.Name = "lTitulo"
        Me.lTitulo.Size = New System.Drawing.Size(66, 17)
        Me.lTitulo.TabIndex = 101
        Me.lTitulo.Text = "@Titulo"
        '
        'bPesquisar
        '
        Me.bPesquisar.BackColor = System.Drawing.SystemColors.Control
        Me.bPesquisar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bPesquisar.Location = New System.Drawing.Point(696, 496)
        Me.bPesquisar.Name = "bPesquisar"
        Me.bPesquisar.Size = New System.Drawing.Size(80, 21)
        Me.bPesquisar.TabIndex = 111
        Me.bPesquisar.Text = "Atualizar"
        Me.bPesquisar.UseVisualStyleBackColor = True
        Me.bPesquisar.Visible = False
        '
        'ListaA
        '
        Me.ListaA.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader3, Me.ColumnHeader2})
        Me.ListaA.FullRowSelect = True
        Me.ListaA.GridLines = True
        Me.ListaA.HideSelection = False
        Me.ListaA.Location = New System.Drawing.Point(8, 96)
        Me.ListaA.Name = "ListaA"
        Me.ListaA.Size = New System.Drawing.Size(448, 144)
        Me.ListaA.TabIndex = 112
        Me.ListaA.UseCompatibleStateImageBehavior = False
        Me.ListaA.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Grupo"
        Me.ColumnHeader1.Width = 260
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Total"
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Média"
        Me.ColumnHeader2.Width = 80
        '
        'lGrupo1
        '
        Me.lGrupo1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lGrupo1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lGrupo1.Location = New System.Drawing.Point(8, 56)
        Me.lGrupo1.Name = "lGrupo1"
        Me.lGrupo1.Size = New System.Drawing.Size(448, 32)
        Me.lGrupo1.TabIndex = 115
        Me.lGrupo1.Text = "Explicação de duas linhas"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 256)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(448, 32)
        Me.Label2.TabIndex = 116
        Me.Label2.Text = "Com base nos grupos monta-se as sequências dos concursos. Ordena-se as " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "sequências pelas m" & _
    "ais frequentes. 'Acm' é o acumulado da porcentagem."
        '
        'ListaB
        '
        Me.ListaB.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader10})
        Me.ListaB.FullRowSelect = True
        Me.ListaB.GridLines = True
        Me.ListaB.HideSelection = False
        Me.ListaB.Location = New System.Drawing.Point(8, 288)
        Me.ListaB.Name = "ListaB"
        Me.ListaB.Size = New System.Drawing.Size(448, 144)
        Me.ListaB.TabIndex = 117
        Me.ListaB.UseCompatibleStateImageBehavior = False
        Me.ListaB.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Sequência baseada no grupo"
        Me.ColumnHeader4.Width = 260
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Total"
        Me.ColumnHeader5.Width = 55
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Média"
        Me.ColumnHeader6.Width = 55
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Acm."
        Me.ColumnHeader10.Width = 55
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.lGrupo1)
        Me.GroupBox1.Controls.Add(Me.ListaB)
        Me.GroupBox1.Controls.Add(Me.ListaA)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 48)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(464, 440)
        Me.GroupBox1.TabIndex = 118
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Quadro de analises 1"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(448, 32)
        Me.Label3.TabIndex = 118
        Me.Label3.Text = "Grupos formados pelos números de acordo com a escolha no menu. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "'Total' é a contagem d" & _
    "os números dos grupos nos concursos sorteados."
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ListaC)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(480, 48)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(296, 440)
        Me.GroupBox2.TabIndex = 119
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Quadro de analises 2"
        '
        'ListaC
        '
        Me.ListaC.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9})
        Me.ListaC.FullRowSelect = True
        Me.ListaC.GridLines = True
        Me.ListaC.HideSelection = False
        Me.ListaC.Location = New System.Drawing.Point(8, 72)
        Me.ListaC.Name = "ListaC"
        Me.ListaC.Size = New System.Drawing.Size(280, 360)
        Me.ListaC.TabIndex = 117
        Me.ListaC.UseCompatibleStateImageBehavior = False
        Me.ListaC.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Conc."
        Me.ColumnHeader7.Width = 50
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Sequência"
        Me.ColumnHeader8.Width = 150
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Q.T."
        Me.ColumnHeader9.Width = 50
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(280, 48)
        Me.Label1.TabIndex = 116
        Me.Label1.Text = "Exibe as sequências que cada concurso possui em função dos grupos. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Duplo clique sobre os i" & _
    "tens para mais dados."
        '
        'bCopiar
        '
        Me.bCopiar.BackColor = System.Drawing.SystemColors.Control
        Me.bCopiar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bCopiar.Location = New System.Drawing.Point(8, 496)
        Me.bCopiar.Name = "bCopiar"
        Me.bCopiar.Size = New System.Drawing.Size(128, 21)
        Me.bCopiar.TabIndex = 122
        Me.bCopiar.Text = "Copiar sequências"
        Me.bCopiar.UseVisualStyleBackColor = True
        '
        'bImprimirQ1
        '
        Me.bImprimirQ1.BackColor = System.Drawing.SystemColors.Control
        Me.bImprimirQ1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bImprimirQ1.Image = My.Resources.Resources.printer6
        Me.bImprimirQ1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bImprimirQ1.Location = New System.Drawing.Point(552, 4)
        Me.bImprimirQ1.Name = "bImprimirQ1"
        Me.bImprimirQ1.Size = New System.Drawing.Size(112, 24)
        Me.bImprimirQ1.TabIndex = 223
        Me.bImprimirQ1.Text = "Imprimir Q1"
        Me.bImprimirQ1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bImprimirQ1.UseVisualStyleBackColor = True
        '
        'bImprimirQ2
        '
        Me.bImprimirQ2.BackColor = System.Drawing.SystemColors.Control
        Me.bImprimirQ2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bImprimirQ2.Image = My.Resources.Resources.printer6
        Me.bImprimirQ2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bImprimirQ2.Location = New System.Drawing.Point(664, 4)
        Me.bImprimirQ2.Name = "bImprimirQ2"
        Me.bImprimirQ2.Size = New System.Drawing.Size(112, 24)
        Me.bImprimirQ2.TabIndex = 224
        Me.bImprimirQ2.Text = "Imprimir Q2"
        Me.bImprimirQ2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bImprimirQ2.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Brown
        Me.Panel1.Controls.Add(Me.btnAjuda)
        Me.Panel1.Controls.Add(Me.lTitulo)
        Me.Panel1.Controls.Add(Me.bImprimirQ2)
        Me.Panel1.Controls.Add(Me.bImprimirQ1)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(864, 32)
        Me.Panel1.TabIndex = 227
        '
        'btnAjuda
        '
        Me.btnAjuda.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAjuda.ForeColor = System.Drawing.Color.MediumBlue
        Me.btnAjuda.Location = New System.Drawing.Point(504, 4)
        Me.btnAjuda.Name = "btnAjuda"
        Me.btnAjuda.Size = New System.Drawing.Size(44, 24)
        Me.btnAjuda.TabIndex = 228
        Me.btnAjuda.Text = "Ajuda"
        Me.btnAjuda.UseVisualStyleBackColor = True
        '
        'fm2_grupos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 524)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.bCopiar)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.bPesquisar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "fm2_grupos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lTitulo As System.Windows.Forms.Label
    Friend WithEvents bPesquisar As System.Windows.Forms.Button
    Friend WithEvents ListaA As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lGrupo1 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ListaB As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListaC As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents bCopiar As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents bImprimirQ1 As System.Windows.Forms.Button
    Friend WithEvents bImprimirQ2 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnAjuda As System.Windows.Forms.Button
End Class
