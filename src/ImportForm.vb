Public Class ImportForm

    Private callingForm As MainForm

    Public Sub New(ByVal caller As MainForm)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Keep the main form: the import disables it, and OK gives it back
        callingForm = caller
    End Sub

    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        callingForm.Enabled = True
        Me.Close()
    End Sub
End Class
