Imports System.Globalization
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Does the host's part for the tests: its state, its message loop and its dialogs.</summary>
Module Host
    Private Const AnyMember As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ''' <summary>Puts the host back as a fresh one has it, with no waypoints or tracks.</summary>
    Sub Reset()
        star.My.MySettings.Default.Reset()
        DescentP.My.MySettings.Default.Reset()
        AltSimExt.My.MySettings.Default.Reset()
        Main.hsh.Clear()
        Main.ext2 = False
        Main.OEfound = True
        Main._Nav = False
        Main.timer1Count = 1
        Main.flightwindsData.Clear()
        For Each t In New Integer() {Main.T40, Main.T41, Main.T45}
            OziDotNet.oziClearTrack(t)
        Next
        Dim waypoints As String = Path.GetTempFileName()
        OziDotNet.oziSaveWPfile(waypoints)
        For Each line In IO.File.ReadAllLines(waypoints).Skip(4)
            OziDotNet.oziDeleteWpByName(line.Split(","c)(1))
        Next
    End Sub

    ''' <summary>Runs the message loop for that long, so timers and handlers run.</summary>
    Sub Pump(ms As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Thread.Sleep(5)
        Loop While Date.Now < until
    End Sub

    Function Open(Of T As {Form, New})() As T
        Dim f As New T()
        f.Show()
        Pump(50)
        Return f
    End Function

    Function GetField(o As Object, name As String) As Object
        Dim t As Type = o.GetType()
        While t.GetField(name, AnyMember) Is Nothing
            t = t.BaseType
        End While
        Return t.GetField(name, AnyMember).GetValue(o)
    End Function

    Sub SetField(o As Object, name As String, value As Object)
        o.GetType().GetField(name, AnyMember).SetValue(o, value)
    End Sub

    Sub Raise(c As Control, onEvent As String)
        c.GetType().GetMethod(onEvent, AnyMember).Invoke(c, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Acts on the next modal dialog from inside its own message loop.</summary>
    Sub OnDialog(act As Action(Of Form))
        Dim t As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim d As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal)
                               If d Is Nothing Then Exit Sub
                               t.Stop()
                               act(d)
                           End Sub
        t.Start()
    End Sub

    ''' <summary>The dialog behind a common dialog's window.</summary>
    Function Owner(d As Form) As CommonDialog
        Return CType(GetField(d, "owner"), CommonDialog)
    End Function

    Sub ChooseFile(d As Form, file As String)
        CType(GetField(Owner(d), "fileNameComboBox"), ComboBox).Text = file
        CType(GetField(Owner(d), "openSaveButton"), Button).PerformClick()
    End Sub

    ''' <summary>Closes a message box and gives its text.</summary>
    Function Dismiss(d As Form) As String
        d.Close()
        Return CStr(GetField(d, "msgbox_text"))
    End Function

    ''' <summary>
    ''' About opens the readme from Extensions in the Notepad stand-in, or says it is missing.
    ''' </summary>
    Sub AboutOpensTheReadme(about As ToolStripItem, name As String)
        Dim readme As String = Path.Combine(Application.StartupPath, "Extensions", name)
        about.PerformClick()
        Pump(1500)
        Assert.True(CloseNotepad(name))
        IO.File.Move(readme, readme & ".away")
        Try
            Dim said As String = Nothing
            OnDialog(Sub(d) said = Dismiss(d))
            about.PerformClick()
            Assert.Equal("Sorry, the " & name & " file is not available", said)
        Finally
            IO.File.Move(readme & ".away", readme)
        End Try
    End Sub

    ''' <summary>Ends the Notepad stand-ins showing that file and tells whether there was one.</summary>
    Function CloseNotepad(file As String) As Boolean
        Dim found As Boolean = False
        For Each p In Process.GetProcesses()
            Dim cmd As String = ""
            Try
                cmd = IO.File.ReadAllText("/proc/" & p.Id & "/cmdline").Replace(ChrW(0), " ")
            Catch
            End Try
            If cmd.Contains("notepad.exe") AndAlso cmd.Contains(file) Then
                found = True
                p.Kill()
            End If
        Next
        Return found
    End Function

    ''' <summary>The points of a track of the map program's stand-in: lat, lon, break.</summary>
    Function TrackPoints(track As Integer) As List(Of Double())
        Return TrackLines(track).Skip(6).Where(Function(l) l.Trim() <> "").
            Select(Function(l) l.Split(","c).Take(3).Select(Function(x) Double.Parse(x, CultureInfo.InvariantCulture)).ToArray()).ToList()
    End Function

    Function TrackLines(track As Integer) As String()
        Dim file As String = Path.GetTempFileName()
        OziDotNet.oziSaveTrackFile(track, file)
        Return IO.File.ReadAllLines(file)
    End Function

    ''' <summary>Metres between two nearby points.</summary>
    Function Metres(lat1 As Double, lon1 As Double, lat2 As Double, lon2 As Double) As Double
        Const PerDegree As Double = 6371008.8 * Math.PI / 180
        Return Math.Sqrt(((lat2 - lat1) * PerDegree) ^ 2 + ((lon2 - lon1) * PerDegree * Math.Cos(lat1 * Math.PI / 180)) ^ 2)
    End Function

    Function LoadedMap() As String
        Dim p As IntPtr
        OziDotNet.oziGetMapFilePath(p)
        Return Marshal.PtrToStringAnsi(p)
    End Function
End Module
