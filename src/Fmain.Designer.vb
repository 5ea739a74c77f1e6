<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fmain
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Fmain))
        Me.Lba = New System.Windows.Forms.Label()
        Me.PicA = New System.Windows.Forms.PictureBox()
        Me.Lbws = New System.Windows.Forms.Label()
        Me.Lbw = New System.Windows.Forms.Label()
        Me.BtLever = New System.Windows.Forms.Button()
        Me.TimerA = New System.Windows.Forms.Timer(Me.components)
        Me.TimerSum = New System.Windows.Forms.Timer(Me.components)
        Me.MenuMain = New System.Windows.Forms.MenuStrip()
        Me.Menu选关ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu最高记录ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MBestCount = New System.Windows.Forms.ToolStripMenuItem()
        Me.MbestLever = New System.Windows.Forms.ToolStripMenuItem()
        Me.AxWmp = New AxWMPLib.AxWindowsMediaPlayer()
        Me.LbE = New System.Windows.Forms.Label()
        Me.PicE = New System.Windows.Forms.PictureBox()
        Me.Lbd = New System.Windows.Forms.Label()
        Me.PicD = New System.Windows.Forms.PictureBox()
        Me.Lbc = New System.Windows.Forms.Label()
        Me.PicC = New System.Windows.Forms.PictureBox()
        Me.Lbb = New System.Windows.Forms.Label()
        Me.PicB = New System.Windows.Forms.PictureBox()
        Me.MChooseMe = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.别先我ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.别选我ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.别选我ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.别选我ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.别选我ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Lbgameover = New System.Windows.Forms.Label()
        Me.TimerUp = New System.Windows.Forms.Timer(Me.components)
        Me.TimerDb = New System.Windows.Forms.Timer(Me.components)
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Pa = New System.Windows.Forms.Panel()
        Me.Pb = New System.Windows.Forms.Panel()
        Me.Pc = New System.Windows.Forms.Panel()
        Me.Pd = New System.Windows.Forms.Panel()
        Me.Pe = New System.Windows.Forms.Panel()
        CType(Me.PicA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuMain.SuspendLayout()
        CType(Me.AxWmp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MChooseMe.SuspendLayout()
        Me.Pa.SuspendLayout()
        Me.Pb.SuspendLayout()
        Me.Pc.SuspendLayout()
        Me.Pd.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lba
        '
        Me.Lba.AutoSize = True
        Me.Lba.BackColor = System.Drawing.Color.Transparent
        Me.Lba.Font = New System.Drawing.Font("宋体", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lba.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Lba.Location = New System.Drawing.Point(6, 85)
        Me.Lba.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lba.Name = "Lba"
        Me.Lba.Size = New System.Drawing.Size(175, 33)
        Me.Lba.TabIndex = 1
        Me.Lba.Text = "移动到这里"
        '
        'PicA
        '
        Me.PicA.BackColor = System.Drawing.Color.Transparent
        Me.PicA.BackgroundImage = CType(resources.GetObject("PicA.BackgroundImage"), System.Drawing.Image)
        Me.PicA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PicA.Location = New System.Drawing.Point(54, 4)
        Me.PicA.Margin = New System.Windows.Forms.Padding(4)
        Me.PicA.Name = "PicA"
        Me.PicA.Size = New System.Drawing.Size(64, 55)
        Me.PicA.TabIndex = 1
        Me.PicA.TabStop = False
        '
        'Lbws
        '
        Me.Lbws.AutoSize = True
        Me.Lbws.BackColor = System.Drawing.Color.Transparent
        Me.Lbws.Font = New System.Drawing.Font("黑体", 32.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lbws.Location = New System.Drawing.Point(319, 231)
        Me.Lbws.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbws.Name = "Lbws"
        Me.Lbws.Size = New System.Drawing.Size(41, 43)
        Me.Lbws.TabIndex = 2
        Me.Lbws.Text = "0"
        '
        'Lbw
        '
        Me.Lbw.AutoSize = True
        Me.Lbw.BackColor = System.Drawing.Color.Transparent
        Me.Lbw.Font = New System.Drawing.Font("黑体", 32.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lbw.ForeColor = System.Drawing.Color.Red
        Me.Lbw.Location = New System.Drawing.Point(319, 213)
        Me.Lbw.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbw.Name = "Lbw"
        Me.Lbw.Size = New System.Drawing.Size(41, 43)
        Me.Lbw.TabIndex = 3
        Me.Lbw.Text = "0"
        '
        'BtLever
        '
        Me.BtLever.AutoSize = True
        Me.BtLever.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtLever.Font = New System.Drawing.Font("黑体", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtLever.ForeColor = System.Drawing.Color.Red
        Me.BtLever.Location = New System.Drawing.Point(299, 337)
        Me.BtLever.Margin = New System.Windows.Forms.Padding(4)
        Me.BtLever.Name = "BtLever"
        Me.BtLever.Size = New System.Drawing.Size(200, 79)
        Me.BtLever.TabIndex = 4
        Me.BtLever.Tag = "1"
        Me.BtLever.Text = "第1关"
        Me.BtLever.UseVisualStyleBackColor = True
        '
        'TimerA
        '
        Me.TimerA.Interval = 300
        '
        'TimerSum
        '
        Me.TimerSum.Interval = 120000
        '
        'MenuMain
        '
        Me.MenuMain.Font = New System.Drawing.Font("微软雅黑", 14.0!)
        Me.MenuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu选关ToolStripMenuItem, Me.Menu最高记录ToolStripMenuItem})
        Me.MenuMain.Location = New System.Drawing.Point(0, 0)
        Me.MenuMain.Name = "MenuMain"
        Me.MenuMain.Padding = New System.Windows.Forms.Padding(8, 3, 0, 3)
        Me.MenuMain.Size = New System.Drawing.Size(1370, 35)
        Me.MenuMain.TabIndex = 5
        Me.MenuMain.Text = "MenuStrip1"
        '
        'Menu选关ToolStripMenuItem
        '
        Me.Menu选关ToolStripMenuItem.Name = "Menu选关ToolStripMenuItem"
        Me.Menu选关ToolStripMenuItem.Size = New System.Drawing.Size(62, 29)
        Me.Menu选关ToolStripMenuItem.Text = "选关"
        '
        'Menu最高记录ToolStripMenuItem
        '
        Me.Menu最高记录ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MBestCount, Me.MbestLever})
        Me.Menu最高记录ToolStripMenuItem.Name = "Menu最高记录ToolStripMenuItem"
        Me.Menu最高记录ToolStripMenuItem.Size = New System.Drawing.Size(100, 29)
        Me.Menu最高记录ToolStripMenuItem.Text = "最高记录"
        '
        'MBestCount
        '
        Me.MBestCount.Enabled = False
        Me.MBestCount.Name = "MBestCount"
        Me.MBestCount.Size = New System.Drawing.Size(141, 30)
        Me.MBestCount.Text = "得分："
        '
        'MbestLever
        '
        Me.MbestLever.Enabled = False
        Me.MbestLever.Name = "MbestLever"
        Me.MbestLever.Size = New System.Drawing.Size(141, 30)
        Me.MbestLever.Text = "关级："
        '
        'AxWmp
        '
        Me.AxWmp.Enabled = True
        Me.AxWmp.Location = New System.Drawing.Point(370, 136)
        Me.AxWmp.Margin = New System.Windows.Forms.Padding(4)
        Me.AxWmp.Name = "AxWmp"
        Me.AxWmp.OcxState = CType(resources.GetObject("AxWmp.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWmp.Size = New System.Drawing.Size(129, 47)
        Me.AxWmp.TabIndex = 6
        Me.AxWmp.Visible = False
        '
        'LbE
        '
        Me.LbE.AutoSize = True
        Me.LbE.BackColor = System.Drawing.Color.Transparent
        Me.LbE.Font = New System.Drawing.Font("宋体", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LbE.ForeColor = System.Drawing.Color.Teal
        Me.LbE.Location = New System.Drawing.Point(1235, 157)
        Me.LbE.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbE.Name = "LbE"
        Me.LbE.Size = New System.Drawing.Size(175, 33)
        Me.LbE.TabIndex = 1
        Me.LbE.Text = "拖我到框里"
        Me.LbE.Visible = False
        '
        'PicE
        '
        Me.PicE.BackColor = System.Drawing.Color.Transparent
        Me.PicE.BackgroundImage = CType(resources.GetObject("PicE.BackgroundImage"), System.Drawing.Image)
        Me.PicE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PicE.Location = New System.Drawing.Point(1255, 85)
        Me.PicE.Margin = New System.Windows.Forms.Padding(4)
        Me.PicE.Name = "PicE"
        Me.PicE.Size = New System.Drawing.Size(64, 55)
        Me.PicE.TabIndex = 1
        Me.PicE.TabStop = False
        Me.PicE.Visible = False
        '
        'Lbd
        '
        Me.Lbd.AutoSize = True
        Me.Lbd.BackColor = System.Drawing.Color.Transparent
        Me.Lbd.Font = New System.Drawing.Font("宋体", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lbd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbd.Location = New System.Drawing.Point(10, 85)
        Me.Lbd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbd.Name = "Lbd"
        Me.Lbd.Size = New System.Drawing.Size(143, 33)
        Me.Lbd.TabIndex = 1
        Me.Lbd.Text = "请右击我"
        '
        'PicD
        '
        Me.PicD.BackColor = System.Drawing.Color.Transparent
        Me.PicD.BackgroundImage = CType(resources.GetObject("PicD.BackgroundImage"), System.Drawing.Image)
        Me.PicD.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PicD.Location = New System.Drawing.Point(58, 4)
        Me.PicD.Margin = New System.Windows.Forms.Padding(4)
        Me.PicD.Name = "PicD"
        Me.PicD.Size = New System.Drawing.Size(64, 55)
        Me.PicD.TabIndex = 1
        Me.PicD.TabStop = False
        '
        'Lbc
        '
        Me.Lbc.AutoSize = True
        Me.Lbc.BackColor = System.Drawing.Color.Transparent
        Me.Lbc.Font = New System.Drawing.Font("宋体", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lbc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbc.Location = New System.Drawing.Point(11, 81)
        Me.Lbc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbc.Name = "Lbc"
        Me.Lbc.Size = New System.Drawing.Size(143, 33)
        Me.Lbc.TabIndex = 1
        Me.Lbc.Text = "请双击我"
        '
        'PicC
        '
        Me.PicC.BackColor = System.Drawing.Color.Transparent
        Me.PicC.BackgroundImage = CType(resources.GetObject("PicC.BackgroundImage"), System.Drawing.Image)
        Me.PicC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PicC.Location = New System.Drawing.Point(59, 0)
        Me.PicC.Margin = New System.Windows.Forms.Padding(4)
        Me.PicC.Name = "PicC"
        Me.PicC.Size = New System.Drawing.Size(64, 55)
        Me.PicC.TabIndex = 1
        Me.PicC.TabStop = False
        '
        'Lbb
        '
        Me.Lbb.AutoSize = True
        Me.Lbb.BackColor = System.Drawing.Color.Transparent
        Me.Lbb.Font = New System.Drawing.Font("宋体", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lbb.ForeColor = System.Drawing.Color.Green
        Me.Lbb.Location = New System.Drawing.Point(18, 81)
        Me.Lbb.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbb.Name = "Lbb"
        Me.Lbb.Size = New System.Drawing.Size(143, 33)
        Me.Lbb.TabIndex = 1
        Me.Lbb.Text = "请点击我"
        '
        'PicB
        '
        Me.PicB.BackColor = System.Drawing.Color.Transparent
        Me.PicB.BackgroundImage = CType(resources.GetObject("PicB.BackgroundImage"), System.Drawing.Image)
        Me.PicB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PicB.Location = New System.Drawing.Point(66, 0)
        Me.PicB.Margin = New System.Windows.Forms.Padding(4)
        Me.PicB.Name = "PicB"
        Me.PicB.Size = New System.Drawing.Size(64, 55)
        Me.PicB.TabIndex = 1
        Me.PicB.TabStop = False
        '
        'MChooseMe
        '
        Me.MChooseMe.Font = New System.Drawing.Font("微软雅黑", 16.0!)
        Me.MChooseMe.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.别先我ToolStripMenuItem, Me.别选我ToolStripMenuItem, Me.别选我ToolStripMenuItem1, Me.别选我ToolStripMenuItem2, Me.别选我ToolStripMenuItem3})
        Me.MChooseMe.Name = "MChooseMe"
        Me.MChooseMe.Size = New System.Drawing.Size(153, 174)
        '
        '别先我ToolStripMenuItem
        '
        Me.别先我ToolStripMenuItem.Name = "别先我ToolStripMenuItem"
        Me.别先我ToolStripMenuItem.Size = New System.Drawing.Size(152, 34)
        Me.别先我ToolStripMenuItem.Text = "别选我"
        '
        '别选我ToolStripMenuItem
        '
        Me.别选我ToolStripMenuItem.Name = "别选我ToolStripMenuItem"
        Me.别选我ToolStripMenuItem.Size = New System.Drawing.Size(152, 34)
        Me.别选我ToolStripMenuItem.Text = "别选我"
        '
        '别选我ToolStripMenuItem1
        '
        Me.别选我ToolStripMenuItem1.Name = "别选我ToolStripMenuItem1"
        Me.别选我ToolStripMenuItem1.Size = New System.Drawing.Size(152, 34)
        Me.别选我ToolStripMenuItem1.Text = "别选我"
        '
        '别选我ToolStripMenuItem2
        '
        Me.别选我ToolStripMenuItem2.Name = "别选我ToolStripMenuItem2"
        Me.别选我ToolStripMenuItem2.Size = New System.Drawing.Size(152, 34)
        Me.别选我ToolStripMenuItem2.Text = "别选我"
        '
        '别选我ToolStripMenuItem3
        '
        Me.别选我ToolStripMenuItem3.Name = "别选我ToolStripMenuItem3"
        Me.别选我ToolStripMenuItem3.Size = New System.Drawing.Size(152, 34)
        Me.别选我ToolStripMenuItem3.Text = "别选我"
        '
        'Lbgameover
        '
        Me.Lbgameover.AutoSize = True
        Me.Lbgameover.BackColor = System.Drawing.Color.Transparent
        Me.Lbgameover.Font = New System.Drawing.Font("宋体", 120.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lbgameover.Location = New System.Drawing.Point(543, 259)
        Me.Lbgameover.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbgameover.Name = "Lbgameover"
        Me.Lbgameover.Size = New System.Drawing.Size(468, 161)
        Me.Lbgameover.TabIndex = 11
        Me.Lbgameover.Text = "失 败"
        Me.Lbgameover.Visible = False
        '
        'TimerUp
        '
        Me.TimerUp.Interval = 60000
        '
        'TimerDb
        '
        Me.TimerDb.Interval = 500
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.Font = New System.Drawing.Font("宋体", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(752, 247)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(143, 33)
        Me.LinkLabel1.TabIndex = 12
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "示例工作室"
        '
        'Pa
        '
        Me.Pa.BackColor = System.Drawing.Color.Transparent
        Me.Pa.Controls.Add(Me.PicA)
        Me.Pa.Controls.Add(Me.Lba)
        Me.Pa.Location = New System.Drawing.Point(35, 47)
        Me.Pa.Name = "Pa"
        Me.Pa.Size = New System.Drawing.Size(183, 107)
        Me.Pa.TabIndex = 13
        Me.Pa.Visible = False
        '
        'Pb
        '
        Me.Pb.BackColor = System.Drawing.Color.Transparent
        Me.Pb.Controls.Add(Me.PicB)
        Me.Pb.Controls.Add(Me.Lbb)
        Me.Pb.Location = New System.Drawing.Point(261, 47)
        Me.Pb.Name = "Pb"
        Me.Pb.Size = New System.Drawing.Size(183, 107)
        Me.Pb.TabIndex = 14
        Me.Pb.Visible = False
        '
        'Pc
        '
        Me.Pc.BackColor = System.Drawing.Color.Transparent
        Me.Pc.Controls.Add(Me.PicC)
        Me.Pc.Controls.Add(Me.Lbc)
        Me.Pc.Location = New System.Drawing.Point(523, 47)
        Me.Pc.Name = "Pc"
        Me.Pc.Size = New System.Drawing.Size(183, 107)
        Me.Pc.TabIndex = 15
        Me.Pc.Visible = False
        '
        'Pd
        '
        Me.Pd.BackColor = System.Drawing.Color.Transparent
        Me.Pd.Controls.Add(Me.PicD)
        Me.Pd.Controls.Add(Me.Lbd)
        Me.Pd.Location = New System.Drawing.Point(721, 47)
        Me.Pd.Name = "Pd"
        Me.Pd.Size = New System.Drawing.Size(183, 107)
        Me.Pd.TabIndex = 14
        Me.Pd.Visible = False
        '
        'Pe
        '
        Me.Pe.AllowDrop = True
        Me.Pe.BackColor = System.Drawing.Color.White
        Me.Pe.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pe.Location = New System.Drawing.Point(920, 47)
        Me.Pe.Name = "Pe"
        Me.Pe.Size = New System.Drawing.Size(183, 107)
        Me.Pe.TabIndex = 14
        Me.Pe.Visible = False
        '
        'Fmain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1370, 485)
        Me.Controls.Add(Me.Pe)
        Me.Controls.Add(Me.Pd)
        Me.Controls.Add(Me.Pc)
        Me.Controls.Add(Me.Pb)
        Me.Controls.Add(Me.Pa)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.LbE)
        Me.Controls.Add(Me.PicE)
        Me.Controls.Add(Me.AxWmp)
        Me.Controls.Add(Me.BtLever)
        Me.Controls.Add(Me.Lbw)
        Me.Controls.Add(Me.Lbws)
        Me.Controls.Add(Me.MenuMain)
        Me.Controls.Add(Me.Lbgameover)
        Me.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuMain
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Fmain"
        Me.Text = "鼠标练习器1.0"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PicA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuMain.ResumeLayout(False)
        Me.MenuMain.PerformLayout()
        CType(Me.AxWmp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MChooseMe.ResumeLayout(False)
        Me.Pa.ResumeLayout(False)
        Me.Pa.PerformLayout()
        Me.Pb.ResumeLayout(False)
        Me.Pb.PerformLayout()
        Me.Pc.ResumeLayout(False)
        Me.Pc.PerformLayout()
        Me.Pd.ResumeLayout(False)
        Me.Pd.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lba As System.Windows.Forms.Label
    Friend WithEvents PicA As System.Windows.Forms.PictureBox
    Friend WithEvents Lbws As System.Windows.Forms.Label
    Friend WithEvents Lbw As System.Windows.Forms.Label
    Friend WithEvents BtLever As System.Windows.Forms.Button
    Friend WithEvents TimerA As System.Windows.Forms.Timer
    Friend WithEvents TimerSum As System.Windows.Forms.Timer
    Friend WithEvents MenuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents Menu选关ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AxWmp As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents LbE As System.Windows.Forms.Label
    Friend WithEvents PicE As System.Windows.Forms.PictureBox
    Friend WithEvents Lbd As System.Windows.Forms.Label
    Friend WithEvents PicD As System.Windows.Forms.PictureBox
    Friend WithEvents Lbc As System.Windows.Forms.Label
    Friend WithEvents PicC As System.Windows.Forms.PictureBox
    Friend WithEvents Lbb As System.Windows.Forms.Label
    Friend WithEvents PicB As System.Windows.Forms.PictureBox
    Friend WithEvents MChooseMe As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 别先我ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 别选我ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 别选我ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 别选我ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 别选我ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu最高记录ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MBestCount As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MbestLever As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Lbgameover As System.Windows.Forms.Label
    Friend WithEvents TimerUp As System.Windows.Forms.Timer
    Friend WithEvents TimerDb As System.Windows.Forms.Timer
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Pa As System.Windows.Forms.Panel
    Friend WithEvents Pb As System.Windows.Forms.Panel
    Friend WithEvents Pc As System.Windows.Forms.Panel
    Friend WithEvents Pd As System.Windows.Forms.Panel
    Friend WithEvents Pe As System.Windows.Forms.Panel

End Class
