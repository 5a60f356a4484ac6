''' <summary>
''' Stand-in for the terminal program's document object ("Five.Document", a COM server that these
''' machines lack). Its pages come from the text file named by the environment variable
''' FIVE_DOCUMENT: every 24 lines make a page, each line cut or padded to 80 characters.
''' </summary>
<System.Runtime.InteropServices.ProgId("Five.Document")>
Public Class Document
    Private ReadOnly pages As New List(Of String)
    Private page As Integer = 1
    Private cursor As Integer = 1
    ''' <summary>The selection ends at the cursor: SelRight widens it and moves the cursor with it.</summary>
    Private selectionLength As Integer

    Public Sub New()
        Dim lines = IO.File.ReadAllLines(Environment.GetEnvironmentVariable("FIVE_DOCUMENT"))
        For first = 0 To Math.Max(lines.Length - 1, 0) Step 24
            Dim screen As New Text.StringBuilder
            For row = first To first + 23
                screen.Append(If(row < lines.Length, lines(row), "").PadRight(80).Substring(0, 80))
            Next
            pages.Add(screen.ToString)
        Next
    End Sub

    Public Function TerminalPages(ByVal n As Integer) As Integer
        Return pages.Count
    End Function

    Public Function GetCurrentScreen() As String
        Return pages(page - 1)
    End Function

    Public Function GetCursor(ByVal base As Integer) As Integer
        Return (page - 1) * 1920 + cursor
    End Function

    Public Sub SetCursor(ByVal i As Integer)
        cursor = i
        selectionLength = 0
    End Sub

    Public Sub SendKeyDown(ByVal code As Integer, ByVal shift As Integer)
        Select Case code
            Case 71 ' CursorHome
                cursor = 1
            Case 77 ' CursorRight
                cursor = Math.Min(cursor + 1, 1920)
            Case 81 ' NextPage: the pages are a ring, so the last page is followed by the first
                page = page Mod pages.Count + 1
                cursor = 1
            Case 231 ' SelRight
                selectionLength += 1
                cursor = Math.Min(cursor + 1, 1920)
        End Select
    End Sub
End Class
