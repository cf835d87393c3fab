' Builds a skin folder from one form: the user picks images, fonts and colors, then drags
' rectangles on a preview picture to place the menu, the video preview, the game icon, extra
' images and text items. The mouse handlers turn screen positions into image pixel coordinates and
' write them into TxtX, TxtY, TxtW and TxtH. The position buttons read those boxes into form
' fields. Text and image items are kept as finished XML lines in two list boxes. btnMake checks
' that the required values are set, copies the chosen files into the skin folder under fixed names
' and writes Skin.xml from the fields and the list entries.
Option Explicit On 
Imports System.Drawing
Imports System.IO
Partial Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Font paths use the literal "null" as the "nothing chosen" value, not an empty string or
    ''' Nothing. btnMake compares against that literal before it copies a font.
    ''' </summary>
    Dim menfont As String = "null"
    Dim NfoFont As String = "null"
    ''' <summary>
    ''' The drag rectangles are in screen coordinates, because they are built from MousePosition and
    ''' drawn with ControlPaint.DrawReversibleFrame, which works on the screen.
    ''' </summary>
    Dim selector As Rectangle
    Dim selectorold As Rectangle
    ''' <summary>
    ''' Screen position of the mouse-down that started the current drag.
    ''' </summary>
    Dim PtX As Integer
    Dim PtY As Integer
    ''' <summary>
    ''' True only between MouseDown and MouseUp on the picture. While it is set, MouseMove draws the
    ''' drag frame.
    ''' </summary>
    Dim havemouse As Boolean
    Dim colorText As String
    Dim BGimage As String
    Dim Loadimage As String
    Dim FMimage As String
    Dim Globe As Boolean
    Dim Orb As Boolean
    Dim BGaudio As Boolean = False
    Dim LSinfo As Boolean = False
    Dim smooth As Boolean = False
    Dim Rotate As Boolean = False
    Dim MenIcon As Boolean = False
    Dim Arrows As Boolean = False
    ''' <summary>
    ''' -1 marks "not placed yet". btnMake refuses to build while the menu, icon or preview still
    ''' holds -1.
    ''' </summary>
    Dim MenPosX As Integer = -1
    Dim MenPosY As Integer = -1
    Dim MenWidth As Integer = -1
    Dim MenHeight As Integer = -1
    Dim MenTxtColor As String
    Dim MenATxtColor As String
    Dim VidPosX As Integer = -1
    Dim VidPosY As Integer = -1
    Dim VidWidth As Integer = -1
    Dim VidHeight As Integer = -1
    Dim VidAudio As Boolean = False
    Dim SkinName As String = ""
    Dim Author As String
    Dim Version As Double
    Dim iconposx As Integer = -1
    Dim iconposy As Integer = -1
    Dim iconheight As Integer = -1
    Dim iconwidth As Integer = -1
    ''' <summary>
    ''' Counter used to name copied extra images img0.png, img1.png and so on. It lives only as long
    ''' as the form does.
    ''' </summary>
    Dim pix As Integer = 0
    Dim imgx As Integer
    Dim imgy As Integer
    Dim imgw As Integer
    Dim imgh As Integer
    ''' <summary>
    ''' Packs the three channels as r*65536 + g*256 + b and writes the result as zero-padded hex.
    ''' For example, r=0, g=168, b=18 gives 43026, which is A812 and pads to "00A812". Callers put
    ''' "0xFF" in front to add a fully opaque alpha byte.
    ''' </summary>
    Private Function VBHexColor(ByVal r As Long, ByVal g As Long, ByVal b As Long) As String
        ' Colors are written as 6 digit hex coded colour numbers (eg. 00A812)

        ' Now get the color code in hex format (00=color not present, FF=full)
        Return Hex(b + 256 * (g + 256 * r)).PadLeft(6, "0"c)
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Cancelling the dialog leaves the swatch and the hex box unchanged.
        If ColorDialog1.ShowDialog() <> DialogResult.OK Then Return

        TxtColor.BackColor = ColorDialog1.Color

        TxtHex.Text = "0xFF" & VBHexColor(ColorDialog1.Color.R, ColorDialog1.Color.G, ColorDialog1.Color.B)


    End Sub

    Private Sub BtnImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImage.Click
        Dim fd As OpenFileDialog
        Dim strFileName As String

        ' Every file picker shares OpenFileDialog1 and resets its filter. A cancelled dialog sets
        ' FileName to "", so cancelling also clears any background picked earlier.
        fd = OpenFileDialog1
        fd.Filter = "Png files|*.png"
        If fd.ShowDialog() <> DialogResult.OK Then fd.FileName = ""

        strFileName = fd.FileName
        BGimage = strFileName

        fd = Nothing

        If strFileName = "" Then
            Return
        End If


        ' The previous preview image is disposed after the new one is assigned. This releases the
        ' image that Image.FromFile loaded, and that image keeps its source file locked while it
        ' is open.
        Dim old As Image = PictureBox1.Image
        PictureBox1.Image = Image.FromFile(strFileName)
        old.Dispose()

    End Sub

    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click

        ' All five boxes must be non-empty. Only the caption text goes through
        ' SecurityElement.Escape. X, Y, alignment and color go into the attributes exactly as
        ' typed. btnMake later writes the finished line into Skin.xml unchanged.
        If TxtX.Text <> "" And TxtY.Text <> "" And TxtHex.Text <> "" And TxtText.Text <> "" And ComboBox1.Text <> "" Then
            Me.LstItems.Items.Add("<Text Left=""" & TxtX.Text & """ Top=""" & TxtY.Text & """ Align=""" & ComboBox1.Text & """ Color=""" & TxtHex.Text & """ Source=""" & System.Security.SecurityElement.Escape(TxtText.Text) & """></Text>")
        Else
            MsgBox("You must give the position, color, and string", , "Missing Information")

        End If

    End Sub

    ''' <summary>
    ''' SelectedIndex is -1 when nothing is selected, so the check skips the removal in that case.
    ''' </summary>
    Private Sub BtnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDel.Click
        If Me.LstItems.SelectedIndex >= 0 Then
            Me.LstItems.Items.RemoveAt(Me.LstItems.SelectedIndex)
        End If

    End Sub

    ''' <summary>
    ''' Only a change to TxtY refreshes the three "X: .. Y: .." labels. MouseDown sets TxtX before
    ''' TxtY, so the labels show both values. The position buttons later copy these labels as their
    ''' position text.
    ''' </summary>
    Private Sub TxtY_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtY.TextChanged
        LblcurPos1.Text = "X: " & TxtX.Text & "  Y: " & TxtY.Text
        LblCurPos2.Text = "X: " & TxtX.Text & "  Y: " & TxtY.Text
        lblcurpos3.Text = "X: " & TxtX.Text & "  Y: " & TxtY.Text
    End Sub

    Private Sub btnMenPos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenPos.Click
        ' Option Explicit is on but Option Strict is not, so the text is converted to a number for
        ' the comparison. Text that is not numeric raises an exception instead of showing the
        ' message. A drag up or to the left gives a negative size and is rejected here.
        If TxtH.Text > 0 And TxtW.Text > 0 Then
            MenPosX = CType(TxtX.Text, Integer)
            MenPosY = CType(TxtY.Text, Integer)
            MenWidth = CType(TxtW.Text, Integer)
            MenHeight = CType(TxtH.Text, Integer)
            LblMenPos2.Text = "Posistion: " & LblcurPos1.Text
            LblMensize2.Text = "Size: " & MenWidth & " X " & MenHeight
        Else
            MsgBox("The area selected is not a positive value.", , "Error")


        End If

    End Sub

    ''' <summary>
    ''' Double-clicking a prepared string copies it into the caption box for the next text item.
    ''' </summary>
    Private Sub Lststringstwo_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lststringstwo.DoubleClick
        TxtText.Text = CType(Lststringstwo.SelectedItem, String)

    End Sub

    Private Sub LstStringsone_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstStringsone.DoubleClick
        TxtText.Text = CType(LstStringsone.SelectedItem, String)

    End Sub

    ''' <summary>
    ''' Stores only the path. The file is copied when the skin is built. A cancelled pick clears the
    ''' path to "".
    ''' </summary>
    Private Sub BtnLoading_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLoading.Click
        Dim fd As OpenFileDialog
        Dim strFileName As String

        fd = OpenFileDialog1
        fd.Filter = "Png files|*.png"
        If fd.ShowDialog() <> DialogResult.OK Then fd.FileName = ""

        strFileName = fd.FileName
        Loadimage = strFileName

        fd = Nothing

    End Sub

    Private Sub btnFileM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFileM.Click
        Dim fd As OpenFileDialog
        Dim strFileName As String

        fd = OpenFileDialog1
        fd.Filter = "Png files|*.png"
        If fd.ShowDialog() <> DialogResult.OK Then fd.FileName = ""

        strFileName = fd.FileName
        FMimage = strFileName

        fd = Nothing
    End Sub

    ''' <summary>
    ''' Uses the current TxtX/TxtY point as the opposite corner from the stored menu position. For
    ''' example, a position of (40,30) and a point of (240,130) give 200 x 100. Nothing happens
    ''' while MenPosX is still -1 or 0.
    ''' </summary>
    Private Sub BtnMenSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If MenPosX > 0 Then
            If TxtX.Text > MenPosX And TxtY.Text > MenPosY Then
                MenWidth = CType(TxtX.Text, Double) - MenPosX
                MenHeight = CType(TxtY.Text, Double) - MenPosY
                LblMensize2.Text = "Size: " & MenWidth & " X " & MenHeight
            Else
                MsgBox("For Position pick the upper right corner, and pick lower left for size.", , "Error")

            End If
        End If

    End Sub
    ''' <summary>
    ''' Unlike the menu button, this shows no message when the dragged size is not positive. It
    ''' keeps the previous values.
    ''' </summary>
    Private Sub btnvidpos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnvidpos.Click
        If TxtH.Text > 0 And TxtW.Text > 0 Then
            VidPosX = CType(TxtX.Text, Integer)
            VidPosY = CType(TxtY.Text, Integer)
            LblVidPos1.Text = "Posistion: " & LblCurPos2.Text
            VidWidth = CType(TxtW.Text, Integer)
            VidHeight = CType(TxtH.Text, Integer)
            LblVidSize1.Text = "Size: " & VidWidth & " X " & VidHeight
        End If

    End Sub

    ''' <summary>
    ''' Same corner-based sizing as the menu, applied to the video preview rectangle.
    ''' </summary>
    Private Sub Btnvidsize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If VidPosX > 0 Then
            If TxtX.Text > VidPosX And TxtY.Text > VidPosY Then
                VidWidth = CType(TxtX.Text, Double) - VidPosX
                VidHeight = CType(TxtY.Text, Double) - VidPosY
                LblVidSize1.Text = "Size: " & VidWidth & " X " & VidHeight
            Else
                MsgBox("For Position pick the upper right corner, and pick lower left for size.", , "Error")
            End If
        End If
    End Sub


    ''' <summary>
    ''' Sets the normal and active menu text colors in the same "0xFF" + RRGGBB form as the text
    ''' items. btnMake requires both colors.
    ''' </summary>
    Private Sub Btntextcolor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btntextcolor.Click
        If ColorDialog1.ShowDialog() <> DialogResult.OK Then Return

        MenTxtColor = "0xFF" & VBHexColor(ColorDialog1.Color.R, ColorDialog1.Color.G, ColorDialog1.Color.B)


    End Sub

    Private Sub btnAtextcolor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAtextcolor.Click
        If ColorDialog1.ShowDialog() <> DialogResult.OK Then Return

        MenATxtColor = "0xFF" & VBHexColor(ColorDialog1.Color.R, ColorDialog1.Color.G, ColorDialog1.Color.B)


    End Sub

    ''' <summary>
    ''' start.jpg is loaded from the current directory. The four boxes are seeded with "0" so that
    ''' the numeric comparisons in the position buttons never see empty text.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PictureBox1.Image = Image.FromFile("start.jpg")
        TxtX.Text = "0"
        TxtY.Text = "0"
        TxtH.Text = "0"
        TxtW.Text = "0"


    End Sub

    Private Sub btnMake_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMake.Click

        ' Or is not short-circuiting, but every operand here is a plain comparison, so the result
        ' is the same.
        If TxtSName.Text = "" Or TxtAuthor.Text = "" Or TxtVersion.Text = "" Then
            MsgBox("Please Enter Name, Version, And Author.", , "Error")
            Return
        End If

        ' The color fields start as Nothing. In VB, Nothing = "" is True, so an unpicked color
        ' fails this check.
        If MenTxtColor = "" Or MenATxtColor = "" Then
            MsgBox("Please Select colors for the menu items.", , "Choose Colors")
            Return
        End If
        ' Only the X position and the height are tested for each area. Each position button sets
        ' both together, so one -1 means the area was never placed.
        If MenPosX = -1 Or MenHeight = -1 Or iconposx = -1 Or iconheight = -1 Or VidPosX = -1 Or VidHeight = -1 Then
            MsgBox("Make Sure you've selected the size and placement for the menu, icon, and preview", , "Error")

            Return
        End If


        If RBGlobe.Checked = True Then
            Globe = True
        Else
            Globe = False
        End If


        If RBorb.Checked = True Then
            Orb = True
        Else
            Orb = False
        End If

        If RBbgaudio.Checked = True Then
            BGaudio = True
        Else
            BGaudio = False
        End If


        If RBLS.Checked = True Then
            LSinfo = True
        Else
            LSinfo = False
        End If
        If RBSmooth.Checked = True Then
            smooth = True
        Else
            smooth = False
        End If

        If RBVidAudio.Checked = True Then
            VidAudio = True
        Else
            VidAudio = False
        End If

        If RBrotate.Checked = True Then
            Rotate = True
        Else
            Rotate = False
        End If

        If RBIcon.Checked = True Then
            MenIcon = True
        Else
            MenIcon = False
        End If
        ' ShowArrows is written as the opposite of the RBArrows checked state. For example, a
        ' checked box gives ShowArrows="False".
        If RBArrows.Checked = True Then
            Arrows = False
        Else
            Arrows = True
        End If

        SkinName = TxtSName.Text
        Author = TxtAuthor.Text
        ' TxtVersion's TextChanged handler keeps the box numeric or empty, and the empty case
        ' returned earlier, so the conversion receives numeric text.
        Version = CType(TxtVersion.Text, Double)


        If Not Directory.Exists("C:\UnleashXSkins\") Then
            Directory.CreateDirectory("C:\UnleashXSkins\")
        End If

        If Not Directory.Exists("C:\UnleashXSkins\" & SkinName) Then
            Directory.CreateDirectory("C:\UnleashXSkins\" & SkinName)
        End If
        ' Each image is copied only if its stored path names an existing file. An existing target
        ' is deleted first because File.Copy without the overwrite flag fails when the destination
        ' exists.
        If File.Exists(FMimage) Then
            If File.Exists("C:\UnleashXSkins\" & SkinName & "\fmbg.png") Then
                File.Delete("C:\UnleashXSkins\" & SkinName & "\fmbg.png")
            End If
            File.Copy(FMimage, "C:\UnleashXSkins\" & SkinName & "\fmbg.png")
        End If
        If File.Exists(BGimage) Then
            If File.Exists("C:\UnleashXSkins\" & SkinName & "\bg.png") Then
                File.Delete("C:\UnleashXSkins\" & SkinName & "\bg.png")
            End If
            File.Copy(BGimage, "C:\UnleashXSkins\" & SkinName & "\bg.png")


        End If

        If File.Exists(Loadimage) Then
            If File.Exists("C:\UnleashXSkins\" & SkinName & "\load.png") Then
                File.Delete("C:\UnleashXSkins\" & SkinName & "\load.png")
            End If
            File.Copy(Loadimage, "C:\UnleashXSkins\" & SkinName & "\load.png")
        End If

        ' CreateText replaces any earlier Skin.xml in this folder. Only the skin name and author
        ' are escaped. The other values are written as they are stored.
        Dim twfw As TextWriter = File.CreateText("C:\UnleashXSkins\" & SkinName & "\Skin.xml")
        twfw.WriteLine("<Skin Name=""" & System.Security.SecurityElement.Escape(SkinName) & """>")
        twfw.WriteLine("<Information>")

        twfw.WriteLine("<Author>" & System.Security.SecurityElement.Escape(Author) & "</Author>")
        twfw.WriteLine("<Copyright>" & Year(Today) & " Skinned by Sketchy Skinner</Copyright>")
        twfw.WriteLine("<Version>" & Version & "</Version>")
        twfw.WriteLine("</Information>")
        twfw.WriteLine("<Main globe=""" & Globe.ToString & """ Orb=""" & Orb.ToString & """>")


        ' The info font is copied and referenced only when a real path was chosen. When it was
        ' not, the InfoFont element is left out entirely.
        If NfoFont <> "null" And File.Exists(NfoFont) Then
            If File.Exists("C:\UnleashXSkins\" & SkinName & "\info.xpr") Then
                File.Delete("C:\UnleashXSkins\" & SkinName & "\info.xpr")
            End If
            File.Copy(NfoFont, "C:\UnleashXSkins\" & SkinName & "\info.xpr")
            twfw.WriteLine("<InfoFont>info.xpr</InfoFont>")
        End If

        twfw.WriteLine("<Background EnableAudio=""" & BGaudio.ToString & """>bg.png</Background>")

        twfw.WriteLine("<Menu smooth=""" & smooth.ToString & """ ShowArrows=""" & Arrows.ToString & """ ShowIcon=""" & MenIcon.ToString & """ Rotate=""" & Rotate.ToString & """>")
        ' Width and height come straight from the drag or the corner sizing, in image pixel units.
        twfw.WriteLine("<Position left=""" & MenPosX & """ Top=""" & MenPosY & """ Width=""" & MenWidth & """ Height=""" & MenHeight & """ />")
        twfw.WriteLine("<Preview EnableAudio=""" & VidAudio.ToString & """ left=""" & VidPosX & """ Top=""" & VidPosY & """ Width=""" & VidWidth & """ Height=""" & VidHeight & """ />")

        ' The Font element is written inside Menu and only when a menu font was copied.
        If menfont <> "null" And File.Exists(menfont) Then
            If File.Exists("C:\UnleashXSkins\" & SkinName & "\menu.xpr") Then
                File.Delete("C:\UnleashXSkins\" & SkinName & "\menu.xpr")
            End If
            File.Copy(menfont, "C:\UnleashXSkins\" & SkinName & "\menu.xpr")
            twfw.WriteLine("<Font>menu.xpr</Font>")

        End If

        twfw.WriteLine("</Menu>")

        ' Text items are written in list order. Each entry is already a complete XML element built
        ' by BtnAdd_Click.
        Dim ss As Integer = 0
        While ss < LstItems.Items.Count
            twfw.WriteLine(LstItems.Items.Item(ss))
            ss = ss + 1

        End While

        ' Image entries come from BtnIMGAdd_Click. Their files were copied into the skin folder
        ' when each entry was added.
        Dim mss As Integer = 0
        While mss < LstIMG.Items.Count
            twfw.WriteLine(LstIMG.Items.Item(mss))
            mss = mss + 1

        End While


        ' The game icon always gets its own Image element with the stored rectangle. The preview
        ' image element carries no position attributes.
        twfw.WriteLine("<Image Top=""" & iconposy & """ Left=""" & iconposx & """ width=""" & iconwidth & """ Height=""" & iconheight & """ Source=""GameIcon""/>")
        twfw.WriteLine("<Image Source=""GamePreview""/>")

        twfw.WriteLine("</Main>")
        twfw.WriteLine("<FileManager>")
        twfw.WriteLine("<Background>fmbg.png</Background>")
        twfw.WriteLine("</FileManager>")

        twfw.WriteLine("<LoadingScreen ShowInfo=""" & LSinfo.ToString & """>")
        twfw.WriteLine("<Background>load.png</Background>")
        twfw.WriteLine("</LoadingScreen>")
        twfw.WriteLine("<ColorScheme>")
        twfw.WriteLine("<MENU_TEXTCOLOR>" & MenTxtColor & "</MENU_TEXTCOLOR>")
        twfw.WriteLine("<MENU_ACTIVETEXTCOLOR>" & MenATxtColor & "</MENU_ACTIVETEXTCOLOR>")
        twfw.WriteLine("</ColorScheme>")
        twfw.WriteLine("</Skin>")
        twfw.Close()

        ' The form keeps all of its state, so building again overwrites the same folder.
        MsgBox("Skin created successfully in " & "C:\UnleashXSkins\" & SkinName & "\" & " !", , "Creation Successful!")



    End Sub

    ''' <summary>
    ''' Stores the icon rectangle. A non-positive size silently keeps the old values.
    ''' </summary>
    Private Sub btniconpos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btniconpos.Click
        If TxtH.Text > 0 And TxtW.Text > 0 Then
            iconposx = CType(TxtX.Text, Integer)
            iconposy = CType(TxtY.Text, Integer)
            lbliconpos1.Text = "Posistion: " & lblcurpos3.Text
            iconwidth = CType(TxtW.Text, Integer)
            iconheight = CType(TxtH.Text, Integer)
            lbliconsize1.Text = "Size: " & iconwidth & " X " & iconheight
        End If

    End Sub

    ''' <summary>
    ''' This handler and the similar ones below flip their option's Checked state on each click.
    ''' </summary>
    Private Sub RBglobe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If RBGlobe.Checked = False Then
            RBGlobe.Checked = True
        Else
            RBGlobe.Checked = False
        End If
    End Sub

    Private Sub RBorb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If RBorb.Checked = False Then
            RBorb.Checked = True
        Else
            RBorb.Checked = False
        End If
    End Sub

    Private Sub RBbgaudio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If RBbgaudio.Checked = False Then
            RBbgaudio.Checked = True
        Else
            RBbgaudio.Checked = False
        End If
    End Sub

    Private Sub RBls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If RBLS.Checked = False Then
            RBLS.Checked = True
        Else
            RBLS.Checked = False
        End If
    End Sub

    Private Sub RbSmooth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If RBSmooth.Checked = False Then
            RBSmooth.Checked = True
        Else
            RBSmooth.Checked = False
        End If
    End Sub

    Private Sub RBicon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub RBicon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If RBIcon.Checked = False Then
            RBIcon.Checked = True
        Else
            RBIcon.Checked = False
        End If
    End Sub

    Private Sub RBArrows_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub RBArrows_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If RBArrows.Checked = False Then
            RBArrows.Checked = True
        Else
            RBArrows.Checked = False
        End If
    End Sub

    Private Sub RBrotate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If RBrotate.Checked = False Then
            RBrotate.Checked = True
        Else
            RBrotate.Checked = False
        End If
    End Sub

    Private Sub RBVidaudio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub RBVidaudio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If RBVidAudio.Checked = False Then
            RBVidAudio.Checked = True
        Else
            RBVidAudio.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Maps the cursor into image pixel coordinates. Each axis is scaled by the image size divided
    ''' by 346 or 260. For example, a 640-wide image gives a ratio of about 1.85, and a cursor 100
    ''' px right of the origin becomes about 185. Assigning the Double to an Integer rounds to the
    ''' nearest whole number.
    ''' </summary>
    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove

        Dim ratiox As Double = PictureBox1.Image.Width / 346
        Dim ratioy As Double = PictureBox1.Image.Height / 260
        Dim pointx As Integer
        Dim pointy As Integer

        ' MousePosition is in screen coordinates, so the origin is found from this form's
        ' outer position plus fixed offsets. Moving PictureBox1 or changing the window frame needs
        ' these offsets changed too.
        pointx = ratiox * (MousePosition.X - (Me.Left + 12))
        pointy = ratioy * (MousePosition.Y - (Me.Top + 58))
        ToolTip.SetToolTip(PictureBox1, pointx & " X " & pointy)


        ' The rectangle is updated on every move, but it is drawn only during a drag.
        selector.Location = New Point(PtX, PtY)
        selector.Size = New Size(MousePosition.X - PtX, MousePosition.Y - PtY)

        If havemouse = True Then
            selector.Location = New Point(PtX, PtY)
            selector.Size = New Size(MousePosition.X - PtX, MousePosition.Y - PtY)
            ' Reversible frames are XOR-drawn. Redrawing the old rectangle erases it, then the new
            ' rectangle is drawn and remembered, so only one frame is visible at a time.
            ControlPaint.DrawReversibleFrame(selectorold, Color.Empty, FrameStyle.Thick)
            ControlPaint.DrawReversibleFrame(selector, Color.Empty, FrameStyle.Thick)
            selectorold = selector

        End If

    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        MsgBox("UnleashX Sketchy Skinner" & vbCr & "By Sam Porter, report bugs to sam.porter@mail.example" & vbCr & "Version Beta 1.1 2004", , "About Sketchy Skinner")

    End Sub
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        ' End stops the program immediately, without the form's closing events.
        If MsgBox("Are you sure you want to quit?" & vbCr & "you will lose all work since your last build!", MsgBoxStyle.OkCancel, "Quit?") = MsgBoxResult.Ok Then
            End


        End If

    End Sub

    ''' <summary>
    ''' The drag start is kept in screen coordinates for the frame, and in image coordinates in
    ''' TxtX/TxtY for the position buttons.
    ''' </summary>
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown

        havemouse = True

        PtY = MousePosition.Y
        PtX = MousePosition.X

        Dim ratiox As Double = PictureBox1.Image.Width / 346
        Dim ratioy As Double = PictureBox1.Image.Height / 260
        Dim pointx As Integer
        Dim pointy As Integer

        pointx = ratiox * (MousePosition.X - (Me.Left + 12))
        pointy = ratioy * (MousePosition.Y - (Me.Top + 58))
        TxtX.Text = pointx
        TxtY.Text = pointy

    End Sub

    ''' <summary>
    ''' Width and height are the release point minus the start in TxtX/TxtY. For example, a press at
    ''' (50,40) and a release at (150,100) give W=100 and H=60. Dragging up or to the left gives
    ''' negative values, which the position buttons reject.
    ''' </summary>
    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp

        havemouse = False

        Dim ratiox As Double = PictureBox1.Image.Width / 346
        Dim ratioy As Double = PictureBox1.Image.Height / 260
        Dim pointx As Integer
        Dim pointy As Integer

        pointx = ratiox * (MousePosition.X - (Me.Left + 12))
        pointy = ratioy * (MousePosition.Y - (Me.Top + 58))
        TxtH.Text = pointy - TxtY.Text
        TxtW.Text = pointx - TxtX.Text

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click

    End Sub


    ''' <summary>
    ''' An empty or cancelled pick resets the path to the "null" literal, so btnMake leaves the info
    ''' font out.
    ''' </summary>
    Private Sub btnnfofont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnnfofont.Click
        Dim fd As OpenFileDialog
        Dim strFileName As String

        fd = OpenFileDialog1
        fd.Filter = "xpr files|*.xpr"
        If fd.ShowDialog() <> DialogResult.OK Then fd.FileName = ""

        strFileName = fd.FileName
        NfoFont = strFileName

        fd = Nothing
        TxtNfoFont.Text = strFileName
        If strFileName = "" Then
            NfoFont = "null"
        End If
    End Sub

    ''' <summary>
    ''' Same handling as the info font, for the menu font.
    ''' </summary>
    Private Sub btnmenfont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmenfont.Click
        Dim fd As OpenFileDialog
        Dim strFileName As String

        fd = OpenFileDialog1
        fd.Filter = "xpr files|*.xpr"
        If fd.ShowDialog() <> DialogResult.OK Then fd.FileName = ""

        strFileName = fd.FileName
        menfont = strFileName

        fd = Nothing
        TxtMenFont.Text = strFileName
        If strFileName = "" Then
            menfont = "null"
        End If
    End Sub

    ''' <summary>
    ''' Only fills Txtimg. BtnIMGAdd_Click copies the file and adds the entry.
    ''' </summary>
    Private Sub BtnImg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImg.Click
        Dim fd As OpenFileDialog
        Dim strFileName As String

        fd = OpenFileDialog1
        fd.Filter = "Png files|*.png"
        If fd.ShowDialog() <> DialogResult.OK Then fd.FileName = ""

        strFileName = fd.FileName

        fd = Nothing
        Txtimg.Text = strFileName

    End Sub

    ''' <summary>
    ''' An image must be copied into the skin folder at once, so a skin name is needed first.
    ''' Locking TxtSName keeps btnMake from switching to a different folder later. If the prompt is
    ''' left empty, nothing is done.
    ''' </summary>
    Private Sub BtnIMGAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnIMGAdd.Click
        If SkinName = "" Then
            SkinName = InputBox("Please enter a name for your skin.", "Name")
            If SkinName = "" Then Return
            TxtSName.Text = SkinName
            TxtSName.ReadOnly = True
        End If

        If Not Directory.Exists("C:\UnleashXSkins\") Then
            Directory.CreateDirectory("C:\UnleashXSkins\")
        End If

        If Not Directory.Exists("C:\UnleashXSkins\" & SkinName) Then
            Directory.CreateDirectory("C:\UnleashXSkins\" & SkinName)
        End If

        ' Opacity, position and size are taken as they stand when Add is clicked. The rectangle
        ' comes from the last Btnimgpos_Click, and opacity is whatever TxtIMGO holds, including
        ' "".
        If File.Exists(Txtimg.Text) Then
            If File.Exists("C:\UnleashXSkins\" & SkinName & "\img" & pix & ".png") Then
                File.Delete("C:\UnleashXSkins\" & SkinName & "\img" & pix & ".png")
            End If
            File.Copy(Txtimg.Text, "C:\UnleashXSkins\" & SkinName & "\img" & pix & ".png")


            LstIMG.Items.Add("<Image Opacity=""" & TxtIMGO.Text & """ Top=""" & imgy & """ Left=""" & imgx & """ Width=""" & imgw & """ Height=""" & imgh & """>img" & pix & ".png</Image>")

        End If

        ' The counter advances on every click that gets this far, even when no file was copied.
        ' File names stay unique within a session but can skip numbers.
        pix = pix + 1


    End Sub

    ''' <summary>
    ''' Saves the dragged rectangle for the next image added. A non-positive size leaves the
    ''' previous rectangle in place.
    ''' </summary>
    Private Sub Btnimgpos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnimgpos.Click
        If TxtH.Text > 0 And TxtW.Text > 0 Then
            imgy = CType(TxtY.Text, Integer)
            imgx = CType(TxtX.Text, Integer)
            imgh = CType(TxtH.Text, Integer)
            imgw = CType(TxtW.Text, Integer)
            LblIMGpos.Text = "Pos: " & imgx & ", " & imgy & " Size: " & imgw & " X " & imgh
        End If

    End Sub

    ''' <summary>
    ''' Any keystroke that leaves text that is not numeric, such as a lone "-", empties the box.
    ''' </summary>
    Private Sub TxtIMGO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtIMGO.TextChanged
        If Not IsNumeric(TxtIMGO.Text) Then
            TxtIMGO.Text = ""

        End If

    End Sub

    ''' <summary>
    ''' Keeps the version box numeric or empty, so the conversion in btnMake only sees numeric text.
    ''' </summary>
    Private Sub TxtVersion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtVersion.TextChanged
        If Not IsNumeric(TxtVersion.Text) Then
            TxtVersion.Text = ""

        End If
    End Sub
End Class
