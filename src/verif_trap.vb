''' <summary>
''' Computes flow in a trapezoidal channel from the bottom width, bottom slope, water depth and side
''' slope typed into this form. It derives the wetted area, perimeter, hydraulic radius, top width,
''' a composite roughness, the mean velocity, the discharge and the Froude number. Values are kept
''' partly in this form's public fields and partly on Pai, which also supplies RugF and RugT.
''' Results go into resultados_dim's labels and boxes before that form is shown inside Pai.
''' </summary>
Public Class verif_trap
    Public Rug As Double
    Public Rh As Double
    Public HM As Double
    Public B As Double
    Public K As Double
    Public Y As Double
    Public Vmed As Double
    Public A As Double
    Public T As Double
    Public Fr As Double
    Public P As Double

    Private Sub CmdProx4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdProx4.Click
        Try


            With Pai
                ' Text converts implicitly to Double under the current culture, so an empty or
                ' non-numeric box throws and lands in the Catch.
                B = txtlargurafundo.Text
                .I = txtdeclfundo.Text
                Y = txty.Text
                .Z = txtZ.Text

                resultados_dim.rel = "Declividade de fundo (m/m)= " & txtdeclfundo.Text & vbCrLf & _
                    "Largura de fundo (m)=" & txtlargurafundo.Text & vbCrLf & _
                    "Altura de água (m)= " & txty.Text & vbCrLf & _
                    "Declividade do talude (zH:1V) = " & txtZ.Text


                ' Example: B=2, Z=1, Y=1 gives A=3, P=2+2·√2≈4.83, Rh≈0.62, T=4.
                A = (B + .Z * Y) * Y

                P = B + 2 * Y * Math.Sqrt(1 + (.Z ^ 2))
                Rh = A / P
                T = B + 2 * Y * .Z
                .m = B / Y
                ' Weighted root-mean-square of bottom and wall roughness, weighting bottom by
                ' m=B/Y and walls by 2√(1+Z²); equal RugF and RugT return that same value.
                Rug = Math.Sqrt(((.m * (.RugF ^ 2)) + 2 * Math.Sqrt(1 + .Z ^ 2) * (.RugT ^ 2)) / (.m + 2 * Math.Sqrt(1 + .Z ^ 2)))
                ' Manning's formula: V = √I · Rh^(2/3) / n.
                Vmed = Math.Sqrt(.I) * Rh ^ (2 / 3) / Rug
                .Q = Vmed * A

                ' Hydraulic depth A/T; the denominator matches T above.
                HM = A / (B + 2 * .Z * Y)
                ' Froude number with g=9.81 m/s²; below 1 the flow is subcritical.
                Fr = Vmed / ((9.81 * HM) ^ 0.5)
            End With
        Catch ex As Exception
            ' Exiting here leaves resultados_dim untouched and keeps this form visible.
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
    Private Sub FKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter acts like Tab, moving focus to the next control.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            If TypeOf Me.ActiveControl Is TextBox Then
                e.Handled = True
                SendKeys.Send("{TAB}")
            End If
        End If
        ' Typed comma or dot is swapped for the culture's decimal separator so the conversions
        ' above parse it.
        If System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "." And e.KeyChar = "," Then
            e.Handled = True
            SendKeys.Send(".")
        ElseIf System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," And e.KeyChar = "." Then
            e.Handled = True
            SendKeys.Send(",")
        End If
    End Sub
End Class
