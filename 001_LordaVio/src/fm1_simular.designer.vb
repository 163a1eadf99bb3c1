<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm1_simular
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
    Me.lTitulo = New System.Windows.Forms.Label()
    Me.Lista = New System.Windows.Forms.ListView()
    Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
    Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
    Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
    Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.btnAjuda = New System.Windows.Forms.Button()
    Me.dPrimeiro = New System.Windows.Forms.NumericUpDown()
    Me.dUltimo = New System.Windows.Forms.NumericUpDown()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.bSelecionar = New System.Windows.Forms.Button()
    Me.lStatus = New System.Windows.Forms.Label()
    Me.TempoStatus = New System.Windows.Forms.Timer(Me.components)
    Me.bAtivar = New System.Windows.Forms.Button()
    Me.bAtivarSomente = New System.Windows.Forms.Button()
    Me.ckAcm = New System.Windows.Forms.CheckBox()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.dFinal = New System.Windows.Forms.NumericUpDown()
    Me.bSelecionar2 = New System.Windows.Forms.Button()
    Me.bImprimir = New System.Windows.Forms.Button()
    Me.Panel1.SuspendLayout
    CType(Me.dPrimeiro,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.dUltimo,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.dFinal,System.ComponentModel.ISupportInitialize).BeginInit
    Me.SuspendLayout
    '
    'lTitulo
    '
    Me.lTitulo.AutoSize = true
    Me.lTitulo.Font = New System.Drawing.Font("Verdana", 10!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.lTitulo.ForeColor = System.Drawing.Color.White
    Me.lTitulo.Location = New System.Drawing.Point(8, 8)
    Me.lTitulo.Name = "lTitulo"
    Me.lTitulo.Size = New System.Drawing.Size(177, 17)
    Me.lTitulo.TabIndex = 101
    Me.lTitulo.Text = "Simulação de sorteios"
    '
    'Lista
    '
    Me.Lista.CheckBoxes = true
    Me.Lista.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
    Me.Lista.FullRowSelect = true
    Me.Lista.GridLines = true
    Me.Lista.HideSelection = false
    Me.Lista.Location = New System.Drawing.Point(8, 40)
    Me.Lista.Name = "Lista"
    Me.Lista.Size = New System.Drawing.Size(584, 352)
    Me.Lista.TabIndex = 105
    Me.Lista.UseCompatibleStateImageBehavior = false
    Me.Lista.View = System.Windows.Forms.View.Details
    '
    'ColumnHeader6
    '
    Me.ColumnHeader6.Text = "C."
    '
    'ColumnHeader1
    '
    Me.ColumnHeader1.Text = "Data"
    Me.ColumnHeader1.Width = 90
    '
    'ColumnHeader3
    '
    Me.ColumnHeader3.Text = "Números do concurso"
    Me.ColumnHeader3.Width = 370
    '
    'ColumnHeader2
    '
    Me.ColumnHeader2.Text = "Acm"
    Me.ColumnHeader2.Width = 40
    '
    'Panel1
    '
    Me.Panel1.BackColor = System.Drawing.Color.DimGray
    Me.Panel1.Controls.Add(Me.bImprimir)
    Me.Panel1.Controls.Add(Me.btnAjuda)
    Me.Panel1.Controls.Add(Me.lTitulo)
    Me.Panel1.Location = New System.Drawing.Point(0, 0)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(680, 32)
    Me.Panel1.TabIndex = 224
    '
    'btnAjuda
    '
    Me.btnAjuda.Font = New System.Drawing.Font("Verdana", 6!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.btnAjuda.ForeColor = System.Drawing.Color.MediumBlue
    Me.btnAjuda.Location = New System.Drawing.Point(456, 3)
    Me.btnAjuda.Name = "btnAjuda"
    Me.btnAjuda.Size = New System.Drawing.Size(44, 24)
    Me.btnAjuda.TabIndex = 102
    Me.btnAjuda.Text = "Ajuda"
    Me.btnAjuda.UseVisualStyleBackColor = true
    '
    'dPrimeiro
    '
    Me.dPrimeiro.Location = New System.Drawing.Point(8, 416)
    Me.dPrimeiro.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
    Me.dPrimeiro.Name = "dPrimeiro"
    Me.dPrimeiro.Size = New System.Drawing.Size(64, 21)
    Me.dPrimeiro.TabIndex = 225
    Me.dPrimeiro.Value = New Decimal(New Integer() {1, 0, 0, 0})
    '
    'dUltimo
    '
    Me.dUltimo.Location = New System.Drawing.Point(80, 416)
    Me.dUltimo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
    Me.dUltimo.Name = "dUltimo"
    Me.dUltimo.Size = New System.Drawing.Size(64, 21)
    Me.dUltimo.TabIndex = 226
    Me.dUltimo.Value = New Decimal(New Integer() {1, 0, 0, 0})
    '
    'Label1
    '
    Me.Label1.AutoSize = true
    Me.Label1.Location = New System.Drawing.Point(8, 400)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(55, 13)
    Me.Label1.TabIndex = 227
    Me.Label1.Text = "Primeiro"
    '
    'Label2
    '
    Me.Label2.AutoSize = true
    Me.Label2.Location = New System.Drawing.Point(80, 400)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(43, 13)
    Me.Label2.TabIndex = 228
    Me.Label2.Text = "Último"
    '
    'bSelecionar
    '
    Me.bSelecionar.BackColor = System.Drawing.SystemColors.Control
    Me.bSelecionar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.bSelecionar.Location = New System.Drawing.Point(8, 440)
    Me.bSelecionar.Name = "bSelecionar"
    Me.bSelecionar.Size = New System.Drawing.Size(168, 24)
    Me.bSelecionar.TabIndex = 110
    Me.bSelecionar.Text = "Selecionar"
    Me.bSelecionar.UseVisualStyleBackColor = true
    '
    'lStatus
    '
    Me.lStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lStatus.Location = New System.Drawing.Point(8, 472)
    Me.lStatus.Name = "lStatus"
    Me.lStatus.Size = New System.Drawing.Size(584, 21)
    Me.lStatus.TabIndex = 229
    Me.lStatus.Text = "Selecionados 0 concursos representando 0%."
    Me.lStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'TempoStatus
    '
    '
    'bAtivar
    '
    Me.bAtivar.BackColor = System.Drawing.SystemColors.Control
    Me.bAtivar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.bAtivar.Location = New System.Drawing.Point(400, 400)
    Me.bAtivar.Name = "bAtivar"
    Me.bAtivar.Size = New System.Drawing.Size(88, 64)
    Me.bAtivar.TabIndex = 230
    Me.bAtivar.Text = "Voltar ao original"
    Me.bAtivar.UseVisualStyleBackColor = true
    '
    'bAtivarSomente
    '
    Me.bAtivarSomente.BackColor = System.Drawing.SystemColors.Control
    Me.bAtivarSomente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.bAtivarSomente.Location = New System.Drawing.Point(504, 400)
    Me.bAtivarSomente.Name = "bAtivarSomente"
    Me.bAtivarSomente.Size = New System.Drawing.Size(88, 64)
    Me.bAtivarSomente.TabIndex = 231
    Me.bAtivarSomente.Text = "Ativar somente os selecionados"
    Me.bAtivarSomente.UseVisualStyleBackColor = true
    '
    'ckAcm
    '
    Me.ckAcm.AutoSize = true
    Me.ckAcm.Checked = true
    Me.ckAcm.CheckState = System.Windows.Forms.CheckState.Indeterminate
    Me.ckAcm.Location = New System.Drawing.Point(160, 419)
    Me.ckAcm.Name = "ckAcm"
    Me.ckAcm.Size = New System.Drawing.Size(15, 14)
    Me.ckAcm.TabIndex = 232
    Me.ckAcm.ThreeState = true
    Me.ckAcm.UseVisualStyleBackColor = true
    '
    'Label3
    '
    Me.Label3.AutoSize = true
    Me.Label3.Location = New System.Drawing.Point(152, 400)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(32, 13)
    Me.Label3.TabIndex = 233
    Me.Label3.Text = "Acm"
    '
    'Label4
    '
    Me.Label4.AutoSize = true
    Me.Label4.Location = New System.Drawing.Point(200, 400)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(127, 13)
    Me.Label4.TabIndex = 234
    Me.Label4.Text = "Por final do concurso"
    '
    'dFinal
    '
    Me.dFinal.Location = New System.Drawing.Point(200, 416)
    Me.dFinal.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
    Me.dFinal.Name = "dFinal"
    Me.dFinal.Size = New System.Drawing.Size(128, 21)
    Me.dFinal.TabIndex = 235
    Me.dFinal.Value = New Decimal(New Integer() {1, 0, 0, 0})
    '
    'bSelecionar2
    '
    Me.bSelecionar2.BackColor = System.Drawing.SystemColors.Control
    Me.bSelecionar2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.bSelecionar2.Location = New System.Drawing.Point(200, 440)
    Me.bSelecionar2.Name = "bSelecionar2"
    Me.bSelecionar2.Size = New System.Drawing.Size(128, 24)
    Me.bSelecionar2.TabIndex = 236
    Me.bSelecionar2.Text = "Selecionar"
    Me.bSelecionar2.UseVisualStyleBackColor = true
    '
    'bImprimir
    '
    Me.bImprimir.BackColor = System.Drawing.SystemColors.Control
    Me.bImprimir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.bImprimir.Image = My.Resources.Resources.printer6
    Me.bImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.bImprimir.Location = New System.Drawing.Point(504, 4)
    Me.bImprimir.Name = "bImprimir"
    Me.bImprimir.Size = New System.Drawing.Size(93, 24)
    Me.bImprimir.TabIndex = 237
    Me.bImprimir.Text = "Imprimir"
    Me.bImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.bImprimir.UseVisualStyleBackColor = true
    '
    'fm1_simular
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(7!, 13!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(603, 501)
    Me.Controls.Add(Me.bSelecionar2)
    Me.Controls.Add(Me.dFinal)
    Me.Controls.Add(Me.Label4)
    Me.Controls.Add(Me.Label3)
    Me.Controls.Add(Me.ckAcm)
    Me.Controls.Add(Me.bAtivarSomente)
    Me.Controls.Add(Me.bAtivar)
    Me.Controls.Add(Me.lStatus)
    Me.Controls.Add(Me.bSelecionar)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.dUltimo)
    Me.Controls.Add(Me.dPrimeiro)
    Me.Controls.Add(Me.Panel1)
    Me.Controls.Add(Me.Lista)
    Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.MaximizeBox = false
    Me.Name = "fm1_simular"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "%titulo%"
    Me.Panel1.ResumeLayout(false)
    Me.Panel1.PerformLayout
    CType(Me.dPrimeiro,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.dUltimo,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.dFinal,System.ComponentModel.ISupportInitialize).EndInit
    Me.ResumeLayout(false)
    Me.PerformLayout

End Sub
    Friend WithEvents lTitulo As System.Windows.Forms.Label
    Friend WithEvents Lista As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents dPrimeiro As System.Windows.Forms.NumericUpDown
    Friend WithEvents dUltimo As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents bSelecionar As System.Windows.Forms.Button
    Friend WithEvents lStatus As System.Windows.Forms.Label
    Friend WithEvents TempoStatus As System.Windows.Forms.Timer
    Friend WithEvents bAtivar As System.Windows.Forms.Button
    Friend WithEvents bAtivarSomente As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ckAcm As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnAjuda As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dFinal As System.Windows.Forms.NumericUpDown
    Friend WithEvents bSelecionar2 As System.Windows.Forms.Button
    Friend WithEvents bImprimir As System.Windows.Forms.Button
End Class
