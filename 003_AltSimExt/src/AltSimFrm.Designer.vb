<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AltSimFrm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AltSimFrm))
    Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
    Me.Label3 = New System.Windows.Forms.Label()
    Me.startStop = New System.Windows.Forms.CheckBox()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.ROC = New System.Windows.Forms.NumericUpDown()
    Me.TextBox1 = New System.Windows.Forms.TextBox()
    Me.alt1x = New System.Windows.Forms.NumericUpDown()
    Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
    Me.VersionTSM = New System.Windows.Forms.ToolStripMenuItem()
    Me.Slow = New System.Windows.Forms.ToolStripMenuItem()
    Me.TrackBar1 = New System.Windows.Forms.TrackBar()
    Me.CheckBox1 = New System.Windows.Forms.CheckBox()
    Me.CheckBox2 = New System.Windows.Forms.CheckBox()
    Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
    CType(Me.ROC, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.alt1x, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.ContextMenuStrip1.SuspendLayout()
    CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.TableLayoutPanel1.SuspendLayout()
    Me.SuspendLayout()
    '
    'Timer1
    '
    Me.Timer1.Enabled = True
    '
    'Label3
    '
    Me.Label3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Label3.AutoSize = True
    Me.Label3.BackColor = System.Drawing.SystemColors.Control
    Me.Label3.Location = New System.Drawing.Point(3, 39)
    Me.Label3.MinimumSize = New System.Drawing.Size(54, 18)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(74, 32)
    Me.Label3.TabIndex = 260
    Me.Label3.Text = "Start Alt."
    Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'startStop
    '
    Me.startStop.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.startStop.Appearance = System.Windows.Forms.Appearance.Button
    Me.startStop.AutoSize = True
    Me.startStop.BackColor = System.Drawing.Color.DarkSeaGreen
    Me.startStop.FlatAppearance.BorderSize = 0
    Me.startStop.FlatAppearance.CheckedBackColor = System.Drawing.Color.PaleVioletRed
    Me.startStop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.startStop.Location = New System.Drawing.Point(83, 106)
    Me.startStop.Margin = New System.Windows.Forms.Padding(3, 3, 3, 4)
    Me.startStop.MinimumSize = New System.Drawing.Size(20, 19)
    Me.startStop.Name = "startStop"
    Me.startStop.Size = New System.Drawing.Size(127, 25)
    Me.startStop.TabIndex = 261
    Me.startStop.Text = "Start"
    Me.startStop.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    Me.startStop.UseVisualStyleBackColor = False
    '
    'Label1
    '
    Me.Label1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Label1.AutoSize = True
    Me.Label1.BackColor = System.Drawing.SystemColors.Control
    Me.Label1.Location = New System.Drawing.Point(3, 71)
    Me.Label1.MinimumSize = New System.Drawing.Size(54, 18)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(74, 32)
    Me.Label1.TabIndex = 262
    Me.Label1.Text = "ft/min"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label2
    '
    Me.Label2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Label2.AutoSize = True
    Me.Label2.BackColor = System.Drawing.Color.Gainsboro
    Me.TableLayoutPanel1.SetColumnSpan(Me.Label2, 2)
    Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label2.Location = New System.Drawing.Point(4, 4)
    Me.Label2.Margin = New System.Windows.Forms.Padding(4)
    Me.Label2.MinimumSize = New System.Drawing.Size(20, 19)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(205, 31)
    Me.Label2.TabIndex = 263
    Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'ROC
    '
    Me.ROC.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.ROC.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "roc", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
    Me.ROC.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ROC.Increment = New Decimal(New Integer() {100, 0, 0, 0})
    Me.ROC.Location = New System.Drawing.Point(83, 74)
    Me.ROC.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
    Me.ROC.Minimum = New Decimal(New Integer() {3000, 0, 0, -2147483648})
    Me.ROC.Name = "ROC"
    Me.ROC.Size = New System.Drawing.Size(127, 29)
    Me.ROC.TabIndex = 264
    Me.ROC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    Me.ROC.Value = My.MySettings.Default.roc
    '
    'TextBox1
    '
    Me.TextBox1.Location = New System.Drawing.Point(5, 203)
    Me.TextBox1.Multiline = True
    Me.TextBox1.Name = "TextBox1"
    Me.TextBox1.Size = New System.Drawing.Size(128, 84)
    Me.TextBox1.TabIndex = 265
    Me.TextBox1.Visible = False
    '
    'alt1x
    '
    Me.alt1x.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.alt1x.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "start", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
    Me.alt1x.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.alt1x.Increment = New Decimal(New Integer() {100, 0, 0, 0})
    Me.alt1x.Location = New System.Drawing.Point(83, 42)
    Me.alt1x.Maximum = New Decimal(New Integer() {40000, 0, 0, 0})
    Me.alt1x.Name = "alt1x"
    Me.alt1x.Size = New System.Drawing.Size(127, 29)
    Me.alt1x.TabIndex = 266
    Me.alt1x.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    Me.alt1x.Value = My.MySettings.Default.start
    '
    'ContextMenuStrip1
    '
    Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
    Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VersionTSM, Me.Slow})
    Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
    Me.ContextMenuStrip1.Size = New System.Drawing.Size(134, 48)
    '
    'VersionTSM
    '
    Me.VersionTSM.Enabled = False
    Me.VersionTSM.Name = "VersionTSM"
    Me.VersionTSM.Size = New System.Drawing.Size(133, 22)
    Me.VersionTSM.Text = "Version"
    '
    'Slow
    '
    Me.Slow.Checked = My.MySettings.Default.SlowMo
    Me.Slow.CheckOnClick = True
    Me.Slow.Name = "Slow"
    Me.Slow.Size = New System.Drawing.Size(133, 22)
    Me.Slow.Text = "Slow Mode"
    '
    'TrackBar1
    '
    Me.TrackBar1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TrackBar1.LargeChange = 200
    Me.TrackBar1.Location = New System.Drawing.Point(216, 3)
    Me.TrackBar1.Maximum = 1800
    Me.TrackBar1.Minimum = -1800
    Me.TrackBar1.Name = "TrackBar1"
    Me.TrackBar1.Orientation = System.Windows.Forms.Orientation.Vertical
    Me.TableLayoutPanel1.SetRowSpan(Me.TrackBar1, 4)
    Me.TrackBar1.Size = New System.Drawing.Size(47, 129)
    Me.TrackBar1.SmallChange = 100
    Me.TrackBar1.TabIndex = 267
    Me.TrackBar1.TickFrequency = 200
    '
    'CheckBox1
    '
    Me.CheckBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.CheckBox1.AutoSize = True
    Me.CheckBox1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.CheckBox1.Checked = My.MySettings.Default.Autostart
    Me.CheckBox1.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Autostart", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
    Me.CheckBox1.Location = New System.Drawing.Point(2, 105)
    Me.CheckBox1.Margin = New System.Windows.Forms.Padding(2, 2, 8, 2)
    Me.CheckBox1.Name = "CheckBox1"
    Me.CheckBox1.Size = New System.Drawing.Size(70, 28)
    Me.CheckBox1.TabIndex = 269
    Me.CheckBox1.Text = "Autostart"
    Me.CheckBox1.UseVisualStyleBackColor = True
    '
    'CheckBox2
    '
    Me.CheckBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.CheckBox2.AutoSize = True
    Me.CheckBox2.Checked = My.MySettings.Default.Random
    Me.CheckBox2.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Random", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
    Me.CheckBox2.Location = New System.Drawing.Point(8, 183)
    Me.CheckBox2.Margin = New System.Windows.Forms.Padding(2)
    Me.CheckBox2.Name = "CheckBox2"
    Me.CheckBox2.Size = New System.Drawing.Size(69, 17)
    Me.CheckBox2.TabIndex = 270
    Me.CheckBox2.Text = "Random "
    Me.CheckBox2.UseVisualStyleBackColor = True
    Me.CheckBox2.Visible = False
    '
    'TableLayoutPanel1
    '
    Me.TableLayoutPanel1.AutoSize = True
    Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.TableLayoutPanel1.ColumnCount = 3
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 133.0!))
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 53.0!))
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
    Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 2)
    Me.TableLayoutPanel1.Controls.Add(Me.TrackBar1, 2, 0)
    Me.TableLayoutPanel1.Controls.Add(Me.ROC, 1, 2)
    Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 1)
    Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 0)
    Me.TableLayoutPanel1.Controls.Add(Me.alt1x, 1, 1)
    Me.TableLayoutPanel1.Controls.Add(Me.startStop, 1, 3)
    Me.TableLayoutPanel1.Controls.Add(Me.CheckBox1, 0, 3)
    Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 3)
    Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(2)
    Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
    Me.TableLayoutPanel1.RowCount = 4
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 39.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
    Me.TableLayoutPanel1.Size = New System.Drawing.Size(266, 135)
    Me.TableLayoutPanel1.TabIndex = 271
    '
    'AltSimFrm
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.AutoSize = True
    Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.ClientSize = New System.Drawing.Size(431, 557)
    Me.ContextMenuStrip = Me.ContextMenuStrip1
    Me.Controls.Add(Me.TableLayoutPanel1)
    Me.Controls.Add(Me.CheckBox2)
    Me.Controls.Add(Me.TextBox1)
    Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "LP_Altsim", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Location = My.MySettings.Default.LP_Altsim
    Me.Name = "AltSimFrm"
    Me.Text = "Test"
    CType(Me.ROC, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.alt1x, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ContextMenuStrip1.ResumeLayout(False)
    CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.TableLayoutPanel1.ResumeLayout(False)
    Me.TableLayoutPanel1.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents Timer1 As System.Windows.Forms.Timer
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents LRWinds As oziTarget.fWinds
  Friend WithEvents startStop As System.Windows.Forms.CheckBox
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents ROC As System.Windows.Forms.NumericUpDown
  Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
  Friend WithEvents alt1x As System.Windows.Forms.NumericUpDown
  Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
  Friend WithEvents VersionTSM As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
  Friend WithEvents Slow As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
  Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
  Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
End Class
