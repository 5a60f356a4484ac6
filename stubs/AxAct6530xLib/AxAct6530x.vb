Imports System.ComponentModel
Imports System.Net.Sockets

''' <summary>
''' Stand-in for the 6530 terminal ActiveX control (AxAct6530xLib.AxAct6530x), which these machines
''' lack and which Mono's AxHost could not host. A plain control: it keeps the config items, talks
''' TCP to TCPAddress1:TCPPort1 and shows what the host sends as text.
''' </summary>
Public Class AxAct6530x
    Inherits Control
    Implements ISupportInitialize

    Private ReadOnly items As New Dictionary(Of String, String)
    Private stream As NetworkStream

    Public Sub New()
        BackColor = Color.Black
        ForeColor = Color.White
        Font = New Font(FontFamily.GenericMonospace, 10)
    End Sub

    Public Property OcxState As AxHost.State

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub

    Public Function SetConfigItem(ByVal item As String, ByVal value As String) As Short
        items(item) = value
        Return 0
    End Function

    Public Function GetConfigItem(ByVal item As String) As String
        Return If(items.ContainsKey(item), items(item), "")
    End Function

    Public Function SaveConfig(ByVal file As String) As Short
        IO.File.WriteAllLines(file, items.Select(Function(i) i.Key & "=" & i.Value))
        Return 0
    End Function

    ''' <summary>
    ''' Opens TCP to TCPAddress1:TCPPort1; what the host sends is added to the shown text.
    ''' </summary>
    Public Function Connect() As Boolean
        Try
            stream = New TcpClient(GetConfigItem("TCPAddress1"), CInt(GetConfigItem("TCPPort1"))).GetStream()
        Catch ex As Exception When TypeOf ex Is SocketException OrElse TypeOf ex Is InvalidCastException OrElse
                                   TypeOf ex Is ArgumentOutOfRangeException OrElse TypeOf ex Is OverflowException
            Return False
        End Try
        Dim host = stream
        Dim reader As New Threading.Thread(
            Sub()
                Dim buffer(4095) As Byte
                Try
                    Dim count = host.Read(buffer, 0, buffer.Length)
                    Do While count > 0
                        Dim received = System.Text.Encoding.GetEncoding(28591).GetString(buffer, 0, count)
                        BeginInvoke(New Action(Sub() ShowReceived(received)))
                        count = host.Read(buffer, 0, buffer.Length)
                    Loop
                Catch ex As Exception When TypeOf ex Is IO.IOException OrElse TypeOf ex Is ObjectDisposedException
                    ' The control was closed, and its connection with it.
                End Try
            End Sub)
        reader.IsBackground = True
        reader.Start()
        Return True
    End Function

    Private Sub ShowReceived(ByVal received As String)
        Text &= received
        Invalidate()
    End Sub

    ''' <summary>
    ''' Sends s to the host, one byte a character.
    ''' </summary>
    Public Function Key(ByVal s As String) As Short
        If stream Is Nothing Then Return 1
        Dim bytes = s.Select(Function(c) CByte(Asc(c))).ToArray()
        stream.Write(bytes, 0, bytes.Length)
        Return 0
    End Function

    Public Function Copy() As Short
        If Text <> "" Then Clipboard.SetText(Text)
        Return 0
    End Function

    Public Function Paste() As Short
        Return Key(Clipboard.GetText())
    End Function

    Public Function Print(ByVal extent As Object, ByVal file As Object, ByVal formFeed As Object, ByVal append As Object, ByVal format As Object) As Short
        IO.File.WriteAllText(CStr(file), Text)
        Return 0
    End Function

    Public Function SetFocus() As Short
        Focus()
        Return 0
    End Function

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso stream IsNot Nothing Then stream.Close()
        MyBase.Dispose(disposing)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Using brush As New SolidBrush(ForeColor)
            e.Graphics.DrawString(Text, Font, brush, ClientRectangle)
        End Using
    End Sub
End Class
