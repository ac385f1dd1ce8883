' Stand-in for the OnOFF library's toggle button: a CheckBox that shows its ON or OFF text and,
' with Indication, its ON or OFF colour.
Public Class onOffBTN
    Inherits CheckBox

    Private onColor As Color = Color.DarkSeaGreen
    Private offColor As Color = Color.Crimson
    Private onText As String = "ON"
    Private offText As String = "OFF"
    Private indicate As Boolean

    Public Property checkedONColor As Color
        Get
            Return onColor
        End Get
        Set(value As Color)
            onColor = value
            ShowState()
        End Set
    End Property

    Public Property checkedOFFColor As Color
        Get
            Return offColor
        End Get
        Set(value As Color)
            offColor = value
            ShowState()
        End Set
    End Property

    Public Property CheckTextON As String
        Get
            Return onText
        End Get
        Set(value As String)
            onText = value
            ShowState()
        End Set
    End Property

    Public Property CheckTextOFF As String
        Get
            Return offText
        End Get
        Set(value As String)
            offText = value
            ShowState()
        End Set
    End Property

    Public Property Indication As Boolean
        Get
            Return indicate
        End Get
        Set(value As Boolean)
            indicate = value
            ShowState()
        End Set
    End Property

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        ShowState()
    End Sub

    Protected Overrides Sub OnCheckedChanged(e As EventArgs)
        ShowState()
        MyBase.OnCheckedChanged(e)
    End Sub

    Private Sub ShowState()
        Text = If(Checked, onText, offText)
        If indicate Then
            BackColor = If(Checked, onColor, offColor)
            FlatAppearance.CheckedBackColor = BackColor
        End If
    End Sub
End Class
