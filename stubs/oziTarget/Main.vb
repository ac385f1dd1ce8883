' Stand-in for the host program's shared state, which the extensions read and write.
Public Module Main
    ''' <summary>The open extensions, keyed by name.</summary>
    Public hsh As New Hashtable
    Public winW As Integer = Screen.PrimaryScreen.Bounds.Width
    Public winH As Integer = Screen.PrimaryScreen.Bounds.Height
    Public AltSim As Boolean
    ''' <summary>The simulated altitude in metres.</summary>
    Public _simAlt As Double
    ''' <summary>The map program's stand-in is always there.</summary>
    Public OEfound As Boolean = True
    Public T40 As Integer = 40
    Public T41 As Integer = 41
    Public T45 As Integer = 45

    ' GPS: degrees, metres and km/h.
    Public _Lat, _Lon, _Altitude, _Speed, _Track As Double
    ' Navigation to the goal: bearing in degrees, distance in metres.
    Public _Bearing, _Dist, _turnVal As Double
    Public _Turn, _Nav As Boolean
    Public _WptName As String = ""
    Public _wptLat, _wptLon, _WptElev As Double
    ''' <summary>The host's tick count.</summary>
    Public timer1Count As Integer
    Public OT_user As String = ""
    ''' <summary>The Pro Pack subscription, a billing flag: unpaid here.</summary>
    Public ext2 As Boolean = False
    Public appData As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "oziTarget")).FullName & Path.DirectorySeparatorChar
    Public flightwindsData As DataTable = New fWinds().Tables("flightwinds")

    ' Degrees of latitude and of longitude per kilometre, and the last calibrated map point.
    Public _latScale, _lonScale As Double
    Public mapKnown As Boolean
    Public mapZone, mapNS As String
    Public mapEasting, mapNorthing, mapLat, mapLon As Double

    Public MSCCallBackPtr As MapSingleClickCallback
    Public MOCCallBackPtr As ObjectClickCallback
    Public MSCDataLock As New Object
    Public MOCDataLock As New Object
    Public LastOType, LastOType3 As String
    Public LastX, LastY As Integer

    ''' <summary>
    ''' Reads the goal waypoint _WptName from the map program; with none of that name the goal stays.
    ''' </summary>
    Public Sub WptLocation()
        Dim wp = waypoints.Find(Function(w) w.Name = _WptName)
        If wp Is Nothing Then Exit Sub
        _wptLat = wp.Lat
        _wptLon = wp.Lon
        _WptElev = f2m(wp.AltitudeFt)
    End Sub

    ''' <summary>The altitude in whole feet.</summary>
    Public Function displayAltitude(metres As Double) As Double
        Return Math.Round(m2f(metres))
    End Function
End Module
