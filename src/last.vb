''' <summary>
''' On load, maximizes the form and clears the name label on Form1's default instance.
''' </summary>
Public Class last

    Private Sub last_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        Form1.lbl_name.Text = ""
    End Sub

End Class
