''' <summary>
''' Simulates a changing altitude from a start altitude and a rate of climb, and hands the result to
''' oziTarget.Main._simAlt. The start/stop toggle sets the start altitude and time and runs Timer1.
''' Each tick multiplies the minutes elapsed since the previous tick by the rate, adds that to the
''' running altitude, and shows it rounded. The rate box and the slider update each other, with
''' slider moves snapped to multiples of 50. The form records itself under "AltitudeSim" in the
''' shared hashtable on load and removes that entry on close.
''' </summary>
Public Class AltSimFrm
  Dim elev As Double
  Dim simAlt As Double
  Dim fName As String
  Dim eRes As String
  Dim count As Integer
  Dim ts As TimeSpan
  Dim startDT As Date
  Dim highPoint As Integer
  Dim lowpoint As Integer
  Dim rate As Integer
  Dim version As String = Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString
  Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
' Fixes number formatting and parsing for this thread, so it does not depend on the machine's
' regional settings.
Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("En", True)
    Me.TopMost = True
    Me.Location = New Point(oziTarget.Maths.reposition(My.Settings.LP_Altsim))
    ' A saved position off the main window is centred on that axis instead.
    If Me.Location.X < 0 Or Me.Location.X > oziTarget.Main.winW - Me.Width Then
      Me.Location = New Point(oziTarget.Main.winW / 2 - Me.Width / 2, Me.Location.Y)
    End If
    If Me.Location.Y < 0 Or Me.Location.Y > oziTarget.Main.winH - Me.Height Then
      Me.Location = New Point(Me.Location.X, oziTarget.Main.winH / 2 - Me.Height / 2)
    End If
    If oziTarget.Main.hsh.ContainsKey("AltitudeSim") = False Then
      oziTarget.Main.hsh.Add("AltitudeSim", "Open")
    End If
    oziTarget.Main.AltSim = True
    Me.Text = "Alt. Sim " & version.Substring(0, version.Length - 2)

    If My.Settings.Autostart = True Then
      startStop.Checked = True
      Timer1.Start()
    Else
      startStop.Checked = False
      Timer1.Stop()
    End If
  End Sub

 
  Private Sub Form_Closing(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.FormClosing
    My.Settings.Save()
    oziTarget.Main.hsh.Remove("AltitudeSim")
  End Sub


  Private Sub CloseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    oziTarget.Main.AltSim = False
    Me.Hide()
  End Sub

  Private Sub startStop_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles startStop.CheckedChanged
    If sender.Checked = True Then
      simAlt = alt1x.Value
      Label2.Text = alt1x.Value
      ' Resetting the start time stops the first tick from counting time that passed while the
      ' timer was stopped.
      startDT = DateTime.Now
      Timer1.Start()
      sender.Text = "Stop"
    Else
      Timer1.Stop()
      sender.Text = "Start"
    End If
  End Sub

 
  Private Sub UpdateAlt() Handles Timer1.Tick

    If String.IsNullOrEmpty(alt1x.Value) = False Then
      Dim stopDT As DateTime = DateTime.Now
      ts = stopDT.Subtract(startDT)
      Dim min As Decimal = ts.TotalMinutes
      ' Moving the start time forward means each tick adds only its own interval. For example, a
      ' rate of 500 over a 1000 ms tick adds about 8.3.
      startDT = stopDT
      Dim alt As Double
      alt = ROC.Value * min
      Dim cAlt As Double = simAlt
      cAlt = cAlt + alt
      Label2.Text = Math.Round(cAlt, 0)
      simAlt = cAlt

      ' Multiplies by 0.3048, the feet-to-metres factor.
      oziTarget.Main._simAlt = cAlt * 0.3048
    End If
   
    
  End Sub

  Private Sub randomAlt()
    Randomize()
    ' The ranges are highPoint 1200–6000, lowpoint 1000 to highPoint−100, and rate 200–800.
    highPoint = CInt(Math.Floor(4801 * Rnd())) + 1200
    lowpoint = CInt(Math.Floor((highPoint - 1100 + 1) * Rnd())) + 1000
    rate = CInt(Math.Floor(601 * Rnd())) + 200
  End Sub

  Private Sub peak()
   

  End Sub

  Private Sub alt1x_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles alt1x.ValueChanged
    simAlt = alt1x.Value
  End Sub

  Private Sub TrackBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
    Dim tv As Object
    tv = sender.value
    ' Truncates toward zero to a multiple of 50, so 237 becomes 200 and −237 becomes −200.
    tv = tv - (tv Mod 50)
    ROC.Value = tv
  End Sub


  Private Sub ROC_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ROC.ValueChanged
    Dim rocVal As Integer = sender.value
    ' Only values within the slider's range are copied, because out-of-range values throw.
    If rocVal >= TrackBar1.Minimum AndAlso rocVal <= TrackBar1.Maximum Then
      TrackBar1.Value = rocVal
    End If
  End Sub

  Private Sub Slow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Slow.Click
    If Slow.Checked = True Then
      ' Altitude depends on elapsed time, so the interval changes only how often the display
      ' updates, not how fast it climbs.
      Timer1.Interval = 1000
    Else
      Timer1.Interval = 100
    End If
    My.Settings.Save()
  End Sub
End Class
