' Provides a find dialog that looks for the entered text across the pages of a terminal session,
' reached through the COM object created from "Five.Document", and selects the first match it
' finds. Find reads each screen's text and compares it position by position; when a page has no
' match it sends NextPage and moves on. Find Next picks up from the page and offset stored by the
' last match. LastFindPage, LastFindOffset and found carry state between the two handlers, and
' Find Next is enabled only after a match. Stop / New Search and closing the dialog set
' searchStopped, which a running scan checks after each DoEvents.
Imports System.ComponentModel

Public Class findInPlus
    ''' <summary>
    ''' 1-based position on the screen text of the last match; Find Next starts scanning one past
    ''' it, and it is reset to 0 when a page is skipped so the next page scans from position 1.
    ''' </summary>
    Private LastFindOffset As Long
    Private SavedCursorLocation As Long
    Private TerminalPages As Integer
    Private AllOfMemory As String
    ''' <summary>
    ''' Value of the page loop counter when the last match was found; Find Next starts its page loop
    ''' from here so the count stays bounded by TerminalPages.
    ''' </summary>
    Private LastFindPage As Integer
    ''' <summary>
    ''' Cleared at the start of each scan and set on a match; the page loop reads it to decide
    ''' whether to stop or send NextPage.
    ''' </summary>
    Private found As Boolean
    ''' <summary>
    ''' A field rather than a local so the check after the loop can see it: it only exceeds the page
    ''' count when the loop ran to the end with no match.
    ''' </summary>
    Private pagesToSearch As Integer
    Private cursorPageStartup As Integer
    ''' <summary>
    ''' Set by Stop / New Search and by closing the dialog; a scan checks it after each DoEvents and
    ''' ends there.
    ''' </summary>
    Private searchStopped As Boolean
    ''' <summary>
    ''' Late-bound COM object created on load and released on closing; every session call goes
    ''' through it.
    ''' </summary>
    Private objfive

    ''' <summary>
    ''' Key codes passed to SendKeyDown; of this whole list only CursorHome, CursorRight, NextPage
    ''' and SelRight are sent by this class.
    ''' </summary>
    Const Tabkey = 235                          ' Going forward
    Const Backtab = 15                          ' Going backward
    Const KeypadTab = 204                       ' Field advance in certain applications  (Keypad equivalent of Tab)
    Const KeypadShiftTab = 214                  ' Field backup in certain applications (Keypad equivalent of Back-Tab)
    Const SetTabStop = 120                      ' SEtting tab stops in applications
    Const ClearTabStop = 167                    ' Resetting tab stops in applications
    Const ClearAllTabStop = 122
    Const ShiftReturn = 178
    Const ControlReturn = 177
    Const Insert = 82                           ' Insert a character, in the current buffer at cursor position
    Const InsertLine = 146                      ' Inserts an entire line, in the current buffer at cursor position
    Const InsertMode = 162                      ' Shifts characters to the right as you type
    Const ClearCursorEndText_Fields = 168
    Const ClearCursorEndLine_Field = 121
    Const ClearMemory_Fields = 46
    Const Delete = 83                           ' Attempting to delete a character or line of text
    Const DeleteLine = 147                      ' Deletes the entire line according to the current cursor position
    Const [Break] = 179

    'Function Keys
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

    'Cursor Movement
    Const CursorHome = 71
    Const CursorEnd = 79
    Const CursorUp = 72
    Const CursorLeft = 75
    Const CursorRight = 77
    Const CursorDown = 80
    Const RollUp = 152
    Const RollDown = 160
    Const ShiftRollUp = 170
    Const ShiftRollDown = 169
    Const NextPage = 81
    Const PreviousPage = 73
    Const ShiftNextPage = 161
    Const ShiftPreviousPage = 153

    'Copy and Paste Commands
    Const Cpy = 215
    Const Pste = 216

    'Selecting 
    Const SelDown = 229
    Const SelUp = 230
    Const SelRight = 231
    Const SelLeft = 232
    'ASCII Commands
    Const bel = 7
    Const bs = 8
    Const ht = 9
    Const lf = 10
    Const vt = 11
    Const ff = 12
    Const cr = 13
    Const can = 24
    Const em = 25
    Const enq = 5

    ''' <summary>
    ''' Sets the starting UI state (Find Next and Stop disabled, ignore case on), opens the session
    ''' object and reports its page count.
    ''' </summary>
    Private Sub findInPlus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        remarksTB.Text = ""
        findNextBTN.Enabled = False
        stopNewSearchBTN.Enabled = False
        objfive = CreateObject("Five.Document", "")
        TerminalPages = objfive.TerminalPages(0)
        pagesLBL.Text = "Your session is configured for " + TerminalPages.ToString + " pages."
        SavedCursorLocation = objfive.GetCursor(1)
        ignoreCaseCB.Checked = True
        Dim cursorPosition As Integer = objfive.GetCursor(1)
        ' The Double result of the divisions is rounded to Integer on assignment, so a cursor at
        ' 1000 gives 12.5 / 24 ≈ 0.52, which becomes 1, and 2000 gives 25 / 24 ≈ 1.04, which also
        ' becomes 1.
        cursorPageStartup = cursorPosition / 80 / 24
    End Sub

    Private Sub findInPlus_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Drops the reference to the session document when the dialog closes, and ends a scan
        ' that is still running.
        searchStopped = True
        objfive = Nothing
    End Sub

    Private Sub findBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findBTN.Click
        ' The page count is read again on each click, so the label follows any change in the
        ' session since load.
        pagesLBL.Text = "Your session is configured for " + objfive.TerminalPages(0).ToString + " pages."
        findBTN.Enabled = False
        found = False
        searchStopped = False
        ' An empty search string would match at every offset, so Find refuses it and hands focus
        ' back to the text box.
        If searchTextTB.Text = "" Then
            remarksTB.Text = "You must enter a search string before you click Find!"
            findBTN.Enabled = True
            searchTextTB.Select()
            Exit Sub
        End If
        stopNewSearchBTN.Enabled = True
        remarksTB.Text = "Searching....."
        ' Home then Right places the cursor before the scan starts; the offsets themselves come
        ' from the screen text, not from the cursor.
        objfive.SendKeyDown(CursorHome, 0)
        objfive.SendKeyDown(CursorRight, 0)
        ' DoEvents here and inside the scan keeps the form responsive, but it also lets other
        ' button clicks run while a search is in progress, so after each one the scan ends if
        ' Stop / New Search or closing the dialog stopped it.
        System.Windows.Forms.Application.DoEvents()
        If searchStopped Then Exit Sub
        ' One pass per configured page: read the visible screen, scan it, and if nothing matched
        ' send NextPage so the next pass sees the following page.
        For pagesToSearch = 1 To objfive.TerminalPages(0)
            Dim lookFor As String = objfive.GetCurrentScreen
            ' Offsets run from 1 to 1920, which equals the 80 × 24 used to work out the startup
            ' page; near the end Mid returns fewer characters than the search text, so no match
            ' can start there.
            For I = 1 To 1920
                If ignoreCaseCB.Checked = True Then
                    ' With ignore case on, both sides are upper-cased, so "abc" matches "ABC";
                    ' otherwise the comparison below is exact.
                    If UCase(Mid(lookFor, I, Len(searchTextTB.Text))) <> UCase(searchTextTB.Text) Then
                        System.Windows.Forms.Application.DoEvents()
                        If searchStopped Then Exit Sub
                    Else
                        found = True
                        ' The match offset is used directly as the cursor position, and then one
                        ' SelRight per character extends the selection over the matched text; for
                        ' example, a 4-character match at 101 sets the cursor to 101 and sends
                        ' SelRight four times.
                        objfive.SetCursor(I)
                        System.Windows.Forms.Application.DoEvents()
                        If searchStopped Then Exit Sub
                        For c = 1 To Len(searchTextTB.Text)
                            objfive.SendKeyDown(SelRight, 0)
                            System.Windows.Forms.Application.DoEvents()
                            If searchStopped Then Exit Sub
                        Next
                        ' Saving the page and offset here is what lets Find Next continue from
                        ' just after this match.
                        LastFindPage = pagesToSearch
                        LastFindOffset = I
                        searchTextTB.Enabled = False
                        findBTN.Enabled = False
                        findNextBTN.Enabled = True
                        stopNewSearchBTN.Enabled = True
                        remarksTB.Text = "String found!!!"
                        findNextBTN.Select()
                        ' Exit For only leaves the offset loop; the found check below then leaves
                        ' the page loop.
                        Exit For
                    End If
                Else
                    If Mid(lookFor, I, Len(searchTextTB.Text)) <> searchTextTB.Text Then
                        System.Windows.Forms.Application.DoEvents()
                        If searchStopped Then Exit Sub
                    Else
                        found = True
                        objfive.SetCursor(I)
                        System.Windows.Forms.Application.DoEvents()
                        If searchStopped Then Exit Sub
                        For c = 1 To Len(searchTextTB.Text)
                            objfive.SendKeyDown(SelRight, 0)
                            System.Windows.Forms.Application.DoEvents()
                            If searchStopped Then Exit Sub
                        Next
                        LastFindPage = pagesToSearch
                        LastFindOffset = I
                        searchTextTB.Enabled = False
                        findBTN.Enabled = False
                        findNextBTN.Enabled = True
                        stopNewSearchBTN.Enabled = True
                        remarksTB.Text = "String found!!!"
                        findNextBTN.Select()
                        Exit For
                    End If
                End If
            Next
            ' A page with no match sends NextPage and leaves found False for the next pass.
            If found = True Then
                Exit For
            Else
                objfive.SendKeyDown(NextPage, 0)
            End If
        Next
        ' True only when every page was scanned without a match, because a match leaves the loop
        ' early with the counter still within range.
        If pagesToSearch > objfive.TerminalPages(0) Then
            remarksTB.Text = "String not found!!! Click 'Stop / New Search' or the 'X' to exit."
            stopNewSearchBTN.Enabled = True
            findBTN.Enabled = False
            stopNewSearchBTN.Select()
        End If
    End Sub

    ''' <summary>
    ''' Continues from the last match: first the rest of the current page, then the following pages,
    ''' using the same comparison and selection as Find.
    ''' </summary>
    Private Sub findNextBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findNextBTN.Click
        pagesLBL.Text = "Your session is configured for " + objfive.TerminalPages(0).ToString + " pages."
        findNextBTN.Enabled = False
        found = False
        searchStopped = False
        remarksTB.Text = "Searching....."
        ' Sends one Right before the rescan, while the offset loop itself starts one past
        ' LastFindOffset, so the previous match is not found again.
        objfive.SendKeyDown(CursorRight, 0)
        System.Windows.Forms.Application.DoEvents()
        If searchStopped Then Exit Sub
        ' Starts at LastFindPage and does not go back to the first page, so matches on earlier
        ' pages are not revisited.
        For pagesToSearch = LastFindPage To objfive.TerminalPages(0)
            Dim lookFor As String = objfive.GetCurrentScreen
            ' On the page of the last match this skips everything up to and including that offset;
            ' on later pages LastFindOffset is 0, so the scan starts at 1.
            For I = LastFindOffset + 1 To 1920
                If ignoreCaseCB.Checked = True Then
                    If UCase(Mid(lookFor, I, Len(searchTextTB.Text))) <> UCase(searchTextTB.Text) Then
                        System.Windows.Forms.Application.DoEvents()
                        If searchStopped Then Exit Sub
                    Else
                        found = True
                        objfive.SetCursor(I)
                        System.Windows.Forms.Application.DoEvents()
                        If searchStopped Then Exit Sub
                        For c = 1 To Len(searchTextTB.Text)
                            objfive.SendKeyDown(SelRight, 0)
                            System.Windows.Forms.Application.DoEvents()
                            If searchStopped Then Exit Sub
                        Next
                        LastFindPage = pagesToSearch
                        LastFindOffset = I
                        searchTextTB.Enabled = False
                        findBTN.Enabled = False
                        findNextBTN.Enabled = True
                        stopNewSearchBTN.Enabled = True
                        remarksTB.Text = "String found!!!"
                        findNextBTN.Select()
                        ' Exit Sub rather than Exit For, so a match returns at once and skips the
                        ' not-found check.
                        Exit Sub
                    End If
                Else
                    If Mid(lookFor, I, Len(searchTextTB.Text)) <> searchTextTB.Text Then
                        System.Windows.Forms.Application.DoEvents()
                        If searchStopped Then Exit Sub
                    Else
                        found = True
                        objfive.SetCursor(I)
                        System.Windows.Forms.Application.DoEvents()
                        If searchStopped Then Exit Sub
                        For c = 1 To Len(searchTextTB.Text)
                            objfive.SendKeyDown(SelRight, 0)
                            System.Windows.Forms.Application.DoEvents()
                            If searchStopped Then Exit Sub
                        Next
                        LastFindPage = pagesToSearch
                        LastFindOffset = I
                        searchTextTB.Enabled = False
                        findBTN.Enabled = False
                        findNextBTN.Enabled = True
                        stopNewSearchBTN.Enabled = True
                        remarksTB.Text = "String found!!!"
                        findNextBTN.Select()
                        Exit Sub
                    End If
                End If
            Next
            If found = True Then
                Exit For
            Else
                objfive.SendKeyDown(NextPage, 0)
                ' Reset so the page reached by NextPage is scanned from its first position.
                LastFindOffset = 0
                System.Windows.Forms.Application.DoEvents()
                If searchStopped Then Exit Sub

            End If
        Next
        ' Reached only after the remaining pages are exhausted; Find stays disabled, so Stop / New
        ' Search is the way back to a fresh search.
        If pagesToSearch > objfive.TerminalPages(0) Then
            remarksTB.Text = "String not found!!! Click 'Stop / New Search' or the 'X' to exit."
            findNextBTN.Enabled = False
            stopNewSearchBTN.Select()
        End If
    End Sub

    ''' <summary>
    ''' Stops a running scan and resets the dialog for a new search; LastFindPage and
    ''' LastFindOffset are left as they are until a new match replaces them.
    ''' </summary>
    Private Sub stopNewSearchBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stopNewSearchBTN.Click
        searchStopped = True
        pagesLBL.Text = "Your session is configured for " + objfive.TerminalPages(0).ToString + " pages."
        searchTextTB.Enabled = True
        ' Clearing the text also clears the old match context from the user's view; the next Find
        ' starts over from the top of the current screen.
        searchTextTB.Text = ""
        searchTextTB.Select()
        findBTN.Enabled = True
        findNextBTN.Enabled = False
        stopNewSearchBTN.Enabled = False
        remarksTB.Text = ""
    End Sub
End Class
