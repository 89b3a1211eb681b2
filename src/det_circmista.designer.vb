<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class det_circmista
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
        Me.lblacao = New System.Windows.Forms.Label()
        Me.grpcirc = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtZ = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtvazao = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtdeclfundo = New System.Windows.Forms.TextBox()
        Me.txtraio = New System.Windows.Forms.TextBox()
        Me.cmdvoltar4 = New System.Windows.Forms.Button()
        Me.CmdProx4 = New System.Windows.Forms.Button()
        Me.grpcirc.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblacao
        '
        Me.lblacao.AutoSize = True
        Me.lblacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblacao.Location = New System.Drawing.Point(71, 43)
        Me.lblacao.Name = "lblacao"
        Me.lblacao.Size = New System.Drawing.Size(492, 20)
        Me.lblacao.TabIndex = 0
        Me.lblacao.Text = "Determinação da altura de agua em canais circulares mistos"
        '
        'grpcirc
        '
        Me.grpcirc.Controls.Add(Me.Label2)
        Me.grpcirc.Controls.Add(Me.Label1)
        Me.grpcirc.Controls.Add(Me.txtZ)
        Me.grpcirc.Controls.Add(Me.Label6)
        Me.grpcirc.Controls.Add(Me.txtvazao)
        Me.grpcirc.Controls.Add(Me.Label7)
        Me.grpcirc.Controls.Add(Me.txtdeclfundo)
        Me.grpcirc.Controls.Add(Me.txtraio)
        Me.grpcirc.Location = New System.Drawing.Point(91, 150)
        Me.grpcirc.Name = "grpcirc"
        Me.grpcirc.Size = New System.Drawing.Size(453, 154)
        Me.grpcirc.TabIndex = 1
        Me.grpcirc.TabStop = False
        Me.grpcirc.Text = "Critérios de projeto:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(139, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.Padding = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.Label2.Size = New System.Drawing.Size(101, 25)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Vazão ( m³/s ):"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(36, 77)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.Label1.Size = New System.Drawing.Size(204, 25)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Declividade de talude ( zH:1V):"
        '
        'txtZ
        '
        Me.txtZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZ.Location = New System.Drawing.Point(246, 77)
        Me.txtZ.Name = "txtZ"
        Me.txtZ.Size = New System.Drawing.Size(130, 23)
        Me.txtZ.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(55, 46)
        Me.Label6.Name = "Label6"
        Me.Label6.Padding = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.Label6.Size = New System.Drawing.Size(185, 25)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Declividade de fundo (m/m):"
        '
        'txtvazao
        '
        Me.txtvazao.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvazao.Location = New System.Drawing.Point(246, 106)
        Me.txtvazao.Name = "txtvazao"
        Me.txtvazao.Size = New System.Drawing.Size(130, 23)
        Me.txtvazao.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(102, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Padding = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.Label7.Size = New System.Drawing.Size(138, 25)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Raio de Fundo ( m ):"
        '
        'txtdeclfundo
        '
        Me.txtdeclfundo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdeclfundo.Location = New System.Drawing.Point(246, 48)
        Me.txtdeclfundo.Name = "txtdeclfundo"
        Me.txtdeclfundo.Size = New System.Drawing.Size(130, 23)
        Me.txtdeclfundo.TabIndex = 1
        '
        'txtraio
        '
        Me.txtraio.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtraio.Location = New System.Drawing.Point(246, 19)
        Me.txtraio.Name = "txtraio"
        Me.txtraio.Size = New System.Drawing.Size(130, 23)
        Me.txtraio.TabIndex = 0
        '
        'cmdvoltar4
        '
        Me.cmdvoltar4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdvoltar4.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdvoltar4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdvoltar4.Location = New System.Drawing.Point(374, 408)
        Me.cmdvoltar4.Name = "cmdvoltar4"
        Me.cmdvoltar4.Size = New System.Drawing.Size(121, 34)
        Me.cmdvoltar4.TabIndex = 3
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
        Me.CmdProx4.TabIndex = 2
        Me.CmdProx4.Text = "Avançar   >"
        Me.CmdProx4.UseVisualStyleBackColor = True
        '
        'det_circmista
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
        Me.Name = "det_circmista"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.grpcirc.ResumeLayout(False)
        Me.grpcirc.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblacao As System.Windows.Forms.Label
    Friend WithEvents grpcirc As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtZ As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtvazao As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtdeclfundo As System.Windows.Forms.TextBox
    Friend WithEvents txtraio As System.Windows.Forms.TextBox
    Friend WithEvents cmdvoltar4 As System.Windows.Forms.Button
    Friend WithEvents CmdProx4 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
