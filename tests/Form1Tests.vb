' Runs Form1 as the program does, against the stand-in device of stubs/: the README's test command puts
' it on LD_LIBRARY_PATH, and each test keeps the file of device 0 in a folder of its own.
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly Devices As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly Device0 As String = Path.Combine(Devices, "0")
    Private ReadOnly Messages As New List(Of String)
    Private WithEvents Watcher As New Timer With {.Interval = 100}

    Public Sub New()
        Directory.CreateDirectory(Devices)
        Environment.SetEnvironmentVariable("SACOMSW4_DEVICES", Devices)
        Watcher.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each form In Application.OpenForms.Cast(Of Form).ToArray()
            form.Close()
        Next
        Watcher.Stop()
        Directory.Delete(Devices, True)
    End Sub

    ' MsgBox is modal: this notes the text of each message box (a Mono form) and closes it.
    Private Sub Watcher_Tick(sender As Object, e As EventArgs) Handles Watcher.Tick
        For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) Not TypeOf f Is Form1).ToArray()
            Messages.Add(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
            box.Close()
        Next
    End Sub

    ' Runs events long enough for Timer1 (300 ms) to tick.
    Private Shared Sub Pump()
        Dim until = Now.AddMilliseconds(700)
        Do While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Private Function Start(coils As Byte()) As Form1
        File.WriteAllBytes(Device0, coils)
        Dim form As New Form1
        form.Show()
        Pump()
        Return form
    End Function

    Private Shared Function Labels(form As Form1) As String()
        Return {form.CoilStatus_0.Text, form.CoilStatus_1.Text, form.CoilStatus_2.Text, form.CoilStatus_3.Text}
    End Function

    ' Clicks the buttons of Ch1 to Ch4 in turn; after each, that channel's byte holds coil and no other byte changed.
    Private Sub ClickEach(buttons As Button(), coil As Byte)
        Dim expected = File.ReadAllBytes(Device0)
        For ch = 0 To 3
            buttons(ch).PerformClick()
            expected(ch) = coil
            Assert.Equal(expected, File.ReadAllBytes(Device0))
        Next
        Pump()
    End Sub

    <Fact>
    Public Sub StartShowsEachChannelsState()
        Dim form = Start({1, 0, 1, 0})
        Assert.Equal("USB-RLSW-XXRSMBサンプルプログラム", form.Text)
        Assert.Equal({"ON", "OFF", "ON", "OFF"}, Labels(form))
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub StartWithoutDeviceSaysSoAndCloses()
        Dim form As New Form1
        form.Show()
        Assert.Equal({"デバイスがオープンできません"}, Messages)
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub SetTurnsEachCoilOn()
        Dim form = Start({0, 0, 0, 0})
        ClickEach({form.SetBtn_0, form.SetBtn_1, form.SetBtn_2, form.SetBtn_3}, 1)
        Assert.Equal({"ON", "ON", "ON", "ON"}, Labels(form))
    End Sub

    <Fact>
    Public Sub ResetTurnsEachCoilOff()
        Dim form = Start({1, 1, 1, 1})
        ClickEach({form.ResetBtn_0, form.ResetBtn_1, form.ResetBtn_2, form.ResetBtn_3}, 0)
        Assert.Equal({"OFF", "OFF", "OFF", "OFF"}, Labels(form))
    End Sub

    <Fact>
    Public Sub LabelsFollowChangesOutsideTheProgramAndOnlyOneIsOn()
        Dim form = Start({1, 0, 1, 0})
        File.WriteAllBytes(Device0, {0, 1, 2, 1})
        Pump()
        Assert.Equal({"OFF", "ON", "OFF", "ON"}, Labels(form))
    End Sub

    <Fact>
    Public Sub UnpluggedDeviceFailsSetAndResetAndLabelsStay()
        Dim form = Start({1, 0, 1, 0})
        File.Delete(Device0)
        form.SetBtn_1.PerformClick()
        form.ResetBtn_2.PerformClick()
        Pump()
        Assert.Equal({"失敗しました", "失敗しました"}, Messages)
        Assert.Equal({"ON", "OFF", "ON", "OFF"}, Labels(form))
    End Sub

    <Fact>
    Public Sub ClosingTheWindowClosesTheDevice()
        Start({0, 0, 0, 1}).Close()
        Dim again = Start({0, 0, 0, 1})
        Assert.Empty(Messages)
        Assert.Equal({"OFF", "OFF", "OFF", "ON"}, Labels(again))
    End Sub
End Class
