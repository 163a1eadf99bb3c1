<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmAbertura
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FmAbertura))
        Me.TempoInicio = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lStatus = New System.Windows.Forms.Label()
        Me.lVersao = New System.Windows.Forms.Label()
        Me.pbIcone = New System.Windows.Forms.PictureBox()
        Me.lTitulo = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIcone, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TempoInicio
        '
        Me.TempoInicio.Interval = 2500
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.lStatus)
        Me.Panel2.Controls.Add(Me.lVersao)
        Me.Panel2.Controls.Add(Me.pbIcone)
        Me.Panel2.Controls.Add(Me.lTitulo)
        Me.Panel2.Location = New System.Drawing.Point(3, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(320, 192)
        Me.Panel2.TabIndex = 28
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(7, 7)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(300, 103)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 28
        Me.PictureBox1.TabStop = False
        '
        'lStatus
        '
        Me.lStatus.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lStatus.ForeColor = System.Drawing.Color.DimGray
        Me.lStatus.Location = New System.Drawing.Point(80, 168)
        Me.lStatus.Name = "lStatus"
        Me.lStatus.Size = New System.Drawing.Size(232, 16)
        Me.lStatus.TabIndex = 18
        Me.lStatus.Text = "Iniciando programa..."
        '
        'lVersao
        '
        Me.lVersao.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lVersao.ForeColor = System.Drawing.Color.Black
        Me.lVersao.Location = New System.Drawing.Point(80, 144)
        Me.lVersao.Name = "lVersao"
        Me.lVersao.Size = New System.Drawing.Size(88, 17)
        Me.lVersao.TabIndex = 27
        Me.lVersao.Text = "Versão"
        Me.lVersao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbIcone
        '
        Me.pbIcone.BackColor = System.Drawing.Color.White
        Me.pbIcone.Image = CType(resources.GetObject("pbIcone.Image"), System.Drawing.Image)
        Me.pbIcone.Location = New System.Drawing.Point(8, 120)
        Me.pbIcone.Name = "pbIcone"
        Me.pbIcone.Size = New System.Drawing.Size(64, 64)
        Me.pbIcone.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbIcone.TabIndex = 23
        Me.pbIcone.TabStop = False
        '
        'lTitulo
        '
        Me.lTitulo.AutoSize = True
        Me.lTitulo.Font = New System.Drawing.Font("Verdana", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTitulo.ForeColor = System.Drawing.Color.Black
        Me.lTitulo.Location = New System.Drawing.Point(80, 120)
        Me.lTitulo.Name = "lTitulo"
        Me.lTitulo.Size = New System.Drawing.Size(172, 23)
        Me.lTitulo.TabIndex = 21
        Me.lTitulo.Text = "ARFpg Loterias"
        Me.lTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FmAbertura
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(326, 197)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FmAbertura"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIcone, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TempoInicio As System.Windows.Forms.Timer
    Friend WithEvents Panel2 As Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents lStatus As Label
    Friend WithEvents lVersao As Label
    Friend WithEvents pbIcone As PictureBox
    Friend WithEvents lTitulo As Label
End Class
