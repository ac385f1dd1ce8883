Imports star
Imports Settings = star.My.MySettings

''' <summary>
''' Each test gets a fresh form, because the constructor resets the host, points both map settings
''' at real files and adds two waypoints, and Dispose closes the form afterwards.
''' </summary>
Public Class StarTests
    Implements IDisposable

    Private ReadOnly f As StarFRM
    ''' <summary>
    ''' Temporary folder that holds the map files; CreateDirectory returns the existing folder, so
    ''' every test instance shares the same path.
    ''' </summary>
    Private ReadOnly maps As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "star-maps")).FullName

    Public Sub New()
        Host.Reset()
        Settings.Default.Map1 = MapFile("one.map")
        Settings.Default.Map2 = MapFile("two.map")
        Main._WptName = "GOAL"
        ' START and GOAL are created before the form opens; GOAL's coordinates (51.5, -1.2) are
        ' the centre that the Goal and Rings tests check against.
        OziDotNet.oziCreateWP("START", -1, 51.4, -1.3, 300, -1, -1, -1, -1, -1, -1, 0, "", -1, -1, -1)
        OziDotNet.oziCreateWP("GOAL", -1, 51.5, -1.2, 328.084, -1, -1, -1, -1, -1, -1, 0, "a goal", -1, -1, -1)
        f = Open(Of StarFRM)()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Close()
    End Sub

    ''' <summary>
    ''' Writes a small placeholder so the file exists, and returns its full path; calling it again
    ''' for the same name gives the same path, so assertions can compare against a fresh call.
    ''' </summary>
    Private Function MapFile(name As String) As String
        Dim p As String = Path.Combine(maps, name)
        IO.File.WriteAllText(p, "map")
        Return p
    End Function

    ''' <summary>Opens the figures as CheckRego does on status 1.</summary>
    Private Sub Approve()
        ' Sets the form's registered field directly, instead of running the approval check.
        SetField(f, "registered", True)
        For Each panel In {f.P1, f.P2, f.P3, f.P4}
            panel.Visible = True
        Next
        f.Notes.Visible = False
    End Sub

    ''' <summary>Approves, with the host navigating to a goal 100 m high.</summary>
    Private Sub Navigate()
        Approve()
        ' A goal name with no matching waypoint, so the figures rest on the elevation of 100 set
        ' on the next line.
        Main._WptName = "NOWHERE"
        Main._WptElev = 100
        Main._Nav = True
        Main._Altitude = 500
        Main._Dist = 300
        Main._Track = 90
        Main._Bearing = 30
        Main._Speed = 36
    End Sub

    <Fact>
    Sub OpenShowsMapsAndRefusesWithoutApproval()
        Assert.Equal("3D Star v1.0.0", f.Text)
        Assert.True(Main.hsh.ContainsKey("3D Star"))
        ' Map boxes show "..." plus the file name, while the tooltip keeps the full path.
        Assert.Equal("...one.map", f.Map1URI.Text)
        Assert.Equal("...two.map", f.Map2URI.Text)
        Assert.Equal(MapFile("one.map"), f.ToolTip1.GetToolTip(f.Map1URI))
        Assert.Equal("Not approved for use", f.Notes.Text)
        Assert.False(f.P1.Visible Or f.P2.Visible Or f.P3.Visible Or f.P4.Visible)
        Pump(250)
        Assert.Equal("No Data", f.Resultval.Text)
        ' Moving the form is expected to store its location in the LP_Locn setting straight away.
        f.Location = New Point(140, 150)
        Assert.Equal(New Point(140, 150), Settings.Default.LP_Locn)
        ' Closing the form must remove its "3D Star" entry from Main.hsh.
        f.Close()
        Assert.False(Main.hsh.ContainsKey("3D Star"))
    End Sub

    <Fact>
    Sub WithoutTheApprovedListItSaysSo()
        Dim list As String = Path.Combine(Application.StartupPath, "Extensions", "OTPP.dll")
        ' Moves the extension file aside so the form opens without it; the Finally block moves it
        ' back so later tests still find it.
        IO.File.Move(list, list & ".away")
        Try
            Using g = Open(Of StarFRM)()
                Assert.Equal("Approved use list missing", g.Notes.Text)
                Assert.False(g.P1.Visible)
            End Using
        Finally
            IO.File.Move(list & ".away", list)
        End Try
    End Sub

    <Fact>
    Sub LiveFiguresForTheGoal()
        Navigate()
        f.settingsBTN.PerformClick()
        Pump(250)
        ' Worked figures: altitude 500 less goal 100 gives 400 m, and 400 / 0.3048 ≈ 1312 ft.
        Assert.Equal("500 m", f.Resultval.Text)
        Assert.Equal("1312 ft", f.GoalVal.Text)
        Assert.NotNull(f.arrow2.Image)
        Assert.Equal("5249 ft/m", f.rateOfDescent2.Text)
        Assert.Equal("477m (+217m)", f.est_result.Text)
        ' Switching both unit options to metric shows the same 400 m and gives the rate per second
        ' instead of feet per minute.
        f.aUnits.Checked = True
        f.dUnits.Checked = True
        Pump(250)
        Assert.Equal("400 m", f.GoalVal.Text)
        Assert.Equal("26.67 m/s", f.rateOfDescent2.Text)
    End Sub

    <Fact>
    Sub GoalElevationTypedInFeetOrMetresOrFallsBack()
        Navigate()
        f.settingsBTN.PerformClick()
        f.aUnits.Checked = True
        ' With eUnits off, 1000 is read as feet: 1000 × 0.3048 = 304.8 m, and 500 − 304.8 ≈ 195 m.
        f.wpElevation.Text = "1000"
        Pump(250)
        Assert.Equal("195 m", f.GoalVal.Text)
        ' With eUnits on, the same 1000 is read as metres, and the expected figure becomes 500 m.
        Settings.Default.eUnits = True
        Pump(250)
        Assert.Equal("500 m", f.GoalVal.Text)
        ' Text that is not a number clears the stored elevation, and the goal falls back to the
        ' elevation of 100, giving 400 m.
        f.wpElevation.Text = "1o0"
        Pump(250)
        Assert.Equal("", Settings.Default.WptElevation)
        Assert.Equal("400 m", f.GoalVal.Text)
    End Sub

    <Fact>
    Sub FiguresNeedApprovalGpsAndGoal()
        ' Each action removes one precondition: approval, the GPS flag or navigation. Navigate and
        ' OEfound are set again on each pass, so only one precondition is missing at a time.
        For Each gap As Action In {Sub() SetField(f, "registered", False), Sub() Main.OEfound = False, Sub() Main._Nav = False}
            Navigate()
            Main.OEfound = True
            Pump(250)
            Assert.Equal("500 m", f.Resultval.Text)
            gap()
            Pump(250)
            Assert.Equal("No Data", f.Resultval.Text)
            Assert.Equal("", f.GoalVal.Text)
            Assert.Equal("", f.rateOfDescent2.Text)
            Assert.Null(f.arrow2.Image)
        Next
    End Sub

    <Fact>
    Sub RateIsKeptOnEveryTenthTick()
        Navigate()
        Pump(250)
        ' At a count of 20 the rate keeps its old value even though the speed has doubled.
        Main.timer1Count = 20
        Main._Speed = 72
        Pump(250)
        Assert.Equal("5249 ft/m", f.rateOfDescent2.Text)
        ' At 21 the rate is recalculated from the doubled speed, and 5249 ft/m becomes 10499 ft/m.
        Main.timer1Count = 21
        Pump(250)
        Assert.Equal("10499 ft/m", f.rateOfDescent2.Text)
    End Sub

    <Fact>
    Sub KeypadTypesTheGoalElevation()
        Approve()
        f.Button2.PerformClick()
        Assert.True(f.Nosk.Visible)
        ' Backspace on an empty box leaves it empty.
        f.OskBack.PerformClick()
        Assert.Equal("", f.wpElevation.Text)
        For Each key In {f.Osk3, f.Osk2, f.Osk9, f.Osk0}
            key.PerformClick()
        Next
        ' Digits 3, 2, 9 and 0, followed by one backspace, leave "329". Each key press also saves
        ' the text to WptElevation.
        f.OskBack.PerformClick()
        Assert.Equal("329", f.wpElevation.Text)
        Assert.Equal("329", Settings.Default.WptElevation)
        f.OskClear.PerformClick()
        Assert.Equal("", Settings.Default.WptElevation)
        f.Button2.PerformClick()
        Assert.False(f.Nosk.Visible)
    End Sub

    <Fact>
    Sub GoalCentresTheMapOnTheGoalWaypoint()
        Approve()
        f.GoalBtn.PerformClick()
        Assert.Equal({51.5, -1.2}, {OziDotNet.centredLat, OziDotNet.centredLon})
        Main._WptName = "NOWHERE"
        ' Re-centres the map elsewhere, so the next assertion shows that GoalBtn centres on the
        ' goal again even though the goal name no longer matches a waypoint.
        OziDotNet.oziCenterMapAtPosition(0, 0)
        f.GoalBtn.PerformClick()
        Assert.Equal({51.5, -1.2}, {OziDotNet.centredLat, OziDotNet.centredLon})
    End Sub

    <Fact>
    Sub RingsOfFiveTenAndFifteenMetresRoundTheGoal()
        Approve()
        f.RingsBtn.PerformClick()
        f.RingsBtn.PerformClick()
        Dim points = TrackPoints(Main.T45)
        ' A third element of 1 marks the first point of each ring. There are three rings of 181
        ' points each, starting at 0, 181 and 362, which makes 543 in total.
        Dim starts = Enumerable.Range(0, points.Count).Where(Function(i) points(i)(2) = 1).ToList()
        Assert.Equal({0, 181, 362}, starts)
        Assert.Equal(543, points.Count)
        For ring = 0 To 2
            Dim circle = points.Skip(181 * ring).Take(181).ToList()
            ' The first and last points share their coordinates, so each ring is closed.
            Assert.Equal(circle(0).Take(2), circle(180).Take(2))
            For Each p In circle
                ' Ring n (counting from 0) lies 5 × (n + 1) metres from the goal, within 5 cm.
                Assert.InRange(Metres(51.5, -1.2, p(0), p(1)), 5 * (ring + 1) - 0.05, 5 * (ring + 1) + 0.05)
            Next
        Next
        ' The rings are drawn into the T45 track without writing a 3dStar.plt file to app data.
        Assert.False(IO.File.Exists(Main.appData & "3dStar.plt"))
        f.ClearBtn.PerformClick()
        Assert.Empty(TrackPoints(Main.T45))
    End Sub

    <Fact>
    Sub YouCentresTheMapOnThePresentPosition()
        Approve()
        Main._Lat = 52.25
        Main._Lon = 0.5
        f.YouBtn.PerformClick()
        Assert.Equal({52.25, 0.5}, {OziDotNet.centredLat, OziDotNet.centredLon})
    End Sub

    <Fact>
    Sub MapSwitchesBetweenTheTwoMapsThenCentresOnTheGoal()
        Approve()
        Main._wptLat = 51.6
        Main._wptLon = -1.1
        OziDotNet.oziLoadMap(MapFile("one.map"))
        ' With one.map loaded, MapBtn loads two.map and centres on _wptLat/_wptLon (51.6, -1.1).
        f.MapBtn.PerformClick()
        Assert.Equal(MapFile("two.map"), LoadedMap())
        Assert.Equal({51.6, -1.1}, {OziDotNet.centredLat, OziDotNet.centredLon})
        f.MapBtn.PerformClick()
        Assert.Equal(MapFile("one.map"), LoadedMap())
        ' With a third map loaded, the two alternate.
        OziDotNet.oziLoadMap(MapFile("three.map"))
        f.MapBtn.PerformClick()
        Assert.Equal(MapFile("two.map"), LoadedMap())
        OziDotNet.oziLoadMap(MapFile("three.map"))
        f.MapBtn.PerformClick()
        Assert.Equal(MapFile("one.map"), LoadedMap())
        ' A box showing its path shortened in the middle still switches to, and keeps, the full path.
        Dim shortened As String = Path.Combine(Path.GetPathRoot(maps), "...", "two.map")
        ' Puts a shortened path in the box; the button is still expected to load the full path
        ' that is kept in Map2.
        f.Map2URI.Text = shortened
        f.MapBtn.PerformClick()
        Assert.Equal(MapFile("two.map"), LoadedMap())
        f.Map2URI.Text = shortened
        ' Resizing the box must not overwrite the Map2 setting with the shortened text.
        f.Map2URI.Width += 10
        Assert.Equal(MapFile("two.map"), Settings.Default.Map2)
    End Sub

    <Fact>
    Sub MapFilesAreChosenInTheLoadedMapsFolder()
        Approve()
        f.settingsBTN.PerformClick()
        OziDotNet.oziLoadMap(MapFile("one.map"))
        Dim chosen As String = MapFile("new.map")
        Dim folder As String = Nothing, filter As String = Nothing
        ' Records the dialog's starting folder and filter, then picks the new file.
        OnDialog(Sub(d)
                     folder = CType(Owner(d), FileDialog).InitialDirectory
                     filter = CType(Owner(d), FileDialog).Filter
                     ChooseFile(d, chosen)
                 End Sub)
        f.Map2Button.PerformClick()
        ' The dialog starts in the folder of the map currently loaded, and not in the folder of
        ' the setting being changed.
        Assert.Equal(maps, folder)
        Assert.Equal("Map files|*.map", filter)
        Assert.Equal(chosen, Settings.Default.Map2)
        Assert.Equal("...new.map", f.Map2URI.Text)
        ' Closing the dialog without a choice leaves Map1 unchanged.
        OnDialog(Sub(d) d.Close())
        f.Map1Button.PerformClick()
        Assert.Equal(MapFile("one.map"), Settings.Default.Map1)
    End Sub

    <Fact>
    Sub MapBoxShowsTheFullPathWhileEdited()
        Approve()
        f.settingsBTN.PerformClick()
        f.Activate()
        f.Map1URI.Focus()
        Pump(50)
        ' While the box has focus it shows the full path and not the shortened form.
        Assert.Equal(MapFile("one.map"), f.Map1URI.Text)
        f.Map1URI.Text = MapFile("typed.map")
        ' Moving focus away saves the typed path into Map1.
        f.wpElevation.Focus()
        Pump(50)
        Assert.Equal(MapFile("typed.map"), Settings.Default.Map1)
    End Sub

    <Fact>
    Sub SettingsPanelOpensAndCloses()
        Approve()
        f.settingsBTN.PerformClick()
        Assert.True(f.SettingsB.Visible)
        f.aUnits.Checked = True
        Assert.True(Settings.Default.aUnits)
        ' Checking aUnits saves it to settings at once and relabels the option as "Meters".
        Assert.Equal("Meters", f.aUnits.Text)
        f.settingsBTN.PerformClick()
        Assert.False(f.SettingsB.Visible)
    End Sub

    <Fact>
    Sub AboutOpensTheReadmeInNotepad()
        ' Passes the menu item and the readme file name to the shared helper that checks the
        ' readme opens in Notepad.
        AboutOpensTheReadme(f.ToolStripMenuItem1, "3D Star Readme.txt")
    End Sub
End Class
