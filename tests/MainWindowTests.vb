Public Class MainWindowTests

    <Fact>
    Public Sub AboutOpensAndCloses()
        Dim main = OpenMain()
        Dim title As String = Nothing
        Answer(Sub(f)
                   title = CType(f, frmAbout).lblTitle.Text
                   CType(f, frmAbout).cmdOK.PerformClick()
               End Sub)
        main.ToolStripButton2.PerformClick()
        main.Close()
        Assert.Equal("AIFMD", title)
    End Sub

End Class
