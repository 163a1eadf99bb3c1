<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fm2_numcasa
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
      Me.dCC = New System.Windows.Forms.NumericUpDown()
      Me.Label2 = New System.Windows.Forms.Label()
      Me.bImprimir = New System.Windows.Forms.Button()
      Me.Panel1 = New System.Windows.Forms.Panel()
      Me.bTrocar = New System.Windows.Forms.Button()
      Me.btnAjuda = New System.Windows.Forms.Button()
      CType(Me.dCC, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.Panel1.SuspendLayout()
      Me.SuspendLayout()
      '
      'bAtualizar
      '
      Me.bAtualizar.BackColor = System.Drawing.SystemColors.Control
      Me.bAtualizar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.bAtualizar.Location = New System.Drawing.Point(432, 48)
      Me.bAtualizar.Name = "bAtualizar"
      Me.bAtualizar.Size = New System.Drawing.Size(80, 21)
      Me.bAtualizar.TabIndex = 109
      Me.bAtualizar.Text = "Pesquisar"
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
      Me.Lista.FullRowSelect = True
      Me.Lista.GridLines = True
      Me.Lista.HideSelection = False
      Me.Lista.Location = New System.Drawing.Point(8, 80)
      Me.Lista.Name = "Lista"
      Me.Lista.Size = New System.Drawing.Size(712, 416)
      Me.Lista.TabIndex = 105
      Me.Lista.UseCompatibleStateImageBehavior = False
      Me.Lista.View = System.Windows.Forms.View.Details
      '
      'dCC
      '
      Me.dCC.Location = New System.Drawing.Point(360, 48)
      Me.dCC.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
      Me.dCC.Name = "dCC"
      Me.dCC.Size = New System.Drawing.Size(64, 21)
      Me.dCC.TabIndex = 124
      Me.dCC.Value = New Decimal(New Integer() {1, 0, 0, 0})
      '
      'Label2
      '
      Me.Label2.Location = New System.Drawing.Point(8, 48)
      Me.Label2.Name = "Label2"
      Me.Label2.Size = New System.Drawing.Size(352, 19)
      Me.Label2.TabIndex = 125
      Me.Label2.Text = "Quantidade de concursos a considerar (a partir do último)"
      Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'bImprimir
      '
      Me.bImprimir.BackColor = System.Drawing.SystemColors.Control
      Me.bImprimir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.bImprimir.Image = My.Resources.Resources.printer6
      Me.bImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
      Me.bImprimir.Location = New System.Drawing.Point(632, 4)
      Me.bImprimir.Name = "bImprimir"
      Me.bImprimir.Size = New System.Drawing.Size(93, 24)
      Me.bImprimir.TabIndex = 225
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
      Me.Panel1.Size = New System.Drawing.Size(864, 32)
      Me.Panel1.TabIndex = 228
      '
      'bTrocar
      '
      Me.bTrocar.BackColor = System.Drawing.SystemColors.Control
      Me.bTrocar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.bTrocar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
      Me.bTrocar.Location = New System.Drawing.Point(560, 4)
      Me.bTrocar.Name = "bTrocar"
      Me.bTrocar.Size = New System.Drawing.Size(69, 24)
      Me.bTrocar.TabIndex = 229
      Me.bTrocar.Text = "Trocar"
      Me.bTrocar.UseVisualStyleBackColor = True
      '
      'btnAjuda
      '
      Me.btnAjuda.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.btnAjuda.ForeColor = System.Drawing.Color.MediumBlue
      Me.btnAjuda.Location = New System.Drawing.Point(512, 4)
      Me.btnAjuda.Name = "btnAjuda"
      Me.btnAjuda.Size = New System.Drawing.Size(44, 24)
      Me.btnAjuda.TabIndex = 229
      Me.btnAjuda.Text = "Ajuda"
      Me.btnAjuda.UseVisualStyleBackColor = True
      '
      'fm2_numcasa
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.ClientSize = New System.Drawing.Size(731, 505)
      Me.Controls.Add(Me.Panel1)
      Me.Controls.Add(Me.dCC)
      Me.Controls.Add(Me.Label2)
      Me.Controls.Add(Me.bAtualizar)
      Me.Controls.Add(Me.Lista)
      Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
      Me.MaximizeBox = False
      Me.Name = "fm2_numcasa"
      Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
      Me.Text = "%titulo%"
      CType(Me.dCC, System.ComponentModel.ISupportInitialize).EndInit()
      Me.Panel1.ResumeLayout(False)
      Me.Panel1.PerformLayout()
      Me.ResumeLayout(False)

   End Sub
   Friend WithEvents bAtualizar As System.Windows.Forms.Button
   Friend WithEvents lTitulo As System.Windows.Forms.Label
   Friend WithEvents Lista As System.Windows.Forms.ListView
   Friend WithEvents dCC As System.Windows.Forms.NumericUpDown
   Friend WithEvents Label2 As System.Windows.Forms.Label
   Friend WithEvents bImprimir As System.Windows.Forms.Button
   Friend WithEvents Panel1 As System.Windows.Forms.Panel
   Friend WithEvents bTrocar As System.Windows.Forms.Button
   Friend WithEvents btnAjuda As System.Windows.Forms.Button
End Class
