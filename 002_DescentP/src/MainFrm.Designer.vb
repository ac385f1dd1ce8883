<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class MainFrm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainFrm))
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ShowWindsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cAltTB = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tAltTB = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.OnOffBTN1 = New OnOFF.onOffBTN()
        Me.descentLBL = New System.Windows.Forms.Label()
        Me.DGV1 = New System.Windows.Forms.DataGridView()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.settingsBtn = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rowDeleteBtn = New System.Windows.Forms.Button()
        Me.rowAddBtn = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.OnOffBTN2 = New OnOFF.onOffBTN()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.maxVspdON = New System.Windows.Forms.CheckBox()
        Me.minVspd = New System.Windows.Forms.NumericUpDown()
        Me.minVspdOn = New System.Windows.Forms.CheckBox()
        Me.maxVspd = New System.Windows.Forms.NumericUpDown()
        Me.descWinds = New oziTarget.fWinds()
        Me.TLP1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TLP2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.PS3 = New System.Windows.Forms.TextBox()
        Me.PS2 = New System.Windows.Forms.TextBox()
        Me.vSpd = New System.Windows.Forms.NumericUpDown()
        Me.PS1 = New System.Windows.Forms.TextBox()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.saColour = New System.Windows.Forms.Label()
        Me.taColour = New System.Windows.Forms.Label()
        Me.pointsTxt = New System.Windows.Forms.TextBox()
        Me.trackWidth = New System.Windows.Forms.TrackBar()
        Me.saWidth = New System.Windows.Forms.TrackBar()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.vSpdUnitMs = New OnOFF.onOffBTN()
        Me.Notes = New System.Windows.Forms.Label()
        Me.MainP = New System.Windows.Forms.FlowLayoutPanel()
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
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.DGV1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.minVspd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.maxVspd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.descWinds, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TLP1.SuspendLayout()
        Me.TLP2.SuspendLayout()
        CType(Me.vSpd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trackWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.saWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainP.SuspendLayout()
        Me.Nosk.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowWindsToolStripMenuItem, Me.ToolStripMenuItem1})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(220, 80)
        '
        'ShowWindsToolStripMenuItem
        '
        Me.ShowWindsToolStripMenuItem.CheckOnClick = True
        Me.ShowWindsToolStripMenuItem.Name = "ShowWindsToolStripMenuItem"
        Me.ShowWindsToolStripMenuItem.Size = New System.Drawing.Size(219, 38)
        Me.ShowWindsToolStripMenuItem.Text = "Show Winds"
        Me.ShowWindsToolStripMenuItem.Visible = False
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(219, 38)
        Me.ToolStripMenuItem1.Text = "About"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(28, 235)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(109, 20)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Current Alt (ft)"
        '
        'cAltTB
        '
        Me.cAltTB.Location = New System.Drawing.Point(33, 260)
        Me.cAltTB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cAltTB.Name = "cAltTB"
        Me.cAltTB.Size = New System.Drawing.Size(109, 26)
        Me.cAltTB.TabIndex = 7
        Me.cAltTB.Text = "8000"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(28, 295)
        Me.Label4.Margin = New System.Windows.Forms.Padding(0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(102, 20)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Target Alt (ft)"
        '
        'tAltTB
        '
        Me.tAltTB.Location = New System.Drawing.Point(33, 320)
        Me.tAltTB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tAltTB.Name = "tAltTB"
        Me.tAltTB.Size = New System.Drawing.Size(109, 26)
        Me.tAltTB.TabIndex = 9
        Me.tAltTB.Text = "3000"
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(2, 233)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(101, 36)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Plot points"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OnOffBTN1
        '
        Me.OnOffBTN1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.OnOffBTN1.Appearance = System.Windows.Forms.Appearance.Button
        Me.OnOffBTN1.AutoSize = True
        Me.OnOffBTN1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.OnOffBTN1.checkedOFFColor = System.Drawing.Color.Crimson
        Me.OnOffBTN1.checkedONColor = System.Drawing.Color.DarkSeaGreen
        Me.OnOffBTN1.CheckTextOFF = "Stopped"
        Me.OnOffBTN1.CheckTextON = "Running"
        Me.TLP1.SetColumnSpan(Me.OnOffBTN1, 3)
        Me.OnOffBTN1.FlatAppearance.BorderSize = 0
        Me.OnOffBTN1.FlatAppearance.CheckedBackColor = System.Drawing.Color.LightSteelBlue
        Me.OnOffBTN1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OnOffBTN1.Indication = True
        Me.OnOffBTN1.Location = New System.Drawing.Point(2, 2)
        Me.OnOffBTN1.Margin = New System.Windows.Forms.Padding(2)
        Me.OnOffBTN1.MinimumSize = New System.Drawing.Size(135, 25)
        Me.OnOffBTN1.Name = "OnOffBTN1"
        Me.OnOffBTN1.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.OnOffBTN1.Size = New System.Drawing.Size(205, 42)
        Me.OnOffBTN1.TabIndex = 5
        Me.OnOffBTN1.Text = "Stopped"
        Me.OnOffBTN1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OnOffBTN1.UseVisualStyleBackColor = False
        '
        'descentLBL
        '
        Me.descentLBL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.descentLBL.AutoSize = True
        Me.TLP1.SetColumnSpan(Me.descentLBL, 3)
        Me.descentLBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.descentLBL.Location = New System.Drawing.Point(3, 95)
        Me.descentLBL.Margin = New System.Windows.Forms.Padding(3)
        Me.descentLBL.MinimumSize = New System.Drawing.Size(135, 28)
        Me.descentLBL.Name = "descentLBL"
        Me.descentLBL.Size = New System.Drawing.Size(203, 40)
        Me.descentLBL.TabIndex = 4
        Me.descentLBL.Text = "Ft/Min"
        Me.descentLBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DGV1
        '
        Me.DGV1.AllowUserToAddRows = False
        Me.DGV1.AllowUserToDeleteRows = False
        Me.DGV1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DGV1.Location = New System.Drawing.Point(886, 8)
        Me.DGV1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DGV1.Name = "DGV1"
        Me.DGV1.RowHeadersVisible = False
        Me.DGV1.RowHeadersWidth = 62
        Me.DGV1.Size = New System.Drawing.Size(234, 645)
        Me.DGV1.TabIndex = 2
        Me.DGV1.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'settingsBtn
        '
        Me.settingsBtn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.settingsBtn.BackColor = System.Drawing.Color.LightSteelBlue
        Me.settingsBtn.BackgroundImage = CType(resources.GetObject("settingsBtn.BackgroundImage"), System.Drawing.Image)
        Me.settingsBtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.settingsBtn.FlatAppearance.BorderSize = 0
        Me.settingsBtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.settingsBtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightBlue
        Me.settingsBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.settingsBtn.Location = New System.Drawing.Point(141, 48)
        Me.settingsBtn.Margin = New System.Windows.Forms.Padding(2)
        Me.settingsBtn.MinimumSize = New System.Drawing.Size(33, 34)
        Me.settingsBtn.Name = "settingsBtn"
        Me.settingsBtn.Size = New System.Drawing.Size(66, 42)
        Me.settingsBtn.TabIndex = 107
        Me.settingsBtn.TabStop = False
        Me.settingsBtn.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TLP2.SetColumnSpan(Me.Label1, 2)
        Me.Label1.Location = New System.Drawing.Point(2, 85)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(206, 30)
        Me.Label1.TabIndex = 109
        Me.Label1.Text = "Plot line"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rowDeleteBtn
        '
        Me.rowDeleteBtn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.rowDeleteBtn.BackColor = System.Drawing.Color.LightSteelBlue
        Me.rowDeleteBtn.BackgroundImage = CType(resources.GetObject("rowDeleteBtn.BackgroundImage"), System.Drawing.Image)
        Me.rowDeleteBtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.rowDeleteBtn.FlatAppearance.BorderSize = 0
        Me.rowDeleteBtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.rowDeleteBtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightBlue
        Me.rowDeleteBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rowDeleteBtn.Location = New System.Drawing.Point(72, 48)
        Me.rowDeleteBtn.Margin = New System.Windows.Forms.Padding(2)
        Me.rowDeleteBtn.MinimumSize = New System.Drawing.Size(33, 34)
        Me.rowDeleteBtn.Name = "rowDeleteBtn"
        Me.rowDeleteBtn.Size = New System.Drawing.Size(65, 42)
        Me.rowDeleteBtn.TabIndex = 110
        Me.rowDeleteBtn.TabStop = False
        Me.rowDeleteBtn.UseVisualStyleBackColor = False
        '
        'rowAddBtn
        '
        Me.rowAddBtn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.rowAddBtn.BackColor = System.Drawing.Color.LightSteelBlue
        Me.rowAddBtn.BackgroundImage = CType(resources.GetObject("rowAddBtn.BackgroundImage"), System.Drawing.Image)
        Me.rowAddBtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.rowAddBtn.FlatAppearance.BorderSize = 0
        Me.rowAddBtn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.rowAddBtn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightBlue
        Me.rowAddBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rowAddBtn.Location = New System.Drawing.Point(2, 48)
        Me.rowAddBtn.Margin = New System.Windows.Forms.Padding(2)
        Me.rowAddBtn.MinimumSize = New System.Drawing.Size(33, 34)
        Me.rowAddBtn.Name = "rowAddBtn"
        Me.rowAddBtn.Size = New System.Drawing.Size(66, 42)
        Me.rowAddBtn.TabIndex = 111
        Me.rowAddBtn.TabStop = False
        Me.rowAddBtn.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TLP2.SetColumnSpan(Me.Label10, 2)
        Me.Label10.Location = New System.Drawing.Point(2, 159)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(206, 30)
        Me.Label10.TabIndex = 120
        Me.Label10.Text = "Saved line"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(2, 273)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(101, 45)
        Me.Label2.TabIndex = 110
        Me.Label2.Text = "Update (sec)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(2, 36)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(101, 45)
        Me.Label8.TabIndex = 118
        Me.Label8.Text = "vSpeed"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(28, 149)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(78, 20)
        Me.Label7.TabIndex = 114
        Me.Label7.Text = "Max vSpd"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(28, 89)
        Me.Label5.Margin = New System.Windows.Forms.Padding(0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 20)
        Me.Label5.TabIndex = 112
        Me.Label5.Text = "Min vSpd"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OnOffBTN2
        '
        Me.OnOffBTN2.Appearance = System.Windows.Forms.Appearance.Button
        Me.OnOffBTN2.AutoSize = True
        Me.OnOffBTN2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.OnOffBTN2.checkedOFFColor = System.Drawing.Color.Crimson
        Me.OnOffBTN2.checkedONColor = System.Drawing.Color.DarkSeaGreen
        Me.OnOffBTN2.CheckTextOFF = "Flightwinds"
        Me.OnOffBTN2.CheckTextON = "Windreader"
        Me.OnOffBTN2.FlatAppearance.BorderSize = 0
        Me.OnOffBTN2.FlatAppearance.CheckedBackColor = System.Drawing.Color.LightSteelBlue
        Me.OnOffBTN2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OnOffBTN2.Indication = True
        Me.OnOffBTN2.Location = New System.Drawing.Point(100, 18)
        Me.OnOffBTN2.Margin = New System.Windows.Forms.Padding(8)
        Me.OnOffBTN2.MaximumSize = New System.Drawing.Size(150, 34)
        Me.OnOffBTN2.MinimumSize = New System.Drawing.Size(135, 25)
        Me.OnOffBTN2.Name = "OnOffBTN2"
        Me.OnOffBTN2.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.OnOffBTN2.Size = New System.Drawing.Size(135, 30)
        Me.OnOffBTN2.TabIndex = 113
        Me.OnOffBTN2.Text = "Flightwinds"
        Me.OnOffBTN2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.OnOffBTN2.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.maxVspdON)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.OnOffBTN2)
        Me.Panel2.Controls.Add(Me.minVspd)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.tAltTB)
        Me.Panel2.Controls.Add(Me.minVspdOn)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.maxVspd)
        Me.Panel2.Controls.Add(Me.cAltTB)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Location = New System.Drawing.Point(860, 662)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(261, 449)
        Me.Panel2.TabIndex = 114
        Me.Panel2.Visible = False
        '
        'maxVspdON
        '
        Me.maxVspdON.AutoSize = True
        Me.maxVspdON.Checked = My.MySettings.Default.maxVspdOn
        Me.maxVspdON.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "maxVspdOn", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.maxVspdON.Location = New System.Drawing.Point(33, 178)
        Me.maxVspdON.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.maxVspdON.Name = "maxVspdON"
        Me.maxVspdON.Size = New System.Drawing.Size(22, 21)
        Me.maxVspdON.TabIndex = 117
        Me.maxVspdON.UseVisualStyleBackColor = True
        '
        'minVspd
        '
        Me.minVspd.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "minVspd", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.minVspd.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.minVspd.Location = New System.Drawing.Point(60, 114)
        Me.minVspd.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.minVspd.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.minVspd.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.minVspd.Name = "minVspd"
        Me.minVspd.Size = New System.Drawing.Size(84, 26)
        Me.minVspd.TabIndex = 113
        Me.minVspd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.minVspd.Value = My.MySettings.Default.minVspd
        '
        'minVspdOn
        '
        Me.minVspdOn.AutoSize = True
        Me.minVspdOn.Checked = My.MySettings.Default.minVspdOn
        Me.minVspdOn.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "minVspdOn", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.minVspdOn.Location = New System.Drawing.Point(33, 118)
        Me.minVspdOn.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.minVspdOn.Name = "minVspdOn"
        Me.minVspdOn.Size = New System.Drawing.Size(22, 21)
        Me.minVspdOn.TabIndex = 116
        Me.minVspdOn.UseVisualStyleBackColor = True
        '
        'maxVspd
        '
        Me.maxVspd.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "maxVspd", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.maxVspd.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.maxVspd.Location = New System.Drawing.Point(57, 174)
        Me.maxVspd.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.maxVspd.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.maxVspd.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.maxVspd.Name = "maxVspd"
        Me.maxVspd.Size = New System.Drawing.Size(87, 26)
        Me.maxVspd.TabIndex = 115
        Me.maxVspd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.maxVspd.Value = My.MySettings.Default.maxVspd
        '
        'descWinds
        '
        Me.descWinds.DataSetName = "fWinds"
        Me.descWinds.Locale = New System.Globalization.CultureInfo("en")
        Me.descWinds.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TLP1
        '
        Me.TLP1.AutoSize = True
        Me.TLP1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TLP1.ColumnCount = 3
        Me.TLP1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TLP1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 69.0!))
        Me.TLP1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TLP1.Controls.Add(Me.Button3, 0, 3)
        Me.TLP1.Controls.Add(Me.Button2, 0, 3)
        Me.TLP1.Controls.Add(Me.Button1, 0, 3)
        Me.TLP1.Controls.Add(Me.rowAddBtn, 0, 1)
        Me.TLP1.Controls.Add(Me.rowDeleteBtn, 1, 1)
        Me.TLP1.Controls.Add(Me.settingsBtn, 2, 1)
        Me.TLP1.Controls.Add(Me.OnOffBTN1, 0, 0)
        Me.TLP1.Controls.Add(Me.descentLBL, 0, 2)
        Me.TLP1.Location = New System.Drawing.Point(4, 5)
        Me.TLP1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TLP1.Name = "TLP1"
        Me.TLP1.RowCount = 4
        Me.TLP1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 46.0!))
        Me.TLP1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 46.0!))
        Me.TLP1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 46.0!))
        Me.TLP1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 46.0!))
        Me.TLP1.Size = New System.Drawing.Size(209, 184)
        Me.TLP1.TabIndex = 115
        '
        'Button3
        '
        Me.Button3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Button3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button3.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "PS1", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightBlue
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Location = New System.Drawing.Point(2, 140)
        Me.Button3.Margin = New System.Windows.Forms.Padding(2)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(66, 42)
        Me.Button3.TabIndex = 114
        Me.Button3.TabStop = False
        Me.Button3.Text = My.MySettings.Default.PS1
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Button2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button2.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "PS2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightBlue
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(72, 140)
        Me.Button2.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(65, 42)
        Me.Button2.TabIndex = 113
        Me.Button2.TabStop = False
        Me.Button2.Text = My.MySettings.Default.PS2
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button1.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "PS3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightBlue
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(141, 140)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(66, 42)
        Me.Button1.TabIndex = 112
        Me.Button1.TabStop = False
        Me.Button1.Text = My.MySettings.Default.PS3
        Me.Button1.UseVisualStyleBackColor = False
        '
        'TLP2
        '
        Me.TLP2.AutoSize = True
        Me.TLP2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TLP2.ColumnCount = 2
        Me.TLP2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 105.0!))
        Me.TLP2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 105.0!))
        Me.TLP2.Controls.Add(Me.Label14, 0, 0)
        Me.TLP2.Controls.Add(Me.PS3, 1, 11)
        Me.TLP2.Controls.Add(Me.Label8, 0, 1)
        Me.TLP2.Controls.Add(Me.PS2, 1, 10)
        Me.TLP2.Controls.Add(Me.vSpd, 1, 1)
        Me.TLP2.Controls.Add(Me.PS1, 1, 9)
        Me.TLP2.Controls.Add(Me.Label1, 0, 2)
        Me.TLP2.Controls.Add(Me.Label10, 0, 4)
        Me.TLP2.Controls.Add(Me.NumericUpDown1, 1, 7)
        Me.TLP2.Controls.Add(Me.saColour, 1, 5)
        Me.TLP2.Controls.Add(Me.Label2, 0, 7)
        Me.TLP2.Controls.Add(Me.taColour, 1, 3)
        Me.TLP2.Controls.Add(Me.pointsTxt, 1, 6)
        Me.TLP2.Controls.Add(Me.Label6, 0, 6)
        Me.TLP2.Controls.Add(Me.trackWidth, 0, 3)
        Me.TLP2.Controls.Add(Me.saWidth, 0, 5)
        Me.TLP2.Controls.Add(Me.Label11, 0, 9)
        Me.TLP2.Controls.Add(Me.Label12, 0, 10)
        Me.TLP2.Controls.Add(Me.Label13, 0, 11)
        Me.TLP2.Controls.Add(Me.vSpdUnitMs, 0, 8)
        Me.TLP2.Location = New System.Drawing.Point(4, 199)
        Me.TLP2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TLP2.Name = "TLP2"
        Me.TLP2.RowCount = 12
        Me.TLP2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TLP2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 49.0!))
        Me.TLP2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TLP2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TLP2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TLP2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TLP2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TLP2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 49.0!))
        Me.TLP2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TLP2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TLP2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TLP2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TLP2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TLP2.Size = New System.Drawing.Size(210, 474)
        Me.TLP2.TabIndex = 116
        Me.TLP2.Visible = False
        '
        'Label14
        '
        Me.Label14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TLP2.SetColumnSpan(Me.Label14, 2)
        Me.Label14.Location = New System.Drawing.Point(2, 2)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(206, 30)
        Me.Label14.TabIndex = 129
        Me.Label14.Text = "Settings"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PS3
        '
        Me.PS3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PS3.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "PS3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PS3.Location = New System.Drawing.Point(107, 436)
        Me.PS3.Margin = New System.Windows.Forms.Padding(2)
        Me.PS3.Name = "PS3"
        Me.PS3.Size = New System.Drawing.Size(101, 26)
        Me.PS3.TabIndex = 125
        Me.PS3.Text = My.MySettings.Default.PS3
        '
        'PS2
        '
        Me.PS2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PS2.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "PS2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PS2.Location = New System.Drawing.Point(107, 396)
        Me.PS2.Margin = New System.Windows.Forms.Padding(2)
        Me.PS2.Name = "PS2"
        Me.PS2.Size = New System.Drawing.Size(101, 26)
        Me.PS2.TabIndex = 124
        Me.PS2.Text = My.MySettings.Default.PS2
        '
        'vSpd
        '
        Me.vSpd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.vSpd.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "vSpd", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.vSpd.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vSpd.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.vSpd.Location = New System.Drawing.Point(107, 36)
        Me.vSpd.Margin = New System.Windows.Forms.Padding(2)
        Me.vSpd.Maximum = New Decimal(New Integer() {4000, 0, 0, 0})
        Me.vSpd.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.vSpd.Name = "vSpd"
        Me.vSpd.Size = New System.Drawing.Size(101, 40)
        Me.vSpd.TabIndex = 119
        Me.vSpd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.vSpd.Value = My.MySettings.Default.vSpd
        '
        'PS1
        '
        Me.PS1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PS1.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "PS1", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PS1.Location = New System.Drawing.Point(107, 356)
        Me.PS1.Margin = New System.Windows.Forms.Padding(2)
        Me.PS1.Name = "PS1"
        Me.PS1.Size = New System.Drawing.Size(101, 26)
        Me.PS1.TabIndex = 123
        Me.PS1.Text = My.MySettings.Default.PS1
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.NumericUpDown1.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "updateRate", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown1.Location = New System.Drawing.Point(107, 273)
        Me.NumericUpDown1.Margin = New System.Windows.Forms.Padding(2)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(101, 40)
        Me.NumericUpDown1.TabIndex = 111
        Me.NumericUpDown1.Value = My.MySettings.Default.updateRate
        '
        'saColour
        '
        Me.saColour.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.saColour.AutoSize = True
        Me.saColour.BackColor = My.MySettings.Default.saColour
        Me.saColour.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.saColour.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "saColour", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.saColour.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.saColour.ForeColor = System.Drawing.SystemColors.Control
        Me.saColour.Location = New System.Drawing.Point(141, 193)
        Me.saColour.Margin = New System.Windows.Forms.Padding(2)
        Me.saColour.MinimumSize = New System.Drawing.Size(32, 33)
        Me.saColour.Name = "saColour"
        Me.saColour.Size = New System.Drawing.Size(32, 36)
        Me.saColour.TabIndex = 121
        Me.saColour.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'taColour
        '
        Me.taColour.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.taColour.AutoSize = True
        Me.taColour.BackColor = My.MySettings.Default.Colour
        Me.taColour.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.taColour.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Colour", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.taColour.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.taColour.ForeColor = System.Drawing.SystemColors.Control
        Me.taColour.Location = New System.Drawing.Point(141, 119)
        Me.taColour.Margin = New System.Windows.Forms.Padding(2)
        Me.taColour.MinimumSize = New System.Drawing.Size(32, 33)
        Me.taColour.Name = "taColour"
        Me.taColour.Size = New System.Drawing.Size(32, 36)
        Me.taColour.TabIndex = 62
        Me.taColour.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pointsTxt
        '
        Me.pointsTxt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pointsTxt.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "points", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.pointsTxt.Location = New System.Drawing.Point(107, 233)
        Me.pointsTxt.Margin = New System.Windows.Forms.Padding(2)
        Me.pointsTxt.Name = "pointsTxt"
        Me.pointsTxt.Size = New System.Drawing.Size(101, 26)
        Me.pointsTxt.TabIndex = 19
        Me.pointsTxt.Text = My.MySettings.Default.points
        '
        'trackWidth
        '
        Me.trackWidth.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.trackWidth.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "trackWidth", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.trackWidth.LargeChange = 1
        Me.trackWidth.Location = New System.Drawing.Point(2, 119)
        Me.trackWidth.Margin = New System.Windows.Forms.Padding(2)
        Me.trackWidth.Maximum = 6
        Me.trackWidth.Minimum = 1
        Me.trackWidth.Name = "trackWidth"
        Me.trackWidth.Size = New System.Drawing.Size(101, 36)
        Me.trackWidth.TabIndex = 108
        Me.trackWidth.TickFrequency = 100
        Me.trackWidth.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trackWidth.Value = My.MySettings.Default.trackWidth
        '
        'saWidth
        '
        Me.saWidth.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.saWidth.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "saTrackWidth", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.saWidth.LargeChange = 1
        Me.saWidth.Location = New System.Drawing.Point(2, 193)
        Me.saWidth.Margin = New System.Windows.Forms.Padding(2)
        Me.saWidth.Maximum = 6
        Me.saWidth.Minimum = 1
        Me.saWidth.Name = "saWidth"
        Me.saWidth.Size = New System.Drawing.Size(101, 36)
        Me.saWidth.TabIndex = 122
        Me.saWidth.TickFrequency = 100
        Me.saWidth.TickStyle = System.Windows.Forms.TickStyle.None
        Me.saWidth.Value = My.MySettings.Default.saTrackWidth
        '
        'Label11
        '
        Me.Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(2, 356)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(101, 36)
        Me.Label11.TabIndex = 126
        Me.Label11.Text = "Preset 1"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(2, 396)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(101, 36)
        Me.Label12.TabIndex = 127
        Me.Label12.Text = "Preset 2"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(2, 436)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(101, 36)
        Me.Label13.TabIndex = 128
        Me.Label13.Text = "Preset 3"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'vSpdUnitMs
        '
        Me.vSpdUnitMs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.vSpdUnitMs.Appearance = System.Windows.Forms.Appearance.Button
        Me.vSpdUnitMs.AutoSize = True
        Me.vSpdUnitMs.BackColor = System.Drawing.Color.LightSteelBlue
        Me.vSpdUnitMs.checkedOFFColor = System.Drawing.Color.Crimson
        Me.vSpdUnitMs.checkedONColor = System.Drawing.Color.DarkSeaGreen
        Me.vSpdUnitMs.CheckTextOFF = "ft/min"
        Me.vSpdUnitMs.CheckTextON = "m/s"
        Me.TLP2.SetColumnSpan(Me.vSpdUnitMs, 12)
        Me.vSpdUnitMs.FlatAppearance.BorderSize = 0
        Me.vSpdUnitMs.FlatAppearance.CheckedBackColor = System.Drawing.Color.LightSteelBlue
        Me.vSpdUnitMs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.vSpdUnitMs.Indication = True
        Me.vSpdUnitMs.Location = New System.Drawing.Point(2, 322)
        Me.vSpdUnitMs.Margin = New System.Windows.Forms.Padding(2)
        Me.vSpdUnitMs.MinimumSize = New System.Drawing.Size(90, 25)
        Me.vSpdUnitMs.Name = "vSpdUnitMs"
        Me.vSpdUnitMs.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.vSpdUnitMs.Size = New System.Drawing.Size(206, 30)
        Me.vSpdUnitMs.TabIndex = 131
        Me.vSpdUnitMs.Text = "ft/min"
        Me.vSpdUnitMs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.vSpdUnitMs.UseVisualStyleBackColor = False
        '
        'Notes
        '
        Me.Notes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Notes.AutoSize = True
        Me.Notes.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Notes.Location = New System.Drawing.Point(2, 680)
        Me.Notes.Margin = New System.Windows.Forms.Padding(2)
        Me.Notes.Name = "Notes"
        Me.Notes.Size = New System.Drawing.Size(214, 20)
        Me.Notes.TabIndex = 131
        Me.Notes.Text = " "
        Me.Notes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MainP
        '
        Me.MainP.AutoSize = True
        Me.MainP.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.MainP.Controls.Add(Me.TLP1)
        Me.MainP.Controls.Add(Me.TLP2)
        Me.MainP.Controls.Add(Me.Notes)
        Me.MainP.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.MainP.Location = New System.Drawing.Point(3, 3)
        Me.MainP.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MainP.Name = "MainP"
        Me.MainP.Size = New System.Drawing.Size(218, 702)
        Me.MainP.TabIndex = 117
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
        Me.Nosk.Location = New System.Drawing.Point(226, 3)
        Me.Nosk.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Nosk.Name = "Nosk"
        Me.Nosk.RowCount = 4
        Me.Nosk.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 77.0!))
        Me.Nosk.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 77.0!))
        Me.Nosk.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 77.0!))
        Me.Nosk.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 77.0!))
        Me.Nosk.Size = New System.Drawing.Size(225, 308)
        Me.Nosk.TabIndex = 118
        Me.Nosk.Visible = False
        '
        'OskBack
        '
        Me.OskBack.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.OskBack.BackColor = System.Drawing.Color.LightSteelBlue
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
        Me.Osk0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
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
        Me.OskClear.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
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
        Me.Osk9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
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
        Me.Osk8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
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
        Me.Osk7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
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
        Me.Osk6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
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
        Me.Osk5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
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
        Me.Osk4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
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
        Me.Osk3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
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
        Me.Osk2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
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
        Me.Osk1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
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
        'MainFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(1138, 1062)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.Nosk)
        Me.Controls.Add(Me.MainP)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.DGV1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MainFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Descent"
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.DGV1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.minVspd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.maxVspd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.descWinds, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TLP1.ResumeLayout(False)
        Me.TLP1.PerformLayout()
        Me.TLP2.ResumeLayout(False)
        Me.TLP2.PerformLayout()
        CType(Me.vSpd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trackWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.saWidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainP.ResumeLayout(False)
        Me.MainP.PerformLayout()
        Me.Nosk.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents descWinds As oziTarget.fWinds
    Friend WithEvents DGV1 As DataGridView
    Friend WithEvents descentLBL As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents cAltTB As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents tAltTB As TextBox
    Friend WithEvents ShowWindsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents pointsTxt As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents taColour As Label
    Friend WithEvents OnOffBTN1 As OnOFF.onOffBTN
    Friend WithEvents Timer1 As Timer
    Friend WithEvents settingsBtn As Button
    Friend WithEvents trackWidth As TrackBar
    Friend WithEvents Label1 As Label
    Friend WithEvents rowDeleteBtn As Button
    Friend WithEvents rowAddBtn As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents NumericUpDown1 As NumericUpDown
    Friend WithEvents minVspd As NumericUpDown
    Friend WithEvents Label5 As Label
    Friend WithEvents maxVspd As NumericUpDown
    Friend WithEvents Label7 As Label
    Friend WithEvents maxVspdON As CheckBox
    Friend WithEvents minVspdOn As CheckBox
    Friend WithEvents Label8 As Label
    Friend WithEvents vSpd As NumericUpDown
    Friend WithEvents OnOffBTN2 As OnOFF.onOffBTN
    Friend WithEvents Panel2 As Panel
    Friend WithEvents saColour As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents saWidth As TrackBar
    Friend WithEvents TLP1 As TableLayoutPanel
    Friend WithEvents Button3 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents PS3 As TextBox
    Friend WithEvents PS2 As TextBox
    Friend WithEvents PS1 As TextBox
    Friend WithEvents TLP2 As TableLayoutPanel
    Friend WithEvents Notes As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents vSpdUnitMs As OnOFF.onOffBTN
    Friend WithEvents MainP As FlowLayoutPanel
    Friend WithEvents Nosk As TableLayoutPanel
    Friend WithEvents OskBack As Button
    Friend WithEvents Osk0 As Button
    Friend WithEvents OskClear As Button
    Friend WithEvents Osk9 As Button
    Friend WithEvents Osk8 As Button
    Friend WithEvents Osk7 As Button
    Friend WithEvents Osk6 As Button
    Friend WithEvents Osk5 As Button
    Friend WithEvents Osk4 As Button
    Friend WithEvents Osk3 As Button
    Friend WithEvents Osk2 As Button
    Friend WithEvents Osk1 As Button
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
End Class
