<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtnome = New System.Windows.Forms.TextBox()
        Me.cbbdata = New System.Windows.Forms.DateTimePicker()
        Me.CmdProx1 = New System.Windows.Forms.Button()
        Me.txtdescr = New System.Windows.Forms.RichTextBox()
        Me.cmdvoltar4 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 101)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Nome do Projeto:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(43, 130)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Descrição:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(68, 355)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Data:"
        '
        'txtnome
        '
        Me.txtnome.AcceptsReturn = True
        Me.txtnome.AcceptsTab = True
        Me.txtnome.Location = New System.Drawing.Point(113, 99)
        Me.txtnome.Name = "txtnome"
        Me.txtnome.Size = New System.Drawing.Size(523, 20)
        Me.txtnome.TabIndex = 0
        '
        'cbbdata
        '
        Me.cbbdata.Location = New System.Drawing.Point(113, 349)
        Me.cbbdata.Name = "cbbdata"
        Me.cbbdata.Size = New System.Drawing.Size(222, 20)
        Me.cbbdata.TabIndex = 2
        '
        'CmdProx1
        '
        Me.CmdProx1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdProx1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdProx1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdProx1.Location = New System.Drawing.Point(515, 422)
        Me.CmdProx1.Name = "CmdProx1"
        Me.CmdProx1.Size = New System.Drawing.Size(121, 34)
        Me.CmdProx1.TabIndex = 3
        Me.CmdProx1.Text = "Avançar   >"
        Me.CmdProx1.UseVisualStyleBackColor = True
        '
        'txtdescr
        '
        Me.txtdescr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtdescr.Location = New System.Drawing.Point(113, 130)
        Me.txtdescr.Name = "txtdescr"
        Me.txtdescr.Size = New System.Drawing.Size(523, 187)
        Me.txtdescr.TabIndex = 1
        Me.txtdescr.Text = ""
        '
        'cmdvoltar4
        '
        Me.cmdvoltar4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdvoltar4.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdvoltar4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdvoltar4.Location = New System.Drawing.Point(388, 422)
        Me.cmdvoltar4.Name = "cmdvoltar4"
        Me.cmdvoltar4.Size = New System.Drawing.Size(121, 34)
        Me.cmdvoltar4.TabIndex = 19
        Me.cmdvoltar4.Text = "<  Voltar"
        Me.cmdvoltar4.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(648, 468)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdvoltar4)
        Me.Controls.Add(Me.txtdescr)
        Me.Controls.Add(Me.CmdProx1)
        Me.Controls.Add(Me.cbbdata)
        Me.Controls.Add(Me.txtnome)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtnome As System.Windows.Forms.TextBox
    Friend WithEvents cbbdata As System.Windows.Forms.DateTimePicker
    Friend WithEvents CmdProx1 As System.Windows.Forms.Button
    Friend WithEvents txtdescr As System.Windows.Forms.RichTextBox
    Friend WithEvents cmdvoltar4 As System.Windows.Forms.Button
End Class
