''' <summary>
''' Tests that start the editor and move a document between the window and its file.
''' </summary>
Public Class FileTests
    <Fact>
    Sub StartOpensTheEditorAndClosingItEndsTheProgram()
        Dim seen As Form1 = Nothing
        Dim texts As New List(Of String)
        ' The timer ticks inside the message loop that Application.Run starts. That lets the test
        ' read the form Run opened and then close it, without which Run would never return.
        Using closer As New Timer() With {.Interval = 200}
            AddHandler closer.Tick,
                Sub()
                    ' Stopping at once makes the check run on the first tick only.
                    closer.Stop()
                    ' Single also checks that startup opened exactly one Form1.
                    seen = Application.OpenForms.OfType(Of Form1)().Single()
                    texts.AddRange({seen.Text, seen.RichTextBox2.Text, seen.RichTextBox1.Text, seen.status.Text})
                    ' Each of the five toolbar buttons must carry an image; its caption is
                    ' collected for the comparison below.
                    For Each button In {seen.Button18, seen.Button1, seen.Button20, seen.Button19, seen.Button36}
                        Assert.NotNull(button.Image)
                        texts.Add(button.Text)
                    Next
                    seen.Close()
                End Sub
            closer.Start()
            ' Runs the program's own startup with an empty command line and returns when its main
            ' form closes.
            Global.ZalneTix.My.MyProject.Application.Run(New String() {})
        End Using
        Assert.Equal({"ZalneTix", "Write the title here.", "Write the text here.", "Welcome to ZalneTix!",
                      "NEW", "OPEN", "SAVE", "SAVE AS", "PRINT NOW"}, texts)
        Assert.True(seen.IsDisposed)
    End Sub

    ''' <summary>
    ''' Message shown instead of saving while the title box still holds its placeholder.
    ''' </summary>
    Const Untitled = "Please write a title for your document."

    <Fact>
    Sub CommandLineOpensTheLastFileAndSaveWritesBackWithNoDialog()
        Dim folder = NewFolder()
        Dim first = IO.Path.Combine(folder, "first.txt"), notes = IO.Path.Combine(folder, "notes.txt")
        IO.File.WriteAllText(first, "first")
        IO.File.WriteAllText(notes, "my notes")
        ' With two file arguments only the last one is loaded. The title box takes its file name,
        ' Save writes back to it with no dialog, and the first file stays untouched.
        Using form = NewForm(first, notes)
            Assert.Equal("my notes", form.RichTextBox1.Text)
            Assert.Equal("notes.txt", form.RichTextBox2.Text)
            form.RichTextBox1.Text = "changed notes"
            Assert.Empty(Answering(AddressOf form.Button20.PerformClick))
        End Using
        Assert.Equal("changed notes", IO.File.ReadAllText(notes))
        Assert.Equal("first", IO.File.ReadAllText(first))
    End Sub

    <Fact>
    Sub NewAsksBeforeClearingAnUnsavedDocumentAndClearsASavedOne()
        Using form = NewForm()
            form.RichTextBox2.Text = "Letter"
            form.RichTextBox1.Text = "Dear Sir"
            ' Enter presses the focused button, which is to be No.
            Dim pressed As String = Nothing
            ' The callback records which button has focus and clicks it, which is what Enter would
            ' do; because that is No, both boxes keep their text.
            Assert.Equal({"Are you sure you don't want to save your document before creating a new one? Unsaved changes will be deleted!"},
                         Answering(AddressOf form.Button18.PerformClick, Sub(dialog)
                                                                            pressed = dialog.ActiveControl.Text
                                                                            CType(dialog.ActiveControl, Button).PerformClick()
                                                                        End Sub))
            Assert.Equal("No", pressed)
            Assert.Equal({"Letter", "Dear Sir"}, {form.RichTextBox2.Text, form.RichTextBox1.Text})

            ' Answering Yes from the menu item clears both boxes to their placeholders and resets
            ' the window caption.
            Answering(AddressOf form.NewToolStripMenuItem.PerformClick, Press("Yes"))
            Assert.Equal({"Write the title here.", "Write the text here.", "ZalneTix"}, {form.RichTextBox2.Text, form.RichTextBox1.Text, form.Text})
            ' After New, Save asks for a title again, so the path of the old document is gone.
            Assert.Equal({Untitled}, Answering(AddressOf form.Button20.PerformClick))
        End Using

        Dim saved = IO.Path.Combine(NewFolder(), "saved.txt")
        IO.File.WriteAllText(saved, "kept")
        Using form = NewForm(saved)
            ' This save marks the opened document as saved; the edit below makes it unsaved again,
            ' so New asks once.
            Answering(AddressOf form.Button20.PerformClick)
            form.RichTextBox1.Text = "edited"
            Assert.Single(Answering(AddressOf form.Button18.PerformClick, Press("No")))
            Answering(AddressOf form.Button20.PerformClick)
            ' After another save, New clears without any dialog.
            Assert.Empty(Answering(AddressOf form.Button18.PerformClick))
            Assert.Equal({"Write the title here.", "Write the text here.", "ZalneTix"}, {form.RichTextBox2.Text, form.RichTextBox1.Text, form.Text})
        End Using
    End Sub

    <Fact>
    Sub OpenShowsTheChosenFileAndSaveThenWritesToIt()
        Dim opened = IO.Path.Combine(NewFolder(), "a.txt")
        IO.File.WriteAllText(opened, "from disk")
        Using form = NewForm()
            ' The file dialog's caption is "Open". Choose types the full path and presses Open,
            ' which loads the body, puts the file name in the title box and adds it to the window
            ' caption.
            Assert.Equal({"Open"}, Answering(AddressOf form.Button1.PerformClick, Choose(opened, "Open")))
            Assert.Equal({"from disk", "a.txt", "ZalneTix - a.txt"}, {form.RichTextBox1.Text, form.RichTextBox2.Text, form.Text})
            form.RichTextBox1.Text = "edited"
            ' The opened path is remembered, so Save writes to it without a dialog.
            Assert.Empty(Answering(AddressOf form.Button20.PerformClick))
        End Using
        Assert.Equal("edited", IO.File.ReadAllText(opened))
    End Sub

    <Fact>
    Sub OpenReportsAFileThatCannotBeOpened()
        Using form = NewForm()
            ' The dialog lets it through, but reading it fails.
            Dim said = Answering(AddressOf form.Button1.PerformClick, Choose("/proc/self/mem", "Open"))
            ' Two dialogs appear: the file dialog's caption first, then an error message naming
            ' the exception type. The body keeps its placeholder.
            Assert.Equal(2, said.Count)
            Assert.StartsWith("There was an error when ZalneTix tried to open the file.", said(1))
            Assert.Contains("IOException", said(1))
            Assert.Equal("Write the text here.", form.RichTextBox1.Text)
        End Using
    End Sub

    <Fact>
    Sub SaveAsksForATitleThenOffersItAndRemembersThePath()
        Dim folder = NewFolder()
        Using form = NewForm()
            form.RichTextBox1.Text = "body text"
            Assert.Equal({Untitled}, Answering(AddressOf form.Button20.PerformClick))
            ' A save that wrote nothing leaves the document unsaved, so NEW still asks.
            Assert.Single(Answering(AddressOf form.Button18.PerformClick, Press("No")))
            form.RichTextBox2.Text = "report.txt"
            ' A title with no path makes Save open a Save As dialog. Given a folder, Choose
            ' combines it with the name the box offers, here report.txt, so the file lands in that
            ' folder.
            Assert.Equal({"Save As"}, Answering(AddressOf form.Button20.PerformClick, Choose(folder, "Save")))
            Dim written = IO.Path.Combine(folder, "report.txt")
            Assert.Equal("body text", IO.File.ReadAllText(written))
            ' savedpb is visible after a save and hides on the next edit.
            Assert.True(form.savedpb.Visible)

            form.RichTextBox1.Text = "more text"
            Assert.False(form.savedpb.Visible)
            ' The path is now remembered, so this save writes straight to report.txt and puts the
            ' file name in the window caption.
            Assert.Empty(Answering(AddressOf form.Button20.PerformClick))
            Assert.Equal("more text", IO.File.ReadAllText(written))
            Assert.Equal("Selteto Words - report.txt", form.Text)
            Assert.True(form.savedpb.Visible)
        End Using
    End Sub

    <Fact>
    Sub SaveAsAlwaysAsksWhereAndRemembersTheNewFile()
        Dim folder = NewFolder()
        Dim original = IO.Path.Combine(folder, "original.txt"), copy = IO.Path.Combine(folder, "copy.txt")
        IO.File.WriteAllText(original, "original")
        Using form = NewForm(original)
            form.RichTextBox1.Text = "copied"
            ' Button19 opens the dialog even though the document already has a path. Afterwards
            ' Save writes to copy.txt, and original.txt keeps its old text.
            Assert.Equal({"Save As"}, Answering(AddressOf form.Button19.PerformClick, Choose(copy, "Save")))
            form.RichTextBox1.Text = "copied again"
            Assert.Empty(Answering(AddressOf form.Button20.PerformClick))
        End Using
        Assert.Equal("original", IO.File.ReadAllText(original))
        Assert.Equal("copied again", IO.File.ReadAllText(copy))

        Using form = NewForm()
            ' With no title, Save As shows the title prompt instead of a dialog.
            Assert.Equal({Untitled}, Answering(AddressOf form.Button19.PerformClick))
        End Using
    End Sub

    <Fact>
    Sub EditingTheTitleForgetsThePathAndEmptyingItBringsThePlaceholder()
        Dim folder = NewFolder()
        Dim notes = IO.Path.Combine(folder, "notes.txt")
        IO.File.WriteAllText(notes, "notes")
        Using form = NewForm(notes)
            ' Emptying the title box brings back its placeholder and drops the path of notes.txt.
            ' Saving under the new title therefore asks where, and writes the unchanged body
            ' "notes" to renamed.txt.
            form.RichTextBox2.Text = ""
            Assert.Equal("Write the title here.", form.RichTextBox2.Text)
            form.RichTextBox2.Text = "renamed.txt"
            Assert.Equal({"Save As"}, Answering(AddressOf form.Button20.PerformClick, Choose(folder, "Save")))
        End Using
        Assert.Equal("notes", IO.File.ReadAllText(IO.Path.Combine(folder, "renamed.txt")))
    End Sub

    <Fact>
    Sub PrintHandsWriteTheComposedCopyOrTheSavedFileAfterThreeSeconds()
        Dim tray = NewFolder()
        ' The write program copies what it prints into the folder named by this variable, so the
        ' test reads printouts from tray.
        Environment.SetEnvironmentVariable("WRITE_PRINTER_TRAY", tray)
        ' The stubs folder sits four levels above the test output folder. Putting it first on PATH
        ' makes `write.exe` resolve to the program found there.
        Dim stubs = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs"))
        Environment.SetEnvironmentVariable("PATH", stubs & IO.Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        ' The user's application-data folder, which a desktop has, takes the composed copy.
        IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData))

        Using form = NewForm()
            form.RichTextBox2.Text = "Shopping"
            form.RichTextBox1.Text = "Milk and bread"
            ' Button36 prints a composed copy named PRINTFILE.rtf that holds the title, the body
            ' and a closing line.
            form.Button36.PerformClick()
            Dim rtf = Printed(IO.Path.Combine(tray, "PRINTFILE.rtf"))
            ' The index of each part in the RTF; -1 would mean missing, and sorting the indexes
            ' must leave them unchanged, so the parts appear in this order.
            Dim places = {"Shopping", "Milk and bread", "Prnted by ZalneTix 1.2. By Selteto Software 2014."}.Select(Function(part) rtf.IndexOf(part)).ToList()
            Assert.DoesNotContain(-1, places)
            Assert.Equal(places.OrderBy(Function(place) place), places)
        End Using

        Dim notes = IO.Path.Combine(NewFolder(), "notes.txt")
        IO.File.WriteAllText(notes, "as it is")
        Using form = NewForm(notes)
            ' A document that has a file prints that file as it is, so the tray receives it under
            ' its own name.
            form.PrintToolStripMenuItem.PerformClick()
            Assert.Equal("as it is", Printed(IO.Path.Combine(tray, "notes.txt")))
        End Using
    End Sub

    ''' <summary>
    ''' Waits for a document to reach the printer's tray: not before 3 seconds, and not much later.
    ''' </summary>
    Function Printed(path As String) As String
        ' Timing starts here, right after the print click that the caller has just made.
        Dim clicked = Date.Now
        ' Polls every 100 ms. It stops once the file appears or after 15 seconds, so a file that
        ' never arrives ends the loop at more than 15 seconds and fails the range check below.
        Do Until IO.File.Exists(path) OrElse Date.Now > clicked.AddSeconds(15)
            Threading.Thread.Sleep(100)
        Loop
        Assert.InRange((Date.Now - clicked).TotalSeconds, 3, 15)
        ' The file can exist before the copy has finished writing, so a short wait comes before
        ' reading it.
        Threading.Thread.Sleep(200)
        Return IO.File.ReadAllText(path)
    End Function
End Class
