Public Class MainWindowTests
    <Fact>
    Public Sub StartShowsTheWindowWithItsMenusAxesAndTitle()
        Scenario.Run("MainWindowTests.Start")
    End Sub

    Public Shared Sub Start(ByVal F As MainForm)
        Assert.True(F.Visible)
        Assert.Equal("MillWriter - Untitled", F.Text)
        Assert.Same(F.MainMenu, F.Menu)
        Console.WriteLine(String.Join(",", F.MainMenu.MenuItems.Cast(Of MenuItem).Select(Function(M) M.Text)))
    End Sub
End Class
