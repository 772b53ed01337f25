' A single-window text editor that keeps the body in RichTextBox1 and the title in RichTextBox2,
' and tracks the current document through savepath, savename and saved. Opening a file, from the
' command line or a dialog, fills both boxes and these fields. Editing either box clears saved,
' and editing the title also clears savepath, so the next quick save goes through a dialog. Saving
' writes RichTextBox1's plain text to disk; printing either hands the file on disk to write.exe or
' first joins title, body and RichTextBox4 as RTF in a file under the roaming application data
' folder. Find and replace work on RichTextBox1 through TextBox5 and TextBox9, whose grey prompts
' are swapped in and out on click and lost focus.
Imports System.IO

Public Class Form1
    ''' <summary>
    ''' An empty string means there are unsaved changes, and any other value ("yes" or "Yes") means
    ''' the boxes match the file; code only ever compares it against "", so the spelling of the
    ''' other value does not matter.
    ''' </summary>
    Dim saved As String
    ''' <summary>
    ''' Full path of the current file; "" or Nothing means there is no file yet, which sends
    ''' Button20 to a save dialog and Button36 to the temporary RTF route.
    ''' </summary>
    Dim savepath As String
    ''' <summary>
    ''' Holds the exception text from a failed open until Timer5_Tick shows it.
    ''' </summary>
    Dim openError As String
    ''' <summary>
    ''' Default file name for the save dialogs; it follows RichTextBox2's text, so it can hold
    ''' titlePlaceholder, which the save handlers refuse.
    ''' </summary>
    Dim savename As String
    ''' <summary>
    ''' Put into RichTextBox2 whenever it is emptied, and compared against savename to detect a
    ''' missing title.
    ''' </summary>
    Dim titlePlaceholder As String = "Write the title here."
    ''' <summary>
    ''' Each command-line argument is loaded as plain text whatever its extension; with several
    ''' arguments every one overwrites the previous, so the last one stays.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        saved = ""
        For Each argument In My.Application.CommandLineArgs
            Dim info = New IO.FileInfo(argument)
            RichTextBox2.Text = info.Name
            RichTextBox1.Text = System.IO.File.ReadAllText(argument)
            ' These fields are assigned after RichTextBox2.Text because that change fires
            ' RichTextBox2_TextChanged, which overwrites savename and clears savepath; in the
            ' reverse order the opened path would be lost.
            savename = info.Name
            savepath = argument
        Next
    End Sub

    ''' <summary>
    ''' When saved is "", the body is cleared only after the user answers Yes, with No as the
    ''' default button; otherwise it is cleared at once.
    ''' </summary>
    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        If RichTextBox1.Text Is "" Then
        Else
            If saved Is "" Then
                If MessageBox.Show("Are you sure you don't want to save your document before creating a new one? Unsaved changes will be deleted!", "Create new documet warning", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    ' Emptying the body fires RichTextBox1_TextChanged, which puts the body prompt
                    ' back and clears saved.
                    RichTextBox1.Text = ""
                    savepath = ""
                    saved = ""
                    Me.Text = "ZalneTix"
                    ' Emptying the title fires RichTextBox2_TextChanged, which refills it with
                    ' titlePlaceholder and stores that as savename; the next assignment then
                    ' overrides savename with "".
                    RichTextBox2.Text = ""
                    savename = ""
                Else
                End If
            Else
                ' With saved set, the same reset happens without asking.
                RichTextBox1.Text = ""
                savepath = Nothing
                saved = ""
                Me.Text = "ZalneTix"
                RichTextBox2.Text = ""
                savename = ""
            End If
        End If



    End Sub

    ''' <summary>
    ''' Prints through StartPrint. An unsaved document is first combined into PRINTFILE.rtf, as is
    ''' one whose path contains a space; otherwise the file on disk is printed as it is, without
    ''' edits made since the last save. An exception in either branch lands in Catch and retries the
    ''' combined route, and an exception there leaves the handler.
    ''' </summary>
    Private Sub Button36_Click(sender As Object, e As EventArgs) Handles Button36.Click
        Try
            If savepath = "" Then
                Dim appDataFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
                ' Clearing RichTextBox3 and then selecting a zero-length range at its end before
                ' each SelectedRtf assignment appends each box's formatted content in turn, giving
                ' title, body, then RichTextBox4; PRINTFILE.rtf is overwritten on each print.
                RichTextBox3.Text = ""
                RichTextBox3.Select(RichTextBox3.TextLength, 0)
                RichTextBox3.SelectedRtf = RichTextBox2.Rtf
                RichTextBox3.Select(RichTextBox3.TextLength, 0)
                RichTextBox3.SelectedRtf = RichTextBox1.Rtf
                RichTextBox3.Select(RichTextBox3.TextLength, 0)
                RichTextBox3.SelectedRtf = RichTextBox4.Rtf
                IO.File.WriteAllText(appDataFolder & "/PRINTFILE.rtf", RichTextBox3.Rtf)
                StartPrint(appDataFolder & "/PRINTFILE.rtf")
            Else
                ' A saved path containing a space also takes the combined-file route.
                If savepath.Contains(" ") Then
                    Dim appDataFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
                    RichTextBox3.Text = ""
                    RichTextBox3.Select(RichTextBox3.TextLength, 0)
                    RichTextBox3.SelectedRtf = RichTextBox2.Rtf
                    RichTextBox3.Select(RichTextBox3.TextLength, 0)
                    RichTextBox3.SelectedRtf = RichTextBox1.Rtf
                    RichTextBox3.Select(RichTextBox3.TextLength, 0)
                    RichTextBox3.SelectedRtf = RichTextBox4.Rtf
                    System.IO.File.WriteAllText(appDataFolder & "/PRINTFILE.rtf", RichTextBox3.Rtf)
                    StartPrint(appDataFolder & "/PRINTFILE.rtf")
                Else
                    StartPrint(savepath)
                End If
            End If
        Catch ex As Exception
            ' Same combination as in the unsaved branch, used as the fallback for any failure
            ' above.
            Dim appDataFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
            RichTextBox3.Text = ""
            RichTextBox3.Select(RichTextBox3.TextLength, 0)
            RichTextBox3.SelectedRtf = RichTextBox2.Rtf
            RichTextBox3.Select(RichTextBox3.TextLength, 0)
            RichTextBox3.SelectedRtf = RichTextBox1.Rtf
            RichTextBox3.Select(RichTextBox3.TextLength, 0)
            RichTextBox3.SelectedRtf = RichTextBox4.Rtf
            IO.File.WriteAllText(appDataFolder & "/PRINTFILE.rtf", RichTextBox3.Rtf)
            StartPrint(appDataFolder & "/PRINTFILE.rtf")
        End Try
    End Sub

    ''' <summary>
    ''' Returns at once. write.exe is started with /p on a thread-pool continuation 3000 ms later,
    ''' so the UI thread is not blocked. The path is wrapped in quotes so it reaches write.exe as
    ''' one argument.
    ''' </summary>
    Private Sub StartPrint(path As String)
        System.Threading.Tasks.Task.Delay(3000).ContinueWith(
            Sub(previous) System.Diagnostics.Process.Start("write.exe", "/p """ & path & """"))
    End Sub

    ''' <summary>
    ''' The body is filled from the chosen file, and the title, caption, savepath and savename are
    ''' set from it.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim fileStream As System.IO.Stream = Nothing
        ' With only the .txt filter, the RTF branch below is reached only when the user types a
        ' name with another extension.
        OpenFileDialog1.Filter = "Text File (*.txt)|*.txt"
        OpenFileDialog1.RestoreDirectory = True
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try
                ' The stream only proves the file can be opened; the contents are read again by
                ' path, and Finally closes the stream.
                fileStream = OpenFileDialog1.OpenFile()
                If Not (fileStream Is Nothing) Then
                    Dim info = New IO.FileInfo(OpenFileDialog1.FileName) 'Dim to get the file extension and name
                    If info.Extension = ".txt" Then 'Checks the extension of the file, see the code below for more information.
                        RichTextBox1.Text = System.IO.File.ReadAllText(OpenFileDialog1.FileName) 'If is a normal text file, open it to text property.
                    Else
                        RichTextBox1.Rtf = System.IO.File.ReadAllText(OpenFileDialog1.FileName) 'If is not a normal text file, open it to the rich text property to keep the format.
                    End If
                    ' Setting the title fires RichTextBox2_TextChanged, which clears savepath and
                    ' saved, so both are set after it.
                    RichTextBox2.Text = info.Name
                    Me.Text = "ZalneTix - " & info.Name
                    savepath = OpenFileDialog1.FileName
                    savename = info.Name
                    ' This plain-text reload replaces whatever the extension check loaded above.
                    ' It also clears saved through RichTextBox1_TextChanged, which is why saved is
                    ' set on the next lines.
                    RichTextBox1.Text = System.IO.File.ReadAllText(OpenFileDialog1.FileName)
                    saved = "yes"
                End If
            Catch Ex As Exception
                ' The message is deferred to the timer's Tick, which runs on the UI thread only
                ' after this handler returns, so openError is already set by then.
                Timer5.Start()
                openError = Ex.ToString
            Finally
                ' Check this again, since we need to make sure we didn't throw an exception on open.
                If (Not (fileStream Is Nothing)) Then
                    fileStream.Close()
                End If
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Stopping first makes the message appear once per failed open rather than on every tick.
    ''' </summary>
    Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick
        Timer5.Stop()
        MsgBox("There was an error when ZalneTix tried to open the file. Please check that the file is not blank, damaged or corrupted. The error text: " & openError)
    End Sub

    ''' <summary>
    ''' The hover handlers that follow only put a fixed hint into status.
    ''' </summary>
    Private Sub Button1_MouseHover(sender As Object, e As EventArgs) Handles Button1.MouseHover
        status.Text = "Opens *.txt file."
    End Sub

    Private Sub Button18_MouseHover(sender As Object, e As EventArgs) Handles Button18.MouseHover
        status.Text = "Clears the textbox and the save data."
    End Sub

    Private Sub Button20_MouseHover(sender As Object, e As EventArgs) Handles Button20.MouseHover
        status.Text = "Saves the file without save dialog."
    End Sub

    Private Sub Button19_MouseHover(sender As Object, e As EventArgs) Handles Button19.MouseHover
        status.Text = "Saves the file with save dialog."
    End Sub

    Private Sub Button36_MouseHover(sender As Object, e As EventArgs) Handles Button36.MouseHover
        status.Text = "Prints the file directly to the deafult printer."
    End Sub

    ''' <summary>
    ''' Without a path, this works like Save As and records the chosen path and saved. With a path,
    ''' it writes the body straight to that file and shows write errors in a message box.
    ''' </summary>
    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        If savepath Is "" Or (savepath Is Nothing) Then
            SaveFileDialog1.Filter = "Plain Text Files (*.txt)|*.txt"
            SaveFileDialog1.FilterIndex = 3
            SaveFileDialog1.RestoreDirectory = True
            ' An empty title, or one still equal to the placeholder, blocks saving before any
            ' dialog opens.
            If savename = titlePlaceholder Or savename = "" Or savename = Nothing Then
                MsgBox("Please write a title for your document.")
            Else
                SaveFileDialog1.FileName = savename
                If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    Dim myStream As Stream

                    ' SaveFileDialog.OpenFile creates or truncates the chosen file; the stream is
                    ' closed at once and WriteAllText then writes the body by path.
                    myStream = SaveFileDialog1.OpenFile()
                    If (myStream IsNot Nothing) Then
                        ' Code to write the stream goes here.
                        myStream.Close()
                        IO.File.WriteAllText(SaveFileDialog1.FileName, RichTextBox1.Text)
                        Dim info = New System.IO.FileInfo(SaveFileDialog1.FileName)
                        ' Dividing by 1024 gives a Double that is rounded to an Integer on
                        ' assignment, e.g. 1500 bytes gives 1.46, which becomes 1; both outcomes
                        ' show savedpb.
                        Dim totalSize As Integer = (info.Length / 1024)
                        If totalSize = 0 Then
                            savedpb.Visible = True
                        Else
                            savedpb.Visible = True
                        End If

                    End If
                    ' Once savepath is recorded, later clicks take the direct-write branch until
                    ' the title is edited.
                    savepath = SaveFileDialog1.FileName
                    saved = "Yes"
                End If
            End If
        Else
            If savename = titlePlaceholder Then
                MsgBox("Please write a title for your document.")
            Else
                Dim info As New FileInfo(savepath)
                Try
                    IO.File.WriteAllText(savepath, RichTextBox1.Text)
                    saved = "Yes"
                Catch e2 As Exception
                    MsgBox("There is an save error: " & e2.Message)
                End Try

                ' FileInfo.Name keeps only the last path segment of the typed title, e.g.
                ' "notes\a.txt" becomes "a.txt", before it is used for the caption and savename.
                Dim titleInfo As New FileInfo(savename)
                Me.Text = "Selteto Words - " & titleInfo.Name
                savename = titleInfo.Name
                ' info was created before the write, but FileInfo reads the file's attributes on
                ' first access, so Length reflects the new contents.
                Dim totalSize As Integer = (info.Length / 1024)
                If totalSize = 0 Then
                    savedpb.Visible = True
                Else
                    savedpb.Visible = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any title edit detaches the document from its file, so the next quick save asks for a
    ''' location and uses the new title as the default name.
    ''' </summary>
    Private Sub RichTextBox2_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox2.TextChanged

        saved = ""
        savename = RichTextBox2.Text
        savepath = ""

        If RichTextBox2.Text = "" Then
            ' Refilling the title re-enters this handler, which then stores the placeholder as
            ' savename, so an emptied title ends with savename equal to titlePlaceholder unless a
            ' caller overrides it afterwards.
            RichTextBox2.Text = titlePlaceholder
        End If

        savedpb.Visible = False
    End Sub

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs)
        RichTextBox2.ScrollToCaret()
    End Sub

    ''' <summary>
    ''' Always shows the dialog, writes the body as plain text and points savepath at the new file;
    ''' saved is left as it was.
    ''' </summary>
    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        SaveFileDialog1.Filter = "Plain Text Files (*.txt)|*.txt"
        SaveFileDialog1.FilterIndex = 3
        SaveFileDialog1.RestoreDirectory = True

        If savename = titlePlaceholder Or savename = "" Or savename = Nothing Then
            MsgBox("Please write a title for your document.")
        Else
            SaveFileDialog1.FileName = savename
            If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Dim myStream As Stream

                myStream = SaveFileDialog1.OpenFile()
                If (myStream IsNot Nothing) Then
                    ' Code to write the stream goes here.
                    myStream.Close()
                    IO.File.WriteAllText(SaveFileDialog1.FileName, RichTextBox1.Text)
                    Dim info = New System.IO.FileInfo(SaveFileDialog1.FileName)
                    Dim totalSize As Integer = (info.Length / 1024)
                    If totalSize = 0 Then
                        savedpb.Visible = True
                    Else
                        savedpb.Visible = True
                    End If

                End If
                savepath = SaveFileDialog1.FileName

            End If
        End If

    End Sub

    Private Sub CutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CutToolStripMenuItem.Click
        RichTextBox1.Cut()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem.Click
        RichTextBox1.Copy()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PasteToolStripMenuItem.Click
        RichTextBox1.Paste()
    End Sub

    ''' <summary>
    ''' The menu items reuse the button handlers, and passing Nothing is harmless because those
    ''' handlers never read sender or e.
    ''' </summary>
    Private Sub NewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewToolStripMenuItem.Click
        Button18_Click(Nothing, Nothing)
    End Sub

    Private Sub PrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintToolStripMenuItem.Click
        Button36_Click(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' -1 before any search or after a miss, otherwise the position of the last match; Button3
    ''' resumes one character after it.
    ''' </summary>
    Private foundIndex As Integer = -1
    ''' <summary>
    ''' Never assigned in this class, so it keeps its default, RichTextBoxFinds.None.
    ''' </summary>
    Private selectedFinds As RichTextBoxFinds

    ''' <summary>
    ''' Words are counted by splitting on single spaces only, so "a  b" gives 3 entries and "a" and
    ''' "b" on separate lines give 1.
    ''' </summary>
    Private Sub RichTextBox1_MouseHover(sender As Object, e As EventArgs) Handles RichTextBox1.MouseHover
        Dim lines As String = RichTextBox1.Lines.Count
        Dim words As String() = RichTextBox1.Text.Split(New Char() {" "c})
        ' Splitting "" yields one empty entry, which would count as 1 word, so an empty body
        ' reports 0 instead.
        If RichTextBox1.TextLength = 0 Then
            status.Text = "Text Length: " & RichTextBox1.TextLength.ToString & " Letters, Number of lines: " & lines & ", Number of words: 0"
        Else
            status.Text = "Text Length: " & RichTextBox1.TextLength.ToString & " Letters, Number of lines: " & lines & ", Number of words: " & words.Length.ToString
        End If
    End Sub

    ''' <summary>
    ''' Hovering over the title shows the statistics of the body, not of the title.
    ''' </summary>
    Private Sub RichTextBox2_MouseHover(sender As Object, e As EventArgs) Handles RichTextBox2.MouseHover
        Dim lines As String = RichTextBox1.Lines.Count
        Dim words As String() = RichTextBox1.Text.Split(New Char() {" "c})
        If RichTextBox1.TextLength = 0 Then
            status.Text = "Text Length: " & RichTextBox1.TextLength.ToString & " Letters, Number of lines: " & lines & ", Number of words: 0"
        Else
            status.Text = "Text Length: " & RichTextBox1.TextLength.ToString & " Letters, Number of lines: " & lines & ", Number of words: " & words.Length.ToString
        End If
    End Sub

    ''' <summary>
    ''' An emptied body gets a fixed prompt; that assignment re-enters this handler, so the
    ''' statistics then describe the prompt text.
    ''' </summary>
    Private Sub RichTextBox1_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox1.TextChanged
        If RichTextBox1.Text = "" Then
            RichTextBox1.Text = "Write the text here."
        End If
        ' Any change to the body, including a load or a reset, hides savedpb and marks the
        ' document unsaved.
        savedpb.Visible = False
        saved = ""
        Dim lines As String = RichTextBox1.Lines.Count
        Dim words As String() = RichTextBox1.Text.Split(New Char() {" "c})
        If RichTextBox1.TextLength = 0 Then
            status.Text = "Text Length: " & RichTextBox1.TextLength.ToString & " Letters, Number of lines: " & lines & ", Number of words: 0"
        Else
            status.Text = "Text Length: " & RichTextBox1.TextLength.ToString & " Letters, Number of lines: " & lines & ", Number of words: " & words.Length.ToString
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' The search runs from one past the last match, or from the end of a text that has since
        ' been shortened, to the end (-1). A miss returns -1, so the next search starts again at 0.
        ' With default options, Find is case-insensitive and also matches inside words.
        foundIndex = RichTextBox1.Find(TextBox5.Text, Math.Min(foundIndex + 1, RichTextBox1.TextLength), -1, selectedFinds)
        ' Mono's Find returns the match without selecting it.
        If foundIndex <> -1 Then RichTextBox1.Select(foundIndex, TextBox5.Text.Length)
        RichTextBox1.Focus()
        If foundIndex = -1 Then
            MessageBox.Show("This document don't contains the text you typed, or Selteto Word finished the searching.", "Selteto Word Find Text Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' The prompt is cleared only while the box holds exactly that prompt, so text the user typed
    ''' survives later clicks.
    ''' </summary>
    Private Sub TextBox5_Click(sender As Object, e As EventArgs) Handles TextBox5.Click
        If TextBox5.Text = "Write here the text you want to find." Then
            TextBox5.Text = ""
            TextBox5.ForeColor = Color.Black
        End If
    End Sub

    Private Sub textbox5_MouseHover(sender As Object, e As EventArgs) Handles TextBox5.MouseHover
        status.Text = "Click on the textbox, write the text you want to find and click ""Find Next""."

    End Sub

    Private Sub button3_MouseHover(sender As Object, e As EventArgs) Handles Button3.MouseHover
        status.Text = "Click on the textbox, write the text you want to find and click ""Find Next""."
    End Sub

    Private Sub TextBox9_Click(sender As Object, e As EventArgs) Handles TextBox9.Click
        If TextBox9.Text = "Write here the text that you want to replace to." Then
            TextBox9.Text = ""
            TextBox9.ForeColor = Color.Black
        End If
    End Sub
    Private Sub textbox9_MouseHover(sender As Object, e As EventArgs) Handles TextBox9.MouseHover
        status.Text = "Click on the textbox, write the text that you want to be replaced in the upper box, and the text you want it to be replaced in the second; then click ""Replace""."
    End Sub

    Private Sub button28_MouseHover(sender As Object, e As EventArgs) Handles Button28.MouseHover
        status.Text = "Click on the textbox, write the text that you want to be replaced in the upper box, and the text you want it to be replaced in the second; then click ""Replace""."
    End Sub

    ''' <summary>
    ''' Replaces only the first case-sensitive occurrence. The document, the search text and the
    ''' replacement are all trimmed, and the result is assigned as plain Text, so formatting is
    ''' dropped. E.g. "  a b a " with find "a" and replacement "c" becomes "c b a". A search text
    ''' that trims to "" matches at index 0, so the replacement is inserted at the start.
    ''' </summary>
    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Button28.Click
        Dim findText As String = TextBox5.Text
        Dim replaceText As String = TextBox9.Text
        Dim documentText As String = RichTextBox1.Text.Trim
        findText = findText.Trim
        replaceText = replaceText.Trim
        Dim index = documentText.IndexOf(findText)
        If index = -1 Then
            MessageBox.Show("This document don't contains the text you typed, or Selteto Word finished the searching.", "Selteto Word Find Text Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            RichTextBox1.Text = documentText.Remove(index, findText.Length).Insert(index, replaceText)
        End If
    End Sub

    ''' <summary>
    ''' The grey prompt also counts as text here, so Find Next is enabled while it is shown unless
    ''' LostFocus disables it again.
    ''' </summary>
    Private Sub TextBox5_TextChanged(sender As Object, e As EventArgs) Handles TextBox5.TextChanged
        If TextBox5.Text = "" Then
            Button3.Enabled = False
        Else
            Button3.Enabled = True
        End If
    End Sub

    Private Sub TextBox9_TextChanged(sender As Object, e As EventArgs) Handles TextBox9.TextChanged
        If TextBox9.Text = "" Then
            Button28.Enabled = False
        Else
            Button28.Enabled = True
        End If
    End Sub

    Private Sub TextBox9_LostFocus(sender As Object, e As EventArgs) Handles TextBox9.LostFocus
        If TextBox9.Text = "" Then
            TextBox9.Text = "Write here the text that you want to replace to."
            TextBox9.ForeColor = SystemColors.ScrollBar
            ' Restoring the prompt fired TextBox9_TextChanged, which enabled Replace, so it is
            ' disabled again after.
            Button28.Enabled = False
        End If
    End Sub

    Private Sub TextBox5_LostFocus(sender As Object, e As EventArgs) Handles TextBox5.LostFocus
        If TextBox5.Text = "" Then
            TextBox5.Text = "Write here the text you want to find."
            TextBox5.ForeColor = SystemColors.ScrollBar
            ' Restoring the prompt fired TextBox5_TextChanged, which enabled Find Next, so it is
            ' disabled again after.
            Button3.Enabled = False
        End If
    End Sub
End Class
