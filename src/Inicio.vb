''' <summary>
''' Clicking the button hides this form and shows Form1 as a fill-docked, fixed tool-window MDI
''' child of Pai.
''' </summary>
Public Class Inicio

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Hide()
        Form1.MdiParent = Pai
        Form1.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedToolWindow
        Form1.Dock = System.Windows.Forms.DockStyle.Fill

        Form1.Show()
    End Sub
End Class
