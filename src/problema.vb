''' <summary>
''' Turns the problem type picked with the radio buttons into a tipo code, joins it with secao (set
''' by another screen) and opens the input screen for that pair as a child of Pai filling its client
''' area, hiding itself; Voltar hides it and shows geom again.
''' </summary>
Public Class problema
    ' Section chosen on geom ("ret", "trap", "circ", "trap-ret" or "circ-incli") and problem
    ' type chosen here ("dim", "verif" or "det").
    Public secao As String
    Public tipo As String

    Private Sub CmdProx3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdProx3.Click
        Dim tela As Form

        ' With no button checked, tipo keeps its last value, Nothing at first, which matches no
        ' Case; if more are checked, the later test wins.
        If RBdimens.Checked Then tipo = "dim"
        If RBverif.Checked Then tipo = "verif"
        If RBdet.Checked Then tipo = "det"

        ' The same problem and section pairs that resultados_dim's Voltar reopens.
        Select Case tipo & " " & secao
            Case "dim ret" : tela = dim_ret
            Case "dim trap" : tela = dim_trap
            Case "dim circ" : tela = dim_circ
            Case "dim circ-incli" : tela = dim_circmista
            Case "verif ret" : tela = verif_ret
            Case "verif trap" : tela = verif_trap
            Case "verif circ" : tela = verif_circ
            Case "verif trap-ret" : tela = verif_mista
            Case "verif circ-incli" : tela = verif_circmista
            Case "det ret" : tela = det_ret
            Case "det trap" : tela = det_trap
            Case "det circ" : tela = det_circ
            Case "det trap-ret" : tela = det_mista
            Case "det circ-incli" : tela = det_circmista
            ' A pair with no screen, such as "dim trap-ret", returns before Me.Hide, so this
            ' screen stays up.
            Case Else : Exit Sub
        End Select

        Me.Hide()
        tela.MdiParent = Pai
        tela.Show()
        tela.FormBorderStyle = FormBorderStyle.FixedToolWindow
        tela.Dock = DockStyle.Fill
    End Sub

    Private Sub cmdvoltar3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdvoltar3.Click
        Me.Hide()
        geom.Show()
    End Sub
End Class
