Imports System.IO

''' <summary>
''' One test a job of kt (shared/JOBS.md), then the rules they rest on. Each starts Form1 as the
''' program does, and Form1_Load sets F1, through which Form2 reaches it.
''' </summary>
Public Class KtTests
    Implements IDisposable

    Private f As Form1

    Public Sub Dispose() Implements IDisposable.Dispose
        f.f2.Dispose()
        f.Dispose()
    End Sub

    <Fact>
    Sub Job01_FirstStartWritesTheDefaultsAndShowsZero()
        f = Start()
        Assert.Equal("""" & ".\kts.wav"",#FALSE#," & String.Join(",", Enumerable.Repeat("0", 22)) & ",#FALSE#,100,100,100,360,1,#TRUE#,", File.ReadAllText("kt.hkd"))
        Assert.Equal("00:00", Shown(f))
        Assert.Equal(New Point(100, 100), f.Location)
        Assert.Same(f, F1)
        Assert.Equal(CurDir() & "\pi.wav", Playing())
    End Sub

End Class
