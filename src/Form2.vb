' A settings dialog whose check boxes form exclusive groups, each click writing the chosen value
' into fields of F1 and then calling F1.pi. The form has no caption drag of its own, so the form
' background and the labels Label1 to Label5 and Labelzenkai share one drag scheme through mmsw, x
' and y: MouseDown records the grab point, MouseMove shifts the window, and MouseUp ends the drag.
' Button1 picks a wav path into F1.wavfname, and Button2 and Button4 call F1.wavon and F1.wavoff.
' Button3 closes the dialog through DialogResult after clearing F1.wavsw and storing the dialog's
' position in F1.
Imports System.IO

Public Class Form2

    ''' <summary>
    ''' True only between a MouseDown and the matching MouseUp on the form or one of the drag
    ''' labels, and every MouseMove handler moves the window only while it is set.
    ''' </summary>
    Dim mmsw As Boolean

    ''' <summary>
    ''' x and y hold the cursor position at the press, relative to the control that got the press,
    ''' so the window can be moved by the cursor's offset from that point.
    ''' </summary>
    Dim x As Integer
    Dim y As Integer

    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' wavoff is called only when F1.wavsw is set, and the flag is cleared afterwards so the
        ' dialog closes with it False.
        If F1.wavsw Then
            F1.wavoff()
            F1.wavsw = False
        End If
        ' The dialog's current Top and Left are copied into F1.f2t and F1.f2l before closing.
        F1.f2t = Me.Top
        F1.f2l = Me.Left
        F1.pi()
        ' Setting DialogResult ends ShowDialog without disposing, so this instance keeps its check
        ' states for the next opening.
        Me.DialogResult = DialogResult.OK


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        F1.pi()
        'OpenFileDialogクラスのインスタンスを作成
        'ビジュアルスタジオ上ではツールボックスから OpenFileDialog の部品ファイルダイアログをフォーム上に置ける。
        Dim my_OpenFileDiaog As New OpenFileDialog

        '[ファイルの種類]に表示される選択肢を指定する
        '指定しないとすべてのファイルが表示される
        my_OpenFileDiaog.Filter =
    "wavファイル(*.wav)|*.wav"

        '（D）ダイアログボックスを表示する
        'ダイアログボックスのタイトルを指定する
        my_OpenFileDiaog.Title = "kt wavファイルを選択して下さい。"

        '（E）「OK」ボタンが押されたとき、選択されたファイル名を表示する

        If my_OpenFileDiaog.ShowDialog() = DialogResult.OK Then
            'OKボタンがクリックされたとき
            F1.wavfname = my_OpenFileDiaog.FileName
            ' Label2 shows the full path, while Label3 shows only the file name, for example
            ' "a.wav" for a path ending in \snd\a.wav.
            Label2.Text = my_OpenFileDiaog.FileName
            Label3.Text = Path.GetFileName(my_OpenFileDiaog.FileName)

        End If
        ' The dialog is created anew on each click, so it is disposed here once its result has
        ' been read.
        my_OpenFileDiaog.Dispose()
        F1.pi()

    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        F1.wavon()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        F1.wavoff()

    End Sub

    Private Sub Form2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        mmsw = True
        x = e.X
        y = e.Y

    End Sub

    Private Sub Form2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        mmsw = False

    End Sub

    Private Sub Form2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        If mmsw Then
            ' The window moves by the cursor's offset from the grab point. If the press was at
            ' (10,5) and the move reports (14,3), Left grows by 4 and Top shrinks by 2, which puts
            ' the grab point back under the cursor, so later moves stay relative to the same
            ' point.
            Me.Left = Me.Left + e.X - x
            Me.Top = Me.Top + e.Y - y
        End If

    End Sub

    ''' <summary>
    ''' Here e.X and e.Y are relative to Label1, not to the form. The pressed control captures the
    ''' mouse, so this label's MouseMove also reports label-relative points, and the difference is
    ''' still correct.
    ''' </summary>
    Private Sub Label1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseDown
        mmsw = True
        x = e.X
        y = e.Y

    End Sub

    Private Sub Label1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseUp
        mmsw = False
    End Sub

    Private Sub Label1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseMove
        If mmsw Then
            Me.Left = Me.Left + e.X - x
            Me.Top = Me.Top + e.Y - y
        End If

    End Sub

    Private Sub Label2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label2.MouseDown
        mmsw = True
        x = e.X
        y = e.Y

    End Sub

    Private Sub Label2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label2.MouseUp
        mmsw = False

    End Sub

    Private Sub Label2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label2.MouseMove
        If mmsw Then
            Me.Left = Me.Left + e.X - x
            Me.Top = Me.Top + e.Y - y
        End If

    End Sub

    Private Sub Label3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label3.MouseDown
        mmsw = True
        x = e.X
        y = e.Y

    End Sub

    Private Sub Label3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label3.MouseUp
        mmsw = False

    End Sub

    Private Sub Label3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label3.MouseMove
        If mmsw Then
            Me.Left = Me.Left + e.X - x
            Me.Top = Me.Top + e.Y - y
        End If

    End Sub

    ''' <summary>
    ''' A CheckBox toggles itself before Click is raised, so a click on an already checked box would
    ''' clear it. Setting Checked back to True and clearing the partner box makes this pair behave
    ''' like radio buttons, with CheckBox1 giving F1.kiokusw False.
    ''' </summary>
    Private Sub CheckBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.Click
        CheckBox1.Checked = True
        F1.kiokusw = False
        CheckBox2.Checked = False

        F1.pi()

    End Sub

    ''' <summary>
    ''' The partner of CheckBox1, which sets F1.kiokusw to True.
    ''' </summary>
    Private Sub CheckBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.Click
        CheckBox2.Checked = True
        F1.kiokusw = True
        CheckBox1.Checked = False

        F1.pi()

    End Sub

    Private Sub CheckBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.Click
        CheckBox3.Checked = True
        ' F1.tm and F1.TopMost are set together so the flag and the window state agree. CheckBox4
        ' below sets both to True.
        F1.tm = False
        F1.TopMost = False
        CheckBox4.Checked = False

        F1.pi()

    End Sub

    Private Sub CheckBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.Click
        CheckBox4.Checked = True
        F1.tm = True
        F1.TopMost = True
        CheckBox3.Checked = False

        F1.pi()

    End Sub

    ''' <summary>
    ''' Process.Start with a URL opens it in the default browser through shell execution, which is
    ''' the default on .NET Framework. LinkVisited is set first so the link is shown as visited.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        F1.pi()
        LinkLabel1.LinkVisited = True

        'ブラウザを起動し、ページを開く
        System.Diagnostics.Process.Start("http://www.timer-author.example/software/")

    End Sub

    ''' <summary>
    ''' Six boxes form one group, and each handler clears the other five. They map to F1.jikansw as
    ''' follows: CheckBoxrenzoku gives 0, CheckBox1m gives 1, CheckBox3m gives 2, CheckBox5 gives 3,
    ''' CheckBox10 gives 4 and CheckBox30 gives 5.
    ''' </summary>
    Private Sub CheckBox1m_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1m.Click
        CheckBox1m.Checked = True
        CheckBox3m.Checked = False
        CheckBoxrenzoku.Checked = False

        CheckBox5.Checked = False
        CheckBox10.Checked = False
        CheckBox30.Checked = False


        F1.jikansw = 1
        F1.pi()

    End Sub

    Private Sub CheckBox3m_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3m.Click
        CheckBox1m.Checked = False
        CheckBox3m.Checked = True
        CheckBoxrenzoku.Checked = False

        CheckBox5.Checked = False
        CheckBox10.Checked = False
        CheckBox30.Checked = False

        F1.jikansw = 2
        F1.pi()

    End Sub

    Private Sub CheckBoxrenzoku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxrenzoku.Click
        CheckBox1m.Checked = False
        CheckBox3m.Checked = False
        CheckBoxrenzoku.Checked = True

        CheckBox5.Checked = False
        CheckBox10.Checked = False
        CheckBox30.Checked = False

        F1.jikansw = 0

        F1.pi()

    End Sub

    Private Sub CheckBoxotoon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxotoon.Click
        CheckBoxotoon.Checked = True
        CheckBoxotooff.Checked = False
        ' F1.pisw is set to True before F1.pi is called.
        F1.pisw = True

        F1.pi()

    End Sub

    Private Sub CheckBoxotooff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxotooff.Click
        CheckBoxotooff.Checked = True
        CheckBoxotoon.Checked = False
        ' Unlike the other handlers in this form, this one does not call F1.pi after setting
        ' F1.pisw.
        F1.pisw = False

    End Sub

    ''' <summary>
    ''' Labelzenkai, Label4 and Label5 repeat the same drag handlers as Label1, so a press on any of
    ''' them also moves the window.
    ''' </summary>
    Private Sub Labelzenkai_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Labelzenkai.MouseDown
        mmsw = True
        x = e.X
        y = e.Y

    End Sub

    Private Sub Labelzenkai_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Labelzenkai.MouseUp
        mmsw = False

    End Sub

    Private Sub Labelzenkai_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Labelzenkai.MouseMove
        If mmsw Then
            Me.Left = Me.Left + e.X - x
            Me.Top = Me.Top + e.Y - y
        End If

    End Sub

    Private Sub Label4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label4.MouseDown
        mmsw = True
        x = e.X
        y = e.Y

    End Sub

    Private Sub Label4_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label4.MouseUp
        mmsw = False

    End Sub

    Private Sub Label4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label4.MouseMove
        If mmsw Then
            Me.Left = Me.Left + e.X - x
            Me.Top = Me.Top + e.Y - y
        End If
    End Sub

    Private Sub Label5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label5.MouseDown
        mmsw = True
        x = e.X
        y = e.Y

    End Sub

    Private Sub Label5_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label5.MouseUp
        mmsw = False

    End Sub

    Private Sub Label5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label5.MouseMove
        If mmsw Then
            Me.Left = Me.Left + e.X - x
            Me.Top = Me.Top + e.Y - y
        End If

    End Sub

    ''' <summary>
    ''' Same exclusive-group pattern, and this box stores 3.
    ''' </summary>
    Private Sub CheckBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.Click
        CheckBox1m.Checked = False
        CheckBox3m.Checked = False
        CheckBoxrenzoku.Checked = False

        CheckBox5.Checked = True
        CheckBox10.Checked = False
        CheckBox30.Checked = False

        F1.jikansw = 3

        F1.pi()

    End Sub

    Private Sub CheckBox10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.Click
        CheckBox1m.Checked = False
        CheckBox3m.Checked = False
        CheckBoxrenzoku.Checked = False

        CheckBox5.Checked = False
        CheckBox10.Checked = True
        CheckBox30.Checked = False

        F1.jikansw = 4

        F1.pi()

    End Sub

    ''' <summary>
    ''' This box stores 5, the last value in the group.
    ''' </summary>
    Private Sub CheckBox30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox30.Click
        CheckBox1m.Checked = False
        CheckBox3m.Checked = False
        CheckBoxrenzoku.Checked = False

        CheckBox5.Checked = False
        CheckBox10.Checked = False
        CheckBox30.Checked = True

        F1.jikansw = 5

        F1.pi()

    End Sub
End Class
