''' <summary>
''' Sizes an open channel from the design flow, bed slope and aspect ratio by solving Manning's
''' equation for depth with a blended roughness, then fills the results form and shows it inside the
''' Pai MDI parent. The public fields keep the computed section values between the calculation and
''' the display step. Key handling moves focus on Enter and swaps the decimal key to the one the
''' current culture uses.
''' </summary>
Public Class dim_ret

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
                ' CDbl throws on empty or non-numeric text; the Catch then shows a message and
                ' leaves before any result is written.
                .Q = CDbl(txtvazao.Text)
                .I = CDbl(txtdeclfundo.Text)
                .m = CDbl(txtm.Text)
                ' With Z at 0 the section is rectangular, so each sqrt(1+Z^2) term is 1 and the
                ' wetted perimeter per unit depth is m+2.
                .Z = 0


                resultados_dim.rel = "Vazão de projeto (m³/s)= " & txtvazao.Text & vbNewLine & "Declividade de fundo (m/m)= " & txtdeclfundo.Text & vbNewLine & "Razão de aspecto (m=b/y)= " & txtm.Text

                ' The squared bed roughness (RugF) and wall roughness (RugT) are weighted by bed
                ' width m and by the two wall lengths per unit depth; if both are 0.015 the result
                ' is 0.015.
                Rug = Math.Sqrt((.m * .RugF ^ 2 + 2 * Math.Sqrt(1 + .Z ^ 2) * .RugT ^ 2) / (.m + 2 * Math.Sqrt(1 + .Z ^ 2)))
                MM = (Rug * .Q / .I ^ (1 / 2)) ^ (3 / 8)
                K = ((((.m + .Z) ^ (5 / 3)) / ((.m + 2 * Math.Sqrt(1 + .Z ^ 2)) ^ (2 / 3))) ^ (3 / 8))
                Y = MM / K
                B = .m * Y
                A = (.m + .Z) * Y ^ 2
                Vmed = .Q / A
                HM = A / (B + 2 * .Z * Y)
                ' Froude number from mean velocity and hydraulic depth HM, with g=9.81.
                Fr = Vmed / (9.81 * HM) ^ (1 / 2)
                T = B + (2 * .Z * Y)


            End With


        Catch ex As Exception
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
        resultados_dim.FormBorderStyle = FormBorderStyle.FixedToolWindow
        resultados_dim.Dock = DockStyle.Fill
    End Sub

    Private Sub cmdvoltar4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdvoltar4.Click
        Me.Hide()
        problema.MdiParent = Pai
        problema.Show()
    End Sub

    Private Sub FKeyPress(ByVal sender As Object, _
  ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter in a text box is swallowed and sent on as Tab, moving focus to the next field.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            If TypeOf Me.ActiveControl Is System.Windows.Forms.TextBox Then
                e.Handled = True
                SendKeys.Send("{TAB}")
            End If
        End If

        ' A comma or period is replaced with the culture's decimal separator, so that CDbl can
        ' read the number.
        If System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "." And e.KeyChar = "," Then
            e.Handled = True
            SendKeys.Send(".")
        ElseIf System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," And e.KeyChar = "." Then
            e.Handled = True
            SendKeys.Send(",")
        End If
    End Sub
End Class
