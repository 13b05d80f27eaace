''' <summary>The shutdown timer of the options page; the Windows API stand-in prints the requests to standard error.</summary>
Public Class ShutdownTests

    ''' <summary>
    ''' POSIX descriptor calls from the C library, used to point the whole process's standard error
    ''' at a file.
    ''' </summary>
    Private Declare Function dup Lib "libc" (ByVal fd As Integer) As Integer
    Private Declare Function dup2 Lib "libc" (ByVal oldfd As Integer, ByVal newfd As Integer) As Integer
    Private Declare Function close Lib "libc" (ByVal fd As Integer) As Integer

    ''' <summary>Runs Body with this process's standard error (fd 2) going to a file; returns what was written.</summary>
    Private Function CaptureStdErr(ByVal Body As Action) As String
        Dim FileName As String = Path.GetTempFileName()
        ' Keeps a copy of descriptor 2 so it can be put back; dup2 then makes descriptor 2 refer
        ' to the file, which catches anything this process writes there.
        Dim Saved As Integer = dup(2)
        Using Stream As New FileStream(FileName, FileMode.Create)
            dup2(Stream.SafeFileHandle.DangerousGetHandle().ToInt32(), 2)
            Try
                Body()
            Finally
                ' Restoring in Finally, before the stream closes, keeps standard error working
                ' even when an assertion inside Body throws; the saved copy is then closed.
                dup2(Saved, 2)
                close(Saved)
            End Try
        End Using
        ' The file is read only after the Using block has closed it.
        Dim Text As String = File.ReadAllText(FileName)
        File.Delete(FileName)
        Return Text
    End Function

    <Fact>
    Public Sub CountdownRunsTheChosenActionWhenDueAndStopsWhenCancelled()
        Dim Form As uiMain = NewMainForm()
        Try
            Dim Timer As System.Windows.Forms.Timer = GetPrivate(Form, "m_TimerShutdown")
            ' Choosing a delay enables the delay fields and disables the time-of-day fields.
            Form.chk_DoActionIn.Checked = True
            Assert.True(Form.cmb_Min2.Enabled)
            Assert.False(Form.cmb_Min1.Enabled)
            ' Entry 2 is the reboot action, set one minute ahead.
            Form.cmb_Select.SelectedIndex = 2
            Form.cmb_Min2.Value = 1
            Dim Output As String = CaptureStdErr(Sub()
                                                     Form.chk_Countdown.Checked = True
                                                     ' The tick handler is called directly instead of
                                                     ' waiting for the timer; with a minute left, the
                                                     ' timer keeps running and the label shows the
                                                     ' remaining time.
                                                     CallPrivate(Form, "m_TimerShutdown_Tick", Timer, EventArgs.Empty)
                                                     Assert.True(Timer.Enabled)
                                                     Assert.Matches("^00:0[01]:", Form.lbl_TimeTo.Text)
                                                     Form.chk_Countdown.Checked = False
                                                     Assert.False(Timer.Enabled)
                                                     ' With no delay, the next tick is already due: the
                                                     ' action runs once, the countdown box is cleared,
                                                     ' the timer stops, and the labels show the chosen
                                                     ' entry and zero time.
                                                     Form.cmb_Min2.Value = 0
                                                     Form.chk_Countdown.Checked = True
                                                     CallPrivate(Form, "m_TimerShutdown_Tick", Timer, EventArgs.Empty)
                                                 End Sub)
            Assert.Equal("ExitWindowsEx flags=0x2 Reboot" & vbLf, Output)
            Assert.False(Form.chk_Countdown.Checked)
            Assert.False(Timer.Enabled)
            Assert.Equal(Form.cmb_Select.Text, Form.lbl_ShutdownType.Text)
            Assert.Equal("00:00:00", Form.lbl_TimeTo.Text)
        Finally
            Form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub DueTimeIsTheDelayOrTheTimeOfDayTomorrowWhenPast()
        Dim Form As uiMain = NewMainForm()
        Try
            ' From 14:30:20, a time of 15:05 is still ahead and stays on the same day, while 14:30
            ' has passed and moves to the next day; a delay of 1 h 45 min is added to the start
            ' and keeps its seconds, giving 16:15:20.
            Dim Start As New Date(2026, 12, 15, 14, 30, 20)
            Form.cmb_Hours1.Value = 15
            Form.cmb_Min1.Value = 5
            Assert.Equal(New Date(2026, 12, 15, 15, 5, 0), CallPrivate(Form, "GetShutdownTime", Start))
            Form.cmb_Hours1.Value = 14
            Form.cmb_Min1.Value = 30
            Assert.Equal(New Date(2026, 12, 16, 14, 30, 0), CallPrivate(Form, "GetShutdownTime", Start))
            Form.chk_DoActionIn.Checked = True
            Form.cmb_Hours2.Value = 1
            Form.cmb_Min2.Value = 45
            Assert.Equal(New Date(2026, 12, 15, 16, 15, 20), CallPrivate(Form, "GetShutdownTime", Start))
        Finally
            Form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub EachEntryOfTheListRunsItsAction()
        Dim Form As uiMain = NewMainForm()
        Try
            Assert.Equal(6, Form.cmb_Select.Items.Count)
            Dim Output As String = CaptureStdErr(Sub()
                                                     ' The six entries map in order to log off, power
                                                     ' off, reboot and shut down, each with its
                                                     ' ExitWindowsEx flag, then standby and hibernate
                                                     ' through SetSuspendState.
                                                     For Index As Integer = 0 To 5
                                                         Form.cmb_Select.SelectedIndex = Index
                                                         CallPrivate(Form, "DoShutdownAction", CallPrivate(Form, "GetShutdownAction"))
                                                     Next
                                                 End Sub)
            Assert.Equal("ExitWindowsEx flags=0x0 LogOff|ExitWindowsEx flags=0x8 PowerOff|ExitWindowsEx flags=0x2 Reboot|" & _
                         "ExitWindowsEx flags=0x1 ShutDown|SetSuspendState hibernate=0 force=0 wake=0|" & _
                         "SetSuspendState hibernate=1 force=0 wake=0|", Output.Replace(vbLf, "|"))
        Finally
            Form.Dispose()
        End Try
    End Sub

End Class
