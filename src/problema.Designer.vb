<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class problema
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RBdet = New System.Windows.Forms.RadioButton
        Me.RBverif = New System.Windows.Forms.RadioButton
        Me.RBdimens = New System.Windows.Forms.RadioButton
        Me.CmdProx3 = New System.Windows.Forms.Button
        Me.cmdvoltar3 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RBdet)
        Me.GroupBox1.Controls.Add(Me.RBverif)
        Me.GroupBox1.Controls.Add(Me.RBdimens)
        Me.GroupBox1.Location = New System.Drawing.Point(46, 57)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(320, 105)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Problemas"
        '
        'RBdet
        '
        Me.RBdet.AutoSize = True
        Me.RBdet.Location = New System.Drawing.Point(25, 75)
        Me.RBdet.Name = "RBdet"
        Me.RBdet.Size = New System.Drawing.Size(252, 17)
        Me.RBdet.TabIndex = 3
        Me.RBdet.TabStop = True
        Me.RBdet.Text = "Verificação - Cálculo da Lâmina d'água"
        Me.RBdet.UseVisualStyleBackColor = True
        '
        'RBverif
        '
        Me.RBverif.AutoSize = True
        Me.RBverif.Location = New System.Drawing.Point(25, 52)
        Me.RBverif.Name = "RBverif"
        Me.RBverif.Size = New System.Drawing.Size(189, 17)
        Me.RBverif.TabIndex = 2
        Me.RBverif.TabStop = True
        Me.RBverif.Text = "Verificação - Cálculo da Vazão"
        Me.RBverif.UseVisualStyleBackColor = True
        '
        'RBdimens
        '
        Me.RBdimens.AutoSize = True
        Me.RBdimens.Location = New System.Drawing.Point(25, 29)
        Me.RBdimens.Name = "RBdimens"
        Me.RBdimens.Size = New System.Drawing.Size(111, 17)
        Me.RBdimens.TabIndex = 1
        Me.RBdimens.TabStop = True
        Me.RBdimens.Text = "Dimensionamento"
        Me.RBdimens.UseVisualStyleBackColor = True
        '
        'CmdProx3
        '
        Me.CmdProx3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdProx3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdProx3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdProx3.Location = New System.Drawing.Point(501, 408)
        Me.CmdProx3.Name = "CmdProx3"
        Me.CmdProx3.Size = New System.Drawing.Size(121, 34)
        Me.CmdProx3.TabIndex = 4
        Me.CmdProx3.Text = "Avançar   >"
        Me.CmdProx3.UseVisualStyleBackColor = True
        '
        'cmdvoltar3
        '
        Me.cmdvoltar3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdvoltar3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdvoltar3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdvoltar3.Location = New System.Drawing.Point(374, 408)
        Me.cmdvoltar3.Name = "cmdvoltar3"
        Me.cmdvoltar3.Size = New System.Drawing.Size(121, 34)
        Me.cmdvoltar3.TabIndex = 5
        Me.cmdvoltar3.Text = "<  Voltar"
        Me.cmdvoltar3.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(133, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(174, 24)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Tipo de Problema:"
        '
        'problema
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(634, 454)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmdvoltar3)
        Me.Controls.Add(Me.CmdProx3)
        Me.Controls.Add(Me.GroupBox1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "problema"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RBdimens As System.Windows.Forms.RadioButton
    Friend WithEvents RBverif As System.Windows.Forms.RadioButton
    Friend WithEvents RBdet As System.Windows.Forms.RadioButton
    Friend WithEvents CmdProx3 As System.Windows.Forms.Button
    Friend WithEvents cmdvoltar3 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
