Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Labelm As System.Windows.Forms.Label
    Friend WithEvents Labels As System.Windows.Forms.Label
    Friend WithEvents Labelkugiri As System.Windows.Forms.Label
    Friend WithEvents Buttonstart As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Buttonreset As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button0 As System.Windows.Forms.Button
    Friend WithEvents Buttonend As System.Windows.Forms.Button
    Friend WithEvents Buttonset As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Labelm2 As System.Windows.Forms.Label
    Friend WithEvents Labels2 As System.Windows.Forms.Label
    Friend WithEvents Labelkugiri2 As System.Windows.Forms.Label
    Friend WithEvents Labelstatus As System.Windows.Forms.Label
    Friend WithEvents Labelmp As System.Windows.Forms.Label
    Friend WithEvents Labelsp As System.Windows.Forms.Label
    Friend WithEvents Labelm1 As System.Windows.Forms.Label
    Friend WithEvents Labels1 As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Buttonf1 As System.Windows.Forms.Button
    Friend WithEvents Buttonf2 As System.Windows.Forms.Button
    Friend WithEvents Buttonf3 As System.Windows.Forms.Button
    Friend WithEvents Buttonf4 As System.Windows.Forms.Button
    Friend WithEvents Buttonf5 As System.Windows.Forms.Button
    Friend WithEvents Buttonf6 As System.Windows.Forms.Button
    Friend WithEvents Buttonf7 As System.Windows.Forms.Button
    Friend WithEvents Buttonf8 As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents Buttoncolor As System.Windows.Forms.Button
    Friend WithEvents Buttonf9 As System.Windows.Forms.Button
    Friend WithEvents Buttonf10 As System.Windows.Forms.Button
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Labelm = New System.Windows.Forms.Label
        Me.Labels = New System.Windows.Forms.Label
        Me.Labelkugiri = New System.Windows.Forms.Label
        Me.Buttonstart = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Buttonreset = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button0 = New System.Windows.Forms.Button
        Me.Buttonend = New System.Windows.Forms.Button
        Me.Buttonset = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Labelsp = New System.Windows.Forms.Label
        Me.Labelmp = New System.Windows.Forms.Label
        Me.Labelkugiri2 = New System.Windows.Forms.Label
        Me.Labels2 = New System.Windows.Forms.Label
        Me.Labelm2 = New System.Windows.Forms.Label
        Me.Labelstatus = New System.Windows.Forms.Label
        Me.Labelm1 = New System.Windows.Forms.Label
        Me.Labels1 = New System.Windows.Forms.Label
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Buttonf1 = New System.Windows.Forms.Button
        Me.Buttonf2 = New System.Windows.Forms.Button
        Me.Buttonf3 = New System.Windows.Forms.Button
        Me.Buttonf4 = New System.Windows.Forms.Button
        Me.Buttonf5 = New System.Windows.Forms.Button
        Me.Buttonf6 = New System.Windows.Forms.Button
        Me.Buttonf7 = New System.Windows.Forms.Button
        Me.Buttonf8 = New System.Windows.Forms.Button
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.Buttoncolor = New System.Windows.Forms.Button
        Me.Buttonf9 = New System.Windows.Forms.Button
        Me.Buttonf10 = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Labelm
        '
        Me.Labelm.Font = New System.Drawing.Font("Times New Roman", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelm.ForeColor = System.Drawing.Color.Black
        Me.Labelm.Location = New System.Drawing.Point(60, 34)
        Me.Labelm.Name = "Labelm"
        Me.Labelm.Size = New System.Drawing.Size(56, 43)
        Me.Labelm.TabIndex = 0
        Me.Labelm.Text = "00"
        Me.Labelm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Labels
        '
        Me.Labels.Font = New System.Drawing.Font("Times New Roman", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labels.ForeColor = System.Drawing.Color.Black
        Me.Labels.Location = New System.Drawing.Point(132, 34)
        Me.Labels.Name = "Labels"
        Me.Labels.Size = New System.Drawing.Size(56, 43)
        Me.Labels.TabIndex = 1
        Me.Labels.Text = "00"
        Me.Labels.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Labelkugiri
        '
        Me.Labelkugiri.Font = New System.Drawing.Font("Times New Roman", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelkugiri.ForeColor = System.Drawing.Color.Black
        Me.Labelkugiri.Location = New System.Drawing.Point(117, 31)
        Me.Labelkugiri.Name = "Labelkugiri"
        Me.Labelkugiri.Size = New System.Drawing.Size(16, 43)
        Me.Labelkugiri.TabIndex = 2
        Me.Labelkugiri.Text = ":"
        Me.Labelkugiri.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Buttonstart
        '
        Me.Buttonstart.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Buttonstart.ForeColor = System.Drawing.Color.Black
        Me.Buttonstart.Location = New System.Drawing.Point(176, 148)
        Me.Buttonstart.Name = "Buttonstart"
        Me.Buttonstart.Size = New System.Drawing.Size(54, 20)
        Me.Buttonstart.TabIndex = 3
        Me.Buttonstart.Text = "Start"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(25, 96)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(30, 20)
        Me.Button1.TabIndex = 4
        Me.Button1.TabStop = False
        Me.Button1.Text = "1"
        '
        'Buttonreset
        '
        Me.Buttonreset.BackColor = System.Drawing.Color.Transparent
        Me.Buttonreset.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Buttonreset.ForeColor = System.Drawing.Color.Black
        Me.Buttonreset.Location = New System.Drawing.Point(116, 148)
        Me.Buttonreset.Name = "Buttonreset"
        Me.Buttonreset.Size = New System.Drawing.Size(54, 20)
        Me.Buttonreset.TabIndex = 5
        Me.Buttonreset.Text = "Reset"
        Me.Buttonreset.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(65, 96)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(30, 20)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "2"
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(105, 96)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(30, 20)
        Me.Button3.TabIndex = 7
        Me.Button3.Text = "3"
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Location = New System.Drawing.Point(145, 96)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(30, 20)
        Me.Button4.TabIndex = 8
        Me.Button4.Text = "4"
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.Location = New System.Drawing.Point(185, 96)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(30, 20)
        Me.Button5.TabIndex = 9
        Me.Button5.Text = "5"
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.Black
        Me.Button6.Location = New System.Drawing.Point(25, 122)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(30, 20)
        Me.Button6.TabIndex = 10
        Me.Button6.Text = "6"
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.Black
        Me.Button7.Location = New System.Drawing.Point(65, 122)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(30, 20)
        Me.Button7.TabIndex = 11
        Me.Button7.Text = "7"
        '
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.Black
        Me.Button8.Location = New System.Drawing.Point(105, 122)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(30, 20)
        Me.Button8.TabIndex = 12
        Me.Button8.Text = "8"
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.Black
        Me.Button9.Location = New System.Drawing.Point(145, 122)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(30, 20)
        Me.Button9.TabIndex = 13
        Me.Button9.Text = "9"
        '
        'Button0
        '
        Me.Button0.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button0.ForeColor = System.Drawing.Color.Black
        Me.Button0.Location = New System.Drawing.Point(185, 122)
        Me.Button0.Name = "Button0"
        Me.Button0.Size = New System.Drawing.Size(30, 20)
        Me.Button0.TabIndex = 14
        Me.Button0.Text = "0"
        '
        'Buttonend
        '
        Me.Buttonend.BackColor = System.Drawing.Color.Transparent
        Me.Buttonend.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Buttonend.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Buttonend.ForeColor = System.Drawing.Color.Black
        Me.Buttonend.Location = New System.Drawing.Point(12, 148)
        Me.Buttonend.Name = "Buttonend"
        Me.Buttonend.Size = New System.Drawing.Size(40, 20)
        Me.Buttonend.TabIndex = 15
        Me.Buttonend.Text = "off"
        Me.Buttonend.UseVisualStyleBackColor = False
        '
        'Buttonset
        '
        Me.Buttonset.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Buttonset.ForeColor = System.Drawing.Color.Black
        Me.Buttonset.Location = New System.Drawing.Point(58, 148)
        Me.Buttonset.Name = "Buttonset"
        Me.Buttonset.Size = New System.Drawing.Size(40, 20)
        Me.Buttonset.TabIndex = 16
        Me.Buttonset.Text = "set"
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.Controls.Add(Me.Labelsp)
        Me.Panel1.Controls.Add(Me.Labelmp)
        Me.Panel1.Controls.Add(Me.Labelkugiri2)
        Me.Panel1.Controls.Add(Me.Labels2)
        Me.Panel1.Controls.Add(Me.Labelm2)
        Me.Panel1.Location = New System.Drawing.Point(58, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(155, 54)
        Me.Panel1.TabIndex = 17
        Me.Panel1.Visible = False
        '
        'Labelsp
        '
        Me.Labelsp.BackColor = System.Drawing.Color.Transparent
        Me.Labelsp.ForeColor = System.Drawing.Color.DimGray
        Me.Labelsp.Location = New System.Drawing.Point(136, 40)
        Me.Labelsp.Name = "Labelsp"
        Me.Labelsp.Size = New System.Drawing.Size(12, 12)
        Me.Labelsp.TabIndex = 20
        Me.Labelsp.Text = "S"
        Me.Labelsp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Labelmp
        '
        Me.Labelmp.BackColor = System.Drawing.Color.Transparent
        Me.Labelmp.ForeColor = System.Drawing.Color.DimGray
        Me.Labelmp.Location = New System.Drawing.Point(62, 40)
        Me.Labelmp.Name = "Labelmp"
        Me.Labelmp.Size = New System.Drawing.Size(12, 12)
        Me.Labelmp.TabIndex = 19
        Me.Labelmp.Text = "M"
        Me.Labelmp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Labelkugiri2
        '
        Me.Labelkugiri2.Font = New System.Drawing.Font("Times New Roman", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelkugiri2.ForeColor = System.Drawing.Color.DimGray
        Me.Labelkugiri2.Location = New System.Drawing.Point(71, 7)
        Me.Labelkugiri2.Name = "Labelkugiri2"
        Me.Labelkugiri2.Size = New System.Drawing.Size(16, 43)
        Me.Labelkugiri2.TabIndex = 2
        Me.Labelkugiri2.Text = ":"
        Me.Labelkugiri2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Labels2
        '
        Me.Labels2.Font = New System.Drawing.Font("Times New Roman", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labels2.ForeColor = System.Drawing.Color.DimGray
        Me.Labels2.Location = New System.Drawing.Point(88, 10)
        Me.Labels2.Name = "Labels2"
        Me.Labels2.Size = New System.Drawing.Size(56, 43)
        Me.Labels2.TabIndex = 1
        Me.Labels2.Text = "00"
        Me.Labels2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Labelm2
        '
        Me.Labelm2.Font = New System.Drawing.Font("Times New Roman", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelm2.ForeColor = System.Drawing.Color.DimGray
        Me.Labelm2.Location = New System.Drawing.Point(14, 10)
        Me.Labelm2.Name = "Labelm2"
        Me.Labelm2.Size = New System.Drawing.Size(56, 43)
        Me.Labelm2.TabIndex = 0
        Me.Labelm2.Text = "00"
        Me.Labelm2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Labelstatus
        '
        Me.Labelstatus.ForeColor = System.Drawing.Color.DimGray
        Me.Labelstatus.Location = New System.Drawing.Point(138, 67)
        Me.Labelstatus.Name = "Labelstatus"
        Me.Labelstatus.Size = New System.Drawing.Size(60, 13)
        Me.Labelstatus.TabIndex = 18
        Me.Labelstatus.Text = "Label1"
        Me.Labelstatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Labelstatus.Visible = False
        '
        'Labelm1
        '
        Me.Labelm1.BackColor = System.Drawing.Color.Transparent
        Me.Labelm1.ForeColor = System.Drawing.Color.Black
        Me.Labelm1.Location = New System.Drawing.Point(109, 64)
        Me.Labelm1.Name = "Labelm1"
        Me.Labelm1.Size = New System.Drawing.Size(12, 12)
        Me.Labelm1.TabIndex = 19
        Me.Labelm1.Text = "M"
        '
        'Labels1
        '
        Me.Labels1.BackColor = System.Drawing.Color.Transparent
        Me.Labels1.ForeColor = System.Drawing.Color.Black
        Me.Labels1.Location = New System.Drawing.Point(181, 64)
        Me.Labels1.Name = "Labels1"
        Me.Labels1.Size = New System.Drawing.Size(12, 12)
        Me.Labels1.TabIndex = 20
        Me.Labels1.Text = "S"
        Me.Labels1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer2
        '
        '
        'Timer3
        '
        Me.Timer3.Interval = 800
        '
        'Buttonf1
        '
        Me.Buttonf1.Location = New System.Drawing.Point(12, 174)
        Me.Buttonf1.Name = "Buttonf1"
        Me.Buttonf1.Size = New System.Drawing.Size(50, 35)
        Me.Buttonf1.TabIndex = 21
        Me.Buttonf1.Text = "F1"
        Me.Buttonf1.UseVisualStyleBackColor = True
        '
        'Buttonf2
        '
        Me.Buttonf2.Location = New System.Drawing.Point(68, 174)
        Me.Buttonf2.Name = "Buttonf2"
        Me.Buttonf2.Size = New System.Drawing.Size(50, 35)
        Me.Buttonf2.TabIndex = 22
        Me.Buttonf2.Text = "F2"
        Me.Buttonf2.UseVisualStyleBackColor = True
        '
        'Buttonf3
        '
        Me.Buttonf3.Location = New System.Drawing.Point(124, 174)
        Me.Buttonf3.Name = "Buttonf3"
        Me.Buttonf3.Size = New System.Drawing.Size(50, 35)
        Me.Buttonf3.TabIndex = 23
        Me.Buttonf3.Text = "F3"
        Me.Buttonf3.UseVisualStyleBackColor = True
        '
        'Buttonf4
        '
        Me.Buttonf4.Location = New System.Drawing.Point(180, 174)
        Me.Buttonf4.Name = "Buttonf4"
        Me.Buttonf4.Size = New System.Drawing.Size(50, 35)
        Me.Buttonf4.TabIndex = 24
        Me.Buttonf4.Text = "F4"
        Me.Buttonf4.UseVisualStyleBackColor = True
        '
        'Buttonf5
        '
        Me.Buttonf5.Location = New System.Drawing.Point(12, 215)
        Me.Buttonf5.Name = "Buttonf5"
        Me.Buttonf5.Size = New System.Drawing.Size(50, 35)
        Me.Buttonf5.TabIndex = 25
        Me.Buttonf5.Text = "F5"
        Me.Buttonf5.UseVisualStyleBackColor = True
        '
        'Buttonf6
        '
        Me.Buttonf6.Location = New System.Drawing.Point(68, 215)
        Me.Buttonf6.Name = "Buttonf6"
        Me.Buttonf6.Size = New System.Drawing.Size(50, 35)
        Me.Buttonf6.TabIndex = 26
        Me.Buttonf6.Text = "F6"
        Me.Buttonf6.UseVisualStyleBackColor = True
        '
        'Buttonf7
        '
        Me.Buttonf7.Location = New System.Drawing.Point(124, 215)
        Me.Buttonf7.Name = "Buttonf7"
        Me.Buttonf7.Size = New System.Drawing.Size(50, 35)
        Me.Buttonf7.TabIndex = 27
        Me.Buttonf7.Text = "F7"
        Me.Buttonf7.UseVisualStyleBackColor = True
        '
        'Buttonf8
        '
        Me.Buttonf8.Location = New System.Drawing.Point(180, 215)
        Me.Buttonf8.Name = "Buttonf8"
        Me.Buttonf8.Size = New System.Drawing.Size(50, 35)
        Me.Buttonf8.TabIndex = 28
        Me.Buttonf8.Text = "F8"
        Me.Buttonf8.UseVisualStyleBackColor = True
        '
        'Buttoncolor
        '
        Me.Buttoncolor.Location = New System.Drawing.Point(124, 256)
        Me.Buttoncolor.Name = "Buttoncolor"
        Me.Buttoncolor.Size = New System.Drawing.Size(104, 35)
        Me.Buttoncolor.TabIndex = 29
        Me.Buttoncolor.Text = "color"
        Me.Buttoncolor.UseVisualStyleBackColor = True
        '
        'Buttonf9
        '
        Me.Buttonf9.Location = New System.Drawing.Point(12, 256)
        Me.Buttonf9.Name = "Buttonf9"
        Me.Buttonf9.Size = New System.Drawing.Size(50, 35)
        Me.Buttonf9.TabIndex = 30
        Me.Buttonf9.Text = "F9"
        Me.Buttonf9.UseVisualStyleBackColor = True
        '
        'Buttonf10
        '
        Me.Buttonf10.Location = New System.Drawing.Point(68, 256)
        Me.Buttonf10.Name = "Buttonf10"
        Me.Buttonf10.Size = New System.Drawing.Size(48, 35)
        Me.Buttonf10.TabIndex = 31
        Me.Buttonf10.Text = "F10"
        Me.Buttonf10.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AcceptButton = Me.Buttonstart
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 11)
        Me.BackColor = System.Drawing.Color.Azure
        Me.CancelButton = Me.Buttonend
        Me.ClientSize = New System.Drawing.Size(240, 308)
        Me.Controls.Add(Me.Buttonf10)
        Me.Controls.Add(Me.Buttonf9)
        Me.Controls.Add(Me.Buttoncolor)
        Me.Controls.Add(Me.Buttonf8)
        Me.Controls.Add(Me.Buttonf7)
        Me.Controls.Add(Me.Buttonf6)
        Me.Controls.Add(Me.Buttonf5)
        Me.Controls.Add(Me.Buttonf4)
        Me.Controls.Add(Me.Buttonf3)
        Me.Controls.Add(Me.Buttonf2)
        Me.Controls.Add(Me.Buttonf1)
        Me.Controls.Add(Me.Labels1)
        Me.Controls.Add(Me.Labelm1)
        Me.Controls.Add(Me.Labelstatus)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Buttonset)
        Me.Controls.Add(Me.Buttonend)
        Me.Controls.Add(Me.Button0)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Buttonreset)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Buttonstart)
        Me.Controls.Add(Me.Labelkugiri)
        Me.Controls.Add(Me.Labels)
        Me.Controls.Add(Me.Labelm)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "kt"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
