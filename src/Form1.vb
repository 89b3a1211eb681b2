''' <summary>
''' Copies the project name, description and date typed here into Pai, then hides this form and
''' opens geom inside Pai. The back button opens Inicio instead.
''' </summary>
Public Class Form1

    Private Sub CmdProx1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdProx1.Click
        Pai.Nome_proj = txtnome.Text
        Pai.descr_proj = txtdescr.Text
        Pai.dia = cbbdata.Text
        Pai.Text = "Canais 3: " & Pai.Nome_proj
        Me.Hide()
        geom.MdiParent = Pai
        geom.Show()
        ' A fixed border plus Fill docking makes geom take up Pai's whole client area.
        geom.FormBorderStyle = FormBorderStyle.FixedToolWindow
        geom.Dock = DockStyle.Fill
    End Sub

    Private Sub FKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        ' Enter inside a TextBox is marked handled and replaced by a Tab, so it moves focus to the
        ' next control.
        If e.KeyChar = Convert.ToChar(Keys.Return) AndAlso TypeOf Me.ActiveControl Is TextBox Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub cmdvoltar4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdvoltar4.Click
        Me.Hide()
        Inicio.MdiParent = Pai
        Inicio.Show()
    End Sub
End Class
