Public Class frmAbout

    Public Sub New()
        InitializeComponent()
        ' The name and version come from the assembly, so they follow the build.
        Me.Text = "About " & My.Application.Info.Title
        lblTitle.Text = My.Application.Info.Title
        lblVersion.Text = "Version " & My.Application.Info.Version.ToString
    End Sub
End Class
