<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mainForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mainForm))
        Me.btnChange = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.sMLS = New System.Windows.Forms.TrackBar()
        Me.tbMLS = New System.Windows.Forms.TextBox()
        Me.lblMLS = New System.Windows.Forms.Label()
        Me.sSQ = New System.Windows.Forms.TrackBar()
        Me.lblSQ = New System.Windows.Forms.Label()
        Me.tbSQ = New System.Windows.Forms.TextBox()
        Me.sVLB = New System.Windows.Forms.TrackBar()
        Me.lblVLB = New System.Windows.Forms.Label()
        Me.tbVLB = New System.Windows.Forms.TextBox()
        Me.sPLB = New System.Windows.Forms.TrackBar()
        Me.lblPLB = New System.Windows.Forms.Label()
        Me.tbPLB = New System.Windows.Forms.TextBox()
        Me.sLS = New System.Windows.Forms.TrackBar()
        Me.lblLS = New System.Windows.Forms.Label()
        Me.tbLS = New System.Windows.Forms.TextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LowestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.llFTT = New System.Windows.Forms.LinkLabel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.sMLS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sSQ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sVLB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sPLB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sLS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnChange
        '
        Me.btnChange.Location = New System.Drawing.Point(229, 175)
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Size = New System.Drawing.Size(75, 23)
        Me.btnChange.TabIndex = 38
        Me.btnChange.Text = "Change"
        Me.btnChange.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.sMLS)
        Me.GroupBox1.Controls.Add(Me.tbMLS)
        Me.GroupBox1.Controls.Add(Me.btnChange)
        Me.GroupBox1.Controls.Add(Me.lblMLS)
        Me.GroupBox1.Controls.Add(Me.sSQ)
        Me.GroupBox1.Controls.Add(Me.lblSQ)
        Me.GroupBox1.Controls.Add(Me.tbSQ)
        Me.GroupBox1.Controls.Add(Me.sVLB)
        Me.GroupBox1.Controls.Add(Me.lblVLB)
        Me.GroupBox1.Controls.Add(Me.tbVLB)
        Me.GroupBox1.Controls.Add(Me.sPLB)
        Me.GroupBox1.Controls.Add(Me.lblPLB)
        Me.GroupBox1.Controls.Add(Me.tbPLB)
        Me.GroupBox1.Controls.Add(Me.sLS)
        Me.GroupBox1.Controls.Add(Me.lblLS)
        Me.GroupBox1.Controls.Add(Me.tbLS)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 114)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(354, 253)
        Me.GroupBox1.TabIndex = 39
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GTA 5 Graphics Tweak"
        '
        'sMLS
        '
        Me.sMLS.LargeChange = 10
        Me.sMLS.Location = New System.Drawing.Point(192, 124)
        Me.sMLS.Maximum = 30
        Me.sMLS.Minimum = -30
        Me.sMLS.Name = "sMLS"
        Me.sMLS.Size = New System.Drawing.Size(146, 45)
        Me.sMLS.TabIndex = 15
        Me.sMLS.Value = 2
        '
        'tbMLS
        '
        Me.tbMLS.Enabled = False
        Me.tbMLS.Location = New System.Drawing.Point(278, 94)
        Me.tbMLS.Name = "tbMLS"
        Me.tbMLS.Size = New System.Drawing.Size(60, 20)
        Me.tbMLS.TabIndex = 16
        '
        'lblMLS
        '
        Me.lblMLS.AutoSize = True
        Me.lblMLS.Location = New System.Drawing.Point(189, 97)
        Me.lblMLS.Name = "lblMLS"
        Me.lblMLS.Size = New System.Drawing.Size(75, 13)
        Me.lblMLS.TabIndex = 17
        Me.lblMLS.Text = "MaxLodScale:"
        '
        'sSQ
        '
        Me.sSQ.LargeChange = 1
        Me.sSQ.Location = New System.Drawing.Point(192, 49)
        Me.sSQ.Maximum = 3
        Me.sSQ.Name = "sSQ"
        Me.sSQ.Size = New System.Drawing.Size(146, 45)
        Me.sSQ.TabIndex = 12
        Me.sSQ.Value = 1
        '
        'lblSQ
        '
        Me.lblSQ.AutoSize = True
        Me.lblSQ.Location = New System.Drawing.Point(189, 22)
        Me.lblSQ.Name = "lblSQ"
        Me.lblSQ.Size = New System.Drawing.Size(81, 13)
        Me.lblSQ.TabIndex = 14
        Me.lblSQ.Text = "ShadowQuality:"
        '
        'tbSQ
        '
        Me.tbSQ.Enabled = False
        Me.tbSQ.Location = New System.Drawing.Point(278, 19)
        Me.tbSQ.Name = "tbSQ"
        Me.tbSQ.Size = New System.Drawing.Size(60, 20)
        Me.tbSQ.TabIndex = 13
        '
        'sVLB
        '
        Me.sVLB.LargeChange = 10
        Me.sVLB.Location = New System.Drawing.Point(18, 199)
        Me.sVLB.Maximum = 20
        Me.sVLB.Minimum = -20
        Me.sVLB.Name = "sVLB"
        Me.sVLB.Size = New System.Drawing.Size(146, 45)
        Me.sVLB.TabIndex = 9
        Me.sVLB.Value = 2
        '
        'lblVLB
        '
        Me.lblVLB.AutoSize = True
        Me.lblVLB.Location = New System.Drawing.Point(15, 172)
        Me.lblVLB.Name = "lblVLB"
        Me.lblVLB.Size = New System.Drawing.Size(83, 13)
        Me.lblVLB.TabIndex = 11
        Me.lblVLB.Text = "VehicleLodBias:"
        '
        'tbVLB
        '
        Me.tbVLB.Enabled = False
        Me.tbVLB.Location = New System.Drawing.Point(104, 169)
        Me.tbVLB.Name = "tbVLB"
        Me.tbVLB.Size = New System.Drawing.Size(60, 20)
        Me.tbVLB.TabIndex = 10
        '
        'sPLB
        '
        Me.sPLB.LargeChange = 10
        Me.sPLB.Location = New System.Drawing.Point(18, 124)
        Me.sPLB.Maximum = 20
        Me.sPLB.Minimum = -20
        Me.sPLB.Name = "sPLB"
        Me.sPLB.Size = New System.Drawing.Size(146, 45)
        Me.sPLB.TabIndex = 6
        Me.sPLB.Value = 2
        '
        'lblPLB
        '
        Me.lblPLB.AutoSize = True
        Me.lblPLB.Location = New System.Drawing.Point(15, 97)
        Me.lblPLB.Name = "lblPLB"
        Me.lblPLB.Size = New System.Drawing.Size(67, 13)
        Me.lblPLB.TabIndex = 8
        Me.lblPLB.Text = "PedLodBias:"
        '
        'tbPLB
        '
        Me.tbPLB.Enabled = False
        Me.tbPLB.Location = New System.Drawing.Point(104, 94)
        Me.tbPLB.Name = "tbPLB"
        Me.tbPLB.Size = New System.Drawing.Size(60, 20)
        Me.tbPLB.TabIndex = 7
        '
        'sLS
        '
        Me.sLS.LargeChange = 10
        Me.sLS.Location = New System.Drawing.Point(18, 49)
        Me.sLS.Maximum = 20
        Me.sLS.Minimum = -20
        Me.sLS.Name = "sLS"
        Me.sLS.Size = New System.Drawing.Size(146, 45)
        Me.sLS.TabIndex = 3
        Me.sLS.Value = 2
        '
        'lblLS
        '
        Me.lblLS.AutoSize = True
        Me.lblLS.Location = New System.Drawing.Point(15, 22)
        Me.lblLS.Name = "lblLS"
        Me.lblLS.Size = New System.Drawing.Size(55, 13)
        Me.lblLS.TabIndex = 5
        Me.lblLS.Text = "LodScale:"
        '
        'tbLS
        '
        Me.tbLS.Enabled = False
        Me.tbLS.Location = New System.Drawing.Point(104, 19)
        Me.tbLS.Name = "tbLS"
        Me.tbLS.Size = New System.Drawing.Size(60, 20)
        Me.tbLS.TabIndex = 4
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(382, 24)
        Me.MenuStrip1.TabIndex = 40
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LowToolStripMenuItem, Me.LowestToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.OptionsToolStripMenuItem.Text = "Options"
        '
        'LowToolStripMenuItem
        '
        Me.LowToolStripMenuItem.Name = "LowToolStripMenuItem"
        Me.LowToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
        Me.LowToolStripMenuItem.Text = "Low"
        '
        'LowestToolStripMenuItem
        '
        Me.LowestToolStripMenuItem.Name = "LowestToolStripMenuItem"
        Me.LowestToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
        Me.LowestToolStripMenuItem.Text = "Lowest"
        '
        'llFTT
        '
        Me.llFTT.AutoSize = True
        Me.llFTT.Location = New System.Drawing.Point(238, 370)
        Me.llFTT.Name = "llFTT"
        Me.llFTT.Size = New System.Drawing.Size(130, 13)
        Me.llFTT.TabIndex = 42
        Me.llFTT.TabStop = True
        Me.llFTT.Text = "GraphicsGuide.example"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.donateforgu150i
        Me.PictureBox2.Location = New System.Drawing.Point(78, 369)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(64, 16)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 49
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.gta5WORDSFORPROGRAMBTG300
        Me.PictureBox1.Location = New System.Drawing.Point(12, 27)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(356, 81)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 43
        Me.PictureBox1.TabStop = False
        '
        'mainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(382, 391)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.llFTT)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(398, 430)
        Me.MinimumSize = New System.Drawing.Size(398, 430)
        Me.Name = "mainForm"
        Me.Text = "GTA 5 Graphics Tweak"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.sMLS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sSQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sVLB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sPLB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sLS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnChange As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents sLS As TrackBar
    Friend WithEvents lblLS As Label
    Friend WithEvents tbLS As TextBox
    Friend WithEvents sPLB As TrackBar
    Friend WithEvents lblPLB As Label
    Friend WithEvents tbPLB As TextBox
    Friend WithEvents sVLB As TrackBar
    Friend WithEvents lblVLB As Label
    Friend WithEvents tbVLB As TextBox
    Friend WithEvents sMLS As TrackBar
    Friend WithEvents lblMLS As Label
    Friend WithEvents tbMLS As TextBox
    Friend WithEvents sSQ As TrackBar
    Friend WithEvents lblSQ As Label
    Friend WithEvents tbSQ As TextBox
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents OptionsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LowToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LowestToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents llFTT As LinkLabel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
End Class
