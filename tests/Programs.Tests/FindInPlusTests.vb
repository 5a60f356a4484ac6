Imports Xunit

''' <summary>
''' Each test writes 49 lines to a temporary file. Document cuts them into pages of 24 rows of 80
''' characters, so the three matches open pages 1, 2 and 3, and the last page is one line padded
''' with blanks.
''' </summary>
Public Class FindInPlusTests
    Implements IDisposable

    ''' <summary>
    ''' GetTempFileName creates the file, and Dispose deletes it.
    ''' </summary>
    Private ReadOnly pages As String = IO.Path.GetTempFileName()
    Private ReadOnly window As FindInPlus.findInPlus

    Public Sub New()
        ' Page 1 holds "Bravo", page 2 "bravo", page 3 "BRAVO".
        Dim lines As New List(Of String)
        lines.Add("alpha Bravo charlie")
        ' These 23 blank rows fill page 1, so the next line becomes row 1 of page 2.
        lines.AddRange(Enumerable.Repeat("", 23))
        lines.Add("bravo on page two")
        lines.AddRange(Enumerable.Repeat("", 23))
        lines.Add("BRAVO again")
        IO.File.WriteAllLines(pages, lines)
        Environment.SetEnvironmentVariable("FIVE_DOCUMENT", pages)
        ' Document's constructor reads FIVE_DOCUMENT, so the window must be built after the
        ' variable is set.
        window = New FindInPlus.findInPlus()
        window.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        window.Close()
        IO.File.Delete(pages)
    End Sub

    Private Function Find(ByVal phrase As String) As String
        window.searchTextTB.Text = phrase
        window.findBTN.PerformClick()
        Return window.remarksTB.Text
    End Function

    Private ReadOnly Property Cursor As Integer
        Get
            ' Document returns (page - 1) * 1920 + cursor, where 1920 is 24 × 80, and it ignores
            ' the argument.
            Return Field(window, "objfive").GetCursor(1)
        End Get
    End Property

    <Fact>
    Public Sub OpensWithThePageCountAndOnlyFindEnabled()
        ' The count comes from Document's TerminalPages: 49 lines make three pages.
        Assert.Equal("Your session is configured for 3 pages.", window.pagesLBL.Text)
        Assert.True(window.ignoreCaseCB.Checked)
        Assert.Equal({True, False, False}, {window.findBTN.Enabled, window.findNextBTN.Enabled, window.stopNewSearchBTN.Enabled})
    End Sub

    <Fact>
    Public Sub FindIgnoringCaseSelectsTheFirstMatch()
        Assert.Equal("String found!!!", Find("bravo"))
        ' "Bravo" starts at offset 7 of page 1; the selection leaves the cursor after it.
        Assert.Equal(7 + 5, Cursor)
        Assert.Equal({False, True, True}, {window.findBTN.Enabled, window.findNextBTN.Enabled, window.stopNewSearchBTN.Enabled})
    End Sub

    <Fact>
    Public Sub FindMatchingCaseGoesOnToALaterPage()
        window.ignoreCaseCB.Checked = False
        Assert.Equal("String found!!!", Find("BRAVO"))
        ' With case matched, "Bravo" and "bravo" are passed over. BRAVO starts at column 1 of page
        ' 3, and the five-character selection leaves the cursor at 2 × 1920 + 1 + 5 = 3846.
        Assert.Equal(2 * 1920 + 1 + 5, Cursor)
    End Sub

    <Fact>
    Public Sub FindNextWalksThroughEveryMatchToNotFound()
        Find("bravo")
        window.findNextBTN.PerformClick()
        ' Find Next moves to page 2's match: 1920 + 1 + 5 = 1926.
        Assert.Equal(1920 + 1 + 5, Cursor)
        window.findNextBTN.PerformClick()
        Assert.Equal(2 * 1920 + 1 + 5, Cursor)
        ' Document's NextPage wraps from the last page to the first. Even so, the click after page
        ' 3 must report not found rather than return to page 1's match.
        window.findNextBTN.PerformClick()
        Assert.Equal("String not found!!! Click 'Stop / New Search' or the 'X' to exit.", window.remarksTB.Text)
        Assert.False(window.findNextBTN.Enabled)
    End Sub

    <Fact>
    Public Sub FindWithoutAMatchSaysNotFound()
        Assert.Equal("String not found!!! Click 'Stop / New Search' or the 'X' to exit.", Find("zulu"))
        ' After not found, only Stop / New Search stays usable, besides closing.
        Assert.Equal({False, True}, {window.findBTN.Enabled, window.stopNewSearchBTN.Enabled})
    End Sub

    <Fact>
    Public Sub ANewSearchAfterNotFoundStartsOnTheFirstPage()
        Find("zulu")
        window.stopNewSearchBTN.PerformClick()
        ' Even though the scan for "zulu" ran through every page, a new search must start again
        ' from page 1 and land at cursor 12.
        Assert.Equal("String found!!!", Find("bravo"))
        Assert.Equal(7 + 5, Cursor)
    End Sub

    ''' <summary>Once the scan for phrase has begun, the user does what interrupt does.</summary>
    Private Sub FindInterruptedBy(ByVal phrase As String, ByVal interrupt As Action)
        ' The interrupt is posted with BeginInvoke, so it runs once the scan yields to the message
        ' loop, not inside the TextChanged call that set "Searching.....".
        AddHandler window.remarksTB.TextChanged, Sub() If window.remarksTB.Text = "Searching....." Then window.BeginInvoke(interrupt)
        Find(phrase)
    End Sub

    <Fact>
    Public Sub StopNewSearchDuringAScanEndsIt()
        ' "zulu" matches nowhere, so the scan visits every page and leaves time for the interrupt.
        FindInterruptedBy("zulu", AddressOf window.stopNewSearchBTN.PerformClick)
        Assert.Equal("", window.remarksTB.Text)
        ' Stopping mid-scan must clear the remarks and return the dialog to its opening state.
        Assert.Equal({True, True, False, False}, {window.searchTextTB.Enabled, window.findBTN.Enabled, window.findNextBTN.Enabled, window.stopNewSearchBTN.Enabled})
    End Sub

    <Fact>
    Public Sub ClosingTheDialogDuringAScanEndsIt()
        FindInterruptedBy("zulu", AddressOf window.Close)
        ' The scan must end and let the close dispose the window.
        Assert.True(window.IsDisposed)
    End Sub

    <Fact>
    Public Sub FindWithAnEmptyPhraseAsksForOne()
        ' An empty phrase gets a prompt, and Find stays enabled for another try.
        Assert.Equal("You must enter a search string before you click Find!", Find(""))
        Assert.True(window.findBTN.Enabled)
    End Sub

    <Fact>
    Public Sub StopNewSearchClearsThePhraseAndResetsTheButtons()
        Find("bravo")
        window.stopNewSearchBTN.PerformClick()
        Assert.Equal("", window.searchTextTB.Text)
        Assert.True(window.searchTextTB.Enabled)
        Assert.Equal({True, False, False}, {window.findBTN.Enabled, window.findNextBTN.Enabled, window.stopNewSearchBTN.Enabled})
        Assert.Equal("", window.remarksTB.Text)
    End Sub
End Class
