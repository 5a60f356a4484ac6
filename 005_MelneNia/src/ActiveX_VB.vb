Option Strict On

''' <summary>
''' Main terminal form. Every button handler ends by handing focus back to Act6530x1, so typed keys
''' reach the host rather than the clicked button.
''' </summary>
Friend Class ActiveX_VB
#Region "Command Button Procedures"
	
	
	
	''' <summary>
	''' Opens the Setup dialog and, when DialogOK is set, copies its host settings into every port.
	''' Focus returns to the terminal even if the dialog is cancelled.
	''' </summary>
	Private Sub SetupBTN_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SetupBTN.Click
		
		' ShowDialog blocks until Setup closes, so DialogOK is read only after the user has
		' finished.
		Setup.ShowDialog()
		'--Setup form is an exmple of what a prgrammer can do if they want to build
		'--their own terminal setup form and save file.
		If DialogOK Then
			Dim X As Integer
			' The same gaddress, gport and gservice values are written to all 32 ports. A port
			' takes part only if its entries are non-blank, as the note below explains.
			For X = 1 To 32
				'--If a port is not in use (blank address, port, and/or service) SetConfigItem won't cause
				'--the program to 'connect, but if there is an address, port, and/or service entered into
				'--the port (1-32) SetConfigItem will cause the port to connect to the specified device.

				Act6530x1.SetConfigItem("TCPAddress" & CStr(X), gaddress)
				Act6530x1.SetConfigItem("TCPPort" & CStr(X), gport)
				Act6530x1.SetConfigItem("TCPService" & CStr(X), gservice)
			Next
		End If
		Act6530x1.Focus()
	End Sub

	
	''' <summary>
	''' Copies from the terminal and keeps keyboard input on the control.
	''' </summary>
	Private Sub CopyBTN_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CopyBTN.Click
		Act6530x1.Copy()
		Act6530x1.Focus()
	End Sub

	
	''' <summary>
	''' Pastes into the terminal and returns input to the control.
	''' </summary>
	Private Sub PasteBTN_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PasteBTN.Click
        Act6530x1.Paste()
        Act6530x1.SetFocus()
    End Sub
	
	
    ''' <summary>
    ''' Checks that port 1 is configured before calling Connect; otherwise it tells the user to run
    ''' Setup first.
    ''' </summary>
    Private Sub ConnectBTN_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ConnectBTN.Click
		' Connect only when port 1 has both an address and a port. Or evaluates both lookups, and
		' the service entry is not checked.
		If Act6530x1.GetConfigItem("TCPAddress1") = "" Or Act6530x1.GetConfigItem("TCPPort1") = "" Then
			MsgBox("You must use Setup to enter an IP Address and Port to connect to!!!")
		Else
			Act6530x1.Connect()
		End If
        Act6530x1.Focus()
	End Sub
	
#End Region
    ''' <summary>
    ''' Applies colours and display options at startup, before any connection is made. Host settings
    ''' come only from Setup.
    ''' </summary>
    Private Sub ActiveX_VB_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim ColorAttributes(256) As UInt16

        ' Entries 0 to 31 each take a string of the form "x" plus four hex digits. Entries 16 to
        ' 23 repeat the values of 0 to 7, so change them in pairs to keep the two sets matching.
        Act6530x1.SetConfigItem("CurrentColorAttribute0", "x010f")
        Act6530x1.SetConfigItem("CurrentColorAttribute1", "x010a")
        Act6530x1.SetConfigItem("CurrentColorAttribute2", "x0a01")
        Act6530x1.SetConfigItem("CurrentColorAttribute3", "x010a")
        Act6530x1.SetConfigItem("CurrentColorAttribute4", "x0f01")
        Act6530x1.SetConfigItem("CurrentColorAttribute5", "x0f01")
        Act6530x1.SetConfigItem("CurrentColorAttribute6", "x0f01")
        Act6530x1.SetConfigItem("CurrentColorAttribute7", "x0f01")
        Act6530x1.SetConfigItem("CurrentColorAttribute8", "x0101")
        Act6530x1.SetConfigItem("CurrentColorAttribute9", "x0101")
        Act6530x1.SetConfigItem("CurrentColorAttribute10", "x0a09")
        Act6530x1.SetConfigItem("CurrentColorAttribute11", "x0109")
        Act6530x1.SetConfigItem("CurrentColorAttribute12", "x0f0e")
        Act6530x1.SetConfigItem("CurrentColorAttribute13", "x0f06")
        Act6530x1.SetConfigItem("CurrentColorAttribute14", "x0f0e")
        Act6530x1.SetConfigItem("CurrentColorAttribute15", "x0f06")
        Act6530x1.SetConfigItem("CurrentColorAttribute16", "x010f")
        Act6530x1.SetConfigItem("CurrentColorAttribute17", "x010a")
        Act6530x1.SetConfigItem("CurrentColorAttribute18", "x0a01")
        Act6530x1.SetConfigItem("CurrentColorAttribute19", "x010a")
        Act6530x1.SetConfigItem("CurrentColorAttribute20", "x0f01")
        Act6530x1.SetConfigItem("CurrentColorAttribute21", "x0f01")
        Act6530x1.SetConfigItem("CurrentColorAttribute22", "x0f01")
        Act6530x1.SetConfigItem("CurrentColorAttribute23", "x0f01")
        Act6530x1.SetConfigItem("CurrentColorAttribute24", "x0f00")
        Act6530x1.SetConfigItem("CurrentColorAttribute25", "x0f00")
        Act6530x1.SetConfigItem("CurrentColorAttribute26", "x0a00")
        Act6530x1.SetConfigItem("CurrentColorAttribute27", "x0100")
        Act6530x1.SetConfigItem("CurrentColorAttribute28", "x0f01")
        Act6530x1.SetConfigItem("CurrentColorAttribute29", "x0f01")
        Act6530x1.SetConfigItem("CurrentColorAttribute30", "x0f01")
        Act6530x1.SetConfigItem("CurrentColorAttribute31", "x0f01")

        Act6530x1.SetConfigItem("FontQuality", "5")             'Enable anti-aliasing.   
        Act6530x1.SetConfigItem("EscapeFunction", "99")         'Make Esc-c the tandem function (copy to clipboard)
        Act6530x1.SetConfigItem("ShiftEscapeFunction", "109")   'Make Shift-esc-m the tandem function (print)
        Act6530x1.SetConfigItem("BlinkInterval", "1000")        'Make screen blink slower
        Act6530x1.SetConfigItem("UnderlineMapping", "1")        'Make underline mapped to monochrome 
        Act6530x1.SetConfigItem("AutoFontSize", "2")            'Enable auto font sizing
        Act6530x1.SetConfigItem("BorderColor", "x000080")       'Set Boarder color to blue
        ' Caps the number of stored scroll-back pages; the note below covers buffering.
        Act6530x1.SetConfigItem("MaxPages", "400")

        'By default buffering is disabled and there pages to scroll back to.
        'If you want to store pages so you can scroll back through there special key settings
        'you need to enable buffering and tell the control the max pages you want store.
        'Up to 6000 pages can be stored. Memory is only used for the pages
        'you actually use so normally you won't need to limit the max pages you can store,
        'but you can do so if you want to.
        'If you disable buffering the control does not discard the pages already stored
        '(but the thumb wheel will disappear so you won't be able to scroll back to those
        'pages anyway). You can erase these buffered pages by setting the buffered pages
        'to zero.
        'Buffering only stores pages which contains information which is why a new screen
        'is date and time stamped in the "FirstCell" of line 1 as well as the page number
        '(both date and time stamps and page numbers aren't stored when auto advance is
        'enabled - but auto advance uses a lot of memory anyway).
        '
        'If you want to print the current page (from the buffer) you need to
        'use the Page option of the Print method instead of the Screen or GUI option.
        Act6530x1.SetConfigItem("FontQuality", "5")

        ' Lets pending window messages, including any raised by the configuration calls above, run
        ' before focus is moved to the control.
        System.Windows.Forms.Application.DoEvents()
        Act6530x1.Focus()
    End Sub

    Private Sub ActiveX_VB_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        ' Guards against a collapsed window. The offsets map the outer window size to the control:
        ' the button strip above the control starts it at y=52, and the rest is window frame. For
        ' example, a window 840 by 514 gives a control 824 by 424.
        If Me.Height > 1 And Me.Width > 1 Then
            Act6530x1.Height = Me.Height - 90
            Act6530x1.Width = Me.Width - 16
        End If
    End Sub

    ''' <summary>
    ''' Each F-key button sends its matching key constant through sendSpecialKey.
    ''' </summary>
    Private Sub F1BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F1BTN.Click
        sendSpecialKey(F1)
    End Sub

    Private Sub F2BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F2BTN.Click
        sendSpecialKey(F2)
    End Sub

    Private Sub F3BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F3BTN.Click
        sendSpecialKey(F3)
    End Sub

    Private Sub F4BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F4BTN.Click
        sendSpecialKey(F4)
    End Sub

    Private Sub F5BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F5BTN.Click
        sendSpecialKey(F5)
    End Sub

    Private Sub F6BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F6BTN.Click
        sendSpecialKey(F6)
    End Sub

    Private Sub F7BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F7BTN.Click
        sendSpecialKey(F7)
    End Sub

    Private Sub F8BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F8BTN.Click
        sendSpecialKey(F8)
    End Sub

    Private Sub F9BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F9BTN.Click
        sendSpecialKey(F9)
    End Sub

    Private Sub F10BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F10BTN.Click
        sendSpecialKey(F10)
    End Sub

    Private Sub F11BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F11BTN.Click
        sendSpecialKey(F11)
    End Sub

    Private Sub F12BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F12BTN.Click
        sendSpecialKey(F12)
    End Sub

    Private Sub F13BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F13BTN.Click
        sendSpecialKey(F13)
    End Sub

    Private Sub F14BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F14BTN.Click
        sendSpecialKey(F14)
    End Sub

    Private Sub F15BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F15BTN.Click
        sendSpecialKey(F15)
    End Sub

    Private Sub F16BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F16BTN.Click
        sendSpecialKey(F16)
    End Sub

    ''' <summary>
    ''' Each shifted-key button sends its SF constant through sendSpecialKey.
    ''' </summary>
    Private Sub SF1BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SF1BTN.Click
        sendSpecialKey(SF1)
    End Sub

    Private Sub SF2BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SF2BTN.Click
        sendSpecialKey(SF2)
    End Sub

    Private Sub SF3BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SF3BTN.Click
        sendSpecialKey(SF3)
    End Sub

    Private Sub SF4BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SF4BTN.Click
        sendSpecialKey(SF4)
    End Sub

    Private Sub SF5BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SF5BTN.Click
        sendSpecialKey(SF5)
    End Sub

    Private Sub SF6BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SF6BTN.Click
        sendSpecialKey(SF6)
    End Sub

    Private Sub SF7BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SF7BTN.Click
        sendSpecialKey(SF7)
    End Sub

    Private Sub SF8BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SF8BTN.Click
        sendSpecialKey(SF8)
    End Sub

    Private Sub SF9BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SF9BTN.Click
        sendSpecialKey(SF9)
    End Sub

    Private Sub SF10BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SF10BTN.Click
        sendSpecialKey(SF10)
    End Sub

    Private Sub SF11BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SF11BTN.Click
        sendSpecialKey(SF11)
    End Sub

    Private Sub SF12BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SF12BTN.Click
        sendSpecialKey(SF12)
    End Sub

    Private Sub SF13BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SF13BTN.Click
        sendSpecialKey(SF13)
    End Sub

    Private Sub SF14BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SF14BTN.Click
        sendSpecialKey(SF14)
    End Sub

    Private Sub SF15BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SF15BTN.Click
        sendSpecialKey(SF15)
    End Sub

    Private Sub SF16BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SF16BTN.Click
        sendSpecialKey(SF16)
    End Sub

    Private Sub printBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printBTN.Click
        'Print method requires a string argument (print job name) (required)
        'an integer for sheet orientation or margin (1 = landscape (optional default to landscape)
        'an integer for left margin (default is 1/4")
        'an integer for right margin (default is 1/4")
        Dim Ret As Short
        Ret = Act6530x1.Print(4, "#PRINT:1", 1, 0, 0)
        Act6530x1.Focus()
    End Sub

    ''' <summary>
    ''' Break goes through the same path as the function keys.
    ''' </summary>
    Private Sub breakBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles breakBTN.Click
        'Note: "^@" is used for the underlined @ sign on the c-key terminal

        'To send the OS a break with the with the MILAVIA ActiveX control you need
        ''to send a key character with a value of zero.
        sendSpecialKey(Break)
    End Sub
    ''' <summary>
    ''' Sends one function, shifted function or break key through the control's Key method, then
    ''' returns focus to the terminal.
    ''' </summary>
    Private Sub sendSpecialKey(ByVal sKey As Object)
        ' sKey must convert to an integer that Chr accepts. The control receives "^@" followed by
        ' that single character.
        Act6530x1.Key("^@" & Chr(CInt(sKey)))
        Act6530x1.Focus()
    End Sub

    ''' <summary>
    ''' Focus set in Load can fail because the form is not visible yet. Shown runs once the window
    ''' is on screen, so the control can take focus here.
    ''' </summary>
    Private Sub ActiveX_VB_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Act6530x1.Focus()
    End Sub
End Class
