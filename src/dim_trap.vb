''' <summary>
''' Sizes a trapezoidal channel from the design flow, bed slope, aspect ratio m and side slope z,
''' which are read from text boxes into properties on Pai. The click handler derives the results in
''' order, with each step using the ones before it, and keeps them in the public fields. It then
''' fills resultados_dim and shows that form inside Pai. A key handler turns Enter into Tab and maps
''' the comma and period keys to the current culture's decimal separator.
''' </summary>
Public Class dim_trap
    Public Rug As Double
    Public MM As Double
    Public HM As Double
    Public B As Double
    Public K As Double
    Public Y As Double
    Public Vmed As Double
    Public A As Double
    Public T As Double
    Public Fr As Double


    Private Sub CmdProx4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdProx4.Click
        Try
            With Pai
                .Q = Me.txtvazao.Text
                .I = Me.txtdeclfundo.Text
                .m = Me.txtm.Text
                .Z = Me.txtZ.Text
                resultados_dim.rel = "Vazão de projeto (m³/s)= " & txtvazao.Text & vbCrLf + "Declividade de fundo (m/m)= " & txtdeclfundo.Text & vbCrLf + "Razão de aspecto (m=b/y)= " & txtm.Text & vbCrLf + "Declividade de talude (zH:1V)= " & txtZ.Text

                ' Per unit depth, the bed adds m and the two banks add 2√(1+z²) to the wetted
                ' perimeter, and Rug is the root of the perimeter-weighted mean of the squared
                ' roughnesses. For example, m=2 and z=0 give √((2·RugF²+2·RugT²)/4).
                Rug = Math.Sqrt((.m * .RugF ^ 2.0 + 2.0 * Math.Sqrt(1.0 + .Z ^ 2.0) * .RugT ^ 2.0) / ((.m + 2.0 * Math.Sqrt(1.0 + .Z ^ 2.0))))
                ' Manning's equation with A=(m+z)y² and P=(m+2√(1+z²))y, raised to the power 3/8,
                ' becomes MM=K·y. That is why Y=MM/K.
                MM = ((Rug * .Q / (.I ^ 0.5)) ^ (3.0 / 8.0))
                K = (((.m + .Z) ^ (5.0 / 3.0) / (.m + 2.0 * Math.Sqrt(1.0 + .Z ^ 2.0)) ^ (2.0 / 3.0)) ^ (3.0 / 8.0))
                Y = MM / K
                B = .m * Y
                A = ((.m + .Z) * Y ^ 2.0)
                Vmed = .Q / A
                HM = A / (B + 2.0 * .Z * Y)
                ' g is taken as 9.81 m/s².
                Fr = Vmed / (9.81 * HM) ^ 0.5
                T = B + 2.0 * .Z * Y
            End With

        Catch ex As Exception
            ' Any exception in the block, such as text that fails to convert, ends the handler
            ' before the results form is touched.
            MsgBox("Erro: Campo vazio ou invalido", MsgBoxStyle.Critical, "Erro")
            Exit Sub
        End Try

        With resultados_dim
            .Label1.Text = "Rugosidade (SI)="
            .Label2.Text = "Ângulo de Talude (zH:1V)="
            .Label3.Text = "Lâmina (m)="
            .Label4.Text = "Largura de Fundo (m)="
            .Label5.Text = "Área Molhada (m²)="
            .Label6.Text = "Largura da Superfície (m)="
            .Label7.Text = "Velocidade Média (m/s)="
            .Label8.Text = "Vazão (m³/s)="
            .Label9.Text = "Froude ="
            .Label10.Text = "Declividade de Fundo (m/m)="

            .TextBox1.Text = Format(Rug, "0.000")
            .TextBox2.Text = Format(Pai.Z, "#0.00#")
            .TextBox3.Text = Format(Y, "#0.00")
            .TextBox4.Text = Format(B, "##0.00")
            .TextBox5.Text = Format(A, "###0.00")
            .TextBox6.Text = Format(T, "#0.00")
            .TextBox7.Text = Format(Vmed, "#0.00")
            .TextBox8.Text = Format(Pai.Q, "###0.00")
            .TextBox9.Text = Format(Fr, "#0.00")
            .TextBox10.Text = Format(Pai.I, "0.00000")
        End With
        Me.Hide()
        resultados_dim.MdiParent = Pai
        resultados_dim.Show()
        resultados_dim.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedToolWindow
        resultados_dim.Dock = DockStyle.Fill
    End Sub

    Private Sub cmdvoltar4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdvoltar4.Click
        Me.Hide()
        problema.MdiParent = Pai
        problema.Show()
    End Sub

    Private Sub FKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Me.KeyPress
        ' Pressing Enter in a text box moves the focus to the next control.
        If e.KeyChar = Convert.ToChar(Keys.Return) AndAlso TypeOf ActiveControl Is TextBox Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
        ' The typed separator is swallowed and resent as the culture's own separator. The resent
        ' key matches neither branch, so it does not loop.
        If System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "." And e.KeyChar = "," Then
            e.Handled = True
            SendKeys.Send(".")
        ElseIf System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," And e.KeyChar = "." Then
            e.Handled = True
            SendKeys.Send(",")
        End If
    End Sub

End Class
