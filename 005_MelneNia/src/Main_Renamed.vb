' Hosts a control named ACT6530x1 on a form and drives it from buttons: the load handler writes
' its color attributes and display settings, Command1 shows Setup and copies the shared gaddress,
' gport and gservice values into the control's connection slots, and Command9 connects only once
' slot 1 has an address and port. The function-key buttons send computed key codes, and the other
' buttons save the configuration, print, copy or paste. Most handlers end by returning keyboard
' focus to the control, and resizing keeps the control fitted to the form.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Public Class Main_Renamed

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click

        Setup.ShowDialog()

        ' DialogOK is shared state read after the modal dialog closes, so the slots change only
        ' when it is true.
        If DialogOK Then
            Dim Count As Integer
            ' Slots 1 to 32 all receive the same values, e.g. TCPAddress1 through TCPAddress32 get
            ' one gaddress.
            For Count = 1 To 32
                ACT6530x1.SetConfigItem("TCPAddress" & CStr(Count), gaddress)
                ACT6530x1.SetConfigItem("TCPPort" & CStr(Count), gport)
                ACT6530x1.SetConfigItem("TCPService" & CStr(Count), gservice)

            Next Count
        End If
        ACT6530x1.Focus()
    End Sub

    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        ' The button's position in the Command2 control array selects which key character is sent.
        Dim Index As Short = Command2.GetIndex(eventSender)
        Dim IndexBase As Integer = 58 'Standard Function Keys
        ' Indexes up to 10 use base 58 and higher ones use base 93, so Index 1 gives Chr(59),
        ' Index 10 gives Chr(68) and Index 11 gives Chr(104).
        If Index > 10 Then IndexBase = 93 'Shift Function Keys

        ' The key string is "^@" followed by one character computed from the index.
        ACT6530x1.Key("^@" & Chr(Index + IndexBase))
        ACT6530x1.Focus()
    End Sub

    Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
        Dim Index As Short = Command3.GetIndex(eventSender)
        Dim IndexBase As Integer = 83 'BLANK   'Standard Function Keys
        ' There are three ranges: 1 to 10 use base 83, 11 and 12 use 124, and 13 and up use 160.
        ' For example, Index 11 gives Chr(135) and Index 13 gives Chr(173). Chr maps codes above
        ' 127 through the current ANSI code page.
        If (Index > 10 And Index < 13) Then IndexBase = 124   'Shift Function Keys
        If (Index > 12) Then IndexBase = 160  'BLANK
        ACT6530x1.Key("^@" & Chr(Index + IndexBase))
        ACT6530x1.Focus()
    End Sub


    Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        ' The configuration is written to a fixed absolute path, so that folder must exist.
        ACT6530x1.SaveConfig("C:\MILAVIA\ACT6530X.INI")

        ACT6530x1.Focus()
    End Sub

    Private Sub Command5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)


        Dim ret As Short

        ret = Act6530x1.Print(4, "#PRINT:1", 1, 0, 0)
        'NOTE: Print requires 2 properties set to be fully operational
        ' 1. settings.PrintCmdLine (VB)  or "PrintCmdLine" + <LF> for C++ type developers
        ' 2. ParentName (use C or /C for COM port)
        ACT6530x1.Focus()

    End Sub

    Private Sub Command6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command6.Click
        ACT6530x1.Copy()
        ACT6530x1.Focus()
    End Sub


    Private Sub Command7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command7.Click
        ACT6530x1.Paste()
        ACT6530x1.SetFocus()
    End Sub

    Private Sub Command9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command9.Click

        ' Only slot 1 is checked, because Command1 fills every slot with identical values.
        If ACT6530x1.GetConfigItem("TCPAddress1") = "" Or ACT6530x1.GetConfigItem("TCPPort1") = "" Then
            MsgBox("You must use Setup to enter an IP Address and Port to connect to!!!")
        Else
            ACT6530x1.Connect()

        End If

        ACT6530x1.Focus()
    End Sub

    Private Sub Main_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim PBytes(256) As UShort

        grecinprogress = 0
        sfilename = "C:\test.txt"


        sextent = "Screen"


        ' Attributes 0 to 31 are set, and 16 to 23 repeat the values of 0 to 7.
        ACT6530x1.SetConfigItem("CurrentColorAttribute0", "x010f")
        ACT6530x1.SetConfigItem("CurrentColorAttribute1", "x010a")
        ACT6530x1.SetConfigItem("CurrentColorAttribute2", "x0a01")
        ACT6530x1.SetConfigItem("CurrentColorAttribute3", "x010a")
        ACT6530x1.SetConfigItem("CurrentColorAttribute4", "x0f01")
        ACT6530x1.SetConfigItem("CurrentColorAttribute5", "x0f01")
        ACT6530x1.SetConfigItem("CurrentColorAttribute6", "x0f01")
        ACT6530x1.SetConfigItem("CurrentColorAttribute7", "x0f01")
        ACT6530x1.SetConfigItem("CurrentColorAttribute8", "x0101")
        ACT6530x1.SetConfigItem("CurrentColorAttribute9", "x0101")
        ACT6530x1.SetConfigItem("CurrentColorAttribute10", "x0a09")
        ACT6530x1.SetConfigItem("CurrentColorAttribute11", "x0109")
        ACT6530x1.SetConfigItem("CurrentColorAttribute12", "x0f0e")
        ACT6530x1.SetConfigItem("CurrentColorAttribute13", "x0f06")
        ACT6530x1.SetConfigItem("CurrentColorAttribute14", "x0f0e")
        ACT6530x1.SetConfigItem("CurrentColorAttribute15", "x0f06")
        ACT6530x1.SetConfigItem("CurrentColorAttribute16", "x010f")
        ACT6530x1.SetConfigItem("CurrentColorAttribute17", "x010a")
        ACT6530x1.SetConfigItem("CurrentColorAttribute18", "x0a01")
        ACT6530x1.SetConfigItem("CurrentColorAttribute19", "x010a")
        ACT6530x1.SetConfigItem("CurrentColorAttribute20", "x0f01")
        ACT6530x1.SetConfigItem("CurrentColorAttribute21", "x0f01")
        ACT6530x1.SetConfigItem("CurrentColorAttribute22", "x0f01")
        ACT6530x1.SetConfigItem("CurrentColorAttribute23", "x0f01")
        ACT6530x1.SetConfigItem("CurrentColorAttribute24", "x0f00")
        ACT6530x1.SetConfigItem("CurrentColorAttribute25", "x0f00")
        ACT6530x1.SetConfigItem("CurrentColorAttribute26", "x0a00")
        ACT6530x1.SetConfigItem("CurrentColorAttribute27", "x0100")
        ACT6530x1.SetConfigItem("CurrentColorAttribute28", "x0f01")
        ACT6530x1.SetConfigItem("CurrentColorAttribute29", "x0f01")
        ACT6530x1.SetConfigItem("CurrentColorAttribute30", "x0f01")
        ACT6530x1.SetConfigItem("CurrentColorAttribute31", "x0f01")
        ACT6530x1.SetConfigItem("FontQuality", "5")
        ACT6530x1.SetConfigItem("EscapeFunction", "99")
        ACT6530x1.SetConfigItem("ShiftEscapeFunction", "109")
        ACT6530x1.SetConfigItem("BlinkInterval", "1000")
        ACT6530x1.SetConfigItem("UnderlineMapping", "1")
        ACT6530x1.SetConfigItem("AutoFontSize", 2)
        ACT6530x1.SetConfigItem("BorderColor", "x000080")
        ACT6530x1.SetConfigItem("MaxPages", "400")
        ACT6530x1.SetConfigItem("FontQuality", "5")

        ' DoEvents lets pending window messages run before focus moves to the control.
        System.Windows.Forms.Application.DoEvents()
        ACT6530x1.Focus()
    End Sub

    Private Sub Main_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        Const ReservedWidth As Double = 120
        Const ReservedHeight As Double = 1400

        Dim Height1, Width1
        ' Each size is converted from pixels to twips, a reserved margin is subtracted, and the
        ' result is converted back. At 15 twips per pixel, a 600-pixel height becomes 9000 − 1400
        ' = 7600 twips, about 506 pixels.
        Height1 = Microsoft.VisualBasic.Compatibility.VB6.PixelsToTwipsY(Me.Height) - ReservedHeight
        Width1 = Microsoft.VisualBasic.Compatibility.VB6.PixelsToTwipsX(Me.Width) - ReservedWidth

        ' The control is resized only when both remainders are positive, so a very small form
        ' never assigns zero or negative dimensions.
        If (Height1 > 1 And Width1 > 1) Then
            ACT6530x1.Height = VB6.TwipsToPixelsY(Height1)
            ACT6530x1.Width = VB6.TwipsToPixelsX(Width1)
        End If


    End Sub

End Class
