Imports System.Globalization
Imports DescentP
Imports Settings = DescentP.My.MySettings

''' <summary>
''' Each test starts from Host.Reset at 51 N, 1 W and 3000 ft with three west winds. The tests check
''' the predicted tracks through the map program's track store.
''' </summary>
Public Class DescentTests
    Implements IDisposable

    Private f As MainFrm

    Public Sub New()
        Host.Reset()
        Main._Lat = 51
        Main._Lon = -1
        ' 914.4 m is 3000 ft, the height of the top layer.
        Main._Altitude = 914.4
        ' The layers go in unordered as 2000, 3000 and 1000 ft, all from 270 degrees, at 18, 36
        ' and 36 km/h. The grid shows them highest first when it opens.
        For Each layer In {({2000.0, 270.0, 18.0}), ({3000.0, 270.0, 36.0}), ({1000.0, 270.0, 36.0})}
            Main.flightwindsData.Rows.Add(layer(0), layer(1), layer(2), 0, 0, False)
        Next
        ' An update rate of 1 means a one-second tick, just as 5 gives 5000 ms. Predict's 1300 ms
        ' pump therefore covers one tick.
        Settings.Default.updateRate = 1
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f?.Close()
    End Sub

    ''' <summary>Opens the form with the Pro Pack, which only a test's own call may grant.</summary>
    Private Sub OpenWithProPack()
        ' Reset sets ext2 to False for every test, so it is raised here before Open. Whether the
        ' controls are enabled is settled when the form opens.
        Main.ext2 = True
        f = Open(Of MainFrm)()
    End Sub

    Private Sub Predict()
        f.OnOffBTN1.Checked = True
        Pump(1300)
    End Sub

    <Fact>
    Sub OpenShowsTheWindsAndTheSpeed()
        f = Open(Of MainFrm)()
        Assert.Equal("Descent v1.0.0.0", f.Text)
        Assert.True(Main.hsh.ContainsKey("DescentP"))
        Assert.Equal({3000.0, 2000.0, 1000.0}, f.DGV1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CDbl(r.Cells("Alt").Value)))
        Assert.False(f.DGV1.Columns("Colour").Visible Or f.DGV1.Columns("Count").Visible Or f.DGV1.Columns("Sel").Visible)
        Assert.Equal("vSpeed (ft/min)", f.Label8.Text)
        Assert.Equal("500 ft/min", f.descentLBL.Text)
        Assert.False(f.TLP1.Visible)
        Assert.False(f.OnOffBTN1.Enabled Or f.rowAddBtn.Enabled Or f.rowDeleteBtn.Enabled Or f.settingsBtn.Enabled)
        Assert.Equal("Pro Pack subscription required", f.Notes.Text)
        f.Close()
        Assert.False(Main.hsh.ContainsKey("DescentP"))
    End Sub

    <Fact>
    Sub WithTheProPackTheControlsWork()
        OpenWithProPack()
        Assert.True(f.TLP1.Visible)
        Assert.True(f.OnOffBTN1.Enabled And f.rowAddBtn.Enabled And f.rowDeleteBtn.Enabled And f.settingsBtn.Enabled)
        Assert.False(f.Notes.Visible)
    End Sub

    <Fact>
    Sub ADragSavesThePlaceOnceAfterItStops()
        OpenWithProPack()
        Dim saves As Integer = 0
        AddHandler Settings.Default.PropertyChanged, Sub(o, e) saves += If(e.PropertyName = "LP_Locn", 1, 0)
        ' Five moves 100 ms apart save nothing. The single save comes within half a second of the
        ' last move, at its point 150,120.
        For x = 110 To 150 Step 10
            f.Location = New Point(x, 120)
            Pump(100)
        Next
        Assert.Equal(0, saves)
        Pump(500)
        Assert.Equal(1, saves)
        Assert.Equal(New Point(150, 120), Settings.Default.LP_Locn)
        ' Closing saves the place again while the prediction is running, and it empties the
        ' predicted track T40.
        Predict()
        f.Location = New Point(160, 130)
        f.Close()
        Assert.Equal(New Point(160, 130), Settings.Default.LP_Locn)
        Assert.Empty(TrackPoints(Main.T40))
    End Sub

    <Fact>
    Sub PredictionDriftsDownwindThroughTheLayers()
        OpenWithProPack()
        Predict()
        Assert.Equal("3000", f.cAltTB.Text)
        Assert.Equal("1000", f.tAltTB.Text)
        Dim header As String() = TrackLines(Main.T40)(4).Split(","c)
        Assert.Equal({"3", "255", "Descent Prediction"}, header.Skip(1).Take(3))
        Dim points = TrackPoints(Main.T40)
        Assert.Equal({51, -1, 1}, points(0))
        ' The path has seven points, the first a break at the start, followed by a 31-point circle
        ' round the last path point.
        Assert.Equal(7 + 31, points.Count)
        Dim last = points(6)
        Assert.Equal(51, last(0), 9)
        ' 1800 m fits 2000 ft of descent at 500 ft/min (609.6 m at 2.54 m/s, 240 s) carried at 27
        ' km/h (7.5 m/s), the mean of 36 and 18. A wind from 270 carries the path due east, so the
        ' latitude holds.
        Assert.InRange(Metres(51, -1, last(0), last(1)), 1795, 1805)
        Assert.True(last(1) > -1)
        For Each p In points.Skip(7)
            Assert.InRange(Metres(last(0), last(1), p(0), p(1)), 24.9, 25.1)
        Next
        f.OnOffBTN1.Checked = False
        Assert.False(f.Timer1.Enabled)
        Assert.Empty(TrackPoints(Main.T40))
    End Sub

    <Fact>
    Sub MinAndMaxSpeedsDrawTheirOwnLines()
        Settings.Default.minVspdOn = True
        Settings.Default.maxVspdOn = True
        OpenWithProPack()
        Predict()
        Dim points = TrackPoints(Main.T40)
        ' One start point is shared, and then each of the three lines has six path points and a
        ' 31-point circle: 1 + 3 × 37 = 112.
        Assert.Equal(1 + 3 * (6 + 31), points.Count)
        ' Each tuple gives a line's first index, its distance and its circle radius. The min
        ' line's 3000 m and the max line's 900 m fit 300 and 1000 ft/min at the same 27 km/h.
        ' Their circles are 10 m, against 25 m for the main line.
        For Each line In {(1, 1800.0, 25.0), (38, 3000.0, 10.0), (75, 900.0, 10.0)}
            Dim last = points(line.Item1 + 5)
            Assert.InRange(Metres(51, -1, last(0), last(1)), line.Item2 - 5, line.Item2 + 5)
            Assert.InRange(Metres(last(0), last(1), points(line.Item1 + 6)(0), points(line.Item1 + 6)(1)), line.Item3 - 0.1, line.Item3 + 0.1)
        Next
    End Sub

    <Fact>
    Sub NoPredictionBelowThreeLayersOrWithoutTheMap()
        ' With one row removed, two layers are too few and nothing is drawn. The 500 ft row makes
        ' three again, yet while OEfound is False the next tick still draws nothing.
        Main.flightwindsData.Rows.RemoveAt(0)
        OpenWithProPack()
        Predict()
        Assert.Empty(TrackPoints(Main.T40))
        Main.flightwindsData.Rows.Add(500, 90, 10, 0, 0, False)
        Main.OEfound = False
        Pump(1100)
        Assert.Empty(TrackPoints(Main.T40))
        Main.OEfound = True
        Pump(1100)
        Assert.NotEmpty(TrackPoints(Main.T40))
    End Sub

    <Fact>
    Sub PresetsAndEditsSnapTheSpeed()
        OpenWithProPack()
        f.Button3.PerformClick()
        Assert.Equal(300D, f.vSpd.Value)
        Assert.Equal(300D, Settings.Default.vSpd)
        Assert.Equal("300 ft/min", f.descentLBL.Text)
        f.settingsBtn.PerformClick()
        ' 530 snaps to the nearest 50: 530 / 50 = 10.6, which rounds to 11 and gives 550.
        f.vSpd.Value = 530
        Assert.Equal(550D, f.vSpd.Value)
        Assert.Equal("550 ft/min", f.descentLBL.Text)
        ' A preset whose text is not a number leaves vSpd as it is.
        f.Button1.Text = "fast"
        f.Button1.PerformClick()
        Assert.Equal(550D, f.vSpd.Value)
    End Sub

    <Fact>
    Sub UnitToggleConvertsSpeedsAndPresets()
        Settings.Default.PS2 = "fast"
        OpenWithProPack()
        f.settingsBtn.PerformClick()
        f.vSpd.Value = 1000
        ' 1000 ft/min is 5.08 m/s, shown to one decimal as 5.1. PS1's 300 and PS3's 800 become 1.5
        ' and 4.1, the text preset stays "fast", and the limits become 0.5 and 21 m/s.
        f.vSpdUnitMs.Checked = True
        Assert.Equal(5.1D, f.vSpd.Value)
        Assert.Equal({1.5D, 5.1D}, {f.minVspd.Value, f.maxVspd.Value})
        Assert.Equal({"1.5", "fast", "4.1"}, {Settings.Default.PS1, Settings.Default.PS2, Settings.Default.PS3})
        Assert.Equal({0.5D, 21D}, {f.vSpd.Minimum, f.vSpd.Maximum})
        Assert.Equal("vSpeed (m/s)", f.Label8.Text)
        Assert.Equal("5.1 m/s", f.descentLBL.Text)
        ' Switching back, 5.1 m/s (about 1004 ft/min) shows as 1000, and the presets return to 300
        ' and 800.
        f.vSpdUnitMs.Checked = False
        Assert.Equal(1000D, f.vSpd.Value)
        Assert.Equal({"300", "fast", "800"}, {Settings.Default.PS1, Settings.Default.PS2, Settings.Default.PS3})
        Assert.Equal("Min vSpd (ft/min)", f.Label5.Text)
        ' Button1 carries PS3's text, and a click on it takes that text as the speed.
        f.PS3.Text = "650"
        Assert.Equal("650", f.Button1.Text)
        f.Button1.PerformClick()
        Assert.Equal(650D, f.vSpd.Value)
        f.vSpdUnitMs.Checked = True
        Assert.Equal({"1.5", "1.5"}, {f.Button3.Text, f.PS1.Text})
        f.Button3.PerformClick()
        Assert.Equal(1.5D, f.vSpd.Value)
    End Sub

    <Fact>
    Sub SavedLineCopiesThePrediction()
        OpenWithProPack()
        Predict()
        ' Saving copies the prediction into T41 with width 2 and colour 16711680 (0xFF0000), which
        ' is blue with red in the low byte. No tempLine2.plt is left beside the program.
        f.rowAddBtn.PerformClick()
        Assert.Equal(TrackPoints(Main.T40).Select(Function(p) p(1)), TrackPoints(Main.T41).Select(Function(p) p(1)))
        Assert.Equal({"2", "16711680"}, TrackLines(Main.T41)(4).Split(","c).Skip(1).Take(2))
        Assert.False(IO.File.Exists(Path.Combine(Application.StartupPath, "tempLine2.plt")))
        f.rowDeleteBtn.PerformClick()
        Assert.Empty(TrackPoints(Main.T41))
    End Sub

    <Fact>
    Sub TrackColourAndWidthGoToTheLine()
        OpenWithProPack()
        Predict()
        f.settingsBtn.PerformClick()
        ' OnDialog's timer finds the modal colour dialog that the click on taColour opens. It
        ' picks lime through the dialog's private fields and presses OK. Raise calls the protected
        ' OnClick directly.
        OnDialog(Sub(d)
                     CType(GetField(Owner(d), "selectedColorPanel"), Panel).BackColor = Color.Lime
                     CType(GetField(Owner(d), "okButton"), Button).PerformClick()
                 End Sub)
        Raise(f.taColour, "OnClick")
        f.trackWidth.Value = 5
        Raise(f.trackWidth, "OnScroll")
        Assert.Equal("5", f.taColour.Text)
        ' Lime has only green, at 255, so with red in the low byte it becomes 0xFF00. The scrolled
        ' width of 5 also reaches the track header.
        Assert.Equal({"5", CStr(&HFF00)}, TrackLines(Main.T40)(4).Split(","c).Skip(1).Take(2))
    End Sub

    <Fact>
    Sub UpdateRateSetsTheTimer()
        OpenWithProPack()
        f.settingsBtn.PerformClick()
        f.OnOffBTN1.Checked = True
        ' NumericUpDown1 sets the rate in seconds: 5 gives a 5000 ms tick, and the running timer
        ' stays on.
        f.NumericUpDown1.Value = 5
        Assert.Equal(5000, f.Timer1.Interval)
        Assert.True(f.Timer1.Enabled)
    End Sub

    <Fact>
    Sub SettingsShowAndHide()
        OpenWithProPack()
        f.settingsBtn.PerformClick()
        Assert.True(f.TLP2.Visible)
        ' The second click hides Nosk as well as the settings panel, even though Nosk was just
        ' made visible.
        f.Nosk.Visible = True
        f.settingsBtn.PerformClick()
        Assert.False(f.TLP2.Visible Or f.Nosk.Visible)
    End Sub

    <Fact>
    Sub WindSourceRebindsTheGrid()
        OpenWithProPack()
        ' flightwindsData is swapped for a two-row copy. Turning OnOffBTN2 on binds the grid to
        ' that very table object.
        Dim winds As DataTable = Main.flightwindsData.Copy()
        winds.Rows.RemoveAt(0)
        Main.flightwindsData = winds
        f.OnOffBTN2.Checked = True
        Assert.Same(winds, f.DGV1.DataSource)
        Assert.Equal(2, f.DGV1.RowCount)
    End Sub

    <Fact>
    Sub AboutOpensTheReadmeInNotepad()
        OpenWithProPack()
        AboutOpensTheReadme(f.ToolStripMenuItem1, "Descent Readme.txt")
    End Sub

    <Fact>
    Sub SpeedRules()
        ' Speeds in ft/min snap to fifties, with 125 giving 100 and not 150, and never go below
        ' 50. Speeds in m/s keep one decimal. (1000, True) gives 5.1 and (5, False) gives 984,
        ' while (5, True) and (1000, False) come back unchanged.
        Assert.Equal({100.0, 100.0, 50.0, 2.8}, {SnapVspeed(75, False), SnapVspeed(125, False), SnapVspeed(20, False), SnapVspeed(2.84, True)})
        Assert.Equal({5.1, 5.0, 984.0, 1000.0}, {ConvertVspeedForUnitToggle(1000, True), ConvertVspeedForUnitToggle(5, True),
                                               ConvertVspeedForUnitToggle(5, False), ConvertVspeedForUnitToggle(1000, False)})
        ' 500 ft/min × 0.3048 / 60 gives 2.54 m/s, and a speed already in m/s is returned as it
        ' is.
        Assert.Equal({2.54, 3.0}, {VspeedToMps(500, False), VspeedToMps(3, True)})
    End Sub

    <Fact>
    Sub PlotFileRules()
        ' With 0.01 and 0.02 degrees per km, a radius of 0.5 gives offsets of 0.005 in latitude
        ' and 0.01 in longitude. The four-step circle therefore runs north, east, south, west and
        ' back to north, and only its first point is a break.
        Main._latScale = 0.01
        Main._lonScale = 0.02
        prepPlot("Line, one", 2, 255, 0)
        writePlot(51.5, -1.25, 1, 3000)
        drawCircle(4, 51, -1, 0.5)
        Dim lines As String() = GetPlotFileText().Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
        ' The name goes in unchanged, comma included, and the width and colour each appear twice
        ' in this header line.
        Assert.Equal("0,2,255,Line, one,1,0,2,255,-1,0", lines(4))
        Assert.Equal("51.5,-1.25,1,3000", lines(6))
        ' Rounding to six places hides the floating-point error of sin and cos at the quarter
        ' turns.
        Assert.Equal({"51.005,-1,1,-777", "51,-0.99,0,-777", "50.995,-1,0,-777", "51,-1.01,0,-777", "51.005,-1,0,-777"},
                     lines.Skip(7).Select(Function(l) String.Join(",", l.Split(","c).Select(Function(x) Math.Round(Double.Parse(x, CultureInfo.InvariantCulture), 6).ToString(CultureInfo.InvariantCulture)))))
    End Sub
End Class
