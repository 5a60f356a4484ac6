Imports Xunit

''' <summary>
''' HostFolder is created before the window, so FUP reads that folder: SYSINFO's lines, the volumes
''' $DATA01 and $SYSTEM, and the first volume's subvolumes and files.
''' </summary>
Public Class FUPTests
    Implements IDisposable

    Private ReadOnly host As New HostFolder()
    Private ReadOnly window As New FUP.FUP()

    Public Sub New()
        window.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        window.Close()
        host.Dispose()
    End Sub

    Private Shared Function Items(ByVal list As ListBox) As String()
        Return list.Items.Cast(Of String).ToArray()
    End Function

    <Fact>
    Public Sub OpensOnTheSystemAndTheFirstOfEachList()
        ' The expected values are SYSINFO's five lines, in file order.
        Assert.Equal({"\PROD", "42", "SYS03", "12345", "J06.22"}, {window.TBSysName.Text, window.TBNodeNum.Text, window.TBCurSys.Text, window.TBSysNum.Text, window.TBSoftRel.Text})
        Assert.Equal({"$DATA01", "$SYSTEM"}, Items(window.LBVols))
        Assert.Equal({"APPS", "LOGS"}, Items(window.LBSubVols))
        ' Nine files take two rows of the host's seven-a-row list.
        Assert.Equal(Enumerable.Range(1, 9).Select(Function(n) "PROG" & n), Items(window.LBFiles))
        Assert.Equal("File Detail - $DATA01.APPS.PROG1", window.GroupBox6.Text)
        ' PROGn holds n "x" characters, so PROG1's EOF is 1.
        Assert.Equal("EOF           1 bytes", window.LBFileDetail.Items(0))
        Assert.Equal(4, window.LBFileDetail.Items.Count)
    End Sub

    <Fact>
    Public Sub PickingAVolumeLoadsWhatLiesUnderIt()
        ' Index 1 is $SYSTEM, whose only subvolume SYSTEM holds the empty file TACLCSTM.
        window.LBVols.SelectedIndex = 1
        Assert.Equal({"SYSTEM"}, Items(window.LBSubVols))
        Assert.Equal({"TACLCSTM"}, Items(window.LBFiles))
        Assert.Equal("File Detail - $SYSTEM.SYSTEM.TACLCSTM", window.GroupBox6.Text)
    End Sub

    <Fact>
    Public Sub PickingASubvolumeLoadsItsFiles()
        ' Index 1 is LOGS, whose only file LOG1 is empty, hence EOF 0.
        window.LBSubVols.SelectedIndex = 1
        Assert.Equal({"LOG1"}, Items(window.LBFiles))
        Assert.Equal("EOF           0 bytes", window.LBFileDetail.Items(0))
    End Sub

    <Fact>
    Public Sub ASubvolumeListLeftWithoutASelectionLoadsNothing()
        ' Emptying the list for another volume raises this on Windows.
        window.LBSubVols.SelectedIndex = -1
        ' Both lists and the detail must stay as they opened, so a -1 selection reloads nothing.
        Assert.Equal(Enumerable.Range(1, 9).Select(Function(n) "PROG" & n), Items(window.LBFiles))
        Assert.Equal("File Detail - $DATA01.APPS.PROG1", window.GroupBox6.Text)
    End Sub

    <Fact>
    Public Sub PickingAFileShowsItsDetails()
        ' Index 8 is PROG9, which holds nine bytes.
        window.LBFiles.SelectedIndex = 8
        Assert.Equal("File Detail - $DATA01.APPS.PROG9", window.GroupBox6.Text)
        Assert.Equal("EOF           9 bytes", window.LBFileDetail.Items(0))
        Assert.StartsWith("MODIFIED", CStr(window.LBFileDetail.Items(1)))
    End Sub

    <Fact>
    Public Sub WithoutASessionSaysSoAndEnds()
        ' Without a host folder, FUP's message box is titled Critical and the program must end
        ' after it is answered.
        Assert.True(EndsAfterMessage(GetType(FUP.FUP).Assembly, "Critical"))
    End Sub
End Class
