''' <summary>
''' Collects the cross-section type and its roughness coefficients before moving on to problema.
''' Each section radio button stores a code in problema.secao and reshapes the roughness inputs:
''' circular shows only the wall field, "trap-ret" disables both the roughness group and
''' problema.RBdimens, and the rest show both fields. Next copies the entered text into Pai (one
''' value for circular, slope and bottom otherwise, none for "trap-ret"), writes a summary to
''' resultados_dim.rugsd, then shows problema docked inside Pai; any exception shows an error box
''' and stays here. Key presses turn Enter into Tab and swap comma or period for the culture's
''' decimal separator.
''' </summary>
Public Class geom

    Private Sub geom_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub RBret_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBret.CheckedChanged
        problema.secao = "ret"
        grprug.Enabled = True
        lblrug1.Text = "Coeficiente de Rugosidade de Talude :"
        lblrug2.Visible = True
        txtrug2.Visible = True
        problema.RBdimens.Enabled = True
    End Sub

    Private Sub RBtrap_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtrap.CheckedChanged
        problema.secao = "trap"
        grprug.Enabled = True
        lblrug1.Text = "Coeficiente de Rugosidade de Talude :"
        lblrug2.Visible = True
        txtrug2.Visible = True
        problema.RBdimens.Enabled = True
    End Sub

    Private Sub RBcirc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBcirc.CheckedChanged
        problema.secao = "circ"
        grprug.Enabled = True
        lblrug1.Text = "Coeficiente de Rugosidade da Parede :"
        lblrug2.Visible = False
        txtrug2.Visible = False
        problema.RBdimens.Enabled = True
    End Sub

    Private Sub RBtrap_ret_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtrap_ret.CheckedChanged
        problema.secao = "trap-ret"
        problema.RBdimens.Enabled = False
        grprug.Enabled = False
    End Sub

    Private Sub RBcirc_incli_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBcirc_incli.CheckedChanged
        problema.secao = "circ-incli"
        grprug.Enabled = True
        lblrug1.Text = "Coeficiente de Rugosidade de Talude :"
        lblrug2.Visible = True
        txtrug2.Visible = True
        problema.RBdimens.Enabled = True
    End Sub

    Private Sub cmdtabela1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Tabela.MdiParent = Pai
        Tabela.Show()

    End Sub

    Private Sub cmdvoltar2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdvoltar2.Click
        Me.Hide()
        Form1.Show()
    End Sub

    Private Sub CmdProx2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdProx2.Click

        Try
            If RBtrap_ret.Checked = False Then
                If RBcirc.Checked = True Then
                    Pai.Rug = txtrug1.Text
                    resultados_dim.rugsd = "Rugosidade da parede = " & txtrug1.Text
                Else
                    Pai.RugT = txtrug1.Text
                    Pai.RugF = txtrug2.Text
                    resultados_dim.rugsd = "Rugosidade do talude = " & txtrug1.Text & vbNewLine & "Rugosidade do fundo = " & txtrug2.Text
                End If
            End If


            Me.Hide()
            problema.MdiParent = Pai
            problema.Show()
            problema.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedToolWindow
            problema.Dock = System.Windows.Forms.DockStyle.Fill

        Catch ex As Exception
            MsgBox("Erro: Campo vazio ou invalido", MsgBoxStyle.Critical, "Erro")
        End Try

    End Sub

    Private Sub FKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            Windows.Forms.SendKeys.Send("{TAB}")
        End If

        If System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "." And e.KeyChar = "," Then
            e.Handled = True
            Windows.Forms.SendKeys.Send(".")
        ElseIf System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," And e.KeyChar = "." Then
            e.Handled = True
            Windows.Forms.SendKeys.Send(",")
        End If
    End Sub

End Class
