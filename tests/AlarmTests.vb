' Each test works on its own copy of stubs/diary. Jobs that end the program run Alarm.exe under
' mono on the X display and press its buttons with xdotool, one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class AlarmTests
    ''' <summary>
    ''' Folder of the test build: Alarm.exe and the sample diary are looked up here, and Run uses it
    ''' as the working folder when none is given.
    ''' </summary>
    Shared ReadOnly Here As String = AppDomain.CurrentDomain.BaseDirectory

    ' Copies the sample diary folder to a new temporary folder.
    Shared Function Sample() As String
        Dim diary = Path.Combine(Here, "diary")
        ' Each call makes a new random folder, so a test that rewrites files never touches the
        ' originals or another test's copy.
        Dim dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        For Each f In Directory.GetFiles(diary, "*", SearchOption.AllDirectories)
            ' Keeps the path relative to the diary folder, e.g. diary/company1/catnames.fil
            ' becomes dir/company1/catnames.fil; the parent folder is made first because File.Copy
            ' does not create it.
            Dim target = dir & f.Substring(diary.Length)
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            File.Copy(f, target)
        Next
        Return dir
    End Function

    Shared Function Run(file As String, args As String, Optional dir As String = Nothing) As Process
        ' Output is redirected so Xdo can read what xdotool prints.
        Return Process.Start(New ProcessStartInfo(file, args) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = If(dir, Here)})
    End Function

    Shared Function Alarm(arg As String, dir As String) As Process
        ' The exe path is quoted so a folder with spaces stays one argument; arg is what the
        ' program gets as its record number.
        Return Run("mono", """" & Path.Combine(Here, "Alarm.exe") & """ " & arg, dir)
    End Function

    ' Runs xdotool for at most 20 seconds; gives what it printed, or Nothing when it failed.
    Shared Function Xdo(args As String) As String
        ' With --sync, xdotool waits for a window; timeout stops it after 20 seconds with a
        ' non-zero exit code, so Xdo gives Nothing.
        Dim p = Run("timeout", "20 xdotool " & args)
        ' Output is read before WaitForExit so a full pipe cannot block the child.
        Dim text = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return If(p.ExitCode = 0, text.Trim(), Nothing)
    End Function

    ' Waits for a visible window whose name fits the pattern and gives its name.
    Shared Function Window(pattern As String) As String
        Return Xdo("search --sync --onlyvisible --name """ & pattern & """ getwindowname")
    End Function

    Shared Sub Click(button As String)
        ' The ^ and $ anchors keep "Reset" from matching "Reset Done"; the mouse moves 5,5 into
        ' the first match and clicks, and the sleep after it gives the program time to react.
        Assert.NotNull(Xdo("search --sync --onlyvisible --name ""^" & button & "$"" mousemove --window %1 5 5 sleep 0.5 click 1"))
        Threading.Thread.Sleep(500)
    End Sub

    Shared Sub Ends(p As Process)
        Assert.True(p.WaitForExit(20000), "the program did not end")
    End Sub

    Shared Function Record(dir As String, n As Integer) As String
        ' Records are fixed 460-character blocks numbered from 1, so record 2 is characters 460 to
        ' 919.
        Return File.ReadAllText(Path.Combine(dir, "alarmRec.Dy4")).Substring((n - 1) * 460, 460)
    End Function

    <Fact>
    Sub StartWithoutRecordNumberEndsAtOnce()
        Dim dir = Sample()
        Ends(Alarm("x", dir))
        ' Characters 10 to 19 hold a number field; the program ends without changing it, so it
        ' keeps the sample's 101.
        Assert.Equal("101", Record(dir, 1).Substring(10, 10).Trim())
    End Sub

    <Fact>
    Sub ShowAlarmClearsItsDiaryNumber()
        Dim dir = Sample()
        Dim p = Alarm("1", dir)
        Try
            Assert.Equal(dir & "\ Alarm - Sample Business", Window("Alarm - "))
            Assert.NotNull(Window("^Alarm For Jane$"))
            Assert.NotNull(Window("^At 09:30 on Tue 15 Dec$"))
            ' Merely showing the alarm has already written 0 into the field, before any button is
            ' pressed.
            Assert.Equal("0", Record(dir, 1).Substring(10, 10).Trim())
        Finally
            ' Kill in Finally so a failed assert does not leave the window open for the next test.
            p.Kill()
        End Try
    End Sub

    <Fact>
    Sub StopZeroesTheRecordAndEnds()
        Dim dir = Sample()
        Dim p = Alarm("1", dir)
        Click("Stop")
        Ends(p)
        Dim r = Record(dir, 1)
        ' Stop writes the record number and 0, each padded to 10, then fixed flags, and 00:00 into
        ' the time at characters 202 to 206.
        Assert.Equal("1".PadRight(10) & "0".PadRight(10) & " 0 0 0  ", r.Substring(0, 28))
        Assert.Equal("00:00", r.Substring(202, 5))
        ' Record 2 must be byte for byte as in the untouched sample.
        Assert.Equal(Record(Path.Combine(Here, "diary"), 2), Record(dir, 2))
        ' A folder in place of the record file gives a message on each read and write, not a hang.
        File.Delete(Path.Combine(dir, "alarmRec.Dy4"))
        Directory.CreateDirectory(Path.Combine(dir, "alarmRec.Dy4"))
        p = Alarm("1", dir)
        ' Two OKs answer the messages from the reads at start, the third the message from the
        ' write on Stop.
        Click("OK")
        Click("OK")
        Click("Stop")
        Click("OK")
        Ends(p)
    End Sub

    <Fact>
    Sub ResetMovesTheAlarmTimeOn()
        Dim dir = Sample()
        Dim p = Alarm("2", dir)
        Click("Reset")
        ' Record 2 shows 23:50; adding 30 wraps past midnight to 00:20, then 5 and 10 more give
        ' 00:35, which Reset Done saves.
        Assert.NotNull(Window("^23:50$"))
        Click("Add 30")
        Assert.NotNull(Window("^00:20$"))
        Click("Add +5")
        Click("Add 10")
        Click("Reset Done")
        Ends(p)
        Dim r = Record(dir, 2)
        Assert.Equal("102", r.Substring(10, 10).Trim())
        Assert.Equal("00:35", r.Substring(202, 5))
    End Sub

    <Fact>
    Sub StartedByTheApplicationReadsAndWritesNothing()
        ' An empty folder instead of Sample, so any file the program writes would show up at the
        ' end.
        Dim dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(dir)
        Dim p = Alarm("A", dir)
        Click("Reset")
        ' Without --sync, the search returns at once and fails when no such window exists, so Xdo
        ' gives Nothing.
        Assert.Null(Xdo("search --onlyvisible --name ""^Reset Done$"""))
        Click("Stop")
        Ends(p)
        Assert.Empty(Directory.GetFileSystemEntries(dir))
    End Sub

    <Fact>
    Sub CompanyFolderWithoutCatnamesAsksWhatToDo()
        Dim dir = Sample()
        File.Delete(Path.Combine(dir, "company1", "catnames.fil"))
        Dim p = Alarm("1", dir)
        Click("No")
        Ends(p)
        p = Alarm("1", dir)
        Try
            Click("Yes")
            Click("OK")
            Assert.Equal(dir & "\ Alarm - Sample Business", Window("Alarm - "))
            ' With a blank company path the user file is taken from the start folder.
            Assert.Equal(800, New FileInfo(Path.Combine(dir, "UserName.fil")).Length)
        Finally
            p.Kill()
        End Try
    End Sub

    <Fact>
    Sub EmptyUserFileIsFilledAndTheWindowOpens()
        Dim dir = Sample()
        Dim users = Path.Combine(dir, "company1", "UserName.fil")
        File.WriteAllText(users, "")
        Dim p = Alarm("1", dir)
        Try
            Assert.NotNull(Window("^Alarm For $"))
            ' The empty file is filled with 50 users of 16 characters, 800 in all.
            Assert.Equal(800, New FileInfo(users).Length)
        Finally
            p.Kill()
        End Try
    End Sub

    <Fact>
    Sub LoadNoPathReadsAndWritesRecordN()
        Dim dir = Sample()
        Dim file = Path.Combine(dir, "alarmRec.Dy4")
        Dim form As New alarmForm
        Dim endi As Integer
        ' Record uses 460, so both must agree for the offsets to match.
        Assert.Equal(460, form.alarmLn) ' a wrong length would end in a message box
        ' This call reads record 2 into alarmrec0 and sets endi to 3; the later call with 3 and 4
        ' writes alarmrec0 as record 3.
        form.loadNoPath(file, endi, 2, 3, form.alarmLn)
        Assert.Equal(3, endi)
        Assert.Equal("Green Leaf Cafe", Trim(form.alarmrec0.name0))
        form.alarmrec0.name0 = "Changed"
        form.loadNoPath(file, endi, 3, 4, form.alarmLn)
        Assert.Equal(Record(Path.Combine(Here, "diary"), 2), Record(dir, 2))
        ' The name field is 40 characters, padded with spaces.
        Assert.Equal(Record(dir, 2).Replace("Green Leaf Cafe".PadRight(40), "Changed".PadRight(40)), Record(dir, 3))
    End Sub

    <Fact>
    Sub LoadFileFillsAnEmptyUserFileWithFiftyNumberedUsers()
        ' LOADFile joins netpath directly to the file name, so the folder needs its separator.
        Dim form As New alarmForm With {.netpath = Sample() & "/"}
        Dim endi As Integer
        Assert.Equal(16, form.Userln)
        form.LOADFile("New.fil", endi, 4, form.Userln)
        ' The 50th 16-character user starts at 49 × 16 = 784.
        Assert.Equal("50" & Space(14), File.ReadAllText(form.netpath & "New.fil").Substring(784))
        Assert.Equal("50", form.User0(50).userNum0)
    End Sub

    <Fact>
    Sub LoadNetPathAddsTheBackslashOnceForAFolderWithCatnames()
        Dim form As New alarmForm
        Dim company = Path.Combine(Sample(), "company1")
        ' The spaces are trimmed and one backslash is added; a path that already ends in one is
        ' not doubled.
        form.LoadNetPath(" " & company & " ")
        Assert.Equal(company & "\", form.netpath)
        form.LoadNetPath(company & "\")
        Assert.Equal(company & "\", form.netpath)
    End Sub
End Class
