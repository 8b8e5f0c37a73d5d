Partial Public Class Form1

    'added error trap as the loop goes askew on occasion ... have discovered that that the loop removes words that are prefixed with ( if there is an extraneous ( in the text
    'as a result I've added a check the user must pass before proceeding that looks for the same number of ( and ). Fixed the extraneous ) issue which also caused a  problem
    'a quick search will result in the extraneous ) only, extra ( will still be handled badly

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Main"

    <STAThread()> Public Shared Sub Main()
        Application.Run(New Form1)
    End Sub

#End Region

    Private Sub b_reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_reset.Click
        rtb1.Text = ""
        rtb2.Text = ""
        l_wc.Text = ""
    End Sub

    Private Sub b_paste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_paste.Click
        rtb1.Text = ""
        rtb2.Text = ""
        l_wc.Text = ""

        rtb1.Paste(DataFormats.GetFormat(DataFormats.Text))
        rtb1.Text = Trim(rtb1.Text)
    End Sub

    Private Sub b_count_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_count.Click
        rtb2.Text = ""
        Dim hp, i, lp, s, t As Object

        ' The trailing " <<<<" ends the last word with a space, and countthis then counts
        ' separators, so "a b" becomes "a b <<<<" and gives 2.
        s = rtb1.Text & " <<<<"
        s = Replace(s, "-", "")
        s = Replace(s, ",", "")
        s = Replace(s, ".", "")
        ' A space after each ")" keeps the next word apart once the bracketed passage is removed.
        s = Replace(s, ")", ") ")
        s = Replace(s, ":", "")
        s = Replace(s, ";", "")
        s = Replace(s, "'", "")
        s = Replace(s, "/", "")
        s = Replace(s, "\", "")
        s = Replace(s, "'", "")
        s = Replace(s, "!", "")
        s = Replace(s, "&", "")
        s = Replace(s, """", "")
        s = Replace(s, vbLf, " ")
        s = Replace(s, vbFormFeed, " ")
        s = Replace(s, vbTab, " ")

        ' Unbalanced brackets stop here, before anything is removed.
        If countthis("(", s) <> countthis(")", s) Then
            MsgBox("More Open brackets than Close brackets, or more Close brackets than Open brackets. Unable to continue - please correct.")
            Exit Sub
        End If

        i = 1
        ' Any exception ends the removal loop silently, and the count goes on with what is left.
        Try
            While InStr(s, "(") <> 0
                hp = InStr(i, s, "(")
                lp = InStr(hp + 1, s, ")")

                ' t runs from "(" through ")" inclusive: hp = 5, lp = 9 gives 5 characters.
                t = Mid(s, hp, lp - (hp - 1))
                ' Every copy of t is removed, not just this one.
                s = Replace(s, t, "")
                rtb2.Text += t & "<<<" & vbLf
                i = InStr(i, s, "(")
            End While
        Catch ex As Exception

        End Try

        While InStr(s, "  ") <> 0
            s = Replace(s, "  ", " ")
        End While
        s = LTrim(s)

        ' The end marker "<<<<" is left out, so that counting again gives the same number.
        rtb1.Text = RTrim(Mid(s, 1, Len(s) - 4))
        l_wc.Text = "Word count = " & countthis(" ", s)
    End Sub

    ''' <summary>
    ''' Returns the number of occurrences, 0 when there are none.
    ''' </summary>
    Function countthis(ByVal this As String, ByVal txt As String)
        Dim v, i
        v = 0
        i = 1
        While InStr(i, txt, this) <> 0
            i = InStr(i, txt, this) + 1
            v = v + 1
        End While

        Return v
    End Function

    Private Sub rtb2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtb2.TextChanged

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start(LinkLabel1.Text)
    End Sub
End Class
