<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class fm1_loterias_a
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.bAlterar = New System.Windows.Forms.Button()
        Me.bAtualizar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.bCadastrar = New System.Windows.Forms.Button()
        Me.bConsultar = New System.Windows.Forms.Button()
        Me.Lista = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.bAtivar = New System.Windows.Forms.Button()
        Me.bAlterarCompleto = New System.Windows.Forms.Button()
        Me.bVolantes = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'bAlterar
        '
        Me.bAlterar.BackColor = System.Drawing.SystemColors.Control
        Me.bAlterar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bAlterar.Location = New System.Drawing.Point(88, 40)
        Me.bAlterar.Name = "bAlterar"
        Me.bAlterar.Size = New System.Drawing.Size(72, 21)
        Me.bAlterar.TabIndex = 103
        Me.bAlterar.Text = "Alterar"
        Me.bAlterar.UseVisualStyleBackColor = True
        '
        'bAtualizar
        '
        Me.bAtualizar.BackColor = System.Drawing.SystemColors.Control
        Me.bAtualizar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bAtualizar.Location = New System.Drawing.Point(168, 40)
        Me.bAtualizar.Name = "bAtualizar"
        Me.bAtualizar.Size = New System.Drawing.Size(72, 21)
        Me.bAtualizar.TabIndex = 109
        Me.bAtualizar.Text = "Atualizar"
        Me.bAtualizar.UseVisualStyleBackColor = True
        Me.bAtualizar.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 17)
        Me.Label1.TabIndex = 101
        Me.Label1.Text = "Quadro de loterias"
        '
        'bCadastrar
        '
        Me.bCadastrar.BackColor = System.Drawing.SystemColors.Control
        Me.bCadastrar.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bCadastrar.Location = New System.Drawing.Point(352, 208)
        Me.bCadastrar.Name = "bCadastrar"
        Me.bCadastrar.Size = New System.Drawing.Size(120, 21)
        Me.bCadastrar.TabIndex = 104
        Me.bCadastrar.Text = "* CADASTRAR *"
        Me.bCadastrar.UseVisualStyleBackColor = False
        Me.bCadastrar.Visible = False
        '
        'bConsultar
        '
        Me.bConsultar.BackColor = System.Drawing.SystemColors.Control
        Me.bConsultar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bConsultar.Location = New System.Drawing.Point(8, 40)
        Me.bConsultar.Name = "bConsultar"
        Me.bConsultar.Size = New System.Drawing.Size(72, 21)
        Me.bConsultar.TabIndex = 102
        Me.bConsultar.Text = "Consultar"
        Me.bConsultar.UseVisualStyleBackColor = True
        '
        'Lista
        '
        Me.Lista.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader6, Me.ColumnHeader1})
        Me.Lista.FullRowSelect = True
        Me.Lista.GridLines = True
        Me.Lista.HideSelection = False
        Me.Lista.Location = New System.Drawing.Point(8, 72)
        Me.Lista.Name = "Lista"
        Me.Lista.Size = New System.Drawing.Size(472, 184)
        Me.Lista.TabIndex = 105
        Me.Lista.UseCompatibleStateImageBehavior = False
        Me.Lista.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "[ID]"
        Me.ColumnHeader2.Width = 0
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "S."
        Me.ColumnHeader6.Width = 30
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Loteria"
        Me.ColumnHeader1.Width = 415
        '
        'bAtivar
        '
        Me.bAtivar.BackColor = System.Drawing.SystemColors.Control
        Me.bAtivar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bAtivar.Location = New System.Drawing.Point(368, 40)
        Me.bAtivar.Name = "bAtivar"
        Me.bAtivar.Size = New System.Drawing.Size(112, 21)
        Me.bAtivar.TabIndex = 110
        Me.bAtivar.Text = "Ativar loteria"
        Me.bAtivar.UseVisualStyleBackColor = True
        '
        'bAlterarCompleto
        '
        Me.bAlterarCompleto.BackColor = System.Drawing.SystemColors.Control
        Me.bAlterarCompleto.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bAlterarCompleto.Location = New System.Drawing.Point(240, 232)
        Me.bAlterarCompleto.Name = "bAlterarCompleto"
        Me.bAlterarCompleto.Size = New System.Drawing.Size(232, 21)
        Me.bAlterarCompleto.TabIndex = 111
        Me.bAlterarCompleto.Text = "* ALTERAR COMPLETO *"
        Me.bAlterarCompleto.UseVisualStyleBackColor = False
        Me.bAlterarCompleto.Visible = False
        '
        'bVolantes
        '
        Me.bVolantes.BackColor = System.Drawing.SystemColors.Control
        Me.bVolantes.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bVolantes.Location = New System.Drawing.Point(240, 208)
        Me.bVolantes.Name = "bVolantes"
        Me.bVolantes.Size = New System.Drawing.Size(104, 21)
        Me.bVolantes.TabIndex = 112
        Me.bVolantes.Text = "* VOLANTES *"
        Me.bVolantes.UseVisualStyleBackColor = False
        Me.bVolantes.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DimGray
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(680, 32)
        Me.Panel1.TabIndex = 113
        '
        'fm1_loterias_a
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(489, 265)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.bVolantes)
        Me.Controls.Add(Me.bAlterarCompleto)
        Me.Controls.Add(Me.bAtivar)
        Me.Controls.Add(Me.bAlterar)
        Me.Controls.Add(Me.bAtualizar)
        Me.Controls.Add(Me.bCadastrar)
        Me.Controls.Add(Me.bConsultar)
        Me.Controls.Add(Me.Lista)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "fm1_loterias_a"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "%titulo%"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bAlterar As Button
    Friend WithEvents bAtualizar As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents bCadastrar As Button
    Friend WithEvents bConsultar As Button
    Friend WithEvents Lista As ListView
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents ColumnHeader6 As ColumnHeader
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents bAtivar As Button
    Friend WithEvents bAlterarCompleto As Button
    Friend WithEvents bVolantes As Button
    Friend WithEvents Panel1 As Panel
End Class
