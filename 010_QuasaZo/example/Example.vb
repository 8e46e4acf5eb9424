' Shows an IconPicker with the icons of CategoryIcons.dll (beside this program) and prints the
' index of each icon the user picks.
Module Example

    Sub Main()
        Dim picker As New QuasaZo.IconPicker() With {.Dock = DockStyle.Fill}
        picker.LibraryPath = IO.Path.Combine(Application.StartupPath, "CategoryIcons.dll")
        AddHandler picker.IconSelected, Sub(sender, e) Console.WriteLine("Picked icon " & e.ItemIndex)
        Dim form As New Form() With {.Text = "IconPicker example", .Width = 360, .Height = 200}
        form.Controls.Add(picker)
        Application.Run(form)
    End Sub

End Module
