' Stand-in for the OTPP licence list, a licence server: it approves no one.
Public Class Class1
    ''' <summary>
    ''' 1 approves the user. The stand-in always answers 4, "not on the list".
    ''' </summary>
    Public Shared Function RegoStatus(user As String, proPack As Boolean) As Integer
        Return 4
    End Function
End Class
