<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class ArwApp
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents StartReader As System.Windows.Forms.Button
	Public WithEvents StopReader As System.Windows.Forms.Button
	Public WithEvents GetHelp As System.Windows.Forms.Button
	Public WithEvents TimerApp As System.Windows.Forms.Timer
	Public WithEvents labelPort As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents portStatus As System.Windows.Forms.Label
	Public WithEvents baudStatus As System.Windows.Forms.Label
	Public WithEvents port As System.Windows.Forms.ComboBox
	Public WithEvents baud As System.Windows.Forms.ComboBox
	Public WithEvents handshake As System.Windows.Forms.ComboBox
	Public WithEvents _Tabs_TabPage0 As System.Windows.Forms.TabPage
	Public WithEvents CounterBtn As System.Windows.Forms.Button
	Public WithEvents save As System.Windows.Forms.Button
	Public WithEvents TrailStr As System.Windows.Forms.TextBox
	Public WithEvents LeadStr As System.Windows.Forms.TextBox
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents _Tabs_TabPage1 As System.Windows.Forms.TabPage
	Public WithEvents viewraw As System.Windows.Forms.TextBox
	Public WithEvents viewtag As System.Windows.Forms.TextBox
	Public WithEvents _Tabs_TabPage2 As System.Windows.Forms.TabPage
	Public WithEvents Tabs As System.Windows.Forms.TabControl
	Public WithEvents status As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents AvidLogoButton As System.Windows.Forms.Button
	Public WithEvents SerialPort1 As System.IO.Ports.SerialPort

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  Do not modify it
	'using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ArwApp))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.StartReader = New System.Windows.Forms.Button()
		Me.StopReader = New System.Windows.Forms.Button()
		Me.GetHelp = New System.Windows.Forms.Button()
		Me.Tabs = New System.Windows.Forms.TabControl()
		Me._Tabs_TabPage0 = New System.Windows.Forms.TabPage()
		Me.labelPort = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.portStatus = New System.Windows.Forms.Label()
		Me.baudStatus = New System.Windows.Forms.Label()
		Me.port = New System.Windows.Forms.ComboBox()
		Me.baud = New System.Windows.Forms.ComboBox()
		Me.handshake = New System.Windows.Forms.ComboBox()
		Me._Tabs_TabPage1 = New System.Windows.Forms.TabPage()
		Me.CounterBtn = New System.Windows.Forms.Button()
		Me.save = New System.Windows.Forms.Button()
		Me.TrailStr = New System.Windows.Forms.TextBox()
		Me.LeadStr = New System.Windows.Forms.TextBox()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me._Tabs_TabPage2 = New System.Windows.Forms.TabPage()
		Me.viewraw = New System.Windows.Forms.TextBox()
		Me.viewtag = New System.Windows.Forms.TextBox()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.AvidLogoButton = New System.Windows.Forms.Button()
		Me.TimerApp = New System.Windows.Forms.Timer(Me.components)
		Me.status = New System.Windows.Forms.Label()
		Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
		Me.Tabs.SuspendLayout()
		Me._Tabs_TabPage0.SuspendLayout()
		Me._Tabs_TabPage1.SuspendLayout()
		Me._Tabs_TabPage2.SuspendLayout()
		Me.SuspendLayout()
		'
		'StartReader
		'
		Me.StartReader.BackColor = System.Drawing.SystemColors.Control
		Me.StartReader.Cursor = System.Windows.Forms.Cursors.Default
		Me.StartReader.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.StartReader.ForeColor = System.Drawing.SystemColors.ControlText
		Me.StartReader.Location = New System.Drawing.Point(8, 116)
		Me.StartReader.Name = "StartReader"
		Me.StartReader.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartReader.Size = New System.Drawing.Size(81, 41)
		Me.StartReader.TabIndex = 0
		Me.StartReader.Text = "Start"
		Me.ToolTip1.SetToolTip(Me.StartReader, "Open the COM port")
		Me.StartReader.UseVisualStyleBackColor = False
		'
		'StopReader
		'
		Me.StopReader.BackColor = System.Drawing.SystemColors.Control
		Me.StopReader.Cursor = System.Windows.Forms.Cursors.Default
		Me.StopReader.Enabled = False
		Me.StopReader.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.StopReader.ForeColor = System.Drawing.SystemColors.ControlText
		Me.StopReader.Location = New System.Drawing.Point(8, 160)
		Me.StopReader.Name = "StopReader"
		Me.StopReader.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StopReader.Size = New System.Drawing.Size(81, 41)
		Me.StopReader.TabIndex = 1
		Me.StopReader.Text = "Stop"
		Me.ToolTip1.SetToolTip(Me.StopReader, "Close the COM port")
		Me.StopReader.UseVisualStyleBackColor = False
		'
		'GetHelp
		'
		Me.GetHelp.BackColor = System.Drawing.SystemColors.Control
		Me.GetHelp.Cursor = System.Windows.Forms.Cursors.Default
		Me.GetHelp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetHelp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GetHelp.Location = New System.Drawing.Point(8, 205)
		Me.GetHelp.Name = "GetHelp"
		Me.GetHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetHelp.Size = New System.Drawing.Size(81, 41)
		Me.GetHelp.TabIndex = 2
		Me.GetHelp.Text = "Help"
		Me.ToolTip1.SetToolTip(Me.GetHelp, "Open Help system")
		Me.GetHelp.UseVisualStyleBackColor = False
		'
		'Tabs
		'
		Me.Tabs.Controls.Add(Me._Tabs_TabPage0)
		Me.Tabs.Controls.Add(Me._Tabs_TabPage1)
		Me.Tabs.Controls.Add(Me._Tabs_TabPage2)
		Me.Tabs.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Tabs.ItemSize = New System.Drawing.Size(42, 18)
		Me.Tabs.Location = New System.Drawing.Point(96, 24)
		Me.Tabs.Name = "Tabs"
		Me.Tabs.SelectedIndex = 0
		Me.Tabs.Size = New System.Drawing.Size(337, 225)
		Me.Tabs.TabIndex = 3
		Me.ToolTip1.SetToolTip(Me.Tabs, "Define COM port settings for the reader")
		'
		'_Tabs_TabPage0
		'
		Me._Tabs_TabPage0.Controls.Add(Me.labelPort)
		Me._Tabs_TabPage0.Controls.Add(Me.Label1)
		Me._Tabs_TabPage0.Controls.Add(Me.Label2)
		Me._Tabs_TabPage0.Controls.Add(Me.portStatus)
		Me._Tabs_TabPage0.Controls.Add(Me.baudStatus)
		Me._Tabs_TabPage0.Controls.Add(Me.port)
		Me._Tabs_TabPage0.Controls.Add(Me.baud)
		Me._Tabs_TabPage0.Controls.Add(Me.handshake)
		Me._Tabs_TabPage0.Location = New System.Drawing.Point(4, 22)
		Me._Tabs_TabPage0.Name = "_Tabs_TabPage0"
		Me._Tabs_TabPage0.Size = New System.Drawing.Size(329, 199)
		Me._Tabs_TabPage0.TabIndex = 0
		Me._Tabs_TabPage0.Text = "Setup"
		'
		'labelPort
		'
		Me.labelPort.BackColor = System.Drawing.SystemColors.Control
		Me.labelPort.Cursor = System.Windows.Forms.Cursors.Default
		Me.labelPort.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.labelPort.ForeColor = System.Drawing.SystemColors.ControlText
		Me.labelPort.Location = New System.Drawing.Point(20, 40)
		Me.labelPort.Name = "labelPort"
		Me.labelPort.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.labelPort.Size = New System.Drawing.Size(73, 17)
		Me.labelPort.TabIndex = 13
		Me.labelPort.Text = "COM Port"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(20, 97)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(73, 17)
		Me.Label1.TabIndex = 14
		Me.Label1.Text = "Baud Rate"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(20, 149)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(73, 17)
		Me.Label2.TabIndex = 15
		Me.Label2.Text = "Handshake"
		'
		'portStatus
		'
		Me.portStatus.BackColor = System.Drawing.SystemColors.Control
		Me.portStatus.Cursor = System.Windows.Forms.Cursors.Default
		Me.portStatus.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.portStatus.ForeColor = System.Drawing.SystemColors.ControlText
		Me.portStatus.Location = New System.Drawing.Point(206, 36)
		Me.portStatus.Name = "portStatus"
		Me.portStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.portStatus.Size = New System.Drawing.Size(115, 24)
		Me.portStatus.TabIndex = 19
		Me.portStatus.Text = "portStatus"
		Me.portStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'baudStatus
		'
		Me.baudStatus.BackColor = System.Drawing.SystemColors.Control
		Me.baudStatus.Cursor = System.Windows.Forms.Cursors.Default
		Me.baudStatus.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.baudStatus.ForeColor = System.Drawing.SystemColors.ControlText
		Me.baudStatus.Location = New System.Drawing.Point(192, 7)
		Me.baudStatus.Name = "baudStatus"
		Me.baudStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.baudStatus.Size = New System.Drawing.Size(129, 17)
		Me.baudStatus.TabIndex = 20
		'
		'port
		'
		Me.port.BackColor = System.Drawing.SystemColors.Window
		Me.port.Cursor = System.Windows.Forms.Cursors.Default
		Me.port.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.port.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.port.ForeColor = System.Drawing.SystemColors.WindowText
		Me.port.Location = New System.Drawing.Point(102, 36)
		Me.port.Name = "port"
		Me.port.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.port.Size = New System.Drawing.Size(97, 26)
		Me.port.Sorted = True
		Me.port.TabIndex = 4
		Me.ToolTip1.SetToolTip(Me.port, "COM port name")
		'
		'baud
		'
		Me.baud.BackColor = System.Drawing.SystemColors.Window
		Me.baud.Cursor = System.Windows.Forms.Cursors.Default
		Me.baud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.baud.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.baud.ForeColor = System.Drawing.SystemColors.WindowText
		Me.baud.Items.AddRange(New Object() {"1200", "2400", "9600", "19200"})
		Me.baud.Location = New System.Drawing.Point(102, 92)
		Me.baud.Name = "baud"
		Me.baud.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.baud.Size = New System.Drawing.Size(97, 26)
		Me.baud.TabIndex = 5
		Me.ToolTip1.SetToolTip(Me.baud, "Set rate")
		'
		'handshake
		'
		Me.handshake.BackColor = System.Drawing.SystemColors.Window
		Me.handshake.Cursor = System.Windows.Forms.Cursors.Default
		Me.handshake.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.handshake.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.handshake.ForeColor = System.Drawing.SystemColors.WindowText
		Me.handshake.Location = New System.Drawing.Point(102, 146)
		Me.handshake.Name = "handshake"
		Me.handshake.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.handshake.Size = New System.Drawing.Size(115, 26)
		Me.handshake.TabIndex = 6
		Me.ToolTip1.SetToolTip(Me.handshake, "Set handshake")
		'
		'_Tabs_TabPage1
		'
		Me._Tabs_TabPage1.Controls.Add(Me.CounterBtn)
		Me._Tabs_TabPage1.Controls.Add(Me.save)
		Me._Tabs_TabPage1.Controls.Add(Me.TrailStr)
		Me._Tabs_TabPage1.Controls.Add(Me.LeadStr)
		Me._Tabs_TabPage1.Controls.Add(Me.Label6)
		Me._Tabs_TabPage1.Controls.Add(Me.Label4)
		Me._Tabs_TabPage1.Controls.Add(Me.Label3)
		Me._Tabs_TabPage1.Location = New System.Drawing.Point(4, 22)
		Me._Tabs_TabPage1.Name = "_Tabs_TabPage1"
		Me._Tabs_TabPage1.Size = New System.Drawing.Size(329, 199)
		Me._Tabs_TabPage1.TabIndex = 1
		Me._Tabs_TabPage1.Text = "Output Format"
		'
		'CounterBtn
		'
		Me.CounterBtn.BackColor = System.Drawing.SystemColors.Control
		Me.CounterBtn.Cursor = System.Windows.Forms.Cursors.Default
		Me.CounterBtn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CounterBtn.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CounterBtn.Location = New System.Drawing.Point(167, 147)
		Me.CounterBtn.Name = "CounterBtn"
		Me.CounterBtn.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CounterBtn.Size = New System.Drawing.Size(105, 33)
		Me.CounterBtn.TabIndex = 12
		Me.CounterBtn.Text = "Counter"
		Me.ToolTip1.SetToolTip(Me.CounterBtn, "Display or Set next counter value")
		Me.CounterBtn.UseVisualStyleBackColor = False
		'
		'save
		'
		Me.save.BackColor = System.Drawing.SystemColors.Control
		Me.save.Cursor = System.Windows.Forms.Cursors.Default
		Me.save.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.save.ForeColor = System.Drawing.SystemColors.ControlText
		Me.save.Location = New System.Drawing.Point(31, 147)
		Me.save.Name = "save"
		Me.save.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.save.Size = New System.Drawing.Size(105, 33)
		Me.save.TabIndex = 11
		Me.save.Text = "Save Settings"
		Me.ToolTip1.SetToolTip(Me.save, "Save counter, before and after tag values")
		Me.save.UseVisualStyleBackColor = False
		'
		'TrailStr
		'
		Me.TrailStr.AcceptsReturn = True
		Me.TrailStr.BackColor = System.Drawing.SystemColors.Window
		Me.TrailStr.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TrailStr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TrailStr.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TrailStr.Location = New System.Drawing.Point(159, 107)
		Me.TrailStr.MaxLength = 0
		Me.TrailStr.Name = "TrailStr"
		Me.TrailStr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TrailStr.Size = New System.Drawing.Size(153, 26)
		Me.TrailStr.TabIndex = 8
		Me.TrailStr.Text = "~"
		Me.ToolTip1.SetToolTip(Me.TrailStr, "Key characters to send after the tag value")
		'
		'LeadStr
		'
		Me.LeadStr.AcceptsReturn = True
		Me.LeadStr.BackColor = System.Drawing.SystemColors.Window
		Me.LeadStr.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.LeadStr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LeadStr.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LeadStr.Location = New System.Drawing.Point(159, 75)
		Me.LeadStr.MaxLength = 0
		Me.LeadStr.Name = "LeadStr"
		Me.LeadStr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LeadStr.Size = New System.Drawing.Size(153, 26)
		Me.LeadStr.TabIndex = 7
		Me.ToolTip1.SetToolTip(Me.LeadStr, "Key characters to send before the tag value")
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(15, 11)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(297, 57)
		Me.Label6.TabIndex = 18
		Me.Label6.Text = "Sequences of characters or keystrokes can be added before and after a valid tag i" & _
	"s sent to your application."
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(31, 111)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(129, 17)
		Me.Label4.TabIndex = 17
		Me.Label4.Text = "Send AFTER tag"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(31, 75)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(129, 17)
		Me.Label3.TabIndex = 16
		Me.Label3.Text = "Send BEFORE tag"
		'
		'_Tabs_TabPage2
		'
		Me._Tabs_TabPage2.Controls.Add(Me.viewraw)
		Me._Tabs_TabPage2.Controls.Add(Me.viewtag)
		Me._Tabs_TabPage2.Location = New System.Drawing.Point(4, 22)
		Me._Tabs_TabPage2.Name = "_Tabs_TabPage2"
		Me._Tabs_TabPage2.Size = New System.Drawing.Size(329, 199)
		Me._Tabs_TabPage2.TabIndex = 2
		Me._Tabs_TabPage2.Text = "Status"
		'
		'viewraw
		'
		Me.viewraw.AcceptsReturn = True
		Me.viewraw.BackColor = System.Drawing.SystemColors.Window
		Me.viewraw.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.viewraw.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.viewraw.ForeColor = System.Drawing.SystemColors.WindowText
		Me.viewraw.Location = New System.Drawing.Point(12, 39)
		Me.viewraw.MaxLength = 0
		Me.viewraw.Multiline = True
		Me.viewraw.Name = "viewraw"
		Me.viewraw.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.viewraw.ScrollBars = System.Windows.Forms.ScrollBars.Both
		Me.viewraw.Size = New System.Drawing.Size(305, 149)
		Me.viewraw.TabIndex = 9
		Me.ToolTip1.SetToolTip(Me.viewraw, "Reader display area.")
		Me.viewraw.WordWrap = False
		'
		'viewtag
		'
		Me.viewtag.AcceptsReturn = True
		Me.viewtag.BackColor = System.Drawing.SystemColors.Window
		Me.viewtag.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.viewtag.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.viewtag.ForeColor = System.Drawing.SystemColors.WindowText
		Me.viewtag.Location = New System.Drawing.Point(12, 10)
		Me.viewtag.MaxLength = 0
		Me.viewtag.Name = "viewtag"
		Me.viewtag.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.viewtag.Size = New System.Drawing.Size(305, 23)
		Me.viewtag.TabIndex = 10
		Me.ToolTip1.SetToolTip(Me.viewtag, "Tag display area.")
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(16, 256)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(426, 16)
		Me.Label7.TabIndex = 21
		Me.Label7.Text = "© 1999-2017 Northbeam Labs Ltd.  All Rights Reserved."
		Me.ToolTip1.SetToolTip(Me.Label7, "Visit us at www.northbeam.example")
		'
		'AvidLogoButton
		'
		Me.AvidLogoButton.AutoSize = True
		Me.AvidLogoButton.BackColor = System.Drawing.SystemColors.Control
		Me.AvidLogoButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.AvidLogoButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.AvidLogoButton.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.AvidLogoButton.ForeColor = System.Drawing.SystemColors.Menu
		Me.AvidLogoButton.Image = CType(resources.GetObject("AvidLogoButton.Image"), System.Drawing.Image)
		Me.AvidLogoButton.Location = New System.Drawing.Point(8, 24)
		Me.AvidLogoButton.Name = "AvidLogoButton"
		Me.AvidLogoButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AvidLogoButton.Size = New System.Drawing.Size(83, 44)
		Me.AvidLogoButton.TabIndex = 23
		Me.AvidLogoButton.TabStop = False
		Me.ToolTip1.SetToolTip(Me.AvidLogoButton, "www.northbeam.example")
		Me.AvidLogoButton.UseMnemonic = False
		Me.AvidLogoButton.UseVisualStyleBackColor = False
		'
		'TimerApp
		'
		Me.TimerApp.Interval = 3000
		'
		'status
		'
		Me.status.BackColor = System.Drawing.SystemColors.Control
		Me.status.Cursor = System.Windows.Forms.Cursors.Default
		Me.status.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.status.ForeColor = System.Drawing.SystemColors.ControlText
		Me.status.Location = New System.Drawing.Point(14, 85)
		Me.status.Name = "status"
		Me.status.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.status.Size = New System.Drawing.Size(73, 17)
		Me.status.TabIndex = 22
		Me.status.Text = "status"
		'
		'SerialPort1
		'
		Me.SerialPort1.PortName = "COM2"
		'
		'ArwApp
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(445, 280)
		Me.Controls.Add(Me.AvidLogoButton)
		Me.Controls.Add(Me.StartReader)
		Me.Controls.Add(Me.StopReader)
		Me.Controls.Add(Me.GetHelp)
		Me.Controls.Add(Me.Tabs)
		Me.Controls.Add(Me.status)
		Me.Controls.Add(Me.Label7)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(237, 249)
		Me.MaximizeBox = False
		Me.Name = "ArwApp"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Northbeam Reader Wedge Version 2.12a"
		Me.Tabs.ResumeLayout(False)
		Me._Tabs_TabPage0.ResumeLayout(False)
		Me._Tabs_TabPage1.ResumeLayout(False)
		Me._Tabs_TabPage1.PerformLayout()
		Me._Tabs_TabPage2.ResumeLayout(False)
		Me._Tabs_TabPage2.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region
End Class
