' Predicts where a descent from the current position will drift and draws that path as a map
' track, using a wind table bound to DGV1 and sorted highest altitude first. When OnOffBTN1 is on,
' Timer1 fires every few seconds. Each tick reads the current altitude and calls drawScaled.
' drawScaled builds a plot through drawDesc and projectPoint, writes it to a temporary file, and
' loads it into track T40. The rest of the form keeps the vertical speed controls, their unit
' toggle, the preset buttons and the stored settings in step, saves the window position, and hides
' the controls when ext2 is not set.
Imports System.ComponentModel
Imports System.Globalization
Imports System.IO
Imports System.Threading
Imports oziTarget.Main
Imports oziTarget.Maths
Imports oziTarget.OziDotNet
Imports OnOFF.onOffBTN
Imports OTGeo.Geo

Public Class MainFrm
    Private recording As Boolean
    Private loading As Boolean = True
    Private startTime, endTime As String
    Private versionNo As String
    Private count, maxAlt, minAlt As Integer
    ''' <summary>
    ''' dgvcount is the index of the last grid row (RowCount - 1). drawDesc uses it as its loop
    ''' bound, and the timer and Button6 only draw when it is at least 2.
    ''' </summary>
    Private dgvcount, dgvlast, DGVallLast, DGVallCount As Integer
    Private points As Integer
    Private lastAlt, sumTrk, avTrk, fw0 As Double
    Private min As Double = 200
    Private max As Double = 1600
    Private cDatum As String = ""
    Private cZone As String = ""
    Private cEast, cNorth As Double
    Private Lat0, Lon0, Lat1, Lat2, K0, X0, Y0 As Double
    Private lat, lon, easting, northing, wgsLat, wgsLon As Double
    Private lrLength As Double
    ''' <summary>
    ''' cAlt is the current altitude taken from displayAltitude. drawDesc skips every wind row above
    ''' it. tAlt is the Alt of the last grid row, which is the lowest row after the descending sort.
    ''' </summary>
    Private cAlt, tAlt As Double
    Private utmZone, sName, northSouth As String
    Private mapDatum As String
    Private datalength As Integer
    Private Elev As Double
    Private efname, Res As String
    ''' <summary>
    ''' Set on the first enabled timer tick so Calibration2 runs only once; nothing here clears it
    ''' again.
    ''' </summary>
    Private calDone As Boolean = False

    ''' <summary>
    ''' projectPoint's output, shared at form level. The drawing routines read its fields after each
    ''' call rather than using the return value.
    ''' </summary>
    Public projected As pWpts
    Structure pWpts
        Public lat As Double
        Public lon As Double
    End Structure

    Private _locationSaveDebounce As System.Windows.Forms.Timer
    ''' <summary>
    ''' Raised while code sets the vertical speed controls, so their change handlers exit instead of
    ''' snapping and saving part-way through.
    ''' </summary>
    Private _vspdUiUpdating As Boolean = False

    ''' <summary>
    ''' The debounce timer is created and the location restored while loading is still True, so
    ''' MainFrm_LocationChanged ignores the initial move and does not save it straight back.
    ''' </summary>
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        _locationSaveDebounce = New System.Windows.Forms.Timer(components)
        _locationSaveDebounce.Interval = 450
        AddHandler _locationSaveDebounce.Tick, AddressOf LocationSaveDebounce_Tick

        ' An English culture makes numbers format with a '.' decimal separator on this thread.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("En", True)
        Me.TopMost = True

        Me.Location = My.Settings.LP_Locn

        ' Registers the form in the shared hsh table while it is open; Form_Closing removes the
        ' entry.
        If Not hsh.ContainsKey("DescentP") Then
            hsh.Add("DescentP", "Open")
        End If

        taColour.Text = My.Settings.trackWidth.ToString
        AddHandler My.Settings.PropertyChanged, AddressOf Settings_PropertyChanged

        getData()
        loading = False
        ' loading is False by now, so each value ApplyVspeedUnitUi sets also passes through
        ' vSpd_ValueChanged.
        ApplyVspeedUnitUi()
        UpdateDescentSpeedLabel()
        Dim asmVersion = Me.[GetType]().Assembly.GetName().Version.ToString()
        Me.Text = "Descent v" & asmVersion
        versionNo = "Version " & asmVersion
        Notes.Text = versionNo
        ' Runs last so its visibility and Notes text override what was set just above.
        checkPP()
    End Sub

    Private Sub Form_Closing(sender As Object, e As EventArgs) Handles MyBase.FormClosing
        hsh.Remove("DescentP")
        RemoveHandler My.Settings.PropertyChanged, AddressOf Settings_PropertyChanged
        If _locationSaveDebounce IsNot Nothing Then _locationSaveDebounce.Stop()
        Timer1.Stop()
        If OEfound Then
            ' Removes the prediction track from the map only when OEfound is set.
            oziClearTrack(T40)
        End If
        My.Settings.LP_Locn = Me.Location
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Each move restarts the 450 ms timer, so a continuous drag produces a single save 450 ms
    ''' after the window stops moving.
    ''' </summary>
    Private Sub MainFrm_LocationChanged(sender As Object, e As EventArgs) Handles Me.LocationChanged
        If loading OrElse _locationSaveDebounce Is Nothing Then Exit Sub
        _locationSaveDebounce.Stop()
        _locationSaveDebounce.Start()
    End Sub

    Private Sub LocationSaveDebounce_Tick(sender As System.Object, e As EventArgs)
        _locationSaveDebounce.Stop()
        My.Settings.LP_Locn = Me.Location
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Binds the grid to flightwindsData and sorts it by Alt, descending, so row 0 is the highest
    ''' layer. Errors are swallowed, which leaves dgvcount and the columns as they were.
    ''' </summary>
    Private Sub getData()
        loading = True
        Try
            DGV1.DataSource = flightwindsData
            DGV1.Refresh()
            dgvcount = (DGV1.RowCount) - 1
        Catch ex As Exception

        End Try
        Try
            DGV1.Sort(DGV1.Columns("Alt"), System.ComponentModel.ListSortDirection.Descending)
            DGV1.Columns("Colour").Visible = False
            DGV1.Columns("Count").Visible = False
            DGV1.Columns("Sel").Visible = False
        Catch ex As Exception

        End Try
        loading = False
    End Sub

    Private Sub Settings_PropertyChanged(sender As Object, e As PropertyChangedEventArgs)
        ' Mono's bindings miss My.Settings' change notice, so the presets re-read theirs, but not a box being typed in.
        For Each c As Control In {Button1, Button2, Button3, PS1, PS2, PS3}
            For Each b As Binding In c.DataBindings
                If b.BindingMemberInfo.BindingField = e.PropertyName AndAlso Not c.Focused Then b.ReadValue()
            Next
        Next
    End Sub

    Private Sub OnOffBTN2_CheckedChanged(sender As Object, e As EventArgs) Handles OnOffBTN2.CheckedChanged
        getData()
    End Sub

    ''' <summary>
    ''' The button's caption is the preset speed, parsed with the invariant culture, and a caption
    ''' that is not a number is ignored. The value is snapped to the current unit's step and clamped
    ''' to the control's range before it is stored.
    ''' </summary>
    Private Sub PresetButton_Click(sender As Object, e As EventArgs) Handles Button1.Click, Button2.Click, Button3.Click
        Dim presetVspd As Double
        If Not Double.TryParse(CStr(sender.Text), NumberStyles.Float, CultureInfo.InvariantCulture, presetVspd) Then Exit Sub

        presetVspd = SnapVspeed(presetVspd, My.Settings.vSpdUseMs)
        SetVspeedValue(vSpd, presetVspd)
        My.Settings.vSpd = vSpd.Value
        UpdateDescentSpeedLabel()
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Arms a single map click; the click arrives in newWPTCallback.
    ''' </summary>
    Private Sub makeWPTbtn_Click(sender As Object, e As EventArgs)
        MSCCallBackPtr = AddressOf newWPTCallback
        oziMapSingleClickON(MSCCallBackPtr)
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        ' The readme is looked for only in the Extensions folder under the program's start-up
        ' folder.
        If File.Exists(Application.StartupPath.ToString + "\Extensions\" + "Descent Readme.txt") Then
            Process.Start("notepad.exe", Application.StartupPath.ToString + "\Extensions\" + "Descent Readme.txt")
        Else
            MsgBox("Sorry, the Descent Readme.txt file is not available", MsgBoxStyle.MsgBoxSetForeground)
        End If
    End Sub

    ''' <summary>
    ''' The click data is copied under MSCDataLock. Both click modes are then turned off, so later
    ''' clicks do not call this again. The point is converted through Calibration and WGS, and the
    ''' "Descent Start" waypoint is put at the converted position.
    ''' </summary>
    Sub newWPTCallback(thisOType As String, thisX As Integer, thisY As Integer, thisLat1 As Double, thisLon1 As Double, ByRef thisUTMZone As String, thisEasting As Double, thisNorthing As Double)

        SyncLock MSCDataLock
            LastOType = thisOType
            utmZone = thisUTMZone
            LastX = thisX
            LastY = thisY
            lat = thisLat1
            lon = thisLon1
            easting = thisEasting
            northing = thisNorthing
        End SyncLock

        oziObjectClickOFF()
        oziMapSingleClickOFF()

        ' A latitude of exactly 0 is labelled "S".
        If lat > 0 Then
            northSouth = "N"
        Else
            northSouth = "S"
        End If

        Call Calibration(lat, lon, utmZone, easting, northing)

        oziGetMapDatum(mapDatum, datalength)

        WGS(lat, lon)
        ' WGS leaves its result in MathsExt.llNew instead of returning it.
        wgsLat = MathsExt.llNew.lat
        wgsLon = MathsExt.llNew.lon

        ' Old start waypoints are removed first, so only one "Descent Start" stays on the map.
        clearWpts()
        oziCreateWP("Descent Start", -1, wgsLat, wgsLon, Elev, -1, -1, -1, -1, -1, -1, 0, "Made by oziTarget", -1, -1, -1)
        oziRefreshMap()
    End Sub
    ''' <summary>
    ''' Deletes by name until the lookup returns 0. The count stops the loop after 50 passes even if
    ''' a delete does not take effect.
    ''' </summary>
    Private Sub clearWpts()
        Dim cnt As Integer = 0
        Do While oziGetWpNumberFromName("Descent Start") <> 0 AndAlso cnt < 50
            oziDeleteWpByName("Descent Start")
            cnt += 1
        Loop
    End Sub

    ''' <summary>
    ''' A flat approximation: the distance in metres is divided by 1000 and scaled by _latScale and
    ''' _lonScale. The result is subtracted along the bearing. For example, a bearing of 0 and 1000
    ''' m lowers latitude by _latScale and leaves longitude unchanged, while a bearing of 90 lowers
    ''' longitude by _lonScale. A negative distance moves the point the opposite way.
    ''' </summary>
    Private Function projectPoint(ByVal lat_A As Double, ByVal lon_A As Double, ByVal dist As Double, ByVal bearing As Double)
        'Calculated points. 
        Dim py As Double = dist / 1000 * _latScale
        Dim px As Double = dist / 1000 * _lonScale
        bearing = degtorad(bearing)

        projected.lat = lat_A - (Math.Cos(bearing)) * py
        projected.lon = lon_A - (Math.Sin(bearing)) * px

        Return projected
    End Function

    ''' <summary>
    ''' Draws the whole prediction into T40. First comes a start point at the current position (flag
    ''' 1, altitude -777). Then the main descent follows, with a radius argument of 25, and the min
    ''' and max speed curves with 10 when their boxes are ticked.
    ''' </summary>
    Private Sub drawScaled()
        Dim lat_A = _Lat, lon_A = _Lon

        ' Sort by Alt if possible
        Try
            ' drawDesc walks rows from index 0 and expects the highest altitude first, so the
            ' descending order is reapplied even though getData already sorted.
            If DGV1.Columns.Contains("Alt") Then
                DGV1.Sort(DGV1.Columns("Alt"), ListSortDirection.Descending)
            End If
        Catch ex As Exception
        End Try

        Call prepPlot("Descent Prediction", trackWidth.Value, ColourToRGB(My.Settings.Colour.ToArgb()), 0)

        writePlot(lat_A, lon_A, 1, -777)

        drawDesc(My.Settings.vSpd, 25)

        If minVspdOn.Checked Then
            drawDesc(My.Settings.minVspd, 10)
        End If

        If maxVspdON.Checked Then
            drawDesc(My.Settings.maxVspd, 10)
        End If

        Dim oziFilePath = System.IO.Path.Combine(Application.StartupPath, "tempLine.plt")
        ' The plot reaches the map only through a file: GetPlotFileText is written to
        ' tempLine.plt, loaded into T40 and then deleted.
        Using writer As New StreamWriter(oziFilePath, False, System.Text.Encoding.UTF8)
            writer.Write(GetPlotFileText())
        End Using

        oziLoadTrackFile(T40, oziFilePath)
        System.IO.File.Delete(oziFilePath)

        oziShowTrack(T40)
        updateTrk()
    End Sub

    ''' <summary>
    ''' Walks the wind layers at or below cAlt, from the top down, starting from _Lat/_Lon. The time
    ''' in a layer is f2m(dgvAlt - lastA) divided by the speed from VspeedToMps. That time times the
    ''' row's Spd after kph2ms gives a drift length. The drift is then projected along the row's Dir
    ''' after calcRecip.
    ''' </summary>
    Private Sub drawDesc(vSpeed As Double, mRad As Integer)
        Dim pLength, pLength2 As Double
        Dim lastA As Double = 0
        Dim sumX As Double = 0
        Dim sumY As Double = 0
        Dim pLat, pLon As Double
        Dim first As Boolean = True

        ' Sample spacing for the extra plot points. For example, dgvcount 20 and points 6 give
        ' Ceiling(3.33) = 4, so rows 0, 4, 8 and so on are sampled. Callers only run this with
        ' dgvcount of at least 2.
        Dim pointGap As Integer = Math.Ceiling(dgvcount / My.Settings.points)
        pLat = _Lat : pLon = _Lon

        For i = 0 To dgvcount
            Dim dgvAlt As Double = DGV1.Rows(i).Cells("Alt").Value
            If dgvAlt <= cAlt Then
                Dim dgvDir As Double = DGV1.Rows(i).Cells("Dir").Value
                Dim dgvSpd As Double = DGV1.Rows(i).Cells("Spd").Value
                dgvDir = calcRecip(dgvDir)
                Dim dgvS As Double = kph2ms(dgvSpd)
                ' lastA is 0 only before the first qualifying layer. That layer therefore keeps
                ' pLength2 at 0, gets a zero drift, and is plotted at the start position.
                If lastA <> 0 Then
                    pLength2 = f2m(dgvAlt - lastA) / VspeedToMps(vSpeed, My.Settings.vSpdUseMs)
                End If
                pLength = dgvS * pLength2
                projectPoint(pLat, pLon, pLength, dgvDir)
                If i Mod pointGap = 0 Then
                    If first Then
                        ' The first sampled point of each curve gets flag 1 and later ones get 0,
                        ' matching the start point's flag in drawScaled.
                        writePlot(projected.lat, projected.lon, 1, dgvAlt)
                        first = False
                    Else
                        writePlot(projected.lat, projected.lon, 0, dgvAlt)
                    End If
                End If

                ' Every qualifying row is written here, so sampled rows appear twice in a row.
                writePlot(projected.lat, projected.lon, 0, dgvAlt)
                pLat = projected.lat
                pLon = projected.lon

                sumX += vectorCalcX(dgvDir, pLength)
                sumY += vectorCalcY(dgvDir, pLength)
                lastA = dgvAlt
            End If
        Next

        ' The radius argument is divided by 1000, so 25 becomes 0.025 and 10 becomes 0.01. The 30
        ' is passed through to drawCircle at the curve's last point.
        If mRad > 0 Then
            ' draw margin of error
            drawCircle(30, pLat, pLon, (mRad / 1000))
        End If

    End Sub

    ''' <summary>
    ''' Same walk as drawDesc, but it sorts the grid ascending, uses every row regardless of cAlt,
    ''' and leaves the grid in ascending order. drawScaled re-sorts before drawing.
    ''' </summary>
    Private Sub drawClimb(vSpeed As Double, mRad As Integer)
        Dim pLength, pLength2 As Double
        Dim lastA As Double = 0
        Dim sumX As Double = 0
        Dim sumY As Double = 0
        Dim pLat, pLon As Double
        Dim first As Boolean = True

        Dim pointGap As Integer = Math.Ceiling(dgvcount / My.Settings.points)
        DGV1.Sort(DGV1.Columns("Alt"), System.ComponentModel.ListSortDirection.Ascending)
        pLat = _Lat : pLon = _Lon

        For i = 0 To dgvcount
            Dim dgvAlt As Double = DGV1.Rows(i).Cells("Alt").Value
            Dim dgvDir As Double = DGV1.Rows(i).Cells("Dir").Value
            Dim dgvSpd As Double = DGV1.Rows(i).Cells("Spd").Value
            dgvDir = calcRecip(dgvDir)
            Dim dgvS As Double = kph2ms(dgvSpd)
            If lastA <> 0 Then
                pLength2 = f2m(dgvAlt - lastA) / VspeedToMps(vSpeed, My.Settings.vSpdUseMs)
            End If
            pLength = dgvS * pLength2
            projectPoint(pLat, pLon, pLength, dgvDir)
            If i Mod pointGap = 0 Then
                If first Then
                    writePlot(projected.lat, projected.lon, 1, dgvAlt)
                    first = False
                Else
                    writePlot(projected.lat, projected.lon, 0, dgvAlt)
                End If
            End If

            writePlot(projected.lat, projected.lon, 0, dgvAlt)
            pLat = projected.lat
            pLon = projected.lon

            sumX += vectorCalcX(dgvDir, pLength)
            sumY += vectorCalcY(dgvDir, pLength)
            lastA = dgvAlt
        Next

        If mRad > 0 Then
            ' draw margin of error
            drawCircle(30, pLat, pLon, (mRad / 1000))
        End If

    End Sub

    ''' <summary>
    ''' Every branch equals Sin(d) * dt; for example, 135 gives Sin(45) * dt and 225 gives -Sin(45)
    ''' * dt. A fractional angle in a gap between cases, such as 90.5, falls to Case Else and still
    ''' gets the same value.
    ''' </summary>
    Private Function vectorCalcX(d As Double, dt As Double) As Double
        Dim r As Double
        Select Case d
            Case Is <= 90
                r = Math.Sin(degtorad(d)) * dt
            Case 91 To 180
                r = Math.Sin(degtorad(180 - d)) * dt
            Case 181 To 270
                r = Math.Sin(degtorad(d - 180)) * dt * -1
            Case Else
                r = Math.Sin(degtorad(360 - d)) * dt * -1
        End Select
        Return r
    End Function

    ''' <summary>
    ''' As with vectorCalcX, every branch equals Cos(d) * dt; for example, 135 gives -Cos(45) * dt
    ''' and 300 gives Cos(60) * dt.
    ''' </summary>
    Private Function vectorCalcY(d As Double, dt As Double) As Double
        Dim r As Double
        Select Case d
            Case Is <= 90
                r = Math.Cos(degtorad(d)) * dt
            Case 91 To 180
                r = Math.Cos(degtorad(180 - d)) * dt * -1
            Case 181 To 270
                r = Math.Cos(degtorad(d - 180)) * dt * -1
            Case Else
                r = Math.Cos(degtorad(360 - d)) * dt
        End Select
        Return r
    End Function

    Private Sub Button6_Click(sender As Object, e As EventArgs)
        ' Fewer than three rows are not drawn.
        If dgvcount >= 2 Then
            drawScaled()
        End If
    End Sub

    ''' <summary>
    ''' The dialog starts on the current swatch colour. updateTrk then reapplies the stored colour
    ''' and width to the track even when the dialog is cancelled.
    ''' </summary>
    Private Sub taColour_Click(sender As Object, e As EventArgs) Handles taColour.Click
        Dim cdLine As New ColorDialog
        cdLine.Color = taColour.BackColor

        If cdLine.ShowDialog = DialogResult.OK Then
            taColour.BackColor = cdLine.Color
        End If
        updateTrk()
    End Sub

    ''' <summary>
    ''' Draws only when OEfound is set and the switch is on. dgvcount is refreshed on every tick, so
    ''' rows added to the wind table are picked up on the next redraw.
    ''' </summary>
    Private Sub timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If OEfound AndAlso OnOffBTN1.Checked Then
            If calDone = False Then
                Calibration2()
                calDone = True
            End If
            dgvcount = (DGV1.RowCount) - 1
            If dgvcount >= 2 Then
                cAlt = displayAltitude(_Altitude)
                tAlt = DGV1.Rows.Item(dgvcount).Cells("Alt").Value
                cAltTB.Text = cAlt.ToString
                tAltTB.Text = tAlt.ToString
                drawScaled()
            End If
        End If
    End Sub

    Private Sub ShowWindsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowWindsToolStripMenuItem.Click
        If ShowWindsToolStripMenuItem.Checked Then
            DGV1.Visible = True
        Else
            DGV1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Takes a snapshot of the current prediction by saving T40 to a file and loading it into T41,
    ''' with its own width and colour. T41 then stays put while T40 keeps being redrawn.
    ''' </summary>
    Private Sub rowAddBtn_Click(sender As Object, e As EventArgs) Handles rowAddBtn.Click
        oziSaveTrackFile(oziTarget.Main.T40, System.Windows.Forms.Application.StartupPath + "/tempLine2.plt")
        oziLoadTrackFile(oziTarget.Main.T41, System.Windows.Forms.Application.StartupPath + "/tempLine2.plt")
        oziSetTrackWidth(oziTarget.Main.T41, My.Settings.saTrackWidth)
        oziSetTrackColor(oziTarget.Main.T41, ColourToRGB(My.Settings.saColour.ToArgb()))
        oziShowTrack(oziTarget.Main.T41)
        oziRefreshMap()

        System.IO.File.Delete(Application.StartupPath + "/tempLine2.plt")
    End Sub

    Private Sub rowDeleteBtn_Click(sender As Object, e As EventArgs) Handles rowDeleteBtn.Click
        ' Clears only the snapshot; the live prediction in T40 is left alone.
        oziClearTrack(oziTarget.Main.T41)
    End Sub

    Private Sub settingsBtn_Click(sender As Object, e As EventArgs) Handles settingsBtn.Click
        ' Hiding the settings panel also hides Nosk, but showing the panel does not show Nosk
        ' again.
        If TLP2.Visible Then
            TLP2.Visible = False
            Nosk.Visible = False
        Else
            TLP2.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' The colour and width come from My.Settings, not from the controls, and the track is changed
    ''' only when OEfound is set.
    ''' </summary>
    Private Sub updateTrk()
        If OEfound Then
            oziSetTrackColor(T40, ColourToRGB(My.Settings.Colour.ToArgb()))
            oziSetTrackWidth(T40, My.Settings.trackWidth)
            oziRefreshMap()
        End If

    End Sub

    Private Sub trackWidth_Scroll(sender As Object, e As EventArgs) Handles trackWidth.Scroll
        ' The swatch's caption shows the width number, as it does from My.Settings.trackWidth in
        ' Form_Load.
        taColour.Text = trackWidth.Value
        updateTrk()
    End Sub

    Private Sub NumericUpDown1_ValueChanged(sender As System.Object, e As EventArgs) Handles NumericUpDown1.ValueChanged
        If Not loading Then
            Timer1.Stop()
            ' The control holds seconds (1 to 15) and the timer milliseconds. For example, 5 gives
            ' 5000. The setting is bound to the control but only follows it after this handler.
            Timer1.Interval = Convert.ToInt32(NumericUpDown1.Value) * 1000
            Timer1.Start()
        End If
    End Sub

    Private Sub OnOffBTN1_CheckedChanged(sender As Object, e As EventArgs) Handles OnOffBTN1.CheckedChanged
        ' The stored updateRate is in seconds, so 5 gives 5000 ms. Turning the switch off also
        ' removes the prediction track.
        If OnOffBTN1.Checked Then
            Timer1.Interval = Convert.ToInt32(My.Settings.updateRate) * 1000
            Timer1.Start()
        Else
            Timer1.Stop()
            oziClearTrack(T40)
        End If
    End Sub

    ''' <summary>
    ''' If snapping changes the value, SetVspeedValue raises this handler again with the snapped
    ''' value before this call stores and saves it.
    ''' </summary>
    Private Sub vSpd_ValueChanged(sender As Object, e As EventArgs) Handles vSpd.ValueChanged
        If loading OrElse _vspdUiUpdating Then Exit Sub

        Dim snapped As Double = SnapVspeed(Convert.ToDouble(vSpd.Value), My.Settings.vSpdUseMs)
        If snapped <> Convert.ToDouble(vSpd.Value) Then
            SetVspeedValue(vSpd, snapped)
        End If

        My.Settings.vSpd = vSpd.Value
        UpdateDescentSpeedLabel()
        My.Settings.Save()
    End Sub

    Private Sub vSpdUnitMs_CheckedChanged(sender As Object, e As EventArgs) Handles vSpdUnitMs.CheckedChanged
        If loading OrElse _vspdUiUpdating Then Exit Sub
        ToggleVspeedUnits(vSpdUnitMs.Checked)
    End Sub

    ''' <summary>
    ''' The flag stops the three SetVspeedValue calls from re-entering vSpd_ValueChanged. The
    ''' Finally clears it even if a step throws.
    ''' </summary>
    Private Sub ToggleVspeedUnits(useMs As Boolean)
        _vspdUiUpdating = True
        Try
            My.Settings.vSpdUseMs = useMs

            ' Each value is read from the stored setting before the new limits clamp the control,
            ' converted, then the clamped control value is written back, so the settings stay
            ' inside the new range.
            Dim speeds As Double() = {Convert.ToDouble(My.Settings.vSpd), Convert.ToDouble(My.Settings.minVspd), Convert.ToDouble(My.Settings.maxVspd)}
            ApplyVspeedNumericLimits(vSpd, useMs)
            ApplyVspeedNumericLimits(minVspd, useMs)
            ApplyVspeedNumericLimits(maxVspd, useMs)
            SetVspeedValue(vSpd, ConvertVspeedForUnitToggle(speeds(0), useMs))
            My.Settings.vSpd = vSpd.Value
            SetVspeedValue(minVspd, ConvertVspeedForUnitToggle(speeds(1), useMs))
            My.Settings.minVspd = minVspd.Value
            SetVspeedValue(maxVspd, ConvertVspeedForUnitToggle(speeds(2), useMs))
            My.Settings.maxVspd = maxVspd.Value

            ' The preset captions are converted and snapped to the new unit too, so they match the
            ' range their buttons feed into vSpd.
            My.Settings.PS1 = FormatPresetSpeed(My.Settings.PS1, useMs)
            My.Settings.PS2 = FormatPresetSpeed(My.Settings.PS2, useMs)
            My.Settings.PS3 = FormatPresetSpeed(My.Settings.PS3, useMs)

            ApplyVspeedUnitUi()
            UpdateDescentSpeedLabel()
            My.Settings.Save()
        Finally
            _vspdUiUpdating = False
        End Try
    End Sub

    ''' <summary>
    ''' Text that does not parse is returned as it is. In m/s the result has one decimal place, for
    ''' example 3.5 becomes "3.5". Otherwise CInt rounds to a whole number, and a half rounds to
    ''' even, so 2.5 becomes "2".
    ''' </summary>
    Private Function FormatPresetSpeed(preset As String, useMs As Boolean) As String
        Dim parsed As Double
        If Not Double.TryParse(preset, NumberStyles.Float, CultureInfo.InvariantCulture, parsed) Then
            Return preset
        End If

        parsed = ConvertVspeedForUnitToggle(parsed, useMs)
        parsed = SnapVspeed(parsed, useMs)

        If useMs Then
            Return parsed.ToString("0.0", CultureInfo.InvariantCulture)
        End If

        Return CInt(parsed).ToString(CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Brings the unit checkbox, limits, values and labels into line with My.Settings.vSpdUseMs.
    ''' The checkbox is set with the flag raised so it does not trigger a unit conversion. Limits
    ''' are set before values so that the stored speeds clamp to the new range.
    ''' </summary>
    Private Sub ApplyVspeedUnitUi()
        Dim useMs As Boolean = My.Settings.vSpdUseMs

        If vSpdUnitMs IsNot Nothing AndAlso vSpdUnitMs.Checked <> useMs Then
            _vspdUiUpdating = True
            Try
                vSpdUnitMs.Checked = useMs
            Finally
                _vspdUiUpdating = False
            End Try
        End If

        ApplyVspeedNumericLimits(vSpd, useMs)
        ApplyVspeedNumericLimits(minVspd, useMs)
        ApplyVspeedNumericLimits(maxVspd, useMs)

        SetVspeedValue(vSpd, SnapVspeed(Convert.ToDouble(My.Settings.vSpd), useMs))
        SetVspeedValue(minVspd, SnapVspeed(Convert.ToDouble(My.Settings.minVspd), useMs))
        SetVspeedValue(maxVspd, SnapVspeed(Convert.ToDouble(My.Settings.maxVspd), useMs))

        Dim unitSuffix = VspeedUnitSuffix(useMs)
        Label8.Text = "vSpeed (" & unitSuffix & ")"
        Label5.Text = "Min vSpd (" & unitSuffix & ")"
        Label7.Text = "Max vSpd (" & unitSuffix & ")"
    End Sub

    ''' <summary>
    ''' Shows the control's value, with one decimal place in m/s and a whole number otherwise.
    ''' </summary>
    Private Sub UpdateDescentSpeedLabel()
        Dim unitSuffix = VspeedUnitSuffix(My.Settings.vSpdUseMs)
        If My.Settings.vSpdUseMs Then
            descentLBL.Text = (Convert.ToDouble(vSpd.Value)).ToString("0.0") & " " & unitSuffix
            Exit Sub
        End If
        descentLBL.Text = (Convert.ToInt32(vSpd.Value)).ToString() & " " & unitSuffix
    End Sub

    ''' <summary>
    ''' Clamps into the control's Minimum..Maximum, since NumericUpDown.Value throws
    ''' ArgumentOutOfRangeException for a value outside that range.
    ''' </summary>
    Private Sub SetVspeedValue(nud As NumericUpDown, value As Double)
        Dim clamped As Decimal = CDec(value)
        If clamped < nud.Minimum Then clamped = nud.Minimum
        If clamped > nud.Maximum Then clamped = nud.Maximum
        nud.Value = clamped
    End Sub

    ''' <summary>
    ''' Without OTPP.dll in the Extensions folder both panels are hidden and the note is shown; any
    ''' exception is swallowed.
    ''' </summary>
    Private Sub checkOTPP()
        Try
            If Not File.Exists(Application.StartupPath.ToString + "\Extensions\" + "OTPP.dll") Then
                TLP1.Visible = False
                TLP2.Visible = False
                Notes.Visible = True
                Notes.Text = "Approved use list missing"
            Else
                checkRego()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub checkRego()
        ' Stays 4 when RegoStatus throws, which shows "Not approved for use". Only status 1 shows
        ' the controls.
        Dim status As Integer = 4
        Try
            ' ext2 is passed along with OT_user.
            status = OTPP.Class1.RegoStatus(OT_user, ext2)
        Catch ex As Exception
        End Try
        Select Case status
            Case 1
                TLP1.Visible = True
                Notes.Visible = False
            Case 2, 3, 4
                TLP1.Visible = False
                TLP2.Visible = False
                Notes.Visible = True
                Notes.Text = If(status = 2, "Limited use expired", If(status = 3, "ProPack subscription required", "Not approved for use"))
        End Select
    End Sub

    ''' <summary>
    ''' Depends only on ext2. It toggles the main panel, the switch and the track buttons, and
    ''' either hides the note or shows the subscription message.
    ''' </summary>
    Private Sub checkPP()
        ' Pro Pack specific code

        If ext2 = True Then
            TLP1.Visible = True
            OnOffBTN1.Enabled = True
            rowAddBtn.Enabled = True
            rowDeleteBtn.Enabled = True
            settingsBtn.Enabled = True
            Notes.Visible = False
            Notes.Text = versionNo
        Else
            TLP1.Visible = False
            OnOffBTN1.Enabled = False
            rowAddBtn.Enabled = False
            rowDeleteBtn.Enabled = False
            settingsBtn.Enabled = False
            Notes.Visible = True
            Notes.Text = "Pro Pack subscription required"
        End If

    End Sub

End Class
