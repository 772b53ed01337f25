''' <summary>
''' Tests that work on the text in the window: find, replace, the status line and the clipboard.
''' </summary>
Public Class EditTests
    ''' <summary>
    ''' Text of the message box that both Find Next (Button3) and Replace (Button28) show when no
    ''' match is left; Answering returns message box texts, so tests compare against this.
    ''' </summary>
    Const NotFound = "This document don't contains the text you typed, or Selteto Word finished the searching."

    <Fact>
    Sub FindNextSelectsEachMatchThenSaysSoAndStartsAgain()
        Using form = NewForm()
            form.RichTextBox1.Text = "One two one ONE"
            ' A click on the search box clears its placeholder to an empty string, and with no
            ' search text Button3 stays disabled until something is typed.
            Raise(form.TextBox5, "Click")
            Assert.Equal("", form.TextBox5.Text)
            Assert.False(form.Button3.Enabled)
            form.TextBox5.Text = "one"
            Assert.True(form.Button3.Enabled)
            ' Matching ignores case: in "One two one ONE" the three hits start at 0, 8 and 12,
            ' each 3 long, and none of them opens a dialog.
            For Each start In {0, 8, 12}
                Assert.Empty(Answering(AddressOf form.Button3.PerformClick))
                Assert.Equal({start, 3}, {form.RichTextBox1.SelectionStart, form.RichTextBox1.SelectionLength})
            Next
            ' The click after the last match reports the end of the search, and the next click
            ' starts again from the top, selecting position 0.
            Assert.Equal({NotFound}, Answering(AddressOf form.Button3.PerformClick))
            Answering(AddressOf form.Button3.PerformClick)
            Assert.Equal(0, form.RichTextBox1.SelectionStart)

            form.TextBox5.Text = ""
            Raise(form.TextBox5, "LostFocus")
            Assert.Equal("Write here the text you want to find.", form.TextBox5.Text)
            Assert.False(form.Button3.Enabled)
        End Using
    End Sub

    <Fact>
    Sub ReplaceChangesTheFirstExactMatchOfTheTrimmedText()
        Using form = NewForm()
            ' The body's outer spaces and the spaces around both typed texts are trimmed. Replace
            ' is case-sensitive: it skips "Hello" and changes only the first "hello", giving
            ' "Hello bye hello".
            form.RichTextBox1.Text = "  Hello hello hello  "
            Raise(form.TextBox9, "Click")
            Assert.Equal("", form.TextBox9.Text)
            form.TextBox5.Text = " hello "
            form.TextBox9.Text = " bye "
            Assert.True(form.Button28.Enabled)
            Assert.Empty(Answering(AddressOf form.Button28.PerformClick))
            Assert.Equal("Hello bye hello", form.RichTextBox1.Text)

            ' Unlike Find Next, Replace finds no exact-case "HELLO", so it reports not found and
            ' leaves the body as it was.
            form.TextBox5.Text = "HELLO"
            Assert.Equal({NotFound}, Answering(AddressOf form.Button28.PerformClick))
            Assert.Equal("Hello bye hello", form.RichTextBox1.Text)

            form.TextBox9.Text = ""
            Raise(form.TextBox9, "LostFocus")
            Assert.Equal("Write here the text that you want to replace to.", form.TextBox9.Text)
            Assert.False(form.Button28.Enabled)
        End Using
    End Sub

    <Fact>
    Sub StatusLineShowsHintsAndCountsTheBody()
        Using form = NewForm()
            Raise(form.Button1, "MouseHover")
            Assert.Equal("Opens *.txt file.", form.status.Text)
            ' Setting the body writes its counts to the status line: "one two" plus a line feed
            ' plus "three" is 13 characters on 2 lines.
            form.RichTextBox1.Text = "one two" & vbLf & "three"
            Const Counts = "Text Length: 13 Letters, Number of lines: 2, Number of words: 2"
            Assert.Equal(Counts, form.status.Text)
            ' Hovering these controls leaves the counts in place, where hovering Button1 had shown
            ' its hint.
            Raise(form.Button36, "MouseHover")
            Raise(form.RichTextBox2, "MouseHover")
            Assert.Equal(Counts, form.status.Text)
            Raise(form.TextBox9, "MouseHover")
            Raise(form.RichTextBox1, "MouseHover")
            Assert.Equal(Counts, form.status.Text)

            form.RichTextBox1.Text = ""
            Assert.Equal("Write the text here.", form.RichTextBox1.Text)
        End Using
    End Sub

    <Fact>
    Sub CutCopyAndPasteGoThroughTheClipboard()
        Using form = NewForm()
            form.RichTextBox1.Text = "alpha beta"
            ' (6, 4) selects "beta". Cutting (0, 6) then removes "alpha ", and pasting at position
            ' 4, the end of "beta", appends it.
            form.RichTextBox1.Select(6, 4)
            form.CopyToolStripMenuItem.PerformClick()
            Assert.Equal("beta", Clipboard.GetText())
            form.RichTextBox1.Select(0, 6)
            form.CutToolStripMenuItem.PerformClick()
            Assert.Equal("beta", form.RichTextBox1.Text)
            Assert.Equal("alpha ", Clipboard.GetText())
            form.RichTextBox1.Select(4, 0)
            form.PasteToolStripMenuItem.PerformClick()
            Assert.StartsWith("betaalpha ", form.RichTextBox1.Text)
        End Using
    End Sub
End Class
