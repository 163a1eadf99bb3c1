<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm4_impvolantes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fm4_impvolantes))
        Me.dArquivo = New System.Windows.Forms.ComboBox()
        Me.dNPagina = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dVolante = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lStatus = New System.Windows.Forms.Label()
        Me.bCarregar = New System.Windows.Forms.Button()
        Me.gbImp = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dTeimosinha = New System.Windows.Forms.ComboBox()
        Me.bImprimir = New System.Windows.Forms.Button()
        Me.bVisualizar = New System.Windows.Forms.Button()
        Me.dModelo = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.gbEspecial = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dVolanteEspecial = New System.Windows.Forms.ComboBox()
        Me.gbBolao = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dCotas = New System.Windows.Forms.ComboBox()
        Me.IRelatorioRtr = New System.Drawing.Printing.PrintDocument()
        Me.VRelatorio = New System.Windows.Forms.PrintPreviewDialog()
        Me.SelImp = New System.Windows.Forms.PrintDialog()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        CType(Me.dNPagina, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.gbImp.SuspendLayout()
        Me.gbEspecial.SuspendLayout()
        Me.gbBolao.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'dArquivo
        '
        Me.dArquivo.FormattingEnabled = True
        Me.dArquivo.Location = New System.Drawing.Point(8, 40)
        Me.dArquivo.Name = "dArquivo"
        Me.dArquivo.Size = New System.Drawing.Size(400, 21)
        Me.dArquivo.TabIndex = 106
        '
        'dNPagina
        '
        Me.dNPagina.Location = New System.Drawing.Point(264, 88)
        Me.dNPagina.Name = "dNPagina"
        Me.dNPagina.Size = New System.Drawing.Size(48, 21)
        Me.dNPagina.TabIndex = 172
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(147, 13)
        Me.Label2.TabIndex = 173
        Me.Label2.Text = "Arquivo de combinações"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(264, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 13)
        Me.Label4.TabIndex = 175
        Me.Label4.Text = "Página"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(111, 13)
        Me.Label5.TabIndex = 176
        Me.Label5.Text = "Modelo de volante"
        '
        'dVolante
        '
        Me.dVolante.FormattingEnabled = True
        Me.dVolante.Location = New System.Drawing.Point(8, 40)
        Me.dVolante.Name = "dVolante"
        Me.dVolante.Size = New System.Drawing.Size(304, 21)
        Me.dVolante.TabIndex = 177
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lStatus)
        Me.GroupBox1.Controls.Add(Me.bCarregar)
        Me.GroupBox1.Controls.Add(Me.dArquivo)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 96)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(416, 104)
        Me.GroupBox1.TabIndex = 178
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Arquivo para impressão"
        '
        'lStatus
        '
        Me.lStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lStatus.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lStatus.Location = New System.Drawing.Point(96, 72)
        Me.lStatus.Name = "lStatus"
        Me.lStatus.Size = New System.Drawing.Size(312, 21)
        Me.lStatus.TabIndex = 177
        Me.lStatus.Text = "Aguardando..."
        Me.lStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bCarregar
        '
        Me.bCarregar.Location = New System.Drawing.Point(8, 72)
        Me.bCarregar.Name = "bCarregar"
        Me.bCarregar.Size = New System.Drawing.Size(80, 21)
        Me.bCarregar.TabIndex = 174
        Me.bCarregar.Text = "Carregar"
        Me.bCarregar.UseVisualStyleBackColor = True
        '
        'gbImp
        '
        Me.gbImp.Controls.Add(Me.Label1)
        Me.gbImp.Controls.Add(Me.dTeimosinha)
        Me.gbImp.Controls.Add(Me.bImprimir)
        Me.gbImp.Controls.Add(Me.bVisualizar)
        Me.gbImp.Controls.Add(Me.dModelo)
        Me.gbImp.Controls.Add(Me.Label3)
        Me.gbImp.Controls.Add(Me.Label5)
        Me.gbImp.Controls.Add(Me.dVolante)
        Me.gbImp.Controls.Add(Me.dNPagina)
        Me.gbImp.Controls.Add(Me.Label4)
        Me.gbImp.Location = New System.Drawing.Point(8, 208)
        Me.gbImp.Name = "gbImp"
        Me.gbImp.Size = New System.Drawing.Size(416, 120)
        Me.gbImp.TabIndex = 179
        Me.gbImp.TabStop = False
        Me.gbImp.Text = "Impressão dos volantes"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(328, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 13)
        Me.Label1.TabIndex = 190
        Me.Label1.Text = "Teimosinha"
        '
        'dTeimosinha
        '
        Me.dTeimosinha.FormattingEnabled = True
        Me.dTeimosinha.Location = New System.Drawing.Point(328, 40)
        Me.dTeimosinha.Name = "dTeimosinha"
        Me.dTeimosinha.Size = New System.Drawing.Size(80, 21)
        Me.dTeimosinha.TabIndex = 191
        '
        'bImprimir
        '
        Me.bImprimir.BackColor = System.Drawing.SystemColors.Control
        Me.bImprimir.Enabled = False
        Me.bImprimir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bImprimir.Location = New System.Drawing.Point(328, 88)
        Me.bImprimir.Name = "bImprimir"
        Me.bImprimir.Size = New System.Drawing.Size(80, 21)
        Me.bImprimir.TabIndex = 189
        Me.bImprimir.Text = "Imprimir"
        Me.bImprimir.UseVisualStyleBackColor = True
        '
        'bVisualizar
        '
        Me.bVisualizar.BackColor = System.Drawing.SystemColors.Control
        Me.bVisualizar.Enabled = False
        Me.bVisualizar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bVisualizar.Location = New System.Drawing.Point(328, 68)
        Me.bVisualizar.Name = "bVisualizar"
        Me.bVisualizar.Size = New System.Drawing.Size(80, 21)
        Me.bVisualizar.TabIndex = 188
        Me.bVisualizar.Text = "Visualizar"
        Me.bVisualizar.UseVisualStyleBackColor = True
        '
        'dModelo
        '
        Me.dModelo.FormattingEnabled = True
        Me.dModelo.Location = New System.Drawing.Point(8, 88)
        Me.dModelo.Name = "dModelo"
        Me.dModelo.Size = New System.Drawing.Size(248, 21)
        Me.dModelo.TabIndex = 179
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(240, 13)
        Me.Label3.TabIndex = 178
        Me.Label3.Text = "Folha de impressão (escolha A4)"
        '
        'gbEspecial
        '
        Me.gbEspecial.Controls.Add(Me.Label6)
        Me.gbEspecial.Controls.Add(Me.dVolanteEspecial)
        Me.gbEspecial.Location = New System.Drawing.Point(8, 336)
        Me.gbEspecial.Name = "gbEspecial"
        Me.gbEspecial.Size = New System.Drawing.Size(416, 72)
        Me.gbEspecial.TabIndex = 180
        Me.gbEspecial.TabStop = False
        Me.gbEspecial.Text = "Parte especial do volante"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(235, 13)
        Me.Label6.TabIndex = 178
        Me.Label6.Text = "Marcar qual posição do volante especial"
        '
        'dVolanteEspecial
        '
        Me.dVolanteEspecial.FormattingEnabled = True
        Me.dVolanteEspecial.Location = New System.Drawing.Point(8, 40)
        Me.dVolanteEspecial.Name = "dVolanteEspecial"
        Me.dVolanteEspecial.Size = New System.Drawing.Size(400, 21)
        Me.dVolanteEspecial.TabIndex = 179
        '
        'gbBolao
        '
        Me.gbBolao.Controls.Add(Me.Label7)
        Me.gbBolao.Controls.Add(Me.dCotas)
        Me.gbBolao.Location = New System.Drawing.Point(8, 416)
        Me.gbBolao.Name = "gbBolao"
        Me.gbBolao.Size = New System.Drawing.Size(416, 72)
        Me.gbBolao.TabIndex = 181
        Me.gbBolao.TabStop = False
        Me.gbBolao.Text = "Bolão - Cotas por pessoa"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(235, 13)
        Me.Label7.TabIndex = 178
        Me.Label7.Text = "Marque a quantidade desejada de cotas"
        '
        'dCotas
        '
        Me.dCotas.FormattingEnabled = True
        Me.dCotas.Location = New System.Drawing.Point(8, 40)
        Me.dCotas.Name = "dCotas"
        Me.dCotas.Size = New System.Drawing.Size(400, 21)
        Me.dCotas.TabIndex = 179
        '
        'IRelatorioRtr
        '
        Me.IRelatorioRtr.DocumentName = "Volantes"
        '
        'VRelatorio
        '
        Me.VRelatorio.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.VRelatorio.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.VRelatorio.ClientSize = New System.Drawing.Size(400, 300)
        Me.VRelatorio.Enabled = True
        Me.VRelatorio.Icon = CType(resources.GetObject("VRelatorio.Icon"), System.Drawing.Icon)
        Me.VRelatorio.Name = "VRelatorio"
        Me.VRelatorio.Visible = False
        '
        'SelImp
        '
        Me.SelImp.AllowPrintToFile = False
        Me.SelImp.UseEXDialog = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.SlateBlue
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(606, 32)
        Me.Panel2.TabIndex = 236
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(8, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(174, 17)
        Me.Label8.TabIndex = 101
        Me.Label8.Text = "Imprimir em volantes"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(416, 48)
        Me.Label9.TabIndex = 237
        Me.Label9.Text = resources.GetString("Label9.Text")
        '
        'fm4_impvolantes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(435, 494)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.gbBolao)
        Me.Controls.Add(Me.gbEspecial)
        Me.Controls.Add(Me.gbImp)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "fm4_impvolantes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        CType(Me.dNPagina, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbImp.ResumeLayout(False)
        Me.gbImp.PerformLayout()
        Me.gbEspecial.ResumeLayout(False)
        Me.gbEspecial.PerformLayout()
        Me.gbBolao.ResumeLayout(False)
        Me.gbBolao.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dArquivo As System.Windows.Forms.ComboBox
    Friend WithEvents dNPagina As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dVolante As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lStatus As System.Windows.Forms.Label
    Friend WithEvents bCarregar As System.Windows.Forms.Button
    Friend WithEvents gbImp As System.Windows.Forms.GroupBox
    Friend WithEvents gbEspecial As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dVolanteEspecial As System.Windows.Forms.ComboBox
    Friend WithEvents gbBolao As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dCotas As System.Windows.Forms.ComboBox
    Friend WithEvents dModelo As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents bVisualizar As System.Windows.Forms.Button
    Friend WithEvents bImprimir As System.Windows.Forms.Button
    Friend WithEvents IRelatorioRtr As System.Drawing.Printing.PrintDocument
    Friend WithEvents VRelatorio As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents SelImp As System.Windows.Forms.PrintDialog
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dTeimosinha As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As Label
End Class
