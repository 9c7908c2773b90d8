Imports System.IO

''' <summary>
''' One test a job of kt (shared/JOBS.md), then the rules they rest on. Each starts Form1 as the
''' program does, and Form1_Load sets F1, through which Form2 reaches it.
''' </summary>
Public Class KtTests
    Implements IDisposable

    Private f As Form1

    ''' <summary>
    ''' Disposes the settings window reached through f.f2 before Form1 itself, so each test leaves
    ''' neither window open for the next one.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        f.f2.Dispose()
        f.Dispose()
    End Sub

    <Fact>
    Sub Job01_FirstStartWritesTheDefaultsAndShowsZero()
        f = Start()
        ' The defaults are written as the file holds them: quoted wav path, a flag, 22 zeros for
        ' the time and the ten two-number presets, a flag, then 100,100 for Form1's top and left,
        ' 100,360 for Form2's, 1 for jikansw and a final flag.
        Assert.Equal("""" & ".\kts.wav"",#FALSE#," & String.Join(",", Enumerable.Repeat("0", 22)) & ",#FALSE#,100,100,100,360,1,#TRUE#,", File.ReadAllText("kt.hkd"))
        Assert.Equal("00:00", Shown(f))
        Assert.Equal(New Point(100, 100), f.Location)
        Assert.Same(f, F1)
        ' Form1 plays pi.wav from the working directory as it starts, and the saved path is rooted
        ' there, so the expected value is CurDir plus the name.
        Assert.Equal(CurDir() & "\pi.wav", Playing())
    End Sub

    <Fact>
    Sub Job01_StartReadsEveryFieldInOrderAndFallsBackToKtsWav()
        ' The answer is queued before Start because the missing wav makes Form1 show a modal
        ' window during load, and Start would not return until that window is dismissed.
        Answer(Sub(w) Choose(w, "OK"))
        ' Field order traced: 12,30 is the time, 1 to 20 fill F1 to F10 two at a time, 150,120
        ' become Form1's Y,X, 140,400 become Form2's Y,X, 3 checks CheckBox5, and the closing
        ' #FALSE# checks CheckBoxotooff.
        f = Start("""missing.wav"",#TRUE#,12,30,1,2,3,4,5,6,7,8,9,10,11,12,13,14,15,16,17,18,19,20,#TRUE#,150,120,140,400,3,#FALSE#,")
        Assert.Equal(".\kts.wav", f.wavfname)
        Assert.Equal(".\kts.wav", f.f2.Label2.Text)
        Assert.Equal("12:30", Shown(f))
        Assert.True(f.f2.CheckBox2.Checked)
        Assert.True(f.TopMost)
        Assert.True(f.f2.CheckBox4.Checked)
        Assert.Equal(New Point(120, 150), f.Location)
        Assert.Equal(New Point(400, 140), f.f2.Location)
        Assert.True(f.f2.CheckBox5.Checked)
        Assert.True(f.f2.CheckBoxotooff.Checked)
        Press(f, Keys.F1)
        Assert.Equal("01:02", Overlay(f))
        Press(f, Keys.F10)
        Assert.Equal("19:20", Overlay(f))
    End Sub

    <Fact>
    Sub Job02_DigitButtonsAndKeysEnterMinutesThenSeconds()
        f = Start()
        f.Button1.PerformClick()
        Press(f, Keys.D2, Keys.NumPad3)
        f.Button0.PerformClick()
        Assert.Equal("12:30", Shown(f))
        Assert.True(Inked(f.Labelm, f.Labelkugiri, f.Labels))
        ' A fifth digit starts a fresh entry in the minutes, so 12:30 followed by 5 shows 05:00
        ' rather than shifting in.
        Press(f, Keys.D5)
        Assert.Equal("05:00", Shown(f))
    End Sub

    <Fact>
    Sub Job03_ResetButtonAndDeleteKeyClearTheTime()
        f = Start()
        Press(f, Keys.D1, Keys.D2)
        f.Buttonreset.PerformClick()
        Assert.Equal("00:00", Shown(f))
        Press(f, Keys.D3, Keys.D4, Keys.Delete)
        Assert.Equal("00:00", Shown(f))
    End Sub

    <Fact>
    Sub Job04_StartCountsDownOnceATickAndStopPauses()
        f = Start()
        Press(f, Keys.D0, Keys.D0, Keys.D0, Keys.D2)
        f.Buttonstart.PerformClick()
        Assert.True(f.Timer1.Enabled)
        Assert.False(f.Button1.Enabled)
        Assert.False(f.Buttonreset.Enabled)
        Assert.False(f.Buttonset.Enabled)
        ' While the timer runs, Delete and digits are ignored and the time stays at 00:02.
        Press(f, Keys.Delete, Keys.D5)
        Assert.Equal("00:02", Shown(f))
        Tick(f)
        Assert.Equal("00:01", Shown(f))
        ' Enter starts the countdown and, pressed again, stops it.
        Press(f, Keys.Enter)
        Assert.False(f.Timer1.Enabled)
        Assert.True(f.Button1.Enabled)
        Assert.Equal("00:01", Shown(f))
    End Sub

    <Fact>
    Sub Job05_AlarmLoopsBlinksAndStartEndsIt()
        f = Start()
        ' With kiokusw on, ending the alarm restores the time that was started, and jikansw 3
        ' gives a 5000 ms alarm on Timer2.
        f.kiokusw = True
        f.jikansw = 3
        Press(f, Keys.D0, Keys.D0, Keys.D0, Keys.D1, Keys.Enter)
        Tick(f)
        Assert.Equal("00:00", Shown(f))
        Assert.Equal(".\kts.wav", Playing())
        Assert.True(f.TopMost)
        Assert.True(f.Timer3.Enabled)
        Assert.True(f.Timer2.Enabled)
        Assert.Equal(5000, f.Timer2.Interval)
        Run(f, "Timer3_Tick", f, EventArgs.Empty)
        Assert.False(f.Labelm.Visible)
        ' Timer2 only stops the sound, and Timer3 keeps blinking until Start is clicked.
        Run(f, "Timer2_Tick", f, EventArgs.Empty)
        Assert.Null(Playing())
        Assert.True(f.Timer3.Enabled)
        f.Buttonstart.PerformClick()
        Assert.False(f.Timer3.Enabled)
        Assert.True(f.Labelm.Visible)
        Assert.False(f.TopMost)
        Assert.Equal("00:01", Shown(f))
    End Sub

    <Fact>
    Sub Job06_PresetOpensEditsStoresAndLoads()
        f = Start()
        ' F3 opens preset slot 3 over the display, and Enter does not start the timer while that
        ' panel is open.
        Press(f, Keys.D1, Keys.F3, Keys.Enter)
        Assert.False(f.Timer1.Enabled)
        Assert.True(f.Panel1.Visible)
        Assert.Equal("F3", f.Labelstatus.Text)
        Press(f, Keys.D0, Keys.D1, Keys.D0, Keys.D5)
        Assert.Equal("F3  set", f.Labelstatus.Text)
        Assert.Equal("01:05", Overlay(f))
        Assert.True(Inked(f.Labelm2, f.Labelkugiri2, f.Labels2, f.Labelstatus))
        ' Clicking the slot's button copies the stored time to the main display and closes the
        ' panel, and clicking it again reopens the stored value.
        f.Buttonf3.PerformClick()
        Assert.False(f.Panel1.Visible)
        Assert.Equal("01:05", Shown(f))
        f.Buttonf3.PerformClick()
        Assert.Equal("01:05", Overlay(f))
    End Sub

    <Fact>
    Sub Job06_AnotherFKeyStoresTheOpenSlot()
        f = Start()
        ' Typing 0 then 2 in slot 1 gives 02:00, and pressing F2 stores slot 1 and switches to
        ' empty slot 2.
        Press(f, Keys.F1, Keys.D0, Keys.D2, Keys.F2)
        Assert.Equal("F2", f.Labelstatus.Text)
        Assert.Equal("00:00", Overlay(f))
        f.Buttonf1.PerformClick()
        Assert.Equal("02:00", Overlay(f))
    End Sub

    <Fact>
    Sub Job07_SettingsReachForm1AndOkReturnsToTheTimer()
        f = Start()
        File.Copy("kts.wav", "bell.wav")
        Dim bell = Path.GetFullPath("bell.wav")
        Dim played As String = Nothing
        ' The outer answer works the settings window that Buttonset opens, and the inner one fills
        ' the file dialog's empty-text combo box and presses Open.
        Answer(Sub(w)
                   Click(f.f2.CheckBox2, f.f2.CheckBox4, f.f2.CheckBox10, f.f2.CheckBoxotooff)
                   Answer(Sub(d)
                              d.Controls.OfType(Of ComboBox)().First(Function(c) c.Text = "").Text = bell
                              Choose(d, "Open")
                          End Sub)
                   f.f2.Button1.PerformClick()
                   f.f2.Button2.PerformClick()
                   ' The sample from Button2 is captured while the dialog is open, since closing
                   ' with Button3 stops it, as the later Null check shows.
                   played = Playing()
                   f.f2.Button3.PerformClick()
               End Sub)
        f.Buttonset.PerformClick()
        Assert.True(f.kiokusw)
        Assert.True(f.tm)
        Assert.True(f.TopMost)
        ' Clicking CheckBox10 sets jikansw to 4, which the duration test maps to 10000 ms.
        Assert.Equal(4, f.jikansw)
        Assert.False(f.pisw)
        Assert.Equal(bell, f.wavfname)
        Assert.Equal(bell, f.f2.Label2.Text)
        Assert.Equal("bell.wav", f.f2.Label3.Text)
        Assert.Equal(bell, played)
        Assert.Null(Playing())
        Assert.Equal(f.f2.Left, f.f2l)
        Assert.True(f.Enabled)
        f.Button5.PerformClick()
        Assert.Equal("05:00", Shown(f))
    End Sub

    <Fact>
    Sub Job08_DraggingMovesTheWindowsByTheMousesTravel()
        f = Start()
        Dim at = f.Location
        ' The drag moves the form by the mouse travel, (25,40) minus (10,10), so by (15,30), and a
        ' move after MouseUp changes nothing.
        Run(f, "Labelm_MouseDown", f.Labelm, Mouse(10, 10))
        Run(f, "Labelm_MouseMove", f.Labelm, Mouse(25, 40))
        Run(f, "Labelm_MouseUp", f.Labelm, Mouse(25, 40))
        Run(f, "Labelm_MouseMove", f.Labelm, Mouse(90, 90))
        Assert.Equal(New Point(at.X + 15, at.Y + 30), f.Location)
        at = f.f2.Location
        Run(f.f2, "Label1_MouseDown", f.f2.Label1, Mouse(20, 20))
        Run(f.f2, "Label1_MouseMove", f.f2.Label1, Mouse(10, 25))
        ' Form2 follows the same rule: from (20,20) to (10,25) it moves by (-10,5).
        Assert.Equal(New Point(at.X - 10, at.Y + 5), f.f2.Location)
    End Sub

    <Fact>
    Sub Job09_ColourChosenInTheDialogPaintsTheForm()
        f = Start()
        f.ColorDialog1.Color = Color.Red
        Answer(Sub(w) Choose(w, "OK"))
        f.Buttoncolor.PerformClick()
        Assert.Equal(Color.Red.ToArgb(), f.BackColor.ToArgb())
        Assert.Equal(Color.Red.ToArgb(), f.Buttonreset.BackColor.ToArgb())
    End Sub

    <Fact>
    Sub Job10_ClosingSavesAndTheNextStartBringsItBack()
        f = Start()
        f.kiokusw = True
        f.jikansw = 5
        ' F2, then 0,0,3,0, then F2 again stores 00:30 in slot 2, and the later digits set the
        ' main time to 12:30.
        Press(f, Keys.F2, Keys.D0, Keys.D0, Keys.D3, Keys.D0, Keys.F2)
        Press(f, Keys.D1, Keys.D2, Keys.D3, Keys.D0)
        f.Close()
        ' The new form starts in the same working directory, so it reads the kt.hkd that Close
        ' just wrote, and jikansw 5 comes back as CheckBox30.
        f = New Form1()
        f.Show()
        Assert.Equal("12:30", Shown(f))
        Assert.True(f.f2.CheckBox30.Checked)
        Press(f, Keys.F2)
        Assert.Equal("00:30", Overlay(f))
    End Sub

    <Fact>
    Sub CountdownBorrowsAMinute()
        f = Start()
        Press(f, Keys.D0, Keys.D2, Keys.D0, Keys.D0, Keys.Enter)
        Tick(f)
        ' One tick from 02:00 borrows a minute, giving 01:59.
        Assert.Equal("01:59", Shown(f))
    End Sub

    <Fact>
    Sub AlarmDurationFollowsJikansw()
        f = Start()
        ' Each pair is a jikansw value and the Timer2 interval it yields, where 0 leaves Timer2
        ' off, and Enter then ends each round's alarm.
        For Each c In {({0, 0}), ({1, 60000}), ({2, 180000}), ({3, 5000}), ({4, 10000}), ({5, 30000})}
            f.jikansw = c(0)
            Press(f, Keys.D0, Keys.D0, Keys.D0, Keys.D1, Keys.Enter)
            Tick(f)
            Assert.Equal(c(1) <> 0, f.Timer2.Enabled)
            If c(1) <> 0 Then
                Assert.Equal(c(1), f.Timer2.Interval)
            End If
            Press(f, Keys.Enter)
        Next
    End Sub

    <Fact>
    Sub WavoffStopsNothingWhenNoAlarmWasStarted()
        f = Start()
        Dim click = Playing()
        f.wavoff()
        ' With no alarm started, wavoff leaves the start-up pi.wav playing.
        Assert.Equal(click, Playing())
    End Sub

End Class
