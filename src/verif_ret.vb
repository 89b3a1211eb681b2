''' <summary>
''' Checks a rectangular open channel: it reads bottom width, bottom slope and water depth from the
''' text boxes and computes the channel's flow properties, including roughness, velocity, discharge
''' and Froude number. Results go partly to public fields and partly to shared fields on Pai (I, Z,
''' m, Q), and the roughness also reads Pai's RugF and RugT. The labels and text boxes of
''' resultados_dim are filled from these values, and that form is then shown inside Pai. Key
''' handling turns Enter into Tab and swaps the decimal separator so typed numbers match the current
''' culture.
''' </summary>
Public Class verif_ret

    ''' <summary>
    ''' These fields hold the latest results of CmdProx4_Click, which formats them into
    ''' resultados_dim.
    ''' </summary>
    Public Rug, Rh, HM, B, K, Y, Vmed, A, T, Fr, P As Double

#Region "Verificação"

    Private Sub CmdProx4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdProx4.Click
        ' método de cálculo para seções retangulares
        Try
            With Pai
                ' The text is implicitly converted to Double, so an empty or non-numeric entry
                ' jumps to the Catch, which shows a message and leaves before any result is shown.
                B = txtlargurafundo.Text
                .I = txtdeclfundo.Text
                Y = txty.Text
                ' Setting the side slope to zero makes the walls vertical, so A = B·Y, P = B + 2Y
                ' and T = B; for example B = 2 and Y = 1 give A = 2, P = 4 and Rh = 0.5.
                .Z = 0
                resultados_dim.rel = "Declividade de fundo (m/m)= " & txtdeclfundo.Text & _
                               vbNewLine & "Largura de fundo (m)=" & txtlargurafundo.Text & _
                               vbNewLine & "Altura de água (m)= " & txty.Text & _
                               vbNewLine & "Declividade do talude (zH:1V) = 0"


                ' fórmulas
                A = (B + .Z * Y) * Y
                P = B + 2 * Y * Math.Sqrt(1 + .Z ^ 2) 'perímetro molhado
                Rh = A / P 'raio Hidráulico
                T = B + 2 * Y * .Z 'largura da superfície
                .m = B / Y
                ' This blends the bottom and wall roughness, weighting the bottom by m = B/Y and
                ' each wall by its length factor, which is 1 here. With m = 2 and equal RugF and
                ' RugT, Rug equals that common value.
                Rug = Math.Sqrt((.m * .RugF ^ 2 + 2 * Math.Sqrt(1 + .Z ^ 2) * .RugT ^ 2) / (.m + 2 * Math.Sqrt(1 + .Z ^ 2)))
                ' This is Manning's equation, V = √I · Rh^(2/3) / n.
                Vmed = Math.Sqrt(.I) * Rh ^ (2 / 3) / Rug
                .Q = Vmed * A
                ' Hydraulic depth is A divided by the top width; with vertical walls it equals Y.
                HM = (A) / (B + 2 * .Z * Y)


                ' The Froude number uses g = 9.81 m/s². Values above 1 mean supercritical flow.
                Fr = Vmed / (9.81 * HM) ^ 0.5
            End With
        Catch ex As Exception
            MsgBox("Erro: Campo vazio ou invalido", vbCritical, "Erro")
            Exit Sub
        End Try

        ' montagem da página de resultados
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

#End Region

#Region "Vírgula ou Ponto"
    Private Sub FKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter move para o próximo controle 
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            ' Only text boxes turn Enter into Tab, which moves focus to the next field.
            If TypeOf Me.ActiveControl Is TextBox Then
                e.Handled = True
                SendKeys.Send("{TAB}")

            End If
        End If
        ' verifica vírgula ou ponto e troca se necessário
        If System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "." _
             And e.KeyChar = "," Then
            ' The swap keeps typed values parseable by the culture-dependent conversions in
            ' CmdProx4_Click.
            e.Handled = True
            'transforma a virgula pressionada em ponto na caixa de texto
            SendKeys.Send(".")            ' Simula pressionar a tecla ponto
        ElseIf System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," _
                   And e.KeyChar = "." Then
            e.Handled = True
            'transforma o ponto pressionado na caixa de texto em virgula
            SendKeys.Send(",")

        End If
    End Sub
#End Region

End Class
