Public Class MainWindowTests

    <Fact>
    Public Sub AboutOpensAndCloses()
        Dim main = OpenMain()
        Dim version As String = Nothing
        Answer(Sub(f)
                   version = CType(f, frmAbout).lblVersion.Text
                   CType(f, frmAbout).cmdOK.PerformClick()
               End Sub)
        main.ToolStripButton2.PerformClick()
        main.Close()
        Assert.StartsWith("Version ", version)
        Assert.Empty(Messages)
    End Sub

End Class
