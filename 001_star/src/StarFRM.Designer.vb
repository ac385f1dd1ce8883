<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StarFRM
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
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.flp = New System.Windows.Forms.FlowLayoutPanel()
        Me.P1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Resultval = New System.Windows.Forms.Label()
        Me.Rlbl = New System.Windows.Forms.Label()
        Me.settingsBTN = New System.Windows.Forms.Button()
        Me.P5 = New System.Windows.Forms.TableLayoutPanel()
        Me.est_result = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.P2 = New System.Windows.Forms.TableLayoutPanel()
        Me.arrow2 = New System.Windows.Forms.Label()
        Me.rateOfDescent2 = New System.Windows.Forms.Label()
        Me.GoalVal = New System.Windows.Forms.Label()
        Me.P3 = New System.Windows.Forms.TableLayoutPanel()
        Me.userNote = New System.Windows.Forms.Label()
        Me.wpElevation = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.P4 = New System.Windows.Forms.TableLayoutPanel()
        Me.GoalBtn = New System.Windows.Forms.Button()
        Me.RingsBtn = New System.Windows.Forms.Button()
        Me.YouBtn = New System.Windows.Forms.Button()
        Me.MapBtn = New System.Windows.Forms.Button()
        Me.ClearBtn = New System.Windows.Forms.Button()
        Me.Notes = New System.Windows.Forms.Label()
        Me.SettingsB = New System.Windows.Forms.TableLayoutPanel()
        Me.Map2Button = New System.Windows.Forms.Button()
        Me.Map2URI = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Map1Button = New System.Windows.Forms.Button()
        Me.VersionLbl = New System.Windows.Forms.Label()
        Me.Map1URI = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.aUnits = New OnOFF.onOffBTN()
        Me.dUnits = New OnOFF.onOffBTN()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.CMS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Nosk = New System.Windows.Forms.TableLayoutPanel()
        Me.OskBack = New System.Windows.Forms.Button()
        Me.Osk0 = New System.Windows.Forms.Button()
        Me.OskClear = New System.Windows.Forms.Button()
        Me.Osk9 = New System.Windows.Forms.Button()
        Me.Osk8 = New System.Windows.Forms.Button()
        Me.Osk7 = New System.Windows.Forms.Button()
        Me.Osk6 = New System.Windows.Forms.Button()
        Me.Osk5 = New System.Windows.Forms.Button()
        Me.Osk4 = New System.Windows.Forms.Button()
        Me.Osk3 = New System.Windows.Forms.Button()
        Me.Osk2 = New System.Windows.Forms.Button()
        Me.Osk1 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.flp.SuspendLayout()
        Me.P1.SuspendLayout()
        Me.P5.SuspendLayout()
        Me.P2.SuspendLayout()
        Me.P3.SuspendLayout()
        Me.P4.SuspendLayout()
        Me.SettingsB.SuspendLayout()
        Me.CMS.SuspendLayout()
        Me.Nosk.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        '
        'flp
        '
        Me.flp.AutoSize = True
        Me.flp.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.flp.Controls.Add(Me.P1)
        Me.flp.Controls.Add(Me.P5)
        Me.flp.Controls.Add(Me.P2)
        Me.flp.Controls.Add(Me.P3)
        Me.flp.Controls.Add(Me.P4)
        Me.flp.Controls.Add(Me.Notes)
        Me.flp.Controls.Add(Me.SettingsB)
        Me.flp.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flp.Location = New System.Drawing.Point(0, 3)
        Me.flp.Margin = New System.Windows.Forms.Padding(4, 9, 0, 5)
        Me.flp.Name = "flp"
        Me.flp.Size = New System.Drawing.Size(350, 626)
        Me.flp.TabIndex = 0
        '
        'P1
        '
        Me.P1.ColumnCount = 4
        Me.P1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.P1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 105.0!))
        Me.P1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 105.0!))
        Me.P1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.P1.Controls.Add(Me.Resultval, 1, 0)
        Me.P1.Controls.Add(Me.Rlbl, 0, 0)
        Me.P1.Controls.Add(Me.settingsBTN, 3, 0)
        Me.P1.Location = New System.Drawing.Point(4, 5)
        Me.P1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.P1.MaximumSize = New System.Drawing.Size(330, 62)
        Me.P1.MinimumSize = New System.Drawing.Size(330, 31)
        Me.P1.Name = "P1"
        Me.P1.RowCount = 1
        Me.P1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.P1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 62.0!))
        Me.P1.Size = New System.Drawing.Size(330, 62)
        Me.P1.TabIndex = 1
        '
        'Resultval
        '
        Me.Resultval.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Resultval.AutoSize = True
        Me.Resultval.BackColor = System.Drawing.Color.Plum
        Me.P1.SetColumnSpan(Me.Resultval, 2)
        Me.Resultval.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Resultval.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Resultval.Location = New System.Drawing.Point(60, 0)
        Me.Resultval.Margin = New System.Windows.Forms.Padding(0)
        Me.Resultval.MinimumSize = New System.Drawing.Size(30, 31)
        Me.Resultval.Name = "Resultval"
        Me.Resultval.Padding = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.Resultval.Size = New System.Drawing.Size(210, 62)
        Me.Resultval.TabIndex = 6
        Me.Resultval.Text = "9999 m"
        Me.Resultval.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Rlbl
        '
        Me.Rlbl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Rlbl.AutoSize = True
        Me.Rlbl.BackColor = System.Drawing.Color.Plum
        Me.Rlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rlbl.Location = New System.Drawing.Point(0, 0)
        Me.Rlbl.Margin = New System.Windows.Forms.Padding(0)
        Me.Rlbl.MinimumSize = New System.Drawing.Size(30, 31)
        Me.Rlbl.Name = "Rlbl"
        Me.Rlbl.Size = New System.Drawing.Size(60, 62)
        Me.Rlbl.TabIndex = 34
        Me.Rlbl.Text = "3D"
        Me.Rlbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'settingsBTN
        '
        Me.settingsBTN.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.settingsBTN.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.settingsBTN.BackColor = System.Drawing.Color.Plum
        Me.settingsBTN.BackgroundImage = Global.star.My.Resources.Resources.Settings1
        Me.settingsBTN.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.settingsBTN.FlatAppearance.BorderSize = 0
        Me.settingsBTN.FlatAppearance.MouseDownBackColor = System.Drawing.Color.MediumOrchid
        Me.settingsBTN.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Violet
        Me.settingsBTN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.settingsBTN.Location = New System.Drawing.Point(270, 0)
        Me.settingsBTN.Margin = New System.Windows.Forms.Padding(0)
        Me.settingsBTN.MinimumSize = New System.Drawing.Size(30, 31)
        Me.settingsBTN.Name = "settingsBTN"
        Me.settingsBTN.Size = New System.Drawing.Size(60, 62)
        Me.settingsBTN.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.settingsBTN, "Settings")
        Me.settingsBTN.UseVisualStyleBackColor = False
        '
        'P5
        '
        Me.P5.ColumnCount = 4
        Me.P5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.P5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 105.0!))
        Me.P5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 105.0!))
        Me.P5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.P5.Controls.Add(Me.est_result, 1, 0)
        Me.P5.Controls.Add(Me.Label6, 0, 0)
        Me.P5.Location = New System.Drawing.Point(4, 72)
        Me.P5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 5)
        Me.P5.MaximumSize = New System.Drawing.Size(330, 62)
        Me.P5.MinimumSize = New System.Drawing.Size(330, 31)
        Me.P5.Name = "P5"
        Me.P5.RowCount = 1
        Me.P5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.P5.Size = New System.Drawing.Size(330, 62)
        Me.P5.TabIndex = 2
        '
        'est_result
        '
        Me.est_result.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.est_result.AutoSize = True
        Me.est_result.BackColor = System.Drawing.Color.PowderBlue
        Me.P5.SetColumnSpan(Me.est_result, 3)
        Me.est_result.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.est_result.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.est_result.Location = New System.Drawing.Point(60, 0)
        Me.est_result.Margin = New System.Windows.Forms.Padding(0)
        Me.est_result.MinimumSize = New System.Drawing.Size(30, 31)
        Me.est_result.Name = "est_result"
        Me.est_result.Padding = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.est_result.Size = New System.Drawing.Size(270, 62)
        Me.est_result.TabIndex = 6
        Me.est_result.Text = "9999 m"
        Me.est_result.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.PowderBlue
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Margin = New System.Windows.Forms.Padding(0)
        Me.Label6.MinimumSize = New System.Drawing.Size(30, 31)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 62)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "Est"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'P2
        '
        Me.P2.AutoSize = True
        Me.P2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.P2.ColumnCount = 3
        Me.P2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.P2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.P2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.P2.Controls.Add(Me.arrow2, 0, 0)
        Me.P2.Controls.Add(Me.rateOfDescent2, 2, 0)
        Me.P2.Controls.Add(Me.GoalVal, 1, 0)
        Me.P2.Location = New System.Drawing.Point(4, 139)
        Me.P2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 5)
        Me.P2.Name = "P2"
        Me.P2.RowCount = 1
        Me.P2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 62.0!))
        Me.P2.Size = New System.Drawing.Size(330, 62)
        Me.P2.TabIndex = 33
        '
        'arrow2
        '
        Me.arrow2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.arrow2.AutoSize = True
        Me.arrow2.BackColor = System.Drawing.Color.Gold
        Me.arrow2.Location = New System.Drawing.Point(0, 0)
        Me.arrow2.Margin = New System.Windows.Forms.Padding(0)
        Me.arrow2.MinimumSize = New System.Drawing.Size(30, 31)
        Me.arrow2.Name = "arrow2"
        Me.arrow2.Size = New System.Drawing.Size(60, 62)
        Me.arrow2.TabIndex = 31
        '
        'rateOfDescent2
        '
        Me.rateOfDescent2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rateOfDescent2.AutoSize = True
        Me.rateOfDescent2.BackColor = System.Drawing.Color.Gold
        Me.rateOfDescent2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rateOfDescent2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rateOfDescent2.Location = New System.Drawing.Point(180, 0)
        Me.rateOfDescent2.Margin = New System.Windows.Forms.Padding(0)
        Me.rateOfDescent2.MinimumSize = New System.Drawing.Size(154, 54)
        Me.rateOfDescent2.Name = "rateOfDescent2"
        Me.rateOfDescent2.Size = New System.Drawing.Size(154, 62)
        Me.rateOfDescent2.TabIndex = 32
        Me.rateOfDescent2.Text = "9999 ft/m"
        Me.rateOfDescent2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GoalVal
        '
        Me.GoalVal.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GoalVal.AutoSize = True
        Me.GoalVal.BackColor = System.Drawing.Color.Gold
        Me.GoalVal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GoalVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GoalVal.Location = New System.Drawing.Point(60, 0)
        Me.GoalVal.Margin = New System.Windows.Forms.Padding(0)
        Me.GoalVal.MinimumSize = New System.Drawing.Size(112, 54)
        Me.GoalVal.Name = "GoalVal"
        Me.GoalVal.Size = New System.Drawing.Size(120, 62)
        Me.GoalVal.TabIndex = 3
        Me.GoalVal.Text = "9999 ft"
        Me.GoalVal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'P3
        '
        Me.P3.AutoSize = True
        Me.P3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.P3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.P3.ColumnCount = 3
        Me.P3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.P3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 195.0!))
        Me.P3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.P3.Controls.Add(Me.userNote, 0, 0)
        Me.P3.Controls.Add(Me.wpElevation, 1, 0)
        Me.P3.Controls.Add(Me.Button2, 2, 0)
        Me.P3.Location = New System.Drawing.Point(4, 206)
        Me.P3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 5)
        Me.P3.Name = "P3"
        Me.P3.RowCount = 1
        Me.P3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 62.0!))
        Me.P3.Size = New System.Drawing.Size(330, 62)
        Me.P3.TabIndex = 2
        '
        'userNote
        '
        Me.userNote.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.userNote.AutoSize = True
        Me.userNote.BackColor = System.Drawing.Color.LightSteelBlue
        Me.userNote.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.userNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.userNote.Location = New System.Drawing.Point(0, 0)
        Me.userNote.Margin = New System.Windows.Forms.Padding(0)
        Me.userNote.MinimumSize = New System.Drawing.Size(30, 31)
        Me.userNote.Name = "userNote"
        Me.userNote.Size = New System.Drawing.Size(75, 62)
        Me.userNote.TabIndex = 33
        Me.userNote.Text = "Goal"
        Me.userNote.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wpElevation
        '
        Me.wpElevation.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.wpElevation.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.star.My.MySettings.Default, "WptElevation", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.wpElevation.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wpElevation.Location = New System.Drawing.Point(75, 11)
        Me.wpElevation.Margin = New System.Windows.Forms.Padding(0)
        Me.wpElevation.Name = "wpElevation"
        Me.wpElevation.Size = New System.Drawing.Size(195, 40)
        Me.wpElevation.TabIndex = 22
        Me.wpElevation.Text = Global.star.My.MySettings.Default.WptElevation
        Me.wpElevation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button2
        '
        Me.Button2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Button2.BackgroundImage = Global.star.My.Resources.Resources.Keypad_22x22
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightBlue
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(270, 0)
        Me.Button2.Margin = New System.Windows.Forms.Padding(0)
        Me.Button2.MinimumSize = New System.Drawing.Size(33, 54)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(60, 62)
        Me.Button2.TabIndex = 30
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.UseVisualStyleBackColor = False
        '
        'P4
        '
        Me.P4.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.P4.AutoSize = True
        Me.P4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.P4.ColumnCount = 5
        Me.P4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 66.0!))
        Me.P4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 66.0!))
        Me.P4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 66.0!))
        Me.P4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 66.0!))
        Me.P4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 66.0!))
        Me.P4.Controls.Add(Me.GoalBtn, 0, 0)
        Me.P4.Controls.Add(Me.RingsBtn, 0, 0)
        Me.P4.Controls.Add(Me.YouBtn, 1, 0)
        Me.P4.Controls.Add(Me.MapBtn, 4, 0)
        Me.P4.Controls.Add(Me.ClearBtn, 3, 0)
        Me.P4.Location = New System.Drawing.Point(4, 273)
        Me.P4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 5)
        Me.P4.Name = "P4"
        Me.P4.RowCount = 1
        Me.P4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 49.0!))
        Me.P4.Size = New System.Drawing.Size(330, 49)
        Me.P4.TabIndex = 2
        '
        'GoalBtn
        '
        Me.GoalBtn.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GoalBtn.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GoalBtn.BackgroundImage = Global.star.My.Resources.Resources._Select
        Me.GoalBtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.GoalBtn.FlatAppearance.BorderSize = 0
        Me.GoalBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GoalBtn.Location = New System.Drawing.Point(68, 2)
        Me.GoalBtn.Margin = New System.Windows.Forms.Padding(2)
        Me.GoalBtn.Name = "GoalBtn"
        Me.GoalBtn.Size = New System.Drawing.Size(62, 45)
        Me.GoalBtn.TabIndex = 43
        Me.ToolTip1.SetToolTip(Me.GoalBtn, "Center on Goal")
        Me.GoalBtn.UseVisualStyleBackColor = False
        '
        'RingsBtn
        '
        Me.RingsBtn.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RingsBtn.BackColor = System.Drawing.Color.LightSteelBlue
        Me.RingsBtn.BackgroundImage = Global.star.My.Resources.Resources.TargetRings
        Me.RingsBtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.RingsBtn.FlatAppearance.BorderSize = 0
        Me.RingsBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RingsBtn.Location = New System.Drawing.Point(2, 2)
        Me.RingsBtn.Margin = New System.Windows.Forms.Padding(2)
        Me.RingsBtn.Name = "RingsBtn"
        Me.RingsBtn.Size = New System.Drawing.Size(62, 45)
        Me.RingsBtn.TabIndex = 38
        Me.ToolTip1.SetToolTip(Me.RingsBtn, "Draw 5, 10 & 15m rings")
        Me.RingsBtn.UseVisualStyleBackColor = False
        '
        'YouBtn
        '
        Me.YouBtn.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.YouBtn.BackColor = System.Drawing.Color.LightSteelBlue
        Me.YouBtn.BackgroundImage = Global.star.My.Resources.Resources.Location22
        Me.YouBtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.YouBtn.FlatAppearance.BorderSize = 0
        Me.YouBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.YouBtn.Location = New System.Drawing.Point(134, 2)
        Me.YouBtn.Margin = New System.Windows.Forms.Padding(2)
        Me.YouBtn.Name = "YouBtn"
        Me.YouBtn.Size = New System.Drawing.Size(62, 45)
        Me.YouBtn.TabIndex = 41
        Me.ToolTip1.SetToolTip(Me.YouBtn, "Center on you")
        Me.YouBtn.UseVisualStyleBackColor = False
        '
        'MapBtn
        '
        Me.MapBtn.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MapBtn.BackColor = System.Drawing.Color.LightSteelBlue
        Me.MapBtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.MapBtn.FlatAppearance.BorderSize = 0
        Me.MapBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MapBtn.Location = New System.Drawing.Point(266, 2)
        Me.MapBtn.Margin = New System.Windows.Forms.Padding(2)
        Me.MapBtn.Name = "MapBtn"
        Me.MapBtn.Size = New System.Drawing.Size(62, 45)
        Me.MapBtn.TabIndex = 42
        Me.MapBtn.Text = "Map"
        Me.ToolTip1.SetToolTip(Me.MapBtn, "Cycle between maps")
        Me.MapBtn.UseVisualStyleBackColor = False
        '
        'ClearBtn
        '
        Me.ClearBtn.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ClearBtn.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClearBtn.BackgroundImage = Global.star.My.Resources.Resources.DeleteX_small
        Me.ClearBtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClearBtn.FlatAppearance.BorderSize = 0
        Me.ClearBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ClearBtn.Location = New System.Drawing.Point(200, 2)
        Me.ClearBtn.Margin = New System.Windows.Forms.Padding(2)
        Me.ClearBtn.Name = "ClearBtn"
        Me.ClearBtn.Size = New System.Drawing.Size(62, 45)
        Me.ClearBtn.TabIndex = 39
        Me.ToolTip1.SetToolTip(Me.ClearBtn, "Clear rings")
        Me.ClearBtn.UseVisualStyleBackColor = False
        '
        'Notes
        '
        Me.Notes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Notes.Location = New System.Drawing.Point(3, 330)
        Me.Notes.Margin = New System.Windows.Forms.Padding(3)
        Me.Notes.MaximumSize = New System.Drawing.Size(330, 31)
        Me.Notes.MinimumSize = New System.Drawing.Size(330, 31)
        Me.Notes.Name = "Notes"
        Me.Notes.Size = New System.Drawing.Size(330, 31)
        Me.Notes.TabIndex = 45
        Me.Notes.Text = "Settings Summay"
        Me.Notes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SettingsB
        '
        Me.SettingsB.AutoSize = True
        Me.SettingsB.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.SettingsB.ColumnCount = 4
        Me.SettingsB.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 86.0!))
        Me.SettingsB.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 86.0!))
        Me.SettingsB.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 86.0!))
        Me.SettingsB.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 86.0!))
        Me.SettingsB.Controls.Add(Me.Map2Button, 3, 6)
        Me.SettingsB.Controls.Add(Me.Map2URI, 0, 6)
        Me.SettingsB.Controls.Add(Me.Label5, 0, 5)
        Me.SettingsB.Controls.Add(Me.Label2, 0, 7)
        Me.SettingsB.Controls.Add(Me.Map1Button, 3, 4)
        Me.SettingsB.Controls.Add(Me.VersionLbl, 0, 0)
        Me.SettingsB.Controls.Add(Me.Map1URI, 0, 4)
        Me.SettingsB.Controls.Add(Me.Label1, 0, 3)
        Me.SettingsB.Controls.Add(Me.aUnits, 0, 2)
        Me.SettingsB.Controls.Add(Me.dUnits, 2, 2)
        Me.SettingsB.Controls.Add(Me.Label3, 2, 1)
        Me.SettingsB.Controls.Add(Me.Label4, 0, 1)
        Me.SettingsB.Location = New System.Drawing.Point(3, 367)
        Me.SettingsB.Name = "SettingsB"
        Me.SettingsB.RowCount = 8
        Me.SettingsB.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.SettingsB.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.SettingsB.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.SettingsB.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.SettingsB.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.SettingsB.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.SettingsB.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.SettingsB.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.SettingsB.Size = New System.Drawing.Size(344, 256)
        Me.SettingsB.TabIndex = 42
        Me.SettingsB.Visible = False
        '
        'Map2Button
        '
        Me.Map2Button.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Map2Button.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Map2Button.BackgroundImage = Global.star.My.Resources.Resources.Fileopen_35
        Me.Map2Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Map2Button.FlatAppearance.BorderSize = 0
        Me.Map2Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Map2Button.Location = New System.Drawing.Point(260, 194)
        Me.Map2Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Map2Button.Name = "Map2Button"
        Me.Map2Button.Size = New System.Drawing.Size(82, 28)
        Me.Map2Button.TabIndex = 45
        Me.ToolTip1.SetToolTip(Me.Map2Button, "Select main competition map")
        Me.Map2Button.UseVisualStyleBackColor = False
        '
        'Map2URI
        '
        Me.Map2URI.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SettingsB.SetColumnSpan(Me.Map2URI, 3)
        Me.Map2URI.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.star.My.MySettings.Default, "Map2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Map2URI.Location = New System.Drawing.Point(4, 197)
        Me.Map2URI.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Map2URI.Name = "Map2URI"
        Me.Map2URI.Size = New System.Drawing.Size(250, 26)
        Me.Map2URI.TabIndex = 44
        Me.Map2URI.Text = Global.star.My.MySettings.Default.Map2
        '
        'Label5
        '
        Me.Label5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.SettingsB.SetColumnSpan(Me.Label5, 4)
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(2, 162)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(340, 28)
        Me.Label5.TabIndex = 43
        Me.Label5.Text = "2nd map file"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.SettingsB.SetColumnSpan(Me.Label2, 4)
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(2, 226)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(340, 28)
        Me.Label2.TabIndex = 42
        Me.Label2.Text = "Rings are 5, 10 & 15m Radius"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Map1Button
        '
        Me.Map1Button.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Map1Button.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Map1Button.BackgroundImage = Global.star.My.Resources.Resources.Fileopen_35
        Me.Map1Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Map1Button.FlatAppearance.BorderSize = 0
        Me.Map1Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Map1Button.Location = New System.Drawing.Point(260, 130)
        Me.Map1Button.Margin = New System.Windows.Forms.Padding(2)
        Me.Map1Button.Name = "Map1Button"
        Me.Map1Button.Size = New System.Drawing.Size(82, 28)
        Me.Map1Button.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.Map1Button, "Select main competition map")
        Me.Map1Button.UseVisualStyleBackColor = False
        '
        'VersionLbl
        '
        Me.VersionLbl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VersionLbl.AutoSize = True
        Me.VersionLbl.BackColor = System.Drawing.SystemColors.ControlDark
        Me.SettingsB.SetColumnSpan(Me.VersionLbl, 4)
        Me.VersionLbl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.VersionLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VersionLbl.Location = New System.Drawing.Point(2, 2)
        Me.VersionLbl.Margin = New System.Windows.Forms.Padding(2)
        Me.VersionLbl.MinimumSize = New System.Drawing.Size(120, 23)
        Me.VersionLbl.Name = "VersionLbl"
        Me.VersionLbl.Size = New System.Drawing.Size(340, 28)
        Me.VersionLbl.TabIndex = 37
        Me.VersionLbl.Text = "Version"
        Me.VersionLbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Map1URI
        '
        Me.Map1URI.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SettingsB.SetColumnSpan(Me.Map1URI, 3)
        Me.Map1URI.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.star.My.MySettings.Default, "Map1", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Map1URI.Location = New System.Drawing.Point(4, 133)
        Me.Map1URI.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Map1URI.Name = "Map1URI"
        Me.Map1URI.Size = New System.Drawing.Size(250, 26)
        Me.Map1URI.TabIndex = 41
        Me.Map1URI.Text = Global.star.My.MySettings.Default.Map1
        '
        'Label1
        '
        Me.Label1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.SettingsB.SetColumnSpan(Me.Label1, 4)
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(2, 98)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(340, 28)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Main map file"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'aUnits
        '
        Me.aUnits.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.aUnits.Appearance = System.Windows.Forms.Appearance.Button
        Me.aUnits.AutoSize = True
        Me.aUnits.BackColor = System.Drawing.Color.DarkGray
        Me.aUnits.Checked = Global.star.My.MySettings.Default.aUnits
        Me.aUnits.checkedOFFColor = System.Drawing.SystemColors.ActiveCaption
        Me.aUnits.checkedONColor = System.Drawing.SystemColors.ActiveCaption
        Me.aUnits.CheckTextOFF = "Feet"
        Me.aUnits.CheckTextON = "Meters"
        Me.SettingsB.SetColumnSpan(Me.aUnits, 2)
        Me.aUnits.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.star.My.MySettings.Default, "aUnits", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.aUnits.FlatAppearance.BorderSize = 0
        Me.aUnits.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkGray
        Me.aUnits.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.aUnits.Indication = True
        Me.aUnits.Location = New System.Drawing.Point(2, 66)
        Me.aUnits.Margin = New System.Windows.Forms.Padding(2)
        Me.aUnits.MinimumSize = New System.Drawing.Size(90, 31)
        Me.aUnits.Name = "aUnits"
        Me.aUnits.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.aUnits.Size = New System.Drawing.Size(168, 31)
        Me.aUnits.TabIndex = 27
        Me.aUnits.Text = "Feet"
        Me.aUnits.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.aUnits.UseVisualStyleBackColor = False
        '
        'dUnits
        '
        Me.dUnits.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dUnits.Appearance = System.Windows.Forms.Appearance.Button
        Me.dUnits.AutoSize = True
        Me.dUnits.BackColor = System.Drawing.Color.DarkGray
        Me.dUnits.Checked = Global.star.My.MySettings.Default.dUnits
        Me.dUnits.checkedOFFColor = System.Drawing.SystemColors.ActiveCaption
        Me.dUnits.checkedONColor = System.Drawing.SystemColors.ActiveCaption
        Me.dUnits.CheckTextOFF = "Feet/Min"
        Me.dUnits.CheckTextON = "m/s"
        Me.SettingsB.SetColumnSpan(Me.dUnits, 2)
        Me.dUnits.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.star.My.MySettings.Default, "dUnits", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.dUnits.FlatAppearance.BorderSize = 0
        Me.dUnits.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkGray
        Me.dUnits.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.dUnits.Indication = True
        Me.dUnits.Location = New System.Drawing.Point(174, 66)
        Me.dUnits.Margin = New System.Windows.Forms.Padding(2)
        Me.dUnits.MinimumSize = New System.Drawing.Size(90, 31)
        Me.dUnits.Name = "dUnits"
        Me.dUnits.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.dUnits.Size = New System.Drawing.Size(168, 31)
        Me.dUnits.TabIndex = 26
        Me.dUnits.Text = "Feet/Min"
        Me.dUnits.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.dUnits.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.SettingsB.SetColumnSpan(Me.Label3, 2)
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(174, 34)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(168, 28)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Vario Units"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.SettingsB.SetColumnSpan(Me.Label4, 2)
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(2, 34)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(168, 28)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "Altitude Units"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Text = "NotifyIcon1"
        Me.NotifyIcon1.Visible = True
        '
        'CMS
        '
        Me.CMS.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.CMS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.CMS.Name = "CMS"
        Me.CMS.Size = New System.Drawing.Size(135, 36)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(134, 32)
        Me.ToolStripMenuItem1.Text = "About"
        '
        'Nosk
        '
        Me.Nosk.AutoSize = True
        Me.Nosk.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Nosk.ColumnCount = 3
        Me.Nosk.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.Nosk.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.Nosk.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.Nosk.Controls.Add(Me.OskBack, 2, 3)
        Me.Nosk.Controls.Add(Me.Osk0, 1, 3)
        Me.Nosk.Controls.Add(Me.OskClear, 0, 3)
        Me.Nosk.Controls.Add(Me.Osk9, 2, 2)
        Me.Nosk.Controls.Add(Me.Osk8, 1, 2)
        Me.Nosk.Controls.Add(Me.Osk7, 0, 2)
        Me.Nosk.Controls.Add(Me.Osk6, 2, 1)
        Me.Nosk.Controls.Add(Me.Osk5, 1, 1)
        Me.Nosk.Controls.Add(Me.Osk4, 0, 1)
        Me.Nosk.Controls.Add(Me.Osk3, 2, 0)
        Me.Nosk.Controls.Add(Me.Osk2, 1, 0)
        Me.Nosk.Controls.Add(Me.Osk1, 0, 0)
        Me.Nosk.Location = New System.Drawing.Point(344, 3)
        Me.Nosk.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Nosk.Name = "Nosk"
        Me.Nosk.RowCount = 4
        Me.Nosk.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 77.0!))
        Me.Nosk.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 77.0!))
        Me.Nosk.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 77.0!))
        Me.Nosk.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 77.0!))
        Me.Nosk.Size = New System.Drawing.Size(225, 308)
        Me.Nosk.TabIndex = 1
        Me.Nosk.Visible = False
        '
        'OskBack
        '
        Me.OskBack.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OskBack.BackColor = System.Drawing.Color.LightSteelBlue
        Me.OskBack.BackgroundImage = Global.star.My.Resources.Resources.arrow_Left
        Me.OskBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.OskBack.FlatAppearance.BorderSize = 0
        Me.OskBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OskBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OskBack.Location = New System.Drawing.Point(153, 234)
        Me.OskBack.MinimumSize = New System.Drawing.Size(30, 31)
        Me.OskBack.Name = "OskBack"
        Me.OskBack.Size = New System.Drawing.Size(69, 71)
        Me.OskBack.TabIndex = 11
        Me.OskBack.UseVisualStyleBackColor = False
        '
        'Osk0
        '
        Me.Osk0.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Osk0.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Osk0.FlatAppearance.BorderSize = 0
        Me.Osk0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Osk0.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Osk0.Location = New System.Drawing.Point(78, 234)
        Me.Osk0.MinimumSize = New System.Drawing.Size(30, 31)
        Me.Osk0.Name = "Osk0"
        Me.Osk0.Size = New System.Drawing.Size(69, 71)
        Me.Osk0.TabIndex = 10
        Me.Osk0.Text = "0"
        Me.Osk0.UseVisualStyleBackColor = False
        '
        'OskClear
        '
        Me.OskClear.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OskClear.BackColor = System.Drawing.Color.LightSteelBlue
        Me.OskClear.FlatAppearance.BorderSize = 0
        Me.OskClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OskClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OskClear.Location = New System.Drawing.Point(3, 234)
        Me.OskClear.MinimumSize = New System.Drawing.Size(30, 31)
        Me.OskClear.Name = "OskClear"
        Me.OskClear.Size = New System.Drawing.Size(69, 71)
        Me.OskClear.TabIndex = 9
        Me.OskClear.Text = "X"
        Me.OskClear.UseVisualStyleBackColor = False
        '
        'Osk9
        '
        Me.Osk9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Osk9.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Osk9.FlatAppearance.BorderSize = 0
        Me.Osk9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Osk9.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Osk9.Location = New System.Drawing.Point(153, 157)
        Me.Osk9.MinimumSize = New System.Drawing.Size(30, 31)
        Me.Osk9.Name = "Osk9"
        Me.Osk9.Size = New System.Drawing.Size(69, 71)
        Me.Osk9.TabIndex = 8
        Me.Osk9.Text = "9"
        Me.Osk9.UseVisualStyleBackColor = False
        '
        'Osk8
        '
        Me.Osk8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Osk8.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Osk8.FlatAppearance.BorderSize = 0
        Me.Osk8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Osk8.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Osk8.Location = New System.Drawing.Point(78, 157)
        Me.Osk8.MinimumSize = New System.Drawing.Size(30, 31)
        Me.Osk8.Name = "Osk8"
        Me.Osk8.Size = New System.Drawing.Size(69, 71)
        Me.Osk8.TabIndex = 7
        Me.Osk8.Text = "8"
        Me.Osk8.UseVisualStyleBackColor = False
        '
        'Osk7
        '
        Me.Osk7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Osk7.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Osk7.FlatAppearance.BorderSize = 0
        Me.Osk7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Osk7.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Osk7.Location = New System.Drawing.Point(3, 157)
        Me.Osk7.MinimumSize = New System.Drawing.Size(30, 31)
        Me.Osk7.Name = "Osk7"
        Me.Osk7.Size = New System.Drawing.Size(69, 71)
        Me.Osk7.TabIndex = 6
        Me.Osk7.Text = "7"
        Me.Osk7.UseVisualStyleBackColor = False
        '
        'Osk6
        '
        Me.Osk6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Osk6.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Osk6.FlatAppearance.BorderSize = 0
        Me.Osk6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Osk6.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Osk6.Location = New System.Drawing.Point(153, 80)
        Me.Osk6.MinimumSize = New System.Drawing.Size(30, 31)
        Me.Osk6.Name = "Osk6"
        Me.Osk6.Size = New System.Drawing.Size(69, 71)
        Me.Osk6.TabIndex = 5
        Me.Osk6.Text = "6"
        Me.Osk6.UseVisualStyleBackColor = False
        '
        'Osk5
        '
        Me.Osk5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Osk5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Osk5.FlatAppearance.BorderSize = 0
        Me.Osk5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Osk5.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Osk5.Location = New System.Drawing.Point(78, 80)
        Me.Osk5.MinimumSize = New System.Drawing.Size(30, 31)
        Me.Osk5.Name = "Osk5"
        Me.Osk5.Size = New System.Drawing.Size(69, 71)
        Me.Osk5.TabIndex = 4
        Me.Osk5.Text = "5"
        Me.Osk5.UseVisualStyleBackColor = False
        '
        'Osk4
        '
        Me.Osk4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Osk4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Osk4.FlatAppearance.BorderSize = 0
        Me.Osk4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Osk4.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Osk4.Location = New System.Drawing.Point(3, 80)
        Me.Osk4.MinimumSize = New System.Drawing.Size(30, 31)
        Me.Osk4.Name = "Osk4"
        Me.Osk4.Size = New System.Drawing.Size(69, 71)
        Me.Osk4.TabIndex = 3
        Me.Osk4.Text = "4"
        Me.Osk4.UseVisualStyleBackColor = False
        '
        'Osk3
        '
        Me.Osk3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Osk3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Osk3.FlatAppearance.BorderSize = 0
        Me.Osk3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Osk3.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Osk3.Location = New System.Drawing.Point(153, 3)
        Me.Osk3.MinimumSize = New System.Drawing.Size(30, 31)
        Me.Osk3.Name = "Osk3"
        Me.Osk3.Size = New System.Drawing.Size(69, 71)
        Me.Osk3.TabIndex = 2
        Me.Osk3.Text = "3"
        Me.Osk3.UseVisualStyleBackColor = False
        '
        'Osk2
        '
        Me.Osk2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Osk2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Osk2.FlatAppearance.BorderSize = 0
        Me.Osk2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Osk2.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Osk2.Location = New System.Drawing.Point(78, 3)
        Me.Osk2.MinimumSize = New System.Drawing.Size(30, 31)
        Me.Osk2.Name = "Osk2"
        Me.Osk2.Size = New System.Drawing.Size(69, 71)
        Me.Osk2.TabIndex = 1
        Me.Osk2.Text = "2"
        Me.Osk2.UseVisualStyleBackColor = False
        '
        'Osk1
        '
        Me.Osk1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Osk1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Osk1.FlatAppearance.BorderSize = 0
        Me.Osk1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Osk1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Osk1.Location = New System.Drawing.Point(3, 3)
        Me.Osk1.MinimumSize = New System.Drawing.Size(30, 31)
        Me.Osk1.Name = "Osk1"
        Me.Osk1.Size = New System.Drawing.Size(69, 71)
        Me.Osk1.TabIndex = 0
        Me.Osk1.Text = "1"
        Me.Osk1.UseVisualStyleBackColor = False
        '
        'StarFRM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(1128, 785)
        Me.ContextMenuStrip = Me.CMS
        Me.Controls.Add(Me.Nosk)
        Me.Controls.Add(Me.flp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "StarFRM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "3D Star"
        Me.flp.ResumeLayout(False)
        Me.flp.PerformLayout()
        Me.P1.ResumeLayout(False)
        Me.P1.PerformLayout()
        Me.P5.ResumeLayout(False)
        Me.P5.PerformLayout()
        Me.P2.ResumeLayout(False)
        Me.P2.PerformLayout()
        Me.P3.ResumeLayout(False)
        Me.P3.PerformLayout()
        Me.P4.ResumeLayout(False)
        Me.SettingsB.ResumeLayout(False)
        Me.SettingsB.PerformLayout()
        Me.CMS.ResumeLayout(False)
        Me.Nosk.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents flp As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents wpElevation As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Resultval As System.Windows.Forms.Label
    Friend WithEvents dUnits As OnOFF.onOffBTN
    Friend WithEvents userNote As System.Windows.Forms.Label
    Friend WithEvents rateOfDescent2 As System.Windows.Forms.Label
    Friend WithEvents Rlbl As System.Windows.Forms.Label
    Friend WithEvents GoalVal As System.Windows.Forms.Label
    Friend WithEvents arrow2 As System.Windows.Forms.Label
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents CMS As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents aUnits As OnOFF.onOffBTN
    Friend WithEvents settingsBTN As System.Windows.Forms.Button
    Friend WithEvents Notes As System.Windows.Forms.Label
    Friend WithEvents VersionLbl As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents RingsBtn As System.Windows.Forms.Button
    Friend WithEvents P4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ClearBtn As System.Windows.Forms.Button
    Friend WithEvents YouBtn As System.Windows.Forms.Button
    Friend WithEvents Map1URI As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Map1Button As System.Windows.Forms.Button
    Friend WithEvents P2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents P1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents P3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Nosk As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OskBack As System.Windows.Forms.Button
    Friend WithEvents Osk0 As System.Windows.Forms.Button
    Friend WithEvents OskClear As System.Windows.Forms.Button
    Friend WithEvents Osk9 As System.Windows.Forms.Button
    Friend WithEvents Osk8 As System.Windows.Forms.Button
    Friend WithEvents Osk7 As System.Windows.Forms.Button
    Friend WithEvents Osk6 As System.Windows.Forms.Button
    Friend WithEvents Osk5 As System.Windows.Forms.Button
    Friend WithEvents Osk4 As System.Windows.Forms.Button
    Friend WithEvents Osk3 As System.Windows.Forms.Button
    Friend WithEvents Osk2 As System.Windows.Forms.Button
    Friend WithEvents Osk1 As System.Windows.Forms.Button
    Friend WithEvents MapBtn As System.Windows.Forms.Button
    Friend WithEvents SettingsB As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GoalBtn As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents P5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents est_result As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Map2Button As System.Windows.Forms.Button
    Friend WithEvents Map2URI As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
