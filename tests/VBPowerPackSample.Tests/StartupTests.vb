''' <summary>
''' Runs Startup.Main on the test's thread, with WhenShown queued first because Main blocks in the
''' window's message loop until the timer clicks OK. The options test redirects standard output
''' around Main and restores it in Finally, so later tests write to the console again.
''' </summary>
Public Class StartupTests

    <Fact>
    Public Sub StartWithoutArgumentRunsTheDocumentBrowser()
        Dim shown As Boolean
        WhenShown(Of DocBrowser)(Sub(browser)
                                     shown = True
                                     browser.btnOK.PerformClick()
                                 End Sub)
        Startup.Main(New String() {})
        Assert.True(shown)
    End Sub

    <Fact>
    Public Sub StartWithOptionsWritesTheChoiceAfterOk()
        Dim output As New StringWriter, standard As TextWriter = Console.Out
        WhenShown(Of UtilityToolbarOptions)(Sub(options) options.btnOK.PerformClick())
        Console.SetOut(output)
        Try
            Startup.Main({"options", "1", "1", "2"})
        Finally
            Console.SetOut(standard)
        End Try
        Assert.Equal("UtilityToolbarAppearance=1 UtilityToolbarIcons=1 UtilityToolbarText=2", output.ToString().Trim())
    End Sub

End Class
