<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main_Renamed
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
    Public WithEvents Command9 As System.Windows.Forms.Button
    Public WithEvents Command7 As System.Windows.Forms.Button
    Public WithEvents Command6 As System.Windows.Forms.Button
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents _Command3_1 As System.Windows.Forms.Button
    Public WithEvents _Command3_2 As System.Windows.Forms.Button
    Public WithEvents _Command3_3 As System.Windows.Forms.Button
    Public WithEvents _Command3_4 As System.Windows.Forms.Button
    Public WithEvents _Command3_5 As System.Windows.Forms.Button
    Public WithEvents _Command3_6 As System.Windows.Forms.Button
    Public WithEvents _Command3_7 As System.Windows.Forms.Button
    Public WithEvents _Command3_8 As System.Windows.Forms.Button
    Public WithEvents _Command3_9 As System.Windows.Forms.Button
    Public WithEvents _Command3_10 As System.Windows.Forms.Button
    Public WithEvents _Command3_11 As System.Windows.Forms.Button
    Public WithEvents _Command3_12 As System.Windows.Forms.Button
    Public WithEvents _Command3_13 As System.Windows.Forms.Button
    Public WithEvents _Command3_14 As System.Windows.Forms.Button
    Public WithEvents _Command3_15 As System.Windows.Forms.Button
    Public WithEvents _Command3_16 As System.Windows.Forms.Button
    Public WithEvents _Command2_16 As System.Windows.Forms.Button
    Public WithEvents _Command2_15 As System.Windows.Forms.Button
    Public WithEvents _Command2_14 As System.Windows.Forms.Button
    Public WithEvents _Command2_13 As System.Windows.Forms.Button
    Public WithEvents _Command2_12 As System.Windows.Forms.Button
    Public WithEvents _Command2_11 As System.Windows.Forms.Button
    Public WithEvents _Command2_10 As System.Windows.Forms.Button
    Public WithEvents _Command2_9 As System.Windows.Forms.Button
    Public WithEvents _Command2_8 As System.Windows.Forms.Button
    Public WithEvents _Command2_7 As System.Windows.Forms.Button
    Public WithEvents _Command2_6 As System.Windows.Forms.Button
    Public WithEvents _Command2_5 As System.Windows.Forms.Button
    Public WithEvents _Command2_4 As System.Windows.Forms.Button
    Public WithEvents _Command2_3 As System.Windows.Forms.Button
    Public WithEvents _Command2_2 As System.Windows.Forms.Button
    Public WithEvents _Command2_1 As System.Windows.Forms.Button
    Public WithEvents Act6530x1 As AxAct6530xLib.AxAct6530x
    Public WithEvents Command2 As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents Command3 As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main_Renamed))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Command9 = New System.Windows.Forms.Button()
        Me.Command7 = New System.Windows.Forms.Button()
        Me.Command6 = New System.Windows.Forms.Button()
        Me.Command1 = New System.Windows.Forms.Button()
        Me._Command3_1 = New System.Windows.Forms.Button()
        Me._Command3_2 = New System.Windows.Forms.Button()
        Me._Command3_3 = New System.Windows.Forms.Button()
        Me._Command3_4 = New System.Windows.Forms.Button()
        Me._Command3_5 = New System.Windows.Forms.Button()
        Me._Command3_6 = New System.Windows.Forms.Button()
        Me._Command3_7 = New System.Windows.Forms.Button()
        Me._Command3_8 = New System.Windows.Forms.Button()
        Me._Command3_9 = New System.Windows.Forms.Button()
        Me._Command3_10 = New System.Windows.Forms.Button()
        Me._Command3_11 = New System.Windows.Forms.Button()
        Me._Command3_12 = New System.Windows.Forms.Button()
        Me._Command3_13 = New System.Windows.Forms.Button()
        Me._Command3_14 = New System.Windows.Forms.Button()
        Me._Command3_15 = New System.Windows.Forms.Button()
        Me._Command3_16 = New System.Windows.Forms.Button()
        Me._Command2_16 = New System.Windows.Forms.Button()
        Me._Command2_15 = New System.Windows.Forms.Button()
        Me._Command2_14 = New System.Windows.Forms.Button()
        Me._Command2_13 = New System.Windows.Forms.Button()
        Me._Command2_12 = New System.Windows.Forms.Button()
        Me._Command2_11 = New System.Windows.Forms.Button()
        Me._Command2_10 = New System.Windows.Forms.Button()
        Me._Command2_9 = New System.Windows.Forms.Button()
        Me._Command2_8 = New System.Windows.Forms.Button()
        Me._Command2_7 = New System.Windows.Forms.Button()
        Me._Command2_6 = New System.Windows.Forms.Button()
        Me._Command2_5 = New System.Windows.Forms.Button()
        Me._Command2_4 = New System.Windows.Forms.Button()
        Me._Command2_3 = New System.Windows.Forms.Button()
        Me._Command2_2 = New System.Windows.Forms.Button()
        Me._Command2_1 = New System.Windows.Forms.Button()
        Me.Act6530x1 = New AxAct6530xLib.AxAct6530x()
        Me.Command2 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.Command3 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        CType(Me.Act6530x1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Command2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Command3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Command9
        '
        Me.Command9.BackColor = System.Drawing.SystemColors.Control
        Me.Command9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command9.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Command9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Command9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command9.Location = New System.Drawing.Point(680, 1)
        Me.Command9.Name = "Command9"
        Me.Command9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command9.Size = New System.Drawing.Size(58, 52)
        Me.Command9.TabIndex = 39
        Me.Command9.Text = "Connect"
        Me.Command9.UseVisualStyleBackColor = False
        '
        'Command7
        '
        Me.Command7.BackColor = System.Drawing.SystemColors.Control
        Me.Command7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command7.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Command7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Command7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command7.Location = New System.Drawing.Point(55, 27)
        Me.Command7.Name = "Command7"
        Me.Command7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command7.Size = New System.Drawing.Size(47, 26)
        Me.Command7.TabIndex = 37
        Me.Command7.Text = "Paste"
        Me.Command7.UseVisualStyleBackColor = False
        '
        'Command6
        '
        Me.Command6.BackColor = System.Drawing.SystemColors.Control
        Me.Command6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command6.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Command6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Command6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command6.Location = New System.Drawing.Point(55, 0)
        Me.Command6.Name = "Command6"
        Me.Command6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command6.Size = New System.Drawing.Size(47, 27)
        Me.Command6.TabIndex = 36
        Me.Command6.Text = "Copy"
        Me.Command6.UseVisualStyleBackColor = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Command1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Command1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(0, 1)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(49, 52)
        Me.Command1.TabIndex = 33
        Me.Command1.Text = "Setup"
        Me.Command1.UseVisualStyleBackColor = False
        '
        '_Command3_1
        '
        Me._Command3_1.BackColor = System.Drawing.SystemColors.Control
        Me._Command3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command3_1.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me._Command3_1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command3_1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command3_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.SetIndex(Me._Command3_1, CType(1, Short))
        Me._Command3_1.Location = New System.Drawing.Point(108, 27)
        Me._Command3_1.Name = "_Command3_1"
        Me._Command3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command3_1.Size = New System.Drawing.Size(36, 26)
        Me._Command3_1.TabIndex = 8
        Me._Command3_1.Text = "SF1"
        Me._Command3_1.UseVisualStyleBackColor = False
        '
        '_Command3_2
        '
        Me._Command3_2.BackColor = System.Drawing.SystemColors.Control
        Me._Command3_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command3_2.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me._Command3_2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command3_2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command3_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.SetIndex(Me._Command3_2, CType(2, Short))
        Me._Command3_2.Location = New System.Drawing.Point(143, 27)
        Me._Command3_2.Name = "_Command3_2"
        Me._Command3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command3_2.Size = New System.Drawing.Size(36, 26)
        Me._Command3_2.TabIndex = 9
        Me._Command3_2.Text = "SF2"
        Me._Command3_2.UseVisualStyleBackColor = False
        '
        '_Command3_3
        '
        Me._Command3_3.BackColor = System.Drawing.SystemColors.Control
        Me._Command3_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command3_3.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me._Command3_3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command3_3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command3_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.SetIndex(Me._Command3_3, CType(3, Short))
        Me._Command3_3.Location = New System.Drawing.Point(179, 27)
        Me._Command3_3.Name = "_Command3_3"
        Me._Command3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command3_3.Size = New System.Drawing.Size(36, 26)
        Me._Command3_3.TabIndex = 10
        Me._Command3_3.Text = "SF3"
        Me._Command3_3.UseVisualStyleBackColor = False
        '
        '_Command3_4
        '
        Me._Command3_4.BackColor = System.Drawing.SystemColors.Control
        Me._Command3_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command3_4.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me._Command3_4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command3_4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command3_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.SetIndex(Me._Command3_4, CType(4, Short))
        Me._Command3_4.Location = New System.Drawing.Point(215, 27)
        Me._Command3_4.Name = "_Command3_4"
        Me._Command3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command3_4.Size = New System.Drawing.Size(36, 26)
        Me._Command3_4.TabIndex = 11
        Me._Command3_4.Text = "SF4"
        Me._Command3_4.UseVisualStyleBackColor = False
        '
        '_Command3_5
        '
        Me._Command3_5.BackColor = System.Drawing.SystemColors.Control
        Me._Command3_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command3_5.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me._Command3_5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command3_5.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command3_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.SetIndex(Me._Command3_5, CType(5, Short))
        Me._Command3_5.Location = New System.Drawing.Point(251, 27)
        Me._Command3_5.Name = "_Command3_5"
        Me._Command3_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command3_5.Size = New System.Drawing.Size(36, 26)
        Me._Command3_5.TabIndex = 32
        Me._Command3_5.Text = "SF5"
        Me._Command3_5.UseVisualStyleBackColor = False
        '
        '_Command3_6
        '
        Me._Command3_6.BackColor = System.Drawing.SystemColors.Control
        Me._Command3_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command3_6.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me._Command3_6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command3_6.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command3_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.SetIndex(Me._Command3_6, CType(6, Short))
        Me._Command3_6.Location = New System.Drawing.Point(287, 27)
        Me._Command3_6.Name = "_Command3_6"
        Me._Command3_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command3_6.Size = New System.Drawing.Size(36, 26)
        Me._Command3_6.TabIndex = 31
        Me._Command3_6.Text = "SF6"
        Me._Command3_6.UseVisualStyleBackColor = False
        '
        '_Command3_7
        '
        Me._Command3_7.BackColor = System.Drawing.SystemColors.Control
        Me._Command3_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command3_7.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me._Command3_7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command3_7.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command3_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.SetIndex(Me._Command3_7, CType(7, Short))
        Me._Command3_7.Location = New System.Drawing.Point(322, 27)
        Me._Command3_7.Name = "_Command3_7"
        Me._Command3_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command3_7.Size = New System.Drawing.Size(36, 26)
        Me._Command3_7.TabIndex = 30
        Me._Command3_7.Text = "SF7"
        Me._Command3_7.UseVisualStyleBackColor = False
        '
        '_Command3_8
        '
        Me._Command3_8.BackColor = System.Drawing.SystemColors.Control
        Me._Command3_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command3_8.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me._Command3_8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command3_8.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command3_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.SetIndex(Me._Command3_8, CType(8, Short))
        Me._Command3_8.Location = New System.Drawing.Point(357, 27)
        Me._Command3_8.Name = "_Command3_8"
        Me._Command3_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command3_8.Size = New System.Drawing.Size(36, 26)
        Me._Command3_8.TabIndex = 29
        Me._Command3_8.Text = "SF8"
        Me._Command3_8.UseVisualStyleBackColor = False
        '
        '_Command3_9
        '
        Me._Command3_9.BackColor = System.Drawing.SystemColors.Control
        Me._Command3_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command3_9.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me._Command3_9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command3_9.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command3_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.SetIndex(Me._Command3_9, CType(9, Short))
        Me._Command3_9.Location = New System.Drawing.Point(392, 27)
        Me._Command3_9.Name = "_Command3_9"
        Me._Command3_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command3_9.Size = New System.Drawing.Size(36, 26)
        Me._Command3_9.TabIndex = 28
        Me._Command3_9.Text = "SF9"
        Me._Command3_9.UseVisualStyleBackColor = False
        '
        '_Command3_10
        '
        Me._Command3_10.BackColor = System.Drawing.SystemColors.Control
        Me._Command3_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command3_10.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me._Command3_10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command3_10.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command3_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.SetIndex(Me._Command3_10, CType(10, Short))
        Me._Command3_10.Location = New System.Drawing.Point(427, 27)
        Me._Command3_10.Name = "_Command3_10"
        Me._Command3_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command3_10.Size = New System.Drawing.Size(36, 26)
        Me._Command3_10.TabIndex = 27
        Me._Command3_10.Text = "SF10"
        Me._Command3_10.UseVisualStyleBackColor = False
        '
        '_Command3_11
        '
        Me._Command3_11.BackColor = System.Drawing.SystemColors.Control
        Me._Command3_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command3_11.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me._Command3_11.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command3_11.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command3_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.SetIndex(Me._Command3_11, CType(11, Short))
        Me._Command3_11.Location = New System.Drawing.Point(462, 27)
        Me._Command3_11.Name = "_Command3_11"
        Me._Command3_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command3_11.Size = New System.Drawing.Size(36, 26)
        Me._Command3_11.TabIndex = 26
        Me._Command3_11.Text = "SF11"
        Me._Command3_11.UseVisualStyleBackColor = False
        '
        '_Command3_12
        '
        Me._Command3_12.BackColor = System.Drawing.SystemColors.Control
        Me._Command3_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command3_12.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me._Command3_12.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command3_12.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command3_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.SetIndex(Me._Command3_12, CType(12, Short))
        Me._Command3_12.Location = New System.Drawing.Point(497, 27)
        Me._Command3_12.Name = "_Command3_12"
        Me._Command3_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command3_12.Size = New System.Drawing.Size(36, 26)
        Me._Command3_12.TabIndex = 25
        Me._Command3_12.Text = "SF12"
        Me._Command3_12.UseVisualStyleBackColor = False
        '
        '_Command3_13
        '
        Me._Command3_13.BackColor = System.Drawing.SystemColors.Control
        Me._Command3_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command3_13.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me._Command3_13.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command3_13.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command3_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.SetIndex(Me._Command3_13, CType(13, Short))
        Me._Command3_13.Location = New System.Drawing.Point(532, 27)
        Me._Command3_13.Name = "_Command3_13"
        Me._Command3_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command3_13.Size = New System.Drawing.Size(36, 26)
        Me._Command3_13.TabIndex = 24
        Me._Command3_13.Text = "SF13"
        Me._Command3_13.UseVisualStyleBackColor = False
        '
        '_Command3_14
        '
        Me._Command3_14.BackColor = System.Drawing.SystemColors.Control
        Me._Command3_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command3_14.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me._Command3_14.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command3_14.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command3_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.SetIndex(Me._Command3_14, CType(14, Short))
        Me._Command3_14.Location = New System.Drawing.Point(567, 27)
        Me._Command3_14.Name = "_Command3_14"
        Me._Command3_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command3_14.Size = New System.Drawing.Size(36, 26)
        Me._Command3_14.TabIndex = 23
        Me._Command3_14.Text = "SF14"
        Me._Command3_14.UseVisualStyleBackColor = False
        '
        '_Command3_15
        '
        Me._Command3_15.BackColor = System.Drawing.SystemColors.Control
        Me._Command3_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command3_15.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me._Command3_15.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command3_15.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command3_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.SetIndex(Me._Command3_15, CType(15, Short))
        Me._Command3_15.Location = New System.Drawing.Point(602, 27)
        Me._Command3_15.Name = "_Command3_15"
        Me._Command3_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command3_15.Size = New System.Drawing.Size(36, 26)
        Me._Command3_15.TabIndex = 22
        Me._Command3_15.Text = "SF15"
        Me._Command3_15.UseVisualStyleBackColor = False
        '
        '_Command3_16
        '
        Me._Command3_16.BackColor = System.Drawing.SystemColors.Control
        Me._Command3_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command3_16.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me._Command3_16.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command3_16.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command3_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.SetIndex(Me._Command3_16, CType(16, Short))
        Me._Command3_16.Location = New System.Drawing.Point(638, 27)
        Me._Command3_16.Name = "_Command3_16"
        Me._Command3_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command3_16.Size = New System.Drawing.Size(36, 26)
        Me._Command3_16.TabIndex = 21
        Me._Command3_16.Text = "SF16"
        Me._Command3_16.UseVisualStyleBackColor = False
        '
        '_Command2_16
        '
        Me._Command2_16.BackColor = System.Drawing.SystemColors.Control
        Me._Command2_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command2_16.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me._Command2_16.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command2_16.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command2_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.SetIndex(Me._Command2_16, CType(16, Short))
        Me._Command2_16.Location = New System.Drawing.Point(638, 0)
        Me._Command2_16.Name = "_Command2_16"
        Me._Command2_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command2_16.Size = New System.Drawing.Size(36, 27)
        Me._Command2_16.TabIndex = 20
        Me._Command2_16.Text = "F16"
        Me._Command2_16.UseVisualStyleBackColor = False
        '
        '_Command2_15
        '
        Me._Command2_15.BackColor = System.Drawing.SystemColors.Control
        Me._Command2_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command2_15.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me._Command2_15.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command2_15.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command2_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.SetIndex(Me._Command2_15, CType(15, Short))
        Me._Command2_15.Location = New System.Drawing.Point(602, 0)
        Me._Command2_15.Name = "_Command2_15"
        Me._Command2_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command2_15.Size = New System.Drawing.Size(36, 27)
        Me._Command2_15.TabIndex = 19
        Me._Command2_15.Text = "F15"
        Me._Command2_15.UseVisualStyleBackColor = False
        '
        '_Command2_14
        '
        Me._Command2_14.BackColor = System.Drawing.SystemColors.Control
        Me._Command2_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command2_14.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me._Command2_14.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command2_14.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command2_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.SetIndex(Me._Command2_14, CType(14, Short))
        Me._Command2_14.Location = New System.Drawing.Point(567, 0)
        Me._Command2_14.Name = "_Command2_14"
        Me._Command2_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command2_14.Size = New System.Drawing.Size(36, 27)
        Me._Command2_14.TabIndex = 18
        Me._Command2_14.Text = "F14"
        Me._Command2_14.UseVisualStyleBackColor = False
        '
        '_Command2_13
        '
        Me._Command2_13.BackColor = System.Drawing.SystemColors.Control
        Me._Command2_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command2_13.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me._Command2_13.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command2_13.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command2_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.SetIndex(Me._Command2_13, CType(13, Short))
        Me._Command2_13.Location = New System.Drawing.Point(532, 0)
        Me._Command2_13.Name = "_Command2_13"
        Me._Command2_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command2_13.Size = New System.Drawing.Size(36, 27)
        Me._Command2_13.TabIndex = 17
        Me._Command2_13.Text = "F13"
        Me._Command2_13.UseVisualStyleBackColor = False
        '
        '_Command2_12
        '
        Me._Command2_12.BackColor = System.Drawing.SystemColors.Control
        Me._Command2_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command2_12.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me._Command2_12.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command2_12.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command2_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.SetIndex(Me._Command2_12, CType(12, Short))
        Me._Command2_12.Location = New System.Drawing.Point(497, 0)
        Me._Command2_12.Name = "_Command2_12"
        Me._Command2_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command2_12.Size = New System.Drawing.Size(36, 27)
        Me._Command2_12.TabIndex = 16
        Me._Command2_12.Text = "F12"
        Me._Command2_12.UseVisualStyleBackColor = False
        '
        '_Command2_11
        '
        Me._Command2_11.BackColor = System.Drawing.SystemColors.Control
        Me._Command2_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command2_11.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me._Command2_11.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command2_11.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command2_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.SetIndex(Me._Command2_11, CType(11, Short))
        Me._Command2_11.Location = New System.Drawing.Point(462, 0)
        Me._Command2_11.Name = "_Command2_11"
        Me._Command2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command2_11.Size = New System.Drawing.Size(36, 27)
        Me._Command2_11.TabIndex = 15
        Me._Command2_11.Text = "F11"
        Me._Command2_11.UseVisualStyleBackColor = False
        '
        '_Command2_10
        '
        Me._Command2_10.BackColor = System.Drawing.SystemColors.Control
        Me._Command2_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command2_10.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me._Command2_10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command2_10.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command2_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.SetIndex(Me._Command2_10, CType(10, Short))
        Me._Command2_10.Location = New System.Drawing.Point(427, 0)
        Me._Command2_10.Name = "_Command2_10"
        Me._Command2_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command2_10.Size = New System.Drawing.Size(36, 27)
        Me._Command2_10.TabIndex = 14
        Me._Command2_10.Text = "F10"
        Me._Command2_10.UseVisualStyleBackColor = False
        '
        '_Command2_9
        '
        Me._Command2_9.BackColor = System.Drawing.SystemColors.Control
        Me._Command2_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command2_9.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me._Command2_9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command2_9.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command2_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.SetIndex(Me._Command2_9, CType(9, Short))
        Me._Command2_9.Location = New System.Drawing.Point(392, 0)
        Me._Command2_9.Name = "_Command2_9"
        Me._Command2_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command2_9.Size = New System.Drawing.Size(36, 27)
        Me._Command2_9.TabIndex = 13
        Me._Command2_9.Text = "F9"
        Me._Command2_9.UseVisualStyleBackColor = False
        '
        '_Command2_8
        '
        Me._Command2_8.BackColor = System.Drawing.SystemColors.Control
        Me._Command2_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command2_8.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me._Command2_8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command2_8.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command2_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.SetIndex(Me._Command2_8, CType(8, Short))
        Me._Command2_8.Location = New System.Drawing.Point(357, 0)
        Me._Command2_8.Name = "_Command2_8"
        Me._Command2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command2_8.Size = New System.Drawing.Size(36, 27)
        Me._Command2_8.TabIndex = 7
        Me._Command2_8.Text = "F8"
        Me._Command2_8.UseVisualStyleBackColor = False
        '
        '_Command2_7
        '
        Me._Command2_7.BackColor = System.Drawing.SystemColors.Control
        Me._Command2_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command2_7.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me._Command2_7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command2_7.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command2_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.SetIndex(Me._Command2_7, CType(7, Short))
        Me._Command2_7.Location = New System.Drawing.Point(322, 0)
        Me._Command2_7.Name = "_Command2_7"
        Me._Command2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command2_7.Size = New System.Drawing.Size(36, 27)
        Me._Command2_7.TabIndex = 12
        Me._Command2_7.Text = "F7"
        Me._Command2_7.UseVisualStyleBackColor = False
        '
        '_Command2_6
        '
        Me._Command2_6.BackColor = System.Drawing.SystemColors.Control
        Me._Command2_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command2_6.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me._Command2_6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command2_6.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command2_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.SetIndex(Me._Command2_6, CType(6, Short))
        Me._Command2_6.Location = New System.Drawing.Point(287, 0)
        Me._Command2_6.Name = "_Command2_6"
        Me._Command2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command2_6.Size = New System.Drawing.Size(36, 27)
        Me._Command2_6.TabIndex = 6
        Me._Command2_6.Text = "F6"
        Me._Command2_6.UseVisualStyleBackColor = False
        '
        '_Command2_5
        '
        Me._Command2_5.BackColor = System.Drawing.SystemColors.Control
        Me._Command2_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command2_5.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me._Command2_5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command2_5.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command2_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.SetIndex(Me._Command2_5, CType(5, Short))
        Me._Command2_5.Location = New System.Drawing.Point(251, 0)
        Me._Command2_5.Name = "_Command2_5"
        Me._Command2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command2_5.Size = New System.Drawing.Size(36, 27)
        Me._Command2_5.TabIndex = 5
        Me._Command2_5.Text = "F5"
        Me._Command2_5.UseVisualStyleBackColor = False
        '
        '_Command2_4
        '
        Me._Command2_4.BackColor = System.Drawing.SystemColors.Control
        Me._Command2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command2_4.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me._Command2_4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command2_4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command2_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.SetIndex(Me._Command2_4, CType(4, Short))
        Me._Command2_4.Location = New System.Drawing.Point(215, 0)
        Me._Command2_4.Name = "_Command2_4"
        Me._Command2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command2_4.Size = New System.Drawing.Size(36, 27)
        Me._Command2_4.TabIndex = 4
        Me._Command2_4.Text = "F4"
        Me._Command2_4.UseVisualStyleBackColor = False
        '
        '_Command2_3
        '
        Me._Command2_3.BackColor = System.Drawing.SystemColors.Control
        Me._Command2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command2_3.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me._Command2_3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command2_3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.SetIndex(Me._Command2_3, CType(3, Short))
        Me._Command2_3.Location = New System.Drawing.Point(179, 0)
        Me._Command2_3.Name = "_Command2_3"
        Me._Command2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command2_3.Size = New System.Drawing.Size(36, 27)
        Me._Command2_3.TabIndex = 3
        Me._Command2_3.Text = "F3"
        Me._Command2_3.UseVisualStyleBackColor = False
        '
        '_Command2_2
        '
        Me._Command2_2.BackColor = System.Drawing.SystemColors.Control
        Me._Command2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command2_2.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me._Command2_2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command2_2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.SetIndex(Me._Command2_2, CType(2, Short))
        Me._Command2_2.Location = New System.Drawing.Point(143, 0)
        Me._Command2_2.Name = "_Command2_2"
        Me._Command2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command2_2.Size = New System.Drawing.Size(36, 27)
        Me._Command2_2.TabIndex = 2
        Me._Command2_2.Text = "F2"
        Me._Command2_2.UseVisualStyleBackColor = False
        '
        '_Command2_1
        '
        Me._Command2_1.BackColor = System.Drawing.SystemColors.Control
        Me._Command2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command2_1.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me._Command2_1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command2_1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Command2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.SetIndex(Me._Command2_1, CType(1, Short))
        Me._Command2_1.Location = New System.Drawing.Point(108, 0)
        Me._Command2_1.Name = "_Command2_1"
        Me._Command2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command2_1.Size = New System.Drawing.Size(36, 27)
        Me._Command2_1.TabIndex = 1
        Me._Command2_1.Text = "F1"
        Me._Command2_1.UseVisualStyleBackColor = False
        '
        'Act6530x1
        '
        Me.Act6530x1.Enabled = True
        Me.Act6530x1.Location = New System.Drawing.Point(0, 59)
        Me.Act6530x1.Name = "Act6530x1"
        Me.Act6530x1.OcxState = CType(resources.GetObject("Act6530x1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Act6530x1.Size = New System.Drawing.Size(784, 417)
        Me.Act6530x1.TabIndex = 0
        '
        'Main_Renamed
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.ClientSize = New System.Drawing.Size(784, 476)
        Me.Controls.Add(Me.Command9)
        Me.Controls.Add(Me.Command7)
        Me.Controls.Add(Me.Command6)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me._Command3_1)
        Me.Controls.Add(Me._Command3_2)
        Me.Controls.Add(Me._Command3_3)
        Me.Controls.Add(Me._Command3_4)
        Me.Controls.Add(Me._Command3_5)
        Me.Controls.Add(Me._Command3_6)
        Me.Controls.Add(Me._Command3_7)
        Me.Controls.Add(Me._Command3_8)
        Me.Controls.Add(Me._Command3_9)
        Me.Controls.Add(Me._Command3_10)
        Me.Controls.Add(Me._Command3_11)
        Me.Controls.Add(Me._Command3_12)
        Me.Controls.Add(Me._Command3_13)
        Me.Controls.Add(Me._Command3_14)
        Me.Controls.Add(Me._Command3_15)
        Me.Controls.Add(Me._Command3_16)
        Me.Controls.Add(Me._Command2_16)
        Me.Controls.Add(Me._Command2_15)
        Me.Controls.Add(Me._Command2_14)
        Me.Controls.Add(Me._Command2_13)
        Me.Controls.Add(Me._Command2_12)
        Me.Controls.Add(Me._Command2_11)
        Me.Controls.Add(Me._Command2_10)
        Me.Controls.Add(Me._Command2_9)
        Me.Controls.Add(Me._Command2_8)
        Me.Controls.Add(Me._Command2_7)
        Me.Controls.Add(Me._Command2_6)
        Me.Controls.Add(Me._Command2_5)
        Me.Controls.Add(Me._Command2_4)
        Me.Controls.Add(Me._Command2_3)
        Me.Controls.Add(Me._Command2_2)
        Me.Controls.Add(Me._Command2_1)
        Me.Controls.Add(Me.Act6530x1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "Main_Renamed"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "MILAVIA ActiveX Example"
        CType(Me.Act6530x1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Command2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Command3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
