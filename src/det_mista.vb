''' <summary>
''' Solves for the water depth above the main-channel banks in a compound channel made of a main
''' channel and left and right floodplains, given each part's geometry, Manning roughness, the bed
''' slope and a target discharge. The Next click handler reads the text boxes into the shared public
''' Double fields and writes an input summary to resultados_dim.rel. It then sets Y1 and calls
''' vazao, which recomputes each part's area, perimeter and discharge from those fields. If the
''' bankfull capacity already exceeds Q it reports flow confined to the main channel; otherwise
''' bisection finds Y1 and the totals are shown on resultados_dim. A key handler turns Enter into
''' Tab and swaps the decimal separator typed.
''' </summary>
Public Class det_mista

    ''' <summary>
    ''' Suffix 0 is the main channel, 1 the left and 2 the right floodplain; Y0 is the main-channel
    ''' depth up to its banks and Y1 the depth above them, which vazao takes as its input.
    ''' </summary>
    Public B0, B1, B2, Y0, Y1, Z0, Z1, Z2, Rug0, Rug1, Rug2, I, Y, T, Vmed, Q1, Q2, Q0, Q, P, P0, P1, P2 As Double
    Public CONT, A, A1, A2, A0, RUG, alfa1, alfa2 As Double
    Public YY(22), BB(22), YYY, B As Double
    Public F(22), FF As Double
    Public FF1(25), JJ, erro As Double
    Public Rh As Double
    Public Fr, Hm As Double
    Public Qlim, II, flagmista As Double
    Public texto As String

    ''' <summary>
    ''' Returns to the problema form inside the Pai container, leaving this form's field values in
    ''' place.
    ''' </summary>
    Private Sub cmdvoltar4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdvoltar4.Click
        Me.Hide()
        problema.MdiParent = Pai
        problema.Show()
    End Sub


    ''' <summary>
    ''' Applies Manning's formula Q = sqrt(I)/n · A^(5/3)/P^(2/3) to each part; alfa1 or alfa2 equal
    ''' to 1 removes that floodplain and extends the main channel's bank upward by Y1 instead.
    ''' </summary>
    Private Sub vazao()

        'calcula a area molhada, perimetro molhado e vazao de cada parte: central, esquerda e direita 
        A1 = (B1 + Y1 * Z1 / 2) * Y1 * (1 - alfa1)
        A2 = (B2 + Y1 * Z2 / 2) * Y1 * (1 - alfa2)
        ' Main trapezoid to Y0, plus a strip of depth Y1 over its top width, plus side triangles
        ' where a floodplain is removed; e.g. B0=2, Z0=1, Y0=1, Y1=0.5, alfas 0 gives 0.5·4 + 1·3
        ' = 5 m².
        A0 = (Y1 * (B0 + (2 * Z0 * Y0))) + (Y0 * (B0 + (Z0 * Y0))) + (((alfa1 + alfa2) * Z0) * (Y1 ^ 2) / 2)
        P1 = (B1 + (Y1 * Math.Sqrt(1 + (Z1 ^ 2)))) * (1 - alfa1)
        P2 = (B2 + (Y1 * Math.Sqrt(1 + (Z2 ^ 2)))) * (1 - alfa2)
        P0 = B0 + (2 * Y0 * Math.Sqrt(1 + (Z0 ^ 2))) + (((alfa1 + alfa2) * Y1) * Math.Sqrt(1 + (Z0 ^ 2)))
        ' A floodplain with no area or perimeter contributes nothing, which also avoids the 0/0
        ' the formula would give.
        If P1 <> 0 And A1 <> 0 Then Q1 = Math.Sqrt(I) / Rug1 * ((A1 ^ (5 / 3)) / (P1 ^ (2 / 3))) Else Q1 = 0
        If P2 <> 0 And A2 <> 0 Then Q2 = Math.Sqrt(I) / Rug2 * ((A2 ^ (5 / 3)) / (P2 ^ (2 / 3))) Else Q2 = 0
        Q0 = Math.Sqrt(I) / Rug0 * ((A0 ^ (5 / 3)) / (P0 ^ (2 / 3)))

    End Sub

    Private Sub CmdProx4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdProx4.Click
        Try

            ' Text is converted implicitly to Double, so an empty or non-numeric box throws and
            ' ends in the error message at the Catch.
            I = txtdecliv.Text
            B0 = txtlargPR.Text
            B1 = txtlargESQ.Text
            B2 = txtlargDIR.Text
            Y0 = txtalturaPR.Text
            Z0 = txtZPR.Text
            Z1 = txtzESQ.Text
            Z2 = txtzDIR.Text
            Rug0 = txtrugPR.Text
            Rug1 = txtrugESQ.Text
            Rug2 = txtrugDIR.Text
            Q = txtvazao.Text

            With resultados_dim
                .rel = "Vazão (m³/s)= " & txtvazao.Text & vbCrLf & _
                       "Declividade de fundo (m/m)= " & txtdecliv.Text & vbCrLf & _
                       " CANAL PRINCIPAL: " & vbCrLf & "Largura de fundo (m)=" & txtlargPR.Text & vbCrLf & _
                            "Altura máxima de água sem considerar inundação (m)= " & txtalturaPR.Text & vbCrLf & _
                            "Declividade do talude (zH:1V) = " & txtZPR.Text & vbCrLf & _
                            "Rugosidade (SI)= " & txtrugPR.Text & vbCrLf & _
                            " CANAL SECUNDÁRIO ESQUERDO: " & vbCrLf & "Largura de fundo (m)=" & txtlargESQ.Text & vbCrLf & _
                             "Declividade do talude (zH:1V) = " & txtzESQ.Text & vbCrLf & _
                             "Rugosidade (SI)= " & txtrugESQ.Text & vbCrLf & _
                            " CANAL SECUNDÁRIO DIREITO: " & vbCrLf & "Largura de fundo (m)=" & txtlargDIR.Text & vbCrLf & _
                             "Declividade do talude (zH:1V) = " & txtzDIR.Text & vbCrLf & _
                             "Rugosidade (SI)= " & txtrugDIR.Text
            End With

            ' With Y1 = 0 both floodplain areas are zero, so Q0 becomes the bankfull capacity
            ' whatever the alfa values are.
            Y1 = 0

            vazao()

            Qlim = Q0

            ' A target below bankfull capacity needs no floodplain depth, so the result form is
            ' not shown and flagmista records this case.
            If Q < Qlim Then
                'Q somente no leito principal
                texto = "O escoamento se processa somente no leito principal que tem vazão limite: " & Qlim & " m³/s"
                MsgBox(texto, , "Vazão somente no leito principal")
                flagmista = 1
                Exit Sub
            End If

            'condição para alfa1 e alfa2...para que calculos sejam realizados e os termos desconsiderados 
            alfa1 = 1
            alfa2 = 1
            If B1 <> 0 Then alfa1 = 0
            If B2 <> 0 Then alfa2 = 0

            If B1 = 0 And Z1 <> 0 Then alfa1 = 0
            If B2 = 0 And Z2 <> 0 Then alfa2 = 0

            'metodo de bissecção
            erro = 1

            Dim at, x, m, y2, y3 As Double
            ' The bracket runs from 0.001·Y0 to 10·Y0; with Y0=2 that is 0.002 to 20, first
            ' midpoint 10.001.
            at = 1 * (10 ^ -3) * Y0 : x = 10 * Y0 : m = (at + x) / 2
            Y1 = at

            vazao()

            ' The residual's sign at the lower end decides which half keeps the root in each
            ' iteration.
            y2 = Q0 + Q1 + Q2 - Q

            Y1 = x

            vazao()

            y3 = Q0 + Q1 + Q2 - Q
            Y1 = m

            vazao()

            Dim f1 As Double = Q0 + Q1 + Q2 - Q
            Do Until erro <= 0.0001

                ' Opposite signs at the lower end and midpoint put the root in the lower half, so
                ' the upper end moves down.
                If y2 * f1 < 0 Then
                    x = m : y3 = f1 : m = (at + x) / 2 : Y1 = m

                    vazao()

                    f1 = Q0 + Q1 + Q2 - Q

                Else

                    at = m : y2 = f1 : m = (at + x) / 2 : Y1 = m

                    vazao()

                    f1 = Q0 + Q1 + Q2 - Q

                End If


                ' After each step m is the midpoint, so erro is the bracket half-width; starting
                ' near 10 m it falls below 0.0001 m after 17 halvings.
                If Math.Abs(at - m) > Math.Abs(x - m) Then
                    erro = Math.Abs(at - m)
                Else
                    erro = Math.Abs(x - m)
                End If

            Loop

            'm = valor final, altura de água em considerando somente secções mistas trapezoidais
            Y1 = m


            'calcula a largura da superficie
            T = (B0 + B1 + B2) + (2 * Z0 * Y0) + (Z1 * Y1) + (Z2 * Y1) + ((alfa1 + alfa2) * Z0 * Y1)

            'area molhada total 
            A = A1 + A2 + A0

            'perimetro molhado
            P = P1 + P2 + P0

            'altura total 
            Y = Y0 + Y1

            '## Calcula a velocidade media
            Vmed = (Q0 + Q1 + Q2) / A

            ' Q is replaced by the discharge at the final depth, which differs slightly from the
            ' target.
            Q = Q1 + Q2 + Q0

            ' Perimeter-weighted equivalent roughness, n = sqrt(Σ Pi·ni² / P).
            RUG = Math.Sqrt(((P0 * (Rug0 ^ 2)) + (P1 * (Rug1 ^ 2)) + (P2 * (Rug2 ^ 2))) / P)


            With resultados_dim
                .Label1.Text = "Rugosidade Equivalente (SI)="
                .Label2.Text = "Lâmina total (m)="
                .Label3.Text = "Área Molhada (m²)="
                .Label4.Text = "Largura da Superfície (m)="
                .Label5.Text = "Velocidade Média (m/s)="
                .Label6.Text = "Vazão (m³/s)="
                .Label7.Text = "Declividade de Fundo (m/m)="
                .Label8.Text = "Perimetro molhado (m)="
                .Label9.Visible = False
                .Label10.Visible = False

                .TextBox1.Text = Format(RUG, "0.000")
                .TextBox2.Text = Format(Y, "#0.00")
                .TextBox3.Text = Format(A, "###0.00")
                .TextBox4.Text = Format(T, "#0.00")
                .TextBox5.Text = Format(Vmed, "#0.00")
                .TextBox6.Text = Format(Q, "###0.00")
                .TextBox7.Text = Format(I, "0.00000")
                .TextBox8.Text = Format(P, "###0.00")
                .TextBox9.Visible = False
                .TextBox10.Visible = False

            End With


            ' Shows the results as a docked child of Pai.
            Me.Hide()
            resultados_dim.MdiParent = Pai
            resultados_dim.Show()
            resultados_dim.FormBorderStyle = FormBorderStyle.FixedToolWindow
            resultados_dim.Dock = DockStyle.Fill

        Catch ex As Exception
            MsgBox("Erro: Campo vazio ou invalido", MsgBoxStyle.Critical, "Erro")
        End Try
    End Sub

    ''' <summary>
    ''' Replaces Enter in a text box with Tab so focus moves to the next field.
    ''' </summary>
    Private Sub FKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        'transfere o foco do teclado se a tecla enter pressionada
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            If Not Me.ActiveControl Is Nothing AndAlso _
               TypeOf Me.ActiveControl Is TextBox Then
                e.Handled = True
                SendKeys.Send("{TAB}")
            End If
        End If

        ' Either key produces the current culture's decimal separator, which the Double
        ' conversions in the Next handler expect.
        If (System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = ".") And (e.KeyChar = ",") Then
            e.Handled = True
            SendKeys.Send(".")
        ElseIf (System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = ",") And (e.KeyChar = ".") Then
            e.Handled = True
            SendKeys.Send(",")
        End If

    End Sub

    Private Sub txtlargDIR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtlargDIR.TextChanged

    End Sub

    Private Sub txtlargESQ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtlargESQ.TextChanged

    End Sub

    Private Sub txtrugPR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtrugPR.TextChanged

    End Sub
End Class
