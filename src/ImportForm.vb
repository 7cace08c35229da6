Public Class ImportForm

    Private callingForm As MainForm

    Public Sub New(ByVal caller As MainForm)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Keep the main form: the import disables it, and closing this window gives it back
        callingForm = caller
    End Sub

    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        Me.Close()
    End Sub

    'However the window closes, the main form can be used again
    Private Sub ImportForm_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        callingForm.Enabled = True
    End Sub
End Class
