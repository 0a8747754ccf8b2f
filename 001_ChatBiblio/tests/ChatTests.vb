Public Class ChatTests
    <Fact>
    Public Sub Placeholder()
        Assert.True(True)
    End Sub
End Class
