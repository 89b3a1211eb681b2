Public Class verif_circmista
    ''' <summary>
    ''' Results of the last calculation, kept as public fields so other code can read them after the
    ''' click handler runs.
    ''' </summary>
    Public Rug, MM, HM, B, K, Y, Vmed, A, T, Fr As Double
    Public ACT(10) As Double
    Public R, Q, m, Z As Double
    Private Sub CmdProx4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdProx4.Click
        Try
            With Pai
                R = txtraio.Text
                .I = txtdeclfundo.Text
                Y = txtaltura.Text
                Z = txtZ.Text
                resultados_dim.rel = "Declividade de fundo (m/m) = " & txtdeclfundo.Text & vbCrLf & "Raio do fundo (m)=" & txtraio.Text & vbCrLf & "Declividade de talude (zH:1V)=" & txtZ.Text & vbCrLf & "Altura de água  (m)= " & txtaltura.Text

                ' Arc angle of the circular bottom on each side, in radians, reached where the
                ' side slope meets the arc tangentially. For Z = 1 it is π/2 − π/4 ≈ 0.785.
                ACT(10) = Math.PI / 2 + Math.Atan(-Z)
                ' Depth as a multiple of the bottom radius. The formulas below work in this
                ' dimensionless form and scale back by R or R².
                m = Y / R
                ' Root of a weighted mean of the squares of Pai.RugF and Pai.RugT. The weights are
                ' the arc angle and the straight-side term, each divided by R.
                Rug = Math.Sqrt((ACT(10) * .RugF ^ 2 + ((m - 1) * Math.Sqrt(1 + Z ^ 2) + Z) * .RugT ^ 2) / ((m - 1) * Math.Sqrt(1 + Z ^ 2) + Z + ACT(10)))
                K = ((1 / Z * ((m * Z + Math.Sqrt(1 + Z ^ 2) - Z) ^ 2 - (1 - Z * ACT(10)))) ^ (5 / 3) / (2 / Z * ((Z * (m - 1) + Math.Sqrt(1 + Z ^ 2)) * Math.Sqrt(1 + Z ^ 2) - (1 - Z * ACT(10)))) ^ (2 / 3)) ^ (3 / 8)
                MM = R * K
                Q = (MM ^ (8 / 3) * Math.Sqrt(.I) / Rug)
                ' Same bracket as the numerator of K, scaled by R², giving the wetted area in m².
                A = R ^ 2 / Z * ((m * Z + Math.Sqrt(1 + Z ^ 2) - Z) ^ 2 - (1 - Z * ACT(10)))
                Vmed = Q / A
                T = 2 * R * (Z * (m - 1) + Math.Sqrt(1 + Z ^ 2))
                Vmed = Q / A
                HM = A / T
                ' Froude number with g = 9.81 and hydraulic depth A/T. A Z of 0 raises no error
                ' here: the 1/Z terms give Infinity or NaN results instead.
                Fr = Vmed / (9.81 * HM) ^ (0.5)
            End With
        Catch ex As Exception
            ' Reached when a textbox cannot be converted to Double. The early exit leaves the
            ' results form untouched.
            MsgBox("Erro: Campo vazio ou invalido", MsgBoxStyle.Critical, "Erro")
            Exit Sub
        End Try

        With resultados_dim
            .Label1.Text = "Rugosidade (SI)="
            .Label2.Text = "Ângulo de Talude (zH:1V)="
            .Label3.Text = "Lâmina (m)="
            .Label4.Text = "Raio de Fundo (m)="
            .Label5.Text = "Área Molhada (m²)="
            .Label6.Text = "Largura da Superfície (m)="
            .Label7.Text = "Velocidade Média (m/s)="
            .Label8.Text = "Vazão (m³/s)="
            .Label9.Text = "Froude ="
            .Label10.Text = "Declividade de Fundo (m/m)="
            .TextBox1.Text = Format(Rug, "0.000")
            .TextBox2.Text = Format(Z, "#0.00#")
            .TextBox3.Text = Format(Y, "#0.00")
            .TextBox4.Text = Format(R, "##0.00")
            .TextBox5.Text = Format(A, "###0.00")
            .TextBox6.Text = Format(T, "#0.00")
            .TextBox7.Text = Format(Vmed, "#0.00")
            .TextBox8.Text = Format(Q, "###0.00")
            .TextBox9.Text = Format(Fr, "#0.00")
            .TextBox10.Text = Format(Pai.I, "0.00000")
        End With

        ' Shows the results as an MDI child of Pai that fills the parent window.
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
    Private Sub FKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter in a textbox moves focus to the next control instead of being typed.
        If e.KeyChar = Convert.ToChar(Keys.Enter) AndAlso TypeOf Me.ActiveControl Is TextBox Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
        ' Rewrites a typed comma or point as the current culture's decimal separator. The
        ' culture-dependent Double conversions above then read it correctly.
        If System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "." And e.KeyChar = "," Then
            e.Handled = True
            SendKeys.Send(".")
        ElseIf System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," And e.KeyChar = "." Then
            e.Handled = True
            SendKeys.Send(",")
        End If
    End Sub
End Class
