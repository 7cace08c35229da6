Partial Class ImportForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CountLabel As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents UserLabel As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NicknameLabel As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ErrorCountLabel As System.Windows.Forms.Label
    Friend WithEvents ErrorListBox As System.Windows.Forms.ListBox
    Friend WithEvents OkButton As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.CountLabel = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.UserLabel = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.NicknameLabel = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.ErrorCountLabel = New System.Windows.Forms.Label
        Me.ErrorListBox = New System.Windows.Forms.ListBox
        Me.OkButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.Text = "Count:"
        '
        'CountLabel
        '
        Me.CountLabel.Location = New System.Drawing.Point(96, 16)
        Me.CountLabel.Name = "CountLabel"
        Me.CountLabel.Size = New System.Drawing.Size(280, 16)
        Me.CountLabel.Text = "0"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.Text = "User:"
        '
        'UserLabel
        '
        Me.UserLabel.Location = New System.Drawing.Point(96, 40)
        Me.UserLabel.Name = "UserLabel"
        Me.UserLabel.Size = New System.Drawing.Size(280, 16)
        Me.UserLabel.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.Text = "Nickname:"
        '
        'NicknameLabel
        '
        Me.NicknameLabel.Location = New System.Drawing.Point(96, 64)
        Me.NicknameLabel.Name = "NicknameLabel"
        Me.NicknameLabel.Size = New System.Drawing.Size(280, 16)
        Me.NicknameLabel.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.Text = "Errors:"
        '
        'ErrorCountLabel
        '
        Me.ErrorCountLabel.Location = New System.Drawing.Point(96, 88)
        Me.ErrorCountLabel.Name = "ErrorCountLabel"
        Me.ErrorCountLabel.Size = New System.Drawing.Size(280, 16)
        Me.ErrorCountLabel.Text = "0"
        '
        'ErrorListBox
        '
        Me.ErrorListBox.Location = New System.Drawing.Point(16, 112)
        Me.ErrorListBox.Name = "ErrorListBox"
        Me.ErrorListBox.Size = New System.Drawing.Size(360, 134)
        Me.ErrorListBox.TabIndex = 1
        '
        'OkButton
        '
        Me.OkButton.Enabled = False
        Me.OkButton.Location = New System.Drawing.Point(301, 256)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.TabIndex = 0
        Me.OkButton.Text = "OK"
        '
        'ImportForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(392, 289)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.ErrorListBox)
        Me.Controls.Add(Me.ErrorCountLabel)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.NicknameLabel)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.UserLabel)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CountLabel)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "ImportForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Importing Nicknames..."
        Me.ResumeLayout(False)

    End Sub

End Class
