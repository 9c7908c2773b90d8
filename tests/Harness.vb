Imports System.IO
Imports System.Reflection

''' <summary>
''' Starts Form1 as the program does, each time in a working directory of its own that holds the
''' two wav files, and reaches the handlers and fields that Form1 keeps private.
''' </summary>
Module Harness

    Const Hidden As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Static

    Private answered As New List(Of Form)

    Function Start(Optional hkd As String = Nothing) As Form1
        Dim folder = Path.Combine(Path.GetTempPath(), "kt-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        For Each wav In {"kts.wav", "pi.wav"}
            File.Copy(Path.Combine(Path.GetDirectoryName(GetType(Form1).Assembly.Location), wav), Path.Combine(folder, wav))
        Next
        If hkd IsNot Nothing Then
            File.WriteAllText(Path.Combine(folder, "kt.hkd"), hkd)
        End If
        ChDir(folder)
        Dim f As New Form1()
        f.Show()
        Return f
    End Function

    Sub Run(target As Object, name As String, ParamArray args As Object())
        target.GetType().GetMethod(name, Hidden).Invoke(target, args)
    End Sub

    Sub Press(f As Form1, ParamArray keys As Keys())
        For Each k In keys
            Run(f, "Form1_KeyDown", f, New KeyEventArgs(k))
        Next
    End Sub

    Sub Click(ParamArray controls As Control())
        For Each c In controls
            Run(c, "OnClick", EventArgs.Empty)
        Next
    End Sub

    Sub Tick(f As Form1)
        Run(f, "Timer1_Tick", f, EventArgs.Empty)
    End Sub

    Function Mouse(x As Integer, y As Integer) As MouseEventArgs
        Return New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)
    End Function

    Function Shown(f As Form1) As String
        Return f.Labelm.Text & ":" & f.Labels.Text
    End Function

    Function Overlay(f As Form1) As String
        Return f.Labelm2.Text & ":" & f.Labels2.Text
    End Function

    ''' <summary>
    ''' True when each of the labels, drawn as it is, shows some dark ink.
    ''' </summary>
    Function Inked(ParamArray labels As Label()) As Boolean
        Return labels.All(Function(l)
                              Dim b As New Bitmap(l.Width, l.Height)
                              l.DrawToBitmap(b, New Rectangle(0, 0, l.Width, l.Height))
                              Return Enumerable.Range(0, l.Width * l.Height).Any(Function(i) b.GetPixel(i Mod l.Width, i \ l.Width).GetBrightness() < 0.5)
                          End Function)
    End Function

    ''' <summary>
    ''' The file that the sound stand-in plays now, or Nothing.
    ''' </summary>
    Function Playing() As String
        Dim player As System.Media.SoundPlayer = GetType(Form1).Assembly.GetType("kt.winmm").GetField("player", Hidden).GetValue(Nothing)
        Return If(player Is Nothing, Nothing, player.SoundLocation)
    End Function

    ''' <summary>
    ''' Once a modal window that is not answered yet is shown, answer runs with it.
    ''' </summary>
    Sub Answer(answer As Action(Of Form))
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim w = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(o) o.Modal AndAlso o.Visible AndAlso Not answered.Contains(o))
                               If w IsNot Nothing Then
                                   t.Dispose()
                                   answered.Add(w)
                                   answer(w)
                               End If
                           End Sub
        t.Start()
    End Sub

    Sub Choose(w As Form, button As String)
        w.Controls.OfType(Of Button)().First(Function(b) b.Text = button).PerformClick()
    End Sub

End Module
