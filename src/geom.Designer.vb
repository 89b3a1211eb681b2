<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class geom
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
        Me.RBcirc_incli = New System.Windows.Forms.RadioButton
        Me.RBtrap_ret = New System.Windows.Forms.RadioButton
        Me.RBparab = New System.Windows.Forms.RadioButton
        Me.RBcirc = New System.Windows.Forms.RadioButton
        Me.RBtrap = New System.Windows.Forms.RadioButton
        Me.RBret = New System.Windows.Forms.RadioButton
        Me.grprug = New System.Windows.Forms.GroupBox
        Me.txtrug2 = New System.Windows.Forms.TextBox
        Me.txtrug1 = New System.Windows.Forms.TextBox
        Me.lblrug2 = New System.Windows.Forms.Label
        Me.lblrug1 = New System.Windows.Forms.Label
        Me.CmdProx2 = New System.Windows.Forms.Button
        Me.cmdvoltar2 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.grprug.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RBcirc_incli)
        Me.GroupBox1.Controls.Add(Me.RBtrap_ret)
        Me.GroupBox1.Controls.Add(Me.RBparab)
        Me.GroupBox1.Controls.Add(Me.RBcirc)
        Me.GroupBox1.Controls.Add(Me.RBtrap)
        Me.GroupBox1.Controls.Add(Me.RBret)
        Me.GroupBox1.Location = New System.Drawing.Point(46, 57)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(235, 174)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Seções de Projeto"
        '
        'RBcirc_incli
        '
        Me.RBcirc_incli.AutoSize = True
        Me.RBcirc_incli.Location = New System.Drawing.Point(25, 144)
        Me.RBcirc_incli.Name = "RBcirc_incli"
        Me.RBcirc_incli.Size = New System.Drawing.Size(170, 17)
        Me.RBcirc_incli.TabIndex = 6
        Me.RBcirc_incli.TabStop = True
        Me.RBcirc_incli.Text = "Seção Mista Circular/Inclinada"
        Me.RBcirc_incli.UseVisualStyleBackColor = True
        '
        'RBtrap_ret
        '
        Me.RBtrap_ret.AutoSize = True
        Me.RBtrap_ret.Location = New System.Drawing.Point(25, 121)
        Me.RBtrap_ret.Name = "RBtrap_ret"
        Me.RBtrap_ret.Size = New System.Drawing.Size(199, 17)
        Me.RBtrap_ret.TabIndex = 5
        Me.RBtrap_ret.TabStop = True
        Me.RBtrap_ret.Text = "Seção Mista Trapezoidal/Retangular"
        Me.RBtrap_ret.UseVisualStyleBackColor = True
        '
        'RBparab
        '
        Me.RBparab.AutoSize = True
        Me.RBparab.Enabled = False
        Me.RBparab.Location = New System.Drawing.Point(25, 98)
        Me.RBparab.Name = "RBparab"
        Me.RBparab.Size = New System.Drawing.Size(109, 17)
        Me.RBparab.TabIndex = 4
        Me.RBparab.TabStop = True
        Me.RBparab.Text = "Seção Parabólica"
        Me.RBparab.UseVisualStyleBackColor = True
        '
        'RBcirc
        '
        Me.RBcirc.AutoSize = True
        Me.RBcirc.Location = New System.Drawing.Point(25, 75)
        Me.RBcirc.Name = "RBcirc"
        Me.RBcirc.Size = New System.Drawing.Size(94, 17)
        Me.RBcirc.TabIndex = 3
        Me.RBcirc.TabStop = True
        Me.RBcirc.Text = "Seção Circular"
        Me.RBcirc.UseVisualStyleBackColor = True
        '
        'RBtrap
        '
        Me.RBtrap.AutoSize = True
        Me.RBtrap.Location = New System.Drawing.Point(25, 52)
        Me.RBtrap.Name = "RBtrap"
        Me.RBtrap.Size = New System.Drawing.Size(114, 17)
        Me.RBtrap.TabIndex = 2
        Me.RBtrap.TabStop = True
        Me.RBtrap.Text = "Seção Trapezoidal"
        Me.RBtrap.UseVisualStyleBackColor = True
        '
        'RBret
        '
        Me.RBret.AutoSize = True
        Me.RBret.Location = New System.Drawing.Point(25, 29)
        Me.RBret.Name = "RBret"
        Me.RBret.Size = New System.Drawing.Size(111, 17)
        Me.RBret.TabIndex = 1
        Me.RBret.TabStop = True
        Me.RBret.Text = "Seção Retangular"
        Me.RBret.UseVisualStyleBackColor = True
        '
        'grprug
        '
        Me.grprug.Controls.Add(Me.txtrug2)
        Me.grprug.Controls.Add(Me.txtrug1)
        Me.grprug.Controls.Add(Me.lblrug2)
        Me.grprug.Controls.Add(Me.lblrug1)
        Me.grprug.Location = New System.Drawing.Point(46, 252)
        Me.grprug.Name = "grprug"
        Me.grprug.Size = New System.Drawing.Size(456, 115)
        Me.grprug.TabIndex = 3
        Me.grprug.TabStop = False
        Me.grprug.Text = "Coeficientes de Rugosidade"
        '
        'txtrug2
        '
        Me.txtrug2.Location = New System.Drawing.Point(237, 67)
        Me.txtrug2.Name = "txtrug2"
        Me.txtrug2.Size = New System.Drawing.Size(141, 20)
        Me.txtrug2.TabIndex = 10
        '
        'txtrug1
        '
        Me.txtrug1.Location = New System.Drawing.Point(237, 32)
        Me.txtrug1.Name = "txtrug1"
        Me.txtrug1.Size = New System.Drawing.Size(141, 20)
        Me.txtrug1.TabIndex = 9
        '
        'lblrug2
        '
        Me.lblrug2.AutoSize = True
        Me.lblrug2.Location = New System.Drawing.Point(42, 70)
        Me.lblrug2.Name = "lblrug2"
        Me.lblrug2.Size = New System.Drawing.Size(189, 13)
        Me.lblrug2.TabIndex = 1
        Me.lblrug2.Text = "Coeficiente de Rugosidade do Fundo :"
        '
        'lblrug1
        '
        Me.lblrug1.AutoSize = True
        Me.lblrug1.Location = New System.Drawing.Point(39, 35)
        Me.lblrug1.Name = "lblrug1"
        Me.lblrug1.Size = New System.Drawing.Size(192, 13)
        Me.lblrug1.TabIndex = 0
        Me.lblrug1.Text = "Coeficiente de Rugosidade de Talude :"
        '
        'CmdProx2
        '
        Me.CmdProx2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdProx2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdProx2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdProx2.Location = New System.Drawing.Point(501, 408)
        Me.CmdProx2.Name = "CmdProx2"
        Me.CmdProx2.Size = New System.Drawing.Size(121, 34)
        Me.CmdProx2.TabIndex = 7
        Me.CmdProx2.Text = "Avançar   >"
        Me.CmdProx2.UseVisualStyleBackColor = True
        '
        'cmdvoltar2
        '
        Me.cmdvoltar2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdvoltar2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdvoltar2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdvoltar2.Location = New System.Drawing.Point(374, 408)
        Me.cmdvoltar2.Name = "cmdvoltar2"
        Me.cmdvoltar2.Size = New System.Drawing.Size(121, 34)
        Me.cmdvoltar2.TabIndex = 8
        Me.cmdvoltar2.Text = "<  Voltar"
        Me.cmdvoltar2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(133, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(369, 24)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Características Geométricas  do Canal:"
        '
        'geom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(634, 454)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmdvoltar2)
        Me.Controls.Add(Me.CmdProx2)
        Me.Controls.Add(Me.grprug)
        Me.Controls.Add(Me.GroupBox1)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "geom"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grprug.ResumeLayout(False)
        Me.grprug.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RBret As System.Windows.Forms.RadioButton
    Friend WithEvents RBtrap As System.Windows.Forms.RadioButton
    Friend WithEvents RBcirc_incli As System.Windows.Forms.RadioButton
    Friend WithEvents RBtrap_ret As System.Windows.Forms.RadioButton
    Friend WithEvents RBparab As System.Windows.Forms.RadioButton
    Friend WithEvents RBcirc As System.Windows.Forms.RadioButton
    Friend WithEvents grprug As System.Windows.Forms.GroupBox
    Friend WithEvents lblrug2 As System.Windows.Forms.Label
    Friend WithEvents lblrug1 As System.Windows.Forms.Label
    Friend WithEvents CmdProx2 As System.Windows.Forms.Button
    Friend WithEvents cmdvoltar2 As System.Windows.Forms.Button
    Friend WithEvents txtrug2 As System.Windows.Forms.TextBox
    Friend WithEvents txtrug1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
