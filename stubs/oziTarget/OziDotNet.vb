' Stand-in for the map program's API as the host wraps it. It keeps its tracks, waypoints and
' map in memory and draws nothing.
Imports System.Runtime.InteropServices
Imports ProjNet.CoordinateSystems
Imports ProjNet.CoordinateSystems.Transformations

Public Delegate Sub ObjectClickCallback(ByRef oType As String, lat As Double, lon As Double, ByRef utmZone As String,
                                        easting As Double, northing As Double, ByRef name As String)
Public Delegate Sub MapSingleClickCallback(oType As String, x As Integer, y As Integer, lat As Double, lon As Double,
                                           ByRef utmZone As String, easting As Double, northing As Double)

Friend Class Waypoint
    Public Name, Description As String
    Public Lat, Lon, AltitudeFt As Double
End Class

Public Module OziDotNet
    ' A track is the lines of its track file: six header lines, then lat,lon,break,altitude.
    Private ReadOnly tracks As New Dictionary(Of Integer, String())
    Friend ReadOnly waypoints As New List(Of Waypoint)
    Private mapPath As String = ""
    Private mapPathCopy As IntPtr
    ''' <summary>Where the map was last centred.</summary>
    Public centredLat, centredLon As Double

    Public Sub oziLoadTrackFile(track As Integer, file As String)
        tracks(track) = IO.File.ReadAllLines(file)
    End Sub

    Public Sub oziSaveTrackFile(track As Integer, file As String)
        IO.File.WriteAllLines(file, If(tracks.ContainsKey(track), tracks(track), New String() {}))
    End Sub

    Public Sub oziClearTrack(track As Integer)
        tracks.Remove(track)
    End Sub

    Public Sub oziShowTrack(track As Integer)
        ' A loaded track is already shown: there is nothing to draw.
    End Sub

    Public Sub oziSetTrackWidth(track As Integer, width As Integer)
        SetTrackHeaderField(track, 1, width)
    End Sub

    Public Sub oziSetTrackColor(track As Integer, colour As Integer)
        SetTrackHeaderField(track, 2, colour)
    End Sub

    ' The fifth header line holds 0,width,colour,name,...
    Private Sub SetTrackHeaderField(track As Integer, field As Integer, value As Integer)
        If Not tracks.ContainsKey(track) OrElse tracks(track).Length < 5 Then Exit Sub
        Dim fields As String() = tracks(track)(4).Split(","c)
        If fields.Length <= field Then Exit Sub
        fields(field) = value.ToString(CultureInfo.InvariantCulture)
        tracks(track)(4) = String.Join(",", fields)
    End Sub

    Public Sub oziCreateWP(name As String, symbol As Integer, lat As Double, lon As Double, altitudeFt As Double,
                           wpDate As Double, mapDisplayFormat As Integer, foreColor As Integer, backColor As Integer,
                           pointerDirection As Integer, garminDisplayFormat As Integer, proximityDistance As Double,
                           description As String, fontSize As Integer, fontStyle As Integer, symbolSize As Integer)
        waypoints.Add(New Waypoint With {.Name = name, .Lat = lat, .Lon = lon, .AltitudeFt = altitudeFt, .Description = description})
    End Sub

    ''' <summary>The waypoint's number, counted from 1; 0 when there is none of that name.</summary>
    Public Function oziGetWpNumberFromName(name As String) As Integer
        Return waypoints.FindIndex(Function(w) w.Name = name) + 1
    End Function

    Public Sub oziDeleteWpByName(name As String)
        Dim i As Integer = waypoints.FindIndex(Function(w) w.Name = name)
        If i >= 0 Then waypoints.RemoveAt(i)
    End Sub

    ''' <summary>Four header lines, then a line a waypoint; field 15 is the altitude in feet.</summary>
    Public Sub oziSaveWPfile(file As String)
        Dim lines As New List(Of String) From {"OziExplorer Waypoint File Version 1.1", "WGS 84", "Reserved 2", "Reserved 3"}
        For i As Integer = 0 To waypoints.Count - 1
            Dim w As Waypoint = waypoints(i)
            lines.Add(String.Format(CultureInfo.InvariantCulture, "{0},{1},{2},{3},0,0,1,3,0,65535,{4},0,0,0,{5},6,0,17",
                                    i + 1, w.Name, w.Lat, w.Lon, w.Description.Replace(",", " "), w.AltitudeFt))
        Next
        IO.File.WriteAllLines(file, lines)
    End Sub

    Public Function oziLoadMap(file As String) As Integer
        If Not IO.File.Exists(file) Then Return 0
        mapPath = file
        Return 1
    End Function

    ''' <summary>Points to an ANSI copy of the loaded map's path and returns its length.</summary>
    Public Function oziGetMapFilePath(ByRef path As IntPtr) As Integer
        If mapPathCopy <> IntPtr.Zero Then Marshal.FreeHGlobal(mapPathCopy)
        mapPathCopy = Marshal.StringToHGlobalAnsi(mapPath)
        path = mapPathCopy
        Return mapPath.Length
    End Function

    Public Sub oziCenterMapAtPosition(lat As Double, lon As Double)
        centredLat = lat
        centredLon = lon
    End Sub

    Public Sub oziRefreshMap()
        ' Nothing is drawn.
    End Sub

    Public Sub oziGetMapDatum(ByRef datum As String, ByRef length As Integer)
        datum = "WGS 84"
        length = datum.Length
    End Sub

    ''' <summary>UTM on WGS 84 (grid 1) to latitude and longitude.</summary>
    Public Sub oziConvertGrid2LL(grid As Integer, ByRef zone As String, ByRef northSouth As String, easting As Double,
                                 northing As Double, ByRef datum As String, ByRef lat As Double, ByRef lon As Double,
                                 ByRef a1 As Double, ByRef a2 As Double, ByRef a3 As Double, ByRef a4 As Double,
                                 ByRef a5 As Double, ByRef a6 As Double, ByRef a7 As Double)
        Dim utm = ProjectedCoordinateSystem.WGS84_UTM(CInt(Val(zone)), northSouth = "N")
        Dim toLL = New CoordinateTransformationFactory().CreateFromCoordinateSystems(utm, GeographicCoordinateSystem.WGS84)
        Dim ll As Double() = toLL.MathTransform.Transform(New Double() {easting, northing})
        lon = ll(0)
        lat = ll(1)
    End Sub

    ''' <summary>The stand-in has no elevation data: it returns 0 and leaves elevation as it is.</summary>
    Public Function oziGetElevation(lat As Double, lon As Double, ByRef elevation As Double, ByRef file As String, ByRef resolution As String) As Integer
        Return 0
    End Function

    ' There is no map window to click, so the click hooks never call back.
    Public Sub oziObjectClickON(callback As ObjectClickCallback)
    End Sub

    Public Sub oziObjectClickOFF()
    End Sub

    Public Sub oziMapSingleClickON(callback As MapSingleClickCallback)
    End Sub

    Public Sub oziMapSingleClickOFF()
    End Sub
End Module
