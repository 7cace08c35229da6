Public Class AboutForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Show the version the assembly carries
        VersionLabel.Text = "Version " & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString()
    End Sub
End Class
