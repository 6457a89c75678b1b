' Stand-in for the browser and PDF viewer, host programs that are not on this machine. The shell
' stand-in (stubs/Shell32.vb) names it for .html, .htm and .pdf files and web addresses, and the
' help buttons start it with a page address. It opens and fetches nothing: it shows the file or
' address it was given, page fragment included, and appends it to HelpViewer.log in its own
' folder, one line each: the address, a tab, this process's id.
Module HelpViewer
    Sub Main()
        Dim args As String() = Environment.GetCommandLineArgs()
        Dim address As String = String.Join(" ", args, 1, args.Length - 1)
        IO.File.AppendAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "HelpViewer.log"),
                              address & vbTab & Process.GetCurrentProcess().Id & vbCrLf)
        Dim f As New Form With {.Text = "HelpViewer", .ClientSize = New Drawing.Size(640, 24)}
        f.Controls.Add(New TextBox With {.Text = address, .ReadOnly = True, .Dock = DockStyle.Fill})
        Application.Run(f)
    End Sub
End Module
