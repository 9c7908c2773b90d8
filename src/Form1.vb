''' <summary>
''' Runs a minutes-and-seconds countdown window. The time is typed digit by digit from keys or
''' buttons, and ten preset slots on F1–F10 can be loaded, edited and saved back. Starting arms
''' Timer1, and each tick removes one second through countdown and labelset. The tick that reaches
''' 00:00 stops Timer1, starts a looping alarm sound, starts Timer3 to blink the digits, and may
''' start Timer2 to silence the sound after a chosen interval. Settings, presets and window
''' positions are written to kt.hkd on exit, read back at load in one fixed field order, and then
''' pushed onto the Form2 dialog by settei.
''' </summary>
Public Class Form1

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

#Region "宣言"

    ''' <summary>
    ''' Bit values for the fdwSound argument of the Win32 PlaySound call. Members combine with Or,
    ''' as wavon does with SND_ASYNC, SND_LOOP and SND_FILENAME.
    ''' </summary>
    <Flags()> _
      Public Enum PlaySoundFlags
        SND_SYNC = &H0
        SND_ASYNC = &H1
        SND_NODEFAULT = &H2
        SND_MEMORY = &H4
        SND_LOOP = &H8
        SND_NOSTOP = &H10
        SND_NOWAIT = &H2000
        SND_ALIAS = &H10000
        SND_ALIAS_ID = &H110000
        SND_FILENAME = &H20000
        SND_RESOURCE = &H40004
        SND_PURGE = &H40
        SND_APPLICATION = &H80
    End Enum

    ''' <summary>
    ''' Every sound in the form goes through this wrapper. With SND_ASYNC the call returns at once
    ''' while the sound plays, and no caller here uses the Boolean result.
    ''' </summary>
    Private Shared Function PlaySound(ByVal pszSound As String, _
      ByVal hmod As IntPtr, ByVal fdwSound As PlaySoundFlags) _
      As Boolean
        Return winmm.PlaySound(pszSound, hmod, fdwSound)
    End Function


#End Region
#Region "フィールド"
    ''' <summary>
    ''' True between a mouse press and release on the form or on one of its three time labels; the
    ''' MouseMove handlers move the window only while it is set.
    ''' </summary>
    Private mmsw As Boolean
    ''' <summary>
    ''' Pointer position at the press, in the pressed control's own coordinates, used as the drag
    ''' anchor.
    ''' </summary>
    Private x As Integer
    Private y As Integer
    ''' <summary>
    ''' Minutes and seconds currently shown and counted down.
    ''' </summary>
    Private m As Integer
    Private s As Integer
    Public wavfname As String = ".\kts.wav"
    ''' <summary>
    ''' True while the countdown runs. bs toggles it, and pset refuses preset changes while it is
    ''' set.
    ''' </summary>
    Private joutai As Boolean
    ''' <summary>
    ''' Set only by wavon, so wavoff purges only after the alarm has started.
    ''' </summary>
    Public wavsw As Boolean
    ''' <summary>
    ''' When True, the last typed time (mk, sk) is reloaded at startup and after each alarm.
    ''' </summary>
    Public kiokusw As Boolean
    Private mk As Integer
    Private sk As Integer
    ''' <summary>
    ''' Position, 1 to 4, of the next typed digit. Positions 1 and 2 build minutes, 3 and 4 build
    ''' seconds, and then it wraps back to 1.
    ''' </summary>
    Private keta As Integer = 1
    ''' <summary>
    ''' Ten preset slots, one minutes/seconds pair per F-key. pyomi and pkaki copy values between
    ''' these slots and pm/ps.
    ''' </summary>
    Private f1m As Integer
    Private f1s As Integer
    Private f2m As Integer
    Private f2s As Integer
    Private f3m As Integer
    Private f3s As Integer
    Private f4m As Integer
    Private f4s As Integer
    Private f5m As Integer
    Private f5s As Integer
    Private f6m As Integer
    Private f6s As Integer
    Private f7m As Integer
    Private f7s As Integer
    Private f8m As Integer
    Private f8s As Integer
    Private f9m As Integer
    Private f9s As Integer
    Private f10m As Integer
    Private f10s As Integer
    ''' <summary>
    ''' Slot number (1–10) that is open for editing while psw is True.
    ''' </summary>
    Public fn As Integer
    ''' <summary>
    ''' The settings dialog is built once with this form and reused by each ShowDialog.
    ''' </summary>
    Public f2 As Form2 = New Form2()
    Public f2sw As Boolean
    ''' <summary>
    ''' True while a preset slot is being edited. Digits then go to pm/ps, and labelset shows the
    ''' edit labels instead of the countdown.
    ''' </summary>
    Private psw As Boolean
    Private pm As Integer
    Private ps As Integer

    ''' <summary>
    ''' Adds "  set" to the status label once the edited preset has been typed into or cleared.
    ''' </summary>
    Private setsw As Boolean
    Public tm As Boolean
    ''' <summary>
    ''' Window positions of this form (mt, ml) and of Form2 (f2t, f2l). These defaults apply until
    ''' kt.hkd supplies saved values.
    ''' </summary>
    Private mt As Integer = 100
    Private ml As Integer = 100
    Public f2t As Integer = 100
    Public f2l As Integer = 360
    ''' <summary>
    ''' Directory that is current at load time; the settings file and pi.wav are both looked up
    ''' here.
    ''' </summary>
    Private cd As String
    Private kfname As String
    ''' <summary>
    ''' True only while Form1_Load writes the first settings file, so kakikomi keeps the default
    ''' position instead of reading the position of a window not yet placed.
    ''' </summary>
    Private shoki As Boolean = False
    ''' <summary>
    ''' Alarm length choice, 0 to 5. Timer1_Tick maps 1 to 60000, 2 to 180000, 3 to 5000, 4 to 10000
    ''' and 5 to 30000 ms for Timer2. A value of 0 starts no Timer2, so the sound loops until bs
    ''' stops it.
    ''' </summary>
    Public jikansw As Integer = 1
    ''' <summary>
    ''' Blink phase for Timer3: True while the time labels are hidden.
    ''' </summary>
    Private tenmetu As Boolean
    ''' <summary>
    ''' Enables the short click that pi plays on most actions.
    ''' </summary>
    Public pisw As Boolean = True
#End Region
#Region "フィールド以外の部分"


    ''' <summary>
    ''' Loads settings, first creating the file with defaults when it is absent. It then checks that
    ''' the alarm file exists before applying everything through settei.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        F1 = Me

        ' KeyPreview lets Form1_KeyDown see digit, F-key, Enter and S presses whichever button
        ' holds focus.
        Me.KeyPreview = True

        cd = CurDir()
        kfname = cd & "\kt.hkd"

        'ファイルのチェック
        If Dir(kfname) <> "kt.hkd" Then
            ' Dir returns just the file name when the file exists, so any other result means there
            ' is no settings file. A default file is written so that yomidasi always has values to
            ' read.
            shoki = True
            kakikomi()
            shoki = False
        End If

        yomidasi()

        ' Dir returns "" when the saved alarm path no longer exists, and the default path is then
        ' put back.
        If Dir(wavfname) = "" Then
            wavfname = ".\kts.wav"
            MsgBox("アラーム音に指定したファイルが見つかりません、" & vbCrLf & "デフォルトのアラーム音に戻ります。", _
            MsgBoxStyle.OkOnly, "kt wavファイルが見つかりません")
        End If

        settei()
        pi()

    End Sub
    ''' <summary>
    ''' Saves every persistent field as delimited values. yomidasi reads them back in the same
    ''' order, so any field added, removed or moved must change both methods together.
    ''' </summary>
    Private Sub kakikomi()

        ' During the first-run write shoki is True, so the default mt and ml are kept.
        If shoki = False Then
            mt = Me.Top
            ml = Me.Left
        End If


        ' OpenMode.Output replaces whatever the file held before.
        FileOpen(116, kfname, OpenMode.Output)
        Write(116, wavfname)
        Write(116, kiokusw)
        Write(116, mk)
        Write(116, sk)
        Write(116, f1m)
        Write(116, f1s)
        Write(116, f2m)
        Write(116, f2s)
        Write(116, f3m)
        Write(116, f3s)
        Write(116, f4m)
        Write(116, f4s)
        Write(116, f5m)
        Write(116, f5s)
        Write(116, f6m)
        Write(116, f6s)
        Write(116, f7m)
        Write(116, f7s)
        Write(116, f8m)
        Write(116, f8s)
        Write(116, f9m)
        Write(116, f9s)
        Write(116, f10m)
        Write(116, f10s)
        Write(116, tm)
        Write(116, mt)
        Write(116, ml)
        Write(116, f2t)
        Write(116, f2l)
        Write(116, jikansw)
        Write(116, pisw)
        FileClose(116)

    End Sub

    ''' <summary>
    ''' Reads kt.hkd field by field, in exactly the order kakikomi writes it.
    ''' </summary>
    Private Sub yomidasi()
        FileOpen(66, kfname, OpenMode.Input)

        Input(66, wavfname)
        Input(66, kiokusw)
        Input(66, mk)
        Input(66, sk)
        Input(66, f1m)
        Input(66, f1s)
        Input(66, f2m)
        Input(66, f2s)
        Input(66, f3m)
        Input(66, f3s)
        Input(66, f4m)
        Input(66, f4s)
        Input(66, f5m)
        Input(66, f5s)
        Input(66, f6m)
        Input(66, f6s)
        Input(66, f7m)
        Input(66, f7s)
        Input(66, f8m)
        Input(66, f8s)
        Input(66, f9m)
        Input(66, f9s)
        Input(66, f10m)
        Input(66, f10s)
        Input(66, tm)
        Input(66, mt)
        Input(66, ml)
        Input(66, f2t)
        Input(66, f2l)
        Input(66, jikansw)
        Input(66, pisw)

        FileClose(66)
    End Sub
    ''' <summary>
    ''' Applies the loaded settings: both window positions, a fixed Form2 size, and the Form2
    ''' checkboxes, so the dialog opens showing the current choices.
    ''' </summary>
    Private Sub settei()


        Me.TopMost = tm

        Me.Top = mt
        Me.Left = ml
        f2.Top = f2t
        f2.Left = f2l

        f2.Width = 180
        f2.Height = 240


        ' kiokusw and tm each map to one of two checkboxes, and only the matching box is checked
        ' here.
        If kiokusw = False Then
            f2.CheckBox1.Checked = True
        Else
            f2.CheckBox2.Checked = True
        End If
        If tm = False Then
            f2.CheckBox3.Checked = True
        Else
            f2.CheckBox4.Checked = True
        End If
        f2.Label2.Text = wavfname
        f2.Label3.Text = System.IO.Path.GetFileName(wavfname)
        ' Restoring the remembered time also refreshes the labels.
        If kiokusw = True Then
            m = mk
            s = sk
            labelset()
        End If

        ' A value outside 0–5 checks none of these boxes.
        Select Case jikansw
            Case 0
                f2.CheckBoxrenzoku.Checked = True
            Case 1
                f2.CheckBox1m.Checked = True
            Case 2
                f2.CheckBox3m.Checked = True
            Case 3
                f2.CheckBox5.Checked = True
            Case 4
                f2.CheckBox10.Checked = True
            Case 5
                f2.CheckBox30.Checked = True
        End Select

        If pisw = True Then
            f2.CheckBoxotoon.Checked = True
        Else
            f2.CheckBoxotooff.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' The same press, move and release trio is repeated for Labelm, Labelkugiri and Labels, so the
    ''' window can be dragged from anywhere on its face.
    ''' </summary>
    Private Sub Form1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown

        x = e.X
        y = e.Y

        mmsw = True

    End Sub

    Private Sub Form1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove

        If mmsw = True Then
            ' Adding the pointer's offset from the press point moves the window by the drag
            ' distance. For example, a press at X=10 followed by a move to X=14 shifts Left by 4.
            Me.Left = Me.Left + e.X - x
            Me.Top = Me.Top + e.Y - y
        End If

    End Sub

    Private Sub Form1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp

        mmsw = False


    End Sub

    ''' <summary>
    ''' Each tick removes one second. The tick that finds 00:01 is the last one and turns into the
    ''' alarm.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        If (m = 0) And (s = 1) Then
            countdown()
            ' The window is forced on top and activated so the finished time is seen; bs later
            ' restores TopMost from tm.
            Me.TopMost = True
            ' AppActivate finds the window to activate by its title, here "kt".
            AppActivate("kt")
            Me.Focus()
            Timer1.Enabled = False
            ' Timer2 limits how long the alarm sound plays. jikansw 0 matches no case, so in that
            ' case the sound loops until the user stops it.
            Select Case jikansw
                Case 1
                    Timer2.Interval = 60000
                    Timer2.Enabled = True
                Case 2
                    Timer2.Interval = 180000
                    Timer2.Enabled = True
                Case 3
                    Timer2.Interval = 5000
                    Timer2.Enabled = True
                Case 4
                    Timer2.Interval = 10000
                    Timer2.Enabled = True
                Case 5
                    Timer2.Interval = 30000
                    Timer2.Enabled = True
            End Select

            wavon()
            Timer3.Enabled = True
        Else
            countdown()

        End If


    End Sub
    ''' <summary>
    ''' Starts the alarm file looping in the background until it is stopped.
    ''' </summary>
    Public Sub wavon()
        wavsw = True
        PlaySound(wavfname, IntPtr.Zero, PlaySoundFlags.SND_ASYNC Or PlaySoundFlags.SND_LOOP Or PlaySoundFlags.SND_FILENAME)
    End Sub
    Public Sub wavoff()

        If wavsw = True Then
            ' Calling PlaySound with a null sound name stops the sound that is playing.
            PlaySound(vbNullString, IntPtr.Zero, PlaySoundFlags.SND_PURGE)
            wavsw = False
        End If

    End Sub

    ''' <summary>
    ''' Removes one second and borrows a minute at the wrap, so 01:00 becomes 00:59. Minutes never
    ''' go below 0.
    ''' </summary>
    Private Sub countdown()

        s = s - 1
        If s = -1 Then
            s = 59
            If m > 0 Then
                m = m - 1
            End If
        End If
        labelset()

    End Sub

    ''' <summary>
    ''' Prefixing "0" and keeping the last two characters turns 5 into "05" and leaves 12 as "12".
    ''' psw decides whether the countdown labels or the preset edit labels and status text are
    ''' updated.
    ''' </summary>
    Public Sub labelset()

        If psw = False Then

            Labelm.Text = Strings.Right(0 & m, 2)
            Labels.Text = Strings.Right(0 & s, 2)

        Else
            Labelm2.Text = Strings.Right(0 & pm, 2)
            Labels2.Text = Strings.Right(0 & ps, 2)

            If setsw = False Then
                Labelstatus.Text = "F" & fn
            Else

                Labelstatus.Text = "F" & fn & "  set"
            End If
        End If

    End Sub

    Private Sub Buttonstart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonstart.Click
        bs()
    End Sub
    '略
    Private Sub bs()
        ' Called by both Buttonstart and Enter; it toggles running and ends a ringing alarm.
        ' Resetting keta means the next digit typed after a start or stop begins a new time.
        keta = 1
        ' A zero time cannot start. When the alarm rings, m and s are both 0, so this block is
        ' skipped and only the alarm branch below acts.
        If (m <> 0) Or (s <> 0) Then

            If joutai = False Then
                Buttonstart.Text = "Stop"
                joutai = True
                Timer1.Enabled = True
                ' setoff disables the digit, reset and settings buttons while counting, and seton
                ' re-enables them on stop.
                setoff()
            Else
                Buttonstart.Text = "Start"
                joutai = False
                Timer1.Enabled = False
                seton()
            End If

        End If

        ' Timer3 runs only from the end of a countdown until this point, so it marks a ringing
        ' alarm.
        If Timer3.Enabled = True Then
            If Timer2.Enabled = True Then
                Timer2.Enabled = False
            End If
            Timer3.Enabled = False
            Labelm.Visible = True
            Labels.Visible = True
            Labelkugiri.Visible = True
            tenmetu = False
            wavoff()
            wavsw = False
            Me.TopMost = tm
            Buttonstart.Text = "Start"
            joutai = False
            Timer1.Enabled = False
            seton()
            ' With kiokusw set, the last typed time is put back, ready for the next start.
            If kiokusw = True Then
                m = mk
                s = sk
                labelset()
            End If
        End If

        pi()

    End Sub

    ''' <summary>
    ''' Buttonreset.Enabled also serves as the editable test in numset, pset and the Delete/Back
    ''' keys.
    ''' </summary>
    Private Sub setoff()
        Buttonreset.Enabled = False
        Button1.Enabled = False
        Button2.Enabled = False
        Button3.Enabled = False
        Button4.Enabled = False
        Button5.Enabled = False
        Button6.Enabled = False
        Button7.Enabled = False
        Button8.Enabled = False
        Button9.Enabled = False
        Button0.Enabled = False
        Buttonset.Enabled = False
    End Sub

    Private Sub seton()
        Buttonreset.Enabled = True
        Button1.Enabled = True
        Button2.Enabled = True
        Button3.Enabled = True
        Button4.Enabled = True
        Button5.Enabled = True
        Button6.Enabled = True
        Button7.Enabled = True
        Button8.Enabled = True
        Button9.Enabled = True
        Button0.Enabled = True
        Buttonset.Enabled = True
    End Sub

    ''' <summary>
    ''' Both the number row and the keypad digits feed numset. F1–F10 reset the digit position
    ''' before pset, so preset editing starts at the first digit.
    ''' </summary>
    Private Sub Form1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Select Case e.KeyCode

            Case Keys.NumPad0

                numset(0)

            Case Keys.NumPad1

                numset(1)

            Case Keys.NumPad2

                numset(2)

            Case Keys.NumPad3

                numset(3)

            Case Keys.NumPad4

                numset(4)

            Case Keys.NumPad5

                numset(5)

            Case Keys.NumPad6

                numset(6)

            Case Keys.NumPad7

                numset(7)

            Case Keys.NumPad8

                numset(8)

            Case Keys.NumPad9

                numset(9)

            Case Keys.D0

                numset(0)

            Case Keys.D1

                numset(1)

            Case Keys.D2

                numset(2)

            Case Keys.D3

                numset(3)

            Case Keys.D4

                numset(4)

            Case Keys.D5

                numset(5)

            Case Keys.D6

                numset(6)

            Case Keys.D7

                numset(7)

            Case Keys.D8

                numset(8)

            Case Keys.D9

                numset(9)

            Case Keys.Delete

                If Buttonreset.Enabled = True Then set0()

            Case Keys.Back

                If Buttonreset.Enabled = True Then set0()

            Case Keys.Enter

                '略
                If Buttonstart.Enabled = True Then bs()

            Case Keys.F1

                keta = 1
                pset(1)

            Case Keys.F2

                keta = 1
                pset(2)

            Case Keys.F3

                keta = 1
                pset(3)

            Case Keys.F4

                keta = 1
                pset(4)

            Case Keys.F5

                keta = 1
                pset(5)

            Case Keys.F6

                keta = 1
                pset(6)

            Case Keys.F7

                keta = 1
                pset(7)

            Case Keys.F8

                keta = 1
                pset(8)

            Case Keys.F9

                keta = 1
                pset(9)

            Case Keys.F10

                keta = 1
                pset(10)

            ' S opens settings only when Buttonset is enabled, which excludes counting and preset
            ' editing.
            Case Keys.S
                If Buttonset.Enabled = True Then
                    pi()
                    f2.ShowDialog()
                    Buttonstart.Focus()
                End If

        End Select

        ' Focus goes back to Buttonstart after every key.
        Buttonstart.Focus()

    End Sub

    ''' <summary>
    ''' Places digit n at position keta, so typing 1, 2, 3, 0 gives 12:30. Position 1 calls set0
    ''' first, so each group of four digits starts a new time. Each two-digit group allows values
    ''' from 0 to 99.
    ''' </summary>
    Private Sub numset(ByVal n As Integer)


        If (keta = 1) And (Buttonreset.Enabled = True) Then
            set0()
        End If

        ' The Buttonreset test keeps digits from changing the time while it counts.
        If (psw = False) And (Buttonreset.Enabled = True) Then

            Select Case keta

                Case 1

                    m = n

                Case 2

                    m = m * 10 + n

                Case 3

                    s = n * 10

                Case 4

                    s = s + n

            End Select

            keta = keta + 1
            If keta = 5 Then
                keta = 1
            End If

            ' The typed time also becomes the remembered time that kiokusw restores.
            mk = m
            sk = s

            pi()


            labelset()
            Buttonstart.Focus()
        ElseIf psw = True Then

            ' In preset edit mode digits only build pm/ps; the slot itself is written only by
            ' pkaki.
            setsw = True

            Select Case keta

                Case 1

                    pm = n

                Case 2

                    pm = pm * 10 + n

                Case 3

                    ps = n * 10

                Case 4

                    ps = ps + n

            End Select

            keta = keta + 1
            If keta = 5 Then
                keta = 1
            End If

            pi()


            labelset()

        End If

    End Sub

    ''' <summary>
    ''' Handles the preset keys in three cases. With no preset open, it opens slot n. Pressing the
    ''' open slot again saves it and loads its time into the countdown. Pressing another slot saves
    ''' the open one and switches to n. All three cases need joutai False and Buttonreset enabled.
    ''' </summary>
    Private Sub pset(ByVal n As Integer)

        If Buttonreset.Enabled = True Then

            setsw = False

            If (psw = False) And (joutai = False) Then
                pyomi(n)
                Buttonstart.Enabled = False
                Buttonset.Enabled = False
                Labelstatus.Visible = True
                Labelm1.Visible = False
                Labels1.Visible = False
                Panel1.Visible = True
                fn = n
                psw = True

            ElseIf (fn = n) And (joutai = False) Then

                ' The edited values are written to the slot and become both the current and the
                ' remembered time.
                pkaki(n)
                m = pm
                s = ps
                mk = m
                sk = s
                Panel1.Visible = False
                psw = False
                Buttonstart.Enabled = True
                Buttonset.Enabled = True
                Labelstatus.Visible = False
                Labelm1.Visible = True
                Labels1.Visible = True
            ElseIf joutai = False Then

                ' The open slot is saved before the new one is loaded, so edits to the previous
                ' slot are kept.
                pkaki(fn)
                pyomi(n)
                fn = n

            End If

            pi()
            labelset()

        End If

    End Sub

    ''' <summary>
    ''' Copies slot n into pm/ps; any n outside 1–10 leaves them unchanged.
    ''' </summary>
    Private Sub pyomi(ByVal n As Integer)
        Select Case n
            Case 1
                pm = f1m
                ps = f1s
            Case 2
                pm = f2m
                ps = f2s
            Case 3
                pm = f3m
                ps = f3s
            Case 4
                pm = f4m
                ps = f4s
            Case 5
                pm = f5m
                ps = f5s
            Case 6
                pm = f6m
                ps = f6s
            Case 7
                pm = f7m
                ps = f7s
            Case 8
                pm = f8m
                ps = f8s
            Case 9
                pm = f9m
                ps = f9s
            Case 10
                pm = f10m
                ps = f10s
        End Select
    End Sub

    ''' <summary>
    ''' Writes pm/ps back into slot n, the reverse of pyomi.
    ''' </summary>
    Private Sub pkaki(ByVal n As Integer)
        Select Case n
            Case 1
                f1m = pm
                f1s = ps
            Case 2
                f2m = pm
                f2s = ps
            Case 3
                f3m = pm
                f3s = ps
            Case 4
                f4m = pm
                f4s = ps
            Case 5
                f5m = pm
                f5s = ps
            Case 6
                f6m = pm
                f6s = ps
            Case 7
                f7m = pm
                f7s = ps
            Case 8
                f8m = pm
                f8s = ps
            Case 9
                f9m = pm
                f9s = ps
            Case 10
                f10m = pm
                f10s = ps
        End Select
    End Sub

    Private Sub Buttonreset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonreset.Click


        set0()
        ' While a preset is being edited, focus is left where it is.
        If psw = False Then
            Buttonstart.Focus()
        End If
        pi()

    End Sub

    ''' <summary>
    ''' Clears the current, remembered and edited times and restarts digit entry. In edit mode the
    ''' slot itself keeps its old value until pkaki saves the zero.
    ''' </summary>
    Private Sub set0()

        m = 0
        s = 0
        mk = 0
        sk = 0
        pm = 0
        ps = 0

        setsw = True

        keta = 1
        pi()
        labelset()

    End Sub

    Private Sub Buttonend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonend.Click

        ' Settings are saved before End terminates the program.
        pi()
        kakikomi()
        End

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        numset(1)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        numset(2)

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        numset(3)

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        numset(4)

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        numset(5)

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        numset(6)

    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        numset(7)


    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click

        numset(8)

    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        numset(9)

    End Sub

    Private Sub Button0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button0.Click

        numset(0)

    End Sub


    ''' <summary>
    ''' Opens Form2 modally, so the next line runs only after the dialog closes.
    ''' </summary>
    Private Sub Buttonset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonset.Click

        pi()
        f2.ShowDialog()
        Buttonstart.Focus()

    End Sub

    Private Sub Labelm_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Labelm.MouseDown

        mmsw = True
        x = e.X
        y = e.Y

    End Sub

    Private Sub Labelm_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Labelm.MouseUp

        mmsw = False

    End Sub

    Private Sub Labelm_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Labelm.MouseMove

        If mmsw = True Then
            Me.Left = Me.Left + e.X - x
            Me.Top = Me.Top + e.Y - y
        End If

    End Sub

    Private Sub Labelkugiri_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Labelkugiri.MouseDown

        mmsw = True
        x = e.X
        y = e.Y

    End Sub

    Private Sub Labelkugiri_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Labelkugiri.MouseUp

        mmsw = False

    End Sub

    Private Sub Labelkugiri_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Labelkugiri.MouseMove

        If mmsw = True Then
            Me.Left = Me.Left + e.X - x
            Me.Top = Me.Top + e.Y - y
        End If

    End Sub

    Private Sub Labels_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Labels.MouseDown

        mmsw = True
        x = e.X
        y = e.Y

    End Sub

    Private Sub Labels_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Labels.MouseUp

        mmsw = False

    End Sub

    Private Sub Labels_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Labels.MouseMove

        If mmsw = True Then
            Me.Left = Me.Left + e.X - x
            Me.Top = Me.Top + e.Y - y
        End If

    End Sub

    ''' <summary>
    ''' Saves settings whenever the window closes, including the current window position taken
    ''' inside kakikomi.
    ''' </summary>
    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        pi()
        kakikomi()

    End Sub
    ''' <summary>
    ''' Acts once: it silences the alarm after the interval chosen by jikansw and then disables
    ''' itself.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        wavoff()
        Timer2.Enabled = False

    End Sub

    ''' <summary>
    ''' Toggles the three time labels on each tick, so the finished time blinks until bs shows them
    ''' again.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick

        If tenmetu = False Then
            Labelm.Visible = False
            Labels.Visible = False
            Labelkugiri.Visible = False
            tenmetu = True
        Else
            Labelm.Visible = True
            Labels.Visible = True
            Labelkugiri.Visible = True
            tenmetu = False
        End If

    End Sub

    ''' <summary>
    ''' Plays pi.wav from the startup directory in the background as click feedback, but only when
    ''' pisw allows it.
    ''' </summary>
    Public Sub pi()
        If pisw = True Then
            Dim fname As String
            fname = cd & "\pi.wav"
            PlaySound(fname, IntPtr.Zero, PlaySoundFlags.SND_ASYNC Or PlaySoundFlags.SND_FILENAME)
        End If
    End Sub

    Private Sub Buttonf1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonf1.Click

        ' The click takes the same path as the F-key in Form1_KeyDown.
        Form1_KeyDown(sender, New KeyEventArgs(Keys.F1))
    End Sub

    Private Sub Buttonf2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonf2.Click

        Form1_KeyDown(sender, New KeyEventArgs(Keys.F2))
    End Sub

    Private Sub Buttonf3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonf3.Click

        Form1_KeyDown(sender, New KeyEventArgs(Keys.F3))
    End Sub

    Private Sub Buttonf4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonf4.Click

        Form1_KeyDown(sender, New KeyEventArgs(Keys.F4))
    End Sub


    Private Sub Buttonf5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonf5.Click

        Form1_KeyDown(sender, New KeyEventArgs(Keys.F5))
    End Sub

    Private Sub Buttonf6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonf6.Click

        Form1_KeyDown(sender, New KeyEventArgs(Keys.F6))
    End Sub

    Private Sub Buttonf7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonf7.Click

        Form1_KeyDown(sender, New KeyEventArgs(Keys.F7))
    End Sub

    Private Sub Buttonf8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonf8.Click

        Form1_KeyDown(sender, New KeyEventArgs(Keys.F8))
    End Sub

    Private Sub Buttoncolor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttoncolor.Click
        ' Cancelling the dialog leaves every color unchanged; otherwise the form and two of its
        ' buttons take the new color.
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            'カラーダイアログで選択された色を取得する
            Me.BackColor = ColorDialog1.Color
            Buttonend.BackColor = Me.BackColor
            Buttonreset.BackColor = Me.BackColor
        Else
            Exit Sub
        End If
    End Sub

    Private Sub Buttonf9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonf9.Click

        Form1_KeyDown(sender, New KeyEventArgs(Keys.F9))
    End Sub

    Private Sub Buttonf10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonf10.Click

        Form1_KeyDown(sender, New KeyEventArgs(Keys.F10))
    End Sub

#End Region
End Class
