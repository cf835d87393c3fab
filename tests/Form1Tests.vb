Imports System.Drawing
Imports System.IO
Imports Xunit

' Drives the real Form1 under Mono and Xvfb. xdotool gives a window focus and moves, clicks and types
' as a user does; a Timer answers each modal dialog that a button opens, in turn. The tests run in the
' folder of the built files, so start.jpg is found and skins land there (see README).
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds this class anew for each test, so every test starts from a fresh, unshown
    ''' Form1, and Dispose closes it afterwards.
    ''' </summary>
    Private ReadOnly f As New Form1
    ''' <summary>
    ''' The full paths are what the file pickers are expected to leave in the form's text boxes, as
    ''' the font and image tests assert.
    ''' </summary>
    Private ReadOnly png As String = Path.GetFullPath("pick.png")
    Private ReadOnly font As String = Path.GetFullPath("font.xpr")

    ''' <summary>
    ''' The 20 x 10 picture differs from the form's blank 640 x 480 one, so a test can tell whether
    ''' it was really loaded. The font file holds the four characters "font", which the copies are
    ''' later compared against.
    ''' </summary>
    Public Sub New()
        Dim b As New Bitmap(20, 10)
        b.Save(png, Imaging.ImageFormat.Png)
        File.WriteAllText(font, "font")
        ' Mono's file dialog reopens in the folder last used (~/.mono/mwf_config), and where that folder is
        ' gone it shows an error box that no test answers; so it starts in the tests' own folder.
        f.OpenFileDialog1.InitialDirectory = Path.GetDirectoryName(png)
        ' Input from xdotool goes to the focused window, so the form is shown and focused before
        ' any test drives it.
        f.Show()
        Focus(f)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Pumping after the dispose lets the window's closing messages be handled before the next
        ' test builds its own form.
        f.Dispose()
        Pump()
    End Sub

    ''' <summary>
    ''' The tests have no message loop of their own. Ten rounds of DoEvents, 20 ms apart (about 200
    ''' ms), let queued paint, input and timer messages reach their handlers on this thread.
    ''' </summary>
    Private Shared Sub Pump()
        For i = 1 To 10
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Next
    End Sub

    Private Shared Sub Xdo(args As String)
        ' Waiting for xdotool to exit, then pumping, means the form has handled the events before
        ' the caller's next step or assertion.
        Process.Start("xdotool", args).WaitForExit()
        Pump()
    End Sub

    Private Shared Sub Focus(w As Form)
        ' The form's Handle is passed as the window id that xdotool takes. With --sync, xdotool
        ' waits until the focus has actually moved.
        Xdo("windowfocus --sync " & w.Handle.ToString())
    End Sub

    ' Runs act and answers the dialogs that it opens, one answer a dialog, in order; then gives the form
    ' its focus back, as a window manager does.
    Private Sub Answer(act As Action, answers As Action(Of Form)())
        ' Each answered dialog is recorded here, so one that is still open on the next tick is not
        ' answered again. The count also caps how many dialogs are answered.
        Dim seen As New List(Of Form)
        ' The ticks are handled while act blocks inside a dialog's modal loop. For example, a
        ' click that opens a colour dialog and then a message box gets answers(0) on one tick and
        ' answers(1) on a later one.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each d As Form In Application.OpenForms
                                   If d IsNot f AndAlso d.Visible AndAlso Not seen.Contains(d) AndAlso seen.Count < answers.Length Then
                                       seen.Add(d)
                                       Focus(d)
                                       ' The dialog has just been added, so seen.Count - 1 is its
                                       ' position in the order of opening and picks its answer.
                                       answers(seen.Count - 1)(d)
                                       ' Only one dialog is handled per tick. The next is looked
                                       ' for only after this one has closed and act has gone on.
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        ' act returns only once its click handler has finished, which is after every dialog it
        ' opened has been closed.
        act()
        ' The timer is disposed at once so it cannot answer dialogs opened by a later call.
        t.Dispose()
        If answers.Length > 0 Then Focus(f)
        ' This also makes a Press with no answers assert that no dialog opened at all.
        Assert.Equal(answers.Length, seen.Count)
    End Sub

    ' Clicks a button on its own tab, as a user must.
    Private Sub Press(b As Button, ParamArray answers As Action(Of Form)())
        ' Buttons that are not on a tab page are clicked where they stand.
        If TypeOf b.Parent Is TabPage Then f.TabControl1.SelectedTab = b.Parent
        Answer(AddressOf b.PerformClick, answers)
    End Sub

    Private Shared Function Click(text As String) As Action(Of Form)
        ' First throws when the dialog has no button with exactly this text.
        Return Sub(d) d.Controls.OfType(Of Button)().First(Function(b) b.Text = text).PerformClick()
    End Function

    ' A message box whose message holds text, closed with the button given.
    Private Shared Function Said(text As String, Optional button As String = "OK") As Action(Of Form)
        Return Sub(d)
                   ' The message is read from the private field msgbox_text of the box's form, so
                   ' this works only with a message box that has that field.
                   Assert.Contains(text, CStr(d.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(d)))
                   Click(button)(d)
               End Sub
    End Function

    ' The input box, given text and OK.
    Private Shared Function Typed(text As String) As Action(Of Form)
        Return Sub(d)
                   ' The input box is taken to have one text box, or to have the answer's box
                   ' first among its controls.
                   d.Controls.OfType(Of TextBox)().First().Text = text
                   Click("OK")(d)
               End Sub
    End Function

    ' The file dialog, given a file name and Open.
    Private Shared Function Pick(file As String) As Action(Of Form)
        Return Sub(d)
                   ' Only a control whose type is exactly ComboBox and that can be typed into is
                   ' taken. Subclasses and drop-down-only lists are passed over.
                   d.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle <> ComboBoxStyle.DropDownList).Text = file
                   Click("Open")(d)
               End Sub
    End Function

    ' The colour dialog, with red, green and blue typed into their boxes (the right column) and OK.
    Private Shared Function Colour(r As Integer, g As Integer, b As Integer) As Action(Of Form)
        Return Sub(d)
                   ' Sorting by Left and then Top puts the left column first, each column from top
                   ' to bottom. Skipping its three boxes leaves red, green and blue in that order.
                   Dim boxes = d.Controls.OfType(Of TextBox)().OrderBy(Function(x) x.Left).ThenBy(Function(x) x.Top).Skip(3).ToList()
                   For i = 0 To 2
                       boxes(i).Focus()
                       Pump()
                       ' Selecting all first makes the typed digits replace the box's old value
                       ' instead of adding to it. The digits go through xdotool as keystrokes, not
                       ' through Text.
                       boxes(i).SelectAll()
                       Xdo("type " & {r, g, b}(i))
                   Next
                   Click("OK")(d)
               End Sub
    End Function

    <Fact>
    Public Sub Opens_with_its_title_icon_blank_picture_and_empty_selection()
        Assert.Contains("Skinner", f.Text)
        Assert.Equal(New Size(16, 16), f.Icon.Size)
        Assert.Equal(New Size(640, 480), f.PictureBox1.Image.Size)
        Assert.Equal({"0", "0", "0", "0"}, {f.TxtX.Text, f.TxtY.Text, f.TxtH.Text, f.TxtW.Text})
    End Sub

    <Fact>
    Public Sub Dragging_on_the_picture_selects_an_area_in_image_pixels()
        ' Another window has had the focus last, so none of this program's windows is active.
        Using other As New Form
            other.Show()
            Focus(other)
        End Using
        Pump()
        ' The drag below therefore starts while none of the program's windows is active.
        Assert.Null(Form.ActiveForm)
        ' The handlers place the picture at 12, 58 from the window's corner; 640 x 480 shown in 346 x 260.
        Dim x = f.Left + 12, y = f.Top + 58
        ' The pointer is moved in, left for 300 ms and pumped before the drag starts.
        Xdo($"mousemove {x + 150} {y + 150}")
        Threading.Thread.Sleep(300)
        Pump()
        ' The drag runs from 100, 50 to 200, 150 inside the picture. X: 100 x 640 / 346 = 184.97,
        ' giving 185. Y: 50 x 480 / 260 = 92.3, giving 92. The width is 100 x 640 / 346, giving
        ' 185, and the height is 100 x 480 / 260 = 184.6, giving 185.
        Xdo($"mousemove {x + 100} {y + 50} mousedown 1")
        Xdo($"mousemove {x + 150} {y + 100}")
        Xdo($"mousemove {x + 200} {y + 150} mouseup 1")
        Assert.Equal({"185", "92", "185", "185"}, {f.TxtX.Text, f.TxtY.Text, f.TxtH.Text, f.TxtW.Text})
        ' All three position labels show the drag's start point, not where the pointer ended.
        Assert.Equal({"X: 185  Y: 92", "X: 185  Y: 92", "X: 185  Y: 92"}, {f.LblcurPos1.Text, f.LblCurPos2.Text, f.lblcurpos3.Text})
    End Sub

    ' The selection, as the picture's mouse handlers leave it.
    Private Sub Area(x As Integer, y As Integer, h As Integer, w As Integer)
        ' The integers become text through an implicit conversion. Height comes before width, so
        ' Area(10, 20, 30, 40) gives height 30 and width 40.
        f.TxtX.Text = x
        f.TxtY.Text = y
        f.TxtH.Text = h
        f.TxtW.Text = w
    End Sub

    ' Gives Make Skin! all that it asks for: name, version, author, both menu colours and the three areas.
    Private Sub Ready(name As String)
        f.TxtSName.Text = name
        f.TxtVersion.Text = "1.5"
        f.TxtAuthor.Text = "Tester"
        ' Red 0, green 168, blue 18 become 0xFF00A812: FF, then 00, A8 and 12 in hex.
        Press(f.Btntextcolor, Colour(0, 168, 18))
        Press(f.btnAtextcolor, Colour(255, 255, 255))
        Area(10, 20, 30, 40)
        For Each b In {f.btnMenPos, f.btniconpos, f.btnvidpos}
            ' Pressing with no answers asserts that each area button takes the selection without
            ' complaint.
            Press(b)
        Next
    End Sub

    Private Function Made(name As String) As String
        ' The success message must name the skin's folder. Skin.xml is then read back from that
        ' same path.
        Press(f.btnMake, Said("Skin created successfully in C:\UnleashXSkins\" & name & "\ !"))
        Return File.ReadAllText("C:\UnleashXSkins\" & name & "\Skin.xml")
    End Function

    Private Sub DoubleClick(list As ListBox, index As Integer)
        f.TabControl1.SelectedTab = list.Parent
        Pump()
        Dim r = list.GetItemRectangle(index)
        ' The point is 5 pixels in from the item's left edge and halfway down it, turned into
        ' screen coordinates for xdotool.
        Dim p = list.PointToScreen(New Point(r.X + 5, r.Y + r.Height \ 2))
        Xdo($"mousemove {p.X} {p.Y} click --repeat 2 1")
    End Sub

    <Fact>
    Public Sub Background_loading_and_file_manager_images_are_shown_and_copied()
        ' The pickers share one file dialog: a cancelled one must not take the file that another picked.
        Press(f.btnnfofont, Pick(font))
        ' The cancel comes right after a successful pick, so a file name is still left over in the
        ' shared dialog.
        Press(f.BtnImage, Click("Cancel"))
        Assert.Equal(New Size(640, 480), f.PictureBox1.Image.Size)
        Press(f.BtnImage, Pick(png))
        Assert.Equal(New Size(20, 10), f.PictureBox1.Image.Size)
        Press(f.BtnLoading, Pick(png))
        Press(f.btnFileM, Pick(png))
        Ready("Backgrounds")
        Made("Backgrounds")
        ' A second make over an already existing skin folder must succeed with the same message.
        Made("Backgrounds")
        For Each copy In {"bg", "load", "fmbg"}
            ' The three backgrounds must be byte-for-byte copies named bg, load and fmbg.
            Assert.Equal(File.ReadAllBytes(png), File.ReadAllBytes("C:\UnleashXSkins\Backgrounds\" & copy & ".png"))
        Next
    End Sub

    <Fact>
    Public Sub Picked_fonts_are_copied_and_named_and_a_cancelled_one_is_left_out()
        Press(f.btnnfofont, Pick(font))
        Assert.Equal(font, f.TxtNfoFont.Text)
        Press(f.btnmenfont, Click("Cancel"))
        Assert.Equal("", f.TxtMenFont.Text)
        Ready("Fonts")
        Dim xml = Made("Fonts")
        Assert.Contains("<InfoFont>info.xpr</InfoFont>", xml)
        ' "<InfoFont>" does not contain "<Font>", so this only checks that no menu font element is
        ' written.
        Assert.DoesNotContain("<Font>", xml)
        Press(f.btnmenfont, Pick(font))
        Assert.Contains("<Font>menu.xpr</Font>", Made("Fonts"))
        Assert.Equal({"font", "font"}, {File.ReadAllText("C:\UnleashXSkins\Fonts\info.xpr"), File.ReadAllText("C:\UnleashXSkins\Fonts\menu.xpr")})
    End Sub

    <Fact>
    Public Sub Main_options_set_their_attributes()
        f.RBGlobe.Checked = True
        f.RBbgaudio.Checked = True
        Ready("Options")
        Dim xml = Made("Options")
        ' Each attribute is written as True or False, following its radio button.
        Assert.Contains("<Main globe=""True"" Orb=""False"">", xml)
        Assert.Contains("<Background EnableAudio=""True"">bg.png</Background>", xml)
        Assert.Contains("<LoadingScreen ShowInfo=""False"">", xml)
        f.RBGlobe.Checked = False
        f.RBbgaudio.Checked = False
        f.RBorb.Checked = True
        f.RBLS.Checked = True
        xml = Made("Options")
        Assert.Contains("<Main globe=""False"" Orb=""True"">", xml)
        Assert.Contains("<Background EnableAudio=""False"">bg.png</Background>", xml)
        Assert.Contains("<LoadingScreen ShowInfo=""True"">", xml)
    End Sub

    <Fact>
    Public Sub Menu_tab_takes_the_selection_options_and_colours()
        ' The fresh form's selection is all zeros, which the menu area button refuses.
        Press(f.btnMenPos, Said("The area selected is not a positive value."))
        Ready("Menu")
        Assert.Equal({"Posistion: X: 10  Y: 20", "Size: 40 X 30"}, {f.LblMenPos2.Text, f.LblMensize2.Text})
        f.RBSmooth.Checked = True
        f.RBrotate.Checked = True
        f.RBArrows.Checked = True
        Dim xml = Made("Menu")
        ' The expected value is ShowArrows "False" while RBArrows is checked, and "True" once it
        ' is cleared.
        Assert.Contains("<Menu smooth=""True"" ShowArrows=""False"" ShowIcon=""False"" Rotate=""True"">", xml)
        Assert.Contains("<Position left=""10"" Top=""20"" Width=""40"" Height=""30"" />", xml)
        Assert.Contains("<MENU_TEXTCOLOR>0xFF00A812</MENU_TEXTCOLOR>", xml)
        Assert.Contains("<MENU_ACTIVETEXTCOLOR>0xFFFFFFFF</MENU_ACTIVETEXTCOLOR>", xml)
        f.RBArrows.Checked = False
        f.RBIcon.Checked = True
        Assert.Contains("<Menu smooth=""True"" ShowArrows=""True"" ShowIcon=""True"" Rotate=""True"">", Made("Menu"))
    End Sub

    <Fact>
    Public Sub Text_tab_lists_text_items_that_the_skin_holds()
        Press(f.Button1, Colour(0, 168, 18))
        Assert.Equal(Color.FromArgb(0, 168, 18).ToArgb(), f.TxtColor.BackColor.ToArgb())
        Assert.Equal("0xFF00A812", f.TxtHex.Text)
        ' Text items take their position from X and Y only, so height and width stay zero.
        Area(10, 20, 0, 0)
        DoubleClick(f.LstStringsone, 0)
        Assert.Equal("DvdTitle", f.TxtText.Text)
        Press(f.BtnAdd)
        DoubleClick(f.Lststringstwo, 1)
        f.ComboBox1.Text = "Right"
        Press(f.BtnAdd)
        f.TxtText.Text = ""
        ' With the source text empty, the add is refused and the list is left as it was.
        Press(f.BtnAdd, Said("You must give the position, color, and string"))
        f.LstItems.SelectedIndex = 0
        ' Deleting item 0, the DvdTitle line, leaves only the SoundTrack line added second.
        Press(f.BtnDel)
        Dim line = "<Text Left=""10"" Top=""20"" Align=""Right"" Color=""0xFF00A812"" Source=""SoundTrack""></Text>"
        Assert.Equal({line}, f.LstItems.Items.Cast(Of String)())
        Ready("Text")
        Assert.Contains(line, Made("Text"))
    End Sub

    <Fact>
    Public Sub Preview_and_icon_take_their_own_selections()
        Ready("Preview")
        ' Ready set all three areas to 10, 20, 30, 40. Pressing again with new areas shows that
        ' preview and icon each keep their own.
        Area(1, 2, 3, 4)
        Press(f.btnvidpos)
        Area(5, 6, 7, 8)
        Press(f.btniconpos)
        Assert.Equal({"Posistion: X: 1  Y: 2", "Size: 4 X 3", "Posistion: X: 5  Y: 6", "Size: 8 X 7"}, {f.LblVidPos1.Text, f.LblVidSize1.Text, f.lbliconpos1.Text, f.lbliconsize1.Text})
        f.RBVidAudio.Checked = True
        Dim xml = Made("Preview")
        Assert.Contains("<Preview EnableAudio=""True"" left=""1"" Top=""2"" Width=""4"" Height=""3"" />", xml)
        ' The icon's Image element lists Top before Left.
        Assert.Contains("<Image Top=""6"" Left=""5"" width=""8"" Height=""7"" Source=""GameIcon""/>", xml)
    End Sub

    <Fact>
    Public Sub Images_tab_copies_numbered_images_that_the_skin_lists()
        Press(f.BtnImg, Pick(png))
        Assert.Equal(png, f.Txtimg.Text)
        Area(10, 20, 30, 40)
        Press(f.Btnimgpos)
        Assert.Equal("Pos: 10, 20 Size: 40 X 30", f.LblIMGpos.Text)
        ' Text that is not a number empties the box. Digits are kept.
        f.TxtIMGO.Text = "5x"
        Assert.Equal("", f.TxtIMGO.Text)
        f.TxtIMGO.Text = "50"
        ' Without a skin name, the first add asks for one in an input box and then locks the name
        ' box.
        Press(f.BtnIMGAdd, Typed("Pictures"))
        Assert.Equal("Pictures", f.TxtSName.Text)
        Assert.True(f.TxtSName.ReadOnly)
        ' The second add asks for nothing. Images are numbered from 0, so the two lines name
        ' img0.png and img1.png.
        Press(f.BtnIMGAdd)
        Dim lines = {0, 1}.Select(Function(n) "<Image Opacity=""50"" Top=""20"" Left=""10"" Width=""40"" Height=""30"">img" & n & ".png</Image>").ToArray()
        Assert.Equal(lines, f.LstIMG.Items.Cast(Of String)())
        Assert.Equal(File.ReadAllBytes(png), File.ReadAllBytes("C:\UnleashXSkins\Pictures\img1.png"))
        Ready("Pictures")
        ' Joined by NewLine, the image lines must appear consecutively in Skin.xml.
        Assert.Contains(String.Join(Environment.NewLine, lines), Made("Pictures"))
    End Sub

    <Fact>
    Public Sub Make_skin_refuses_missing_input_and_writes_the_elements_in_order()
        f.TxtVersion.Text = "two"
        Assert.Equal("", f.TxtVersion.Text)
        ' Each of the three boxes is emptied in turn while the others are filled, and each time
        ' the same refusal must appear.
        For Each box In {f.TxtSName, f.TxtVersion, f.TxtAuthor}
            f.TxtSName.Text = "Order"
            f.TxtVersion.Text = "2"
            f.TxtAuthor.Text = "Tester"
            box.Text = ""
            Press(f.btnMake, Said("Please Enter Name, Version, And Author."))
        Next
        f.TxtAuthor.Text = "Tester"
        Press(f.Btntextcolor, Colour(1, 2, 3))
        Press(f.btnMake, Said("Please Select colors for the menu items."))
        Press(f.btnAtextcolor, Colour(4, 5, 6))
        Area(10, 20, 30, 40)
        ' The refusal comes back after each area is set until all three have been pressed: first
        ' with none set, then with menu only, then with menu and preview.
        For Each b In {f.btnMenPos, f.btnvidpos, f.btniconpos}
            Press(f.btnMake, Said("Make Sure you've selected the size and placement for the menu, icon, and preview"))
            Press(b)
        Next
        Dim xml = Made("Order")
        ' Each non-empty line is reduced to the text before its first space or '>'. For example,
        ' "<Author>Tester</Author>" gives "<Author". This checks the order of the elements.
        Assert.Equal({"<Skin", "<Information", "<Author", "<Copyright", "<Version", "</Information", "<Main", "<Background", "<Menu", "<Position", "<Preview", "</Menu", "<Image", "<Image", "</Main", "<FileManager", "<Background", "</FileManager", "<LoadingScreen", "<Background", "</LoadingScreen", "<ColorScheme", "<MENU_TEXTCOLOR", "<MENU_ACTIVETEXTCOLOR", "</ColorScheme", "</Skin"},
                     xml.Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries).Select(Function(l) l.Split(" "c, ">"c)(0)))
        Assert.Contains("<Skin Name=""Order"">", xml)
        Assert.Contains("<Author>Tester</Author>", xml)
        Assert.Contains("<Copyright>" & Today.Year, xml)
        Assert.Contains("<Version>2</Version>", xml)
        Assert.Contains("<MENU_TEXTCOLOR>0xFF010203</MENU_TEXTCOLOR>", xml)
    End Sub

    <Fact>
    Public Sub File_menu_shows_about_and_exit_asks_first()
        Answer(AddressOf f.MenuItem2.PerformClick, {Said("report bugs")})
        ' Cancelling the quit question must leave the form open.
        Answer(AddressOf f.MenuItem4.PerformClick, {Said("Are you sure you want to quit?", "Cancel")})
        Assert.True(f.Visible)
    End Sub
End Class
