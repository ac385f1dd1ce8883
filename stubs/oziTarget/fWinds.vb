' Stand-in for the host program's winds data set.
Public Class fWinds
    Inherits DataSet

    Public Sub New()
        DataSetName = "fWinds"
        With Tables.Add("flightwinds").Columns
            .Add("Alt", GetType(Double))     ' ft
            .Add("Dir", GetType(Double))     ' degrees, where the wind comes from
            .Add("Spd", GetType(Double))     ' km/h
            .Add("Colour", GetType(Integer))
            .Add("Count", GetType(Integer))
            .Add("Sel", GetType(Boolean))
        End With
    End Sub
End Class
