Imports System.Collections.ObjectModel
Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts Form1 as the program does and works it as a person would: clicks, hovers, and answers
''' its dialogs from a timer that ticks inside their modal loops.
''' </summary>
Module Host
    ''' <summary>
    ''' My.Application.CommandLineArgs holds the test host's own arguments, so the test gives the
    ''' arguments it means.
    ''' </summary>
    Sub SetCommandLine(ParamArray args As String())
        GetType(ConsoleApplicationBase).GetProperty("InternalCommandLine", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .SetValue(Global.ZalneTix.My.MyProject.Application, New ReadOnlyCollection(Of String)(args))
    End Sub

    Function NewForm(ParamArray args As String()) As Global.ZalneTix.Form1
        SetCommandLine(args)
        Dim form As New Global.ZalneTix.Form1()
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Raises a mouse or focus event that Xvfb has no person to cause, such as "Click" or "MouseHover".
    ''' </summary>
    Sub Raise(target As Control, eventName As String)
        GetType(Control).GetMethod("On" & eventName, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Does act, answering each modal dialog that it opens, at once or through a timer of the form's,
    ''' with the next of answers; a dialog beyond them is closed. Returns what each dialog said: a
    ''' message box's text, or a file dialog's caption.
    ''' </summary>
    Function Answering(act As Action, ParamArray answers As Action(Of Form)()) As List(Of String)
        Dim seen As New List(Of String)
        Dim handled As New HashSet(Of Form)
        Using ticker As New Timer() With {.Interval = 50}
            AddHandler ticker.Tick,
                Sub()
                    For Each dialog In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso Not handled.Contains(f)).ToList()
                        handled.Add(dialog)
                        Dim text = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        seen.Add(If(text Is Nothing, dialog.Text, CStr(text.GetValue(dialog))))
                        If seen.Count <= answers.Length Then answers(seen.Count - 1)(dialog) Else dialog.Close()
                    Next
                End Sub
            ticker.Start()
            act()
            Dim until = Date.Now.AddMilliseconds(400)
            While Date.Now < until
                Application.DoEvents()
            End While
        End Using
        Return seen
    End Function

    Function Press(button As String) As Action(Of Form)
        Return Sub(dialog) dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = button).PerformClick()
    End Function

    Function FileNameBox(dialog As Form) As ComboBox
        Dim label = dialog.Controls.OfType(Of Label)().First(Function(l) l.Text = "File name:")
        Return dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.Top = label.Top)
    End Function

    ''' <summary>
    ''' Types into a file dialog's 'File name' box path, or for a folder, the name that the box
    ''' offers inside it; then presses button ("Open" or "Save").
    ''' </summary>
    Function Choose(path As String, button As String) As Action(Of Form)
        Return Sub(dialog)
                   Dim box = FileNameBox(dialog)
                   box.Text = If(IO.Directory.Exists(path), IO.Path.Combine(path, box.Text), path)
                   Press(button)(dialog)
               End Sub
    End Function

    Function NewFolder() As String
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), "zalnetix-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Return folder
    End Function
End Module
