Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Frame1_3 As System.Windows.Forms.GroupBox
    Public WithEvents SetBtn_3 As System.Windows.Forms.Button
    Public WithEvents ResetBtn_3 As System.Windows.Forms.Button
    Public WithEvents CoilStatus_3 As System.Windows.Forms.Label
    Public WithEvents Frame1_2 As System.Windows.Forms.GroupBox
    Public WithEvents SetBtn_2 As System.Windows.Forms.Button
    Public WithEvents ResetBtn_2 As System.Windows.Forms.Button
    Public WithEvents CoilStatus_2 As System.Windows.Forms.Label
    Public WithEvents Frame1_1 As System.Windows.Forms.GroupBox
    Public WithEvents SetBtn_1 As System.Windows.Forms.Button
    Public WithEvents ResetBtn_1 As System.Windows.Forms.Button
    Public WithEvents CoilStatus_1 As System.Windows.Forms.Label
    Public WithEvents Frame1_0 As System.Windows.Forms.GroupBox
    Public WithEvents ResetBtn_0 As System.Windows.Forms.Button
    Public WithEvents SetBtn_0 As System.Windows.Forms.Button
    Public WithEvents CoilStatus_0 As System.Windows.Forms.Label
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Frame1_3 = New System.Windows.Forms.GroupBox()
        Me.SetBtn_3 = New System.Windows.Forms.Button()
        Me.ResetBtn_3 = New System.Windows.Forms.Button()
        Me.CoilStatus_3 = New System.Windows.Forms.Label()
        Me.Frame1_2 = New System.Windows.Forms.GroupBox()
        Me.SetBtn_2 = New System.Windows.Forms.Button()
        Me.ResetBtn_2 = New System.Windows.Forms.Button()
        Me.CoilStatus_2 = New System.Windows.Forms.Label()
        Me.Frame1_1 = New System.Windows.Forms.GroupBox()
        Me.SetBtn_1 = New System.Windows.Forms.Button()
        Me.ResetBtn_1 = New System.Windows.Forms.Button()
        Me.CoilStatus_1 = New System.Windows.Forms.Label()
        Me.Frame1_0 = New System.Windows.Forms.GroupBox()
        Me.ResetBtn_0 = New System.Windows.Forms.Button()
        Me.SetBtn_0 = New System.Windows.Forms.Button()
        Me.CoilStatus_0 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Frame1_3.SuspendLayout()
        Me.Frame1_2.SuspendLayout()
        Me.Frame1_1.SuspendLayout()
        Me.Frame1_0.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1_3
        '
        Me.Frame1_3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1_3.Controls.AddRange(New System.Windows.Forms.Control() {Me.SetBtn_3, Me.ResetBtn_3, Me.CoilStatus_3})
        Me.Frame1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1_3.Location = New System.Drawing.Point(40, 192)
        Me.Frame1_3.Name = "Frame1_3"
        Me.Frame1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1_3.Size = New System.Drawing.Size(353, 41)
        Me.Frame1_3.TabIndex = 20
        Me.Frame1_3.TabStop = False
        Me.Frame1_3.Text = "Ch4 コイル"
        '
        'SetBtn_3
        '
        Me.SetBtn_3.BackColor = System.Drawing.SystemColors.Control
        Me.SetBtn_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.SetBtn_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SetBtn_3.Location = New System.Drawing.Point(40, 16)
        Me.SetBtn_3.Name = "SetBtn_3"
        Me.SetBtn_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SetBtn_3.Size = New System.Drawing.Size(73, 17)
        Me.SetBtn_3.TabIndex = 11
        Me.SetBtn_3.Text = "Set"
        '
        'ResetBtn_3
        '
        Me.ResetBtn_3.BackColor = System.Drawing.SystemColors.Control
        Me.ResetBtn_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ResetBtn_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ResetBtn_3.Location = New System.Drawing.Point(128, 16)
        Me.ResetBtn_3.Name = "ResetBtn_3"
        Me.ResetBtn_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ResetBtn_3.Size = New System.Drawing.Size(73, 17)
        Me.ResetBtn_3.TabIndex = 10
        Me.ResetBtn_3.Text = "Reset"
        '
        'CoilStatus_3
        '
        Me.CoilStatus_3.BackColor = System.Drawing.SystemColors.Control
        Me.CoilStatus_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CoilStatus_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.CoilStatus_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CoilStatus_3.Location = New System.Drawing.Point(248, 16)
        Me.CoilStatus_3.Name = "CoilStatus_3"
        Me.CoilStatus_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CoilStatus_3.Size = New System.Drawing.Size(65, 17)
        Me.CoilStatus_3.TabIndex = 15
        Me.CoilStatus_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Frame1_2
        '
        Me.Frame1_2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1_2.Controls.AddRange(New System.Windows.Forms.Control() {Me.SetBtn_2, Me.ResetBtn_2, Me.CoilStatus_2})
        Me.Frame1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1_2.Location = New System.Drawing.Point(40, 144)
        Me.Frame1_2.Name = "Frame1_2"
        Me.Frame1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1_2.Size = New System.Drawing.Size(353, 41)
        Me.Frame1_2.TabIndex = 19
        Me.Frame1_2.TabStop = False
        Me.Frame1_2.Text = "Ch3 コイル"
        '
        'SetBtn_2
        '
        Me.SetBtn_2.BackColor = System.Drawing.SystemColors.Control
        Me.SetBtn_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.SetBtn_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SetBtn_2.Location = New System.Drawing.Point(40, 16)
        Me.SetBtn_2.Name = "SetBtn_2"
        Me.SetBtn_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SetBtn_2.Size = New System.Drawing.Size(73, 17)
        Me.SetBtn_2.TabIndex = 8
        Me.SetBtn_2.Text = "Set"
        '
        'ResetBtn_2
        '
        Me.ResetBtn_2.BackColor = System.Drawing.SystemColors.Control
        Me.ResetBtn_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ResetBtn_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ResetBtn_2.Location = New System.Drawing.Point(128, 16)
        Me.ResetBtn_2.Name = "ResetBtn_2"
        Me.ResetBtn_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ResetBtn_2.Size = New System.Drawing.Size(73, 17)
        Me.ResetBtn_2.TabIndex = 7
        Me.ResetBtn_2.Text = "Reset"
        '
        'CoilStatus_2
        '
        Me.CoilStatus_2.BackColor = System.Drawing.SystemColors.Control
        Me.CoilStatus_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CoilStatus_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.CoilStatus_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CoilStatus_2.Location = New System.Drawing.Point(248, 16)
        Me.CoilStatus_2.Name = "CoilStatus_2"
        Me.CoilStatus_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CoilStatus_2.Size = New System.Drawing.Size(65, 17)
        Me.CoilStatus_2.TabIndex = 14
        Me.CoilStatus_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Frame1_1
        '
        Me.Frame1_1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1_1.Controls.AddRange(New System.Windows.Forms.Control() {Me.SetBtn_1, Me.ResetBtn_1, Me.CoilStatus_1})
        Me.Frame1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1_1.Location = New System.Drawing.Point(40, 96)
        Me.Frame1_1.Name = "Frame1_1"
        Me.Frame1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1_1.Size = New System.Drawing.Size(353, 41)
        Me.Frame1_1.TabIndex = 18
        Me.Frame1_1.TabStop = False
        Me.Frame1_1.Text = "Ch2 コイル"
        '
        'SetBtn_1
        '
        Me.SetBtn_1.BackColor = System.Drawing.SystemColors.Control
        Me.SetBtn_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.SetBtn_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SetBtn_1.Location = New System.Drawing.Point(40, 16)
        Me.SetBtn_1.Name = "SetBtn_1"
        Me.SetBtn_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SetBtn_1.Size = New System.Drawing.Size(73, 17)
        Me.SetBtn_1.TabIndex = 5
        Me.SetBtn_1.Text = "Set"
        '
        'ResetBtn_1
        '
        Me.ResetBtn_1.BackColor = System.Drawing.SystemColors.Control
        Me.ResetBtn_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ResetBtn_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ResetBtn_1.Location = New System.Drawing.Point(128, 16)
        Me.ResetBtn_1.Name = "ResetBtn_1"
        Me.ResetBtn_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ResetBtn_1.Size = New System.Drawing.Size(73, 17)
        Me.ResetBtn_1.TabIndex = 4
        Me.ResetBtn_1.Text = "Reset"
        '
        'CoilStatus_1
        '
        Me.CoilStatus_1.BackColor = System.Drawing.SystemColors.Control
        Me.CoilStatus_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CoilStatus_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CoilStatus_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CoilStatus_1.Location = New System.Drawing.Point(248, 16)
        Me.CoilStatus_1.Name = "CoilStatus_1"
        Me.CoilStatus_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CoilStatus_1.Size = New System.Drawing.Size(65, 17)
        Me.CoilStatus_1.TabIndex = 13
        Me.CoilStatus_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Frame1_0
        '
        Me.Frame1_0.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1_0.Controls.AddRange(New System.Windows.Forms.Control() {Me.ResetBtn_0, Me.SetBtn_0, Me.CoilStatus_0})
        Me.Frame1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1_0.Location = New System.Drawing.Point(40, 48)
        Me.Frame1_0.Name = "Frame1_0"
        Me.Frame1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1_0.Size = New System.Drawing.Size(353, 41)
        Me.Frame1_0.TabIndex = 17
        Me.Frame1_0.TabStop = False
        Me.Frame1_0.Text = "Ch1 コイル"
        '
        'ResetBtn_0
        '
        Me.ResetBtn_0.BackColor = System.Drawing.SystemColors.Control
        Me.ResetBtn_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ResetBtn_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ResetBtn_0.Location = New System.Drawing.Point(128, 16)
        Me.ResetBtn_0.Name = "ResetBtn_0"
        Me.ResetBtn_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ResetBtn_0.Size = New System.Drawing.Size(73, 17)
        Me.ResetBtn_0.TabIndex = 2
        Me.ResetBtn_0.Text = "Reset"
        '
        'SetBtn_0
        '
        Me.SetBtn_0.BackColor = System.Drawing.SystemColors.Control
        Me.SetBtn_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.SetBtn_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SetBtn_0.Location = New System.Drawing.Point(40, 16)
        Me.SetBtn_0.Name = "SetBtn_0"
        Me.SetBtn_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SetBtn_0.Size = New System.Drawing.Size(73, 17)
        Me.SetBtn_0.TabIndex = 1
        Me.SetBtn_0.Text = "Set"
        '
        'CoilStatus_0
        '
        Me.CoilStatus_0.BackColor = System.Drawing.SystemColors.Control
        Me.CoilStatus_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CoilStatus_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CoilStatus_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CoilStatus_0.Location = New System.Drawing.Point(248, 16)
        Me.CoilStatus_0.Name = "CoilStatus_0"
        Me.CoilStatus_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CoilStatus_0.Size = New System.Drawing.Size(65, 17)
        Me.CoilStatus_0.TabIndex = 12
        Me.CoilStatus_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(48, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(345, 17)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "サンプルではID=0のデバイスを操作します"
        '
        'Timer1
        '
        Me.Timer1.Interval = 300
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(425, 256)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Frame1_3, Me.Frame1_2, Me.Frame1_1, Me.Frame1_0, Me.Label1})
        Me.Name = "Form1"
        Me.Text = "USB-RLSW-XXRSMBサンプルプログラム"
        Me.Frame1_3.ResumeLayout(False)
        Me.Frame1_2.ResumeLayout(False)
        Me.Frame1_1.ResumeLayout(False)
        Me.Frame1_0.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
