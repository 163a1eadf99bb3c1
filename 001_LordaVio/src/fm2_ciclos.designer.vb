<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm2_ciclos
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
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
		Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
		Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
		Me.bAtualizar = New System.Windows.Forms.Button()
		Me.lTitulo = New System.Windows.Forms.Label()
		Me.ListaA = New System.Windows.Forms.ListView()
		Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.Panel1 = New System.Windows.Forms.Panel()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.lUCiclo = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.lPrimeiro = New System.Windows.Forms.Label()
		Me.lUltimo = New System.Windows.Forms.Label()
		Me.lMedia = New System.Windows.Forms.Label()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.Panel3 = New System.Windows.Forms.Panel()
		Me.ListaPNF = New System.Windows.Forms.ListView()
		Me.Grafico = New System.Windows.Forms.DataVisualization.Charting.Chart()
		Me.Panel2 = New System.Windows.Forms.Panel()
		Me.btnAjuda = New System.Windows.Forms.Button()
		Me.Panel1.SuspendLayout()
		Me.Panel3.SuspendLayout()
		CType(Me.Grafico, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Panel2.SuspendLayout()
		Me.SuspendLayout()
		'
		'bAtualizar
		'
		Me.bAtualizar.BackColor = System.Drawing.SystemColors.Control
		Me.bAtualizar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.bAtualizar.Location = New System.Drawing.Point(784, 8)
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
		Me.lTitulo.Size = New System.Drawing.Size(137, 17)
		Me.lTitulo.TabIndex = 101
		Me.lTitulo.Text = "Ciclos completos"
		'
		'ListaA
		'
		Me.ListaA.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader3, Me.ColumnHeader2, Me.ColumnHeader4})
		Me.ListaA.FullRowSelect = True
		Me.ListaA.GridLines = True
		Me.ListaA.HideSelection = False
		Me.ListaA.Location = New System.Drawing.Point(8, 72)
		Me.ListaA.Name = "ListaA"
		Me.ListaA.Size = New System.Drawing.Size(264, 280)
		Me.ListaA.TabIndex = 115
		Me.ListaA.UseCompatibleStateImageBehavior = False
		Me.ListaA.View = System.Windows.Forms.View.Details
		'
		'ColumnHeader1
		'
		Me.ColumnHeader1.Text = "#"
		'
		'ColumnHeader3
		'
		Me.ColumnHeader3.Text = "Qtd."
		'
		'ColumnHeader2
		'
		Me.ColumnHeader2.Text = "Primeiro"
		'
		'ColumnHeader4
		'
		Me.ColumnHeader4.Text = "Último"
		'
		'Panel1
		'
		Me.Panel1.BackColor = System.Drawing.Color.Brown
		Me.Panel1.Controls.Add(Me.btnAjuda)
		Me.Panel1.Controls.Add(Me.bAtualizar)
		Me.Panel1.Controls.Add(Me.lTitulo)
		Me.Panel1.Location = New System.Drawing.Point(0, 0)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(1032, 32)
		Me.Panel1.TabIndex = 232
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.Location = New System.Drawing.Point(8, 48)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(117, 13)
		Me.Label1.TabIndex = 233
		Me.Label1.Text = "Ciclos anteriores"
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.Location = New System.Drawing.Point(288, 48)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(75, 13)
		Me.Label2.TabIndex = 234
		Me.Label2.Text = "Ciclo atual"
		'
		'lUCiclo
		'
		Me.lUCiclo.AutoSize = True
		Me.lUCiclo.Location = New System.Drawing.Point(368, 48)
		Me.lUCiclo.Name = "lUCiclo"
		Me.lUCiclo.Size = New System.Drawing.Size(24, 13)
		Me.lUCiclo.TabIndex = 235
		Me.lUCiclo.Text = "(0)"
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.Location = New System.Drawing.Point(288, 72)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(55, 13)
		Me.Label4.TabIndex = 236
		Me.Label4.Text = "Primeiro"
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.Location = New System.Drawing.Point(416, 72)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(103, 13)
		Me.Label5.TabIndex = 237
		Me.Label5.Text = "Último (previsto)"
		'
		'lPrimeiro
		'
		Me.lPrimeiro.AutoSize = True
		Me.lPrimeiro.Location = New System.Drawing.Point(288, 88)
		Me.lPrimeiro.Name = "lPrimeiro"
		Me.lPrimeiro.Size = New System.Drawing.Size(24, 13)
		Me.lPrimeiro.TabIndex = 239
		Me.lPrimeiro.Text = "(0)"
		'
		'lUltimo
		'
		Me.lUltimo.AutoSize = True
		Me.lUltimo.Location = New System.Drawing.Point(416, 88)
		Me.lUltimo.Name = "lUltimo"
		Me.lUltimo.Size = New System.Drawing.Size(24, 13)
		Me.lUltimo.TabIndex = 240
		Me.lUltimo.Text = "(0)"
		'
		'lMedia
		'
		Me.lMedia.AutoSize = True
		Me.lMedia.Location = New System.Drawing.Point(360, 88)
		Me.lMedia.Name = "lMedia"
		Me.lMedia.Size = New System.Drawing.Size(24, 13)
		Me.lMedia.TabIndex = 242
		Me.lMedia.Text = "(0)"
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.Location = New System.Drawing.Point(360, 72)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(40, 13)
		Me.Label7.TabIndex = 241
		Me.Label7.Text = "Média"
		'
		'Panel3
		'
		Me.Panel3.BackColor = System.Drawing.Color.White
		Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel3.Controls.Add(Me.ListaPNF)
		Me.Panel3.Location = New System.Drawing.Point(288, 112)
		Me.Panel3.Name = "Panel3"
		Me.Panel3.Size = New System.Drawing.Size(224, 240)
		Me.Panel3.TabIndex = 243
		'
		'ListaPNF
		'
		Me.ListaPNF.Alignment = System.Windows.Forms.ListViewAlignment.SnapToGrid
		Me.ListaPNF.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.ListaPNF.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ListaPNF.Location = New System.Drawing.Point(0, 0)
		Me.ListaPNF.Name = "ListaPNF"
		Me.ListaPNF.ShowGroups = False
		Me.ListaPNF.Size = New System.Drawing.Size(224, 240)
		Me.ListaPNF.TabIndex = 1
		Me.ListaPNF.TileSize = New System.Drawing.Size(22, 20)
		Me.ListaPNF.UseCompatibleStateImageBehavior = False
		Me.ListaPNF.View = System.Windows.Forms.View.Tile
		'
		'Grafico
		'
		ChartArea1.AxisX.Title = "Qtd./Ciclo"
		ChartArea1.AxisY.Title = "Total"
		ChartArea1.InnerPlotPosition.Auto = False
		ChartArea1.InnerPlotPosition.Height = 78.3924!
		ChartArea1.InnerPlotPosition.Width = 83.3345!
		ChartArea1.InnerPlotPosition.X = 14.43147!
		ChartArea1.InnerPlotPosition.Y = 3.80139!
		ChartArea1.Name = "ChartArea1"
		ChartArea1.Position.Auto = False
		ChartArea1.Position.Height = 82.86441!
		ChartArea1.Position.Width = 94.0!
		ChartArea1.Position.X = 3.0!
		ChartArea1.Position.Y = 3.0!
		Me.Grafico.ChartAreas.Add(ChartArea1)
		Legend1.Alignment = System.Drawing.StringAlignment.Center
		Legend1.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
		Legend1.Name = "Legend1"
		Legend1.Position.Auto = False
		Legend1.Position.Height = 8.135593!
		Legend1.Position.Width = 22.50639!
		Legend1.Position.X = 38.7468!
		Legend1.Position.Y = 88.86441!
		Me.Grafico.Legends.Add(Legend1)
		Me.Grafico.Location = New System.Drawing.Point(8, 8)
		Me.Grafico.Name = "Grafico"
		Series1.ChartArea = "ChartArea1"
		Series1.Legend = "Legend1"
		Series1.Name = "Series1"
		Me.Grafico.Series.Add(Series1)
		Me.Grafico.Size = New System.Drawing.Size(392, 296)
		Me.Grafico.TabIndex = 225
		Me.Grafico.Text = "Chart1"
		'
		'Panel2
		'
		Me.Panel2.BackColor = System.Drawing.Color.White
		Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel2.Controls.Add(Me.Grafico)
		Me.Panel2.Location = New System.Drawing.Point(528, 40)
		Me.Panel2.Name = "Panel2"
		Me.Panel2.Size = New System.Drawing.Size(416, 312)
		Me.Panel2.TabIndex = 244
		'
		'btnAjuda
		'
		Me.btnAjuda.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnAjuda.ForeColor = System.Drawing.Color.MediumBlue
		Me.btnAjuda.Location = New System.Drawing.Point(896, 4)
		Me.btnAjuda.Name = "btnAjuda"
		Me.btnAjuda.Size = New System.Drawing.Size(44, 24)
		Me.btnAjuda.TabIndex = 110
		Me.btnAjuda.Text = "Ajuda"
		Me.btnAjuda.UseVisualStyleBackColor = True
		'
		'fm2_ciclos
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(951, 362)
		Me.Controls.Add(Me.Panel3)
		Me.Controls.Add(Me.lMedia)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.lUltimo)
		Me.Controls.Add(Me.lPrimeiro)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.lUCiclo)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Panel1)
		Me.Controls.Add(Me.ListaA)
		Me.Controls.Add(Me.Panel2)
		Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.MaximizeBox = False
		Me.Name = "fm2_ciclos"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "%titulo%"
		Me.Panel1.ResumeLayout(False)
		Me.Panel1.PerformLayout()
		Me.Panel3.ResumeLayout(False)
		CType(Me.Grafico, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Panel2.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
    Friend WithEvents bAtualizar As System.Windows.Forms.Button
    Friend WithEvents lTitulo As System.Windows.Forms.Label
    Friend WithEvents ListaA As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lUCiclo As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lPrimeiro As System.Windows.Forms.Label
    Friend WithEvents lUltimo As System.Windows.Forms.Label
    Friend WithEvents lMedia As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ListaPNF As System.Windows.Forms.ListView
    Private WithEvents Grafico As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnAjuda As System.Windows.Forms.Button
End Class
