<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ActiveX_VB
	Inherits System.Windows.Forms.Form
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
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	Public WithEvents ConnectBTN As System.Windows.Forms.Button
	Public WithEvents PasteBTN As System.Windows.Forms.Button
	Public WithEvents CopyBTN As System.Windows.Forms.Button
	Public WithEvents SetupBTN As System.Windows.Forms.Button
	Public WithEvents SF1BTN As System.Windows.Forms.Button
	Public WithEvents SF2BTN As System.Windows.Forms.Button
	Public WithEvents SF3BTN As System.Windows.Forms.Button
	Public WithEvents SF4BTN As System.Windows.Forms.Button
	Public WithEvents SF5BTN As System.Windows.Forms.Button
	Public WithEvents SF6BTN As System.Windows.Forms.Button
	Public WithEvents SF7BTN As System.Windows.Forms.Button
	Public WithEvents SF8BTN As System.Windows.Forms.Button
	Public WithEvents SF9BTN As System.Windows.Forms.Button
	Public WithEvents SF10BTN As System.Windows.Forms.Button
	Public WithEvents SF11BTN As System.Windows.Forms.Button
	Public WithEvents SF12BTN As System.Windows.Forms.Button
	Public WithEvents SF13BTN As System.Windows.Forms.Button
	Public WithEvents SF14BTN As System.Windows.Forms.Button
	Public WithEvents SF15BTN As System.Windows.Forms.Button
	Public WithEvents SF16BTN As System.Windows.Forms.Button
	Public WithEvents F16BTN As System.Windows.Forms.Button
	Public WithEvents F15BTN As System.Windows.Forms.Button
	Public WithEvents F14BTN As System.Windows.Forms.Button
	Public WithEvents F13BTN As System.Windows.Forms.Button
	Public WithEvents F12BTN As System.Windows.Forms.Button
	Public WithEvents F11BTN As System.Windows.Forms.Button
	Public WithEvents F10BTN As System.Windows.Forms.Button
	Public WithEvents F9BTN As System.Windows.Forms.Button
	Public WithEvents F8BTN As System.Windows.Forms.Button
	Public WithEvents F7BTN As System.Windows.Forms.Button
	Public WithEvents F6BTN As System.Windows.Forms.Button
	Public WithEvents F5BTN As System.Windows.Forms.Button
	Public WithEvents F4BTN As System.Windows.Forms.Button
	Public WithEvents F3BTN As System.Windows.Forms.Button
	Public WithEvents F2BTN As System.Windows.Forms.Button
	Public WithEvents F1BTN As System.Windows.Forms.Button
	Public WithEvents printBTN As System.Windows.Forms.Button
	Public WithEvents breakBTN As System.Windows.Forms.Button
	Friend WithEvents Act6530x1 As AxAct6530xLib.AxAct6530x
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ActiveX_VB))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.printBTN = New System.Windows.Forms.Button
		Me.breakBTN = New System.Windows.Forms.Button
		Me.ConnectBTN = New System.Windows.Forms.Button
		Me.PasteBTN = New System.Windows.Forms.Button
		Me.CopyBTN = New System.Windows.Forms.Button
		Me.SetupBTN = New System.Windows.Forms.Button
		Me.SF1BTN = New System.Windows.Forms.Button
		Me.SF2BTN = New System.Windows.Forms.Button
		Me.SF3BTN = New System.Windows.Forms.Button
		Me.SF4BTN = New System.Windows.Forms.Button
		Me.SF5BTN = New System.Windows.Forms.Button
		Me.SF6BTN = New System.Windows.Forms.Button
		Me.SF7BTN = New System.Windows.Forms.Button
		Me.SF8BTN = New System.Windows.Forms.Button
		Me.SF9BTN = New System.Windows.Forms.Button
		Me.SF10BTN = New System.Windows.Forms.Button
		Me.SF11BTN = New System.Windows.Forms.Button
		Me.SF12BTN = New System.Windows.Forms.Button
		Me.SF13BTN = New System.Windows.Forms.Button
		Me.SF14BTN = New System.Windows.Forms.Button
		Me.SF15BTN = New System.Windows.Forms.Button
		Me.SF16BTN = New System.Windows.Forms.Button
		Me.F16BTN = New System.Windows.Forms.Button
		Me.F15BTN = New System.Windows.Forms.Button
		Me.F14BTN = New System.Windows.Forms.Button
		Me.F13BTN = New System.Windows.Forms.Button
		Me.F12BTN = New System.Windows.Forms.Button
		Me.F11BTN = New System.Windows.Forms.Button
		Me.F10BTN = New System.Windows.Forms.Button
		Me.F9BTN = New System.Windows.Forms.Button
		Me.F8BTN = New System.Windows.Forms.Button
		Me.F7BTN = New System.Windows.Forms.Button
		Me.F6BTN = New System.Windows.Forms.Button
		Me.F5BTN = New System.Windows.Forms.Button
		Me.F4BTN = New System.Windows.Forms.Button
		Me.F3BTN = New System.Windows.Forms.Button
		Me.F2BTN = New System.Windows.Forms.Button
		Me.F1BTN = New System.Windows.Forms.Button
		Me.Act6530x1 = New AxAct6530xLib.AxAct6530x
		CType(Me.Act6530x1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		Me.printBTN.BackColor = System.Drawing.SystemColors.Control
		Me.printBTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.printBTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.printBTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.printBTN.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.printBTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.printBTN.Location = New System.Drawing.Point(106, 0)
		Me.printBTN.Name = "printBTN"
		Me.printBTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.printBTN.Size = New System.Drawing.Size(47, 27)
		Me.printBTN.TabIndex = 40
		Me.printBTN.Text = "Print"
		Me.ToolTip1.SetToolTip(Me.printBTN, "Print to your default printer")
		Me.printBTN.UseVisualStyleBackColor = False
		Me.breakBTN.BackColor = System.Drawing.SystemColors.Control
		Me.breakBTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.breakBTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.breakBTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.breakBTN.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.breakBTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.breakBTN.Location = New System.Drawing.Point(106, 27)
		Me.breakBTN.Name = "breakBTN"
		Me.breakBTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.breakBTN.Size = New System.Drawing.Size(47, 27)
		Me.breakBTN.TabIndex = 41
		Me.breakBTN.Text = "Break"
		Me.ToolTip1.SetToolTip(Me.breakBTN, "Send a break signal to the host")
		Me.breakBTN.UseVisualStyleBackColor = False
		Me.ConnectBTN.BackColor = System.Drawing.SystemColors.Control
		Me.ConnectBTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.ConnectBTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.ConnectBTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.ConnectBTN.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ConnectBTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ConnectBTN.Location = New System.Drawing.Point(0, 27)
		Me.ConnectBTN.Name = "ConnectBTN"
		Me.ConnectBTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ConnectBTN.Size = New System.Drawing.Size(58, 27)
		Me.ConnectBTN.TabIndex = 39
		Me.ConnectBTN.Text = "Connect"
		Me.ConnectBTN.UseVisualStyleBackColor = False
		Me.PasteBTN.BackColor = System.Drawing.SystemColors.Control
		Me.PasteBTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.PasteBTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.PasteBTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.PasteBTN.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PasteBTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PasteBTN.Location = New System.Drawing.Point(59, 27)
		Me.PasteBTN.Name = "PasteBTN"
		Me.PasteBTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PasteBTN.Size = New System.Drawing.Size(47, 27)
		Me.PasteBTN.TabIndex = 37
		Me.PasteBTN.Text = "Paste"
		Me.PasteBTN.UseVisualStyleBackColor = False
		Me.CopyBTN.BackColor = System.Drawing.SystemColors.Control
		Me.CopyBTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.CopyBTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.CopyBTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.CopyBTN.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CopyBTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CopyBTN.Location = New System.Drawing.Point(59, 0)
		Me.CopyBTN.Name = "CopyBTN"
		Me.CopyBTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CopyBTN.Size = New System.Drawing.Size(47, 27)
		Me.CopyBTN.TabIndex = 36
		Me.CopyBTN.Text = "Copy"
		Me.CopyBTN.UseVisualStyleBackColor = False
		Me.SetupBTN.BackColor = System.Drawing.SystemColors.Control
		Me.SetupBTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.SetupBTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.SetupBTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.SetupBTN.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SetupBTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SetupBTN.Location = New System.Drawing.Point(0, 0)
		Me.SetupBTN.Name = "SetupBTN"
		Me.SetupBTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SetupBTN.Size = New System.Drawing.Size(58, 27)
		Me.SetupBTN.TabIndex = 33
		Me.SetupBTN.Text = "Setup"
		Me.SetupBTN.UseVisualStyleBackColor = False
		Me.SF1BTN.BackColor = System.Drawing.SystemColors.Control
		Me.SF1BTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.SF1BTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.SF1BTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.SF1BTN.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SF1BTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SF1BTN.Location = New System.Drawing.Point(153, 27)
		Me.SF1BTN.Name = "SF1BTN"
		Me.SF1BTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SF1BTN.Size = New System.Drawing.Size(36, 27)
		Me.SF1BTN.TabIndex = 8
		Me.SF1BTN.Text = "SF1"
		Me.SF1BTN.UseVisualStyleBackColor = False
		Me.SF2BTN.BackColor = System.Drawing.SystemColors.Control
		Me.SF2BTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.SF2BTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.SF2BTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.SF2BTN.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SF2BTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SF2BTN.Location = New System.Drawing.Point(189, 27)
		Me.SF2BTN.Name = "SF2BTN"
		Me.SF2BTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SF2BTN.Size = New System.Drawing.Size(36, 27)
		Me.SF2BTN.TabIndex = 9
		Me.SF2BTN.Text = "SF2"
		Me.SF2BTN.UseVisualStyleBackColor = False
		Me.SF3BTN.BackColor = System.Drawing.SystemColors.Control
		Me.SF3BTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.SF3BTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.SF3BTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.SF3BTN.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SF3BTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SF3BTN.Location = New System.Drawing.Point(225, 27)
		Me.SF3BTN.Name = "SF3BTN"
		Me.SF3BTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SF3BTN.Size = New System.Drawing.Size(36, 27)
		Me.SF3BTN.TabIndex = 10
		Me.SF3BTN.Text = "SF3"
		Me.SF3BTN.UseVisualStyleBackColor = False
		Me.SF4BTN.BackColor = System.Drawing.SystemColors.Control
		Me.SF4BTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.SF4BTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.SF4BTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.SF4BTN.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SF4BTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SF4BTN.Location = New System.Drawing.Point(261, 27)
		Me.SF4BTN.Name = "SF4BTN"
		Me.SF4BTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SF4BTN.Size = New System.Drawing.Size(36, 27)
		Me.SF4BTN.TabIndex = 11
		Me.SF4BTN.Text = "SF4"
		Me.SF4BTN.UseVisualStyleBackColor = False
		Me.SF5BTN.BackColor = System.Drawing.SystemColors.Control
		Me.SF5BTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.SF5BTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.SF5BTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.SF5BTN.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SF5BTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SF5BTN.Location = New System.Drawing.Point(297, 27)
		Me.SF5BTN.Name = "SF5BTN"
		Me.SF5BTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SF5BTN.Size = New System.Drawing.Size(36, 27)
		Me.SF5BTN.TabIndex = 32
		Me.SF5BTN.Text = "SF5"
		Me.SF5BTN.UseVisualStyleBackColor = False
		Me.SF6BTN.BackColor = System.Drawing.SystemColors.Control
		Me.SF6BTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.SF6BTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.SF6BTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.SF6BTN.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SF6BTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SF6BTN.Location = New System.Drawing.Point(333, 27)
		Me.SF6BTN.Name = "SF6BTN"
		Me.SF6BTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SF6BTN.Size = New System.Drawing.Size(36, 27)
		Me.SF6BTN.TabIndex = 31
		Me.SF6BTN.Text = "SF6"
		Me.SF6BTN.UseVisualStyleBackColor = False
		Me.SF7BTN.BackColor = System.Drawing.SystemColors.Control
		Me.SF7BTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.SF7BTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.SF7BTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.SF7BTN.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SF7BTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SF7BTN.Location = New System.Drawing.Point(369, 27)
		Me.SF7BTN.Name = "SF7BTN"
		Me.SF7BTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SF7BTN.Size = New System.Drawing.Size(36, 27)
		Me.SF7BTN.TabIndex = 30
		Me.SF7BTN.Text = "SF7"
		Me.SF7BTN.UseVisualStyleBackColor = False
		Me.SF8BTN.BackColor = System.Drawing.SystemColors.Control
		Me.SF8BTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.SF8BTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.SF8BTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.SF8BTN.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SF8BTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SF8BTN.Location = New System.Drawing.Point(405, 27)
		Me.SF8BTN.Name = "SF8BTN"
		Me.SF8BTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SF8BTN.Size = New System.Drawing.Size(36, 27)
		Me.SF8BTN.TabIndex = 29
		Me.SF8BTN.Text = "SF8"
		Me.SF8BTN.UseVisualStyleBackColor = False
		Me.SF9BTN.BackColor = System.Drawing.SystemColors.Control
		Me.SF9BTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.SF9BTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.SF9BTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.SF9BTN.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SF9BTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SF9BTN.Location = New System.Drawing.Point(441, 27)
		Me.SF9BTN.Name = "SF9BTN"
		Me.SF9BTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SF9BTN.Size = New System.Drawing.Size(36, 27)
		Me.SF9BTN.TabIndex = 28
		Me.SF9BTN.Text = "SF9"
		Me.SF9BTN.UseVisualStyleBackColor = False
		Me.SF10BTN.BackColor = System.Drawing.SystemColors.Control
		Me.SF10BTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.SF10BTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.SF10BTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.SF10BTN.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SF10BTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SF10BTN.Location = New System.Drawing.Point(477, 27)
		Me.SF10BTN.Name = "SF10BTN"
		Me.SF10BTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SF10BTN.Size = New System.Drawing.Size(36, 27)
		Me.SF10BTN.TabIndex = 27
		Me.SF10BTN.Text = "SF10"
		Me.SF10BTN.UseVisualStyleBackColor = False
		Me.SF11BTN.BackColor = System.Drawing.SystemColors.Control
		Me.SF11BTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.SF11BTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.SF11BTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.SF11BTN.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SF11BTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SF11BTN.Location = New System.Drawing.Point(513, 27)
		Me.SF11BTN.Name = "SF11BTN"
		Me.SF11BTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SF11BTN.Size = New System.Drawing.Size(36, 27)
		Me.SF11BTN.TabIndex = 26
		Me.SF11BTN.Text = "SF11"
		Me.SF11BTN.UseVisualStyleBackColor = False
		Me.SF12BTN.BackColor = System.Drawing.SystemColors.Control
		Me.SF12BTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.SF12BTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.SF12BTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.SF12BTN.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SF12BTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SF12BTN.Location = New System.Drawing.Point(549, 27)
		Me.SF12BTN.Name = "SF12BTN"
		Me.SF12BTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SF12BTN.Size = New System.Drawing.Size(36, 27)
		Me.SF12BTN.TabIndex = 25
		Me.SF12BTN.Text = "SF12"
		Me.SF12BTN.UseVisualStyleBackColor = False
		Me.SF13BTN.BackColor = System.Drawing.SystemColors.Control
		Me.SF13BTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.SF13BTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.SF13BTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.SF13BTN.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SF13BTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SF13BTN.Location = New System.Drawing.Point(585, 27)
		Me.SF13BTN.Name = "SF13BTN"
		Me.SF13BTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SF13BTN.Size = New System.Drawing.Size(36, 27)
		Me.SF13BTN.TabIndex = 24
		Me.SF13BTN.Text = "SF13"
		Me.SF13BTN.UseVisualStyleBackColor = False
		Me.SF14BTN.BackColor = System.Drawing.SystemColors.Control
		Me.SF14BTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.SF14BTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.SF14BTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.SF14BTN.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SF14BTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SF14BTN.Location = New System.Drawing.Point(621, 27)
		Me.SF14BTN.Name = "SF14BTN"
		Me.SF14BTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SF14BTN.Size = New System.Drawing.Size(36, 27)
		Me.SF14BTN.TabIndex = 23
		Me.SF14BTN.Text = "SF14"
		Me.SF14BTN.UseVisualStyleBackColor = False
		Me.SF15BTN.BackColor = System.Drawing.SystemColors.Control
		Me.SF15BTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.SF15BTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.SF15BTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.SF15BTN.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SF15BTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SF15BTN.Location = New System.Drawing.Point(657, 27)
		Me.SF15BTN.Name = "SF15BTN"
		Me.SF15BTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SF15BTN.Size = New System.Drawing.Size(36, 27)
		Me.SF15BTN.TabIndex = 22
		Me.SF15BTN.Text = "SF15"
		Me.SF15BTN.UseVisualStyleBackColor = False
		Me.SF16BTN.BackColor = System.Drawing.SystemColors.Control
		Me.SF16BTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.SF16BTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.SF16BTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.SF16BTN.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SF16BTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SF16BTN.Location = New System.Drawing.Point(693, 27)
		Me.SF16BTN.Name = "SF16BTN"
		Me.SF16BTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SF16BTN.Size = New System.Drawing.Size(36, 27)
		Me.SF16BTN.TabIndex = 21
		Me.SF16BTN.Text = "SF16"
		Me.SF16BTN.UseVisualStyleBackColor = False
		Me.F16BTN.BackColor = System.Drawing.SystemColors.Control
		Me.F16BTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.F16BTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.F16BTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.F16BTN.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.F16BTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.F16BTN.Location = New System.Drawing.Point(693, 0)
		Me.F16BTN.Name = "F16BTN"
		Me.F16BTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.F16BTN.Size = New System.Drawing.Size(36, 27)
		Me.F16BTN.TabIndex = 20
		Me.F16BTN.Text = "F16"
		Me.F16BTN.UseVisualStyleBackColor = False
		Me.F15BTN.BackColor = System.Drawing.SystemColors.Control
		Me.F15BTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.F15BTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.F15BTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.F15BTN.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.F15BTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.F15BTN.Location = New System.Drawing.Point(657, 0)
		Me.F15BTN.Name = "F15BTN"
		Me.F15BTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.F15BTN.Size = New System.Drawing.Size(36, 27)
		Me.F15BTN.TabIndex = 19
		Me.F15BTN.Text = "F15"
		Me.F15BTN.UseVisualStyleBackColor = False
		Me.F14BTN.BackColor = System.Drawing.SystemColors.Control
		Me.F14BTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.F14BTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.F14BTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.F14BTN.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.F14BTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.F14BTN.Location = New System.Drawing.Point(621, 0)
		Me.F14BTN.Name = "F14BTN"
		Me.F14BTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.F14BTN.Size = New System.Drawing.Size(36, 27)
		Me.F14BTN.TabIndex = 18
		Me.F14BTN.Text = "F14"
		Me.F14BTN.UseVisualStyleBackColor = False
		Me.F13BTN.BackColor = System.Drawing.SystemColors.Control
		Me.F13BTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.F13BTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.F13BTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.F13BTN.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.F13BTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.F13BTN.Location = New System.Drawing.Point(585, 0)
		Me.F13BTN.Name = "F13BTN"
		Me.F13BTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.F13BTN.Size = New System.Drawing.Size(36, 27)
		Me.F13BTN.TabIndex = 17
		Me.F13BTN.Text = "F13"
		Me.F13BTN.UseVisualStyleBackColor = False
		Me.F12BTN.BackColor = System.Drawing.SystemColors.Control
		Me.F12BTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.F12BTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.F12BTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.F12BTN.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.F12BTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.F12BTN.Location = New System.Drawing.Point(549, 0)
		Me.F12BTN.Name = "F12BTN"
		Me.F12BTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.F12BTN.Size = New System.Drawing.Size(36, 27)
		Me.F12BTN.TabIndex = 16
		Me.F12BTN.Text = "F12"
		Me.F12BTN.UseVisualStyleBackColor = False
		Me.F11BTN.BackColor = System.Drawing.SystemColors.Control
		Me.F11BTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.F11BTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.F11BTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.F11BTN.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.F11BTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.F11BTN.Location = New System.Drawing.Point(513, 0)
		Me.F11BTN.Name = "F11BTN"
		Me.F11BTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.F11BTN.Size = New System.Drawing.Size(36, 27)
		Me.F11BTN.TabIndex = 15
		Me.F11BTN.Text = "F11"
		Me.F11BTN.UseVisualStyleBackColor = False
		Me.F10BTN.BackColor = System.Drawing.SystemColors.Control
		Me.F10BTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.F10BTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.F10BTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.F10BTN.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.F10BTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.F10BTN.Location = New System.Drawing.Point(477, 0)
		Me.F10BTN.Name = "F10BTN"
		Me.F10BTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.F10BTN.Size = New System.Drawing.Size(36, 27)
		Me.F10BTN.TabIndex = 14
		Me.F10BTN.Text = "F10"
		Me.F10BTN.UseVisualStyleBackColor = False
		Me.F9BTN.BackColor = System.Drawing.SystemColors.Control
		Me.F9BTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.F9BTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.F9BTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.F9BTN.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.F9BTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.F9BTN.Location = New System.Drawing.Point(441, 0)
		Me.F9BTN.Name = "F9BTN"
		Me.F9BTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.F9BTN.Size = New System.Drawing.Size(36, 27)
		Me.F9BTN.TabIndex = 13
		Me.F9BTN.Text = "F9"
		Me.F9BTN.UseVisualStyleBackColor = False
		Me.F8BTN.BackColor = System.Drawing.SystemColors.Control
		Me.F8BTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.F8BTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.F8BTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.F8BTN.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.F8BTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.F8BTN.Location = New System.Drawing.Point(405, 0)
		Me.F8BTN.Name = "F8BTN"
		Me.F8BTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.F8BTN.Size = New System.Drawing.Size(36, 27)
		Me.F8BTN.TabIndex = 7
		Me.F8BTN.Text = "F8"
		Me.F8BTN.UseVisualStyleBackColor = False
		Me.F7BTN.BackColor = System.Drawing.SystemColors.Control
		Me.F7BTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.F7BTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.F7BTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.F7BTN.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.F7BTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.F7BTN.Location = New System.Drawing.Point(369, 0)
		Me.F7BTN.Name = "F7BTN"
		Me.F7BTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.F7BTN.Size = New System.Drawing.Size(36, 27)
		Me.F7BTN.TabIndex = 12
		Me.F7BTN.Text = "F7"
		Me.F7BTN.UseVisualStyleBackColor = False
		Me.F6BTN.BackColor = System.Drawing.SystemColors.Control
		Me.F6BTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.F6BTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.F6BTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.F6BTN.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.F6BTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.F6BTN.Location = New System.Drawing.Point(333, 0)
		Me.F6BTN.Name = "F6BTN"
		Me.F6BTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.F6BTN.Size = New System.Drawing.Size(36, 27)
		Me.F6BTN.TabIndex = 6
		Me.F6BTN.Text = "F6"
		Me.F6BTN.UseVisualStyleBackColor = False
		Me.F5BTN.BackColor = System.Drawing.SystemColors.Control
		Me.F5BTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.F5BTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.F5BTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.F5BTN.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.F5BTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.F5BTN.Location = New System.Drawing.Point(297, 0)
		Me.F5BTN.Name = "F5BTN"
		Me.F5BTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.F5BTN.Size = New System.Drawing.Size(36, 27)
		Me.F5BTN.TabIndex = 5
		Me.F5BTN.Text = "F5"
		Me.F5BTN.UseVisualStyleBackColor = False
		Me.F4BTN.BackColor = System.Drawing.SystemColors.Control
		Me.F4BTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.F4BTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.F4BTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.F4BTN.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.F4BTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.F4BTN.Location = New System.Drawing.Point(261, 0)
		Me.F4BTN.Name = "F4BTN"
		Me.F4BTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.F4BTN.Size = New System.Drawing.Size(36, 27)
		Me.F4BTN.TabIndex = 4
		Me.F4BTN.Text = "F4"
		Me.F4BTN.UseVisualStyleBackColor = False
		Me.F3BTN.BackColor = System.Drawing.SystemColors.Control
		Me.F3BTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.F3BTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.F3BTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.F3BTN.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.F3BTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.F3BTN.Location = New System.Drawing.Point(225, 0)
		Me.F3BTN.Name = "F3BTN"
		Me.F3BTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.F3BTN.Size = New System.Drawing.Size(36, 27)
		Me.F3BTN.TabIndex = 3
		Me.F3BTN.Text = "F3"
		Me.F3BTN.UseVisualStyleBackColor = False
		Me.F2BTN.BackColor = System.Drawing.SystemColors.Control
		Me.F2BTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.F2BTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.F2BTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.F2BTN.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.F2BTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.F2BTN.Location = New System.Drawing.Point(189, 0)
		Me.F2BTN.Name = "F2BTN"
		Me.F2BTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.F2BTN.Size = New System.Drawing.Size(36, 27)
		Me.F2BTN.TabIndex = 2
		Me.F2BTN.Text = "F2"
		Me.F2BTN.UseVisualStyleBackColor = False
		Me.F1BTN.BackColor = System.Drawing.SystemColors.Control
		Me.F1BTN.Cursor = System.Windows.Forms.Cursors.Default
		Me.F1BTN.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.F1BTN.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.F1BTN.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.F1BTN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.F1BTN.Location = New System.Drawing.Point(153, 0)
		Me.F1BTN.Name = "F1BTN"
		Me.F1BTN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.F1BTN.Size = New System.Drawing.Size(36, 27)
		Me.F1BTN.TabIndex = 1
		Me.F1BTN.Text = "F1"
		Me.F1BTN.UseVisualStyleBackColor = False
		Me.Act6530x1.Enabled = True
		Me.Act6530x1.Location = New System.Drawing.Point(0, 52)
		Me.Act6530x1.Name = "Act6530x1"
		Me.Act6530x1.OcxState = CType(resources.GetObject("Act6530x1.OcxState"), System.Windows.Forms.AxHost.State)
		Me.Act6530x1.Size = New System.Drawing.Size(824, 424)
		Me.Act6530x1.TabIndex = 42
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.ActiveBorder
		Me.ClientSize = New System.Drawing.Size(824, 476)
		Me.Controls.Add(Me.Act6530x1)
		Me.Controls.Add(Me.breakBTN)
		Me.Controls.Add(Me.printBTN)
		Me.Controls.Add(Me.ConnectBTN)
		Me.Controls.Add(Me.PasteBTN)
		Me.Controls.Add(Me.CopyBTN)
		Me.Controls.Add(Me.SetupBTN)
		Me.Controls.Add(Me.SF1BTN)
		Me.Controls.Add(Me.SF2BTN)
		Me.Controls.Add(Me.SF3BTN)
		Me.Controls.Add(Me.SF4BTN)
		Me.Controls.Add(Me.SF5BTN)
		Me.Controls.Add(Me.SF6BTN)
		Me.Controls.Add(Me.SF7BTN)
		Me.Controls.Add(Me.SF8BTN)
		Me.Controls.Add(Me.SF9BTN)
		Me.Controls.Add(Me.SF10BTN)
		Me.Controls.Add(Me.SF11BTN)
		Me.Controls.Add(Me.SF12BTN)
		Me.Controls.Add(Me.SF13BTN)
		Me.Controls.Add(Me.SF14BTN)
		Me.Controls.Add(Me.SF15BTN)
		Me.Controls.Add(Me.SF16BTN)
		Me.Controls.Add(Me.F16BTN)
		Me.Controls.Add(Me.F15BTN)
		Me.Controls.Add(Me.F14BTN)
		Me.Controls.Add(Me.F13BTN)
		Me.Controls.Add(Me.F12BTN)
		Me.Controls.Add(Me.F11BTN)
		Me.Controls.Add(Me.F10BTN)
		Me.Controls.Add(Me.F9BTN)
		Me.Controls.Add(Me.F8BTN)
		Me.Controls.Add(Me.F7BTN)
		Me.Controls.Add(Me.F6BTN)
		Me.Controls.Add(Me.F5BTN)
		Me.Controls.Add(Me.F4BTN)
		Me.Controls.Add(Me.F3BTN)
		Me.Controls.Add(Me.F2BTN)
		Me.Controls.Add(Me.F1BTN)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "ActiveX_VB"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text = "MILAVIA ActiveX Example"
		CType(Me.Act6530x1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
