Imports System.Runtime.InteropServices


''' <summary>
''' Form that polls one processor's busy, interrupt and idle times through the HLLAPI session once a
''' second and shows the busy share of their sum.
''' </summary>
Public Class CPUBusy

    Dim CPUToMonitor As String = "0"
    Dim HLLAPIInitDone As Boolean = False
    Dim numCPUs As Integer
    Dim shuttingDown As Boolean

    'Total_xxx is the total of the serial number from the SPI response value
    'Cpu_xxx is the computed CPU% busy from one second ago to the time selected from the device list
    Dim busyPercent As Single
    Dim total_ticks As Double
    Dim total_busy_ticks As Double
    Dim total_interrupt_ticks As Double
    Dim total_idle_ticks As Double
    ''' <summary>
    ''' Totals from the previous tick, in milliseconds as returned by nummilsec; ResetCounters
    ''' zeroes them on a processor switch.
    ''' </summary>
    Dim last_total_busy_ticks As Double
    Dim last_total_interrupt_ticks As Double
    Dim last_total_idle_ticks As Double
    Dim last_total_ticks As Double
    Dim ticks As Double
    Dim busy_ticks As Double

    'BELOW ARE THE HLLAPI SUBROUTINES AND DEFINITIONS

    Const Tabkey = 235
    Const Backtab = 15
    Const KeypadTab = 204
    Const KeypadShiftTab = 214

    'Tab stop manipulation commands
    ' KeypadTab                   - Move cursor forward (right) to next tab or unprotected text field
    'HLLAPItem is SPIText$ = Chr$(255) + Chr$(204)

    ' Keypad Backtab    
    'HLLAPItem is SPIText$ = Chr$(255) + Chr$(214)

    '  Back Tab        
    'HLLAPItem is SPIText$ = Chr$(255) + Chr$(15)  

    ' Set Tab Stop
    Const SetTabStop = 120
    'HLLAPItem is SPIText$ = Chr$(255) + Chr$(120)

    ' Clear Tab Stop   
    Const ClearTabStop = 167
    ' HLLAPItem is SPIText$ = Chr$(255) + Chr$(167)

    ' Clear all  Tab Stops          
    Const ClearAllTabStop = 122
    'HLLAPItem is SPIText$ = Chr$(255) + Chr$(122)

    ' Screen control

    ' Enter Key                            Shift-Enter Key                   Ctrl-Enter Key
    ' HLLAPItem is SPIText$ = Chr$(13)    ' HLLAPItem is SPIText$ = Chr$(178) ' HLLAPItem is SPItext$ = Chr$(177)
    Const ShiftReturn = 178
    Const ControlReturn = 177

    'Insert    
    Const Insert = 82
    ' HLLAPItem is SPIText$ = Chr$(255) + Chr$(82)

    ' Insert Line 
    Const InsertLine = 146
    ' HLLAPItem is SPItext$ = Chr$(255) + Chr$(146)

    ' Insert Mode  
    Const InsertMode = 162
    ' HLLAPItem is SPIText$ = Chr$(255) + Chr$(162)

    ' Clear Cursor to End of Text Field
    Const ClearCursorEndText_Fields = 168
    ' HLLAPItem is SPIText$ = Chr$(255) + Chr$(168)

    ' Clear Cursor to End of Line Ignoring Fields
    Const ClearCursorEndLine_Field = 121
    ' HLLAPItem is SPIText$ = Chr$(255) + Chr$(121)

    Const ClearMemory_Fields = 46 'Clears memory buffer, etc.
    '----------------------------------------------------------------------
    'Deleting      
    Const Delete = 83
    '-------
    ' Start of Cancel
    Const DeleteLine = 147
    ' HLLAPItem is SPItext$ = Chr$(255) + Chr$(147)
    '-------
    ' End of Cancel
    '-------

    'Accept & Abort          


    ' Break
    Const Break = 179
    ' HLLAPItem is SPItext$ = Chr$(255) + Chr$(179)

    '(System Request- uses same characters as break - 179)
    '----------------------------------------------------------------------
    ' Start of Input Keys
    ' Basic Keys 
    Const F1 = 59
    Const F2 = 60
    Const F3 = 61
    Const F4 = 62
    Const F5 = 63
    Const F6 = 64
    Const F7 = 65
    Const F8 = 66
    Const F9 = 67
    Const F10 = 68
    Const F11 = 133
    Const F12 = 134
    Const F13 = 181
    Const F14 = 182
    Const F15 = 183
    Const F16 = 184
    'Shift Function Keys
    Const Shift_F1 = 84
    Const Shift_F2 = 85
    Const Shift_F3 = 86
    Const Shift_F4 = 87
    Const Shift_F5 = 88
    Const Shift_F6 = 89
    Const Shift_F7 = 90
    Const Shift_F8 = 91
    Const Shift_F9 = 92
    Const Shift_F10 = 93
    Const Shift_F11 = 135
    Const Shift_F12 = 136
    Const Shift_F13 = 185
    Const Shift_F14 = 186
    Const Shift_F15 = 187
    Const Shift_F16 = 188

    '-------------------------------------------------------------------- 

    'Cursor Control Keys
    Const CursorHome = 71
    'HLLAPItem is SPIText$ = Chr$(255) + Chr$(71)

    Const CursorEnd = 79
    'HLLAPItem is SPIText$ = Chr$(255) + Chr$(79)

    Const CursorUp = 72
    'HLLAPItem is SPIText$ = Chr$(255) + Chr$(72)

    Const CursorLeft = 75
    'HLLAPItem is SPIText$ = Chr$(255) + Chr$(75)

    Const CursorRight = 77
    'HLLAPItem is SPIText$ = Chr$(255) + Chr$(77)

    Const CursorDown = 80
    'HLLAPItem is SPIText$ = Chr$(255) + Chr$(80)

    Const RollUp = 152
    'HLLAPItem is SPIText$ = Chr$(255) + Chr$(152)

    Const RollDown = 160
    'HLLAPItem is SPIText$ = Chr$(255) + Chr$(160)

    Const ShiftRollUp = 170
    'HLLAPItem is SPIText$ = Chr$(255) + Chr$(170)

    Const ShiftRollDown = 169
    'HLLAPItem is SPIText$ = Chr$(255) + Chr$(169)

    Const NextPage = 81
    'HLLAPItem is SPIText$ = Chr$(255) + Chr$(81)

    Const PreviousPage = 73
    'HLLAPItem is SPIText$ = Chr$(255) + Chr$(73)

    Const ShiftNextPage = 161
    'HLLAPItem is SPIText$ = Chr$(255) + Chr$(161)

    Const ShiftPreviousPage = 153
    'HLLAPItem is SPIText$ = Chr$(255) + Chr$(153)

    'Additional Cursor Control Functions

    Const Cpy = 215
    'HLLAPItem is SPIText$ = Chr$(255) + Chr$(215)

    Const Pste = 216
    'HLLAPItem is SPItext$ = Chr$(255) + Chr$(216)

    Const SelDown = 229

    Const SelUp = 230

    Const SelRight = 231

    Const SelLeft = 232

    '--------------------------------------------------------------------
    'Nonprintable ASCII Characters for HLLAPI Use

    Const bel = 7
    Const bs = 8
    Const ht = 9
    Const lf = 10
    Const vt = 11
    Const ff = 12
    Const cr = 13
    Const can = &H18                  ' moves cursor to last unprotected 
    ' text field in a defined file or 
    ' to last field in editing
    Const em = &H19                  ' moves cursor to start of last  
    ' unprotected field in editing
    Const enq = Chr(&H5)

    ''' <summary>
    ''' Every argument except s is ByRef, so the DLL returns values in fn, ln and rc; rc also
    ''' carries an input position for some functions.
    ''' </summary>
    Public Declare Function hllapi Lib "thllw3.dll" (ByRef fn As Integer, ByVal s As String, ByRef ln As Integer, ByRef rc As Integer) As Integer

    'y- THIS SECTION CONTAIN HLLAPI SUBROUTINES THAT WILL BE USED.

    Private Sub InitHllapi()
        Dim fn As Integer                            ' hllapi function to perform
        Dim rc As Integer = 0                        ' receives 'connect to session'
        Dim ln As Integer = 0                        ' return code.  The values below
        Dim s As String = ""                         ' will be used in almost every
        'CPU program                                  ' hllapi command.

        shuttingDown = False

        'CAIL session must be in this mode
        s = "TR"
        ' s is set just above, so this block always runs and function 9 with "TRONX" is sent
        ' before connecting.
        If InStr(s, "TR") > 0 Then
            fn = 9
            s = "TRONX"
            ln = Len(s)
            rc = 0

            hllapi(fn, s, ln, rc)

            CheckForHLLAPIError(rc)

            Application.DoEvents()
        End If

        ' Connects to the session with HLLAPI ID "A"; a nonzero rc ends the program with the
        ' message below.
        fn = 1                                  ' code for connect to session
        s = "A"                                 ' put host letter-name here
        ln = Len(s)
        rc = 0

        hllapi(fn, s, ln, rc)
        Application.DoEvents()


        'Error checking, see if connected
        If rc <> 0 Then
            MsgBox("Unable to connect to the CAIL session. Please verify CAIL is running, " + vbCrLf + _
                   "the HLLAPI  ID is set to 'A', and the session is at a logged on TACL" + vbCrLf + _
                   "prompt." + vbCrLf + vbCrLf +
                   "Exiting...", MsgBoxStyle.Critical, "Warning")

            End

        End If

        ' Set only after a successful connect; the selection handler checks it before sending
        ' commands.
        HLLAPIInitDone = True

    End Sub
    '---------------------------------------------------------------------------
    Private Function key(ByVal n)
        ' Builds the Chr(255) + code pairs listed in the constant comments above;
        ' key(ClearMemory_Fields) is Chr(255) + Chr(46).
        key = Chr(255) + Chr(n)
    End Function

    '---------------------------------------------------------------------------
    Private Function nummilsec(ByVal t) As Double
        Dim start As Integer = 0
        Dim length As Integer = 0
        Dim hrs As String = ""
        Dim mins As String = ""
        Dim secs As String = ""
        Dim msecs As String = ""
        start = 1                                 ' find first ":"
        ' Expects two colons before any dot; without a colon InStr gives 0, the length passed to
        ' Mid goes negative and Mid throws.
        length = InStr(start, t, ":")
        hrs = Mid(t, start, length - start)
        start = length + 1
        length = InStr(start, t, ":")
        mins = Mid(t, start, length - start)
        start = length + 1
        length = InStr(start, t, ".")
        If length = 0 Then
            length = Len(t)
            secs = Mid(t, start, length - start + 1)
            msecs = "0"
        Else
            secs = Mid(t, start, length - start)
            start = Len(t) - length
            msecs = Mid(t, Len(t) - (start - 1), start)    ' find last "."
        End If
        ' Example: "1:02:03.456" gives 3600000 + 120000 + 3000 + 456 = 3723456, and "0:00:07"
        ' gives 7000. Val reads leading digits and stops at the first other character, so padding
        ' after a number is ignored.
        nummilsec = (3600000 * Val(hrs)) + (60000 * Val(mins)) + (1000 * Val(secs)) + Val(msecs)
    End Function
    '---------------------------------------------------------------------------

    Private Sub ShutHllapi()
        Dim fn As Integer                            ' hllapi function to perform
        Dim rc As Integer = 0                        ' receives 'connect to session'
        Dim ln As Integer = 0                        ' return code.  The values below
        Dim s As String = ""                         ' will be used in almost every
        ' CPU program                              ' hllapi command.

        fn = 2
        ' Function 2 with an empty string and zero length disconnects from the session.
        s = ""
        ln = 0
        rc = 0

        hllapi(fn, s, ln, rc)
        CheckForHLLAPIError(rc)
        Application.DoEvents()

    End Sub


    Private Sub CPUBusy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        numCPUs = 0

        Call InitHllapi()

        'Determine numcpus
        For CPUNum As Integer = 0 To 15 'Max cpus is 16 but this is just a swag

            ' Probes from CPU 0 and stops at the first one reporting an error, so only a
            ' contiguous run starting at 0 is offered; at most 16 are probed.
            If CheckIfCPUExists(CPUNum) = True Then
                numCPUs = numCPUs + 1
            Else 'This cpu does not exist or is down, so don't count it.  We assume that they are contiguous #s
                Exit For
            End If
        Next

        'Initialize the ComboBox for the different cpus
        For CPUNum As Integer = 0 To numCPUs - 1
            ComboBox1.Items.Add("CPU " & CPUNum.ToString)
        Next

        If numCPUs > 0 Then
            ' Setting the index raises SelectedIndexChanged; HLLAPIInitDone is already True here,
            ' so that handler selects CPU 0 and starts the timer.
            ComboBox1.SelectedIndex = 0
        End If

        ' With no CPU found the timer never starts and no readings are taken.
        If numCPUs <> 0 Then
            Timer2.Start()
            Me.Show()
        End If
        ProgressBar1.BackColor = Color.White
    End Sub

    Private Sub CPUBusy_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        ' shuttingDown must be set before ShutHllapi so its error check is skipped, and the timer
        ' is disposed first so no tick runs during the disconnect's DoEvents.
        shuttingDown = True
        Timer2.Dispose()
        ShutHllapi()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        'New CPU has been selected.  Do not update counters until another second has past
        If HLLAPIInitDone = True Then
            ' Stopped first because CheckIfCPUExists calls DoEvents, which could otherwise run a
            ' tick for the old CPU mid-switch. Restarting with a full interval puts the first
            ' reading a second after the switch.
            Timer2.Stop()
            Timer2.Interval = 1000
            If CheckIfCPUExists(ComboBox1.SelectedIndex) = True Then
                ' Stored as decimal text because it is spliced into the peek command.
                CPUToMonitor = ComboBox1.SelectedIndex
                ResetCounters()
                GroupBox1.Text = "CPU " & CPUToMonitor & " % Busy"
            End If

            Timer2.Start()
        End If

    End Sub


    'Timer2 tick, wait for # sends every second.
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Dim fn As Integer = 0
        Dim ln As Integer = 0
        Dim rc As Integer = 0
        Dim s As String = ""
        Dim s2 As String = ""

        ' Stopped for the length of the tick because the DoEvents calls below let queued messages,
        ' including another Tick, run inside this handler.
        Timer2.Stop()
        Timer2.Interval = 1000

        ' Function 3 sends s as keystrokes: the clear key, the peek command, then Enter.
        fn = 3
        s = key(ClearMemory_Fields) + _
            "peek /cpu " + CPUToMonitor + "/ time" + _
            Chr(13)
        ln = Len(s)
        rc = 0
        hllapi(fn, s, ln, rc)

        '  Check HLLAPI error code 
        '------------------------------------------------------------------
        CheckForHLLAPIError(rc)


        'Send back carriage return
        'Take some time to wait for the host

        Application.DoEvents()

        'look for the "TACL >" prompt
        If WaitForResponse("> ") = False Then
            MsgBox("No response from host. Program will now end", MsgBoxStyle.Critical)
            End
        End If

        Application.DoEvents()

        ' Function 6 searches the screen for s; on return ln holds the found position, or 0 when
        ' absent. The reads below use fixed offsets from it, so they depend on the layout of the
        ' peek output.
        fn = 6
        s = "PROCESSBUSY TIME"
        ln = Len(s)
        rc = 0
        hllapi(fn, s, ln, rc)

        '  Check HLLAPI error code 
        CheckForHLLAPIError(rc)

        Application.DoEvents()

        '  Required to determine whether or not the search was successful.
        If ln = 0 Then
            'cursor position returned the lengths of 0 for the column and row 
            'positions, like something is  messed up in the  
            'screen buffer...
            Timer2.Start()
            Exit Sub
        End If


        '----------------------------------------------------------------------------------------

        ' -----------Now read the second value PROCESSBUSY TIME
        rc = ln + 73                           ' set start position
        ' The read starts 73 past the position where the search found the label and takes 18
        ' characters.
        fn = 8                                   ' find character string
        ln = 18                                  ' set chars to read
        s = ""                                    ' clear string
        ' The buffer must already hold ln characters for the read to fill; rc carries the start
        ' position into this call and the return code out of it.
        s = s.PadRight(ln, Chr(0))                    ' initialize s to len chrs
        hllapi(fn, s, ln, rc)

        'Check the HLLAPI error code
        CheckForHLLAPIError(rc)
        Application.DoEvents()


        s2 = Mid(s, 1, 18)
        total_busy_ticks = nummilsec(s2)

        fn = 6

        s = "INTERRUPT TIME"
        ln = Len(s)
        rc = 0
        hllapi(fn, s, ln, rc)

        '  Check HLLAPI error code 
        CheckForHLLAPIError(rc)

        Application.DoEvents()

        '  Required to determine whether or not the search was successful.
        If ln = 0 Then
            'cursor position returned the lengths of 0 for the column and row 
            'positions, like something is  messed up in the  
            'screen buffer...
            Timer2.Start()
            Exit Sub
        End If

        rc = ln + 76                           ' set start position
        fn = 8                                   ' find character string
        ' This reads 15 characters, against 18 for the busy time, starting 76 past the found
        ' position.
        ln = 15                                  ' set chars to read
        s = ""                                    ' clear string
        s = s.PadRight(ln, Chr(0))                    ' initialize s to len chrs
        hllapi(fn, s, ln, rc)

        'Check the HLLAPI error code
        CheckForHLLAPIError(rc)
        Application.DoEvents()


        s2 = Mid(s, 1, 15)
        total_interrupt_ticks = nummilsec(s2)

        'now idle time

        fn = 6

        s = "IDLE TIME"
        ln = Len(s)
        rc = 0
        hllapi(fn, s, ln, rc)

        '  Check HLLAPI error code 
        CheckForHLLAPIError(rc)

        Application.DoEvents()

        '  Required to determine whether or not the search was successful.
        If ln = 0 Then
            'cursor position returned the lengths of 0 for the column and row 
            'positions, like something is  messed up in the  
            'screen buffer...
            Timer2.Start()
            Exit Sub
        End If

        rc = ln + 76                           ' set start position
        fn = 8                                   ' find character string
        ln = 15                                  ' set chars to read
        s = ""                                    ' clear string
        s = s.PadRight(ln, Chr(0))                    ' initialize s to len chrs
        hllapi(fn, s, ln, rc)

        'Check the HLLAPI error code
        CheckForHLLAPIError(rc)
        Application.DoEvents()


        s2 = Mid(s, 1, 15)
        total_idle_ticks = nummilsec(s2)

        total_ticks = total_busy_ticks + total_interrupt_ticks + total_idle_ticks
        ' Rebuilt from the three stored parts each tick, so ResetCounters only needs to zero
        ' those. Right after a reset the first percentage covers the whole counters, not one
        ' second.
        last_total_ticks = last_total_busy_ticks + last_total_interrupt_ticks + last_total_idle_ticks
        ticks = total_ticks - last_total_ticks

        busy_ticks = total_busy_ticks - last_total_busy_ticks

        ' Example: deltas of 600 busy, 100 interrupt and 300 idle milliseconds give 600 * 100 /
        ' 1000 = 60, a yellow bar.
        busyPercent = busy_ticks * 100 / ticks

        last_total_ticks = total_ticks
        last_total_busy_ticks = total_busy_ticks
        last_total_interrupt_ticks = total_interrupt_ticks
        last_total_idle_ticks = total_idle_ticks

        ' The three tests run in order and later ones override, giving green below 50, yellow from
        ' 50 and red from 75.
        If busyPercent < 50 Then
            ProgressBar1.ForeColor = Color.LightGreen
        End If

        If busyPercent >= 50 Then
            ProgressBar1.ForeColor = Color.Yellow
        End If

        If busyPercent >= 75 Then
            ProgressBar1.ForeColor = Color.Red
        End If

        ' The bar keeps its default 0 to 100 range, and a value outside it raises an exception.
        ProgressBar1.Value = busyPercent
        ' CInt rounds halves to even, so 62.5 shows as 62.
        Label7.Text = CInt(busyPercent).ToString & "%"
        Label7.BringToFront()
        Timer2.Start()

    End Sub

    Private Function WaitForResponse(ByVal Prompt As String) As Boolean

        Dim fn, rc, ln As Integer

        Dim s As String = Prompt
        ' HLLAPI function 80 waits for the prompt text, with rc set to 5 on entry; a nonzero rc on
        ' return counts as no prompt.
        fn = 80
        ln = Len(s)
        rc = 5
        hllapi(fn, s, ln, rc)

        CheckForHLLAPIError(rc)
        Application.DoEvents()

        If rc <> 0 Then
            Return False
        End If

        Return True
    End Function

    Private Function CheckIfCPUExists(ByVal CPUNum As Integer) As Boolean
        Dim fn As Integer = 0
        Dim ln As Integer = 0
        Dim rc As Integer = 0
        Dim s As String = ""

        fn = 3
        ' Sends the same peek command as the tick handler, so afterwards the screen holds this
        ' CPU's output.
        s = key(ClearMemory_Fields) & _
            "peek /cpu " & CPUNum & "/ time" & _
            Chr(13)
        ln = Len(s)
        rc = 0
        hllapi(fn, s, ln, rc)

        '  Check HLLAPI error code 
        '------------------------------------------------------------------
        CheckForHLLAPIError(rc)


        'Send back carriage return
        'Take some time to wait for the host

        Application.DoEvents()

        'look for the "TACL >" prompt
        If WaitForResponse("> ") = False Then
            MsgBox("No response from host. Program will now end", MsgBoxStyle.Critical)
            End
        End If

        Application.DoEvents()

        fn = 6
        ' "*ERROR*" anywhere on the screen after the peek marks the CPU as missing or down; this
        ' search's rc is not checked.
        s = "*ERROR*"
        ln = Len(s)
        rc = 0
        hllapi(fn, s, ln, rc)
        Application.DoEvents()

        '  Required to determine whether or not the search was successful.
        If ln <> 0 Then
            Return False
        End If

        Return True

    End Function

    Private Sub ResetCounters()
        ProgressBar1.Value = 0
        Label7.Text = ""
        last_total_busy_ticks = 0
        last_total_interrupt_ticks = 0
        last_total_idle_ticks = 0
    End Sub

    ' We assume this routine will never be called if there has not already been a status return code.
    Private Function CheckForHLLAPIError(ByVal HLLAPIReturnCode) As Boolean
        Dim ReturnValue As Boolean = False

        ' During close the return code is ignored, so a failed disconnect cannot call End from
        ' inside FormClosing.
        If shuttingDown Then
            Exit Function
        End If

        ' End stops the process at once without raising FormClosing, so ShutHllapi does not run on
        ' this path.
        If HLLAPIReturnCode <> 0 Then
            ReturnValue = True
            MsgBox("Unable to communicate with the CAIL session. Terminating program.", MsgBoxStyle.Critical, "Critical")
            End
        End If

        Return ReturnValue
    End Function

End Class
