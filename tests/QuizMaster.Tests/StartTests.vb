''' <summary>
''' Checks that Form1 opens as an MDI container on a fresh quiz.mdb, with no results, a zero count,
''' only fetchQues inside, Next disabled and no messages.
''' </summary>
Public Class StartTests
    Inherits Station

    <Fact>
    Public Sub Form1StartsWithItsDatabaseOpenAndFetchQuesInside()
        Assert.True(Main.IsMdiContainer)
        Assert.True(File.Exists(Path.Combine(DataFolder, "quiz.mdb")))
        Assert.Empty(Rows("select * from result_d"))
        Assert.Equal("No. of Students Registered : 0", Main.lbl_total.Text)
        Assert.IsType(Of fetchQues)(Assert.Single(Main.MdiChildren))
        Assert.False(Main.btn_next.Enabled)
        Assert.Empty(Messages)
    End Sub
End Class
