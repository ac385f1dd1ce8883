' Stand-in for Notepad: shows the text file named by its arguments in a window.
Module Program
    Sub Main(args As String())
        ' The callers pass the path unquoted, so a path with spaces arrives as several arguments.
        Dim name As String = Locate(String.Join(" ", args))
        Dim box As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both,
                                     .Dock = DockStyle.Fill, .Text = File.ReadAllText(name)}
        Dim window As New Form With {.Text = Path.GetFileName(name) & " - Notepad", .Width = 640, .Height = 480}
        window.Controls.Add(box)
        Application.Run(window)
    End Sub

    ''' <summary>
    ''' Mono splits an unquoted command line as a shell does, which drops the backslashes of a
    ''' Windows path; the file is then found by following the folders whose names the text runs
    ''' through.
    ''' </summary>
    Function Locate(text As String) As String
        If File.Exists(text) Then Return text
        Return If(Walk(If(text.StartsWith("/"), "/", "."), text.TrimStart("/"c)), text)
    End Function

    Private Function Walk(folder As String, rest As String) As String
        For Each entry In Directory.GetFileSystemEntries(folder)
            Dim name As String = Path.GetFileName(entry)
            If rest = name AndAlso File.Exists(entry) Then Return entry
            If rest.StartsWith(name) AndAlso rest.Length > name.Length AndAlso Directory.Exists(entry) Then
                Dim found As String = Walk(entry, rest.Substring(name.Length).TrimStart("/"c, "\"c))
                If found IsNot Nothing Then Return found
            End If
        Next
        Return Nothing
    End Function
End Module
