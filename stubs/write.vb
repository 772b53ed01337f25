' Stand-in for WordPad's write.exe and the default printer, which this machine lacks: Form1 prints
' with `write.exe /p "file"`. This prints by copying the document into a folder that stands for the
' printer's output tray, named by WRITE_PRINTER_TRAY, else printer-tray in the temporary folder.
Module Write
    Function Main(args As String()) As Integer
        If args.Length <> 2 OrElse args(0) <> "/p" Then
            Console.Error.WriteLine("usage: write.exe /p FILE")
            Return 2
        End If
        Dim tray = Environment.GetEnvironmentVariable("WRITE_PRINTER_TRAY")
        If String.IsNullOrEmpty(tray) Then tray = IO.Path.Combine(IO.Path.GetTempPath(), "printer-tray")
        IO.Directory.CreateDirectory(tray)
        IO.File.Copy(args(1), IO.Path.Combine(tray, IO.Path.GetFileName(args(1))), True)
        Return 0
    End Function
End Module
