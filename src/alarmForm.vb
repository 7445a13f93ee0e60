Imports System.IO

Public Class alarmForm
    ''' <summary>
    ''' LOADFile uses this field as its loop counter, so its error message shows the record reached.
    ''' </summary>
    Public i As Integer
    Public netpath As String
    Public bizName As String
    
    Public diaryNum As Integer

    Public altime As DateTime
    Public alarmLn As Integer = Len(alarmrec0)
    Public alarmrec0 As alarmRec
    Public alarmEndi As Integer
    Public alarmrecnum As Integer

    ''' <summary>
    ''' The field widths add up to 645 characters. Each business has a name and path pair in slots 1
    ''' to 5.
    ''' </summary>
    Public Structure Utilfil
        <VBFixedString(1)> Dim EmgNum0 As String
        <VBFixedString(15)> Dim serialNum0 As String
        <VBFixedString(2)> Dim ComputerNum0 As String
        <VBFixedString(1)> Dim CompanyNum0 As String
        <VBFixedString(1)> Dim windowsXP0 As String
        <VBFixedString(25)> Dim Bname10 As String
        <VBFixedString(100)> Dim Bpath10 As String
        <VBFixedString(25)> Dim Bname20 As String
        <VBFixedString(100)> Dim Bpath20 As String
        <VBFixedString(25)> Dim Bname30 As String
        <VBFixedString(100)> Dim Bpath30 As String
        <VBFixedString(25)> Dim Bname40 As String
        <VBFixedString(100)> Dim Bpath40 As String
        <VBFixedString(25)> Dim Bname50 As String
        <VBFixedString(100)> Dim Bpath50 As String
    End Structure 'for the Util.Dty 2 
    Public Utilfile0 As Utilfil
    Public utln As Integer = Len(Utilfile0)

    ''' <summary>
    ''' The field order and widths must match the file layout. The widths add up to 460 characters.
    ''' </summary>
    Public Structure alarmRec
        <VBFixedString(10)> Dim Recnum0 As String
        <VBFixedString(10)> Dim diarynum0 As String '2
        <VBFixedString(2)> Dim month0 As String '3
        <VBFixedString(2)> Dim day0 As String  '4
        <VBFixedString(4)> Dim year0 As String '5
        <VBFixedString(5)> Dim time0 As String '6
        <VBFixedString(1)> Dim company0 As String '7
        <VBFixedString(40)> Dim name0 As String '9
        <VBFixedString(30)> Dim contact0 As String '10
        <VBFixedString(40)> Dim address0 As String '11
        <VBFixedString(30)> Dim city0 As String '13
        <VBFixedString(14)> Dim phone0 As String '13
        <VBFixedString(14)> Dim mob0 As String '14
        <VBFixedString(5)> Dim alarmtime0 As String
        <VBFixedString(2)> Dim user0 As String '15
        <VBFixedString(251)> Dim description0 As String '16
    End Structure 'alarmRec.dty3 
    'Attempting to Enlarge this file (3) will require a Convert routine ---  Enlarge16
    'Start by enlarging the TestBed Record length and adding extra lines into Dty  3 file
    Public User0(50) As User

    Public Structure User
        <VBFixedString(2)> Dim userNum0 As String
        <VBFixedString(14)> Dim username0 As String '(saves .dty Var)
    End Structure 'user.dty (1)

    Public Userln As Integer = Len(User0(0))

    Sub LOADFile(ByVal openname As String, ByRef endi As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim openfile As String
        Dim tries As Integer

        On Error GoTo Abort

        endi = 1
        openfile = netpath & openname
        ' The record count is the file length over the record length, rounded. For example, 800
        ' bytes at 16 per record gives 50.
        FileOpen(1, openfile, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.LockReadWrite, ln)
        endi = Format(LOF(1) / ln, "0")
        If typ = 4 Then 'Load UserName (1)
            ' An empty user file is seeded with 50 blank users numbered 01 to 50. Any other file
            ' is always read as exactly 50 records, so User0 must hold index 50.
            If endi = 0 Then
                For i = 1 To 50
                    User0(i).userNum0 = Format(i, "00")
                    User0(i).username0 = Space(14)
                    FilePut(1, User0(i), i)
                Next i
            Else
                endi = 50
            End If

        End If
        For i = 1 To endi
            If typ = 4 Then
                FileGet(1, User0(i), i)
            End If

        Next
        FileClose(1)
        Exit Sub
Abort:  'Bad Record or filename
        ' Error 70 means the file is in use. The empty loop is only a delay, and Resume retries
        ' the same statement up to 1000 times; after that the message is shown.
        If Err.Number = 70 And tries < 1000 Then 'in use - wait
            Dim ti As Integer
            tries = tries + 1
            For ti = 1 To 1000000 : Next
            Resume
        End If
        FileClose(1)
        MsgBox(openname & Str(i) & " Record could not be loaded " & Str(Err.Number) & Err.Description)
        endi = 0
    End Sub 'LoadFile

    Sub loadNoPath(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        'As this sub loads a specific record number (rcnum)
        Dim tries As Integer

        On Error GoTo Abort ' Could not open file or record not found

        FileOpen(1, openname, OpenMode.Random, OpenAccess.Default, OpenShare.LockReadWrite, ln)
        endi = Val(Format(LOF(1) / ln, "0"))

        If typ = 2 Then 'Used
            FileGet(1, Utilfile0, rcnum)
        End If

        If typ = 3 Then 'Used
            FileGet(1, alarmrec0, rcnum)
        End If

        If typ = 4 Then ' writes the current record back
            FilePut(1, alarmrec0, rcnum)
        End If

        FileClose(1)
        Exit Sub
Abort:  'Bad Record or filename This happens when the file is open
        ' Errors 70 and 75 are retried the same way, with a beep on each try, up to 1000 times, so
        ' a file that stays locked or cannot be opened ends in the message.
        If (Err.Number = 70 Or Err.Number = 75) And tries < 1000 Then
            Dim ti As Integer
            tries = tries + 1
            For ti = 1 To 1000000 : Next
            Beep()
            Resume
        End If
        FileClose(1)
        endi = 0
        MsgBox(openname & " Record could not be loaded " & Str(Err.Number) & " - " & Err.Description, vbExclamation + vbSystemModal)
    End Sub 'LoadNoPath

    Sub LoadNetPath(ByVal pathnew As String)
        'Tests whether directory path ends with \
        On Error GoTo Nopath
        pathnew = Trim(pathnew)
        ' A folder counts as valid only if it holds catnames.fil. Otherwise netpath is left blank,
        ' and a No answer ends the program.
        If Microsoft.VisualBasic.Right(pathnew, 1) <> "\" Then pathnew = pathnew & "\"
        Dim pathFile As New FileInfo(pathnew & "catnames.fil")
        If pathFile.Exists = False Then
            netpath = ""
            GoTo Nopath
        End If
        netpath = pathnew
        Exit Sub
Nopath:
        ' Reset closes every open file before the message is shown.
        Reset()
        If MsgBox(netpath & vbCr & "Files were not found or Network not found. " & vbCr & "Press YES to fix or change" & vbCr _
                  & "Press NO to exit", vbYesNo + vbCritical + vbSystemModal, "Invalid Path or Network Path") = vbNo Then
            End
        End If
        MsgBox("Network path has been set but not saved to the GarroNex Folder " & vbCr & CurDir() & vbCr & _
               "PLEASE Check Company Setups.", vbExclamation + vbSystemModal)
        netpath = ""
    End Sub 'LoadNetPath


    Private Sub alarmForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        ' An argument of "A" means the application started this form, and no record is read.
        If Microsoft.VisualBasic.Command() = "A" Then
            'Called from the application - 1 record file
            Exit Sub
        End If

        ' Any argument that is not a number gives 0 and ends the program.
        alarmrecnum = Val(Microsoft.VisualBasic.Command())
        If alarmrecnum = 0 Then
            End
        End If
        loadNoPath("alarmRec.Dy4", alarmEndi, alarmrecnum, 3, alarmLn)
        diaryNum = Val(alarmrec0.diarynum0)
        alarmrec0.diarynum0 = "0".PadRight(10)
        ' The diary number is zeroed and written back at once, so the stored record stays cleared
        ' while this form is open. The real number is kept in diaryNum so that doneBut can restore
        ' it and Stop can leave it at zero.
        loadNoPath("alarmRec.Dy4", alarmEndi, alarmrecnum, 4, alarmLn) ' clear the record ready for storing

        ' Util.fil and alarmRec.Dy4 are opened without netpath, so they are read from the current
        ' folder.
        loadNoPath("Util.fil", 0, 1, 2, utln)

        ' A company0 value outside 1 to 5 leaves netpath blank and bizName unset.
        If Val(alarmrec0.company0) = 1 Then 'Set the correct folder fir a network
            'Set Netpath and bizname
            LoadNetPath(Trim(Utilfile0.Bpath10))
            bizName = Trim(Utilfile0.Bname10)
        End If
        If Val(alarmrec0.company0) = 2 Then 'Set the correct folder fir a network
            'Set Netpath and bizname
            LoadNetPath(Trim(Utilfile0.Bpath20))
            bizName = Trim(Utilfile0.Bname20)
        End If
        If Val(alarmrec0.company0) = 3 Then 'Set the correct folder fir a network
            'Set Netpath and bizname
            LoadNetPath(Trim(Utilfile0.Bpath30))
            bizName = Trim(Utilfile0.Bname30)
        End If
        If Val(alarmrec0.company0) = 4 Then 'Set the correct folder fir a network
            'Set Netpath and bizname
            LoadNetPath(Trim(Utilfile0.Bpath40))
            bizName = Trim(Utilfile0.Bname40)
        End If
        If Val(alarmrec0.company0) = 5 Then 'Set the correct folder fir a network
            'Set Netpath and bizname
            LoadNetPath(Trim(Utilfile0.Bpath50))
            bizName = Trim(Utilfile0.Bname50)
        End If
        Me.Text = CurDir() & "\ Alarm - " & bizName

        ' This call must come after LoadNetPath, because UserName.fil is opened under netpath.
        LOADFile("UserName.fil", 0, 4, Userln)

    End Sub

    Private Sub alarmForm_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        Dim Daydate As DateTime

        On Error Resume Next
        If Me.Visible = False Then Exit Sub ' Invisible so exit
        If Microsoft.VisualBasic.Command() = "A" Then 'has been called from the application
            resetBut.Enabled = False  'and Cant reset
            Exit Sub
        End If
        ' An invalid date fails here, and On Error Resume Next skips it, so Daydate keeps its
        ' default value.
        Daydate = New Date(Val(alarmrec0.year0), Val(alarmrec0.month0), Val(alarmrec0.day0))
        TopLabel.Text = "Alarm For " & Trim(User0(Val(alarmrec0.user0)).username0)
        top2Label.Text = "At " & Trim(alarmrec0.alarmtime0) & " on " & Format(Daydate, "ddd d MMM")
        NameText.Text = Trim(alarmrec0.name0)
        DescriptionText.Text = Trim(alarmrec0.description0)
        ContactText.Text = Trim(alarmrec0.contact0)
        AddressText.Text = Trim(alarmrec0.address0)
        CityText.Text = Trim(alarmrec0.city0)
        PhoneText.Text = Trim(alarmrec0.phone0)
        MobText.Text = Trim(alarmrec0.mob0)

    End Sub

    Private Sub stopBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stopBut.Click

        If Microsoft.VisualBasic.Command() = "A" Then
            'Called from the application - 1 record file
            End
        End If
        ' The record is written with a zero diary number, a zero date and "00:00", and then the
        ' program ends.
        alarmrec0.diarynum0 = "0".PadRight(10)
        alarmrec0.day0 = " 0"
        alarmrec0.month0 = " 0"
        alarmrec0.year0 = " 0"
        alarmrec0.alarmtime0 = "00:00"
        loadNoPath("alarmRec.Dy4", alarmEndi, alarmrecnum, 4, alarmLn)
        End
    End Sub

    Private Sub res5But_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles res5But.Click
        ' The HH:mm text and the date of altime are stored later. For example, 23:50 plus 30 gives
        ' "00:20" on the next day.
        altime = altime.AddMinutes(5)
        timeLabel.Text = Format(altime, "HH:mm")
    End Sub

    Private Sub res10But_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles res10But.Click
        altime = altime.AddMinutes(10)
        timeLabel.Text = Format(altime, "HH:mm")
    End Sub

    Private Sub res30But_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles res30But.Click
        altime = altime.AddMinutes(30)
        timeLabel.Text = Format(altime, "HH:mm")
    End Sub

    Private Sub resetBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles resetBut.Click
        Dim Daydate As DateTime
        On Error Resume Next

        ' The alarm time is split as "HH:mm". For example, "09:45" gives hour 9 and minute 45.
        Daydate = New Date(Val(alarmrec0.year0), Val(alarmrec0.month0), Val(alarmrec0.day0), Val(Mid(alarmrec0.alarmtime0, 1, 2)), Val(Mid(alarmrec0.alarmtime0, 4, 2)), 0)
        altime = Daydate
        resetPanel.Visible = True
        timeLabel.Text = Format(Daydate, "HH:mm")
    End Sub

    Private Sub doneBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles doneBut.Click

        ' Restoring diaryNum makes the record active again at the new time.
        alarmrec0.alarmtime0 = timeLabel.Text
        alarmrec0.day0 = Format(altime, "dd")
        alarmrec0.month0 = Format(altime, "MM")
        alarmrec0.year0 = Format(altime, "yyyy")
        alarmrec0.diarynum0 = diaryNum.ToString.PadRight(10)
        loadNoPath("alarmRec.Dy4", alarmEndi, alarmrecnum, 4, alarmLn)

        End
    End Sub
End Class
