<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class verif_circ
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
        Me.cmdvoltar4 = New System.Windows.Forms.Button
        Me.CmdProx4 = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtD = New System.Windows.Forms.TextBox
        Me.txtdeclifundo = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtm = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.grpcirc = New System.Windows.Forms.GroupBox
        Me.lblacao = New System.Windows.Forms.Label
        Me.grpcirc.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdvoltar4
        '
        Me.cmdvoltar4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdvoltar4.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdvoltar4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdvoltar4.Location = New System.Drawing.Point(374, 408)
        Me.cmdvoltar4.Name = "cmdvoltar4"
        Me.cmdvoltar4.Size = New System.Drawing.Size(121, 34)
        Me.cmdvoltar4.TabIndex = 12
        Me.cmdvoltar4.Text = "<  Voltar"
        Me.cmdvoltar4.UseVisualStyleBackColor = True
        '
        'CmdProx4
        '
        Me.CmdProx4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdProx4.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdProx4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdProx4.Location = New System.Drawing.Point(501, 408)
        Me.CmdProx4.Name = "CmdProx4"
        Me.CmdProx4.Size = New System.Drawing.Size(121, 34)
        Me.CmdProx4.TabIndex = 11
        Me.CmdProx4.Text = "Avançar   >"
        Me.CmdProx4.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(65, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Padding = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.Label5.Size = New System.Drawing.Size(179, 25)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Razão de aspecto  m=y/D: "
        '
        'txtD
        '
        Me.txtD.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtD.Location = New System.Drawing.Point(246, 19)
        Me.txtD.Name = "txtD"
        Me.txtD.Size = New System.Drawing.Size(130, 23)
        Me.txtD.TabIndex = 5
        '
        'txtdeclifundo
        '
        Me.txtdeclifundo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdeclifundo.Location = New System.Drawing.Point(246, 48)
        Me.txtdeclifundo.Name = "txtdeclifundo"
        Me.txtdeclifundo.Size = New System.Drawing.Size(130, 23)
        Me.txtdeclifundo.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(139, 19)
        Me.Label7.Name = "Label7"
        Me.Label7.Padding = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.Label7.Size = New System.Drawing.Size(102, 25)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Diâmetro ( m ):"
        '
        'txtm
        '
        Me.txtm.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtm.Location = New System.Drawing.Point(246, 77)
        Me.txtm.Name = "txtm"
        Me.txtm.Size = New System.Drawing.Size(130, 23)
        Me.txtm.TabIndex = 8
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(55, 46)
        Me.Label6.Name = "Label6"
        Me.Label6.Padding = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.Label6.Size = New System.Drawing.Size(185, 25)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Declividade de fundo (m/m):"
        '
        'grpcirc
        '
        Me.grpcirc.Controls.Add(Me.Label6)
        Me.grpcirc.Controls.Add(Me.txtm)
        Me.grpcirc.Controls.Add(Me.Label7)
        Me.grpcirc.Controls.Add(Me.txtdeclifundo)
        Me.grpcirc.Controls.Add(Me.txtD)
        Me.grpcirc.Controls.Add(Me.Label5)
        Me.grpcirc.Location = New System.Drawing.Point(98, 167)
        Me.grpcirc.Name = "grpcirc"
        Me.grpcirc.Size = New System.Drawing.Size(438, 121)
        Me.grpcirc.TabIndex = 13
        Me.grpcirc.TabStop = False
        Me.grpcirc.Text = "Critérios de projeto:"
        '
        'lblacao
        '
        Me.lblacao.AutoSize = True
        Me.lblacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblacao.Location = New System.Drawing.Point(186, 52)
        Me.lblacao.Name = "lblacao"
        Me.lblacao.Size = New System.Drawing.Size(263, 20)
        Me.lblacao.TabIndex = 14
        Me.lblacao.Text = "Verificação de canais circulares"
        '
        'verif_circ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(634, 454)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblacao)
        Me.Controls.Add(Me.grpcirc)
        Me.Controls.Add(Me.cmdvoltar4)
        Me.Controls.Add(Me.CmdProx4)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "verif_circ"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.grpcirc.ResumeLayout(False)
        Me.grpcirc.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdvoltar4 As System.Windows.Forms.Button
    Friend WithEvents CmdProx4 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtD As System.Windows.Forms.TextBox
    Friend WithEvents txtdeclifundo As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtm As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents grpcirc As System.Windows.Forms.GroupBox
    Friend WithEvents lblacao As System.Windows.Forms.Label
End Class
