<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class det_mista
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpprincipal = New System.Windows.Forms.GroupBox()
        Me.txtrugPR = New System.Windows.Forms.TextBox()
        Me.txtZPR = New System.Windows.Forms.TextBox()
        Me.txtalturaPR = New System.Windows.Forms.TextBox()
        Me.txtlargPR = New System.Windows.Forms.TextBox()
        Me.lblasp = New System.Windows.Forms.Label()
        Me.lblz = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grpcanalESQ = New System.Windows.Forms.GroupBox()
        Me.txtrugESQ = New System.Windows.Forms.TextBox()
        Me.txtzESQ = New System.Windows.Forms.TextBox()
        Me.txtlargESQ = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtrugDIR = New System.Windows.Forms.TextBox()
        Me.txtzDIR = New System.Windows.Forms.TextBox()
        Me.txtlargDIR = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmdvoltar4 = New System.Windows.Forms.Button()
        Me.CmdProx4 = New System.Windows.Forms.Button()
        Me.aux = New System.Windows.Forms.Label()
        Me.txtdecliv = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblaviso = New System.Windows.Forms.Label()
        Me.txtvazao = New System.Windows.Forms.TextBox()
        Me.grpprincipal.SuspendLayout()
        Me.grpcanalESQ.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpprincipal
        '
        Me.grpprincipal.Controls.Add(Me.txtrugPR)
        Me.grpprincipal.Controls.Add(Me.txtZPR)
        Me.grpprincipal.Controls.Add(Me.txtalturaPR)
        Me.grpprincipal.Controls.Add(Me.txtlargPR)
        Me.grpprincipal.Controls.Add(Me.lblasp)
        Me.grpprincipal.Controls.Add(Me.lblz)
        Me.grpprincipal.Controls.Add(Me.Label2)
        Me.grpprincipal.Controls.Add(Me.Label1)
        Me.grpprincipal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpprincipal.Location = New System.Drawing.Point(102, 156)
        Me.grpprincipal.Name = "grpprincipal"
        Me.grpprincipal.Size = New System.Drawing.Size(413, 164)
        Me.grpprincipal.TabIndex = 5
        Me.grpprincipal.TabStop = False
        Me.grpprincipal.Text = "Características Geométricas do Canal Principal:"
        '
        'txtrugPR
        '
        Me.txtrugPR.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtrugPR.Location = New System.Drawing.Point(254, 123)
        Me.txtrugPR.Name = "txtrugPR"
        Me.txtrugPR.Size = New System.Drawing.Size(130, 23)
        Me.txtrugPR.TabIndex = 3
        '
        'txtZPR
        '
        Me.txtZPR.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZPR.Location = New System.Drawing.Point(254, 93)
        Me.txtZPR.Name = "txtZPR"
        Me.txtZPR.Size = New System.Drawing.Size(130, 23)
        Me.txtZPR.TabIndex = 2
        '
        'txtalturaPR
        '
        Me.txtalturaPR.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtalturaPR.Location = New System.Drawing.Point(254, 64)
        Me.txtalturaPR.Name = "txtalturaPR"
        Me.txtalturaPR.Size = New System.Drawing.Size(130, 23)
        Me.txtalturaPR.TabIndex = 1
        '
        'txtlargPR
        '
        Me.txtlargPR.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtlargPR.Location = New System.Drawing.Point(254, 18)
        Me.txtlargPR.Name = "txtlargPR"
        Me.txtlargPR.Size = New System.Drawing.Size(130, 23)
        Me.txtlargPR.TabIndex = 0
        '
        'lblasp
        '
        Me.lblasp.AutoSize = True
        Me.lblasp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblasp.Location = New System.Drawing.Point(134, 121)
        Me.lblasp.Name = "lblasp"
        Me.lblasp.Padding = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.lblasp.Size = New System.Drawing.Size(114, 25)
        Me.lblasp.TabIndex = 7
        Me.lblasp.Text = "Rugosidade (SI):"
        '
        'lblz
        '
        Me.lblz.AutoSize = True
        Me.lblz.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblz.Location = New System.Drawing.Point(48, 91)
        Me.lblz.Name = "lblz"
        Me.lblz.Padding = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.lblz.Size = New System.Drawing.Size(200, 25)
        Me.lblz.TabIndex = 6
        Me.lblz.Text = "Declividade de talude (zH:1V):"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(59, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Padding = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.Label2.Size = New System.Drawing.Size(189, 42)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Altura máxima de água (m)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(sem consi" & _
    "derar inundação):"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(97, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.Label1.Size = New System.Drawing.Size(151, 25)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Largura de fundo  (m):"
        '
        'grpcanalESQ
        '
        Me.grpcanalESQ.Controls.Add(Me.txtrugESQ)
        Me.grpcanalESQ.Controls.Add(Me.txtzESQ)
        Me.grpcanalESQ.Controls.Add(Me.txtlargESQ)
        Me.grpcanalESQ.Controls.Add(Me.Label3)
        Me.grpcanalESQ.Controls.Add(Me.Label4)
        Me.grpcanalESQ.Controls.Add(Me.Label6)
        Me.grpcanalESQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpcanalESQ.Location = New System.Drawing.Point(102, 326)
        Me.grpcanalESQ.Name = "grpcanalESQ"
        Me.grpcanalESQ.Size = New System.Drawing.Size(413, 118)
        Me.grpcanalESQ.TabIndex = 6
        Me.grpcanalESQ.TabStop = False
        Me.grpcanalESQ.Text = "Características Geométricas do Canal Secundário Esquerdo:"
        '
        'txtrugESQ
        '
        Me.txtrugESQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtrugESQ.Location = New System.Drawing.Point(254, 80)
        Me.txtrugESQ.Name = "txtrugESQ"
        Me.txtrugESQ.Size = New System.Drawing.Size(130, 23)
        Me.txtrugESQ.TabIndex = 8
        '
        'txtzESQ
        '
        Me.txtzESQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtzESQ.Location = New System.Drawing.Point(254, 50)
        Me.txtzESQ.Name = "txtzESQ"
        Me.txtzESQ.Size = New System.Drawing.Size(130, 23)
        Me.txtzESQ.TabIndex = 1
        '
        'txtlargESQ
        '
        Me.txtlargESQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtlargESQ.Location = New System.Drawing.Point(254, 21)
        Me.txtlargESQ.Name = "txtlargESQ"
        Me.txtlargESQ.Size = New System.Drawing.Size(130, 23)
        Me.txtlargESQ.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(135, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Padding = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.Label3.Size = New System.Drawing.Size(113, 25)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Rugosisade (SI):"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(48, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Padding = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.Label4.Size = New System.Drawing.Size(200, 25)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Declividade de talude (zH:1V):"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(97, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Padding = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.Label6.Size = New System.Drawing.Size(151, 25)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Largura de fundo  (m):"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtrugDIR)
        Me.GroupBox1.Controls.Add(Me.txtzDIR)
        Me.GroupBox1.Controls.Add(Me.txtlargDIR)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(102, 450)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(413, 116)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Características Geométricas do Canal Secundário Direito:"
        '
        'txtrugDIR
        '
        Me.txtrugDIR.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtrugDIR.Location = New System.Drawing.Point(254, 82)
        Me.txtrugDIR.Name = "txtrugDIR"
        Me.txtrugDIR.Size = New System.Drawing.Size(130, 23)
        Me.txtrugDIR.TabIndex = 2
        '
        'txtzDIR
        '
        Me.txtzDIR.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtzDIR.Location = New System.Drawing.Point(254, 50)
        Me.txtzDIR.Name = "txtzDIR"
        Me.txtzDIR.Size = New System.Drawing.Size(130, 23)
        Me.txtzDIR.TabIndex = 1
        '
        'txtlargDIR
        '
        Me.txtlargDIR.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtlargDIR.Location = New System.Drawing.Point(254, 21)
        Me.txtlargDIR.Name = "txtlargDIR"
        Me.txtlargDIR.Size = New System.Drawing.Size(130, 23)
        Me.txtlargDIR.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(48, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Padding = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.Label8.Size = New System.Drawing.Size(200, 25)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Declividade de talude (zH:1V):"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(135, 80)
        Me.Label9.Name = "Label9"
        Me.Label9.Padding = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.Label9.Size = New System.Drawing.Size(113, 25)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "Rugosisade (SI):"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(97, 19)
        Me.Label10.Name = "Label10"
        Me.Label10.Padding = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.Label10.Size = New System.Drawing.Size(151, 25)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Largura de fundo  (m):"
        '
        'cmdvoltar4
        '
        Me.cmdvoltar4.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdvoltar4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdvoltar4.Location = New System.Drawing.Point(357, 613)
        Me.cmdvoltar4.Name = "cmdvoltar4"
        Me.cmdvoltar4.Size = New System.Drawing.Size(121, 34)
        Me.cmdvoltar4.TabIndex = 9
        Me.cmdvoltar4.Text = "<  Voltar"
        Me.cmdvoltar4.UseVisualStyleBackColor = True
        '
        'CmdProx4
        '
        Me.CmdProx4.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdProx4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdProx4.Location = New System.Drawing.Point(484, 613)
        Me.CmdProx4.Name = "CmdProx4"
        Me.CmdProx4.Size = New System.Drawing.Size(121, 34)
        Me.CmdProx4.TabIndex = 8
        Me.CmdProx4.Text = "Avançar   >"
        Me.CmdProx4.UseVisualStyleBackColor = True
        '
        'aux
        '
        Me.aux.AutoSize = True
        Me.aux.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aux.Location = New System.Drawing.Point(400, 634)
        Me.aux.Name = "aux"
        Me.aux.Padding = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.aux.Size = New System.Drawing.Size(0, 25)
        Me.aux.TabIndex = 15
        '
        'txtdecliv
        '
        Me.txtdecliv.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdecliv.Location = New System.Drawing.Point(295, 81)
        Me.txtdecliv.Name = "txtdecliv"
        Me.txtdecliv.Size = New System.Drawing.Size(130, 23)
        Me.txtdecliv.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(100, 79)
        Me.Label7.Name = "Label7"
        Me.Label7.Padding = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.Label7.Size = New System.Drawing.Size(189, 25)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Declividade de fundo  (m/m):"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(196, 108)
        Me.Label5.Name = "Label5"
        Me.Label5.Padding = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.Label5.Size = New System.Drawing.Size(93, 25)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Vazão (m³/s):"
        '
        'lblaviso
        '
        Me.lblaviso.AutoSize = True
        Me.lblaviso.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblaviso.Location = New System.Drawing.Point(52, 29)
        Me.lblaviso.Name = "lblaviso"
        Me.lblaviso.Size = New System.Drawing.Size(513, 20)
        Me.lblaviso.TabIndex = 4
        Me.lblaviso.Text = "Determinação da altura de água em canais trapezoidais mistos"
        '
        'txtvazao
        '
        Me.txtvazao.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvazao.Location = New System.Drawing.Point(295, 110)
        Me.txtvazao.Name = "txtvazao"
        Me.txtvazao.Size = New System.Drawing.Size(130, 23)
        Me.txtvazao.TabIndex = 1
        '
        'det_mista
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(634, 454)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtvazao)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtdecliv)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.aux)
        Me.Controls.Add(Me.cmdvoltar4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.CmdProx4)
        Me.Controls.Add(Me.grpcanalESQ)
        Me.Controls.Add(Me.lblaviso)
        Me.Controls.Add(Me.grpprincipal)
        Me.KeyPreview = True
        Me.Name = "det_mista"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.grpprincipal.ResumeLayout(False)
        Me.grpprincipal.PerformLayout()
        Me.grpcanalESQ.ResumeLayout(False)
        Me.grpcanalESQ.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpprincipal As System.Windows.Forms.GroupBox
    Friend WithEvents txtrugPR As System.Windows.Forms.TextBox
    Friend WithEvents txtZPR As System.Windows.Forms.TextBox
    Friend WithEvents txtalturaPR As System.Windows.Forms.TextBox
    Friend WithEvents txtlargPR As System.Windows.Forms.TextBox
    Friend WithEvents lblasp As System.Windows.Forms.Label
    Friend WithEvents lblz As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents grpcanalESQ As System.Windows.Forms.GroupBox
    Friend WithEvents txtrugESQ As System.Windows.Forms.TextBox
    Friend WithEvents txtzESQ As System.Windows.Forms.TextBox
    Friend WithEvents txtlargESQ As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtrugDIR As System.Windows.Forms.TextBox
    Friend WithEvents txtzDIR As System.Windows.Forms.TextBox
    Friend WithEvents txtlargDIR As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmdvoltar4 As System.Windows.Forms.Button
    Friend WithEvents CmdProx4 As System.Windows.Forms.Button
    Friend WithEvents aux As System.Windows.Forms.Label
    Friend WithEvents txtdecliv As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblaviso As System.Windows.Forms.Label
    Friend WithEvents txtvazao As System.Windows.Forms.TextBox
End Class
