''' <summary>
''' Sizes a partially full circular conduit from the design flow, bed slope and fill ratio m = y/D
''' typed on this form, then shows the results on resultados_dim. The Next click copies the inputs
''' into shared fields on Pai and finds the diameter from a section factor divided by a shape
''' coefficient that depends only on m. It then derives the other hydraulic quantities from that
''' diameter. The key handler turns Enter into Tab and swaps the decimal key to match the current
''' culture.
''' </summary>
Public Class dim_circ
    ''' <summary>
    ''' These public fields keep the last computed results; a failure partway through leaves the
    ''' earlier ones already overwritten.
    ''' </summary>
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
        'passando informações para o form abaixo
        Try
            ' Text is converted implicitly, so empty or non-numeric input throws and reaches the
            ' Catch, which keeps this form open.
            Pai.Q = Me.txtvazao.Text
            Pai.I = Me.txtdeclifundo.Text
            Pai.m = txtm.Text
            resultados_dim.rel = "Vazão de projeto (m³/s)= " + Me.txtvazao.Text + vbCrLf + "Declividade de fundo (m/m)= " + Me.txtdeclifundo.Text + vbCrLf + "Razão de aspecto (m=y/D)= " + txtm.Text 'strings para salvar em relatório

            Rug = Pai.Rug
            ' Section factor (nQ/√I)^0.375; e.g. Rug=0.013, Q=1, I=0.01 gives 0.13^0.375 ≈ 0.465.
            MM = ((Rug * Pai.Q) / (Pai.I ^ 0.5)) ^ 0.375
            X = 1 - (2 * Pai.m)
            ' TET is the central angle subtended by the water surface, found from X = 1 - 2m. m
            ' must lie between 0 and 1, or the square root gives NaN with no exception raised.
            ' Example: m = 0.5 gives X = 0 and TET = π.
            TET = 2 * (Math.PI / 2 - Math.Atan(X / Math.Sqrt(1 - (X ^ 2))))
            ' AA is area/D² and the base of BB is hydraulic radius/D; for m=0.5, AA≈0.393 and
            ' BB=0.25^(2/3)≈0.397, so K1≈0.498 and D≈0.465/0.498≈0.93.
            AA = (TET - (Math.Sin(TET))) / 8
            BB = (((1 - (Math.Sin(TET) / TET)) / 4) ^ (2 / 3))
            K1 = (AA * BB) ^ 0.375
            D = MM / K1
            B = D * (Math.Sin(TET / 2))
            A = ((D ^ 2) * (TET - Math.Sin(TET))) / 8
            Vmed = Pai.Q / A
            ' Hydraulic depth for the Froude number; m=1 gives TET=2π and zero top width.
            HM = A / B
            Fr = Vmed / ((9.81 * HM) ^ 0.5)
            Y = Pai.m * D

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
            ' Only nine results exist for this section, so the tenth row is hidden.
            .Label10.Visible = False
            .TextBox10.Visible = False
            .TextBox1.Text = Format(Rug, "0.000")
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
    Private Sub FKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress

        If e.KeyChar = Convert.ToChar(Keys.Return) Then  'Aviso para não dar bip
            If TypeOf (Me.ActiveControl) Is TextBox Then
                e.Handled = True
                SendKeys.Send("{TAB}")
            End If
        End If

        ' Either separator key can be typed, and it is replaced with the current culture's
        ' separator, which the implicit conversions expect.
        If Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "." And e.KeyChar = "," Then
            e.Handled = True
            SendKeys.Send(".")  'Troca a , pela .
        ElseIf Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," And e.KeyChar = "." Then
            e.Handled = True
            SendKeys.Send(",")  ' "
        End If
    End Sub

End Class
