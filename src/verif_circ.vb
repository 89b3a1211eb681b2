''' <summary>
''' Sizes a partially full circular conduit from its diameter, bed slope and depth ratio, then shows
''' the hydraulic results and handles navigation between forms. The Next handler reads the inputs
''' into the shared Pai form (I, m) and into its own fields. It derives the wetted-section geometry
''' from the central angle and replaces Pai.Q with the Manning discharge, using Pai.Rug as the
''' roughness. It then fills and shows resultados_dim. The key handler turns Enter into Tab and
''' swaps the typed decimal separator so the text boxes parse under the current culture.
''' </summary>
Public Class verif_circ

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
    Public X As Double
    Public TET As Double
    Public K1 As Double
    Public AA As Double
    Public BB As Double
    Public D As Double

    Private Sub cmdvoltar4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdvoltar4.Click
        Me.Hide()
        problema.MdiParent = Pai
        problema.Show()

    End Sub

    Private Sub CmdProx4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdProx4.Click
        Try

            With Pai

                ' Text converts implicitly, so empty or non-numeric input throws and is caught
                ' below, and this form stays on screen.
                D = txtD.Text
                .I = txtdeclifundo.Text
                .m = txtm.Text
                ' The report text holds the raw inputs and is set before any computation, so it
                ' stays set even when a later step fails and the Catch exits.
                resultados_dim.rel = "Diametro (m)=" & txtD.Text & vbCrLf & "Declividade de fundo (m/m)=" & txtdeclifundo.Text & vbCrLf & "Razão de aspecto (m=y/D)=" & txtm.Text

                MM = (.Rug * .Q / (.I ^ 0.5)) ^ (3 / 8)
                X = 1.0 - (2.0 * .m)
                ' TET is the central angle under the water surface and equals 2·acos(1 − 2m); for
                ' example, m = 0.25 gives X = 0.5 and TET = 2π/3. With m = 0 the division gives
                ' infinity rather than an exception, and m outside 0..1 gives NaN, so neither case
                ' reaches the Catch.
                TET = 2.0 * (Math.PI / 2 - Math.Atan(X / Math.Sqrt(1.0 - X ^ 2)))
                AA = (TET - Math.Sin(TET)) / 8
                BB = ((1 - (Math.Sin(TET) / TET)) / 4) ^ (2 / 3)
                ' AA is the area divided by D² and BB is (R/D)^(2/3), so MM^(8/3) = A·R^(2/3),
                ' which the next statement feeds into Manning's equation.
                K1 = (AA * BB) ^ (3 / 8)
                MM = D * K1

                .Q = MM ^ (8 / 3) * Math.Sqrt(.I) / .Rug


                ' Top width is the chord of the central angle; with D = 1 and m = 0.5 it is 1 m,
                ' giving HM ≈ 0.393 m.
                B = D * Math.Sin(TET / 2)
                ' Example: D = 1 and m = 0.5 give TET = π and A ≈ 0.393 m².
                A = (D ^ 2) * (TET - Math.Sin(TET)) / 8
                Vmed = .Q / A
                HM = A / B
                ' Froude number uses the hydraulic depth A/B and g = 9.81 m/s².
                Fr = Vmed / (9.81 * HM) ^ 0.5

                Y = .m * D

            End With


        Catch ex As Exception
            MsgBox("Erro: Campo vazio ou invalido", MsgBoxStyle.Critical, "Erro")
            Exit Sub
        End Try
        With resultados_dim
            .Label1.Text = "Rugosidade (SI)="
            .Label2.Text = "Lâmina (m)="
            .Label3.Text = "Diâmetro (m)="
            .Label4.Text = "Largura de Topo (m)="
            .Label5.Text = "Área Molhada (m²)="
            .Label6.Text = "Velocidade Média (m/s)="
            .Label7.Text = "Vazão (m³/s)="
            .Label8.Text = "Froude ="
            .Label9.Text = "Declividade de Fundo (m/m)="
            .Label10.Visible = False
            .TextBox10.Visible = False
            ' Pai.Q now holds the discharge computed above, not the value it had before.
            .TextBox1.Text = Format(Pai.Rug, "0.000")
            .TextBox2.Text = Format(Y, "#0.00#")
            .TextBox3.Text = Format(D, "##0.00#")
            .TextBox4.Text = Format(B, "###0.00#")
            .TextBox5.Text = Format(A, "#0.00")
            .TextBox6.Text = Format(Vmed, "#0.00")
            .TextBox7.Text = Format(Pai.Q, "###0.00#")
            .TextBox8.Text = Format(Fr, "#0.00")
            .TextBox9.Text = Format(Pai.I, "0.00000")


        End With
        Me.Hide()
        resultados_dim.MdiParent = Pai
        resultados_dim.Show()
        resultados_dim.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedToolWindow
        resultados_dim.Dock = DockStyle.Fill
    End Sub

    Private Sub FKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            ' se este for o caso, indico que a tecla já foi tratada
            If TypeOf Me.ActiveControl Is TextBox Then
                e.Handled = True
                ' com isto, simulo a pressão da tecla TAB
                SendKeys.Send("{TAB}")
            End If
        End If

        'Caso o separador decimal seja o ponto
        If Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "." And e.KeyChar = "," Then
            e.Handled = True
            SendKeys.Send(".")
            'Caso o separador decimal seja a vírgula
        ElseIf Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," And e.KeyChar = "." Then
            'Cancela o evento
            e.Handled = True
            'Simula a tecla vírgula
            System.Windows.Forms.SendKeys.Send(",")
        End If

    End Sub
End Class
