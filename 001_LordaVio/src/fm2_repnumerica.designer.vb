<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>  _
Partial Class fm2_repnumerica
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>  _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>  _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.lTitulo = New System.Windows.Forms.Label()
        Me.bPesquisar = New System.Windows.Forms.Button()
        Me.Lista = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dConsiderar = New System.Windows.Forms.NumericUpDown()
        Me.ckAgrupar = New System.Windows.Forms.CheckBox()
        Me.bImprimir = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.bTrocar = New System.Windows.Forms.Button()
        Me.TipAjuda = New System.Windows.Forms.ToolTip(Me.components)
        Me.Lista2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Grafico = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.btnAjuda = New System.Windows.Forms.Button()
        CType(Me.dConsiderar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.Grafico, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.bPesquisar.Location = New System.Drawing.Point(592, 46)
        Me.bPesquisar.Name = "bPesquisar"
        Me.bPesquisar.Size = New System.Drawing.Size(80, 21)
        Me.bPesquisar.TabIndex = 111
        Me.bPesquisar.Text = "Pesquisar"
        Me.bPesquisar.UseVisualStyleBackColor = True
        '
        'Lista
        '
        Me.Lista.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.Lista.FullRowSelect = True
        Me.Lista.GridLines = True
        Me.Lista.HideSelection = False
        Me.Lista.Location = New System.Drawing.Point(8, 80)
        Me.Lista.Name = "Lista"
        Me.Lista.Size = New System.Drawing.Size(504, 312)
        Me.Lista.TabIndex = 112
        Me.Lista.UseCompatibleStateImageBehavior = False
        Me.Lista.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Conc."
        Me.ColumnHeader1.Width = 50
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Pertence"
        Me.ColumnHeader2.Width = 70
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Intersecção"
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Números"
        Me.ColumnHeader4.Width = 280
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
        Me.dConsiderar.Location = New System.Drawing.Point(212, 46)
        Me.dConsiderar.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.dConsiderar.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dConsiderar.Name = "dConsiderar"
        Me.dConsiderar.Size = New System.Drawing.Size(80, 21)
        Me.dConsiderar.TabIndex = 115
        Me.dConsiderar.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ckAgrupar
        '
        Me.ckAgrupar.AutoSize = True
        Me.ckAgrupar.Location = New System.Drawing.Point(312, 48)
        Me.ckAgrupar.Name = "ckAgrupar"
        Me.ckAgrupar.Size = New System.Drawing.Size(224, 17)
        Me.ckAgrupar.TabIndex = 126
        Me.ckAgrupar.Text = "Agrupar números que reaparecem"
        Me.ckAgrupar.UseVisualStyleBackColor = True
        '
        'bImprimir
        '
        Me.bImprimir.BackColor = System.Drawing.SystemColors.Control
        Me.bImprimir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bImprimir.Image = My.Resources.Resources.printer6
        Me.bImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bImprimir.Location = New System.Drawing.Point(852, 4)
        Me.bImprimir.Name = "bImprimir"
        Me.bImprimir.Size = New System.Drawing.Size(93, 24)
        Me.bImprimir.TabIndex = 223
        Me.bImprimir.Text = "Imprimir"
        Me.bImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bImprimir.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Brown
        Me.Panel1.Controls.Add(Me.btnAjuda)
        Me.Panel1.Controls.Add(Me.bTrocar)
        Me.Panel1.Controls.Add(Me.bImprimir)
        Me.Panel1.Controls.Add(Me.lTitulo)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(968, 32)
        Me.Panel1.TabIndex = 231
        '
        'bTrocar
        '
        Me.bTrocar.BackColor = System.Drawing.SystemColors.Control
        Me.bTrocar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bTrocar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bTrocar.Location = New System.Drawing.Point(778, 4)
        Me.bTrocar.Name = "bTrocar"
        Me.bTrocar.Size = New System.Drawing.Size(69, 24)
        Me.bTrocar.TabIndex = 235
        Me.bTrocar.Text = "Trocar"
        Me.bTrocar.UseVisualStyleBackColor = True
        '
        'TipAjuda
        '
        Me.TipAjuda.IsBalloon = True
        '
        'Lista2
        '
        Me.Lista2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6})
        Me.Lista2.FullRowSelect = True
        Me.Lista2.GridLines = True
        Me.Lista2.HideSelection = False
        Me.Lista2.Location = New System.Drawing.Point(520, 80)
        Me.Lista2.Name = "Lista2"
        Me.Lista2.Size = New System.Drawing.Size(152, 312)
        Me.Lista2.TabIndex = 232
        Me.Lista2.UseCompatibleStateImageBehavior = False
        Me.Lista2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Inter-Pert."
        Me.ColumnHeader5.Width = 90
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Total"
        Me.ColumnHeader6.Width = 40
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Grafico)
        Me.Panel2.Location = New System.Drawing.Point(680, 48)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(264, 344)
        Me.Panel2.TabIndex = 234
        '
        'Grafico
        '
        ChartArea1.Name = "ChartArea1"
        Me.Grafico.ChartAreas.Add(ChartArea1)
        Legend1.Alignment = System.Drawing.StringAlignment.Center
        Legend1.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend1.Name = "Legend1"
        Me.Grafico.Legends.Add(Legend1)
        Me.Grafico.Location = New System.Drawing.Point(8, 8)
        Me.Grafico.Name = "Grafico"
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.Grafico.Series.Add(Series1)
        Me.Grafico.Size = New System.Drawing.Size(248, 328)
        Me.Grafico.TabIndex = 225
        Me.Grafico.Text = "Chart1"
        '
        'btnAjuda
        '
        Me.btnAjuda.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAjuda.ForeColor = System.Drawing.Color.MediumBlue
        Me.btnAjuda.Location = New System.Drawing.Point(728, 4)
        Me.btnAjuda.Name = "btnAjuda"
        Me.btnAjuda.Size = New System.Drawing.Size(44, 24)
        Me.btnAjuda.TabIndex = 243
        Me.btnAjuda.Text = "Ajuda"
        Me.btnAjuda.UseVisualStyleBackColor = True
        '
        'fm2_repnumerica
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(954, 403)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Lista2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ckAgrupar)
        Me.Controls.Add(Me.dConsiderar)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Lista)
        Me.Controls.Add(Me.bPesquisar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "fm2_repnumerica"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        CType(Me.dConsiderar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.Grafico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lTitulo As Label
    Friend WithEvents bPesquisar As Button
    Friend WithEvents Lista As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents Label3 As Label
    Friend WithEvents dConsiderar As NumericUpDown
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents ckAgrupar As CheckBox
    Friend WithEvents bImprimir As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents TipAjuda As ToolTip
    Friend WithEvents Lista2 As ListView
    Friend WithEvents ColumnHeader5 As ColumnHeader
    Friend WithEvents ColumnHeader6 As ColumnHeader
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Grafico As DataVisualization.Charting.Chart
    Friend WithEvents bTrocar As Button
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents btnAjuda As Button
End Class
