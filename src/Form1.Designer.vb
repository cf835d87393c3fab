Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TxtY As System.Windows.Forms.TextBox
    Friend WithEvents TxtX As System.Windows.Forms.TextBox
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TxtHex As System.Windows.Forms.TextBox
    Friend WithEvents BtnImage As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents BtnAdd As System.Windows.Forms.Button
    Friend WithEvents TxtText As System.Windows.Forms.TextBox
    Friend WithEvents LstItems As System.Windows.Forms.ListBox
    Friend WithEvents LblText As System.Windows.Forms.Label
    Friend WithEvents Lbljust As System.Windows.Forms.Label
    Friend WithEvents lblPos As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents BtnLoading As System.Windows.Forms.Button
    Friend WithEvents BtnDel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnMenPos As System.Windows.Forms.Button
    Friend WithEvents LblMensize2 As System.Windows.Forms.Label
    Friend WithEvents LblMenPos2 As System.Windows.Forms.Label
    Friend WithEvents LblcurPos1 As System.Windows.Forms.Label
    Friend WithEvents Btntextcolor As System.Windows.Forms.Button
    Friend WithEvents btnAtextcolor As System.Windows.Forms.Button
    Friend WithEvents LstStringsone As System.Windows.Forms.ListBox
    Friend WithEvents Lststringstwo As System.Windows.Forms.ListBox
    Friend WithEvents LblCurPos2 As System.Windows.Forms.Label
    Friend WithEvents LblVidPos As System.Windows.Forms.Label
    Friend WithEvents btnvidpos As System.Windows.Forms.Button
    Friend WithEvents LblVidPos1 As System.Windows.Forms.Label
    Friend WithEvents LblVidSize1 As System.Windows.Forms.Label
    Friend WithEvents btnFileM As System.Windows.Forms.Button
    Friend WithEvents LblSName As System.Windows.Forms.Label
    Friend WithEvents LblVersion As System.Windows.Forms.Label
    Friend WithEvents LblAuthor As System.Windows.Forms.Label
    Friend WithEvents TxtSName As System.Windows.Forms.TextBox
    Friend WithEvents TxtVersion As System.Windows.Forms.TextBox
    Friend WithEvents TxtAuthor As System.Windows.Forms.TextBox
    Friend WithEvents btnMake As System.Windows.Forms.Button
    Friend WithEvents lbliconsize1 As System.Windows.Forms.Label
    Friend WithEvents lbliconpos1 As System.Windows.Forms.Label
    Friend WithEvents btniconpos As System.Windows.Forms.Button
    Friend WithEvents lbliconpos As System.Windows.Forms.Label
    Friend WithEvents lblcurpos3 As System.Windows.Forms.Label
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TxtColor As System.Windows.Forms.TextBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents lblIcon As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RBGlobe As System.Windows.Forms.CheckBox
    Friend WithEvents RBLS As System.Windows.Forms.CheckBox
    Friend WithEvents RBorb As System.Windows.Forms.CheckBox
    Friend WithEvents RBbgaudio As System.Windows.Forms.CheckBox
    Friend WithEvents RBVidAudio As System.Windows.Forms.CheckBox
    Friend WithEvents RBSmooth As System.Windows.Forms.CheckBox
    Friend WithEvents RBIcon As System.Windows.Forms.CheckBox
    Friend WithEvents RBrotate As System.Windows.Forms.CheckBox
    Friend WithEvents RBArrows As System.Windows.Forms.CheckBox
    Friend WithEvents Lblhw As System.Windows.Forms.Label
    Friend WithEvents TxtH As System.Windows.Forms.TextBox
    Friend WithEvents TxtW As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnnfofont As System.Windows.Forms.Button
    Friend WithEvents btnmenfont As System.Windows.Forms.Button
    Friend WithEvents TxtNfoFont As System.Windows.Forms.TextBox
    Friend WithEvents TxtMenFont As System.Windows.Forms.TextBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Btnimgpos As System.Windows.Forms.Button
    Friend WithEvents lblimg As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Txtimg As System.Windows.Forms.TextBox
    Friend WithEvents BtnImg As System.Windows.Forms.Button
    Friend WithEvents LstIMG As System.Windows.Forms.ListBox
    Friend WithEvents BtnIMGAdd As System.Windows.Forms.Button
    Friend WithEvents TxtIMGO As System.Windows.Forms.TextBox
    Friend WithEvents LblIMGO As System.Windows.Forms.Label
    Friend WithEvents LblIMGpos As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TxtText = New System.Windows.Forms.TextBox()
        Me.TxtY = New System.Windows.Forms.TextBox()
        Me.TxtX = New System.Windows.Forms.TextBox()
        Me.LstItems = New System.Windows.Forms.ListBox()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TxtHex = New System.Windows.Forms.TextBox()
        Me.BtnImage = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.BtnAdd = New System.Windows.Forms.Button()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.LblText = New System.Windows.Forms.Label()
        Me.Lbljust = New System.Windows.Forms.Label()
        Me.lblPos = New System.Windows.Forms.Label()
        Me.BtnLoading = New System.Windows.Forms.Button()
        Me.BtnDel = New System.Windows.Forms.Button()
        Me.btnAtextcolor = New System.Windows.Forms.Button()
        Me.LblcurPos1 = New System.Windows.Forms.Label()
        Me.LblMenPos2 = New System.Windows.Forms.Label()
        Me.LblMensize2 = New System.Windows.Forms.Label()
        Me.btnMenPos = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Btntextcolor = New System.Windows.Forms.Button()
        Me.LstStringsone = New System.Windows.Forms.ListBox()
        Me.Lststringstwo = New System.Windows.Forms.ListBox()
        Me.LblVidSize1 = New System.Windows.Forms.Label()
        Me.LblVidPos1 = New System.Windows.Forms.Label()
        Me.btnvidpos = New System.Windows.Forms.Button()
        Me.LblVidPos = New System.Windows.Forms.Label()
        Me.LblCurPos2 = New System.Windows.Forms.Label()
        Me.btnFileM = New System.Windows.Forms.Button()
        Me.LblSName = New System.Windows.Forms.Label()
        Me.LblVersion = New System.Windows.Forms.Label()
        Me.LblAuthor = New System.Windows.Forms.Label()
        Me.TxtSName = New System.Windows.Forms.TextBox()
        Me.TxtVersion = New System.Windows.Forms.TextBox()
        Me.TxtAuthor = New System.Windows.Forms.TextBox()
        Me.btnMake = New System.Windows.Forms.Button()
        Me.lbliconsize1 = New System.Windows.Forms.Label()
        Me.btniconpos = New System.Windows.Forms.Button()
        Me.lbliconpos = New System.Windows.Forms.Label()
        Me.lblcurpos3 = New System.Windows.Forms.Label()
        Me.lbliconpos1 = New System.Windows.Forms.Label()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnmenfont = New System.Windows.Forms.Button()
        Me.btnnfofont = New System.Windows.Forms.Button()
        Me.TxtMenFont = New System.Windows.Forms.TextBox()
        Me.TxtNfoFont = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RBbgaudio = New System.Windows.Forms.CheckBox()
        Me.RBorb = New System.Windows.Forms.CheckBox()
        Me.RBLS = New System.Windows.Forms.CheckBox()
        Me.RBGlobe = New System.Windows.Forms.CheckBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.RBArrows = New System.Windows.Forms.CheckBox()
        Me.RBrotate = New System.Windows.Forms.CheckBox()
        Me.RBIcon = New System.Windows.Forms.CheckBox()
        Me.RBSmooth = New System.Windows.Forms.CheckBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TxtColor = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.RBVidAudio = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblIcon = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.LblIMGO = New System.Windows.Forms.Label()
        Me.TxtIMGO = New System.Windows.Forms.TextBox()
        Me.BtnIMGAdd = New System.Windows.Forms.Button()
        Me.LstIMG = New System.Windows.Forms.ListBox()
        Me.BtnImg = New System.Windows.Forms.Button()
        Me.Txtimg = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblimg = New System.Windows.Forms.Label()
        Me.Btnimgpos = New System.Windows.Forms.Button()
        Me.Lblhw = New System.Windows.Forms.Label()
        Me.TxtH = New System.Windows.Forms.TextBox()
        Me.TxtW = New System.Windows.Forms.TextBox()
        Me.LblIMGpos = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Cross
        Me.PictureBox1.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(346, 260)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'TxtText
        '
        Me.TxtText.Location = New System.Drawing.Point(80, 136)
        Me.TxtText.Name = "TxtText"
        Me.TxtText.Size = New System.Drawing.Size(272, 20)
        Me.TxtText.TabIndex = 1
        Me.TxtText.Text = ""
        '
        'TxtY
        '
        Me.TxtY.Location = New System.Drawing.Point(80, 272)
        Me.TxtY.Name = "TxtY"
        Me.TxtY.ReadOnly = True
        Me.TxtY.Size = New System.Drawing.Size(40, 20)
        Me.TxtY.TabIndex = 2
        Me.TxtY.Text = ""
        '
        'TxtX
        '
        Me.TxtX.Location = New System.Drawing.Point(40, 272)
        Me.TxtX.Name = "TxtX"
        Me.TxtX.ReadOnly = True
        Me.TxtX.Size = New System.Drawing.Size(40, 20)
        Me.TxtX.TabIndex = 3
        Me.TxtX.Text = ""
        '
        'LstItems
        '
        Me.LstItems.HorizontalScrollbar = True
        Me.LstItems.Location = New System.Drawing.Point(8, 216)
        Me.LstItems.Name = "LstItems"
        Me.LstItems.Size = New System.Drawing.Size(344, 43)
        Me.LstItems.TabIndex = 4
        '
        'ColorDialog1
        '
        Me.ColorDialog1.AnyColor = True
        Me.ColorDialog1.FullOpen = True
        Me.ColorDialog1.SolidColorOnly = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(200, 160)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(80, 24)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Pick Color"
        '
        'TxtHex
        '
        Me.TxtHex.Location = New System.Drawing.Point(288, 160)
        Me.TxtHex.Name = "TxtHex"
        Me.TxtHex.ReadOnly = True
        Me.TxtHex.Size = New System.Drawing.Size(64, 20)
        Me.TxtHex.TabIndex = 6
        Me.TxtHex.Text = ""
        Me.TxtHex.Visible = False
        '
        'BtnImage
        '
        Me.BtnImage.Location = New System.Drawing.Point(16, 96)
        Me.BtnImage.Name = "BtnImage"
        Me.BtnImage.Size = New System.Drawing.Size(88, 24)
        Me.BtnImage.TabIndex = 7
        Me.BtnImage.Text = "BG Image"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.AddExtension = False
        Me.OpenFileDialog1.Title = "Pick Background Image"
        '
        'BtnAdd
        '
        Me.BtnAdd.Location = New System.Drawing.Point(8, 184)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(64, 23)
        Me.BtnAdd.TabIndex = 9
        Me.BtnAdd.Text = "Add Item"
        '
        'ComboBox1
        '
        Me.ComboBox1.AllowDrop = True
        Me.ComboBox1.Items.AddRange(New Object() {"Left", "Center", "Right"})
        Me.ComboBox1.Location = New System.Drawing.Point(80, 160)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(112, 21)
        Me.ComboBox1.TabIndex = 10
        Me.ComboBox1.Text = "Left"
        '
        'LblText
        '
        Me.LblText.Location = New System.Drawing.Point(8, 136)
        Me.LblText.Name = "LblText"
        Me.LblText.Size = New System.Drawing.Size(64, 16)
        Me.LblText.TabIndex = 11
        Me.LblText.Text = "Text String:"
        '
        'Lbljust
        '
        Me.Lbljust.Location = New System.Drawing.Point(8, 160)
        Me.Lbljust.Name = "Lbljust"
        Me.Lbljust.Size = New System.Drawing.Size(64, 24)
        Me.Lbljust.TabIndex = 12
        Me.Lbljust.Text = "Justification:"
        '
        'lblPos
        '
        Me.lblPos.Location = New System.Drawing.Point(8, 272)
        Me.lblPos.Name = "lblPos"
        Me.lblPos.Size = New System.Drawing.Size(56, 24)
        Me.lblPos.TabIndex = 13
        Me.lblPos.Text = "Pos: "
        '
        'BtnLoading
        '
        Me.BtnLoading.Location = New System.Drawing.Point(112, 96)
        Me.BtnLoading.Name = "BtnLoading"
        Me.BtnLoading.Size = New System.Drawing.Size(96, 23)
        Me.BtnLoading.TabIndex = 14
        Me.BtnLoading.Text = "Loading Image"
        '
        'BtnDel
        '
        Me.BtnDel.Location = New System.Drawing.Point(80, 184)
        Me.BtnDel.Name = "BtnDel"
        Me.BtnDel.Size = New System.Drawing.Size(72, 24)
        Me.BtnDel.TabIndex = 15
        Me.BtnDel.Text = "Delete Item"
        '
        'btnAtextcolor
        '
        Me.btnAtextcolor.Location = New System.Drawing.Point(16, 176)
        Me.btnAtextcolor.Name = "btnAtextcolor"
        Me.btnAtextcolor.Size = New System.Drawing.Size(112, 23)
        Me.btnAtextcolor.TabIndex = 31
        Me.btnAtextcolor.Text = "Active Text Color"
        '
        'LblcurPos1
        '
        Me.LblcurPos1.Location = New System.Drawing.Point(16, 48)
        Me.LblcurPos1.Name = "LblcurPos1"
        Me.LblcurPos1.Size = New System.Drawing.Size(88, 24)
        Me.LblcurPos1.TabIndex = 30
        Me.LblcurPos1.Text = "X: 0  Y: 0"
        '
        'LblMenPos2
        '
        Me.LblMenPos2.Location = New System.Drawing.Point(176, 112)
        Me.LblMenPos2.Name = "LblMenPos2"
        Me.LblMenPos2.Size = New System.Drawing.Size(168, 24)
        Me.LblMenPos2.TabIndex = 29
        Me.LblMenPos2.Text = "Position:"
        '
        'LblMensize2
        '
        Me.LblMensize2.Location = New System.Drawing.Point(16, 112)
        Me.LblMensize2.Name = "LblMensize2"
        Me.LblMensize2.Size = New System.Drawing.Size(152, 24)
        Me.LblMensize2.TabIndex = 28
        Me.LblMensize2.Text = "Size:"
        '
        'btnMenPos
        '
        Me.btnMenPos.Location = New System.Drawing.Point(264, 80)
        Me.btnMenPos.Name = "btnMenPos"
        Me.btnMenPos.Size = New System.Drawing.Size(48, 24)
        Me.btnMenPos.TabIndex = 26
        Me.btnMenPos.Text = "OK"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(256, 24)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Set menu Size and position from current selection"
        '
        'Btntextcolor
        '
        Me.Btntextcolor.Location = New System.Drawing.Point(16, 144)
        Me.Btntextcolor.Name = "Btntextcolor"
        Me.Btntextcolor.Size = New System.Drawing.Size(112, 23)
        Me.Btntextcolor.TabIndex = 21
        Me.Btntextcolor.Text = "Text Color"
        '
        'LstStringsone
        '
        Me.LstStringsone.Items.AddRange(New Object() {"DvdTitle", "C_Free", "C_Total", "E_Free", "E_Total", "F_Free", "F_Total", "G_Free", "G_Total", "C_FreeMB", "C_TotalMB", "E_FreeMB", "E_TotalMB", "F_FreeMB", "F_TotalMB", "G_FreeMB", "G_TotalMB", "Time", "Date", "DateTime", "NickName", "CPUTemp", "MBTemp", "CPUTempC", "CPUTempF", "MBTempC", "MBTempF", ""})
        Me.LstStringsone.Location = New System.Drawing.Point(16, 16)
        Me.LstStringsone.Name = "LstStringsone"
        Me.LstStringsone.Size = New System.Drawing.Size(168, 108)
        Me.LstStringsone.TabIndex = 21
        '
        'Lststringstwo
        '
        Me.Lststringstwo.Items.AddRange(New Object() {"SongName", "SoundTrack", "SongTime", "Tray", "DVDType", "VideoMode", "IP", "Subnet", "Gateway", "DNS1", "DNS2", "AppVersion", "MAC", "SkinVersion", "SkinAuthor", "Version", "HDDKey", "SerialNum", "NumClient", "ChipID", "NewsFeed", "NewsSource", "LaunchMode", "FanSpeed", "Thread"})
        Me.Lststringstwo.Location = New System.Drawing.Point(184, 16)
        Me.Lststringstwo.Name = "Lststringstwo"
        Me.Lststringstwo.Size = New System.Drawing.Size(168, 108)
        Me.Lststringstwo.TabIndex = 22
        '
        'LblVidSize1
        '
        Me.LblVidSize1.Location = New System.Drawing.Point(144, 120)
        Me.LblVidSize1.Name = "LblVidSize1"
        Me.LblVidSize1.Size = New System.Drawing.Size(168, 24)
        Me.LblVidSize1.TabIndex = 37
        Me.LblVidSize1.Text = "Size:"
        '
        'LblVidPos1
        '
        Me.LblVidPos1.Location = New System.Drawing.Point(16, 120)
        Me.LblVidPos1.Name = "LblVidPos1"
        Me.LblVidPos1.Size = New System.Drawing.Size(168, 24)
        Me.LblVidPos1.TabIndex = 36
        Me.LblVidPos1.Text = "Position:"
        '
        'btnvidpos
        '
        Me.btnvidpos.Location = New System.Drawing.Point(160, 64)
        Me.btnvidpos.Name = "btnvidpos"
        Me.btnvidpos.Size = New System.Drawing.Size(48, 24)
        Me.btnvidpos.TabIndex = 34
        Me.btnvidpos.Text = "OK"
        '
        'LblVidPos
        '
        Me.LblVidPos.Location = New System.Drawing.Point(16, 64)
        Me.LblVidPos.Name = "LblVidPos"
        Me.LblVidPos.Size = New System.Drawing.Size(144, 24)
        Me.LblVidPos.TabIndex = 32
        Me.LblVidPos.Text = "Set video position and size."
        '
        'LblCurPos2
        '
        Me.LblCurPos2.Location = New System.Drawing.Point(24, 48)
        Me.LblCurPos2.Name = "LblCurPos2"
        Me.LblCurPos2.Size = New System.Drawing.Size(88, 16)
        Me.LblCurPos2.TabIndex = 31
        Me.LblCurPos2.Text = "X: 0  Y: 0"
        '
        'btnFileM
        '
        Me.btnFileM.Location = New System.Drawing.Point(216, 96)
        Me.btnFileM.Name = "btnFileM"
        Me.btnFileM.Size = New System.Drawing.Size(120, 24)
        Me.btnFileM.TabIndex = 24
        Me.btnFileM.Text = "File Manager Image"
        '
        'LblSName
        '
        Me.LblSName.Location = New System.Drawing.Point(16, 16)
        Me.LblSName.Name = "LblSName"
        Me.LblSName.Size = New System.Drawing.Size(88, 16)
        Me.LblSName.TabIndex = 25
        Me.LblSName.Text = "Skin Name:"
        '
        'LblVersion
        '
        Me.LblVersion.Location = New System.Drawing.Point(16, 40)
        Me.LblVersion.Name = "LblVersion"
        Me.LblVersion.TabIndex = 26
        Me.LblVersion.Text = "Skin Version: "
        '
        'LblAuthor
        '
        Me.LblAuthor.Location = New System.Drawing.Point(16, 64)
        Me.LblAuthor.Name = "LblAuthor"
        Me.LblAuthor.Size = New System.Drawing.Size(96, 32)
        Me.LblAuthor.TabIndex = 27
        Me.LblAuthor.Text = "Author Name:"
        '
        'TxtSName
        '
        Me.TxtSName.Location = New System.Drawing.Point(88, 16)
        Me.TxtSName.Name = "TxtSName"
        Me.TxtSName.Size = New System.Drawing.Size(224, 20)
        Me.TxtSName.TabIndex = 28
        Me.TxtSName.Text = ""
        '
        'TxtVersion
        '
        Me.TxtVersion.Location = New System.Drawing.Point(88, 40)
        Me.TxtVersion.Name = "TxtVersion"
        Me.TxtVersion.Size = New System.Drawing.Size(224, 20)
        Me.TxtVersion.TabIndex = 29
        Me.TxtVersion.Text = ""
        '
        'TxtAuthor
        '
        Me.TxtAuthor.Location = New System.Drawing.Point(88, 64)
        Me.TxtAuthor.Name = "TxtAuthor"
        Me.TxtAuthor.Size = New System.Drawing.Size(224, 20)
        Me.TxtAuthor.TabIndex = 30
        Me.TxtAuthor.Text = ""
        '
        'btnMake
        '
        Me.btnMake.Location = New System.Drawing.Point(256, 272)
        Me.btnMake.Name = "btnMake"
        Me.btnMake.Size = New System.Drawing.Size(96, 24)
        Me.btnMake.TabIndex = 31
        Me.btnMake.Text = "Make Skin!"
        '
        'lbliconsize1
        '
        Me.lbliconsize1.Location = New System.Drawing.Point(144, 240)
        Me.lbliconsize1.Name = "lbliconsize1"
        Me.lbliconsize1.Size = New System.Drawing.Size(168, 16)
        Me.lbliconsize1.TabIndex = 37
        Me.lbliconsize1.Text = "Size:"
        '
        'btniconpos
        '
        Me.btniconpos.Location = New System.Drawing.Point(160, 200)
        Me.btniconpos.Name = "btniconpos"
        Me.btniconpos.Size = New System.Drawing.Size(48, 24)
        Me.btniconpos.TabIndex = 34
        Me.btniconpos.Text = "OK"
        '
        'lbliconpos
        '
        Me.lbliconpos.Location = New System.Drawing.Point(16, 208)
        Me.lbliconpos.Name = "lbliconpos"
        Me.lbliconpos.Size = New System.Drawing.Size(144, 24)
        Me.lbliconpos.TabIndex = 32
        Me.lbliconpos.Text = "Set icon position and size."
        '
        'lblcurpos3
        '
        Me.lblcurpos3.Location = New System.Drawing.Point(16, 176)
        Me.lblcurpos3.Name = "lblcurpos3"
        Me.lblcurpos3.Size = New System.Drawing.Size(88, 16)
        Me.lblcurpos3.TabIndex = 31
        Me.lblcurpos3.Text = "X: 0  Y: 0"
        '
        'lbliconpos1
        '
        Me.lbliconpos1.Location = New System.Drawing.Point(16, 240)
        Me.lbliconpos1.Name = "lbliconpos1"
        Me.lbliconpos1.Size = New System.Drawing.Size(168, 16)
        Me.lbliconpos1.TabIndex = 36
        Me.lbliconpos1.Text = "Position:"
        '
        'ToolTip
        '
        Me.ToolTip.AutomaticDelay = 0
        Me.ToolTip.AutoPopDelay = 5000
        Me.ToolTip.InitialDelay = 1
        Me.ToolTip.ReshowDelay = 1
        Me.ToolTip.ShowAlways = True
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, Me.MenuItem4})
        Me.MenuItem1.Text = "File"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.Text = "About"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 1
        Me.MenuItem4.Text = "Exit"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(360, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(368, 296)
        Me.TabControl1.TabIndex = 34
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.btnmenfont)
        Me.TabPage1.Controls.Add(Me.btnnfofont)
        Me.TabPage1.Controls.Add(Me.TxtMenFont)
        Me.TabPage1.Controls.Add(Me.TxtNfoFont)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.RBbgaudio)
        Me.TabPage1.Controls.Add(Me.RBorb)
        Me.TabPage1.Controls.Add(Me.RBLS)
        Me.TabPage1.Controls.Add(Me.RBGlobe)
        Me.TabPage1.Controls.Add(Me.TxtSName)
        Me.TabPage1.Controls.Add(Me.TxtVersion)
        Me.TabPage1.Controls.Add(Me.TxtAuthor)
        Me.TabPage1.Controls.Add(Me.LblSName)
        Me.TabPage1.Controls.Add(Me.LblVersion)
        Me.TabPage1.Controls.Add(Me.LblAuthor)
        Me.TabPage1.Controls.Add(Me.BtnImage)
        Me.TabPage1.Controls.Add(Me.btnFileM)
        Me.TabPage1.Controls.Add(Me.BtnLoading)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(360, 270)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Main"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(144, 152)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(208, 32)
        Me.Label4.TabIndex = 36
        Me.Label4.Text = "Default fonts will be loaded if you don't select any"
        '
        'btnmenfont
        '
        Me.btnmenfont.Location = New System.Drawing.Point(288, 216)
        Me.btnmenfont.Name = "btnmenfont"
        Me.btnmenfont.Size = New System.Drawing.Size(64, 23)
        Me.btnmenfont.TabIndex = 40
        Me.btnmenfont.Text = "Menu"
        '
        'btnnfofont
        '
        Me.btnnfofont.Location = New System.Drawing.Point(288, 184)
        Me.btnnfofont.Name = "btnnfofont"
        Me.btnnfofont.Size = New System.Drawing.Size(64, 23)
        Me.btnnfofont.TabIndex = 39
        Me.btnnfofont.Text = "Info"
        '
        'TxtMenFont
        '
        Me.TxtMenFont.Location = New System.Drawing.Point(152, 216)
        Me.TxtMenFont.Name = "TxtMenFont"
        Me.TxtMenFont.ReadOnly = True
        Me.TxtMenFont.Size = New System.Drawing.Size(120, 20)
        Me.TxtMenFont.TabIndex = 38
        Me.TxtMenFont.Text = ""
        '
        'TxtNfoFont
        '
        Me.TxtNfoFont.Location = New System.Drawing.Point(152, 184)
        Me.TxtNfoFont.Name = "TxtNfoFont"
        Me.TxtNfoFont.ReadOnly = True
        Me.TxtNfoFont.Size = New System.Drawing.Size(120, 20)
        Me.TxtNfoFont.TabIndex = 37
        Me.TxtNfoFont.Text = ""
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(144, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 24)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "Fonts:"
        '
        'RBbgaudio
        '
        Me.RBbgaudio.Location = New System.Drawing.Point(24, 208)
        Me.RBbgaudio.Name = "RBbgaudio"
        Me.RBbgaudio.TabIndex = 34
        Me.RBbgaudio.Text = "Enable Audio"
        '
        'RBorb
        '
        Me.RBorb.Location = New System.Drawing.Point(24, 184)
        Me.RBorb.Name = "RBorb"
        Me.RBorb.TabIndex = 33
        Me.RBorb.Text = "Orb On"
        '
        'RBLS
        '
        Me.RBLS.Location = New System.Drawing.Point(24, 160)
        Me.RBLS.Name = "RBLS"
        Me.RBLS.Size = New System.Drawing.Size(120, 24)
        Me.RBLS.TabIndex = 32
        Me.RBLS.Text = "Show Loading Info"
        '
        'RBGlobe
        '
        Me.RBGlobe.Location = New System.Drawing.Point(24, 136)
        Me.RBGlobe.Name = "RBGlobe"
        Me.RBGlobe.TabIndex = 31
        Me.RBGlobe.Text = "Globe On"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.RBArrows)
        Me.TabPage2.Controls.Add(Me.RBrotate)
        Me.TabPage2.Controls.Add(Me.RBIcon)
        Me.TabPage2.Controls.Add(Me.RBSmooth)
        Me.TabPage2.Controls.Add(Me.LblMensize2)
        Me.TabPage2.Controls.Add(Me.btnMenPos)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.Btntextcolor)
        Me.TabPage2.Controls.Add(Me.btnAtextcolor)
        Me.TabPage2.Controls.Add(Me.LblcurPos1)
        Me.TabPage2.Controls.Add(Me.LblMenPos2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(360, 270)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Menu"
        '
        'RBArrows
        '
        Me.RBArrows.Location = New System.Drawing.Point(224, 16)
        Me.RBArrows.Name = "RBArrows"
        Me.RBArrows.Size = New System.Drawing.Size(88, 24)
        Me.RBArrows.TabIndex = 35
        Me.RBArrows.Text = "Hide Arrows"
        '
        'RBrotate
        '
        Me.RBrotate.Location = New System.Drawing.Point(80, 16)
        Me.RBrotate.Name = "RBrotate"
        Me.RBrotate.Size = New System.Drawing.Size(64, 24)
        Me.RBrotate.TabIndex = 34
        Me.RBrotate.Text = "Rotate"
        '
        'RBIcon
        '
        Me.RBIcon.Location = New System.Drawing.Point(144, 16)
        Me.RBIcon.Name = "RBIcon"
        Me.RBIcon.Size = New System.Drawing.Size(80, 24)
        Me.RBIcon.TabIndex = 33
        Me.RBIcon.Text = "Show Icon"
        '
        'RBSmooth
        '
        Me.RBSmooth.Location = New System.Drawing.Point(16, 16)
        Me.RBSmooth.Name = "RBSmooth"
        Me.RBSmooth.Size = New System.Drawing.Size(64, 24)
        Me.RBSmooth.TabIndex = 32
        Me.RBSmooth.Text = "Smooth"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TxtColor)
        Me.TabPage3.Controls.Add(Me.BtnDel)
        Me.TabPage3.Controls.Add(Me.TxtHex)
        Me.TabPage3.Controls.Add(Me.Button1)
        Me.TabPage3.Controls.Add(Me.LstStringsone)
        Me.TabPage3.Controls.Add(Me.Lststringstwo)
        Me.TabPage3.Controls.Add(Me.Lbljust)
        Me.TabPage3.Controls.Add(Me.LblText)
        Me.TabPage3.Controls.Add(Me.ComboBox1)
        Me.TabPage3.Controls.Add(Me.BtnAdd)
        Me.TabPage3.Controls.Add(Me.TxtText)
        Me.TabPage3.Controls.Add(Me.LstItems)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(360, 270)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Text"
        '
        'TxtColor
        '
        Me.TxtColor.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.TxtColor.Location = New System.Drawing.Point(288, 160)
        Me.TxtColor.Name = "TxtColor"
        Me.TxtColor.ReadOnly = True
        Me.TxtColor.Size = New System.Drawing.Size(64, 20)
        Me.TxtColor.TabIndex = 23
        Me.TxtColor.Text = ""
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.RBVidAudio)
        Me.TabPage4.Controls.Add(Me.Label2)
        Me.TabPage4.Controls.Add(Me.lblIcon)
        Me.TabPage4.Controls.Add(Me.LblVidPos)
        Me.TabPage4.Controls.Add(Me.LblCurPos2)
        Me.TabPage4.Controls.Add(Me.LblVidSize1)
        Me.TabPage4.Controls.Add(Me.LblVidPos1)
        Me.TabPage4.Controls.Add(Me.btnvidpos)
        Me.TabPage4.Controls.Add(Me.lbliconsize1)
        Me.TabPage4.Controls.Add(Me.btniconpos)
        Me.TabPage4.Controls.Add(Me.lbliconpos)
        Me.TabPage4.Controls.Add(Me.lblcurpos3)
        Me.TabPage4.Controls.Add(Me.lbliconpos1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(360, 270)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Preview & Icon"
        '
        'RBVidAudio
        '
        Me.RBVidAudio.Location = New System.Drawing.Point(128, 40)
        Me.RBVidAudio.Name = "RBVidAudio"
        Me.RBVidAudio.TabIndex = 40
        Me.RBVidAudio.Text = "Enable Audio"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(152, 24)
        Me.Label2.TabIndex = 39
        Me.Label2.Text = "Preview Options"
        '
        'lblIcon
        '
        Me.lblIcon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIcon.Location = New System.Drawing.Point(16, 160)
        Me.lblIcon.Name = "lblIcon"
        Me.lblIcon.Size = New System.Drawing.Size(96, 16)
        Me.lblIcon.TabIndex = 38
        Me.lblIcon.Text = "Icon Options"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.LblIMGpos)
        Me.TabPage5.Controls.Add(Me.LblIMGO)
        Me.TabPage5.Controls.Add(Me.TxtIMGO)
        Me.TabPage5.Controls.Add(Me.BtnIMGAdd)
        Me.TabPage5.Controls.Add(Me.LstIMG)
        Me.TabPage5.Controls.Add(Me.BtnImg)
        Me.TabPage5.Controls.Add(Me.Txtimg)
        Me.TabPage5.Controls.Add(Me.Label5)
        Me.TabPage5.Controls.Add(Me.lblimg)
        Me.TabPage5.Controls.Add(Me.Btnimgpos)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(360, 270)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Images"
        '
        'LblIMGO
        '
        Me.LblIMGO.Location = New System.Drawing.Point(24, 96)
        Me.LblIMGO.Name = "LblIMGO"
        Me.LblIMGO.Size = New System.Drawing.Size(128, 23)
        Me.LblIMGO.TabIndex = 8
        Me.LblIMGO.Text = "Image Opacity (1 - 100):"
        '
        'TxtIMGO
        '
        Me.TxtIMGO.Location = New System.Drawing.Point(152, 96)
        Me.TxtIMGO.Name = "TxtIMGO"
        Me.TxtIMGO.Size = New System.Drawing.Size(80, 20)
        Me.TxtIMGO.TabIndex = 7
        Me.TxtIMGO.Text = "100"
        '
        'BtnIMGAdd
        '
        Me.BtnIMGAdd.Location = New System.Drawing.Point(288, 96)
        Me.BtnIMGAdd.Name = "BtnIMGAdd"
        Me.BtnIMGAdd.Size = New System.Drawing.Size(64, 24)
        Me.BtnIMGAdd.TabIndex = 6
        Me.BtnIMGAdd.Text = "Add"
        '
        'LstIMG
        '
        Me.LstIMG.Location = New System.Drawing.Point(16, 128)
        Me.LstIMG.Name = "LstIMG"
        Me.LstIMG.Size = New System.Drawing.Size(336, 108)
        Me.LstIMG.TabIndex = 5
        '
        'BtnImg
        '
        Me.BtnImg.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnImg.Location = New System.Drawing.Point(312, 64)
        Me.BtnImg.Name = "BtnImg"
        Me.BtnImg.Size = New System.Drawing.Size(40, 24)
        Me.BtnImg.TabIndex = 4
        Me.BtnImg.Text = "..."
        '
        'Txtimg
        '
        Me.Txtimg.Location = New System.Drawing.Point(16, 64)
        Me.Txtimg.Name = "Txtimg"
        Me.Txtimg.ReadOnly = True
        Me.Txtimg.Size = New System.Drawing.Size(288, 20)
        Me.Txtimg.TabIndex = 3
        Me.Txtimg.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 24)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Set size and Position"
        '
        'lblimg
        '
        Me.lblimg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblimg.Location = New System.Drawing.Point(16, 8)
        Me.lblimg.Name = "lblimg"
        Me.lblimg.Size = New System.Drawing.Size(64, 16)
        Me.lblimg.TabIndex = 1
        Me.lblimg.Text = "Images:"
        '
        'Btnimgpos
        '
        Me.Btnimgpos.Location = New System.Drawing.Point(128, 32)
        Me.Btnimgpos.Name = "Btnimgpos"
        Me.Btnimgpos.Size = New System.Drawing.Size(56, 24)
        Me.Btnimgpos.TabIndex = 0
        Me.Btnimgpos.Text = "OK"
        '
        'Lblhw
        '
        Me.Lblhw.Location = New System.Drawing.Point(128, 272)
        Me.Lblhw.Name = "Lblhw"
        Me.Lblhw.Size = New System.Drawing.Size(40, 24)
        Me.Lblhw.TabIndex = 35
        Me.Lblhw.Text = "H | W:"
        '
        'TxtH
        '
        Me.TxtH.Location = New System.Drawing.Point(168, 272)
        Me.TxtH.Name = "TxtH"
        Me.TxtH.ReadOnly = True
        Me.TxtH.Size = New System.Drawing.Size(40, 20)
        Me.TxtH.TabIndex = 36
        Me.TxtH.Text = ""
        '
        'TxtW
        '
        Me.TxtW.Location = New System.Drawing.Point(208, 272)
        Me.TxtW.Name = "TxtW"
        Me.TxtW.ReadOnly = True
        Me.TxtW.Size = New System.Drawing.Size(40, 20)
        Me.TxtW.TabIndex = 37
        Me.TxtW.Text = ""
        '
        'LblIMGpos
        '
        Me.LblIMGpos.Location = New System.Drawing.Point(192, 32)
        Me.LblIMGpos.Name = "LblIMGpos"
        Me.LblIMGpos.Size = New System.Drawing.Size(144, 24)
        Me.LblIMGpos.TabIndex = 9
        Me.LblIMGpos.Text = "Pos:         Size:"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(736, 313)
        Me.Controls.Add(Me.TxtW)
        Me.Controls.Add(Me.TxtH)
        Me.Controls.Add(Me.Lblhw)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnMake)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TxtX)
        Me.Controls.Add(Me.TxtY)
        Me.Controls.Add(Me.lblPos)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "Form1"
        Me.Text = "UnleashX Sketchy Skinner"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
