Imports TorbeTor

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Tests run one at a time, set by the assembly attribute, because the suites change shared state:
''' tcMod settings, the default proxy and environment variables.
''' </summary>
Public Class StartTests
    <Fact()>
    Public Sub MainWindowOpensWithOneBrowserTab()
        Dim main As frmMain = OpenMain()
        Assert.Equal(1, main.tcMain.TabCount)
        Assert.True(main.BrowserTabSelected())
        Assert.Equal("about:blank", main.SelectedBrowser().LocationURL)
        Assert.True(main.cmbSearch.Width >= 100)
        main.Close()
    End Sub
End Class
