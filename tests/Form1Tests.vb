Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

' Each job goes through Form1 as the program runs it: shown, its buttons pressed.
Public Class Form1Tests

    ''' <summary>
    ''' Show raises Load and creates the control handles, so each test starts from the form a user
    ''' first sees.
    ''' </summary>
    Private Function Open() As Form1
        Dim f As New Form1
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' A name not in Controls gives Nothing and so a NullReferenceException; PerformClick raises
    ''' Click as a real press does.
    ''' </summary>
    Private Sub Press(ByVal f As Form1, ByVal name As String)
        CType(f.Controls(name), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub CountWordsCountsTheOpeningTextAndSetsBracketsAside()
        Using f = Open()
            Press(f, "b_count")
            Assert.Equal("Word count = 57", f.Controls("l_wc").Text)
            ' Each line written to rtb2 ends in "<<<" and a line feed.
            Assert.Equal("( and )<<<" & vbLf & "(This block of text is 57 words)<<<" & vbLf, f.Controls("rtb2").Text)
            ' A second press must give the same count, so counting replaces the earlier result
            ' rather than adding to it.
            Press(f, "b_count")
            Assert.Equal("Word count = 57", f.Controls("l_wc").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ResetClearsBothBoxesAndTheCount()
        Using f = Open()
            Press(f, "b_reset")
            ' Joining the three texts checks that all are empty in one assertion.
            Assert.Equal("", f.Controls("rtb1").Text & f.Controls("rtb2").Text & f.Controls("l_wc").Text)
        End Using
    End Sub

    <Fact>
    Public Sub PasteTakesTextCopiedInAnotherProgramWithItsLineBreaks()
        ' With -quiet, xclip stays in the foreground serving the clipboard until Finally kills it.
        Dim xclip = Process.Start(New ProcessStartInfo("xclip", "-quiet -selection clipboard") With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True, .RedirectStandardError = True})
        Try
            ' Paste should trim the spaces at both ends while keeping the inner line feed.
            xclip.StandardInput.Write("  Alpha beta-gamma (see note) delta," & vbLf & "epsilon.  ")
            xclip.StandardInput.Close()
            xclip.StandardError.ReadLine() ' xclip holds the clipboard once it says it waits for requests
            Using f = Open()
                Press(f, "b_paste")
                Assert.Equal("Alpha beta-gamma (see note) delta," & vbLf & "epsilon.", f.Controls("rtb1").Text)
                Assert.Equal("", f.Controls("rtb2").Text & f.Controls("l_wc").Text)
            End Using
        Finally
            xclip.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub CountthisGivesTheNumberOfOccurrences()
        ' The form is not shown, since countthis is called directly.
        Using f As New Form1
            Assert.Equal(0, f.countthis("(", "a b"))
            Assert.Equal(1, f.countthis("(", "a (b"))
            Assert.Equal(3, f.countthis(")", "a) b) c)"))
        End Using
    End Sub

    <Fact>
    Public Sub TheLinkOpensTheWebsite()
        ' This goes four levels up from the build output, and putting stubs first on PATH makes
        ' programs started by name resolve there.
        Dim stubs = Path.GetFullPath(Path.Combine(AppContext.BaseDirectory, "..", "..", "..", "..", "stubs"))
        Environment.SetEnvironmentVariable("PATH", stubs & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        Using f = Open()
            Dim link = CType(f.Controls("LinkLabel1"), LinkLabel)
            ' OnLinkClicked is protected, so reflection raises LinkClicked; the test passes if
            ' nothing throws.
            GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
        End Using
    End Sub

End Class
