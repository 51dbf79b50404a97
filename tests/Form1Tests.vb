<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives Form1 as a user does, with the device stand-in plugged in as a folder of the test's own.
''' No test may reach ErrMes with an error code: its message box is modal and would wait forever.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets a fresh folder with a unique name, so edges fed by one test never show up in
    ''' another.
    ''' </summary>
    Private ReadOnly DeviceDir As String = IO.Path.Combine(IO.Path.GetTempPath(), "tusbscn4-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Form As Form1

    Public Sub New()
        IO.Directory.CreateDirectory(DeviceDir)
        ' The variable is process-wide, which is why the assembly attribute above turns off
        ' parallel test runs. It is set before Form1 is built, so the form sees this test's folder
        ' from its first tick.
        Environment.SetEnvironmentVariable("TUSBSCN4_DIR", DeviceDir)
        Form = New Form1()
        Form.Show()
        ' Lets Timer1 see the device once, as it does before a user can click.
        Pump(500)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Close_StopsTheChannelsStillLogging closes the form itself, so closing again is skipped
        ' once the form is disposed.
        If Not Form.IsDisposed Then Form.Close()
        ' The unplug test deletes and re-creates the folder, so the check guards against a folder
        ' that is already gone.
        If IO.Directory.Exists(DeviceDir) Then IO.Directory.Delete(DeviceDir, True)
    End Sub

    ''' <summary>Runs the window's messages and timers for Milliseconds, or until Condition holds.</summary>
    Private Sub Pump(ByVal Milliseconds As Integer, Optional ByVal Condition As Func(Of Boolean) = Nothing)
        Dim Watch = Stopwatch.StartNew()
        ' With no Condition the loop always runs for the full time. Otherwise it ends as soon as
        ' Condition holds or time runs out, whichever comes first.
        While Not (Condition IsNot Nothing AndAlso Condition()) AndAlso Watch.ElapsedMilliseconds < Milliseconds
            Application.DoEvents()
            ' The short sleep keeps the loop from spinning a core between message runs.
            Threading.Thread.Sleep(5)
        End While
    End Sub

    Private Sub PumpUntil(ByVal Condition As Func(Of Boolean), Optional ByVal Milliseconds As Integer = 5000)
        Pump(Milliseconds, Condition)
        ' Condition is checked once more after the wait, so a timeout fails here with a clear
        ' message rather than at a later assertion.
        Assert.True(Condition(), "the window did not get there in time")
    End Sub

    ''' <summary>Appends edges to the input signal of channel Ch (1 to 3).</summary>
    Private Sub Feed(ByVal Ch As Integer, ByVal Lines As IEnumerable(Of String))
        ' Each line is "<count> R" or "<count> F". The trailing line feed keeps the first line of
        ' a later Feed from joining the last line of this one.
        IO.File.AppendAllText(IO.Path.Combine(DeviceDir, "ch" & Ch & ".txt"), String.Join(vbLf, Lines) & vbLf)
    End Sub

    ''' <summary>
    ''' There is one row per channel: the settings that must be locked while that channel logs and
    ''' unlocked when it stops.
    ''' </summary>
    Private Function Settings() As Control()()
        Return {New Control() {Form.BaseTimer1, Form.Divider1, Form.Edge1_1, Form.Edge2_1},
                New Control() {Form.BaseTimer2, Form.Divider2, Form.Edge1_2, Form.Edge2_2},
                New Control() {Form.BaseTimer3, Form.Divider3, Form.Edge1_3, Form.Edge2_3}}
    End Function

    <Fact>
    Public Sub Start_ShowsThreeChannelsWithDefaults()
        Assert.Equal({"Ch1", "Ch2", "Ch3"}, {Form.Frame1.Text, Form.Frame2.Text, Form.Frame3.Text})
        Assert.Equal({"100ns", "100ns", "100ns"}, {Form.BaseTimer1.Text, Form.BaseTimer2.Text, Form.BaseTimer3.Text})
        Assert.Equal({"1/1", "1/1", "1/1"}, {Form.Divider1.Text, Form.Divider2.Text, Form.Divider3.Text})
        Assert.True(Form.Edge1_1.Checked AndAlso Form.Edge1_2.Checked AndAlso Form.Edge1_3.Checked)
        Assert.Equal({"ログ開始", "ログ開始", "ログ開始"}, {Form.CmdStart1.Text, Form.CmdStart2.Text, Form.CmdStart3.Text})
        Assert.True(Form.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub ConnectionMonitor_DisablesAndResetsOnUnplug_EnablesOnReplug()
        ' These are all twelve settings plus the three start buttons, every control the monitor
        ' must disable on unplug.
        Dim Controls = Settings().SelectMany(Function(c) c).Concat({Form.CmdStart1, Form.CmdStart2, Form.CmdStart3}).ToArray()
        Form.CmdStart1.PerformClick()
        ' A measuring tick would report the missing device in a message box; slowed down, it
        ' leaves the monitor to see the unplug first.
        Form.MeasTimer1.Interval = 60000
        ' Removing the folder is how the device is unplugged. Re-creating it below plugs the
        ' device back in.
        IO.Directory.Delete(DeviceDir, True)
        PumpUntil(Function() Not Form.CmdStart1.Enabled)
        Assert.Equal("ログ開始", Form.CmdStart1.Text)
        Assert.False(Form.MeasTimer1.Enabled)
        Assert.All(Controls, Sub(c) Assert.False(c.Enabled))

        IO.Directory.CreateDirectory(DeviceDir)
        PumpUntil(Function() Form.CmdStart1.Enabled)
        Assert.All(Controls, Sub(c) Assert.True(c.Enabled))
    End Sub

    <Fact>
    Public Sub StartAndStop_EachChannel_LocksAndUnlocksItsSettings()
        Dim Buttons = {Form.CmdStart1, Form.CmdStart2, Form.CmdStart3}
        Dim Lists = {Form.ListCnt1, Form.ListCnt2, Form.ListCnt3}
        Dim Messages = {Form.EtcMessage1, Form.EtcMessage2, Form.EtcMessage3}
        Dim Timers = {Form.MeasTimer1, Form.MeasTimer2, Form.MeasTimer3}
        ' Each channel is started and stopped on its own, so a lock on one channel's settings is
        ' checked while the others stay idle.
        For Ch = 0 To 2
            Buttons(Ch).PerformClick()
            Assert.Empty(Lists(Ch).Items)
            Assert.Equal("ログ停止", Buttons(Ch).Text)
            Assert.Equal("ログ中", Messages(Ch).Text)
            Assert.True(Timers(Ch).Enabled)
            Assert.All(Settings()(Ch), Sub(c) Assert.False(c.Enabled))

            Buttons(Ch).PerformClick()
            Assert.Equal("ログ開始", Buttons(Ch).Text)
            Assert.Equal("ログ終了", Messages(Ch).Text)
            Assert.False(Timers(Ch).Enabled)
            Assert.All(Settings()(Ch), Sub(c) Assert.True(c.Enabled))
        Next
    End Sub

    <Fact>
    Public Sub Measure_ListsDifferencesWithWrapAround()
        Feed(1, {"100 R"})
        Form.CmdStart1.PerformClick()
        ' The colour is checked right after the start, as a baseline for the colour test below.
        Assert.Equal(SystemColors.Control, Form.LblFifolen1.BackColor)
        Feed(1, {"429496729000 R", "429496729500 F", "429496730200 R", "429496731200 R"})
        PumpUntil(Function() Form.ListCnt1.Items.Count = 3)
        ' The expected lines fit 100 ns units. 429496729000 gives 4294967290, with nothing
        ' subtracted from it. 429496730200 gives 4294967302, which wraps past 2^32 to 6, and 6
        ' minus 4294967290 (mod 2^32) is 12. The next edge gives 16, a difference of 10. The
        ' falling edge is skipped.
        Assert.Equal({"[00000]   4294967290", "[00001]   12", "[00002]   10"}, Form.ListCnt1.Items.Cast(Of String)())
        Assert.Equal("1%", Form.LblFifolen1.Text)
    End Sub

    <Fact>
    Public Sub Measure_AppliesDividerBaseTimerAndFallingEdge()
        ' Index 1 of both lists sets the division and the unit that the expected values below
        ' assume.
        Form.Divider3.SelectedIndex = 1
        Form.BaseTimer3.SelectedIndex = 1
        Form.Edge2_3.Checked = True
        Form.CmdStart3.PerformClick()
        ' Falling edges at k² µs: the divider takes the 10th and the 20th, counted in µs.
        Feed(3, Enumerable.Range(1, 20).SelectMany(Function(k) {k * k * 1000 & " F", k * k * 1000 + 500 & " R"}))
        PumpUntil(Function() Form.ListCnt3.Items.Count = 2)
        ' The extra wait shows that no third line appears after the two expected ones.
        Pump(300)
        Assert.Equal({"[00000]   100", "[00001]   300"}, Form.ListCnt3.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub Measure_FullFifoTurnsRedUntilTheNextStart()
        Form.CmdStart2.PerformClick()
        Feed(2, Enumerable.Range(1, 600).Select(Function(i) i * 1000 & " R"))
        PumpUntil(Function() Form.ListCnt2.Items.Count = 600)
        Assert.Equal("FIFOオーバフロー", Form.EtcMessage2.Text)
        ' &H8080FF is an OLE colour in BGR order, so it is red FF with green and blue at 80.
        Assert.Equal(ColorTranslator.FromOle(&H8080FF), Form.LblFifolen2.BackColor)
        Assert.Equal("[00599]   10", Form.ListCnt2.Items(599))
        ' The visible rows, counted from TopIndex, must reach row 600, so the list has scrolled to
        ' its newest line.
        Assert.True(Form.ListCnt2.TopIndex + Form.ListCnt2.ClientSize.Height \ Form.ListCnt2.ItemHeight >= 600, "the last line is not in view")

        ' A stop followed by a start is what clears the overflow colour and message.
        Form.CmdStart2.PerformClick()
        Form.CmdStart2.PerformClick()
        Assert.Equal(SystemColors.Control, Form.LblFifolen2.BackColor)
        Assert.Equal("ログ中", Form.EtcMessage2.Text)
    End Sub

    <Fact>
    Public Sub Measure_StopsAt32767Lines()
        Form.CmdStart1.PerformClick()
        ' Mono's ListBox measures every line again on each add, so 32767 logged lines would take
        ' most of an hour: the first 32700 are put in at once.
        Form.ListCnt1.Items.AddRange(Enumerable.Repeat(Of Object)("logged", 32700).ToArray())
        ' The fed values are 100 apart, which gives a difference of 1 per line. Only 67 of the 100
        ' edges fit before 32700 + 67 = 32767.
        Feed(1, Enumerable.Range(1, 100).Select(Function(i) i * 100 & " R"))
        PumpUntil(Function() Form.EtcMessage1.Text = "取込数制限で停止", 120000)
        Assert.Equal(32767, Form.ListCnt1.Items.Count)
        Assert.Equal("[32766]   1", Form.ListCnt1.Items(32766))
        Assert.Equal("ログ開始", Form.CmdStart1.Text)
        Assert.False(Form.MeasTimer1.Enabled)
    End Sub

    <Fact>
    Public Sub Close_StopsTheChannelsStillLogging()
        Form.CmdStart1.PerformClick()
        Form.CmdStart3.PerformClick()
        Form.Close()
        Assert.Equal({"ログ開始", "ログ開始"}, {Form.CmdStart1.Text, Form.CmdStart3.Text})
        Assert.Equal({"ログ終了", "", "ログ終了"}, {Form.EtcMessage1.Text, Form.EtcMessage2.Text, Form.EtcMessage3.Text})
        ' The device itself takes no more edges on those channels.
        Feed(1, {"1000 R"})
        ' Starting at -1 shows that the call really writes the count of 0.
        Dim Cnt As Short = -1
        Assert.Equal(0S, Tusbs03cn4_Fifo_Cnt(0, 0, Cnt))
        Assert.Equal(0S, Cnt)
    End Sub

    <Fact>
    Public Sub ErrMes_ShowsNothingForCodesWithoutAMessage()
        Dim Before = Application.OpenForms.Count
        ' Codes 0, 3, 7 and -1 must return without opening a window. Any other form would raise
        ' OpenForms.Count.
        For Each Code As Short In {0S, 3S, 7S, -1S}
            ErrMes(Code)
        Next
        Assert.Equal(Before, Application.OpenForms.Count)
    End Sub

End Class
