Imports AltSimExt
Imports Settings = AltSimExt.My.MySettings

''' <summary>
''' Each test opens one AltSimFrm against the shared state in Main and the form's saved settings.
''' The constructor resets both before each test, and Dispose closes the form afterwards.
''' </summary>
Public Class AltSimTests
    Implements IDisposable

    Private f As AltSimFrm

    Public Sub New()
        Host.Reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f?.Close()
    End Sub

    ''' <summary>
    ''' Label2 shows the simulated altitude in feet, and CDbl parses it in the current culture.
    ''' </summary>
    Private Function Feet() As Double
        Return CDbl(f.Label2.Text)
    End Function

    <Fact>
    Sub OpensWhereItWasLeftAndOnScreen()
        Settings.Default.LP_Altsim = New Point(200, 150)
        f = Open(Of AltSimFrm)()
        Assert.Equal(New Point(200, 150), f.Location)
        Assert.True(Main.hsh.ContainsKey("AltitudeSim"))
        Assert.True(Main.AltSim)
        Assert.Equal("Alt. Sim 1.0.0", f.Text)
        Assert.False(f.Timer1.Enabled)
        ' alt1x is saved as the start setting when the form closes. Reload rereads the stored
        ' settings, so this check sees a real save and not a value still held in memory.
        f.alt1x.Value = 2500
        f.Close()
        Assert.False(Main.hsh.ContainsKey("AltitudeSim"))
        Settings.Default.Reload()
        Assert.Equal(2500D, Settings.Default.start)
        ' A saved place off the screen gives way to the screen centre: half of winW less half the
        ' form's width across, and half of winH less half its height down.
        Settings.Default.LP_Altsim = New Point(Main.winW + 100, -50)
        f = Open(Of AltSimFrm)()
        Assert.Equal(New Point(CInt(Main.winW / 2 - f.Width / 2), CInt(Main.winH / 2 - f.Height / 2)), f.Location)
    End Sub

    <Fact>
    Sub AutostartStartsAtOnce()
        Settings.Default.Autostart = True
        f = Open(Of AltSimFrm)()
        Assert.True(f.startStop.Checked)
        Pump(500)
        Assert.True(Feet() > 1000)
    End Sub

    <Fact>
    Sub SimulatesClimbAndDescentInFeetAndMetres()
        f = Open(Of AltSimFrm)()
        f.ROC.Value = 3000
        f.startStop.Checked = True
        Assert.Equal("Stop", f.startStop.Text)
        ' 3000 ft/min is 50 ft a second, so one second adds about 50 ft to the starting altitude
        ' that the range allows for.
        Pump(1000)
        Assert.InRange(Feet(), 1030, 1060)
        ' _simAlt holds the same altitude in metres, at 0.3048 m to the foot, compared to whole
        ' metres.
        Assert.Equal(Feet() * 0.3048, Main._simAlt, 0)
        f.startStop.Checked = False
        Dim stopped As Double = Feet()
        Pump(1000)
        Assert.Equal(stopped, Feet())
        ' A restart begins again from alt1x: 400 ms at -3000 ft/min takes 20 ft off 2000.
        f.alt1x.Value = 2000
        f.ROC.Value = -3000
        f.startStop.Checked = True
        Pump(400)
        Assert.InRange(Feet(), 1970, 1999)
    End Sub

    <Fact>
    Sub TrackBarSetsTheRateInFifties()
        f = Open(Of AltSimFrm)()
        ' -1234 comes back as -1200 in both controls, the multiple of 50 nearer zero. A rate of
        ' 2500 then leaves the bar at -1200, while 700 moves it.
        f.TrackBar1.Value = -1234
        Assert.Equal(-1200D, f.ROC.Value)
        Assert.Equal(-1200, f.TrackBar1.Value)
        f.ROC.Value = 2500
        Assert.Equal(-1200, f.TrackBar1.Value)
        f.ROC.Value = 700
        Assert.Equal(700, f.TrackBar1.Value)
    End Sub

    <Fact>
    Sub SlowModeSwitchesTheTick()
        f = Open(Of AltSimFrm)()
        f.Slow.PerformClick()
        Assert.Equal(1000, f.Timer1.Interval)
        f.Slow.PerformClick()
        Assert.Equal(100, f.Timer1.Interval)
    End Sub
End Class
