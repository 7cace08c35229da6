''' <summary>
''' Drives the main window through its buttons and menu items as a user would, checking the connect,
''' load and nickname import flow against a temporary domain folder. The constructor resets stored
''' settings, the connect flag and the loaded data, then writes domain.txt naming domain TESTDOM
''' with users jsmith in PO1 and mjones in PO2. ConnectAndLoad fills the domain path and import
''' file, then clicks connect and load in that order. BoxCaption lets a test read and dismiss the
''' modal error box a click raises, and Dispose closes every open window and deletes the folder.
''' </summary>
Public Class MainFormTests
    Implements IDisposable

    ''' <summary>
    ''' A random name under the temp folder keeps each test's domain, import, nickname and log files
    ''' apart.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly form As New MainForm

    Public Sub New()
        'Each test starts as a first run: no stored settings, not connected, no data
        ClearSettings()
        ' These are not members of the form, so they outlive it; without this reset one test's
        ' connection and data would carry into the next.
        blnConnectFlag = False
        NicknameData.Clear()
        Directory.CreateDirectory(folder)
        File.WriteAllLines(Path.Combine(folder, "domain.txt"), {"TESTDOM", "jsmith,PO1", "mjones,PO2"})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList copies the collection first, because closing a form removes it from
        ' Application.OpenForms while the loop is still walking it.
        For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
            open.Close()
        Next
        ClearSettings()
        Directory.Delete(folder, True)
    End Sub

    Private Shared Sub ClearSettings()
        Try
            ' DeleteSetting raises ArgumentException when the GWNI section does not exist, as on a
            ' first run, so that case is ignored.
            DeleteSetting("GWNI")
        Catch ex As ArgumentException
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites data.csv on each call and returns its full path, ready for ImportFileBox.
    ''' </summary>
    Private Function ImportFile(ByVal ParamArray lines As String()) As String
        Dim file As String = Path.Combine(folder, "data.csv")
        IO.File.WriteAllLines(file, lines)
        Return file
    End Function

    Private Sub ConnectAndLoad(ByVal ParamArray lines As String())
        form.Show()
        form.DomainTextBox.Text = folder
        form.ConnectBtn.PerformClick()
        form.ImportFileBox.Text = ImportFile(lines)
        form.LoadDataButton.PerformClick()
    End Sub

    'Closes the modal box that the click opens, from inside its loop, and returns its caption
    Private Function BoxCaption(ByVal click As Action) As String
        Dim caption As String = Nothing
        ' A Windows Forms timer ticks on this thread inside the modal box's own message loop while
        ' click() is still blocked; each tick that finds a modal form takes its caption and closes
        ' it, letting click() return.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim box As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal)
                                   If box IsNot Nothing Then
                                       caption = box.Text
                                       box.Close()
                                   End If
                               End Sub
        timer.Start()
        ' If the click opens no modal box it returns at once, caption stays Nothing and the
        ' caller's assertion fails.
        click()
        timer.Dispose()
        Return caption
    End Function

    <Fact>
    Public Sub StartShowsMainWindowWithDesignerDefaults()
        form.Show()

        Assert.Equal("GroupWise Nickname Import", form.Text)
        Assert.Equal({"&File", "&Help"}, form.Menu.MenuItems.Cast(Of MenuItem).Select(Function(m) m.Text))
        Assert.Equal({"", "c:\", "c:\temp\gwni.txt"}, {form.DomainTextBox.Text, form.ImportFileBox.Text, form.LogFileTextBox.Text})
        Assert.False(form.LogEnableCheckBox.Checked Or form.ErrorCheckBox.Checked)
    End Sub

    <Fact>
    Public Sub SettingsComeBackAtNextStart()
        form.Show()
        form.DomainTextBox.Text = folder
        form.ImportFileBox.Text = "data.csv"
        form.LogFileTextBox.Text = "log.txt"
        form.LogEnableCheckBox.Checked = True
        form.ErrorCheckBox.Checked = True
        form.Close()

        ' A new instance stands for the next start; the values can only come back from what was
        ' stored under GWNI when the first form closed.
        Dim nextStart As New MainForm
        nextStart.Show()
        Assert.Equal({folder, "data.csv", "log.txt"}, {nextStart.DomainTextBox.Text, nextStart.ImportFileBox.Text, nextStart.LogFileTextBox.Text})
        Assert.True(nextStart.LogEnableCheckBox.Checked And nextStart.ErrorCheckBox.Checked)
    End Sub

    <Fact>
    Public Sub ConnectShowsDomainNameAndStoresPath()
        form.Show()
        form.DomainTextBox.Text = folder
        ' The menu item is expected to connect just as ConnectBtn does.
        form.MenuItem2.PerformClick()

        Assert.Equal("TESTDOM", form.DomainLabel.Text)
        Assert.Equal(Color.Green, form.DomainLabel.ForeColor)
        Assert.Equal(folder, GetSetting("GWNI", "Startup", "DomainPath"))
    End Sub

    <Fact>
    Public Sub FailedConnectLeavesProgramUnconnected()
        form.Show()
        form.DomainTextBox.Text = Path.Combine(folder, "nodomain")
        form.ImportFileBox.Text = ImportFile("jsmith,js")
        ' Data is loaded first, so the later nickname click can only fail for want of a
        ' connection.
        form.LoadDataButton.PerformClick()

        Assert.Equal("Domain Connect Error", BoxCaption(AddressOf form.ConnectBtn.PerformClick))
        Assert.Equal("NOT CONNECTED", form.DomainLabel.Text)
        ' GetSetting returns an empty string for an unset key, so this checks that no path was
        ' stored.
        Assert.Equal("", GetSetting("GWNI", "Startup", "DomainPath"))
        Assert.Equal("Nickname Import Error", BoxCaption(AddressOf form.NicknameButton.PerformClick))
        Assert.Empty(Application.OpenForms.OfType(Of ImportForm))
    End Sub

    <Fact>
    Public Sub LoadDataHoldsLinesWithCommaOnly()
        form.Show()
        ' Only lines holding a comma are kept, and the nickname is everything after the first
        ' comma: "mjones,mj,x" gives "mj,x".
        form.ImportFileBox.Text = ImportFile("jsmith,js", "", "no comma", "mjones,mj,x")
        form.LoadDataButton.PerformClick()

        Assert.Equal({"jsmith,js", "mjones,mj,x"}, form.DataListBox.Items.Cast(Of String))
        Assert.Equal(2, NicknameData.Count)
        Assert.Equal("mj,x", NicknameData(1).Nickname)
    End Sub

    <Fact>
    Public Sub LoadingMissingFileShowsErrorAndClearsData()
        form.Show()
        form.ImportFileBox.Text = ImportFile("jsmith,js")
        form.LoadDataButton.PerformClick()
        form.ImportFileBox.Text = Path.Combine(folder, "missing.csv")

        Assert.Equal("File Import Error", BoxCaption(AddressOf form.MenuItem3.PerformClick))
        Assert.Equal(0, form.DataListBox.Items.Count)
        Assert.Equal(0, NicknameData.Count)
    End Sub

    <Fact>
    Public Sub NicknameWithoutDataShowsError()
        ConnectAndLoad("no comma")

        Assert.Equal("Nickname Import Error", BoxCaption(AddressOf form.MenuItem4.PerformClick))
        Assert.Empty(Application.OpenForms.OfType(Of ImportForm))
    End Sub

    <Fact>
    Public Sub NicknameAddsEachNicknameAndReportsFailures()
        ' jsmith and mjones succeed, nobody is not in domain.txt, and JSMITH finds jsmith because
        ' lookup ignores case but fails since js already exists in PO1: count 4, errors 2.
        ConnectAndLoad("jsmith,js", "nobody,nb", "mjones,mj", "JSMITH,js")
        form.LogFileTextBox.Text = Path.Combine(folder, "log.txt")
        form.LogEnableCheckBox.Checked = True
        form.ErrorCheckBox.Checked = True
        form.NicknameButton.PerformClick()

        Dim progress As ImportForm = Application.OpenForms.OfType(Of ImportForm).Single()
        Assert.Equal("Import Complete", progress.Text)
        ' The user and nickname labels show the last line processed.
        Assert.Equal({"4", "JSMITH", "js", "2"}, {progress.CountLabel.Text, progress.UserLabel.Text, progress.NicknameLabel.Text, progress.ErrorCountLabel.Text})
        Assert.Equal({"nobody,nb - User not found: nobody", "JSMITH,js - Nickname already exists in post office PO1: js"}, progress.ErrorListBox.Items.Cast(Of String))
        ' The log keeps only the part before the comma, while the error list shows the whole line.
        Assert.Equal({"nobody - User not found: nobody", "JSMITH - Nickname already exists in post office PO1: js"}, File.ReadAllLines(Path.Combine(folder, "log.txt")))
        Assert.Equal({"js,jsmith,PO1,TESTDOM", "mj,mjones,PO2,TESTDOM"}, File.ReadAllLines(Path.Combine(folder, "nicknames.txt")))
        Assert.False(form.Enabled)

        Assert.True(progress.OkButton.Enabled)
        progress.OkButton.PerformClick()
        Assert.True(form.Enabled)
        Assert.Empty(Application.OpenForms.OfType(Of ImportForm))
    End Sub

    <Fact>
    Public Sub NicknameWithUnwritableLogShowsErrorAndGivesWindowBack()
        ConnectAndLoad("jsmith,js")
        ' The nodir folder does not exist, so the log cannot be written; the import must then stop
        ' before adding any nickname.
        form.LogFileTextBox.Text = Path.Combine(folder, "nodir", "log.txt")
        form.LogEnableCheckBox.Checked = True

        Assert.Equal("Nickname Import Error", BoxCaption(AddressOf form.NicknameButton.PerformClick))
        Assert.True(form.Enabled)
        Assert.Empty(Application.OpenForms.OfType(Of ImportForm))
        Assert.False(File.Exists(Path.Combine(folder, "nicknames.txt")))
    End Sub

    <Fact>
    Public Sub ClosingProgressWindowGivesMainWindowBack()
        ConnectAndLoad("jsmith,js")
        form.NicknameButton.PerformClick()

        ' Closing directly instead of through OkButton must still re-enable the main window.
        Application.OpenForms.OfType(Of ImportForm).Single().Close()
        Assert.True(form.Enabled)
    End Sub
End Class
