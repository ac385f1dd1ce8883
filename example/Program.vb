' The host's part: opens the extension named by the first argument, star, descent or altsim.
Module Program
    Function Main(args As String()) As Integer
        Dim extension As Form
        Select Case If(args.Length > 0, args(0).ToLowerInvariant(), "")
            Case "star"
                extension = New star.StarFRM()
            Case "descent"
                extension = New DescentP.MainFrm()
            Case "altsim"
                extension = New AltSimExt.AltSimFrm()
            Case Else
                Console.Error.WriteLine("usage: mono example.exe star|descent|altsim")
                Return 2
        End Select
        Application.Run(extension)
        Return 0
    End Function
End Module
