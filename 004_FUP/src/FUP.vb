' Browses a host file system by driving a terminal session through the HLLAPI interface. On load
' it connects to session A, types commands into the session and reads the answers back off the
' screen into text boxes and list boxes. Each query follows one pattern: send a keystroke string
' with function 3, wait for the "> " prompt, then either search the screen with function 6 or copy
' fixed screen positions into a buffer with function 8. The volume, subvolume, file and detail
' lists form a chain: filling one list selects its first item, and that list's
' SelectedIndexChanged handler fetches the next level. StartupDone keeps those handlers idle until
' FUP_Load has run the first full chain.
Imports System.Runtime.InteropServices
Public Class FUP

    ''' <summary>
    ''' Stays False until FUP_Load has filled all four lists. The list handlers check it, so setting
    ''' SelectedIndex = 0 inside GetVols, GetSubVols and GetFiles during startup does not start a
    ''' second round of host queries.
    ''' </summary>
    Dim StartupDone As Boolean = False

    'Keyboard Values
    Const Tabkey As Integer = 235
    '&HEB
    Const Backtab As Integer = 15
    '&HF
    Const KeypadTab As Integer = 204
    '&HCC
    Const KeypadShiftTab As Integer = 214
    '&HD6
    Const SetTabStop As Integer = 120
    '&H78
    Const ClearTabStop As Integer = 167
    '&HA7
    Const ClearAllTabStop As Integer = 122
    '&H7A  ' Keypad_Checkmark
    Const ShiftReturn As Integer = 178
    '&HB2  ' KEYPAD_Center
    Const ControlReturn As Integer = 177
    '&HB1  ' KEYPAD_Enter
    Const Insert As Integer = 82
    '&H52
    Const InsertLine As Integer = 146
    '&H92
    Const InsertMode As Integer = 162
    '&HA2
    Const ClearCursorEndText_Fields As Integer = 168
    '&HA8
    Const ClearCursorEndLine_Field As Integer = 121
    '&H79
    Const ClearMemory_Fields As Integer = 46
    '&H2E
    Const Delete As Integer = 83
    '&H53
    Const DeleteLine As Integer = 147
    '&H93
    Const Break As Integer = 179
    '&HB3
    Const F1 As Integer = 59
    '&H3B
    Const F2 As Integer = 60
    '&H3C
    Const F3 As Integer = 61
    '&H3D
    Const F4 As Integer = 62
    '&H3E
    Const F5 As Integer = 63
    '&H3F
    Const F6 As Integer = 64
    '&H40
    Const F7 As Integer = 65
    '&H41
    Const F8 As Integer = 66
    '&H42
    Const F9 As Integer = 67
    '&H43
    Const F10 As Integer = 68
    '&H44
    Const F11 As Integer = 133
    '&H85
    Const F12 As Integer = 134
    '&H86
    Const F13 As Integer = 181
    '&HB5
    Const F14 As Integer = 182
    '&HB6
    Const F15 As Integer = 183
    '&HB7
    Const F16 As Integer = 184
    '&HB8
    Const Shift_F1 As Integer = 84
    '&H54
    Const Shift_F2 As Integer = 85
    '&H55
    Const Shift_F3 As Integer = 86
    '&H56
    Const Shift_F4 As Integer = 87
    '&H57
    Const Shift_F5 As Integer = 88
    '&H58
    Const Shift_F6 As Integer = 89
    '&H59
    Const Shift_F7 As Integer = 90
    '&H5A
    Const Shift_F8 As Integer = 91
    '&H5B
    Const Shift_F9 As Integer = 92
    '&H5C
    Const Shift_F10 As Integer = 93
    '&H5D
    Const Shift_F11 As Integer = 135
    '&H87
    Const Shift_F12 As Integer = 136
    '&H88
    Const Shift_F13 As Integer = 185
    '&HB9
    Const Shift_F14 As Integer = 186
    '&HBA
    Const Shift_F15 As Integer = 187
    '&HBB
    Const Shift_F16 As Integer = 188
    '&HBC
    Const CursorHome As Integer = 71
    '&H47
    Const CursorEnd As Integer = 79
    '&H4F
    Const CursorUp As Integer = 72
    '&H48
    Const CursorLeft As Integer = 75
    '&H4B
    Const CursorRight As Integer = 77
    '&H4D
    Const CursorDown As Integer = 80
    '&H50
    Const RollUp As Integer = 152
    '&H98
    Const RollDown As Integer = 160
    '&HA0
    Const ShiftRollUp As Integer = 170
    '&HAA
    Const ShiftRollDown As Integer = 169
    '&HA9
    Const NextPage As Integer = 81
    '&H51
    Const PreviousPage As Integer = 73
    '&H49
    Const ShiftNextPage As Integer = 161
    '&HA1
    Const ShiftPreviousPage As Integer = 153
    '&H99
    'Use to copy from 3270 screen to clipboard
    Const Cpy As Integer = 215 '&HD7
    'Use to paste from clipboard to 3270
    Const Pste As Integer = 216 '&HD8
    ''' <summary>
    ''' Entries in this table are sent as the second character behind the &amp;HFF prefix that key
    ''' and sendFkey put in front, as is done with ClearMemory_Fields and CursorHome.
    ''' </summary>
    Const SelDown As Integer = 229 '&HE5
    Const SelUp As Integer = 230 '&HE6
    Const SelRight As Integer = 231 '&HE7
    Const SelLeft As Integer = 232 '&HE8
    'Because HLLAPI is MS-DOS based it doesn't cares about the ASCII code!!.
    Const bel As Integer = &H7 ' Ctrl G
    Const bs As Integer = &H8 ' Backspace
    Const ht As Integer = &H9 ' Tab 
    Const lf As Integer = &HA
    'Ctrl j 
    Const vt As Integer = &HB 'Ctrl k
    Const ff As Integer = &HC
    'Ctrl L
    Const cr As Integer = &HD
    'Return 
    Const can As Integer = &H18 'Ctrl X 
    Const em As Integer = &H19
    'CTRL Y
    Const enq As Char = Chr(5)
    'Ctrl E 



    Declare Function hllapi Lib "thllw3.dll" (ByRef fn As Integer, ByVal s As String, ByRef ln As Integer, ByRef rc As Integer) As Integer
    ''' <summary>
    ''' Sets two session options with function 9, then connects to presentation space A with
    ''' function 1. Only the connect result is checked: a nonzero rc shows a message and ends the
    ''' whole program, so nothing after FUP_Load's first call runs without a session.
    ''' </summary>
    Private Sub OpenHllapi()
        Dim fn As Integer
        Dim s As String
        Dim ln As Integer
        Dim rc As Integer
        Dim Presentation_SpaceHandle As Integer
        Me.Cursor = Cursors.WaitCursor
        enableInputControls(False)

        s = ""
        s = "TR"
        'fix to turn off the option to push the intuitive emulator to front when a host operation is performed
        'Default = true
        If InStr(s, "TR") > 0 Then
            ' s was just set to "TR", so this block runs on every call and sends the TRONX option.
            fn = 9
            s = "TRONX"
            ln = Len(s)
            rc = 0
            ' ln and rc are passed ByRef, so after each call rc holds that call's status. The
            ' status of the two option calls is not checked here.
            Presentation_SpaceHandle = hllapi(fn, s, ln, rc)
            Application.DoEvents()
        End If
        fn = 9
        s = "BASEABS"
        ln = Len(s)
        rc = 0
        Presentation_SpaceHandle = hllapi(fn, s, ln, rc)
        Application.DoEvents()
        fn = 1
        s = "A"
        ln = Len(s)
        rc = 0
        Presentation_SpaceHandle = hllapi(fn, s, ln, rc)
        Application.DoEvents()
        'Fn=1 is used to establish a connection to the host program specified with Ps

        If rc <> 0 Then
            MsgBox("Unable to connect to the CAIL session. Please verify CAIL is running, " & vbCrLf & "the HLLAPI  ID is set to 'A', and the session is at a logged on TACL" & vbCrLf & "prompt." & vbCrLf & vbCrLf & "Exiting...", MsgBoxStyle.Critical, "Critical")
            End
        End If
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        enableInputControls(True)
    End Sub
    ''' <summary>
    ''' Disconnects with function 2, which carries no data, so s stays empty and ln is 0. A nonzero
    ''' status ends the program through CheckForHLLAPIError.
    ''' </summary>
    Private Sub ShutHllapi()
        Dim fn As Integer
        Dim s As String
        Dim ln As Integer
        Dim rc As Integer
        Dim Termination_Presentation_SpaceHandle As Integer
        Me.Cursor = Cursors.WaitCursor
        enableInputControls(False)
        s = ""
        'END HLLAPI 
        fn = 2
        ln = 0
        rc = 0
        Termination_Presentation_SpaceHandle = hllapi(fn, s, ln, rc)
        CheckForHLLAPIError(rc)
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        enableInputControls(True)

    End Sub
    ''' <summary>
    ''' Builds a two-character keystroke: the &amp;HFF lead character followed by a code from the
    ''' table above. For CursorHome (71) the result is Chr(255) followed by Chr(71).
    ''' </summary>
    Private Function key(ByVal n) 'Don't modify this routine. It's used to funtions keys. 
        key = Chr(&HFF) & Chr(n)
    End Function
    ''' <summary>
    ''' Sends one such two-character key sequence on its own with function 3, built the same way key
    ''' builds it, and stops the program on a nonzero status.
    ''' </summary>
    Private Sub sendFkey(ByVal keynum)
        Dim fn As Integer
        Dim s As String
        Dim ln As Integer
        Dim rc As Integer
        Dim Presentation_SpaceHandle As Integer
        s = ""
        fn = 3
        s = Chr(&HFF) & Chr(keynum)
        ln = Len(s)
        rc = 0
        Presentation_SpaceHandle = hllapi(fn, s, ln, rc)
        CheckForHLLAPIError(rc)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The order matters. The session must be open before any command, Me.Show makes the form
    ''' visible before the slow host reads rather than after Load returns, and each Get call reads
    ''' the item the previous call selected.
    ''' </summary>
    Private Sub FUP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        OpenHllapi()
        Me.Show()


        LBVols.Focus()

        ' CorrectPrompt sends the prompt command and waits for "> ", the same marker every later
        ' query waits for.
        CorrectPrompt()
        GetSystemInfo()
        GetVols()
        ' GetVols selected index 0, so these calls walk the first volume, then its first
        ' subvolume, then its first file.
        GetSubVols(LBVols.SelectedItem)
        GetFiles(LBSubVols.SelectedItem)
        GetFileDetails(LBFiles.SelectedItem)

        ' Set only after the chain above. From here on, a user selection in any list refreshes the
        ' levels below it.
        StartupDone = True

    End Sub
    Private Sub CorrectPrompt()

        Dim fn As Integer
        Dim s As String
        Dim ln As Integer
        Dim rc As Integer
        Dim Presentation_SpaceHandle As Integer
        Me.Cursor = Cursors.WaitCursor
        enableInputControls(False)
        ' Initializing s 
        s = ""
        fn = 3
        ' key(ClearMemory_Fields) goes ahead of the typed text, and vbCr at the end submits the
        ' line. Every command in this class is built in the same three-part shape.
        s = key(ClearMemory_Fields) + "setprompt none" + vbCr
        ln = Len(s)
        rc = 0

        Presentation_SpaceHandle = hllapi(fn, s, ln, rc)
        'rc contains the return code 
        CheckForHLLAPIError(rc)
        Application.DoEvents()
        If WaitForResponse("> ") = False Then
            MsgBox("No response from host. Program will now end", MsgBoxStyle.Critical, "Critical")
            End
        End If
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        enableInputControls(True)
    End Sub
    ''' <summary>
    ''' Runs sysinfo, finds "System name" with a screen search, and copies five 16-character fields
    ''' at fixed offsets from it into the five text boxes.
    ''' </summary>
    Private Sub GetSystemInfo()
        Dim fn As Integer
        Dim s As String
        Dim ln As Integer
        Dim rc As Integer
        Dim Presentation_SpaceHandle As Integer
        Dim a As Integer
        Me.Cursor = Cursors.WaitCursor
        enableInputControls(False)
        ' Initializing s 
        s = ""
        fn = 3
        s = key(ClearMemory_Fields) + "sysinfo" + vbCr
        ln = Len(s)
        rc = 0

        Presentation_SpaceHandle = hllapi(fn, s, ln, rc)
        'rc contains the return code 
        CheckForHLLAPIError(rc)
        Application.DoEvents()
        If WaitForResponse("> ") = False Then
            MsgBox("No response from host. Program will now end", MsgBoxStyle.Critical, "Critical")
            End
        End If
        Application.DoEvents()

        fn = 6
        s = "System name"
        ln = Len(s)
        rc = 0
        Presentation_SpaceHandle = hllapi(fn, s, ln, rc)
        CheckForHLLAPIError(rc)
        Application.DoEvents()
        ' A match position of 0 is taken as not found, and no field is read.
        If ln = 0 Then
            Exit Sub
        End If

        a = ln
        ' rc serves as the position argument for function 8, so the start position is loaded into
        ' it. a keeps a copy, because each call overwrites rc with the return code.
        rc = ln + 15
        ' After a search with fn 6, ln holds the screen position where the text starts, and the
        ' values sit 15 positions to its right, one row (80 positions) apart. With "System name"
        ' found at 82, the five fields are read at 97, 177, 257, 337 and 417.
        a = rc

        'SystemName
        fn = 8
        ln = 16
        s = ""
        ' The call copies ln screen characters into s, so the buffer must already be ln characters
        ' long. Padding with Chr(0) gives it that length.
        s = s.PadRight(ln, Chr(0))
        Presentation_SpaceHandle = hllapi(fn, s, ln, rc)
        CheckForHLLAPIError(rc)
        Application.DoEvents()
        TBSysName.Text = s.Trim()
        'ExpandNodeNumber
        rc = a + 80


        fn = 8
        ln = 16
        s = ""
        s = s.PadRight(ln, Chr(0))
        Presentation_SpaceHandle = hllapi(fn, s, ln, rc)
        CheckForHLLAPIError(rc)
        Application.DoEvents()
        TBNodeNum.Text = s.Trim()

        'CurrentSYSnnNumber
        rc = a + 160

        fn = 8
        ln = 16
        s = ""
        s = s.PadRight(ln, Chr(0))
        Presentation_SpaceHandle = hllapi(fn, s, ln, rc)
        CheckForHLLAPIError(rc)
        Application.DoEvents()
        TBCurSys.Text = s.Trim()

        'SystemNumber
        rc = a + 240

        fn = 8
        ln = 16
        s = ""
        s = s.PadRight(ln, Chr(0))
        Presentation_SpaceHandle = hllapi(fn, s, ln, rc)
        CheckForHLLAPIError(rc)
        Application.DoEvents()
        TBSysNum.Text = s.Trim()

        'SoftwareRelease
        rc = a + 320

        fn = 8
        ln = 16
        s = ""
        s = s.PadRight(ln, Chr(0))
        Presentation_SpaceHandle = hllapi(fn, s, ln, rc)
        CheckForHLLAPIError(rc)
        Application.DoEvents()
        TBSoftRel.Text = s.Trim()

        Me.Cursor = Cursors.Default
        enableInputControls(True)
    End Sub
    ''' <summary>
    ''' Runs fup vols and locates the text "Biggest". It then reads 10 characters per row, starting
    ''' 27 positions after the match and moving down one 80-position row at a time. Each entry goes
    ''' into LBVols for as long as its first character is "$". With "Biggest" found at 100, rows are
    ''' read at 127, 207, 287 and so on, until a row does not start with "$".
    ''' </summary>
    Private Sub GetVols()

        Dim fn As Integer
        Dim s As String
        Dim ln As Integer
        Dim rc As Integer
        Dim Presentation_SpaceHandle As Integer
        Dim a As Integer
        Me.Cursor = Cursors.WaitCursor
        enableInputControls(False)
        ' Initializing s 
        s = ""
        Dim more As Boolean = True
        fn = 3
        s = key(ClearMemory_Fields) + "fup vols" + vbCr
        ln = Len(s)
        rc = 0

        Presentation_SpaceHandle = hllapi(fn, s, ln, rc)
        'rc contains the return code 
        CheckForHLLAPIError(rc)
        Application.DoEvents()
        If WaitForResponse("> ") = False Then
            MsgBox("No response from host. Program will now end", MsgBoxStyle.Critical, "Critical")
            End
        End If
        Application.DoEvents()

        fn = 6
        s = "Biggest"
        ln = Len(s)
        rc = 0
        Presentation_SpaceHandle = hllapi(fn, s, ln, rc)
        CheckForHLLAPIError(rc)
        Application.DoEvents()
        If ln = 0 Then
            Exit Sub
        End If
        a = ln
        rc = ln + 27
        a = rc
        Do While (more)
            ' a carries the next row's position, because rc is replaced by the return code after
            ' every read.
            rc = a
            fn = 8
            ln = 10
            s = ""
            s = s.PadRight(ln, Chr(0))
            Presentation_SpaceHandle = hllapi(fn, s, ln, rc)
            CheckForHLLAPIError(rc)
            Application.DoEvents()
            If Mid(s, 1, 1) = "$" Then
                LBVols.Items.Add(s.Trim)
            Else
                more = False
            End If
            a = a + 80

        Loop
        ' Selecting the first volume fires LBVols_SelectedIndexChanged. During startup StartupDone
        ' is False, so the handler does nothing and FUP_Load drives the next step instead.
        LBVols.SelectedIndex = 0

        Me.Cursor = Cursors.Default
        enableInputControls(True)
    End Sub
    ''' <summary>
    ''' Lists the subvolumes of Volume: runs fup subvols, sends the cursor-home key, then reads
    ''' 9-character screen cells into LBSubVols until it meets a blank cell.
    ''' </summary>
    Private Sub GetSubVols(ByRef Volume As [String])

        Dim fn As Integer
        Dim s As String
        Dim ln As Integer
        Dim rc As Integer
        Me.Cursor = Cursors.WaitCursor
        enableInputControls(False)
        ' Initializing s 
        s = ""
        Dim more As Boolean = True
        ' The SelectedIndexChanged handler for this list checks for -1, which covers the moment
        ' the list is empty while it is being refilled.
        LBSubVols.Items.Clear()
        fn = 3
        s = key(ClearMemory_Fields) + "fup subvols " + Volume + vbCr
        ln = Len(s)
        rc = 0

        hllapi(fn, s, ln, rc)
        'rc contains the return code 
        CheckForHLLAPIError(rc)
        Application.DoEvents()
        If WaitForResponse("> ") = False Then
            MsgBox("No response from host. Program will now end", MsgBoxStyle.Critical, "Critical")
            End
        End If
        Application.DoEvents()
        fn = 3
        s = key(CursorHome)
        ln = Len(s)
        rc = 0
        hllapi(fn, s, ln, rc)
        CheckForHLLAPIError(rc)
        Application.DoEvents()
        rc = 0
        ' rc comes back as the return code, and any nonzero code ends the program in
        ' CheckForHLLAPIError. So rc is 0 at the top of each pass, and the read position is simply
        ' Increment. Cells are read at 165, 175, 185, 195, 205, 215 and 225 (seven cells 10
        ' apart). After the seventh, the step of 20 moves on to 245, which is 165 plus one
        ' 80-position row.
        Dim Increment As Integer = 165
        Dim visible As Integer = 1
        Do While (more)
            rc += Increment
            fn = 8
            ln = 9
            s = ""
            s = s.PadRight(ln, Chr(0))
            hllapi(fn, s, ln, rc)
            CheckForHLLAPIError(rc)
            Application.DoEvents()

            'this checks for the end of the subvols
            If s = "         " Then
                ' The blank cell itself is not added. If the very first cell is blank, the list
                ' stays empty.
                Exit Do
            End If

            If visible < 7 Then
                LBSubVols.Items.Add(s.Trim)
                visible += 1
                Increment += 10
            Else
                LBSubVols.Items.Add(s.Trim)
                visible = 1
                Increment += 20
            End If


        Loop
        ' Setting index 0 fires LBSubVols_SelectedIndexChanged. After startup that calls GetFiles,
        ' so picking a volume also refreshes the files and the details.
        LBSubVols.SelectedIndex = 0
        Me.Cursor = Cursors.Default
        enableInputControls(True)
    End Sub
    ''' <summary>
    ''' Uses the same screen grid and cell positions as GetSubVols, but for fup files on the
    ''' selected volume and the given subvolume.
    ''' </summary>
    Private Sub GetFiles(ByVal SubVol As String)

        Dim fn As Integer
        Dim s As String
        Dim ln As Integer
        Dim rc As Integer

        Me.Cursor = Cursors.WaitCursor
        enableInputControls(False)
        ' Initializing s 
        s = ""
        Dim more As Boolean = True
        LBFiles.Items.Clear()
        fn = 3
        ' The volume comes straight from LBVols rather than from a parameter, so LBVols must have
        ' a selection when this runs.
        s = key(ClearMemory_Fields) + "fup files " + LBVols.SelectedItem + "." + SubVol + vbCr
        ln = Len(s)
        rc = 0

        hllapi(fn, s, ln, rc)
        'rc contains the return code 
        CheckForHLLAPIError(rc)
        Application.DoEvents()
        If WaitForResponse("> ") = False Then
            MsgBox("No response from host. Program will now end", MsgBoxStyle.Critical, "Critical")
            End
        End If
        Application.DoEvents()
        fn = 3
        s = key(CursorHome)
        ln = Len(s)
        rc = 0
        hllapi(fn, s, ln, rc)
        CheckForHLLAPIError(rc)
        Application.DoEvents()
        rc = 0
        Dim Increment As Integer = 165
        Dim visible As Integer = 1
        Do While (more)
            rc += Increment
            fn = 8
            ln = 9
            s = ""
            s = s.PadRight(ln, Chr(0))
            hllapi(fn, s, ln, rc)
            CheckForHLLAPIError(rc)
            Application.DoEvents()

            'this checks for the end of the files
            If s = "         " Then
                Exit Do
            End If

            If visible < 7 Then
                LBFiles.Items.Add(s.Trim)
                visible += 1
                Increment += 10
            Else
                LBFiles.Items.Add(s.Trim)
                visible = 1
                Increment += 20
            End If
        Loop
        ' Index 0 fires LBFiles_SelectedIndexChanged, which after startup loads the details for
        ' the first file.
        LBFiles.SelectedIndex = 0
        Me.Cursor = Cursors.Default
        enableInputControls(True)
    End Sub
    ''' <summary>
    ''' Runs fup info with the DETAIL option on the full volume.subvolume.file name. It copies each
    ''' 70-character screen line into LBFileDetail until it reaches an all-blank line. The first
    ''' line is read at 245 and each next one 80 positions later (325, 405, ...), since rc returns
    ''' to 0 after every successful read.
    ''' </summary>
    Private Sub GetFileDetails(ByRef Filename As [String])

        Dim fn As Integer
        Dim s As String
        Dim ln As Integer
        Dim rc As Integer

        Me.Cursor = Cursors.WaitCursor
        enableInputControls(False)
        ' Initializing s 
        s = ""
        Dim more As Boolean = True

        LBFileDetail.Items.Clear()

        ' The caption uses LBFiles.SelectedItem while the command uses the Filename argument. Both
        ' callers pass that same selected item.
        GroupBox6.Text = "File Detail - " + LBVols.SelectedItem + "." + LBSubVols.SelectedItem + "." + LBFiles.SelectedItem

        fn = 3
        s = key(ClearMemory_Fields) + "fup info " + LBVols.SelectedItem + "." + LBSubVols.SelectedItem + "." + Filename + ",DETAIL" + vbCr
        ln = Len(s)
        rc = 0

        hllapi(fn, s, ln, rc)
        'rc contains the return code 
        CheckForHLLAPIError(rc)
        Application.DoEvents()
        If WaitForResponse("> ") = False Then
            MsgBox("No response from host. Program will now end", MsgBoxStyle.Critical, "Critical")
            End
        End If
        Application.DoEvents()
        fn = 3
        s = key(CursorHome)
        ln = Len(s)
        rc = 0
        hllapi(fn, s, ln, rc)
        CheckForHLLAPIError(rc)
        Application.DoEvents()
        rc = 0
        Dim Increment As Integer = 245
        Do While (more)
            rc += Increment
            fn = 8
            ln = 70
            s = ""
            s = s.PadRight(ln, Chr(0))
            hllapi(fn, s, ln, rc)
            CheckForHLLAPIError(rc)
            Application.DoEvents()

            'this checks for the end of the screen
            If s = "                                                                      " Then
                Exit Do
            End If


            LBFileDetail.Items.Add(s.Trim)
            Increment += 80

        Loop

        Me.Cursor = Cursors.Default
        enableInputControls(True)
    End Sub
    Private Function WaitForResponse(ByVal Prompt As String) As Boolean

        Dim fn As Integer
        Dim s As String
        Dim ln As Integer
        Dim rc As Integer
        'This Function waits for a prompt to appear on the screen.  If it can't find the Prompt it returns a False
        'in WaitForResponse and the application should respond appropriately.
        s = Prompt
        ' rc goes in as the wait setting and comes back as the result of the wait.
        fn = &H50 ' Wait until Prompt is displayed 
        ln = Len(s)
        rc = &H5 ' Wait time

        hllapi(fn, s, ln, rc)
        CheckForHLLAPIError(rc)
        Application.DoEvents()
        ' True only when the wait result is 0.
        If rc <> 0 Then
            Return False

        Else
            Return True
        End If


    End Function
    ''' <summary>
    ''' A nonzero code shows a message and ends the process with End, so the function returns only
    ''' False. Callers can treat reaching their next line as success.
    ''' </summary>
    Private Function CheckForHLLAPIError(ByVal HLLAPIReturnCode) As Boolean

        Dim HLLAPIReturnCode_IsSet As Boolean
        If HLLAPIReturnCode <> 0 Then
            HLLAPIReturnCode_IsSet = True
            'A zero value means that all went as normal.
            MsgBox("Unable to communicate with the CAIL session. Terminating program.", MsgBoxStyle.Critical, "Critical")
            End
        End If
        Return HLLAPIReturnCode_IsSet

    End Function

    ''' <summary>
    ''' Reloads the subvolumes for the chosen volume once startup is done. The cascade through
    ''' GetSubVols and GetFiles then refreshes the files and details too.
    ''' </summary>
    Private Sub LBVols_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LBVols.SelectedIndexChanged
        If StartupDone = True Then
            GetSubVols(LBVols.SelectedItem)
        End If
    End Sub

    Private Sub LBSubVols_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LBSubVols.SelectedIndexChanged
        ' The -1 check skips the moment the list has no selection, such as while GetSubVols is
        ' clearing and refilling it.
        If StartupDone = True AndAlso LBSubVols.SelectedIndex <> -1 Then
            GetFiles(LBSubVols.SelectedItem)
        End If
    End Sub

    Private Sub LBFiles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LBFiles.SelectedIndexChanged
        ' Same guard as for subvolumes: details are fetched only after startup and only when a
        ' file is actually selected.
        If StartupDone = True AndAlso LBFiles.SelectedIndex <> -1 Then
            GetFileDetails(LBFiles.SelectedItem)
        End If
    End Sub

    ''' <summary>
    ''' Disables the three selection lists while a host exchange runs, so a click cannot start a new
    ''' query in the middle of a read. LBFileDetail is not touched.
    ''' </summary>
    Private Sub enableInputControls(ByVal state As Boolean)
        If state = False Then
            LBVols.Enabled = False
            LBSubVols.Enabled = False

            LBFiles.Enabled = False

        Else
            LBVols.Enabled = True
            LBSubVols.Enabled = True

            LBFiles.Enabled = True
        End If
    End Sub

End Class
