' Opens device DevId when the form loads and starts a timer only if the open returns 0. On each
' tick, the timer reads channels 0 to 3 and shows each as ON or OFF in its label. The Set and
' Reset buttons for each channel write 1 or 0 to that channel through two shared helpers, which
' show a message box when the driver returns nonzero. Sacomsw4_Device_Close is called from the
' Closed handler.
Option Strict Off
Option Explicit On

Partial Public Class Form1

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Every driver call in this form passes this one ID, so changing it retargets open, close,
    ''' reads and writes together.
    ''' </summary>
    Const DevId As Short = 0 'オープンするデバイスID

    'フォームロード時の処理
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'ドライバへの命令が成功した場合
        If Sacomsw4_Device_Open(DevId) = 0 Then
            ' The timer starts only after the open succeeds, so OnOffCheck never polls a device
            ' that failed to open.
            Timer1.Enabled = True
        Else
            'ドライバへの命令が失敗した場合
            MsgBox("デバイスがオープンできません")
            ' The timer is still disabled here, so no reads run before the form goes away.
            Me.Close()
        End If
    End Sub

    'フォームが閉じるときの処理
    Private Sub Form1_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Releases the device opened in Form1_Load; the return value is not checked.
        Sacomsw4_Device_Close(DevId)
    End Sub

    'Resetボタンが押されたときの処理
    Private Sub ResetBtn_Click(ByVal ch As Short)
        ' Writes 0 to channel ch. A nonzero return is treated as failure. Success changes no label
        ' here; the new state shows on a later timer tick.
        If Sacomsw4_Out(DevId, ch, 0) <> 0 Then
            'ドライバへの命令が失敗した場合
            MsgBox("失敗しました")
        Else
            'コイルを"ON"->"OFF"に変更する
        End If
    End Sub

    'Resetボタンが押されたときの処理
    Private Sub ResetBtn_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetBtn_0.Click
        ' Each button handler only maps its button to a channel number from 0 to 3.
        ResetBtn_Click(0)
    End Sub
    'Resetボタンが押されたときの処理
    Private Sub ResetBtn_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetBtn_1.Click
        ResetBtn_Click(1)
    End Sub
    'Resetボタンが押されたときの処理
    Private Sub ResetBtn_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetBtn_2.Click
        ResetBtn_Click(2)
    End Sub
    'Resetボタンが押されたときの処理
    Private Sub ResetBtn_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetBtn_3.Click
        ResetBtn_Click(3)
    End Sub

    'Setボタンが押されたときの処理
    Private Sub SetBtn_Click(ByVal ch As Short)
        ' Mirrors ResetBtn_Click but writes 1 to the channel.
        If Sacomsw4_Out(DevId, ch, 1) <> 0 Then
            'ドライバへの命令が失敗した場合
            MsgBox("失敗しました")
        Else
            'コイルを"OFF"->"ON"に変更する
        End If
    End Sub
    'Setボタンが押されたときの処理
    Private Sub SetBtn_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetBtn_0.Click
        SetBtn_Click(0)
    End Sub
    'Setボタンが押されたときの処理
    Private Sub SetBtn_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetBtn_1.Click
        SetBtn_Click(1)
    End Sub
    'Setボタンが押されたときの処理
    Private Sub SetBtn_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetBtn_2.Click
        SetBtn_Click(2)
    End Sub
    'Setボタンが押されたときの処理
    Private Sub SetBtn_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetBtn_3.Click
        SetBtn_Click(3)
    End Sub

    'デジタル信号のReadおよび表示Sub
    Private Sub OnOffCheck()

        ' One variable serves all four reads; each call overwrites it before it is tested.
        Dim Status As Byte

        'ドライバへの命令が失敗した場合
        If Sacomsw4_In(DevId, 0, Status) <> 0 Then
            ' A failed read ends the whole scan, so this label and the later ones keep their
            ' previous text until a later tick succeeds.
            Exit Sub
        End If
        ' Only exactly 1 counts as ON; any other byte, for example 2, shows OFF.
        If Status = 1 Then
            'スイッチの状態が"ON"なら
            CoilStatus_0.Text = "ON"
        Else
            CoilStatus_0.Text = "OFF"
        End If
        'ドライバへの命令が失敗した場合
        If Sacomsw4_In(DevId, 1, Status) <> 0 Then
            Exit Sub
        End If
        If Status = 1 Then
            'スイッチの状態が"ON"なら
            CoilStatus_1.Text = "ON"
        Else
            CoilStatus_1.Text = "OFF"
        End If
        'ドライバへの命令が失敗した場合
        If Sacomsw4_In(DevId, 2, Status) <> 0 Then
            Exit Sub
        End If
        If Status = 1 Then
            'スイッチの状態が"ON"なら
            CoilStatus_2.Text = "ON"
        Else
            CoilStatus_2.Text = "OFF"
        End If
        'ドライバへの命令が失敗した場合
        If Sacomsw4_In(DevId, 3, Status) <> 0 Then
            Exit Sub
        End If
        If Status = 1 Then
            'スイッチの状態が"ON"なら
            CoilStatus_3.Text = "ON"
        Else
            CoilStatus_3.Text = "OFF"
        End If

    End Sub

    'Timerが有効な場合、300ms毎に実行
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Every tick re-reads all four channels, so the labels follow both button writes and
        ' outside changes.
        OnOffCheck()
    End Sub
End Class
