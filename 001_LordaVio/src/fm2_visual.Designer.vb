<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm2_visual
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
        Me.lTitulo = New System.Windows.Forms.Label
        Me.bPesquisar = New System.Windows.Forms.Button
        Me.Lista = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.dCC = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.dFiltro1 = New System.Windows.Forms.MaskedTextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.dFiltro2 = New System.Windows.Forms.MaskedTextBox
        Me.dFiltro3 = New System.Windows.Forms.MaskedTextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.bImprimirTela = New System.Windows.Forms.Button
        Me.bImprimir = New System.Windows.Forms.Button
        Me.bTrocar = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        CType(Me.dCC, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.lTitulo.Size = New System.Drawing.Size(115, 17)
        Me.lTitulo.TabIndex = 101
        Me.lTitulo.Text = "Método visual"
        '
        'bPesquisar
        '
        Me.bPesquisar.BackColor = System.Drawing.SystemColors.Control
        Me.bPesquisar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bPesquisar.Location = New System.Drawing.Point(720, 96)
        Me.bPesquisar.Name = "bPesquisar"
        Me.bPesquisar.Size = New System.Drawing.Size(120, 21)
        Me.bPesquisar.TabIndex = 111
        Me.bPesquisar.Text = "Marcar as cores"
        Me.bPesquisar.UseVisualStyleBackColor = True
        '
        'Lista
        '
        Me.Lista.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.Lista.FullRowSelect = True
        Me.Lista.GridLines = True
        Me.Lista.HideSelection = False
        Me.Lista.Location = New System.Drawing.Point(8, 128)
        Me.Lista.Name = "Lista"
        Me.Lista.Size = New System.Drawing.Size(832, 312)
        Me.Lista.TabIndex = 112
        Me.Lista.UseCompatibleStateImageBehavior = False
        Me.Lista.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Conc."
        Me.ColumnHeader1.Width = 50
        '
        'dCC
        '
        Me.dCC.Location = New System.Drawing.Point(8, 64)
        Me.dCC.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dCC.Name = "dCC"
        Me.dCC.Size = New System.Drawing.Size(64, 21)
        Me.dCC.TabIndex = 126
        Me.dCC.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 127
        Me.Label1.Text = "Concs."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dFiltro1
        '
        Me.dFiltro1.Location = New System.Drawing.Point(336, 64)
        Me.dFiltro1.Name = "dFiltro1"
        Me.dFiltro1.Size = New System.Drawing.Size(248, 21)
        Me.dFiltro1.TabIndex = 129
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(336, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 13)
        Me.Label3.TabIndex = 130
        Me.Label3.Text = "Verde (G)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dFiltro2
        '
        Me.dFiltro2.Location = New System.Drawing.Point(80, 64)
        Me.dFiltro2.Name = "dFiltro2"
        Me.dFiltro2.Size = New System.Drawing.Size(248, 21)
        Me.dFiltro2.TabIndex = 131
        '
        'dFiltro3
        '
        Me.dFiltro3.Location = New System.Drawing.Point(592, 64)
        Me.dFiltro3.Name = "dFiltro3"
        Me.dFiltro3.Size = New System.Drawing.Size(248, 21)
        Me.dFiltro3.TabIndex = 132
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Brown
        Me.Panel1.Controls.Add(Me.bImprimirTela)
        Me.Panel1.Controls.Add(Me.bImprimir)
        Me.Panel1.Controls.Add(Me.bTrocar)
        Me.Panel1.Controls.Add(Me.lTitulo)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(864, 32)
        Me.Panel1.TabIndex = 230
        '
        'bImprimirTela
        '
        Me.bImprimirTela.BackColor = System.Drawing.SystemColors.Control
        Me.bImprimirTela.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bImprimirTela.Image = My.Resources.Resources.printer6
        Me.bImprimirTela.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bImprimirTela.Location = New System.Drawing.Point(656, 4)
        Me.bImprimirTela.Name = "bImprimirTela"
        Me.bImprimirTela.Size = New System.Drawing.Size(117, 24)
        Me.bImprimirTela.TabIndex = 237
        Me.bImprimirTela.Text = "Imprimir RGB"
        Me.bImprimirTela.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bImprimirTela.UseVisualStyleBackColor = True
        '
        'bImprimir
        '
        Me.bImprimir.BackColor = System.Drawing.SystemColors.Control
        Me.bImprimir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bImprimir.Image = My.Resources.Resources.printer6
        Me.bImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bImprimir.Location = New System.Drawing.Point(520, 4)
        Me.bImprimir.Name = "bImprimir"
        Me.bImprimir.Size = New System.Drawing.Size(132, 24)
        Me.bImprimir.TabIndex = 233
        Me.bImprimir.Text = "Imprimir Grupo"
        Me.bImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bImprimir.UseVisualStyleBackColor = True
        '
        'bTrocar
        '
        Me.bTrocar.BackColor = System.Drawing.SystemColors.Control
        Me.bTrocar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bTrocar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bTrocar.Location = New System.Drawing.Point(776, 4)
        Me.bTrocar.Name = "bTrocar"
        Me.bTrocar.Size = New System.Drawing.Size(69, 24)
        Me.bTrocar.TabIndex = 236
        Me.bTrocar.Text = "Trocar"
        Me.bTrocar.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(80, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 13)
        Me.Label4.TabIndex = 231
        Me.Label4.Text = "Vermelho (R)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(592, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 13)
        Me.Label5.TabIndex = 232
        Me.Label5.Text = "Azul (B)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fm2_visual
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(851, 449)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.dFiltro3)
        Me.Controls.Add(Me.dFiltro2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dFiltro1)
        Me.Controls.Add(Me.dCC)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Lista)
        Me.Controls.Add(Me.bPesquisar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "fm2_visual"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        CType(Me.dCC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lTitulo As System.Windows.Forms.Label
    Friend WithEvents bPesquisar As System.Windows.Forms.Button
    Friend WithEvents Lista As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents dCC As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dFiltro1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dFiltro2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents dFiltro3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents bTrocar As System.Windows.Forms.Button
    Friend WithEvents bImprimir As System.Windows.Forms.Button
    Friend WithEvents bImprimirTela As System.Windows.Forms.Button
End Class
