<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmImpInformacoes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmImpInformacoes))
        Me.bImprimir = New System.Windows.Forms.Button()
        Me.lRelatorio = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dNPagina = New System.Windows.Forms.NumericUpDown()
        Me.VRelatorio = New System.Windows.Forms.PrintPreviewDialog()
        Me.IRelatorioPsg = New System.Drawing.Printing.PrintDocument()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dModelo = New System.Windows.Forms.ComboBox()
        Me.bExportar = New System.Windows.Forms.Button()
        Me.ProcDiretorio = New System.Windows.Forms.FolderBrowserDialog()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.IRelatorioRtr = New System.Drawing.Printing.PrintDocument()
        Me.ckFormatoPSG = New System.Windows.Forms.RadioButton()
        Me.ckFormatoRTR = New System.Windows.Forms.RadioButton()
        Me.SelImp = New System.Windows.Forms.PrintDialog()
        Me.bVisualizar = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        CType(Me.dNPagina, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'bImprimir
        '
        Me.bImprimir.BackColor = System.Drawing.SystemColors.Control
        Me.bImprimir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bImprimir.Location = New System.Drawing.Point(248, 160)
        Me.bImprimir.Name = "bImprimir"
        Me.bImprimir.Size = New System.Drawing.Size(80, 21)
        Me.bImprimir.TabIndex = 2
        Me.bImprimir.Text = "Imprimir"
        Me.bImprimir.UseVisualStyleBackColor = True
        '
        'lRelatorio
        '
        Me.lRelatorio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lRelatorio.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lRelatorio.Location = New System.Drawing.Point(8, 40)
        Me.lRelatorio.Name = "lRelatorio"
        Me.lRelatorio.Size = New System.Drawing.Size(320, 21)
        Me.lRelatorio.TabIndex = 80
        Me.lRelatorio.Text = "Nome do relatório"
        Me.lRelatorio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 98)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 13)
        Me.Label7.TabIndex = 167
        Me.Label7.Text = "Número da página"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dNPagina
        '
        Me.dNPagina.Location = New System.Drawing.Point(136, 96)
        Me.dNPagina.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.dNPagina.Name = "dNPagina"
        Me.dNPagina.Size = New System.Drawing.Size(72, 21)
        Me.dNPagina.TabIndex = 168
        '
        'VRelatorio
        '
        Me.VRelatorio.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.VRelatorio.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.VRelatorio.ClientSize = New System.Drawing.Size(400, 300)
        Me.VRelatorio.Document = Me.IRelatorioPsg
        Me.VRelatorio.Enabled = True
        Me.VRelatorio.Icon = CType(resources.GetObject("VRelatorio.Icon"), System.Drawing.Icon)
        Me.VRelatorio.Name = "VRelatorio"
        Me.VRelatorio.Visible = False
        '
        'IRelatorioPsg
        '
        Me.IRelatorioPsg.DocumentName = "Relatório"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 13)
        Me.Label1.TabIndex = 169
        Me.Label1.Text = "Folha (escolha A4)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dModelo
        '
        Me.dModelo.FormattingEnabled = True
        Me.dModelo.Location = New System.Drawing.Point(136, 72)
        Me.dModelo.Name = "dModelo"
        Me.dModelo.Size = New System.Drawing.Size(192, 21)
        Me.dModelo.TabIndex = 170
        '
        'bExportar
        '
        Me.bExportar.BackColor = System.Drawing.SystemColors.Control
        Me.bExportar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bExportar.Location = New System.Drawing.Point(8, 160)
        Me.bExportar.Name = "bExportar"
        Me.bExportar.Size = New System.Drawing.Size(80, 21)
        Me.bExportar.TabIndex = 171
        Me.bExportar.Text = "Exportar"
        Me.bExportar.UseVisualStyleBackColor = True
        '
        'ProcDiretorio
        '
        Me.ProcDiretorio.Description = "Procurando diretório..."
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 122)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 16)
        Me.Label2.TabIndex = 175
        Me.Label2.Text = "Modelo de folha"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'IRelatorioRtr
        '
        Me.IRelatorioRtr.DocumentName = "Relatório"
        '
        'ckFormatoPSG
        '
        Me.ckFormatoPSG.Appearance = System.Windows.Forms.Appearance.Button
        Me.ckFormatoPSG.Location = New System.Drawing.Point(136, 120)
        Me.ckFormatoPSG.Name = "ckFormatoPSG"
        Me.ckFormatoPSG.Size = New System.Drawing.Size(92, 23)
        Me.ckFormatoPSG.TabIndex = 178
        Me.ckFormatoPSG.TabStop = True
        Me.ckFormatoPSG.Text = "Paisagem"
        Me.ckFormatoPSG.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ckFormatoPSG.UseVisualStyleBackColor = True
        '
        'ckFormatoRTR
        '
        Me.ckFormatoRTR.Appearance = System.Windows.Forms.Appearance.Button
        Me.ckFormatoRTR.Location = New System.Drawing.Point(237, 120)
        Me.ckFormatoRTR.Name = "ckFormatoRTR"
        Me.ckFormatoRTR.Size = New System.Drawing.Size(91, 23)
        Me.ckFormatoRTR.TabIndex = 179
        Me.ckFormatoRTR.TabStop = True
        Me.ckFormatoRTR.Text = "Retrato"
        Me.ckFormatoRTR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ckFormatoRTR.UseVisualStyleBackColor = True
        '
        'SelImp
        '
        Me.SelImp.AllowPrintToFile = False
        Me.SelImp.UseEXDialog = True
        '
        'bVisualizar
        '
        Me.bVisualizar.BackColor = System.Drawing.SystemColors.Control
        Me.bVisualizar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bVisualizar.Location = New System.Drawing.Point(160, 160)
        Me.bVisualizar.Name = "bVisualizar"
        Me.bVisualizar.Size = New System.Drawing.Size(80, 21)
        Me.bVisualizar.TabIndex = 187
        Me.bVisualizar.Text = "Visualizar"
        Me.bVisualizar.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(216, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 16)
        Me.Label3.TabIndex = 188
        Me.Label3.Text = "(0 = Todas as páginas)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(606, 32)
        Me.Panel2.TabIndex = 237
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(8, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(220, 17)
        Me.Label8.TabIndex = 101
        Me.Label8.Text = "Configuração da impressão"
        '
        'fmImpInformacoes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(337, 188)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.bVisualizar)
        Me.Controls.Add(Me.ckFormatoRTR)
        Me.Controls.Add(Me.ckFormatoPSG)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.bExportar)
        Me.Controls.Add(Me.dModelo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dNPagina)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lRelatorio)
        Me.Controls.Add(Me.bImprimir)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "fmImpInformacoes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        CType(Me.dNPagina, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bImprimir As System.Windows.Forms.Button
    Friend WithEvents lRelatorio As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dNPagina As System.Windows.Forms.NumericUpDown
    Friend WithEvents VRelatorio As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents IRelatorioPsg As System.Drawing.Printing.PrintDocument
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dModelo As System.Windows.Forms.ComboBox
    Friend WithEvents bExportar As System.Windows.Forms.Button
    Friend WithEvents ProcDiretorio As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents IRelatorioRtr As System.Drawing.Printing.PrintDocument
    Friend WithEvents ckFormatoPSG As System.Windows.Forms.RadioButton
    Friend WithEvents ckFormatoRTR As System.Windows.Forms.RadioButton
    Friend WithEvents SelImp As System.Windows.Forms.PrintDialog
    Friend WithEvents bVisualizar As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
