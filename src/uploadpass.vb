''' <summary>
''' Checks the typed password against the UploadPassword app setting. On a match, the form stores
''' the text in msguploadpass and closes; otherwise it shows a message and stays open. Load and
''' Button1 both clear msguploadpass, so it stays empty unless a match happened.
''' </summary>
Public Class uploadpass

    Private Sub uploadpass_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        msguploadpass = ""
        TextBox1.Text = ""
    End Sub


    Private Sub btn_submit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_submit.Click
        If TextBox1.Text = System.Configuration.ConfigurationManager.AppSettings("UploadPassword") Then
            msguploadpass = TextBox1.Text
            Me.Close()
        Else
            MsgBox("Not Valid Password! Please Contact Your District ICT Coordinator")
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        msguploadpass = ""
        Me.Close()
    End Sub
End Class
