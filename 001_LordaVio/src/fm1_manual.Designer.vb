<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm1_manual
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
        Me.bAdicionar = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lLoteria = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dData = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dConcurso = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.bAdd = New System.Windows.Forms.Button()
        Me.dRes = New System.Windows.Forms.TextBox()
        Me.dNumero = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.bRdd = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        CType(Me.dNumero, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'bAdicionar
        '
        Me.bAdicionar.BackColor = System.Drawing.SystemColors.Control
        Me.bAdicionar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bAdicionar.Location = New System.Drawing.Point(264, 152)
        Me.bAdicionar.Name = "bAdicionar"
        Me.bAdicionar.Size = New System.Drawing.Size(136, 21)
        Me.bAdicionar.TabIndex = 110
        Me.bAdicionar.Text = "Adicionar concurso"
        Me.bAdicionar.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(215, 13)
        Me.Label2.TabIndex = 116
        Me.Label2.Text = "Lembre-se que você está na loteria:"
        '
        'lLoteria
        '
        Me.lLoteria.AutoSize = True
        Me.lLoteria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lLoteria.Location = New System.Drawing.Point(224, 40)
        Me.lLoteria.Name = "lLoteria"
        Me.lLoteria.Size = New System.Drawing.Size(74, 13)
        Me.lLoteria.TabIndex = 117
        Me.lLoteria.Text = "(LOTERIA)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(120, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 13)
        Me.Label3.TabIndex = 118
        Me.Label3.Text = "Data do concurso"
        '
        'dData
        '
        Me.dData.Location = New System.Drawing.Point(120, 40)
        Me.dData.Name = "dData"
        Me.dData.Size = New System.Drawing.Size(280, 21)
        Me.dData.TabIndex = 119
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 13)
        Me.Label4.TabIndex = 120
        Me.Label4.Text = "Concurso"
        '
        'dConcurso
        '
        Me.dConcurso.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dConcurso.Location = New System.Drawing.Point(8, 40)
        Me.dConcurso.Name = "dConcurso"
        Me.dConcurso.ReadOnly = True
        Me.dConcurso.Size = New System.Drawing.Size(100, 21)
        Me.dConcurso.TabIndex = 121
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 13)
        Me.Label5.TabIndex = 122
        Me.Label5.Text = "Número"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(120, 80)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 13)
        Me.Label6.TabIndex = 124
        Me.Label6.Text = "Números"
        '
        'bAdd
        '
        Me.bAdd.Location = New System.Drawing.Point(8, 120)
        Me.bAdd.Name = "bAdd"
        Me.bAdd.Size = New System.Drawing.Size(24, 21)
        Me.bAdd.TabIndex = 125
        Me.bAdd.Text = "A"
        Me.bAdd.UseVisualStyleBackColor = True
        '
        'dRes
        '
        Me.dRes.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dRes.Location = New System.Drawing.Point(120, 96)
        Me.dRes.Multiline = True
        Me.dRes.Name = "dRes"
        Me.dRes.ReadOnly = True
        Me.dRes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dRes.Size = New System.Drawing.Size(280, 45)
        Me.dRes.TabIndex = 126
        '
        'dNumero
        '
        Me.dNumero.Location = New System.Drawing.Point(8, 96)
        Me.dNumero.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dNumero.Name = "dNumero"
        Me.dNumero.Size = New System.Drawing.Size(104, 21)
        Me.dNumero.TabIndex = 127
        Me.dNumero.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.bRdd)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.dNumero)
        Me.GroupBox1.Controls.Add(Me.bAdicionar)
        Me.GroupBox1.Controls.Add(Me.dRes)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.bAdd)
        Me.GroupBox1.Controls.Add(Me.dData)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.dConcurso)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 64)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(408, 184)
        Me.GroupBox1.TabIndex = 128
        Me.GroupBox1.TabStop = False
        '
        'bRdd
        '
        Me.bRdd.Location = New System.Drawing.Point(88, 120)
        Me.bRdd.Name = "bRdd"
        Me.bRdd.Size = New System.Drawing.Size(24, 21)
        Me.bRdd.TabIndex = 128
        Me.bRdd.Text = "R"
        Me.bRdd.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DimGray
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(680, 32)
        Me.Panel1.TabIndex = 130
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(8, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(266, 17)
        Me.Label9.TabIndex = 101
        Me.Label9.Text = "Adicionar concurso manualmente"
        '
        'fm1_manual
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(427, 258)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lLoteria)
        Me.Controls.Add(Me.Label2)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "fm1_manual"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        CType(Me.dNumero, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bAdicionar As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents lLoteria As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents dData As DateTimePicker
    Friend WithEvents Label4 As Label
    Friend WithEvents dConcurso As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents bAdd As Button
    Friend WithEvents dRes As TextBox
    Friend WithEvents dNumero As NumericUpDown
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents bRdd As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label9 As Label
End Class
