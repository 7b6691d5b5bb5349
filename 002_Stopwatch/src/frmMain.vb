''' <summary>
''' A stopwatch window that counts elapsed days, hours, minutes and seconds and mirrors the count in
''' the window's tray icon tooltip. The play/pause button flips state between 0 and 1 and starts or
''' stops Timer, and Timer_Tick advances the counters only while state is 1. The menu items set
''' their own enabled flags and then call the same button handlers. Every display update goes
''' through TrayText. The window position mode is read from settings on load and written back, with
''' the location, when the form is disposed.
''' </summary>
Public Class frmMain

    ''' <summary>
    ''' 0 means stopped or paused and 1 means running; btnPlayPause_Click flips it, and the tick and
    ''' reset handlers branch on it.
    ''' </summary>
    Dim state As Integer = 0
    Dim resetState As Integer = 0

    ''' <summary>
    ''' Each counter carries into the next at 60 seconds, 60 minutes or 24 hours; days have no upper
    ''' limit.
    ''' </summary>
    Dim iMSec As Integer
    Dim iSec As Integer
    Dim iMin As Integer
    Dim iHr As Integer
    Dim iDay As Integer

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mode 0 centres the window and mode 1 restores the stored coordinates. Any other value
        ' matches neither case and changes nothing.
        Select Case My.Settings.savedPosition
            Case 0
                mnuCenter.Checked = True
                mnuSave.Checked = False
                Me.StartPosition = FormStartPosition.CenterScreen
            Case 1
                mnuCenter.Checked = False
                mnuSave.Checked = True
                ' Manual is needed for the assigned Location to be honoured when the form is first
                ' shown.
                Me.StartPosition = FormStartPosition.Manual
                Me.Location = New Point(My.Settings.locationX, My.Settings.locationY)
        End Select

        If My.Computer.Info.OSFullName.Contains("7") = True Then
            Me.ShowInTaskbar = True
        End If

        ' Holding Shift while the form loads turns the close confirmation back on. The label
        ' message set here is one of the two texts that the first start replaces.
        If My.Computer.Keyboard.ShiftKeyDown = True Then
            My.Settings.showConfirm = True
            lblStart.Text = "Settings reset to defaults."
        End If
    End Sub

    Private Sub btnPlayPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlayPause.Click
        Select Case state
            Case 0
                state = 1

                Timer.Start()

                btnReset.Enabled = False
                btnPlayPause.Image = My.Resources.PauseHS
                mnuPause.Enabled = True
                mnuStart.Enabled = False
                mnuReset.Enabled = False

                ' The start time is written only over an empty label or the reset message. Pausing
                ' and resuming therefore keeps the original start time until a reset clears the
                ' label.
                Select Case lblStart.Text
                    Case ""
                        lblStart.Text = "Timer started " & DateTime.Now
                    Case "Settings reset to defaults."
                        lblStart.Text = "Timer started " & DateTime.Now
                End Select
            Case 1
                state = 0

                Timer.Stop()

                btnReset.Enabled = True
                btnPlayPause.Image = My.Resources.PlayHS
                mnuPause.Enabled = False
                mnuStart.Enabled = True
                mnuReset.Enabled = True

                icoNotify.Text = TrayText(" " & lblDisplay.Text & " (Paused)")
        End Select
    End Sub

    Private Sub btnStopReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        Select Case state
            Case 0
                ' Only a paused stopwatch is zeroed, and the button is disabled while running. In
                ' state 1 nothing changes here, but the display below is still rewritten.
                iSec = 0
                iMin = 0
                iHr = 0
                iDay = 0

                state = 0
                btnReset.Enabled = False
                btnPlayPause.Image = My.Resources.PlayHS
                mnuPause.Enabled = False
                mnuStart.Enabled = True
                mnuReset.Enabled = False
                lblStart.Text = ""
            Case 1

        End Select
        lblDisplay.Text = iDay.ToString.PadLeft(2, "0") & ":" & iHr.ToString.PadLeft(2, "0") & ":" _
            & iMin.ToString.PadLeft(2, "0") & ":" & iSec.ToString.PadLeft(2, "0")
        icoNotify.Text = TrayText(" (Stopped)")
    End Sub

    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        If state = 1 Then
            iMSec = 0
            ' One tick adds one second. For example, at 00:23:59:59 a tick rolls the seconds,
            ' minutes and hours over to zero, and the display becomes 01:00:00:00.
            iSec = iSec + 1
            If iSec = 60 Then
                iSec = 0
                iMin = iMin + 1
                If iMin = 60 Then
                    iMin = 0
                    iHr = iHr + 1
                    If iHr = 24 Then
                        iHr = 0
                        iDay = iDay + 1
                    End If
                End If
            End If
        End If

        lblDisplay.Text = iDay.ToString.PadLeft(2, "0") & ":" & iHr.ToString.PadLeft(2, "0") & ":" _
            & iMin.ToString.PadLeft(2, "0") & ":" & iSec.ToString.PadLeft(2, "0")

        ' An all-zero display shows "(Stopped)" rather than a zero time.
        If lblDisplay.Text = "00:00:00:00" Then
            icoNotify.Text = TrayText(" (Stopped)")
        Else
            icoNotify.Text = TrayText(" (" & lblDisplay.Text & ")")
        End If
    End Sub

    Private Sub StartTimerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStart.Click
        mnuPause.Enabled = True
        mnuStart.Enabled = False
        mnuReset.Enabled = False
        ' The shared handler sets these flags again from state, so the result depends on state
        ' being 0 when this item is enabled.
        btnPlayPause_Click(sender, e)
    End Sub


    Private Sub PauseTimerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPause.Click
        mnuStart.Enabled = True
        mnuPause.Enabled = False
        mnuReset.Enabled = True
        btnPlayPause_Click(sender, e)
    End Sub


    Private Sub ResetTimerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReset.Click
        mnuStart.Enabled = True
        mnuReset.Enabled = False
        ' The reset handler only acts when state is 0, which holds whenever this item is enabled.
        btnStopReset_Click(sender, e)
    End Sub

    Private Sub AboutTimerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        frmAbout.Show()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.FormClosing
        ' Only a No answer cancels the close; any other result from the dialog lets the form
        ' close.
        If My.Settings.showConfirm = True Then
            Dim sure As DialogResult = frmConfirm.ShowDialog()

            If sure = Windows.Forms.DialogResult.No Then
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub frmMain_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

        ' The mode read here is the one the Save and Center menu handlers last stored during the
        ' session.
        Select Case My.Settings.savedPosition
            Case 0
                mnuCenter.Checked = True
                mnuSave.Checked = False
                Me.StartPosition = FormStartPosition.CenterScreen
            ' The window's location is stored only in "save" mode, for the next load to restore.
            Case 1
                mnuCenter.Checked = False
                mnuSave.Checked = True
                ' A minimized or maximized window's Location is not where it stands when restored.
                Dim restored = If(WindowState = FormWindowState.Normal, Location, RestoreBounds.Location)
                My.Settings.locationX = restored.X
                My.Settings.locationY = restored.Y
        End Select
    End Sub

    Private Sub icoNotify_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles icoNotify.DoubleClick
        Me.Activate()
    End Sub

    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        ' The check state is read before it is changed, so each click flips the mode and leaves
        ' the two items opposite each other.
        Dim bolChecked = mnuSave.Checked

        If bolChecked = False Then
            mnuSave.Checked = True
            mnuCenter.Checked = False
            My.Settings.savedPosition = 1

        ElseIf bolChecked = True Then
            mnuSave.Checked = False
            mnuCenter.Checked = True
            My.Settings.savedPosition = 0

        End If

    End Sub

    Private Sub mnuCenter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCenter.Click
        ' This mirrors mnuSave_Click, with the two modes swapped.
        Dim bolChecked = mnuCenter.Checked

        If bolChecked = False Then
            mnuSave.Checked = False
            mnuCenter.Checked = True
            My.Settings.savedPosition = 0

        ElseIf bolChecked = True Then
            mnuCenter.Checked = False
            mnuSave.Checked = True
            My.Settings.savedPosition = 1

        End If

    End Sub

    Private Sub txtLabel_TextChanged(sender As Object, e As EventArgs) Handles txtLabel.TextChanged
        Me.Text = txtLabel.Text
        ' The tooltip shows only the label until the next tick or button press adds the time
        ' again.
        icoNotify.Text = TrayText("")
    End Sub

    ''' <summary>
    ''' NotifyIcon rejects tooltip text over 63 characters, so the label is cut short to leave room
    ''' for the given suffix.
    ''' </summary>
    Private Function TrayText(ByVal suffix As String) As String
        ' For example, the paused suffix " 00:00:01:05 (Paused)" is 21 characters, so the label is
        ' cut to 42. A shorter label is returned whole.
        Return Strings.Left(txtLabel.Text, 63 - suffix.Length) & suffix
    End Function

    Private Sub HelpMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpMenuItem.Click
        System.Diagnostics.Process.Start("http://help.example/documentation")
    End Sub
End Class
