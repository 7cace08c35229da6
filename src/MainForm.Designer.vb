Partial Class MainForm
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

    Friend WithEvents DomainTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ConnectBtn As System.Windows.Forms.Button
    Friend WithEvents DomainLabel As System.Windows.Forms.Label
    Friend WithEvents NicknameButton As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DomainBrowseButton As System.Windows.Forms.Button
    Friend WithEvents LoadDataButton As System.Windows.Forms.Button
    Friend WithEvents ImportFileBox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DataListBox As System.Windows.Forms.ListBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ImportFileBrowseButton As System.Windows.Forms.Button
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LogFileBrowseButton As System.Windows.Forms.Button
    Friend WithEvents LogEnableCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents LogFileTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ErrorCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents QuitButton As System.Windows.Forms.Button
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MainForm))
        Me.DomainTextBox = New System.Windows.Forms.TextBox
        Me.ConnectBtn = New System.Windows.Forms.Button
        Me.DomainLabel = New System.Windows.Forms.Label
        Me.NicknameButton = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.DomainBrowseButton = New System.Windows.Forms.Button
        Me.LoadDataButton = New System.Windows.Forms.Button
        Me.ImportFileBox = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.ImportFileBrowseButton = New System.Windows.Forms.Button
        Me.DataListBox = New System.Windows.Forms.ListBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.Label5 = New System.Windows.Forms.Label
        Me.LogFileTextBox = New System.Windows.Forms.TextBox
        Me.LogFileBrowseButton = New System.Windows.Forms.Button
        Me.LogEnableCheckBox = New System.Windows.Forms.CheckBox
        Me.ErrorCheckBox = New System.Windows.Forms.CheckBox
        Me.QuitButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'DomainTextBox
        '
        Me.DomainTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DomainTextBox.Location = New System.Drawing.Point(16, 32)
        Me.DomainTextBox.Name = "DomainTextBox"
        Me.DomainTextBox.Size = New System.Drawing.Size(352, 20)
        Me.DomainTextBox.TabIndex = 0
        Me.DomainTextBox.Text = ""
        '
        'ConnectBtn
        '
        Me.ConnectBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ConnectBtn.Location = New System.Drawing.Point(544, 32)
        Me.ConnectBtn.Name = "ConnectBtn"
        Me.ConnectBtn.TabIndex = 1
        Me.ConnectBtn.Text = "&Connect"
        '
        'DomainLabel
        '
        Me.DomainLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DomainLabel.ForeColor = System.Drawing.Color.Red
        Me.DomainLabel.Location = New System.Drawing.Point(408, 32)
        Me.DomainLabel.Name = "DomainLabel"
        Me.DomainLabel.Size = New System.Drawing.Size(128, 16)
        Me.DomainLabel.TabIndex = 2
        Me.DomainLabel.Text = "NOT CONNECTED"
        '
        'NicknameButton
        '
        Me.NicknameButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NicknameButton.Location = New System.Drawing.Point(544, 112)
        Me.NicknameButton.Name = "NicknameButton"
        Me.NicknameButton.TabIndex = 6
        Me.NicknameButton.Text = "&Nickname"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Path To Domain:"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Location = New System.Drawing.Point(408, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Domain:"
        '
        'DomainBrowseButton
        '
        Me.DomainBrowseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DomainBrowseButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DomainBrowseButton.Location = New System.Drawing.Point(368, 32)
        Me.DomainBrowseButton.Name = "DomainBrowseButton"
        Me.DomainBrowseButton.Size = New System.Drawing.Size(24, 23)
        Me.DomainBrowseButton.TabIndex = 6
        Me.DomainBrowseButton.TabStop = False
        Me.DomainBrowseButton.Text = "..."
        '
        'LoadDataButton
        '
        Me.LoadDataButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LoadDataButton.Location = New System.Drawing.Point(544, 72)
        Me.LoadDataButton.Name = "LoadDataButton"
        Me.LoadDataButton.TabIndex = 4
        Me.LoadDataButton.Text = "&Load Data"
        '
        'ImportFileBox
        '
        Me.ImportFileBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImportFileBox.Location = New System.Drawing.Point(16, 72)
        Me.ImportFileBox.Name = "ImportFileBox"
        Me.ImportFileBox.Size = New System.Drawing.Size(488, 20)
        Me.ImportFileBox.TabIndex = 3
        Me.ImportFileBox.Text = "c:\"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 16)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Import File:"
        '
        'ImportFileBrowseButton
        '
        Me.ImportFileBrowseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImportFileBrowseButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImportFileBrowseButton.Location = New System.Drawing.Point(504, 72)
        Me.ImportFileBrowseButton.Name = "ImportFileBrowseButton"
        Me.ImportFileBrowseButton.Size = New System.Drawing.Size(24, 23)
        Me.ImportFileBrowseButton.TabIndex = 10
        Me.ImportFileBrowseButton.TabStop = False
        Me.ImportFileBrowseButton.Text = "..."
        '
        'DataListBox
        '
        Me.DataListBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataListBox.Location = New System.Drawing.Point(16, 120)
        Me.DataListBox.Name = "DataListBox"
        Me.DataListBox.Size = New System.Drawing.Size(504, 186)
        Me.DataListBox.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 16)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Data:"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem5})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, Me.MenuItem3, Me.MenuItem4, Me.MenuItem7})
        Me.MenuItem1.Text = "&File"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.Text = "&Connect"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 1
        Me.MenuItem3.Text = "&Load Data"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 2
        Me.MenuItem4.Text = "&Nickname"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 3
        Me.MenuItem7.Text = "&Quit"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 1
        Me.MenuItem5.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem6})
        Me.MenuItem5.Text = "&Help"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 0
        Me.MenuItem6.Text = "&About"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.Location = New System.Drawing.Point(16, 320)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 16)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Log File:"
        '
        'LogFileTextBox
        '
        Me.LogFileTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogFileTextBox.Location = New System.Drawing.Point(16, 336)
        Me.LogFileTextBox.Name = "LogFileTextBox"
        Me.LogFileTextBox.Size = New System.Drawing.Size(480, 20)
        Me.LogFileTextBox.TabIndex = 8
        Me.LogFileTextBox.Text = "c:\temp\gwni.txt"
        '
        'LogFileBrowseButton
        '
        Me.LogFileBrowseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogFileBrowseButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LogFileBrowseButton.Location = New System.Drawing.Point(496, 336)
        Me.LogFileBrowseButton.Name = "LogFileBrowseButton"
        Me.LogFileBrowseButton.Size = New System.Drawing.Size(24, 23)
        Me.LogFileBrowseButton.TabIndex = 15
        Me.LogFileBrowseButton.TabStop = False
        Me.LogFileBrowseButton.Text = "..."
        '
        'LogEnableCheckBox
        '
        Me.LogEnableCheckBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogEnableCheckBox.Location = New System.Drawing.Point(536, 336)
        Me.LogEnableCheckBox.Name = "LogEnableCheckBox"
        Me.LogEnableCheckBox.Size = New System.Drawing.Size(96, 24)
        Me.LogEnableCheckBox.TabIndex = 16
        Me.LogEnableCheckBox.Text = "E&nable Log"
        '
        'ErrorCheckBox
        '
        Me.ErrorCheckBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ErrorCheckBox.Location = New System.Drawing.Point(536, 312)
        Me.ErrorCheckBox.Name = "ErrorCheckBox"
        Me.ErrorCheckBox.TabIndex = 9
        Me.ErrorCheckBox.Text = "Ignore &Errors"
        '
        'QuitButton
        '
        Me.QuitButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.QuitButton.Location = New System.Drawing.Point(544, 152)
        Me.QuitButton.Name = "QuitButton"
        Me.QuitButton.TabIndex = 7
        Me.QuitButton.Text = "&Quit"
        '
        'MainForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(640, 369)
        Me.Controls.Add(Me.QuitButton)
        Me.Controls.Add(Me.ErrorCheckBox)
        Me.Controls.Add(Me.LogEnableCheckBox)
        Me.Controls.Add(Me.LogFileBrowseButton)
        Me.Controls.Add(Me.LogFileTextBox)
        Me.Controls.Add(Me.ImportFileBox)
        Me.Controls.Add(Me.DomainTextBox)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.DataListBox)
        Me.Controls.Add(Me.ImportFileBrowseButton)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LoadDataButton)
        Me.Controls.Add(Me.DomainBrowseButton)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.NicknameButton)
        Me.Controls.Add(Me.DomainLabel)
        Me.Controls.Add(Me.ConnectBtn)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.MinimumSize = New System.Drawing.Size(400, 384)
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GroupWise Nickname Import"
        Me.ResumeLayout(False)

    End Sub

End Class
