Public Class HelpTests

    <Fact>
    Public Sub AboutShowsTitleVersionAndCopyright()
        Dim shown As String = ""
        WhileModal(Sub() Raise(Main, "AboutMyAppToolStripMenuItem_Click"),
                   Sub(about)
                       shown = CType(about, isScript.Startup1).InfoLabel1.Text
                       about.Close()
                   End Sub)
        Assert.Contains("isScript", shown)
        Assert.Contains("1.0.0", shown)
        Assert.Contains("2012 © BelteZo", shown)
    End Sub

End Class
