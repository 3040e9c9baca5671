Partial Class GSPlayer
    Inherits System.Windows.Forms.Form
#Region " Windows Form 设计器生成的代码 "

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents labhldemo As System.Windows.Forms.Label
    Friend WithEvents labmap As System.Windows.Forms.Label
    Friend WithEvents Labmod As System.Windows.Forms.Label
    Friend WithEvents Labhltv As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents OpenFile1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnplay As System.Windows.Forms.Button
    Friend WithEvents Pic As System.Windows.Forms.PictureBox
    Friend WithEvents Radview As System.Windows.Forms.RadioButton
    Friend WithEvents Radplay As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Labnet As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Labversion As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents P1 As System.Windows.Forms.Panel
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(GSPlayer))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Pic = New System.Windows.Forms.PictureBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Labversion = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Labnet = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Labhltv = New System.Windows.Forms.Label
        Me.Labmod = New System.Windows.Forms.Label
        Me.labmap = New System.Windows.Forms.Label
        Me.labhldemo = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.OpenFile1 = New System.Windows.Forms.OpenFileDialog
        Me.btnplay = New System.Windows.Forms.Button
        Me.Radview = New System.Windows.Forms.RadioButton
        Me.Radplay = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.Panel23 = New System.Windows.Forms.Panel
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Panel22 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Panel24 = New System.Windows.Forms.Panel
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.Panel25 = New System.Windows.Forms.Panel
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.P1 = New System.Windows.Forms.Panel
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(76, Byte), CType(88, Byte), CType(68, Byte))
        Me.GroupBox1.Controls.Add(Me.Pic)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox1.Location = New System.Drawing.Point(18, 186)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(270, 216)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "DEMO地图"
        '
        'Pic
        '
        Me.Pic.BackgroundImage = CType(resources.GetObject("Pic.BackgroundImage"), System.Drawing.Image)
        Me.Pic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pic.Location = New System.Drawing.Point(12, 18)
        Me.Pic.Name = "Pic"
        Me.Pic.Size = New System.Drawing.Size(250, 187)
        Me.Pic.TabIndex = 0
        Me.Pic.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(76, Byte), CType(88, Byte), CType(68, Byte))
        Me.GroupBox2.Controls.Add(Me.Labversion)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Labnet)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Labhltv)
        Me.GroupBox2.Controls.Add(Me.Labmod)
        Me.GroupBox2.Controls.Add(Me.labmap)
        Me.GroupBox2.Controls.Add(Me.labhldemo)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox2.Location = New System.Drawing.Point(294, 186)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(192, 138)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "DEMO信息"
        '
        'Labversion
        '
        Me.Labversion.ForeColor = System.Drawing.Color.White
        Me.Labversion.Location = New System.Drawing.Point(72, 42)
        Me.Labversion.Name = "Labversion"
        Me.Labversion.Size = New System.Drawing.Size(114, 18)
        Me.Labversion.TabIndex = 11
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(204, Byte), CType(102, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 42)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 12)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "DEMO版本:"
        '
        'Labnet
        '
        Me.Labnet.ForeColor = System.Drawing.Color.White
        Me.Labnet.Location = New System.Drawing.Point(72, 114)
        Me.Labnet.Name = "Labnet"
        Me.Labnet.Size = New System.Drawing.Size(114, 18)
        Me.Labnet.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(204, Byte), CType(102, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 114)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 18)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "网络版本:"
        '
        'Labhltv
        '
        Me.Labhltv.ForeColor = System.Drawing.Color.White
        Me.Labhltv.Location = New System.Drawing.Point(72, 96)
        Me.Labhltv.Name = "Labhltv"
        Me.Labhltv.Size = New System.Drawing.Size(114, 18)
        Me.Labhltv.TabIndex = 7
        '
        'Labmod
        '
        Me.Labmod.ForeColor = System.Drawing.Color.White
        Me.Labmod.Location = New System.Drawing.Point(72, 78)
        Me.Labmod.Name = "Labmod"
        Me.Labmod.Size = New System.Drawing.Size(114, 18)
        Me.Labmod.TabIndex = 6
        '
        'labmap
        '
        Me.labmap.ForeColor = System.Drawing.Color.White
        Me.labmap.Location = New System.Drawing.Point(72, 60)
        Me.labmap.Name = "labmap"
        Me.labmap.Size = New System.Drawing.Size(114, 18)
        Me.labmap.TabIndex = 5
        '
        'labhldemo
        '
        Me.labhldemo.ForeColor = System.Drawing.Color.White
        Me.labhldemo.Location = New System.Drawing.Point(72, 24)
        Me.labhldemo.Name = "labhldemo"
        Me.labhldemo.Size = New System.Drawing.Size(114, 18)
        Me.labhldemo.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(204, Byte), CType(102, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 18)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "录像格式:"
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(204, Byte), CType(102, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 18)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "DEMO模式:"
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(204, Byte), CType(102, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "DEMO地图:"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(204, Byte), CType(102, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "DEMO类型:"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(76, Byte), CType(88, Byte), CType(68, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(204, Byte), CType(102, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(192, 12)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "录像文件:"
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(204, Byte), CType(102, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 54)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(192, 12)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "游戏目录:(hl.exe/cstrike.exe)"
        '
        'btnplay
        '
        Me.btnplay.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnplay.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnplay.ForeColor = System.Drawing.Color.Black
        Me.btnplay.Location = New System.Drawing.Point(102, 18)
        Me.btnplay.Name = "btnplay"
        Me.btnplay.Size = New System.Drawing.Size(84, 42)
        Me.btnplay.TabIndex = 0
        Me.btnplay.Text = "播放"
        '
        'Radview
        '
        Me.Radview.Checked = True
        Me.Radview.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Radview.ForeColor = System.Drawing.Color.Black
        Me.Radview.Location = New System.Drawing.Point(18, 18)
        Me.Radview.Name = "Radview"
        Me.Radview.Size = New System.Drawing.Size(78, 24)
        Me.Radview.TabIndex = 1
        Me.Radview.TabStop = True
        Me.Radview.Text = "ViewDemo"
        '
        'Radplay
        '
        Me.Radplay.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Radplay.ForeColor = System.Drawing.Color.Black
        Me.Radplay.Location = New System.Drawing.Point(18, 42)
        Me.Radplay.Name = "Radplay"
        Me.Radplay.Size = New System.Drawing.Size(78, 24)
        Me.Radplay.TabIndex = 2
        Me.Radplay.Text = "PlayDemo"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(76, Byte), CType(88, Byte), CType(68, Byte))
        Me.GroupBox3.Controls.Add(Me.Radplay)
        Me.GroupBox3.Controls.Add(Me.btnplay)
        Me.GroupBox3.Controls.Add(Me.Radview)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox3.Location = New System.Drawing.Point(294, 330)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(192, 72)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "播放模式"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(76, Byte), CType(88, Byte), CType(68, Byte))
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Location = New System.Drawing.Point(252, 18)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(222, 30)
        Me.GroupBox4.TabIndex = 25
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.FromArgb(CType(57, Byte), CType(66, Byte), CType(51, Byte))
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.ForeColor = System.Drawing.Color.White
        Me.TextBox2.Location = New System.Drawing.Point(24, 96)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(348, 14)
        Me.TextBox2.TabIndex = 3
        Me.TextBox2.Text = ""
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(76, Byte), CType(88, Byte), CType(68, Byte))
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(402, 93)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 24)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "浏览..."
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(76, Byte), CType(88, Byte), CType(68, Byte))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(402, 136)
        Me.Button1.Name = "Button1"
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "浏览..."
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(57, Byte), CType(66, Byte), CType(51, Byte))
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.ForeColor = System.Drawing.Color.White
        Me.TextBox1.Location = New System.Drawing.Point(24, 138)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(348, 14)
        Me.TextBox1.TabIndex = 4
        Me.TextBox1.Text = ""
        '
        'PictureBox1
        '
        Me.PictureBox1.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(240, Byte), CType(102, Byte))
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(78, 438)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(72, 30)
        Me.PictureBox1.TabIndex = 24
        Me.PictureBox1.TabStop = False
        '
        'Panel19
        '
        Me.Panel19.BackgroundImage = CType(resources.GetObject("Panel19.BackgroundImage"), System.Drawing.Image)
        Me.Panel19.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(240, Byte), CType(102, Byte))
        Me.Panel19.Location = New System.Drawing.Point(372, 486)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(30, 24)
        Me.Panel19.TabIndex = 19
        '
        'Panel23
        '
        Me.Panel23.BackgroundImage = CType(resources.GetObject("Panel23.BackgroundImage"), System.Drawing.Image)
        Me.Panel23.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(240, Byte), CType(102, Byte))
        Me.Panel23.Location = New System.Drawing.Point(114, 522)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(30, 24)
        Me.Panel23.TabIndex = 14
        '
        'Panel12
        '
        Me.Panel12.BackgroundImage = CType(resources.GetObject("Panel12.BackgroundImage"), System.Drawing.Image)
        Me.Panel12.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(240, Byte), CType(102, Byte))
        Me.Panel12.Location = New System.Drawing.Point(66, 486)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(30, 24)
        Me.Panel12.TabIndex = 14
        '
        'Panel22
        '
        Me.Panel22.BackgroundImage = CType(resources.GetObject("Panel22.BackgroundImage"), System.Drawing.Image)
        Me.Panel22.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(240, Byte), CType(102, Byte))
        Me.Panel22.Location = New System.Drawing.Point(66, 522)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(30, 24)
        Me.Panel22.TabIndex = 14
        '
        'Panel4
        '
        Me.Panel4.BackgroundImage = CType(resources.GetObject("Panel4.BackgroundImage"), System.Drawing.Image)
        Me.Panel4.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(240, Byte), CType(102, Byte))
        Me.Panel4.Location = New System.Drawing.Point(180, 456)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(30, 24)
        Me.Panel4.TabIndex = 12
        '
        'Panel16
        '
        Me.Panel16.BackgroundImage = CType(resources.GetObject("Panel16.BackgroundImage"), System.Drawing.Image)
        Me.Panel16.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(240, Byte), CType(102, Byte))
        Me.Panel16.Location = New System.Drawing.Point(240, 486)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(30, 24)
        Me.Panel16.TabIndex = 18
        '
        'Panel6
        '
        Me.Panel6.BackgroundImage = CType(resources.GetObject("Panel6.BackgroundImage"), System.Drawing.Image)
        Me.Panel6.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(240, Byte), CType(102, Byte))
        Me.Panel6.Location = New System.Drawing.Point(264, 456)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(30, 24)
        Me.Panel6.TabIndex = 13
        '
        'Panel11
        '
        Me.Panel11.BackgroundImage = CType(resources.GetObject("Panel11.BackgroundImage"), System.Drawing.Image)
        Me.Panel11.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(240, Byte), CType(102, Byte))
        Me.Panel11.Location = New System.Drawing.Point(18, 486)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(30, 24)
        Me.Panel11.TabIndex = 14
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(240, Byte), CType(102, Byte))
        Me.Panel1.Location = New System.Drawing.Point(54, 456)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(30, 24)
        Me.Panel1.TabIndex = 11
        '
        'Panel8
        '
        Me.Panel8.BackgroundImage = CType(resources.GetObject("Panel8.BackgroundImage"), System.Drawing.Image)
        Me.Panel8.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(240, Byte), CType(102, Byte))
        Me.Panel8.Location = New System.Drawing.Point(348, 456)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(30, 24)
        Me.Panel8.TabIndex = 14
        '
        'Panel9
        '
        Me.Panel9.BackgroundImage = CType(resources.GetObject("Panel9.BackgroundImage"), System.Drawing.Image)
        Me.Panel9.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(240, Byte), CType(102, Byte))
        Me.Panel9.Location = New System.Drawing.Point(390, 456)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(30, 24)
        Me.Panel9.TabIndex = 14
        '
        'Panel24
        '
        Me.Panel24.BackgroundImage = CType(resources.GetObject("Panel24.BackgroundImage"), System.Drawing.Image)
        Me.Panel24.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(240, Byte), CType(102, Byte))
        Me.Panel24.Location = New System.Drawing.Point(168, 522)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(30, 24)
        Me.Panel24.TabIndex = 14
        '
        'Panel20
        '
        Me.Panel20.BackgroundImage = CType(resources.GetObject("Panel20.BackgroundImage"), System.Drawing.Image)
        Me.Panel20.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(240, Byte), CType(102, Byte))
        Me.Panel20.Location = New System.Drawing.Point(420, 486)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(30, 24)
        Me.Panel20.TabIndex = 14
        '
        'Panel15
        '
        Me.Panel15.BackgroundImage = CType(resources.GetObject("Panel15.BackgroundImage"), System.Drawing.Image)
        Me.Panel15.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(240, Byte), CType(102, Byte))
        Me.Panel15.Location = New System.Drawing.Point(198, 486)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(30, 24)
        Me.Panel15.TabIndex = 14
        '
        'Panel13
        '
        Me.Panel13.BackgroundImage = CType(resources.GetObject("Panel13.BackgroundImage"), System.Drawing.Image)
        Me.Panel13.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(240, Byte), CType(102, Byte))
        Me.Panel13.Location = New System.Drawing.Point(114, 486)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(30, 24)
        Me.Panel13.TabIndex = 16
        '
        'Panel21
        '
        Me.Panel21.BackgroundImage = CType(resources.GetObject("Panel21.BackgroundImage"), System.Drawing.Image)
        Me.Panel21.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(240, Byte), CType(102, Byte))
        Me.Panel21.Location = New System.Drawing.Point(18, 522)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(30, 24)
        Me.Panel21.TabIndex = 20
        '
        'Panel25
        '
        Me.Panel25.BackgroundImage = CType(resources.GetObject("Panel25.BackgroundImage"), System.Drawing.Image)
        Me.Panel25.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(240, Byte), CType(102, Byte))
        Me.Panel25.Location = New System.Drawing.Point(216, 522)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(30, 24)
        Me.Panel25.TabIndex = 14
        '
        'Panel14
        '
        Me.Panel14.BackgroundImage = CType(resources.GetObject("Panel14.BackgroundImage"), System.Drawing.Image)
        Me.Panel14.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(240, Byte), CType(102, Byte))
        Me.Panel14.Location = New System.Drawing.Point(150, 486)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(30, 24)
        Me.Panel14.TabIndex = 17
        '
        'Panel18
        '
        Me.Panel18.BackgroundImage = CType(resources.GetObject("Panel18.BackgroundImage"), System.Drawing.Image)
        Me.Panel18.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(240, Byte), CType(102, Byte))
        Me.Panel18.Location = New System.Drawing.Point(330, 486)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(30, 24)
        Me.Panel18.TabIndex = 14
        '
        'Panel10
        '
        Me.Panel10.BackgroundImage = CType(resources.GetObject("Panel10.BackgroundImage"), System.Drawing.Image)
        Me.Panel10.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(240, Byte), CType(102, Byte))
        Me.Panel10.Location = New System.Drawing.Point(438, 456)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(30, 24)
        Me.Panel10.TabIndex = 15
        '
        'Panel7
        '
        Me.Panel7.BackgroundImage = CType(resources.GetObject("Panel7.BackgroundImage"), System.Drawing.Image)
        Me.Panel7.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(240, Byte), CType(102, Byte))
        Me.Panel7.Location = New System.Drawing.Point(306, 456)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(30, 24)
        Me.Panel7.TabIndex = 13
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(240, Byte), CType(102, Byte))
        Me.Panel2.Location = New System.Drawing.Point(96, 456)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(30, 24)
        Me.Panel2.TabIndex = 12
        '
        'Panel5
        '
        Me.Panel5.BackgroundImage = CType(resources.GetObject("Panel5.BackgroundImage"), System.Drawing.Image)
        Me.Panel5.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(240, Byte), CType(102, Byte))
        Me.Panel5.Location = New System.Drawing.Point(216, 456)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(30, 24)
        Me.Panel5.TabIndex = 13
        '
        'Panel17
        '
        Me.Panel17.BackgroundImage = CType(resources.GetObject("Panel17.BackgroundImage"), System.Drawing.Image)
        Me.Panel17.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(240, Byte), CType(102, Byte))
        Me.Panel17.Location = New System.Drawing.Point(288, 486)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(24, 24)
        Me.Panel17.TabIndex = 14
        '
        'Panel3
        '
        Me.Panel3.BackgroundImage = CType(resources.GetObject("Panel3.BackgroundImage"), System.Drawing.Image)
        Me.Panel3.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(240, Byte), CType(102, Byte))
        Me.Panel3.Location = New System.Drawing.Point(138, 456)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(30, 24)
        Me.Panel3.TabIndex = 12
        '
        'P1
        '
        Me.P1.BackgroundImage = CType(resources.GetObject("P1.BackgroundImage"), System.Drawing.Image)
        Me.P1.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(240, Byte), CType(102, Byte))
        Me.P1.Location = New System.Drawing.Point(18, 456)
        Me.P1.Name = "P1"
        Me.P1.Size = New System.Drawing.Size(30, 24)
        Me.P1.TabIndex = 10
        '
        'GSPlayer
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(502, 424)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Panel21)
        Me.Controls.Add(Me.Panel19)
        Me.Controls.Add(Me.Panel16)
        Me.Controls.Add(Me.Panel14)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.P1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.Panel15)
        Me.Controls.Add(Me.Panel17)
        Me.Controls.Add(Me.Panel18)
        Me.Controls.Add(Me.Panel20)
        Me.Controls.Add(Me.Panel22)
        Me.Controls.Add(Me.Panel23)
        Me.Controls.Add(Me.Panel24)
        Me.Controls.Add(Me.Panel25)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button1)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(240, Byte), CType(102, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "GSPlayer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GSPlayer"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
