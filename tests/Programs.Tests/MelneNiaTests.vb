Imports System.Net
Imports System.Net.Sockets
Imports MelneNia.My
Imports Xunit

''' <summary>
''' Each test gets a fresh loopback listener and a fresh default ActiveX_VB. Setting a My.Forms
''' default instance to Nothing disposes it, so the next read builds a new form.
''' </summary>
Public Class MelneNiaTests
    Implements IDisposable

    ''' <summary>
    ''' Port 0 lets the system pick a free port, which HostPort reports.
    ''' </summary>
    Private ReadOnly host As New TcpListener(IPAddress.Loopback, 0)
    Private ReadOnly window As MelneNia.ActiveX_VB

    Public Sub New()
        host.Start()
        MyProject.Forms.ActiveX_VB = Nothing
        window = MyProject.Forms.ActiveX_VB
        window.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The Setup button may have left a default Setup instance, so it is cleared too.
        MyProject.Forms.Setup = Nothing
        MyProject.Forms.ActiveX_VB = Nothing
        host.Stop()
    End Sub

    Private ReadOnly Property HostPort As String
        Get
            Return CStr(CType(host.LocalEndpoint, IPEndPoint).Port)
        End Get
    End Property

    ''' <summary>Opens Setup, lets user fill it in and answer it; returns the messages shown.</summary>
    Private Function Setup(ByVal user As Action(Of MelneNia.Setup)) As List(Of String)
        ' Answering runs the click, hands the modal Setup dialog to user, and closes any message
        ' boxes with OK.
        Return Answering(Sub() window.SetupBTN.PerformClick(), Sub(dialog) user(CType(dialog, MelneNia.Setup)))
    End Function

    Private Sub SetupHost()
        Setup(Sub(dialog)
                  dialog.address.Text = "127.0.0.1"
                  dialog.port.Text = HostPort
                  dialog.OKButton.PerformClick()
              End Sub)
    End Sub

    ''' <summary>Connects to the listener, which greets the terminal; returns the host's side.</summary>
    Private Function Connected() As NetworkStream
        SetupHost()
        window.ConnectBTN.PerformClick()
        ' AxAct6530x connects synchronously in its TcpClient constructor, so the connection is
        ' already waiting when AcceptTcpClient runs. The 5-second read timeout makes Received fail
        ' instead of hanging.
        Dim terminal = host.AcceptTcpClient().GetStream()
        terminal.ReadTimeout = 5000
        ' The greeting is exactly 16 ASCII bytes. Pump then lets the terminal's reader thread post
        ' them, through BeginInvoke, into its Text.
        terminal.Write(Text.Encoding.ASCII.GetBytes("WELCOME TO \PROD"), 0, 16)
        Pump(1)
        Return terminal
    End Function

    Private Shared Function Received(ByVal terminal As NetworkStream, ByVal count As Integer) As Byte()
        Dim bytes(count - 1) As Byte
        Dim read = 0
        Do While read < count
            ' Read may return fewer bytes than asked for, so the loop reads until count bytes have
            ' arrived.
            read += terminal.Read(bytes, read, count - read)
        Loop
        Return bytes
    End Function

    <Fact>
    Public Sub OpensWithTheTerminalConfigured()
        Assert.Contains(window.Act6530x1, window.Controls.Cast(Of Control))
        ' The first two expected values are CurrentColorAttribute0 and 31, then BorderColor,
        ' MaxPages and AutoFontSize.
        Assert.Equal({"x010f", "x0f01", "x000080", "400", "2"},
                     {"CurrentColorAttribute0", "CurrentColorAttribute31", "BorderColor", "MaxPages", "AutoFontSize"}.Select(AddressOf window.Act6530x1.GetConfigItem))
    End Sub

    <Fact>
    Public Sub SetupWritesEverySessionAndShowsWhatIsStored()
        Dim shown = ""
        Setup(Sub(dialog)
                  shown = dialog.port.Text
                  dialog.address.Text = "127.0.0.1"
                  dialog.port.Text = "2424"
                  dialog.service.Text = "telnet"
                  dialog.OKButton.PerformClick()
              End Sub)
        ' Before any Setup the dialog shows port 23.
        Assert.Equal("23", shown)
        ' Sessions 1, 17 and 32 are sampled to check that every session got the same address, port
        ' and service.
        For Each session In {1, 17, 32}
            Assert.Equal({"127.0.0.1", "2424", "telnet"}, {"TCPAddress", "TCPPort", "TCPService"}.Select(Function(item) window.Act6530x1.GetConfigItem(item & session)))
        Next
        Setup(Sub(dialog)
                  shown = dialog.address.Text & ":" & dialog.port.Text & "/" & dialog.service.Text
                  dialog.CancelButton_Renamed.PerformClick()
              End Sub)
        ' Reopening Setup shows the stored values, and Cancel leaves them unchanged.
        Assert.Equal("127.0.0.1:2424/telnet", shown)
    End Sub

    <Fact>
    Public Sub TheOtherVersionsSetupWritesTheSessionsItConnectsWith()
        Using other As New MelneNia.Main_Renamed()
            other.Show()
            Answering(Sub() other.Command1.PerformClick(),
                      Sub(dialog)
                          CType(dialog, MelneNia.Setup).address.Text = "127.0.0.1"
                          CType(dialog, MelneNia.Setup).OKButton.PerformClick()
                      End Sub)
            ' The address was the only thing typed, so port 23 is the dialog's default, stored for
            ' session 1.
            Assert.Equal({"127.0.0.1", "23"}, {"TCPAddress1", "TCPPort1"}.Select(AddressOf other.Act6530x1.GetConfigItem))
        End Using
    End Sub

    <Fact>
    Public Sub SetupRefusesAnEmptyHostAndCancelChangesNothing()
        Dim messages = Setup(Sub(dialog)
                                 dialog.port.Text = "2424"
                                 dialog.OKButton.PerformClick()
                                 ' OK with no address shows the message and keeps the dialog open,
                                 ' so Cancel is needed to close it.
                                 dialog.CancelButton_Renamed.PerformClick()
                             End Sub)
        Assert.Equal({"You must enter a host name/IP address and port"}, messages)
        ' GetConfigItem gives "" for an item never set, so "" proves nothing was stored.
        Assert.Equal("", window.Act6530x1.GetConfigItem("TCPPort1"))
    End Sub

    <Fact>
    Public Sub ConnectWithoutSetupAsksForIt()
        Assert.Equal({"You must use Setup to enter an IP Address and Port to connect to!!!"}, Answering(Sub() window.ConnectBTN.PerformClick()))
        ' No pending connection means Connect never reached the listener.
        Assert.False(host.Pending())
    End Sub

    <Fact>
    Public Sub ConnectShowsWhatTheHostSends()
        Connected()
        Assert.Equal("WELCOME TO \PROD", window.Act6530x1.Text)
    End Sub

    <Fact>
    Public Sub FunctionKeysAndBreakSendTheirCodes()
        Dim terminal = Connected()
        For Each key In {window.F1BTN, window.F10BTN, window.F11BTN, window.F13BTN, window.F16BTN, window.SF1BTN, window.SF11BTN, window.SF13BTN, window.breakBTN}
            key.PerformClick()
        Next
        ' Each of the nine buttons sends three bytes: '^', '@' and its own code, so 27 bytes are
        ' read.
        Dim codes = Received(terminal, 27)
        Assert.Equal({59, 68, 133, 181, 184, 84, 135, 185, 179}, Enumerable.Range(0, 9).Select(Function(n) CInt(codes(n * 3 + 2))))
        Assert.True(Enumerable.Range(0, 9).All(Function(n) codes(n * 3) = Asc("^") AndAlso codes(n * 3 + 1) = Asc("@")))
    End Sub

    <Fact>
    Public Sub CopyPasteAndPrint()
        Dim terminal = Connected()
        window.CopyBTN.PerformClick()
        Assert.Equal("WELCOME TO \PROD", Clipboard.GetText())
        Clipboard.SetText("STATUS *")
        ' AxAct6530x's Paste sends the clipboard through Key, one byte per character: 8 bytes for
        ' "STATUS *".
        window.PasteBTN.PerformClick()
        Assert.Equal("STATUS *", Text.Encoding.ASCII.GetString(Received(terminal, 8)))
        window.printBTN.PerformClick()
        ' The window prints to the file "#PRINT:1" in the working directory, which AxAct6530x
        ' fills with the terminal's text.
        Assert.Equal("WELCOME TO \PROD", IO.File.ReadAllText("#PRINT:1"))
        IO.File.Delete("#PRINT:1")
    End Sub

    <Fact>
    Public Sub ResizingTheWindowResizesTheTerminal()
        window.Size = New Size(900, 600)
        ' The terminal keeps 16 pixels less width and 90 pixels less height than the window.
        Assert.Equal(New Size(900 - 16, 600 - 90), window.Act6530x1.Size)
    End Sub
End Class
