<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dim_ret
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
        Me.cmdvoltar4 = New System.Windows.Forms.Button()
        Me.CmdProx4 = New System.Windows.Forms.Button()
        Me.grptrap = New System.Windows.Forms.GroupBox()
        Me.txtm = New System.Windows.Forms.TextBox()
        Me.txtdeclfundo = New System.Windows.Forms.TextBox()
        Me.txtvazao = New System.Windows.Forms.TextBox()
        Me.lblasp = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblacao = New System.Windows.Forms.Label()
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
        Me.grptrap.Controls.Add(Me.txtm)
        Me.grptrap.Controls.Add(Me.txtdeclfundo)
        Me.grptrap.Controls.Add(Me.txtvazao)
        Me.grptrap.Controls.Add(Me.lblasp)
        Me.grptrap.Controls.Add(Me.Label2)
        Me.grptrap.Controls.Add(Me.Label1)
        Me.grptrap.Location = New System.Drawing.Point(114, 166)
        Me.grptrap.Name = "grptrap"
        Me.grptrap.Size = New System.Drawing.Size(407, 123)
        Me.grptrap.TabIndex = 16
        Me.grptrap.TabStop = False
        Me.grptrap.Text = "Critérios de projeto:"
        '
        'txtm
        '
        Me.txtm.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtm.Location = New System.Drawing.Point(246, 79)
        Me.txtm.Name = "txtm"
        Me.txtm.Size = New System.Drawing.Size(130, 23)
        Me.txtm.TabIndex = 8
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
        'lblasp
        '
        Me.lblasp.AutoSize = True
        Me.lblasp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblasp.Location = New System.Drawing.Point(63, 77)
        Me.lblasp.Name = "lblasp"
        Me.lblasp.Padding = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.lblasp.Size = New System.Drawing.Size(177, 25)
        Me.lblasp.TabIndex = 4
        Me.lblasp.Text = "Razão de aspecto  m=b/y: "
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
        Me.lblacao.Location = New System.Drawing.Point(141, 49)
        Me.lblacao.Name = "lblacao"
        Me.lblacao.Size = New System.Drawing.Size(356, 20)
        Me.lblacao.TabIndex = 15
        Me.lblacao.Text = "Dimensionamento de Canais Retangulares:"
        '
        'dim_ret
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
        Me.Name = "dim_ret"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.grptrap.ResumeLayout(False)
        Me.grptrap.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdvoltar4 As System.Windows.Forms.Button
    Friend WithEvents CmdProx4 As System.Windows.Forms.Button
    Friend WithEvents grptrap As System.Windows.Forms.GroupBox
    Friend WithEvents txtm As System.Windows.Forms.TextBox
    Friend WithEvents txtdeclfundo As System.Windows.Forms.TextBox
    Friend WithEvents txtvazao As System.Windows.Forms.TextBox
    Friend WithEvents lblasp As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblacao As System.Windows.Forms.Label
End Class
