Imports System.Globalization
Imports System.Threading
Imports System.Reflection.Assembly

Imports System.IO
Imports System.Text
Imports System.Runtime.InteropServices
Imports oziTarget
Imports OTGeo

Public Class StarFRM

    ''' <summary>
    ''' Working values for one FormUpdate pass, all in metres once converted: _GoalMSL is the goal
    ''' elevation, _BAL the current altitude, _D the horizontal distance and _R the 3D result from
    ''' Calc3D.
    ''' </summary>
    Dim _GoalMSL As Double
    Dim _SLMSL As Double
    Dim _SL As Double
    Dim _LWR As Double
    Dim _BAL As Double
    Dim _R As Double
    Dim _D As Double

    ''' <summary>
    ''' Declared As Object, so arithmetic on these is late-bound. deltaG is the current altitude
    ''' minus the goal elevation, so it is positive when above the goal.
    ''' </summary>
    Dim deltaG, deltaS As Object

    Dim _AGL As Double
    Dim _AGLM As Double
    Dim _LWRM As Double

    Dim resultTXT As String
    Dim SepTXT As String
    Dim GoalTXT As String
    Dim GoalDetailTXT As String
    Dim rodG As String
    Dim rodS As String

    Dim cOType As String
    Dim cLat As Double
    Dim cLon As Double
    Dim cUTMZone As String
    Dim cEasting As Double
    Dim cNorthing As Double
    Dim cName As String
    Dim wpNumber As Integer
    Dim Elev As Double
    Dim wpElev As Double
    Dim efname As String
    Dim eRes As String
    Dim A As Double
    Dim B2 As Double
    ''' <summary>
    ''' Set only by CheckOTPP and CheckRego, and FormUpdate shows nothing while it is False.
    ''' </summary>
    Dim registered As Boolean = False
    Dim zone As String
    Dim WPname As String
    Dim lat As Double
    Dim lon As Double
    Dim east As Double
    Dim north As Double


    Private Const DefaultMapPath As String = "C:\OziExplorer\Maps\Internet Maps\Internet Maps.map"


    Dim map1 As String
    Dim map2 As String

    ''' <summary>
    ''' Remembers which map MapBtn loaded last, and decides the toggle when the loaded map matches
    ''' neither stored path.
    ''' </summary>
    Dim cMap As String = "map1"


    Dim dataLength As Integer

    ''' <summary>
    ''' Raised while SetMapUriFullPath rewrites a box, so MapUri_Resize does not re-enter and
    ''' rewrite the same box.
    ''' </summary>
    Private _mapUriUpdatingDisplay As Boolean = False

    Private ReadOnly osk As String = "C:\Windows\System32\osk.exe"
    ''' <summary>
    ''' The shell function shortens a path in place to fit a pixel width, so the buffer it receives
    ''' must be writable and large enough.
    ''' </summary>
    <DllImport("shlwapi.dll", CharSet:=CharSet.Auto)> _
    Private Shared Function PathCompactPath(hDC As IntPtr, _
                                            pszPath As System.Text.StringBuilder, _
                                            dx As UInteger) As Boolean
    End Function
    Public Declare Function Wow64DisableWow64FsRedirection Lib "kernel32" (ByRef _
       oldvalue As Long) As Boolean

    Public Declare Function Wow64EnableWow64FsRedirection Lib "kernel32" (ByRef _
      oldvalue As Long) As Boolean
    ''' <summary>
    ''' Flat list filled by WaypointList. Each data row adds its fields 1 to 4 and field 15 in
    ''' order, so a waypoint's name is followed by its latitude and longitude.
    ''' </summary>
    Private ReadOnly wptList As New List(Of String)()


    ''' <summary>
    ''' Gives an empty map setting the default path, so later code never works from an empty stored
    ''' path.
    ''' </summary>
    Private Sub EnsureMapSettings()
        If String.IsNullOrEmpty(My.Settings.Map1) Then
            My.Settings.Map1 = DefaultMapPath
        End If
        If String.IsNullOrEmpty(My.Settings.Map2) Then
            My.Settings.Map2 = DefaultMapPath
        End If
    End Sub

    ''' <summary>
    ''' Clearing the designer bindings first stops them from writing the shortened display text back
    ''' into the settings.
    ''' </summary>
    Private Sub SetupMapUriBoxes()
        EnsureMapSettings()
        Map1URI.DataBindings.Clear()
        Map2URI.DataBindings.Clear()
        SetMapUriFullPath(Map1URI, My.Settings.Map1, "Map1")
        SetMapUriFullPath(Map2URI, My.Settings.Map2, "Map2")
    End Sub

    ''' <summary>
    ''' Reads the full paths, not the shortened display, into map1 and map2 before any comparison or
    ''' map load.
    ''' </summary>
    Private Sub RefreshMapPaths()
        EnsureMapSettings()
        map1 = GetMapUriFullPath(Map1URI, My.Settings.Map1)
        map2 = GetMapUriFullPath(Map2URI, My.Settings.Map2)
    End Sub

    ''' <summary>
    ''' Full path lookup in order: typed text, then Tag, then the setting. Text holding "..." is the
    ''' display form from FormatMapUriDisplay and is never taken as a path.
    ''' </summary>
    Private Function GetMapUriFullPath(tb As TextBox, settingFallback As String) As String
        Dim txt = tb.Text.Trim()
        If txt.Length > 0 AndAlso Not txt.Contains("...") Then
            Return txt
        End If
        If tb.Tag IsNot Nothing Then
            Dim tagPath = CStr(tb.Tag).Trim()
            If tagPath.Length > 0 Then
                Return tagPath
            End If
        End If
        Return If(settingFallback, "").Trim()
    End Function

    ''' <summary>
    ''' On empty input this returns "". A path with no file name part, such as one ending in a
    ''' separator, comes back unchanged. Otherwise the shell shortens it to the box's client width.
    ''' If the box has no handle yet, or the call fails, the result is "..." plus the file name.
    ''' That "..." is what lets GetMapUriFullPath fall back to Tag instead of reading the display as
    ''' a path.
    ''' </summary>
    Private Function FormatMapUriDisplay(fullPath As String, textBox As TextBox) As String
        If String.IsNullOrWhiteSpace(fullPath) Then
            Return ""
        End If
        fullPath = fullPath.Trim()
        Dim fileName = Path.GetFileName(fullPath)
        If fileName.Length = 0 Then
            Return fullPath
        End If

        If textBox IsNot Nothing AndAlso textBox.IsHandleCreated Then
            Try
                ' Capacity is at least 260 characters, the classic Windows path limit, because the
                ' API writes its result into this buffer.
                Dim sb As New System.Text.StringBuilder(fullPath, Math.Max(fullPath.Length + 1, 260))
                ' The width is in pixels. With no device context the screen's font measures the text.
                Dim maxWidth As UInteger = CUInt(textBox.ClientSize.Width)
                If PathCompactPath(IntPtr.Zero, sb, maxWidth) Then
                    Dim compacted = sb.ToString()
                    If Not String.IsNullOrEmpty(compacted) Then
                        Return compacted
                    End If
                End If
            Catch
            End Try
        End If

        ' A bare file name has nothing to shorten, so it is shown without the "..." prefix.
        If fullPath.Equals(fileName, StringComparison.OrdinalIgnoreCase) Then
            Return fileName
        End If
        Return "..." & fileName
    End Function

    ''' <summary>
    ''' Tag and the tooltip always get the full trimmed path. The text shows the full path only
    ''' while the box has focus, so it can be edited, and the shortened form otherwise.
    ''' </summary>
    Private Sub SetMapUriFullPath(tb As TextBox, fullPath As String, settingKey As String)
        fullPath = If(fullPath, "").Trim()
        tb.Tag = fullPath
        ToolTip1.SetToolTip(tb, fullPath)
        _mapUriUpdatingDisplay = True
        Try
            If tb.Focused Then
                tb.Text = fullPath
            Else
                tb.Text = FormatMapUriDisplay(fullPath, tb)
            End If
        Finally
            _mapUriUpdatingDisplay = False
        End Try
        ' The setting is written after the box, as Mono's DataBindings.Clear leaves the designer
        ' binding writing the box's text into it.
        Select Case settingKey
            Case "Map1"
                My.Settings.Map1 = fullPath
            Case "Map2"
                My.Settings.Map2 = fullPath
        End Select
    End Sub

    ''' <summary>
    ''' Called on Enter so the user edits the real path rather than the shortened display.
    ''' </summary>
    Private Sub RestoreMapUriForEdit(tb As TextBox)
        If tb.Tag IsNot Nothing Then
            Dim fullPath = CStr(tb.Tag).Trim()
            If fullPath.Length > 0 Then
                tb.Text = fullPath
            End If
        End If
    End Sub

    ''' <summary>
    ''' A result of zero or less from the map call is taken as no map loaded, giving "". Otherwise
    ''' the returned pointer is read as an ANSI string.
    ''' </summary>
    Private Function GetCurrentOziMapPath() As String
        Dim p As IntPtr
        Dim r = oziGetMapFilePath(p)
        If r <= 0 Then
            Return ""
        End If
        Return Marshal.PtrToStringAnsi(p)
    End Function

    ''' <summary>
    ''' Both paths are expanded to full form so relative and absolute spellings of one file compare
    ''' equal, ignoring case. GetFullPath throws on malformed paths, so the catch falls back to a
    ''' plain trimmed comparison. An empty path never matches, so an empty current map cannot equal
    ''' an empty setting.
    ''' </summary>
    Private Shared Function PathsEqual(pathA As String, pathB As String) As Boolean
        If String.IsNullOrWhiteSpace(pathA) OrElse String.IsNullOrWhiteSpace(pathB) Then
            Return False
        End If
        Try
            Return String.Equals(Path.GetFullPath(pathA.Trim()), Path.GetFullPath(pathB.Trim()), StringComparison.OrdinalIgnoreCase)
        Catch
            Return String.Equals(pathA.Trim(), pathB.Trim(), StringComparison.OrdinalIgnoreCase)
        End Try
    End Function

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' CDbl calls elsewhere in this form parse with this culture, so stored numbers are
        ' expected to use "." as the decimal separator.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("En", True)
        Timer1.Interval = 100
        Timer1.Start()
        Me.TopMost = True
        ''''''''' Locations
        Me.Location = My.Settings.LP_Locn
        Resultval.BackColor = Color.Plum
        Rlbl.BackColor = Color.DarkSeaGreen


        Dim vs As String = GetExecutingAssembly.GetName.Version.ToString
        Me.Text = "3D Star v" & vs.Substring(0, vs.Length - 2)
        VersionLbl.Text = "Version " & vs.Substring(0, vs.Length - 2)

        ' Main.hsh marks this window as open. Form_Closing removes the key again.
        If Not Main.hsh.ContainsKey("3D Star") Then Main.hsh.Add("3D Star", "Open")
        WptLocation()
        SetupMapUriBoxes()
        RefreshMapPaths()
        ' Treats the window as on map2 only when the loaded map matches the second stored path,
        ' and as on map1 in every other case.
        If PathsEqual(GetCurrentOziMapPath(), map2) Then
            cMap = "map2"
        Else
            cMap = "map1"
        End If
        ' Runs last, and until it sets registered, FormUpdate only clears the screen.
        CheckOTPP()

    End Sub
    Private Sub Form_Closing(sender As Object, e As EventArgs) Handles Me.FormClosing
        Main.hsh.Remove("3D Star")
        ''''' Location
        My.Settings.LP_Locn = Me.Location
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Saves the window position on every move, so it survives a close that skips Form_Closing.
    ''' </summary>
    Private Sub EXT_LocationChanged(sender As Object, e As EventArgs) Handles Me.LocationChanged
        My.Settings.LP_Locn = Me.Location
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Runs on every Timer1 tick, which Form_Load sets to 100 ms. The three checks below blank the
    ''' display instead of showing stale or partial figures.
    ''' </summary>
    Private Sub FormUpdate() Handles Timer1.Tick

        Dim gv As Double
        Dim sv As String

        If Not registered Then
            ClearScreen()
            Exit Sub
        End If
        If Not OEfound Then
            ClearScreen()
            Exit Sub
        End If
        If Not _Nav Then
            ClearScreen()
            Exit Sub
        End If

        Elev = _WptElev

        '''''''' Ensure Wpt details are available
        If timer1Count Mod 20 <> 0 Then WptLocation()


        '''''''' Get Goals
        Dim sloperes As Double
        ' If the stored elevation is not a number, the setting is cleared. The check below then
        ' sees "" and uses the waypoint's own elevation, _WptElev, instead.
        Try
            If Not String.IsNullOrEmpty(My.Settings.WptElevation) Then
                gv = CDbl(My.Settings.WptElevation)
            Else
                gv = 0
            End If
        Catch ex As Exception
            My.Settings.WptElevation = ""
        End Try
        sv = My.Settings.sVal
        If String.IsNullOrEmpty(sv) Then
            sv = "0"
        End If


        If My.Settings.WptElevation <> "" Then
            _GoalMSL = CDbl(My.Settings.WptElevation)
            ' When eUnits is False, the typed value is passed through f2m before use.
            If Not My.Settings.eUnits Then
                _GoalMSL = f2m(My.Settings.WptElevation)
            End If
        Else
            _GoalMSL = Elev
        End If

        _D = _Dist
        _BAL = _Altitude
        deltaG = _BAL - _GoalMSL

        ' deltaG is rounded to whole metres before display. A positive value means above the goal
        ' and shows a down arrow; zero or negative shows an up arrow. The text always shows the
        ' absolute value, e.g. 1500 m altitude with a 1200 m goal gives deltaG 300, a down arrow
        ' and "300 m".
        sloperes = Math.Round(deltaG, 0)
        If Not My.Settings.aUnits Then ''''' Feet units
            If sloperes > 0 Then
                arrow2.Image = My.Resources.down_30
                GoalVal.Text = Math.Abs(Math.Round(m2f(sloperes), 0)) & " ft"
            Else
                arrow2.Image = My.Resources.up_30
                GoalVal.Text = Math.Abs(Math.Round(m2f(sloperes), 0)) & " ft"
            End If

        Else
            If sloperes > 0 Then
                arrow2.Image = My.Resources.down_30
                GoalVal.Text = Math.Abs(sloperes) & " m"
            Else
                arrow2.Image = My.Resources.up_30
                GoalVal.Text = Math.Abs(sloperes) & " m"
            End If
        End If

        Calc3D()
        ' ROD is skipped on ticks where timer1Count is a multiple of 10, so rodG keeps its
        ' previous text on those ticks.
        If timer1Count Mod 10 = 0 Then

        Else
            ROD()
        End If

        rateOfDescent2.Text = rodG

        Try
            ' cga is the straight-line distance from the closest-approach distance css combined
            ' with the height difference. For example, css 400 and deltaG 300 give "500m (+100m)".
            ' A css of 0 shows dashes, and any exception leaves the previous text.
            Dim css As Double = CPA(_Track, _turnVal, _Turn, _Dist)
            Dim cga As Double = Math.Sqrt((css ^ 2) + (deltaG ^ 2))
            If css = 0 Then
                est_result.Text = "----"
            Else
                est_result.Text = Math.Round(cga, 0) & "m (" & "+" & Math.Round(cga - css, 0) & "m" & ")"
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Needs deltaG already set for this tick. For example, _D 400 m and deltaG 300 m give _R = 500
    ''' m.
    ''' </summary>
    Private Sub Calc3D()

        _R = Math.Sqrt((_D ^ 2) + (deltaG ^ 2))
        Rlbl.Text = "3D"
        Resultval.Text = Math.Round(_R, 0) & " m"
        Resultval.BackColor = Color.Plum
        Rlbl.BackColor = Color.Plum
        settingsBTN.BackColor = Color.Plum
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs)

        MOCCallBackPtr = AddressOf MOCClickCallback
        oziObjectClickON(MOCCallBackPtr)

    End Sub
    ''' <summary>
    ''' Stores the clicked object under MOCDataLock, turns click capture off, then asks for the
    ''' terrain elevation at the clicked point. That elevation goes through m2f and into the
    ''' elevation box, rounded to a whole number.
    ''' </summary>
    Public Sub MOCClickCallback(ByRef thisOType As String, ByVal thisLat As Double, ByVal thisLon As Double, ByRef thisUTMZone As String, ByVal thiseasting As Double, ByVal thisnorthing As Double, ByRef thissName As String)

        SyncLock MOCDataLock
            cOType = thisOType
            cUTMZone = thisUTMZone
            cName = thissName
            cLat = thisLat
            cLon = thisLon
            cEasting = thiseasting
            cNorthing = thisnorthing
        End SyncLock

        oziObjectClickOFF()
        wpNumber = oziGetWpNumberFromName(cName)

        oziGetElevation(cLat, cLon, wpElev, efname, eRes)
        wpElevation.Text = Math.Round(m2f(wpElev), 0)

    End Sub
    Private Sub ClearElev_Click(sender As Object, e As EventArgs)
        wpElevation.Text = ""
        P3.Visible = False
    End Sub
    ''' <summary>
    ''' B2 is the part of the distance to the waypoint that lies along the current track: for track
    ''' 90 and bearing 60, A is 30 degrees, so 1000 m gives about 866 m. At a speed of 10 m/s that
    ''' takes about 86.6 s, so a 300 m height difference needs about 3.46 m/s.
    ''' </summary>
    Private Sub ROD()
        A = _Track - _Bearing
        B2 = ((Math.Cos(degtorad(A))) * _Dist)

        ' Double division is used throughout, so a zero speed gives an infinite time and a rate of
        ' 0 rather than an exception.
        Dim v As Double = kph2ms(_Speed)

        Dim s As Double = Math.Abs(B2 / v)
        Dim rodtmpG As Double = Math.Abs((deltaG / Math.Abs(s)))
        Dim rodtmpS As Double = Math.Abs((deltaS / Math.Abs(s)))

        If My.Settings.dUnits = True Then
            rodG = Math.Round(rodtmpG, 2) & " m/s"
            rodS = Math.Round(rodtmpS, 2) & " m/s"
        Else
            ' Multiplying by 196.850394 converts metres per second to feet per minute.
            rodG = Math.Round(rodtmpG * 196.850394, 0) & " ft/m"
            rodS = Math.Round(rodtmpS * 196.850394, 0) & " ft/m"
        End If

    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs)
        P3.Visible = False
    End Sub
    Private Sub Label9_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If Nosk.Visible = False Then
            Nosk.Visible = True
        Else
            Nosk.Visible = False
        End If
    End Sub
    Private Sub ClearBtn_Click(sender As Object, e As EventArgs) Handles ClearBtn.Click

        oziClearTrack(T45)
        oziRefreshMap()

    End Sub

    ''' <summary>
    ''' The file dialog opens in the folder of the map currently loaded, or in the default folder
    ''' when none is loaded. Settings are saved even when the dialog is cancelled.
    ''' </summary>
    Private Sub Map1Button_Click(sender As Object, e As EventArgs) Handles Map1Button.Click

        Dim pdetails As IntPtr
        Dim oziresult As Integer
        oziresult = oziGetMapFilePath(pdetails)
        map1 = If(oziresult > 0, Marshal.PtrToStringAnsi(pdetails), "")
        Debug.WriteLine("map detaisl: " & map1)

        Dim ofd As New OpenFileDialog
        With ofd
            .InitialDirectory = If(map1 = "", "", Path.GetDirectoryName(map1))
            .Title = "Select the main map file"
            .Filter = "Map files|*.map"
        End With
        If ofd.ShowDialog() <> DialogResult.Cancel Then
            SetMapUriFullPath(Map1URI, ofd.FileName, "Map1")
        End If
        My.Settings.Save()

    End Sub

    Private Sub YouBtn_Click(sender As Object, e As EventArgs) Handles YouBtn.Click
        oziCenterMapAtPosition(_Lat, _Lon)
    End Sub

    ''' <summary>
    ''' If the loaded map is one of the two stored maps, this switches to the other. If it is
    ''' neither, it flips from whichever map cMap last recorded. After loading, the view is centred
    ''' on the waypoint.
    ''' </summary>
    Private Sub MapBtn_Click(sender As Object, e As EventArgs) Handles MapBtn.Click

        RefreshMapPaths()
        Dim curMap As String = GetCurrentOziMapPath()
        Dim newMap As String
        If PathsEqual(curMap, map1) Then
            newMap = map2
            cMap = "map2"
        ElseIf PathsEqual(curMap, map2) Then
            newMap = map1
            cMap = "map1"
        ElseIf cMap = "map2" Then
            newMap = map1
            cMap = "map1"
        Else
            newMap = map2
            cMap = "map2"
        End If

        oziLoadMap(newMap)

        oziCenterMapAtPosition(_wptLat, _wptLon)

    End Sub
    Private Sub SettingsBTN_Click(sender As Object, e As EventArgs) Handles settingsBTN.Click

        If SettingsB.Visible = True Then
            SettingsB.Visible = False
        Else
            SettingsB.Visible = True
        End If

    End Sub

    Private Sub Osk_Click(sender As Object, e As EventArgs) Handles Osk9.Click, Osk8.Click, Osk7.Click, Osk6.Click, Osk5.Click, Osk4.Click, Osk3.Click, Osk2.Click, Osk1.Click, Osk0.Click
        ' The digit comes from the button's name, e.g. Osk7 appends "7". The name is read
        ' late-bound from sender.
        wpElevation.Text = wpElevation.Text & Replace(sender.name, "Osk", Nothing)
    End Sub
    Private Sub OskClear_Click(sender As Object, e As EventArgs) Handles OskClear.Click, OskBack.Click
        If sender Is OskClear Then wpElevation.Clear()
        If sender Is OskBack AndAlso wpElevation.Text.Length > 0 Then
            wpElevation.Text = wpElevation.Text.Substring(0, wpElevation.Text.Length - 1)
        End If
    End Sub

    ''' <summary>
    ''' Without the extension DLL, every panel stays hidden and registered stays False. Any
    ''' exception here is swallowed, leaving the current state.
    ''' </summary>
    Private Sub CheckOTPP()
        Try
            If Not File.Exists(Application.StartupPath.ToString & "\Extensions\OTPP.dll") Then
                Debug.WriteLine("OTPP missing")
                P1.Visible = False
                P2.Visible = False
                P3.Visible = False
                P4.Visible = False
                registered = False
                Notes.Visible = True
                Notes.Text = "Approved use list missing"
            Else
                CheckRego() '''' Checks on map of users
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' status starts at 4, so if the call to RegoStatus throws, this shows "Not approved for use".
    ''' A status of 1 shows the panels. Statuses 2 to 4 hide them, each with its own note. Any other
    ''' value leaves the panels and registered unchanged.
    ''' </summary>
    Private Sub CheckRego()
        Dim status As Integer = 4
        Try
            Debug.WriteLine("Test OT user = " & OT_user)
            status = OTPP.Class1.RegoStatus(OT_user, ext2)
        Catch ex As Exception
            Debug.WriteLine("OTPP not found: Status = " & status)
        End Try
        Debug.WriteLine("Rego Status: " & status)
        If status = 1 Then
            Debug.WriteLine("Registration OKAY")
            P1.Visible = True
            P2.Visible = True
            P3.Visible = True
            P4.Visible = True
            registered = True
            Notes.Visible = False
        End If

        If status = 2 Or registered = 4 Then
            Debug.WriteLine("Expired Date Check failed")
            P1.Visible = False
            P2.Visible = False
            P3.Visible = False
            P4.Visible = False
            registered = False
            Notes.Visible = True
            Notes.Text = "Limited use expired"
        End If

        If status = 3 Then
            Debug.WriteLine("No Pro pack")
            P1.Visible = False
            P2.Visible = False
            P3.Visible = False
            P4.Visible = False
            registered = False
            Notes.Visible = True
            Notes.Text = "ProPack subscription required"
        End If
        If status = 4 Then
            Debug.WriteLine("Not on list")
            P1.Visible = False
            P2.Visible = False
            P3.Visible = False
            P4.Visible = False
            registered = False
            Notes.Visible = True
            Notes.Text = "Not approved for use"
        End If
    End Sub

    ''' <summary>
    ''' If the waypoint is not found, lat and lon keep their earlier values, so the map centres on
    ''' the last known point.
    ''' </summary>
    Private Sub GoalBtn_Click(sender As Object, e As EventArgs) Handles GoalBtn.Click
        WptDetails()
        oziCenterMapAtPosition(lat, lon)


    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        If File.Exists(Application.StartupPath.ToString & "\Extensions\3D Star Readme.txt") Then
            Process.Start("notepad.exe", Application.StartupPath.ToString & "\Extensions\3D Star Readme.txt")
        Else
            MsgBox("Sorry, the 3D Star Readme.txt file is not available", MsgBoxStyle.MsgBoxSetForeground)
        End If

    End Sub

    Private Sub Map2Button_Click(sender As Object, e As EventArgs) Handles Map2Button.Click

        Dim pdetails As IntPtr
        Dim oziresult As Integer
        oziresult = oziGetMapFilePath(pdetails)
        map2 = If(oziresult > 0, Marshal.PtrToStringAnsi(pdetails), "")
        Debug.WriteLine("map detaisl: " & map2)

        Dim ofd As New OpenFileDialog
        With ofd
            .InitialDirectory = If(map2 = "", "", Path.GetDirectoryName(map2))
            .Title = "Select the secondary map file"
            .Filter = "Map files|*.map"
        End With
        If ofd.ShowDialog() <> DialogResult.Cancel Then
            SetMapUriFullPath(Map2URI, ofd.FileName, "Map2")
        End If
        My.Settings.Save()
    End Sub

    Private Sub MapUri_Enter(sender As Object, e As EventArgs) Handles Map1URI.Enter, Map2URI.Enter
        RestoreMapUriForEdit(CType(sender, TextBox))
    End Sub

    Private Sub MapUri_Leave(sender As Object, e As EventArgs) Handles Map1URI.Leave, Map2URI.Leave
        Dim tb = CType(sender, TextBox)
        Dim key As String = If(tb Is Map1URI, "Map1", "Map2")
        Dim settingFallback As String = If(key = "Map1", My.Settings.Map1, My.Settings.Map2)
        SetMapUriFullPath(tb, GetMapUriFullPath(tb, settingFallback), key)
    End Sub

    Private Sub MapUri_Resize(sender As Object, e As EventArgs) Handles Map1URI.Resize, Map2URI.Resize
        If _mapUriUpdatingDisplay Then Exit Sub
        Dim tb = CType(sender, TextBox)
        If tb.Focused Then Exit Sub
        Dim key As String = If(tb Is Map1URI, "Map1", "Map2")
        Dim full As String = GetMapUriFullPath(tb, If(key = "Map1", My.Settings.Map1, My.Settings.Map2))
        SetMapUriFullPath(tb, full, key)
    End Sub
    Private Sub ClearScreen()
        Resultval.Text = "No Data"
        rateOfDescent2.Text = ""
        GoalVal.Text = ""
        arrow2.Image = Nothing

    End Sub

    ''' <summary>
    ''' Looks up the current waypoint name in the freshly dumped list. The two entries after the
    ''' match are parsed as latitude and longitude. The lookup compares against every stored field,
    ''' so the first exact match anywhere in the list wins.
    ''' </summary>
    Private Sub WptDetails()
        If Not OEfound Then
            Exit Sub
        End If
        WaypointList()

        Dim valueToFind As String = _WptName
        Debug.WriteLine("Waypoint name: " & valueToFind)

        Dim foundIndex As Integer = LookupValue(valueToFind, wptList)

        ' Print the result
        If foundIndex >= 0 Then
            Debug.WriteLine("Found value at index {0}", foundIndex)

            ' CDbl parses with the "En" culture set in Form_Load, so a "." decimal separator is
            ' expected.
            lat = CDbl(wptList(foundIndex + 1))
            lon = CDbl(wptList(foundIndex + 2))
            Debug.WriteLine("Wpt " & wptList.Item(foundIndex))
            Debug.WriteLine("Lat " & lat)
            Debug.WriteLine("Lon " & lon)
        Else
            Debug.WriteLine("Value not found in list")
        End If

    End Sub

    Private Sub RingsBtn_Click(sender As Object, e As EventArgs) Handles RingsBtn.Click

        WptDetails()
        DrawRings()
    End Sub

    ''' <summary>
    ''' Same click pattern as MOCClickCallback, but the position goes through WGS, the result is
    ''' taken from llNew, and rings are drawn there.
    ''' </summary>
    Public Sub WptClickCallback(ByRef thisOType As String, ByVal thisLat As Double, ByVal thisLon As Double, ByRef thisUTMZone As String, ByVal thiseasting As Double, ByVal thisnorthing As Double, ByRef thissName As String)
        SyncLock MOCDataLock

            LastOType3 = thisOType
            zone = thisUTMZone
            WPname = thissName
            lat = thisLat
            lon = thisLon

            east = thiseasting
            north = thisnorthing

        End SyncLock
        oziObjectClickOFF()
        WGS(lat, lon)
        lat = llNew.lat
        lon = llNew.lon


        DrawRings()

    End Sub
    ''' <summary>
    ''' Track T45 is cleared and reloaded, so each call replaces the previous rings rather than
    ''' adding to them. The three circles use sizes 0.005, 0.01 and 0.015 around lat and lon.
    ''' </summary>
    Private Sub DrawRings()
        If Not OEfound Then
            Exit Sub
        End If
        '''''''''''''' Draw a target
        Calibration(lat, lon)
        PrepPlot("3D Star.plt", 1, ColourToRGB(Color.Red.ToArgb))
        ''''''' Delete existing
        oziClearTrack(T45)
        drawCircle(180, lat, lon, 0.005)
        drawCircle(180, lat, lon, 0.01)
        drawCircle(180, lat, lon, 0.015)

        ' The file is opened in append mode but deleted right after loading, so each load reads
        ' only this call's plot text.
        Using sw As StreamWriter = New StreamWriter(appData & "3dStar.plt", True)
            sw.WriteLine(plotStr)
        End Using

        Debug.WriteLine("Loading into track : " & T45)
        oziLoadTrackFile(T45, appData & "3dStar.plt")
        File.Delete(appData & "3dStar.plt")
        oziRefreshMap()

    End Sub

    Public Structure WPT
        Dim no As String
        Dim name As String
        Dim lat As Double
        Dim lon As Double
        Dim elev As Double
        Dim symb As Integer
        Dim symbsize As Integer
        Dim display As Integer
        Dim fontsize As Integer

    End Structure
    ''' <summary>
    ''' Rows 1 to 4 of the dumped file are skipped as header. The list is cleared first, so no
    ''' waypoint from an earlier dump survives. A row shorter than 15 fields adds fewer entries,
    ''' which shifts the positions of the waypoints after it.
    ''' </summary>
    Private Sub WaypointList()
        '''''''' Dump a waypiont to file 
        Debug.WriteLine("Get the Waypoint List")

        Dim ftmp As String = appData & "tempWPT.wpt"
        oziSaveWPfile(ftmp)
        wptList.Clear()

        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(ftmp)
            MyReader.TextFieldType = FileIO.FieldType.Delimited
            MyReader.SetDelimiters(",")
            Dim currentRow As String()
            Dim curRCount As Integer = 0
            While Not MyReader.EndOfData
                curRCount = curRCount + 1
                currentRow = MyReader.ReadFields()
                If curRCount > 4 Then
                    Dim currentField As String
                    Dim ColCount As Integer = 0

                    For Each currentField In currentRow

                        ColCount = ColCount + 1
                        If ColCount = 1 Then wptList.Add(currentField)
                        If ColCount = 2 Then wptList.Add(currentField)
                        If ColCount = 3 Then wptList.Add(currentField)
                        If ColCount = 4 Then wptList.Add(currentField)
                        If ColCount = 15 Then wptList.Add(currentField)
                        If ColCount = 19 Then Exit For
                    Next
                End If
            End While
        End Using
        Debug.WriteLine("Wpt Lsit - rows: " & wptList.Count)


    End Sub
    ''' <summary>
    ''' Linear scan that returns the first index whose entry equals valueToFind exactly, or -1 when
    ''' there is none, including for an empty list.
    ''' </summary>
    Function LookupValue(valueToFind As String, myList As List(Of String)) As Integer
        ' Loop through the list to find the index of the value
        For i As Integer = 0 To myList.Count - 1 Step 1
            If myList(i) = valueToFind Then
                ' Return the index if the value is found
                Return i
            End If
        Next

        ' Return -1 if the value is not found in the list
        Return -1
    End Function
End Class
