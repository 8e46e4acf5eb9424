' Stand-in for the host's notepad.exe (the programs' Display Log commands run
' %windir%\notepad.exe <file>): a window that shows the text file named on the command line.
Module Program
    <STAThread>
    Sub Main(args As String())
        Dim fileName As String = String.Join(" ", args).Trim(""""c)
        Dim box As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both,
            .WordWrap = False, .Dock = DockStyle.Fill, .Font = New Drawing.Font(Drawing.FontFamily.GenericMonospace, 9)}
        If IO.File.Exists(fileName) Then box.Text = IO.File.ReadAllText(fileName)
        Dim form As New Form With {.Text = IO.Path.GetFileName(fileName) & " - Notepad", .Width = 700, .Height = 500}
        form.Controls.Add(box)
        Application.Run(form)
    End Sub
End Module
