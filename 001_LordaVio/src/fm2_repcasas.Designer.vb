<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm2_repcasas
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
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lTitulo = New System.Windows.Forms.Label()
        Me.bPesquisar = New System.Windows.Forms.Button()
        Me.Lista = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dConsiderar = New System.Windows.Forms.NumericUpDown()
        Me.ckCores = New System.Windows.Forms.CheckBox()
        Me.bImprimir = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TipAjuda = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnAjuda = New System.Windows.Forms.Button()
        CType(Me.dConsiderar, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.lTitulo.Size = New System.Drawing.Size(155, 17)
        Me.lTitulo.TabIndex = 101
        Me.lTitulo.Text = "Repetição de casas"
        '
        'bPesquisar
        '
        Me.bPesquisar.BackColor = System.Drawing.SystemColors.Control
        Me.bPesquisar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bPesquisar.Location = New System.Drawing.Point(304, 46)
        Me.bPesquisar.Name = "bPesquisar"
        Me.bPesquisar.Size = New System.Drawing.Size(80, 21)
        Me.bPesquisar.TabIndex = 111
        Me.bPesquisar.Text = "Pesquisar"
        Me.bPesquisar.UseVisualStyleBackColor = True
        '
        'Lista
        '
        Me.Lista.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader3})
        Me.Lista.FullRowSelect = True
        Me.Lista.GridLines = True
        Me.Lista.HideSelection = False
        Me.Lista.Location = New System.Drawing.Point(8, 78)
        Me.Lista.Name = "Lista"
        Me.Lista.Size = New System.Drawing.Size(896, 328)
        Me.Lista.TabIndex = 112
        Me.Lista.UseCompatibleStateImageBehavior = False
        Me.Lista.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Conc."
        Me.ColumnHeader1.Width = 50
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Rep."
        Me.ColumnHeader3.Width = 50
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 16)
        Me.Label3.TabIndex = 114
        Me.Label3.Text = "Considerar concursos anteriores: "
        '
        'dConsiderar
        '
        Me.dConsiderar.Location = New System.Drawing.Point(216, 46)
        Me.dConsiderar.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.dConsiderar.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dConsiderar.Name = "dConsiderar"
        Me.dConsiderar.Size = New System.Drawing.Size(80, 21)
        Me.dConsiderar.TabIndex = 115
        Me.dConsiderar.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ckCores
        '
        Me.ckCores.AutoSize = True
        Me.ckCores.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ckCores.Location = New System.Drawing.Point(712, 48)
        Me.ckCores.Name = "ckCores"
        Me.ckCores.Size = New System.Drawing.Size(191, 17)
        Me.ckCores.TabIndex = 117
        Me.ckCores.Text = "Não utilizar sistema de cores"
        Me.ckCores.UseVisualStyleBackColor = True
        '
        'bImprimir
        '
        Me.bImprimir.BackColor = System.Drawing.SystemColors.Control
        Me.bImprimir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bImprimir.Image = Global.LordaVio.My.Resources.Resources.printer6
        Me.bImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bImprimir.Location = New System.Drawing.Point(808, 4)
        Me.bImprimir.Name = "bImprimir"
        Me.bImprimir.Size = New System.Drawing.Size(93, 24)
        Me.bImprimir.TabIndex = 224
        Me.bImprimir.Text = "Imprimir"
        Me.bImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bImprimir.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Brown
        Me.Panel1.Controls.Add(Me.btnAjuda)
        Me.Panel1.Controls.Add(Me.bImprimir)
        Me.Panel1.Controls.Add(Me.lTitulo)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(920, 32)
        Me.Panel1.TabIndex = 230
        '
        'TipAjuda
        '
        Me.TipAjuda.IsBalloon = True
        '
        'btnAjuda
        '
        Me.btnAjuda.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAjuda.ForeColor = System.Drawing.Color.MediumBlue
        Me.btnAjuda.Location = New System.Drawing.Point(760, 4)
        Me.btnAjuda.Name = "btnAjuda"
        Me.btnAjuda.Size = New System.Drawing.Size(44, 24)
        Me.btnAjuda.TabIndex = 242
        Me.btnAjuda.Text = "Ajuda"
        Me.btnAjuda.UseVisualStyleBackColor = True
        '
        'fm2_repcasas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(912, 416)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ckCores)
        Me.Controls.Add(Me.dConsiderar)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Lista)
        Me.Controls.Add(Me.bPesquisar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "fm2_repcasas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        CType(Me.dConsiderar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lTitulo As System.Windows.Forms.Label
    Friend WithEvents bPesquisar As System.Windows.Forms.Button
    Friend WithEvents Lista As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dConsiderar As System.Windows.Forms.NumericUpDown
    Friend WithEvents ckCores As System.Windows.Forms.CheckBox
    Friend WithEvents bImprimir As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TipAjuda As System.Windows.Forms.ToolTip
    Friend WithEvents btnAjuda As System.Windows.Forms.Button
End Class
