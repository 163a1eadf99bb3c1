<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm2_binario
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
        Me.bAtualizar = New System.Windows.Forms.Button()
        Me.lTitulo = New System.Windows.Forms.Label()
        Me.ListaA = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAjuda = New System.Windows.Forms.Button()
        Me.ListaB = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dBinTexto = New System.Windows.Forms.TextBox()
        Me.dBinario = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dLinha = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.bImprimir = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dBinario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dLinha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bAtualizar
        '
        Me.bAtualizar.BackColor = System.Drawing.SystemColors.Control
        Me.bAtualizar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bAtualizar.Location = New System.Drawing.Point(448, 5)
        Me.bAtualizar.Name = "bAtualizar"
        Me.bAtualizar.Size = New System.Drawing.Size(72, 21)
        Me.bAtualizar.TabIndex = 109
        Me.bAtualizar.Text = "Atualizar"
        Me.bAtualizar.UseVisualStyleBackColor = True
        Me.bAtualizar.Visible = False
        '
        'lTitulo
        '
        Me.lTitulo.AutoSize = True
        Me.lTitulo.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTitulo.ForeColor = System.Drawing.Color.White
        Me.lTitulo.Location = New System.Drawing.Point(8, 8)
        Me.lTitulo.Name = "lTitulo"
        Me.lTitulo.Size = New System.Drawing.Size(164, 17)
        Me.lTitulo.TabIndex = 101
        Me.lTitulo.Text = "Números em binário"
        '
        'ListaA
        '
        Me.ListaA.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader3})
        Me.ListaA.FullRowSelect = True
        Me.ListaA.GridLines = True
        Me.ListaA.HideSelection = False
        Me.ListaA.Location = New System.Drawing.Point(8, 24)
        Me.ListaA.Name = "ListaA"
        Me.ListaA.Size = New System.Drawing.Size(352, 312)
        Me.ListaA.TabIndex = 115
        Me.ListaA.UseCompatibleStateImageBehavior = False
        Me.ListaA.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "C."
        Me.ColumnHeader1.Width = 50
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Concurso em binário"
        Me.ColumnHeader3.Width = 280
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Brown
        Me.Panel1.Controls.Add(Me.bImprimir)
        Me.Panel1.Controls.Add(Me.btnAjuda)
        Me.Panel1.Controls.Add(Me.bAtualizar)
        Me.Panel1.Controls.Add(Me.lTitulo)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1032, 32)
        Me.Panel1.TabIndex = 232
        '
        'btnAjuda
        '
        Me.btnAjuda.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAjuda.ForeColor = System.Drawing.Color.MediumBlue
        Me.btnAjuda.Location = New System.Drawing.Point(544, 4)
        Me.btnAjuda.Name = "btnAjuda"
        Me.btnAjuda.Size = New System.Drawing.Size(44, 24)
        Me.btnAjuda.TabIndex = 110
        Me.btnAjuda.Text = "Ajuda"
        Me.btnAjuda.UseVisualStyleBackColor = True
        '
        'ListaB
        '
        Me.ListaB.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.ListaB.FullRowSelect = True
        Me.ListaB.GridLines = True
        Me.ListaB.HideSelection = False
        Me.ListaB.Location = New System.Drawing.Point(368, 24)
        Me.ListaB.Name = "ListaB"
        Me.ListaB.Size = New System.Drawing.Size(304, 240)
        Me.ListaB.TabIndex = 233
        Me.ListaB.UseCompatibleStateImageBehavior = False
        Me.ListaB.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Linha"
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Binário"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Qtd."
        Me.ColumnHeader5.Width = 70
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Últ. conc."
        Me.ColumnHeader6.Width = 90
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.dBinTexto)
        Me.GroupBox1.Controls.Add(Me.ListaA)
        Me.GroupBox1.Controls.Add(Me.dBinario)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ListaB)
        Me.GroupBox1.Controls.Add(Me.dLinha)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 40)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(680, 344)
        Me.GroupBox1.TabIndex = 234
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Quadro de informações"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(528, 270)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(144, 42)
        Me.Label3.TabIndex = 237
        Me.Label3.Text = "Para escolher um biná-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "rio digite a linha e o bi-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "nário desejado."
        '
        'dBinTexto
        '
        Me.dBinTexto.BackColor = System.Drawing.Color.Gainsboro
        Me.dBinTexto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dBinTexto.Location = New System.Drawing.Point(368, 314)
        Me.dBinTexto.Name = "dBinTexto"
        Me.dBinTexto.ReadOnly = True
        Me.dBinTexto.Size = New System.Drawing.Size(304, 21)
        Me.dBinTexto.TabIndex = 236
        Me.dBinTexto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dBinario
        '
        Me.dBinario.Location = New System.Drawing.Point(448, 288)
        Me.dBinario.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.dBinario.Name = "dBinario"
        Me.dBinario.Size = New System.Drawing.Size(72, 21)
        Me.dBinario.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(448, 272)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Binário"
        '
        'dLinha
        '
        Me.dLinha.Location = New System.Drawing.Point(368, 288)
        Me.dLinha.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.dLinha.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dLinha.Name = "dLinha"
        Me.dLinha.Size = New System.Drawing.Size(72, 21)
        Me.dLinha.TabIndex = 3
        Me.dLinha.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(368, 272)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Linha"
        '
        'bImprimir
        '
        Me.bImprimir.BackColor = System.Drawing.SystemColors.Control
        Me.bImprimir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bImprimir.Image = My.Resources.Resources.printer6
        Me.bImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bImprimir.Location = New System.Drawing.Point(592, 4)
        Me.bImprimir.Name = "bImprimir"
        Me.bImprimir.Size = New System.Drawing.Size(93, 24)
        Me.bImprimir.TabIndex = 238
        Me.bImprimir.Text = "Imprimir"
        Me.bImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bImprimir.UseVisualStyleBackColor = True
        '
        'fm2_binario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(693, 391)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "fm2_binario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dBinario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dLinha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bAtualizar As System.Windows.Forms.Button
    Friend WithEvents lTitulo As System.Windows.Forms.Label
    Friend WithEvents ListaA As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ListaB As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dBinario As System.Windows.Forms.NumericUpDown
    Friend WithEvents dLinha As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dBinTexto As System.Windows.Forms.TextBox
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnAjuda As System.Windows.Forms.Button
    Friend WithEvents bImprimir As System.Windows.Forms.Button
End Class
