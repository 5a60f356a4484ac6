<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class findInPlus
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(findInPlus))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.pagesLBL = New System.Windows.Forms.Label
        Me.ignoreCaseCB = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.stopNewSearchBTN = New System.Windows.Forms.Button
        Me.findNextBTN = New System.Windows.Forms.Button
        Me.findBTN = New System.Windows.Forms.Button
        Me.searchTextTB = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.remarksTB = New System.Windows.Forms.TextBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.pagesLBL)
        Me.GroupBox1.Controls.Add(Me.ignoreCaseCB)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(431, 42)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Settings"
        '
        'pagesLBL
        '
        Me.pagesLBL.AutoSize = True
        Me.pagesLBL.Location = New System.Drawing.Point(216, 17)
        Me.pagesLBL.Name = "pagesLBL"
        Me.pagesLBL.Size = New System.Drawing.Size(192, 13)
        Me.pagesLBL.TabIndex = 1
        Me.pagesLBL.Text = "Your session is configured for 20 pages"
        '
        'ignoreCaseCB
        '
        Me.ignoreCaseCB.AutoSize = True
        Me.ignoreCaseCB.Location = New System.Drawing.Point(12, 16)
        Me.ignoreCaseCB.Name = "ignoreCaseCB"
        Me.ignoreCaseCB.Size = New System.Drawing.Size(83, 17)
        Me.ignoreCaseCB.TabIndex = 0
        Me.ignoreCaseCB.Text = "Ignore Case"
        Me.ignoreCaseCB.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.stopNewSearchBTN)
        Me.GroupBox2.Controls.Add(Me.findNextBTN)
        Me.GroupBox2.Controls.Add(Me.findBTN)
        Me.GroupBox2.Controls.Add(Me.searchTextTB)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 52)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(432, 97)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Search"
        '
        'stopNewSearchBTN
        '
        Me.stopNewSearchBTN.Location = New System.Drawing.Point(292, 52)
        Me.stopNewSearchBTN.Name = "stopNewSearchBTN"
        Me.stopNewSearchBTN.Size = New System.Drawing.Size(125, 28)
        Me.stopNewSearchBTN.TabIndex = 4
        Me.stopNewSearchBTN.Text = "Stop / New Search"
        Me.stopNewSearchBTN.UseVisualStyleBackColor = True
        '
        'findNextBTN
        '
        Me.findNextBTN.Location = New System.Drawing.Point(155, 52)
        Me.findNextBTN.Name = "findNextBTN"
        Me.findNextBTN.Size = New System.Drawing.Size(125, 28)
        Me.findNextBTN.TabIndex = 3
        Me.findNextBTN.Text = "Find Next"
        Me.findNextBTN.UseVisualStyleBackColor = True
        '
        'findBTN
        '
        Me.findBTN.Location = New System.Drawing.Point(17, 52)
        Me.findBTN.Name = "findBTN"
        Me.findBTN.Size = New System.Drawing.Size(125, 28)
        Me.findBTN.TabIndex = 2
        Me.findBTN.Text = "Find"
        Me.findBTN.UseVisualStyleBackColor = True
        '
        'searchTextTB
        '
        Me.searchTextTB.Location = New System.Drawing.Point(81, 18)
        Me.searchTextTB.Name = "searchTextTB"
        Me.searchTextTB.Size = New System.Drawing.Size(337, 20)
        Me.searchTextTB.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Search for:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.remarksTB)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 149)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(433, 55)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Remarks"
        '
        'remarksTB
        '
        Me.remarksTB.Location = New System.Drawing.Point(12, 20)
        Me.remarksTB.Name = "remarksTB"
        Me.remarksTB.Size = New System.Drawing.Size(407, 20)
        Me.remarksTB.TabIndex = 0
        '
        'findInPlus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(451, 214)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "findInPlus"
        Me.Text = "Find in Plus"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents pagesLBL As System.Windows.Forms.Label
    Friend WithEvents ignoreCaseCB As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents stopNewSearchBTN As System.Windows.Forms.Button
    Friend WithEvents findNextBTN As System.Windows.Forms.Button
    Friend WithEvents findBTN As System.Windows.Forms.Button
    Friend WithEvents searchTextTB As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents remarksTB As System.Windows.Forms.TextBox

End Class
