<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm1_concursos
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
        Me.Lista = New System.Windows.Forms.ListView()
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ckOC = New System.Windows.Forms.CheckBox()
        Me.bExportar = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lResultado = New System.Windows.Forms.Label()
        Me.dFiltro = New System.Windows.Forms.MaskedTextBox()
        Me.bImprimir = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'bAtualizar
        '
        Me.bAtualizar.BackColor = System.Drawing.SystemColors.Control
        Me.bAtualizar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bAtualizar.Location = New System.Drawing.Point(559, 456)
        Me.bAtualizar.Name = "bAtualizar"
        Me.bAtualizar.Size = New System.Drawing.Size(72, 21)
        Me.bAtualizar.TabIndex = 109
        Me.bAtualizar.Text = "Atualizar"
        Me.bAtualizar.UseVisualStyleBackColor = True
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
        'Lista
        '
        Me.Lista.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader1, Me.ColumnHeader3, Me.ColumnHeader2})
        Me.Lista.FullRowSelect = True
        Me.Lista.GridLines = True
        Me.Lista.HideSelection = False
        Me.Lista.Location = New System.Drawing.Point(8, 40)
        Me.Lista.Name = "Lista"
        Me.Lista.Size = New System.Drawing.Size(624, 352)
        Me.Lista.TabIndex = 105
        Me.Lista.UseCompatibleStateImageBehavior = False
        Me.Lista.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "C."
        Me.ColumnHeader6.Width = 45
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Data"
        Me.ColumnHeader1.Width = 90
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Números do concurso"
        Me.ColumnHeader3.Width = 420
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Acm"
        Me.ColumnHeader2.Width = 40
        '
        'ckOC
        '
        Me.ckOC.AutoSize = True
        Me.ckOC.Checked = True
        Me.ckOC.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckOC.Location = New System.Drawing.Point(8, 459)
        Me.ckOC.Name = "ckOC"
        Me.ckOC.Size = New System.Drawing.Size(180, 17)
        Me.ckOC.TabIndex = 110
        Me.ckOC.Text = "Exibir em ordem crescente"
        Me.ckOC.UseVisualStyleBackColor = True
        '
        'bExportar
        '
        Me.bExportar.BackColor = System.Drawing.SystemColors.Control
        Me.bExportar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bExportar.Location = New System.Drawing.Point(479, 456)
        Me.bExportar.Name = "bExportar"
        Me.bExportar.Size = New System.Drawing.Size(72, 21)
        Me.bExportar.TabIndex = 111
        Me.bExportar.Text = "Exportar"
        Me.bExportar.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 408)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(240, 13)
        Me.Label2.TabIndex = 112
        Me.Label2.Text = "Filtrar por números (clique em Atualizar)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(384, 408)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(113, 13)
        Me.Label3.TabIndex = 117
        Me.Label3.Text = "Total de concursos"
        '
        'lResultado
        '
        Me.lResultado.AutoSize = True
        Me.lResultado.Location = New System.Drawing.Point(384, 428)
        Me.lResultado.Name = "lResultado"
        Me.lResultado.Size = New System.Drawing.Size(169, 13)
        Me.lResultado.TabIndex = 118
        Me.lResultado.Text = "0 concurso(s) encontrado(s)"
        '
        'dFiltro
        '
        Me.dFiltro.Location = New System.Drawing.Point(8, 424)
        Me.dFiltro.Name = "dFiltro"
        Me.dFiltro.Size = New System.Drawing.Size(368, 21)
        Me.dFiltro.TabIndex = 122
        '
        'bImprimir
        '
        Me.bImprimir.BackColor = System.Drawing.SystemColors.Control
        Me.bImprimir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bImprimir.Image = My.Resources.Resources.printer6
        Me.bImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bImprimir.Location = New System.Drawing.Point(538, 4)
        Me.bImprimir.Name = "bImprimir"
        Me.bImprimir.Size = New System.Drawing.Size(93, 24)
        Me.bImprimir.TabIndex = 223
        Me.bImprimir.Text = "Imprimir"
        Me.bImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bImprimir.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DimGray
        Me.Panel1.Controls.Add(Me.lTitulo)
        Me.Panel1.Controls.Add(Me.bImprimir)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(680, 32)
        Me.Panel1.TabIndex = 224
        '
        'fm1_concursos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(638, 484)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.dFiltro)
        Me.Controls.Add(Me.lResultado)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.bExportar)
        Me.Controls.Add(Me.ckOC)
        Me.Controls.Add(Me.bAtualizar)
        Me.Controls.Add(Me.Lista)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "fm1_concursos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bAtualizar As System.Windows.Forms.Button
    Friend WithEvents lTitulo As System.Windows.Forms.Label
    Friend WithEvents Lista As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ckOC As System.Windows.Forms.CheckBox
    Friend WithEvents bExportar As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lResultado As System.Windows.Forms.Label
    Friend WithEvents dFiltro As System.Windows.Forms.MaskedTextBox
    Friend WithEvents bImprimir As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
End Class
