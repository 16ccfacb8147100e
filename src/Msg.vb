''' <summary>
''' Confirmation dialog for deleting all results. Yes runs resetdatabase, which empties result_d and
''' restarts the application, and No just closes the dialog. While the mouse is held down on
''' LinkLabel1, the prompt and buttons show English text at 14pt. Releasing the mouse restores the
''' other-language text at 18pt.
''' </summary>
Public Class Msg

    Private Sub btn_Yes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Yes.Click
        resetdatabase()
        ' If the delete fails, resetdatabase returns early and the dialog still closes.
        Me.Close()
    End Sub

    Private Sub btn_No_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_No.Click
        Me.Close()
    End Sub

    Private Sub LinkLabel1_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles LinkLabel1.MouseDown
        Label1.Font = New Font("Microsoft Sans Serif", 14, FontStyle.Bold)
        Label1.Text = "Are You Sure to Delete All Student's Results?"
        btn_Yes.Font = New Font("Microsoft Sans Serif", 14, FontStyle.Bold)
        btn_No.Font = New Font("Microsoft Sans Serif", 14, FontStyle.Bold)
        btn_Yes.Text = "YES"
        btn_No.Text = "NO"
    End Sub


    Private Sub LinkLabel1_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles LinkLabel1.MouseUp
        Label1.Font = New Font("Microsoft Sans Serif", 18, FontStyle.Bold)
        Label1.Text = "ਕੀ ਤੁਸੀਂ ਸਾਰੇ ਵਿਦਿਆਰਥੀਆਂ ਦਾ ਰਜ਼ਿਲਟ ਡਿਲੀਟ ਕਰਨਾ ਚਾਹੁੰਦੇ ਹੋ?"
        btn_Yes.Font = New Font("Microsoft Sans Serif", 18, FontStyle.Bold)
        btn_No.Font = New Font("Microsoft Sans Serif", 18, FontStyle.Bold)
        btn_Yes.Text = "ਹਾਂ"
        btn_No.Text = "ਨਹੀਂ"
    End Sub

End Class
