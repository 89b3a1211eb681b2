<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class verif_ret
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
        Me.txty = New System.Windows.Forms.TextBox
        Me.txtdeclfundo = New System.Windows.Forms.TextBox
        Me.txtlargurafundo = New System.Windows.Forms.TextBox
        Me.lblasp = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblacao = New System.Windows.Forms.Label
        Me.grptrap.SuspendLayout()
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
        Me.grptrap.Controls.Add(Me.txty)
        Me.grptrap.Controls.Add(Me.txtdeclfundo)
        Me.grptrap.Controls.Add(Me.txtlargurafundo)
        Me.grptrap.Controls.Add(Me.lblasp)
        Me.grptrap.Controls.Add(Me.Label2)
        Me.grptrap.Controls.Add(Me.Label1)
        Me.grptrap.Location = New System.Drawing.Point(106, 153)
        Me.grptrap.Name = "grptrap"
        Me.grptrap.Size = New System.Drawing.Size(423, 126)
        Me.grptrap.TabIndex = 16
        Me.grptrap.TabStop = False
        Me.grptrap.Text = "Critérios de projeto:"
        '
        'txty
        '
        Me.txty.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txty.Location = New System.Drawing.Point(246, 79)
        Me.txty.Name = "txty"
        Me.txty.Size = New System.Drawing.Size(130, 23)
        Me.txty.TabIndex = 8
        '
        'txtdeclfundo
        '
        Me.txtdeclfundo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdeclfundo.Location = New System.Drawing.Point(246, 50)
        Me.txtdeclfundo.Name = "txtdeclfundo"
        Me.txtdeclfundo.Size = New System.Drawing.Size(130, 23)
        Me.txtdeclfundo.TabIndex = 6
        '
        'txtlargurafundo
        '
        Me.txtlargurafundo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtlargurafundo.Location = New System.Drawing.Point(246, 21)
        Me.txtlargurafundo.Name = "txtlargurafundo"
        Me.txtlargurafundo.Size = New System.Drawing.Size(130, 23)
        Me.txtlargurafundo.TabIndex = 5
        '
        'lblasp
        '
        Me.lblasp.AutoSize = True
        Me.lblasp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblasp.Location = New System.Drawing.Point(102, 77)
        Me.lblasp.Name = "lblasp"
        Me.lblasp.Padding = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.lblasp.Size = New System.Drawing.Size(138, 25)
        Me.lblasp.TabIndex = 4
        Me.lblasp.Text = "Altura da água ( m ):"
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
        Me.Label1.Location = New System.Drawing.Point(85, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.Label1.Size = New System.Drawing.Size(155, 25)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Largura de fundo ( m ):"
        '
        'lblacao
        '
        Me.lblacao.AutoSize = True
        Me.lblacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblacao.Location = New System.Drawing.Point(168, 70)
        Me.lblacao.Name = "lblacao"
        Me.lblacao.Size = New System.Drawing.Size(299, 20)
        Me.lblacao.TabIndex = 15
        Me.lblacao.Text = "Verificação de canais Retangulares:"
        '
        'verif_ret
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(634, 454)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdvoltar4)
        Me.Controls.Add(Me.CmdProx4)
        Me.Controls.Add(Me.grptrap)
        Me.Controls.Add(Me.lblacao)
        Me.KeyPreview = True
        Me.Name = "verif_ret"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.grptrap.ResumeLayout(False)
        Me.grptrap.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdvoltar4 As System.Windows.Forms.Button
    Friend WithEvents CmdProx4 As System.Windows.Forms.Button
    Friend WithEvents grptrap As System.Windows.Forms.GroupBox
    Friend WithEvents txty As System.Windows.Forms.TextBox
    Friend WithEvents txtdeclfundo As System.Windows.Forms.TextBox
    Friend WithEvents txtlargurafundo As System.Windows.Forms.TextBox
    Friend WithEvents lblasp As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblacao As System.Windows.Forms.Label

End Class
