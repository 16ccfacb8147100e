''' <summary>
''' Plain message window whose OK button only closes it.
''' </summary>
Public Class alert_TT

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        Me.Close()
    End Sub
End Class
