Public Class SmokeTests
    <Fact>
    Public Sub MsgBoxIsAnswered()
        Using closer As New MsgBoxCloser()
            MsgBox("hello")
            Assert.Equal(1, closer.Closed)
        End Using
    End Sub
End Class
