Public Class dim_circmista

    Public Rug As Double 'rugosidade interpolada
    Public MM As Double 'parametro para ajuste mizuno
    Public HM As Double 'profundidade média hidraulica
    Public B As Double 'largura de fundo
    Public K As Double 'parametro para ajuste mixuto
    Public Y As Double 'altura de agua
    Public Vmed As Double 'velocidade media
    Public A As Double 'area molhada
    Public T As Double 'largura de agua
    Public Fr As Double 'froude
    Public ACT(10) As Double 'angulo central do talude
    Public R As Double


    Private Sub CmdProx4_Click(sender As System.Object, e As System.EventArgs) Handles CmdProx4.Click
        'Coleta dados
        Try
            With Pai
                ' CDbl follows the current culture. Empty or non-numeric text throws and is caught
                ' below.
                .Q = CDbl(txtvazao.Text)
                .I = CDbl(txtdeclfundo.Text)
                .m = CDbl(txtm.Text) 'm = S/y ( m0 no fortran)
                .Z = CDbl(txtZ.Text)
                'coleta dados em string na janela de resultados
                resultados_dim.rel = "Declividade de fundo (m/m)= " & txtdeclfundo.Text & vbNewLine & "Vazão (m³/s)=" & txtvazao.Text & vbNewLine & "Razão de aspecto (m=b/y)" & txtm.Text & vbNewLine & "Declividade do talude (zH:1V) = " & txtZ.Text
                'inicio dos cálculos
                ACT(1) = Math.PI / 2 + Math.Atan(-.Z) 'angulo central talude (.Z = declividade do talude)
                'Rugosidade composta para .CFtTC ==> Canal de seção mista ==> .RugT = Rugosidade da parte trapezoidal = .RugF = Rugosidade da parte circular
                Rug = Math.Sqrt((ACT(1) * .RugF ^ 2 + ((.m - 1) * Math.Sqrt(1 + .Z ^ 2) + .Z) * .RugT ^ 2) / ((.m - 1) * Math.Sqrt(1 + .Z ^ 2) + .Z + ACT(1)))
                'interpolação das rugosidades
                MM = (Rug * .Q / (.I) ^ 0.5) ^ (0.375)
                ' K depends only on m and Z. Its numerator base is the same area factor used for A
                ' below, so A = R²·(that factor). A Z of zero divides by zero and gives Infinity
                ' or NaN instead of an exception.
                K = ((1 / .Z * ((.m * .Z + Math.Sqrt(1 + .Z ^ 2) - .Z) ^ 2 - (1 - .Z * ACT(1)))) ^ (5 / 3) / (2 / .Z * ((.Z * (.m - 1) + Math.Sqrt(1 + .Z ^ 2)) * Math.Sqrt(1 + .Z ^ 2) - (1 - .Z * ACT(1)))) ^ (2 / 3)) ^ (0.375)
                ' Manning gives n·Q/√I = R^(8/3)·K^(8/3), so MM and K both carry the 3/8 power and
                ' R is their ratio.
                R = MM / K 'raio de fundo interpolado
                Y = .m * R 'altura de água
                A = R ^ 2 / .Z * ((.m * .Z + Math.Sqrt(1 + .Z ^ 2) - .Z) ^ 2 - (1 - .Z * ACT(1))) 'area molhada com .Y, .R conhecidos
                Vmed = .Q / A 'velocidade media com .Q, .A conhecidos
                T = 2 * R * (.Z * (.m - 1) + Math.Sqrt(1 + .Z ^ 2)) 'largura de agua com .R conhecido
                Vmed = .Q / A 'velocidade media com .Q,.A conhecidos
                HM = A / T 'profundidade média com .A,.T conhecidos
                ' HM = A/T is the hydraulic mean depth, and g is taken as 9.81 m/s².
                Fr = Vmed / (9.81 * HM) ^ 0.5 'froude com  vmed, hm conhecidos
            End With
        Catch ex As Exception 'erro manipulação de dados
            MsgBox("Erro: Campo vazio ou invalido", MsgBoxStyle.Critical, "Erro")
            Exit Sub
        End Try
        'mostra resultados na janela resultados_dim.form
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
            .TextBox1.Text = Format(Rug, "0.000") 'rugosidade interpolada
            .TextBox2.Text = Format(Pai.Z, "#0.00#") 'angulo de talude
            .TextBox3.Text = Format(Y, "#0.00") 'altura de agua
            .TextBox4.Text = Format(R, "##0.00") 'raio de fundo
            .TextBox5.Text = Format(A, "###0.00") 'area molhada
            .TextBox6.Text = Format(T, "#0.00") 'largura de agua
            .TextBox7.Text = Format(Vmed, "#0.00") 'velocidade media
            .TextBox8.Text = Format(Pai.Q, "###0.00") 'vazao
            .TextBox9.Text = Format(Fr, "#0.00") 'froude 
            .TextBox10.Text = Format(Pai.I, "0.00000") 'declividade de fundo
        End With
        Me.Hide()
        resultados_dim.MdiParent = Pai
        resultados_dim.Show()
        resultados_dim.FormBorderStyle = FormBorderStyle.FixedToolWindow
        resultados_dim.Dock = DockStyle.Fill
    End Sub

    Private Sub cmdvoltar4_Click(sender As System.Object, e As System.EventArgs) Handles cmdvoltar4.Click
        Me.Hide()
        problema.MdiParent = Pai
        problema.Show()

    End Sub


    Private Sub FKeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        'Se o caractere digitado for enter, passa para o proximo campo
        If e.KeyChar = Convert.ToChar(Keys.Return) AndAlso TypeOf Me.ActiveControl Is TextBox Then
            ' Dropping the Enter key and sending TAB moves focus to the next field in tab order.
            e.Handled = True
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If

        'Converte ponto do teclado numerico em virgula ou vice-versa, para melhorar a usabilidade
        If Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "." And e.KeyChar = "," Then
            e.Handled = True
            System.Windows.Forms.SendKeys.Send(".")
        ElseIf Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," And e.KeyChar = "." Then
            e.Handled = True
            System.Windows.Forms.SendKeys.Send(",")
        End If

    End Sub

End Class
