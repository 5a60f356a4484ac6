<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FUP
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FUP))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TBSoftRel = New System.Windows.Forms.TextBox
        Me.TBSysNum = New System.Windows.Forms.TextBox
        Me.TBCurSys = New System.Windows.Forms.TextBox
        Me.TBNodeNum = New System.Windows.Forms.TextBox
        Me.TBSysName = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.LBFiles = New System.Windows.Forms.ListBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.LBSubVols = New System.Windows.Forms.ListBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.LBVols = New System.Windows.Forms.ListBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.LBFileDetail = New System.Windows.Forms.ListBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TBSoftRel)
        Me.GroupBox1.Controls.Add(Me.TBSysNum)
        Me.GroupBox1.Controls.Add(Me.TBCurSys)
        Me.GroupBox1.Controls.Add(Me.TBNodeNum)
        Me.GroupBox1.Controls.Add(Me.TBSysName)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 316)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(272, 160)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "System Information"
        '
        'TBSoftRel
        '
        Me.TBSoftRel.Location = New System.Drawing.Point(132, 121)
        Me.TBSoftRel.Name = "TBSoftRel"
        Me.TBSoftRel.ReadOnly = True
        Me.TBSoftRel.Size = New System.Drawing.Size(134, 22)
        Me.TBSoftRel.TabIndex = 10
        '
        'TBSysNum
        '
        Me.TBSysNum.Location = New System.Drawing.Point(132, 96)
        Me.TBSysNum.Name = "TBSysNum"
        Me.TBSysNum.ReadOnly = True
        Me.TBSysNum.Size = New System.Drawing.Size(134, 22)
        Me.TBSysNum.TabIndex = 9
        '
        'TBCurSys
        '
        Me.TBCurSys.Location = New System.Drawing.Point(132, 71)
        Me.TBCurSys.Name = "TBCurSys"
        Me.TBCurSys.ReadOnly = True
        Me.TBCurSys.Size = New System.Drawing.Size(134, 22)
        Me.TBCurSys.TabIndex = 8
        '
        'TBNodeNum
        '
        Me.TBNodeNum.Location = New System.Drawing.Point(132, 46)
        Me.TBNodeNum.Name = "TBNodeNum"
        Me.TBNodeNum.ReadOnly = True
        Me.TBNodeNum.Size = New System.Drawing.Size(134, 22)
        Me.TBNodeNum.TabIndex = 7
        '
        'TBSysName
        '
        Me.TBSysName.Location = New System.Drawing.Point(132, 21)
        Me.TBSysName.Name = "TBSysName"
        Me.TBSysName.ReadOnly = True
        Me.TBSysName.Size = New System.Drawing.Size(134, 22)
        Me.TBSysName.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(10, 124)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(118, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Software Release:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 99)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(107, 16)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "System Number:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(10, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Current SYSnn:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(10, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "EXPAND Node:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "System Name:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GroupBox5)
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(693, 300)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "File System"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.LBFiles)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(466, 25)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(221, 269)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Files"
        '
        'LBFiles
        '
        Me.LBFiles.FormattingEnabled = True
        Me.LBFiles.ItemHeight = 16
        Me.LBFiles.Location = New System.Drawing.Point(6, 19)
        Me.LBFiles.Name = "LBFiles"
        Me.LBFiles.Size = New System.Drawing.Size(208, 244)
        Me.LBFiles.TabIndex = 5
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.LBSubVols)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(233, 25)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(227, 269)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Sub Volumes"
        '
        'LBSubVols
        '
        Me.LBSubVols.FormattingEnabled = True
        Me.LBSubVols.ItemHeight = 16
        Me.LBSubVols.Location = New System.Drawing.Point(6, 19)
        Me.LBSubVols.Name = "LBSubVols"
        Me.LBSubVols.Size = New System.Drawing.Size(215, 244)
        Me.LBSubVols.TabIndex = 3
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.LBVols)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(6, 25)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(221, 269)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Volumes"
        '
        'LBVols
        '
        Me.LBVols.FormattingEnabled = True
        Me.LBVols.ItemHeight = 16
        Me.LBVols.Location = New System.Drawing.Point(7, 19)
        Me.LBVols.Name = "LBVols"
        Me.LBVols.Size = New System.Drawing.Size(208, 244)
        Me.LBVols.TabIndex = 1
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.LBFileDetail)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(290, 316)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(414, 160)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "File Detail"
        '
        'LBFileDetail
        '
        Me.LBFileDetail.FormattingEnabled = True
        Me.LBFileDetail.ItemHeight = 16
        Me.LBFileDetail.Location = New System.Drawing.Point(8, 20)
        Me.LBFileDetail.Name = "LBFileDetail"
        Me.LBFileDetail.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.LBFileDetail.Size = New System.Drawing.Size(400, 132)
        Me.LBFileDetail.TabIndex = 0
        '
        'FUP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(714, 487)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(730, 526)
        Me.MinimumSize = New System.Drawing.Size(730, 526)
        Me.Name = "FUP"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "File Utilities Program"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TBSoftRel As System.Windows.Forms.TextBox
    Friend WithEvents TBSysNum As System.Windows.Forms.TextBox
    Friend WithEvents TBCurSys As System.Windows.Forms.TextBox
    Friend WithEvents TBNodeNum As System.Windows.Forms.TextBox
    Friend WithEvents TBSysName As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents LBFiles As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents LBSubVols As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents LBVols As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents LBFileDetail As System.Windows.Forms.ListBox

End Class
