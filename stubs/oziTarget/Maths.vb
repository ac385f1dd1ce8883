' Stand-in for the host program's maths and plot file.
Public Module Maths
    Private Const EarthRadiusKm As Double = 6371.0088

    Public Structure datumConv
        Dim lat As Double
        Dim lon As Double
    End Structure
    Public llNew As datumConv
    ''' <summary>The track file that PrepPlot starts and drawCircle adds to.</summary>
    Public plotStr As String

    ''' <summary>Where to put a form saved at that point.</summary>
    Public Function reposition(saved As Point) As Size
        Return New Size(saved)
    End Function

    Public Function degtorad(degrees As Double) As Double
        Return degrees * Math.PI / 180
    End Function

    Public Function kph2ms(kph As Double) As Double
        Return kph / 3.6
    End Function

    Public Function f2m(feet As Double) As Double
        Return feet * 0.3048
    End Function

    Public Function m2f(metres As Double) As Double
        Return metres / 0.3048
    End Function

    Public Function calcRecip(bearing As Double) As Double
        Return (bearing + 180) Mod 360
    End Function

    ''' <summary>A Windows RGB value, red in the low byte.</summary>
    Public Function ColourToRGB(argb As Integer) As Integer
        Dim c As Color = Color.FromArgb(argb)
        Return c.R Or (CInt(c.G) << 8) Or (CInt(c.B) << 16)
    End Function

    ''' <summary>Map datum to WGS 84; the stand-in's maps are on WGS 84 already.</summary>
    Public Sub WGS(lat As Double, lon As Double)
        llNew.lat = lat
        llNew.lon = lon
    End Sub

    ''' <summary>
    ''' The closest approach in metres to the goal if the present track is held; a goal more than
    ''' 90 degrees off the track is already past, so it stays at dist.
    ''' </summary>
    Public Function CPA(track As Double, turnVal As Double, turn As Boolean, dist As Double) As Double
        Dim off As Double = Math.Abs(((track - _Bearing) Mod 360 + 540) Mod 360 - 180)
        If off >= 90 Then Return dist
        Return dist * Math.Abs(Math.Sin(degtorad(off)))
    End Function

    Public Sub Calibration(lat As Double, lon As Double)
        _latScale = 180 / (Math.PI * EarthRadiusKm)
        _lonScale = _latScale / Math.Cos(degtorad(lat))
    End Sub

    Public Sub Calibration2()
        Calibration(_Lat, _Lon)
    End Sub

    Public Sub PrepPlot(name As String, width As Integer, colour As Integer)
        plotStr = String.Join(Environment.NewLine, "OziExplorer Track Point File Version 2.0", "WGS 84",
                              "Altitude is in Feet", "Reserved 3",
                              String.Format("0,{0},{1},{2},1,0,2,{1},-1,0", width, colour, name), "1") & Environment.NewLine
    End Sub

    ''' <summary>Adds a closed circle of that many steps round the point to plotStr.</summary>
    Public Sub drawCircle(points As Integer, lat As Double, lon As Double, radiusKm As Double)
        For i As Integer = 0 To points
            Dim a As Double = 2 * Math.PI * i / points
            plotStr &= String.Format(CultureInfo.InvariantCulture, "{0},{1},{2},-777{3}", lat + Math.Cos(a) * radiusKm * _latScale,
                                     lon + Math.Sin(a) * radiusKm * _lonScale, If(i = 0, 1, 0), Environment.NewLine)
        Next
    End Sub
End Module
