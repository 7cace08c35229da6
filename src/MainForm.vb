Option Strict Off
Option Explicit On
Imports AdminTypeLibrary
Imports System.IO

Public Class MainForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub ConnectBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConnectBtn.Click
        'Variables

        Try
            Cursor.Current = Cursors.WaitCursor

            ' This needs the GroupWise admin COM component registered. Without it CreateObject
            ' throws, and the catch shows the error.
            gSystem = CreateObject("NovellGroupWareAdmin")

            Call gSystem.Connect(DomainTextBox.Text) 'specific domain to connect to
            gDomain = gSystem.ConnectedDomain        'point global domain variable to the connected domain

            'Change the connect form screen label to reflect the connect domain name
            DomainLabel.Text = gDomain.Name
            DomainLabel.ForeColor = Color.Green
            ' This runs only after Connect returns, so a domain path that fails to connect is not
            ' stored.
            SaveSetting("GWNI", "Startup", "DomainPath", DomainTextBox.Text)

            Cursor.Current = Cursors.Default
            blnConnectFlag = True

        Catch ex As Exception
            'Catch any error that occurs
            MsgBox(ErrorToString(Err.Number), , "Domain Connect Error")
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    Private Sub NicknameButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NicknameButton.Click
        'Variables
        Dim vCtr As Integer
        Dim vErrCtr As Integer
        Dim FileObj As StreamWriter
        Dim ImportForm As ImportForm
        Dim myUser As User
        Dim NicknameEnumerator As System.Collections.IEnumerator

        'Method
        NicknameEnumerator = NicknameData.GetEnumerator

        'Create Notification Window
        ImportForm = New ImportForm(Me)

        If Not (blnConnectFlag) Then
            MessageBox.Show("Please Connect to a GroupWise Domain First", "Nickname Import Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If (NicknameData.Count = 0) Then
                MessageBox.Show("Please Load Import Data First", "Nickname Import Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                'Show Notification
                ImportForm.Show()

                'Loop Through Nickname Collection, Checking If Each User Has a Home PO Assigned - Import Nicknames
                vCtr = 0
                vErrCtr = 0
                ' With the form disabled, the log checkbox keeps its state between opening the log
                ' and closing it.
                Me.Enabled = False

                'Set up logging file
                If LogEnableCheckBox.Checked Then
                    ' This overwrites any existing file at that path on each run. A log that can't
                    ' be opened stops the import before any nickname is added.
                    Try
                        FileObj = New StreamWriter(LogFileTextBox.Text)
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, "Nickname Import Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ImportForm.Close()
                        Exit Sub
                    End Try
                End If

                ' Each entry has its own Try, so a failed lookup or add is counted and reported,
                ' and the loop moves on to the next entry.
                While (NicknameEnumerator.MoveNext)
                    Try
                        vCtr = vCtr + 1
                        ' Counts every attempted entry, failed or not. Successes equal vCtr minus
                        ' vErrCtr.
                        ImportForm.CountLabel.Text = CStr(vCtr)

                        myUser = gSystem.Users.ItemByDN(NicknameEnumerator.Current.DN)

                        ImportForm.UserLabel.Text = NicknameEnumerator.Current.DN
                        ImportForm.NicknameLabel.Text = NicknameEnumerator.Current.Nickname

                        'Create the nickname
                        'Nicknames.Add (Name, User, PostOffice, Domain, NicknameAddOptions)
                        gSystem.Nicknames.Add(NicknameEnumerator.Current.Nickname, myUser, myUser.PostOffice, myUser.Domain)
                        ' The loop runs on the UI thread, so the window only repaints when Refresh
                        ' is called.
                        ImportForm.Refresh()

                    Catch ex As Exception
                        'Increment Error Counter
                        vErrCtr = vErrCtr + 1
                        ' List entries read as "DN,Nickname - message", for example "jsmith,js -
                        ' message".
                        ImportForm.ErrorListBox.Items.Add(NicknameEnumerator.Current.DN & "," & NicknameEnumerator.Current.Nickname & " - " & ex.Message)
                        ImportForm.ErrorCountLabel.Text = CStr(vErrCtr)

                        'log file
                        If LogEnableCheckBox.Checked Then
                            ' Log lines carry only the DN, as "jsmith - message", so the nickname
                            ' is not in the log.
                            FileObj.WriteLine(NicknameEnumerator.Current.DN & " - " & ex.Message)
                        End If

                        'Refresh Notification Control
                        ImportForm.Refresh()

                        'Error dialog popup
                        If Not (ErrorCheckBox.Checked) Then
                            ' When Ignore Errors is unchecked, each failure shows a modal box and
                            ' the import waits until it is dismissed.
                            MessageBox.Show(ex.Message, "Nickname Create Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End Try
                End While

                'close log file
                If LogEnableCheckBox.Checked Then
                    ' Closing flushes the buffered lines to disk.
                    FileObj.Close()
                End If

                'Change Notification Caption and make button enabled
                ImportForm.Text = "Import Complete"
                ' The OK button becomes usable only after every entry has been processed.
                ImportForm.OkButton.Enabled = True
            End If
        End If
    End Sub

    Private Sub ImportFileBrowseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportFileBrowseButton.Click
        ' open a file browse selection window
        ' when new file is selected, update import file text box with the path and file name

        'Variables
        Dim objDialog As New OpenFileDialog

        'Set dialog properties
        objDialog.InitialDirectory = "c:\"
        objDialog.Filter = "comma separated variable (*.csv)|*.csv|text files (*.txt)|*.txt|All files (*.*)|*.*"
        objDialog.FilterIndex = 1
        objDialog.RestoreDirectory = True
        objDialog.Title = "Select Data File to Import"

        'Show dialog
        If (objDialog.ShowDialog = DialogResult.OK) Then
            ImportFileBox.Text = objDialog.FileName
        End If
    End Sub

    Private Sub DomainBrowseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DomainBrowseButton.Click
        ' open a folder browse selection window
        ' when new folder is selected, update domain text box with path

        'Variables
        Dim objDlg As New FolderBrowserDialog

        If (objDlg.ShowDialog() = DialogResult.OK) Then
            DomainTextBox.Text = objDlg.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' All values go under the application name "GWNI", section "Startup", which is what
    ''' MainForm_Load reads back.
    ''' </summary>
    Private Sub SaveSettings()
        SaveSetting("GWNI", "Startup", "DomainPath", DomainTextBox.Text)
        SaveSetting("GWNI", "Startup", "ImportFile", ImportFileBox.Text)
        SaveSetting("GWNI", "Startup", "LogFile", LogFileTextBox.Text)
        SaveSetting("GWNI", "Startup", "LoggingEnabled", CStr(LogEnableCheckBox.Checked))
        SaveSetting("GWNI", "Startup", "IgnoreErrors", CStr(ErrorCheckBox.Checked))
    End Sub

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'fill in program startup values
        Dim strLogging As String
        Dim strIgnoreErrors As String

        ' Each stored value falls back to the current text, so the first run keeps the designer
        ' defaults "c:\" and "c:\temp\gwni.txt".
        DomainTextBox.Text = GetSetting("GWNI", "Startup", "DomainPath", DomainTextBox.Text)
        ImportFileBox.Text = GetSetting("GWNI", "Startup", "ImportFile", ImportFileBox.Text)
        LogFileTextBox.Text = GetSetting("GWNI", "Startup", "LogFile", LogFileTextBox.Text)
        strLogging = GetSetting("GWNI", "Startup", "LoggingEnabled", "")
        ' SaveSettings writes CStr(True) as "True". Any other stored value, including a missing
        ' one, unchecks the box.
        If (UCase(strLogging) = "TRUE") Then
            LogEnableCheckBox.Checked = True
        Else
            LogEnableCheckBox.Checked = False
        End If
        strIgnoreErrors = GetSetting("GWNI", "Startup", "IgnoreErrors", "")
        If (UCase(strIgnoreErrors) = "TRUE") Then
            ErrorCheckBox.Checked = True
        Else
            ErrorCheckBox.Checked = False
        End If
    End Sub

    Private Sub MainForm_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Closing the window any way, not only through Quit, still stores the settings.
        SaveSettings()
    End Sub

    Private Sub LoadDataButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadDataButton.Click
        'variables
        Dim strInput As String
        Dim objFile As StreamReader
        Dim myNickname As NicknameStruct

        'change cursor to wait state
        Cursor.Current = Cursors.WaitCursor

        'load the specified file
        Try
            'reset both the collection and the listbox
            NicknameData.Clear()
            ' Both are cleared before the file is opened. If the open fails, the data stays empty
            ' and the Nickname step refuses to run.
            DataListBox.Items.Clear()

            'read in the file
            objFile = New StreamReader(ImportFileBox.Text)

            ' Peek returns -1 at end of stream, so this reads every line including the last one
            ' without a newline.
            While objFile.Peek >= 0
                ' Lines that are skipped are not counted or reported anywhere, so a file with no
                ' comma lines loads as empty without any message.
                strInput = objFile.ReadLine
                'skip any blank lines in the file and any that don't have a comma in it
                If Not (strInput = "") And (InStr(strInput, ",") > 0) Then
                    'parse incoming text into two fields - username and nickname
                    'add new data to the structure and add it to the collection and listbox
                    myNickname.DN = Mid(strInput, 1, InStr(strInput, ",") - 1)
                    ' Everything after the first comma becomes the nickname, so "jsmith,js,x"
                    ' gives DN "jsmith" and nickname "js,x". The DN is the text before that comma.
                    myNickname.Nickname = Mid(strInput, InStr(strInput, ",") + 1)
                    'add new data to the listbox
                    DataListBox.Items.Add(myNickname.DN & "," & myNickname.Nickname)
                    'add the new structure instance to the collection 
                    NicknameData.Add(myNickname)
                End If
            End While

            'close the file
            objFile.Close()

            'write filename that was opened to registry
            SaveSetting("GWNI", "Startup", "ImportFile", ImportFileBox.Text)
        Catch ex As Exception
            'Catch any error that occurs
            MessageBox.Show(ex.Message, "File Import Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        'reset cursor back to normal state
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cursor.Current = Cursors.Hand
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' The menu items reuse the button handlers, so both paths behave the same.
        Call ConnectBtn_Click(sender, e)
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Call LoadDataButton_Click(sender, e)
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Call NicknameButton_Click(sender, e)
    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click

    End Sub

    Private Sub LogFileBrowseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogFileBrowseButton.Click
        'Variables
        Dim objDialog As New OpenFileDialog

        'Set dialog properties
        objDialog.InitialDirectory = "c:\"
        objDialog.Filter = "text files (*.txt)|*.txt|All files (*.*)|*.*"
        objDialog.FilterIndex = 1
        objDialog.RestoreDirectory = True
        objDialog.Title = "Select Log File"

        'Show dialog
        If (objDialog.ShowDialog = DialogResult.OK) Then
            LogFileTextBox.Text = objDialog.FileName
        End If
    End Sub

    Private Sub QuitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuitButton.Click
        Call SaveSettings()
        ' End stops the whole application right after the form closes, including any open
        ' ImportForm.
        Me.Close()
        End
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        Call SaveSettings()
        Me.Close()
        End
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        Dim AboutBox As New AboutForm

        AboutBox.ShowDialog()
    End Sub
End Class
