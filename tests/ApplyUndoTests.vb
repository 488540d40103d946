''' <summary>
''' Apply and Undo against the current user's registry (the test command gives it a temporary HOME),
''' seeded with a fresh profile's keys by the regedit stand-in; the stand-ins in stubs/path are on PATH.
''' </summary>
Public Class ApplyUndoTests
    Private Const RecycleBin As String = "Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{645FF040-5081-101B-9F08-00AA002F954E}"
    Private Const Icons As String = "HKEY_CURRENT_USER\" & RecycleBin & "\DefaultIcon"
    Private Const Sound As String = "HKEY_CURRENT_USER\AppEvents\Schemes\Apps\Explorer\EmptyRecycleBin\.Current"
    Private Shared ReadOnly Stubs As String = Path.GetFullPath(Path.Combine(TestContext.CurrentContext.TestDirectory, "..", "..", "..", "..", "stubs"))
    ''' <summary>
    ''' These are the (default), Empty and Full values of DefaultIcon as profile.reg seeds them, in
    ''' the order that Values returns them.
    ''' </summary>
    Private Shared ReadOnly Defaults As String() = {"%SystemRoot%\System32\imageres.dll,-55", "%SystemRoot%\System32\imageres.dll,-55", "%SystemRoot%\System32\imageres.dll,-54"}
    Private form As Form1

    <OneTimeSetUp>
    Public Sub PutTheStandInsOnPath()
        Environment.SetEnvironmentVariable("PATH", Path.Combine(Stubs, "path") & ":" & Environment.GetEnvironmentVariable("PATH"))
    End Sub

    <SetUp>
    Public Sub SeedTheProfileAndOpen()
        ' Passing False lets a missing tree pass silently, so each test starts from the seed even
        ' after a test that wrote or deleted these keys.
        Registry.CurrentUser.DeleteSubKeyTree(RecycleBin, False)
        Registry.CurrentUser.DeleteSubKeyTree("AppEvents", False)
        Process.Start("regedit", "/s """ & Path.Combine(Stubs, "profile.reg") & """").WaitForExit()
        ' The sound is set after the import so that the tests can tell Apply, which keeps it, from
        ' Undo, which empties it.
        Registry.SetValue(Sound, "", "ding.wav")
        form = ShowForm1()
        ' Item 6 gives lastfullnum 12 and item 14 gives lastemptynum 54, which is why the Apply
        ' test expects ",54" for the default and Empty values and ",12" for Full.
        Drop(form, form.PictureBox1, 6)
        Drop(form, form.PictureBox2, 14)
        form.TextBoxItem1.TextBox.Text = "Potty"
    End Sub

    <TearDown>
    Public Sub Close()
        form.Close()
    End Sub

    Private Shared Function Values() As Object()
        Return {Registry.GetValue(Icons, "", Nothing), Registry.GetValue(Icons, "Empty", Nothing), Registry.GetValue(Icons, "Full", Nothing),
                Registry.GetValue("HKEY_CURRENT_USER\" & RecycleBin, "", Nothing), Registry.GetValue(Sound, "", Nothing)}
    End Function

    ''' <summary>Whether an explorer stand-in still runs after a while: it runs until its window is closed.</summary>
    Private Shared Function ExplorerAfter(ByVal seconds As Double) As Boolean
        Threading.Thread.Sleep(TimeSpan.FromSeconds(seconds))
        ' Each /proc entry's cmdline is read; a process can end between the listing and the read,
        ' and non-process folders have no cmdline, so failed reads are skipped.
        For Each process As String In Directory.GetDirectories("/proc")
            Try
                If File.ReadAllText(process & "/cmdline").Contains("explorer/bin/explorer.exe") Then Return True
            Catch ex As Exception
            End Try
        Next
        Return False
    End Function

    <Test>
    Public Sub ApplyYesWritesTheIconsAndCaptionAndKeepsTheSound()
        ' A count of one means only the Yes/No question opened and no error dialog followed it.
        Assert.That(Click(form, "Apply", "Yes"), Has.Count.EqualTo(1))
        Dim icon As String = mainpath & "\dticon.dll,"
        Assert.That(Values(), Iz.EqualTo({icon & "54", icon & "54", icon & "12", "Potty", "ding.wav"}))
        Assert.That(ExplorerAfter(1), Iz.False, "the Recycle Bin's window is closed")
    End Sub

    <Test>
    Public Sub ApplyNoWritesNothing()
        Click(form, "Apply", "No")
        Assert.That(Values(), Iz.EqualTo(Defaults.Concat({Nothing, "ding.wav"})))
    End Sub

    <Test>
    Public Sub ApplyWithoutTheProfileKeysSaysSoAndStartsNothing()
        Registry.CurrentUser.DeleteSubKeyTree(RecycleBin)
        ' Skip(1) drops the Yes/No question, leaving only the message that was answered with OK.
        Assert.That(Click(form, "Apply", "Yes", "OK").Skip(1), Iz.EqualTo({"The registry could not be accessed."}))
        Assert.That(ExplorerAfter(3), Iz.False, "no Recycle Bin window opens")
    End Sub

    <Test>
    Public Sub UndoYesRestoresTheIconsAndEmptiesCaptionAndSound()
        Click(form, "Apply", "Yes")
        Assert.That(Click(form, "Undo", "Yes"), Has.Count.EqualTo(1))
        ' The values are polled every 100 ms for up to 5 seconds, so the check still passes if
        ' they reach the registry after Click returns.
        Assert.That(AddressOf Values, Iz.EqualTo(Defaults.Concat({"", ""})).After(5000, 100), "currentuser.reg is imported")
        Assert.That(ExplorerAfter(1), Iz.False, "the Recycle Bin's window is closed")
    End Sub

    <Test>
    Public Sub UndoNoChangesNothing()
        Click(form, "Apply", "Yes")
        Dim applied As Object() = Values()
        Click(form, "Undo", "No")
        Assert.That(Values(), Iz.EqualTo(applied))
    End Sub
End Class
