''' <summary>
''' Drives frmMain the way the program does: shown as a form, its buttons and menu items clicked,
''' its timer's Tick raised in place of a second passing.
''' </summary>
Public Class FrmMainTests
    Implements IDisposable

    Private ReadOnly frm As frmMain

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets a fresh form. Both settings
    ''' are written before the form is created and shown, so it opens centred (savedPosition 0) and
    ''' exits without asking (showConfirm False), whatever an earlier test left behind.
    ''' </summary>
    Public Sub New()
        My.Settings.savedPosition = 0
        My.Settings.showConfirm = False
        frm = New frmMain()
        frm.Show()
    End Sub

    ''' <summary>
    ''' Some tests have already disposed frm by this point; disposing a WinForms component a second
    ''' time does nothing.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Calls Timer's protected OnTick through reflection, so the Tick handlers run at once on the
    ''' test thread without waiting for the interval. It does this even when the timer is disabled,
    ''' which is how the tests tick a stopped stopwatch.
    ''' </summary>
    Private Sub Tick(Optional ByVal times As Integer = 1)
        Dim onTick = GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance)
        For i = 1 To times
            onTick.Invoke(frm.Timer, New Object() {EventArgs.Empty})
        Next
    End Sub

    <Fact>
    Public Sub Load_WithDefaultSettings_OpensCentredAtZero()
        Dim screen = Windows.Forms.Screen.PrimaryScreen.WorkingArea
        Assert.True(frm.mnuCenter.Checked)
        Assert.False(frm.mnuSave.Checked)
        Assert.Equal("00:00:00:00", frm.lblDisplay.Text)
        Assert.True(frm.icoNotify.Visible)
        ' Allows 8 pixels of slack either way horizontally and 16 vertically. For example, a
        ' 1920-wide working area and a 300-wide form give an expected Left of 810, so anything
        ' from 802 to 818 passes.
        Assert.InRange(frm.Left, (screen.Width - frm.Width) \ 2 - 8, (screen.Width - frm.Width) \ 2 + 8)
        Assert.InRange(frm.Top, (screen.Height - frm.Height) \ 2 - 16, (screen.Height - frm.Height) \ 2 + 16)
    End Sub

    <Fact>
    Public Sub PlayPause_CountsSecondsAndPausesKeepingTheFirstStartTime()
        frm.btnPlayPause.PerformClick()
        Dim started = frm.lblStart.Text
        Assert.StartsWith("Timer started ", started)
        Tick(2)
        Assert.Equal("00:00:00:02", frm.lblDisplay.Text)

        frm.btnPlayPause.PerformClick()
        Assert.False(frm.Timer.Enabled)
        Assert.True(frm.btnReset.Enabled)
        Assert.Equal("Stopwatch 00:00:00:02 (Paused)", frm.icoNotify.Text)

        frm.btnPlayPause.PerformClick()
        Assert.Equal(started, frm.lblStart.Text)
    End Sub

    <Fact>
    Public Sub Tick_CarriesSecondsIntoMinutesHoursAndDays()
        frm.btnPlayPause.PerformClick()
        ' Each anonymous object names a private counter field of frmMain and gives the value to
        ' set through reflection. Together they put the count at 23:59:59, so the next tick must
        ' carry all the way up into days.
        For Each counter In {New With {.Name = "iSec", .Value = 59}, New With {.Name = "iMin", .Value = 59}, New With {.Name = "iHr", .Value = 23}}
            GetType(frmMain).GetField(counter.Name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(frm, counter.Value)
        Next
        ' 59 seconds plus one carries into minutes, then hours, then days, giving 01:00:00:00 in
        ' days:hours:minutes:seconds.
        Tick()
        Assert.Equal("01:00:00:00", frm.lblDisplay.Text)
    End Sub

    <Fact>
    Public Sub Reset_WhilePaused_ClearsTimeStartLineAndTooltip()
        frm.btnPlayPause.PerformClick()
        Tick(3)
        frm.btnPlayPause.PerformClick()
        frm.btnReset.PerformClick()
        Assert.Equal("00:00:00:00", frm.lblDisplay.Text)
        Assert.Equal("", frm.lblStart.Text)
        Assert.Equal("Stopwatch (Stopped)", frm.icoNotify.Text)
        Assert.False(frm.btnReset.Enabled)
    End Sub

    <Fact>
    Public Sub ContextMenu_StartPauseReset_AreEnabledOnlyWhenTheyApply()
        frm.mnuStart.PerformClick()
        Tick()
        Assert.Equal({False, True, False}, {frm.mnuStart.Enabled, frm.mnuPause.Enabled, frm.mnuReset.Enabled})
        frm.mnuPause.PerformClick()
        Assert.Equal({True, False, True}, {frm.mnuStart.Enabled, frm.mnuPause.Enabled, frm.mnuReset.Enabled})
        frm.mnuReset.PerformClick()
        Assert.Equal({True, False, False}, {frm.mnuStart.Enabled, frm.mnuPause.Enabled, frm.mnuReset.Enabled})
        Assert.Equal("00:00:00:00", frm.lblDisplay.Text)
    End Sub

    <Fact>
    Public Sub Label_BecomesTitleAndStaysInTheTooltipBesideTheTime()
        frm.txtLabel.Text = "Tea"
        Assert.Equal("Tea", frm.Text)
        Assert.Equal("Tea", frm.icoNotify.Text)
        Tick()
        Assert.Equal("Tea (Stopped)", frm.icoNotify.Text)
        frm.btnPlayPause.PerformClick()
        Tick()
        Assert.Equal("Tea (00:00:00:01)", frm.icoNotify.Text)
    End Sub

    <Fact>
    Public Sub Label_TooLongForTheTooltip_IsCutShortThereToKeepTheTime()
        ' The tooltip text is capped at 63 characters, and the time and state suffix is always
        ' kept whole. So a 70-character label is cut to 63 with no suffix, to 49 before "
        ' (00:00:00:01)" (14), to 42 before " 00:00:00:01 (Paused)" (21), and to 53 before "
        ' (Stopped)" (10).
        Dim label = New String("x"c, 70)
        frm.txtLabel.Text = label
        Assert.Equal(label, frm.Text)
        Assert.Equal(label.Substring(0, 63), frm.icoNotify.Text)
        frm.btnPlayPause.PerformClick()
        Tick()
        Assert.Equal(label.Substring(0, 49) & " (00:00:00:01)", frm.icoNotify.Text)
        frm.btnPlayPause.PerformClick()
        Assert.Equal(label.Substring(0, 42) & " 00:00:00:01 (Paused)", frm.icoNotify.Text)
        frm.btnReset.PerformClick()
        Assert.Equal(label.Substring(0, 53) & " (Stopped)", frm.icoNotify.Text)
    End Sub

    <Fact>
    Public Sub PositionMenu_AlwaysCenterAndAlwaysSaveExcludeEachOther()
        frm.mnuSave.PerformClick()
        Assert.Equal({True, False}, {frm.mnuSave.Checked, frm.mnuCenter.Checked})
        Assert.Equal(1, My.Settings.savedPosition)
        frm.mnuCenter.PerformClick()
        Assert.Equal({False, True}, {frm.mnuSave.Checked, frm.mnuCenter.Checked})
        Assert.Equal(0, My.Settings.savedPosition)
    End Sub

    <Fact>
    Public Sub AlwaysSave_StoresTheLocationOnExitAndOpensThereNextTime()
        frm.mnuSave.PerformClick()
        frm.Location = New Point(123, 77)
        ' Disposing the form stands in for exiting, and is what must store the location.
        frm.Dispose()
        Assert.Equal({123, 77}, {My.Settings.locationX, My.Settings.locationY})

        ' A second form reads the stored settings; the Using block disposes it before the next
        ' test's constructor resets them.
        Using reopened As New frmMain()
            reopened.Show()
            Assert.Equal(New Point(123, 77), reopened.Location)
            Assert.True(reopened.mnuSave.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub AboutMenu_ShowsVersionUserAndCompany()
        frm.mnuAbout.PerformClick()
        Dim about = My.Forms.frmAbout
        Assert.True(about.Visible)
        Assert.Matches("^Version \d+\.\d+\.\d+\.\d+$", about.lblVersion.Text)
        Assert.Equal("Registered to " & Environment.UserName, about.lblCopyright.Text.Replace(Environment.MachineName & "\", ""))
        Assert.Equal("Stopwatch", about.lblCompany.Text)
        Assert.NotNull(about.BackgroundImage)
        about.Close()
    End Sub

    <Fact>
    Public Sub Exit_AsksFirst_NoKeepsItOpen_YesWithTheBoxTickedStopsAsking()
        My.Settings.showConfirm = True
        Dim confirm = My.Forms.frmConfirm
        Dim answer As Button = confirm.btnNo
        ' BeginInvoke posts the click so that it runs once the dialog's own message loop is
        ' pumping, letting the dialog close. The lambda reads answer when it runs, so reassigning
        ' answer later switches the button it clicks.
        AddHandler confirm.VisibleChanged, Sub() If confirm.Visible Then confirm.BeginInvoke(New MethodInvoker(AddressOf answer.PerformClick))

        frm.mnuExit.PerformClick()
        Assert.False(frm.IsDisposed)
        Assert.True(frm.Visible)

        confirm.chkDontAsk.Checked = True
        answer = confirm.btnYes
        frm.mnuExit.PerformClick()
        Assert.True(frm.IsDisposed)
        ' btnYes_Click turned the setting off because chkDontAsk was ticked.
        Assert.False(My.Settings.showConfirm)
    End Sub

    <Fact>
    Public Sub TrayDoubleClick_BringsTheWindowForward()
        ' Showing frmAbout takes activation away from frm, so the double-click has something to
        ' undo.
        My.Forms.frmAbout.Show()
        Assert.False(Form.ActiveForm Is frm)
        ' Raises the tray icon's DoubleClick through its protected OnDoubleClick method.
        GetType(NotifyIcon).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.icoNotify, New Object() {EventArgs.Empty})
        ' The window manager answers the activation request asynchronously.
        Dim deadline = DateTime.Now.AddSeconds(5)
        ' Pumps messages for up to five seconds until frm becomes the active form, then asserts on
        ' the result either way.
        Do While Form.ActiveForm IsNot frm AndAlso DateTime.Now < deadline
            Application.DoEvents()
        Loop
        Assert.True(Form.ActiveForm Is frm)
        My.Forms.frmAbout.Close()
    End Sub
End Class
