Imports System.IO
Imports System.Reflection
Imports QuabeTor

' The main window's menus and toolbar.
Public Class MenuTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own logbook, made by the program's first start.
    ''' </summary>
    Private ReadOnly Logbook As String = NewLogbook()
    ''' <summary>
    ''' Files and folders that a test creates; Dispose deletes each one.
    ''' </summary>
    Private ReadOnly Made As New List(Of String)
    ''' <summary>
    ''' Not ReadOnly, because tests dispose the window and start a new one to check what was stored.
    ''' </summary>
    Private f As frmMain

    Public Sub New()
        f = Start(Logbook)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
        ' Made holds both files and folders, so each path is checked both ways. The logbook is
        ' appended so it is removed last.
        For Each p In Made.Concat({Logbook})
            If File.Exists(p) Then File.Delete(p)
            If Directory.Exists(p) Then Directory.Delete(p, True)
        Next
    End Sub

    ' Answers the folder dialog that the code shows: pick sets the folder, then OK. File dialogs take
    ' FileAnswer: Mono's file dialog turns any close but its own button into Cancel.
    Private Sub AnswerDialog(pick As Action)
        ' The answer is registered before the click that shows the dialog, because a modal dialog
        ' keeps the click from returning until it closes. pick runs before OK so the chosen path
        ' is in place when the dialog closes.
        WhenShown(Of Form)(Sub(w)
                               pick()
                               w.DialogResult = DialogResult.OK
                           End Sub, f)
    End Sub

    <Fact>
    Public Sub NewMakesALogbookInThePickedFolderAndOpenShowsAPickedOne()
        ' A tail typed before New, so the test can show that the new logbook's first record clears
        ' it.
        f.cboTail.Text = "N1"
        Dim folder = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Made.Add(folder)
        AnswerDialog(Sub() f.FolderBrowserDialog1.SelectedPath = folder)
        f.MenuItem11.PerformClick()
        ' New names its file NORTENEX2.mdb inside the chosen folder.
        Assert.True(File.Exists(Path.Combine(folder, "NORTENEX2.mdb")))
        Assert.Equal("Connected to: " & folder & "\NORTENEX2.mdb", f.StatusBar1.Text)
        ' The two spaces match the label text exactly as the window builds it.
        Assert.Equal("1 of  1", f.lblNavLocation.Text)
        Assert.Equal("", f.cboTail.Text)
        Assert.True(f.Enabled)

        ' The first logbook again, with a second record made there.
        WhenShown(Of Form)(FileAnswer(Logbook, "Open"), f)
        Press(f, f.btnOpen)
        Assert.Equal("Connected to: " & Logbook, f.StatusBar1.Text)
        Assert.Equal("1 of  1", f.lblNavLocation.Text)

        ' Open then Cancel keeps the logbook that File > New made after that pick.
        AnswerDialog(Sub() f.FolderBrowserDialog1.SelectedPath = folder)
        f.MenuItem11.PerformClick()
        ' The status after this second New, compared after the cancelled Open.
        Dim newer = f.StatusBar1.Text
        Assert.NotEqual("Connected to: " & Logbook, newer)
        ' Cancel on the Open dialog must leave both the connection and the stored DatabasePath
        ' setting unchanged.
        WhenShown(Of Form)(FileAnswer("", "Cancel"), f)
        f.MenuItem15.PerformClick()
        Assert.Equal(newer, f.StatusBar1.Text)
        ' The path is stored in the DatabasePath subkey under a value that is also named
        ' DatabasePath.
        Assert.Equal(newer, "Connected to: " & CStr(Setting("DatabasePath", "SOFTWARE\\EvroTia\\QuabeTor\\DatabasePath")))
    End Sub

    <Fact>
    Public Sub CustomizeRenamesTheCategoryButtonsAndRestoresTheFirstNames()
        f.MenuItem17.PerformClick()
        Assert.True(f.pnlButtonName.Visible)
        ' The name panel opens over the first button it names, whatever the window's scaling.
        Assert.Equal(f.Button10.PointToScreen(Point.Empty), f.PointToScreen(f.pnlButtonName.Location))
        Assert.Equal("Solo", f.TextBox2.Text)
        f.TextBox2.Text = "Ferry"
        ' The rename takes effect when the text box is left, so OnLostFocus is raised directly
        ' instead of moving real focus.
        Raise(f.TextBox2, "OnLostFocus", EventArgs.Empty)
        Assert.Equal("Ferry", f.Button7.Text)
        f.cmdEditFlightTimeInfo.PerformClick()
        Assert.False(f.pnlButtonName.Visible)
        ' Restarting on the same logbook proves the name was stored, not only set on the button.
        f.Dispose()
        f = Start(Logbook)
        Assert.Equal("Ferry", f.Button7.Text)
        f.MenuItem17.PerformClick()
        ' Restore brings back the first name, and the next restart checks that the restore was
        ' stored as well.
        f.btnRestoreAux.PerformClick()
        Assert.Equal("Solo", f.Button7.Text)
        f.cmdEditFlightTimeInfo.PerformClick()
        f.Dispose()
        f = Start(Logbook)
        Assert.Equal("Solo", f.Button7.Text)
    End Sub

    <Fact>
    Public Sub ClockShowsTheTimeInTheTimeBase()
        ' TimeBase is minutes added to UTC. For example, 90 with 22:45 UTC shows 00:15.
        NORTENEXFunctions.TimeBase = 90
        ' The time is read before and after the tick because the minute can roll over in between,
        ' so either value is accepted.
        Dim before = Date.UtcNow.AddMinutes(90).ToString("HH:mm")
        ' Calls the timer's protected OnTick directly, which raises Tick at once instead of
        ' waiting out the interval.
        GetType(Timer).GetMethod("OnTick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f.Timer1, {EventArgs.Empty})
        Assert.Contains(f.txtUTC.Text, {before, Date.UtcNow.AddMinutes(90).ToString("HH:mm")})
    End Sub

    <Fact>
    Public Sub PictureIsKeptAndShownWithItsShape()
        Dim pic = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".png")
        Made.Add(pic)
        ' A 200 by 100 image gives the picture a 2:1 shape.
        Using b As New Bitmap(200, 100)
            b.Save(pic, Imaging.ImageFormat.Png)
        End Using
        WhenShown(Of Form)(FileAnswer(pic, "Open"), f)
        Raise(f.PictureBox1, "OnClick", EventArgs.Empty)
        Assert.Equal(pic, Setting("PicPath"))
        Assert.Equal(200, f.PictureBox1.Image.Width)
        f.PictureBox1.Height = 60
        ' The width follows the kept 2:1 shape, so a height of 60 gives a width of 120.
        Assert.Equal(120, f.PictureBox1.Width)
        f.Dispose()
        f = Start(Logbook)
        ' After the restart the image is loaded again from the stored PicPath.
        Assert.Equal(200, f.PictureBox1.Image.Width)
    End Sub

    <Fact>
    Public Sub EditMenuAndToolbarActOnTheFocusedField()
        f.txtNotes.Text = "night currency"
        ' The edit commands act on ActiveControl, so it is set directly and no real focus is
        ' needed.
        f.ActiveControl = f.txtNotes
        f.txtNotes.Select(0, 5)
        ' Cutting the first five characters leaves " currency" and puts "night" on the clipboard
        ' for the paste below.
        f.mnuCut.PerformClick()
        Assert.Equal(" currency", f.txtNotes.Text)
        f.ActiveControl = f.txtCrew
        f.mnuPaste.PerformClick()
        Assert.Equal("night", f.txtCrew.Text)
        f.ActiveControl = f.txtNotes
        ' Select-copy takes the field's whole text, as the pasted " currency" shows.
        f.mnuSelectCopy.PerformClick()
        f.ActiveControl = f.txtOut
        f.mnuSelectPaste.PerformClick()
        ' txtOut is a composite time box, and pasted text lands in its inner txtBase.
        Assert.Equal(" currency", f.txtOut.txtBase.Text)
        f.cboTail.Text = "N123"
        f.ActiveControl = f.cboTail
        f.cboTail.SelectAll()
        Press(f, f.btnCopy)
        f.ActiveControl = f.txtFlightNumber
        Press(f, f.btnPaste)
        Assert.Equal("N123", f.txtFlightNumber.Text)
    End Sub

    <Fact>
    Public Sub HelpShowsAboutAndHandsTheSiteToTheBrowser()
        Dialogs.Answer()
        f.MenuItem6.PerformClick()
        ' Answer cleared Seen just before, so Single checks that exactly one box was shown.
        Assert.Equal("About: QuabeTor " & Application.ProductVersion, Dialogs.Seen.Single())
        ' Mono hands the address to the PATH as a program name: a stand-in there records the call.
        Dim bin = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Made.Add(bin)
        ' The address is looked up as a path under the PATH folder: its scheme becomes a folder
        ' and its host becomes the file name.
        Directory.CreateDirectory(Path.Combine(bin, "http:"))
        ' The script writes its own invocation path ($0) into a file named opened in the same
        ' temporary folder.
        File.WriteAllText(Path.Combine(bin, "http:", "www.evrotia.com"), "#!/bin/sh" & vbLf & "echo ""$0"" > """ & bin & "/opened""" & vbLf)
        ' The script needs the execute bit to be run from PATH.
        Process.Start("chmod", "+x " & Path.Combine(bin, "http:", "www.evrotia.com")).WaitForExit()
        Dim oldPath = Environment.GetEnvironmentVariable("PATH")
        ' The folder is put first so it is searched before the real PATH entries.
        Environment.SetEnvironmentVariable("PATH", bin & ":" & oldPath)
        Try
            Dialogs.Answer()
            f.MenuItem8.PerformClick()
            ' The launch does not wait for the script, so this polls for the file up to 50 times
            ' 100 ms, about five seconds.
            For i = 1 To 50
                If File.Exists(Path.Combine(bin, "opened")) Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.EndsWith("http://www.evrotia.com", File.ReadAllText(Path.Combine(bin, "opened")).Trim())
            ' Opening the site must show no error box.
            Assert.Empty(Dialogs.Seen)
        Finally
            ' PATH is process-wide, so it is restored even when an assertion fails, keeping later
            ' tests in this process unaffected.
            Environment.SetEnvironmentVariable("PATH", oldPath)
        End Try
    End Sub
End Class
