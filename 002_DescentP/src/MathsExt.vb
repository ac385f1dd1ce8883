Option Explicit On
Option Strict On
Imports System.Text
Imports oziTarget.Main


Module MathsExt

    Public ctr As Integer = 1

    ''' <summary> Vertical speed display unit: ft/min &lt;-&gt; m/s. </summary>
    Public Const FtPerMinToMsFactor As Double = 0.00508
    ''' <summary>
    ''' This is 1 / 0.00508.
    ''' </summary>
    Public Const MsToFtPerMinFactor As Double = 196.85039370078738
    ''' <summary> Threshold to distinguish Vspeed in m/s vs ft/min when switching units. </summary>
    Public Const VspeedMsMaxTypical As Double = 25.0

    Public Structure datumConv
        Dim lat As Double
        Dim lon As Double
    End Structure
    Public llNew As datumConv

    Public d1 As Double, d2 As Double, d3 As Double
    Public fwdAz As Double
    Public lastGroup As Integer
    Public plotStr As String
    Public plotStr2 As String
    Private plotBuilder As StringBuilder

    Public Sub prepPlot(ByVal name As String, ByVal trkW As Integer, ByVal trkC As Integer, ByVal lineStyle As Integer)
        plotBuilder = New System.Text.StringBuilder()

        plotBuilder.AppendLine("OziExplorer Track Point File Version 2.0")
        plotBuilder.AppendLine("WGS 84")
        plotBuilder.AppendLine("Altitude is in Feet")
        plotBuilder.AppendLine("Reserved 3")
        ' Fields are separated by commas, so a name containing a comma would shift the fields that
        ' follow it.
        plotBuilder.Append("0,").Append(trkW).Append(","c).Append(trkC).Append(","c).Append(name).Append(",1,0,2,").Append(trkC).Append(",-1,").Append(lineStyle).AppendLine()
        plotBuilder.AppendLine("1")
    End Sub
    ''' <summary>
    ''' Must follow prepPlot, which creates plotBuilder. The invariant culture writes '.' as the
    ''' decimal point.
    ''' </summary>
    Public Sub writePlot(ByVal lat As Double, ByVal lon As Double, ByVal brk As Integer, ByVal alt As Double)
        Dim ddec = New Decimal(lat)
        Dim ldec = New Decimal(lon)
        Dim altDec As New Decimal(alt)

        Dim dStr = ddec.ToString(System.Globalization.CultureInfo.InvariantCulture)
        Dim lStr = ldec.ToString(System.Globalization.CultureInfo.InvariantCulture)
        Dim altStr = altDec.ToString(System.Globalization.CultureInfo.InvariantCulture)

        plotBuilder.Append(dStr).Append(","c).Append(lStr).Append(","c).Append(brk).Append(","c).Append(altStr).AppendLine()
    End Sub

    ''' <summary>
    ''' Adds a closed circle of that many steps round the point, radius in km, through writePlot.
    ''' </summary>
    Public Sub drawCircle(ByVal points As Integer, ByVal lat As Double, ByVal lon As Double, ByVal radius As Double)
        For i As Integer = 0 To points
            Dim a As Double = 2 * Math.PI * i / points
            writePlot(lat + Math.Cos(a) * radius * _latScale, lon + Math.Sin(a) * radius * _lonScale, If(i = 0, 1, 0), -777)
        Next
    End Sub

    Public Function GetPlotFileText() As String
        If plotBuilder Is Nothing Then
            Return If(plotStr, String.Empty)
        End If

        plotStr = plotBuilder.ToString()
        Return plotStr
    End Function


    Public Sub Calibration(lat As Double, lon As Double, ByRef UTMzone As String,
                           easting As Double, northing As Double)
        ' These locals hide the module fields d1 and d2, which this routine leaves unchanged.
        Dim d1, d2 As Double, NS As String
        ' A latitude of exactly 0 is given "S".
        If lat > 0 Then
            NS = "N"
        Else
            NS = "S"
        End If

        Dim oldLat, oldLong, armOverride, cl, rf, fe, ff, latd, old As Double
        Dim datum As String = ""
        Call oziGetMapDatum(datum, 0)
        ' mid point
        Call oziConvertGrid2LL(1, UTMzone, NS, easting, northing + 5000.0R, datum, latd, oldLong, armOverride, cl, rf, fe, ff, old, oldLat)
        d2 = latd
        _latScale = CDbl(CStr((lat - d2) / 5))
        Call oziConvertGrid2LL(1, UTMzone, NS, easting + 5000.0R, northing, datum, latd, oldLong, armOverride, cl, rf, fe, ff, old, oldLat)
        d1 = oldLong
        _lonScale = CDbl(CStr((lon - d1) / 5))

        ' set as known
        mapKnown = True
        mapZone = UTMzone
        mapNS = NS
        mapEasting = easting
        mapNorthing = northing
        mapLat = lat
        mapLon = lon
        ' track location
        Call oziRefreshMap()
    End Sub

    ''' <summary> Unit suffix for vertical speed: "m/s" or "ft/min". </summary>
    Public Function VspeedUnitSuffix(ByVal useMs As Boolean) As String
        If useMs Then Return "m/s"
        Return "ft/min"
    End Function

    ''' <summary> Normalise a vertical speed value to m/s based on display unit. </summary>
    Public Function VspeedToMps(ByVal speed As Double, ByVal useMs As Boolean) As Double
        If useMs Then Return speed
        Return speed * FtPerMinToMsFactor
    End Function

    ''' <summary> Convert ft/min to m/s. </summary>
    Public Function FtPerMinToMs(ByVal ftPerMin As Double) As Double
        Return ftPerMin * FtPerMinToMsFactor
    End Function

    ''' <summary> Convert m/s to ft/min. </summary>
    Public Function MsToFtPerMin(ByVal ms As Double) As Double
        Return ms * MsToFtPerMinFactor
    End Function

    ''' <summary> Convert a speed value across the current unit toggle. Values already in the target range are left untouched. </summary>
    Public Function ConvertVspeedForUnitToggle(ByVal speed As Double, ByVal toMs As Boolean) As Double
        If toMs Then
            ' A value above 25 is taken to be ft/min and one of 25 or below to be m/s, so the
            ' toggle fixes values already in the target unit. For example, 1000 ft/min becomes
            ' 5.08, rounded to 5.1 m/s, and 5 m/s becomes 984.25, rounded to 984 ft/min.
            If speed > VspeedMsMaxTypical Then Return Math.Round(FtPerMinToMs(speed), 1)
            Return speed
        End If
        ' toFtMin
        If speed <= VspeedMsMaxTypical Then Return Math.Round(MsToFtPerMin(speed), 0)
        Return speed
    End Function

    ''' <summary> Snap vertical speed to a sensible stepper value. </summary>
    Public Function SnapVspeed(ByVal speed As Double, ByVal useMs As Boolean) As Double
        If useMs Then Return Math.Round(speed * 10.0R) / 10.0R

        ' Math.Round rounds halves to even, so 75 snaps to 100 and 125 also snaps to 100. The
        ' floor of 50 matches the ft/min control minimum.
        Dim snapped As Double = Math.Round(speed / 50.0R) * 50.0R
        If snapped < 50 Then snapped = 50
        Return snapped
    End Function

    ''' <summary> Apply the correct numeric limits to the vertical-speed NumericUpDown for the chosen unit. </summary>
    Public Sub ApplyVspeedNumericLimits(ByVal nud As System.Windows.Forms.NumericUpDown, ByVal useMs As Boolean)
        ' Setting Minimum and Maximum clamps the control's current Value into the new range, so a
        ' value of 1000 becomes 21 unless it is converted first.
        If useMs Then
            nud.DecimalPlaces = 1
            nud.Increment = 0.1D
            nud.Minimum = 0.5D
            nud.Maximum = 21.0D
        Else
            nud.DecimalPlaces = 0
            nud.Increment = 50.0D
            nud.Minimum = 50.0D
            nud.Maximum = 4000.0D
        End If
    End Sub

End Module
