''' <summary>
''' Sizes a rectangular open channel by Manning's equation with a composite roughness, solving for
''' water depth when bottom width is entered or for bottom width when depth is entered. The button
''' handler reads flow and slope into Pai, seeds two guesses and refines them by a secant iteration.
''' Fsub or F1 compute the residual and newton or newton1 the next iterate, all passing values
''' through the shared fields YYY, B, Rug and JJ and the F, YY and BB arrays. Geometry, velocity and
''' Froude number then go to resultados_dim, which takes this form's place. The key handler turns
''' Enter into Tab and typed decimal keys into the culture's separator.
''' </summary>
Public Class det_ret
    Public YY(22), YYY, B, F(22), FF, Rug, JJ, erro, Y, A, T As Double
    Public Rh, Vmed, Fr, Hm, P As Double
    Public BB(22) As Double
    Public Sub Fsub()
        ' Manning residual in dimensionless form: zero when the section term of YYY/B equals
        ' Rug·Q/(B^(8/3)·√I). The caller must set YYY, B and Rug first, and the result is left in
        ' FF.
        FF = ((YYY / B) ^ (5 / 3)) * ((1 + (YYY / B) * Pai.Z) ^ (5 / 3)) / ((1 + 2 * (YYY / B) * Math.Sqrt(1 + Pai.Z ^ 2)) ^ (2 / 3)) - Rug * Pai.Q / ((B ^ (8 / 3)) * Math.Sqrt(Pai.I))
    End Sub
    Private Sub newton()
        ' Secant step that needs YY and F at JJ-1 and JJ. With YY = 1.0 and 1.1 and F = -0.2 and
        ' 0.1, it gives (0.1·1.0 − 1.1·(−0.2))/0.3 ≈ 1.0667.
        YY(JJ + 1) = (F(JJ) * YY(JJ - 1) - YY(JJ) * F(JJ - 1)) / (F(JJ) - F(JJ - 1))
    End Sub

    Public Sub newton1()
        ' The same secant step, applied to the widths in BB.
        BB(JJ + 1) = (F(JJ) * BB(JJ - 1) - BB(JJ) * F(JJ - 1)) / (F(JJ) - F(JJ - 1))
    End Sub

    Public Sub F1()
        ' Both terms of the Fsub residual are inverted, so this vanishes at the same point; it is
        ' used when B is the unknown.
        FF = (1 + 2 * (YYY / B) * Math.Sqrt(1 + Pai.Z ^ 2)) ^ (2 / 3) / ((YYY / B) ^ (5 / 3) * (1 + (YYY / B) * Pai.Z) ^ (5 / 3)) - (B ^ (8 / 3) * Math.Sqrt(Pai.I)) / (Rug * Pai.Q)
    End Sub

    Private Sub CmdProx4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdProx4.Click
        With Pai
            Try
                ' Text is converted implicitly to Double under the current culture; empty or
                ' non-numeric text throws and is caught below.
                .Q = txtvazao.Text
                .I = txtdeclfundo.Text
                ' With Z at zero, every Z term below reduces to a rectangular section.
                .Z = 0
                If chklam.Checked = True Then B = txtentrada.Text Else Y = txtentrada.Text
            Catch ex As Exception
                MsgBox("Erro: Campo vazio ou invalido", MsgBoxStyle.Critical, "Erro")
                Exit Sub
            End Try
            If chklam.Checked = True Then
                'verifica se o botao esta pressionado
                resultados_dim.rel = "Vazão de projeto (m³/s)= " & txtvazao.Text & vbCrLf & _
                                     "Declividade de fundo (m/m)= " & txtdeclfundo.Text & vbCrLf & _
                                     "Declividade de talude (zH:1V)= 0" & vbCrLf & _
                                     "Largura do fundo (m)= " & txtentrada.Text
                ' Wide-channel first guess from q = y^(5/3)·√I/n; for example n=0.015, Q=10, B=5
                ' and I=0.001 give 0.9487^0.6 ≈ 0.969 m.
                YY(1) = ((.RugF * .Q) / (B * Math.Sqrt(.I))) ^ (0.6)
                YYY = YY(1)
                ' Composite roughness as the root of bottom and wall roughness squared, weighted
                ' by perimeter share. B/Y=5, RugF=0.015 and RugT=0.02 give
                ' √((5·0.000225+2·0.0004)/7) ≈ 0.0166. It is recomputed whenever B/Y changes.
                Rug = Math.Sqrt(((B / YYY * (.RugF) ^ 2) + 2 * Math.Sqrt(1 + .Z ^ 2) * (.RugT ^ 2)) / (B / YYY + 2 * Math.Sqrt(1 + .Z ^ 2)))
                Call Fsub()
                F(1) = FF
                ' A second seed 10% higher supplies the secant's two starting points.
                YY(2) = 1.1 * YY(1)
                YYY = YY(2)
                Rug = Math.Sqrt(((B / YYY * (.RugF) ^ 2) + 2 * Math.Sqrt(1 + .Z ^ 2) * (.RugT ^ 2)) / (B / YYY + 2 * Math.Sqrt(1 + .Z ^ 2)))
                Call Fsub()
                F(2) = FF
                For JJ = 2 To 15
                    Call newton()
                    YYY = YY(JJ + 1)
                    ' Relative change between iterates; the loop stops at 1% or after YY(16). A
                    ' NaN also ends it, because the comparison is then false.
                    erro = Math.Abs((YY(JJ + 1) - YY(JJ)) / YY(JJ + 1))
                    If Not (erro > 0.01) Then Exit For
                    Rug = Math.Sqrt(((B / YYY * (.RugF) ^ 2) + 2 * Math.Sqrt(1 + .Z ^ 2) * (.RugT ^ 2)) / (B / YYY + 2 * Math.Sqrt(1 + .Z ^ 2)))
                    Call Fsub()
                    F(JJ + 1) = FF
                Next JJ
            Else
                resultados_dim.rel = "Vazão de projeto (m³/s)= " & txtvazao.Text & vbCrLf & _
                                     "Declividade de fundo (m/m)= " & txtdeclfundo.Text & vbCrLf & _
                                     "Declividade de talude (zH:1V)= 0" & vbCrLf & _
                                     "Altura de água (m)= " & txtentrada.Text
                ' Width first guess from the same wide-channel relation, solved for B.
                BB(1) = (.RugF * .Q) / (Y ^ (5 / 3) * Math.Sqrt(.I))
                YYY = Y
                B = BB(1)
                Rug = Math.Sqrt(((B / YYY * (.RugF) ^ 2) + 2 * Math.Sqrt(1 + .Z ^ 2) * (.RugT ^ 2)) / (B / YYY + 2 * Math.Sqrt(1 + .Z ^ 2)))
                Call F1()
                F(1) = FF
                BB(2) = 1.05 * BB(1)
                YYY = Y
                B = BB(2)
                Rug = Math.Sqrt(((B / YYY * (.RugF) ^ 2) + 2 * Math.Sqrt(1 + .Z ^ 2) * (.RugT ^ 2)) / (B / YYY + 2 * Math.Sqrt(1 + .Z ^ 2)))
                Call F1()
                F(2) = FF
                For JJ = 2 To 20
                    Call newton1()
                    B = BB(JJ + 1)
                    erro = Math.Abs((BB(JJ + 1) - BB(JJ)) / BB(JJ + 1))
                    ' A tighter 0.1% tolerance is used here, with at most 19 steps.
                    If Not (erro > 0.001) Then Exit For
                    Rug = Math.Sqrt(((B / YYY * (.RugF) ^ 2) + 2 * Math.Sqrt(1 + .Z ^ 2) * (.RugT ^ 2)) / (B / YYY + 2 * Math.Sqrt(1 + .Z ^ 2)))
                    Call F1()
                    F(JJ + 1) = FF
                Next JJ
            End If
            ' In the width branch YYY still holds the entered depth, so Y is unchanged there.
            Y = YYY
            A = (B + .Z * Y) * Y
            P = B + 2 * Y * Math.Sqrt(1 + .Z ^ 2)
            Rh = A / P
            T = B + 2 * Y * .Z
            Vmed = (Math.Sqrt(.I) * (Rh ^ (2 / 3))) / Rug
            ' Hydraulic depth A/T feeds the Froude number with g = 9.81.
            Hm = A / (B + 2 * .Z * Y)
            Fr = Vmed / (9.81 * Hm) ^ 0.5
        End With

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
        ' The results form is shown as an MDI child of Pai and fills it.
        Me.Hide()
        resultados_dim.MdiParent = Pai
        resultados_dim.Show()
        resultados_dim.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedToolWindow
        resultados_dim.Dock = Windows.Forms.DockStyle.Fill
    End Sub

    Private Sub cmdvoltar4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdvoltar4.Click
        Me.Hide()
        problema.MdiParent = Pai
        problema.Show()
    End Sub

    Private Sub chklam_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chklam.CheckedChanged
        ' Runs on every change of chklam, whether it is checked or unchecked.
        lblentrada.Text = "Largura de fundo ( m ):"
        lblentrada.Location = New Point(88, 77)
    End Sub

    Private Sub chkfundo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkfundo.CheckedChanged
        lblentrada.Text = "Lâmina da água ( m ):"
        lblentrada.Location = New Point(97, 77)
    End Sub

    Private Sub FKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter inside a text box moves focus, as Tab would.
        If (e.KeyChar = Convert.ToChar(Keys.Return) AndAlso TypeOf Me.ActiveControl Is TextBox) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
        ' Rewrites the typed separator to the culture's, so the implicit conversions above accept
        ' the number.
        If (System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "." And e.KeyChar = ",") Then
            e.Handled = True
            SendKeys.Send(".")
        ElseIf (System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," And e.KeyChar = ".") Then
            e.Handled = True
            SendKeys.Send(",")
        End If
    End Sub
End Class
