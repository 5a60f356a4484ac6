Imports Xunit

Public Class CPUBusyTests
    Implements IDisposable

    Private ReadOnly host As New HostFolder()
    Private ReadOnly window As New CPUBusy.CPUBusy()

    Public Sub New()
        window.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ClosingDisconnectsWithoutAComplaint closes the window itself, so Dispose closes it only
        ' when it is not yet disposed. The HostFolder field is initialised before the window, so
        ' HLLAPI_HOST already names the folder when the window is built.
        If Not window.IsDisposed Then window.Close()
        host.Dispose()
    End Sub

    ''' <summary>Busy, interrupt and idle milliseconds of processor 0, as /proc/stat has them now.</summary>
    Private Shared Function TimesOfCpu0() As Double()
        ' The "cpu0 " line is split on single spaces and its label is skipped, leaving the tick
        ' counters in /proc/stat order: user, nice, system, idle, iowait, irq, softirq and so on.
        Dim ticks = IO.File.ReadAllLines("/proc/stat").First(Function(l) l.StartsWith("cpu0 ")).Split(" "c).Skip(1).Select(AddressOf Double.Parse).ToArray()
        ' Busy is user+nice+system and interrupt is irq+softirq, with iowait left out; multiplying
        ' by 10 turns ticks into milliseconds at 100 ticks a second.
        Return {(ticks(0) + ticks(1) + ticks(2)) * 10, (ticks(5) + ticks(6)) * 10, ticks(3) * 10}
    End Function

    <Fact>
    Public Sub OpensWithEveryProcessorAndSelectsCpu0()
        ' Only "cpuN" lines match, because the summed line has a space after "cpu", and at most 16
        ' processors are expected.
        Dim processors = Math.Min(16, IO.File.ReadAllLines("/proc/stat").Count(Function(l) Text.RegularExpressions.Regex.IsMatch(l, "^cpu\d")))
        Assert.Equal(Enumerable.Range(0, processors).Select(Function(n) "CPU " & n), window.ComboBox1.Items.Cast(Of String))
        Assert.Equal(0, window.ComboBox1.SelectedIndex)
        Assert.Equal("CPU 0 % Busy", window.GroupBox1.Text)
    End Sub

    <Fact>
    Public Sub ShowsTheBusyShareEverySecond()
        ' Waiting 2.5 seconds gives a once-a-second update at least two chances to run, so a share
        ' has been computed from two samples.
        Pump(2.5)
        Assert.Matches("^\d+%$", window.Label7.Text)
        Assert.Equal(window.ProgressBar1.Value & "%", window.Label7.Text)
    End Sub

    <Fact>
    Public Sub ColoursTheBarByTheBusyShare()
        For Each share In {(20, Color.LightGreen), (60, Color.Yellow), (90, Color.Red)}
            ' Counters as they stood a long while ago: their deltas to now are almost all the
            ' chosen share of busy time, the rest interrupt and idle time.
            Dim now = TimesOfCpu0()
            ' A span of 10,000,000 ms makes the ticks that pass during the test move the share by
            ' far less than one percent. For example, at 60 the deltas are 6,000,000 busy, 500,000
            ' interrupt and 3,500,000 idle, so 60% of the whole is busy.
            Dim whole = 10000000.0
            CPUBusy_Set("last_total_busy_ticks", now(0) - whole * share.Item1 / 100)
            CPUBusy_Set("last_total_interrupt_ticks", now(1) - whole * 0.05)
            CPUBusy_Set("last_total_idle_ticks", now(2) - whole * (0.95 - share.Item1 / 100))
            ' Invoking the tick handler through reflection makes one update from the planted
            ' counters without waiting for the timer.
            Invoke(window, "Timer2_Tick", Nothing, EventArgs.Empty)
            Assert.Equal(share.Item1 & "%", window.Label7.Text)
            Assert.Equal(share.Item2, window.ProgressBar1.ForeColor)
        Next
    End Sub

    ''' <summary>
    ''' GetField gives Nothing for a misspelt name, so a wrong name fails here with a
    ''' NullReferenceException.
    ''' </summary>
    Private Sub CPUBusy_Set(ByVal name As String, ByVal value As Object)
        window.GetType().GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(window, value)
    End Sub

    <Fact>
    Public Sub KeepsPollingAfterAReplyWithoutTheTimes()
        ' No processor 99 answers, so the screen shows *ERROR* and none of the time labels.
        CPUBusy_Set("CPUToMonitor", "99")
        ' A reply without times must not stop the polling timer.
        Invoke(window, "Timer2_Tick", Nothing, EventArgs.Empty)
        Assert.True(window.Timer2.Enabled)
    End Sub

    <Fact>
    Public Sub ReadsEachTimeFormTheHostShows()
        ' 1:02:03.456 is 3,600,000 + 120,000 + 3,000 + 456 ms, and a missing fraction counts as
        ' zero. The last case has four hour digits and trailing spaces.
        Assert.Equal(3723456.0, Invoke(window, "nummilsec", "1:02:03.456"))
        Assert.Equal(7000.0, Invoke(window, "nummilsec", "0:00:07"))
        Assert.Equal(3600000.0 * 1000 + 5, Invoke(window, "nummilsec", "1000:00:00.005  "))
    End Sub

    <Fact>
    Public Sub PickingAnotherProcessorResetsTheCountersAndNamesIt()
        ' Pumping first lets a sample land in the counters, so their reset to 0 can be seen.
        Pump(1.5)
        window.ComboBox1.SelectedIndex = window.ComboBox1.Items.Count - 1
        Assert.Equal("CPU " & (window.ComboBox1.Items.Count - 1) & " % Busy", window.GroupBox1.Text)
        Assert.Equal("", window.Label7.Text)
        Assert.Equal(0.0, Field(window, "last_total_busy_ticks"))
    End Sub

    <Fact>
    Public Sub ClosingDisconnectsWithoutAComplaint()
        ' Answering returns the texts of the message boxes shown, so an empty list means closing
        ' raised none.
        Assert.Empty(Answering(Sub() window.Close()))
        Assert.True(window.IsDisposed)
    End Sub

    <Fact>
    Public Sub WithoutASessionSaysSoAndEnds()
        ' The program runs in its own process with HLLAPI_HOST naming a folder that does not
        ' exist. It must show a box titled Warning and exit once that box is answered.
        Assert.True(EndsAfterMessage(GetType(CPUBusy.CPUBusy).Assembly, "Warning"))
    End Sub
End Class
