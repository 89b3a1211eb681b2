<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class det_ret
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
        Me.grptrap = New System.Windows.Forms.GroupBox
        Me.txtentrada = New System.Windows.Forms.TextBox
        Me.txtdeclfundo = New System.Windows.Forms.TextBox
        Me.txtvazao = New System.Windows.Forms.TextBox
        Me.lblentrada = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblacao = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkfundo = New System.Windows.Forms.RadioButton
        Me.chklam = New System.Windows.Forms.RadioButton
        Me.grptrap.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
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
        Me.cmdvoltar4.TabIndex = 18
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
        Me.CmdProx4.TabIndex = 17
        Me.CmdProx4.Text = "Avançar   >"
        Me.CmdProx4.UseVisualStyleBackColor = True
        '
        'grptrap
        '
        Me.grptrap.Controls.Add(Me.txtentrada)
        Me.grptrap.Controls.Add(Me.txtdeclfundo)
        Me.grptrap.Controls.Add(Me.txtvazao)
        Me.grptrap.Controls.Add(Me.lblentrada)
        Me.grptrap.Controls.Add(Me.Label2)
        Me.grptrap.Controls.Add(Me.Label1)
        Me.grptrap.Location = New System.Drawing.Point(120, 224)
        Me.grptrap.Name = "grptrap"
        Me.grptrap.Size = New System.Drawing.Size(395, 129)
        Me.grptrap.TabIndex = 16
        Me.grptrap.TabStop = False
        Me.grptrap.Text = "Critérios de projeto:"
        '
        'txtentrada
        '
        Me.txtentrada.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtentrada.Location = New System.Drawing.Point(246, 79)
        Me.txtentrada.Name = "txtentrada"
        Me.txtentrada.Size = New System.Drawing.Size(130, 23)
        Me.txtentrada.TabIndex = 8
        '
        'txtdeclfundo
        '
        Me.txtdeclfundo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdeclfundo.Location = New System.Drawing.Point(246, 50)
        Me.txtdeclfundo.Name = "txtdeclfundo"
        Me.txtdeclfundo.Size = New System.Drawing.Size(130, 23)
        Me.txtdeclfundo.TabIndex = 6
        '
        'txtvazao
        '
        Me.txtvazao.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvazao.Location = New System.Drawing.Point(246, 21)
        Me.txtvazao.Name = "txtvazao"
        Me.txtvazao.Size = New System.Drawing.Size(130, 23)
        Me.txtvazao.TabIndex = 5
        '
        'lblentrada
        '
        Me.lblentrada.AutoSize = True
        Me.lblentrada.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblentrada.Location = New System.Drawing.Point(93, 77)
        Me.lblentrada.Name = "lblentrada"
        Me.lblentrada.Padding = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.lblentrada.Size = New System.Drawing.Size(147, 25)
        Me.lblentrada.TabIndex = 4
        Me.lblentrada.Text = "Lâmina da água ( m ):"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(55, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Padding = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.Label2.Size = New System.Drawing.Size(185, 25)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Declividade de fundo (m/m):"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(79, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.Label1.Size = New System.Drawing.Size(161, 25)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Vazão de projeto (m³/s):"
        '
        'lblacao
        '
        Me.lblacao.AutoSize = True
        Me.lblacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblacao.Location = New System.Drawing.Point(75, 30)
        Me.lblacao.Name = "lblacao"
        Me.lblacao.Size = New System.Drawing.Size(484, 40)
        Me.lblacao.TabIndex = 15
        Me.lblacao.Text = "Determinação da altura de água ou da largura de fundo de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & _
            "canais Retangulares:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkfundo)
        Me.GroupBox1.Controls.Add(Me.chklam)
        Me.GroupBox1.Location = New System.Drawing.Point(120, 102)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(395, 116)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dado a Determinar:"
        '
        'chkfundo
        '
        Me.chkfundo.AutoSize = True
        Me.chkfundo.Location = New System.Drawing.Point(23, 69)
        Me.chkfundo.Name = "chkfundo"
        Me.chkfundo.Size = New System.Drawing.Size(220, 17)
        Me.chkfundo.TabIndex = 1
        Me.chkfundo.TabStop = True
        Me.chkfundo.Text = "Determinação da base b dada a lâmina Y"
        Me.chkfundo.UseVisualStyleBackColor = True
        '
        'chklam
        '
        Me.chklam.AutoSize = True
        Me.chklam.Checked = True
        Me.chklam.Location = New System.Drawing.Point(23, 32)
        Me.chklam.Name = "chklam"
        Me.chklam.Size = New System.Drawing.Size(220, 17)
        Me.chklam.TabIndex = 0
        Me.chklam.TabStop = True
        Me.chklam.Text = "Determinação da lâmina Y dada a base b"
        Me.chklam.UseVisualStyleBackColor = True
        '
        'det_ret
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(634, 454)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdvoltar4)
        Me.Controls.Add(Me.CmdProx4)
        Me.Controls.Add(Me.grptrap)
        Me.Controls.Add(Me.lblacao)
        Me.KeyPreview = True
        Me.Name = "det_ret"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.grptrap.ResumeLayout(False)
        Me.grptrap.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdvoltar4 As System.Windows.Forms.Button
    Friend WithEvents CmdProx4 As System.Windows.Forms.Button
    Friend WithEvents grptrap As System.Windows.Forms.GroupBox
    Friend WithEvents txtentrada As System.Windows.Forms.TextBox
    Friend WithEvents txtdeclfundo As System.Windows.Forms.TextBox
    Friend WithEvents txtvazao As System.Windows.Forms.TextBox
    Friend WithEvents lblentrada As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblacao As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chklam As System.Windows.Forms.RadioButton
    Friend WithEvents chkfundo As System.Windows.Forms.RadioButton
End Class
