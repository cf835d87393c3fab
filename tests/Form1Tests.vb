Imports System.Drawing
Imports System.IO
Imports Xunit

' Drives the real Form1 under Mono and Xvfb. xdotool gives a window focus and moves, clicks and types
' as a user does; a Timer answers each modal dialog that a button opens, in turn. The tests run in the
' folder of the built files, so start.jpg is found and skins land there (see README).
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly f As New Form1
    Private ReadOnly png As String = Path.GetFullPath("pick.png")

    Public Sub New()
        Dim b As New Bitmap(20, 10)
        b.Save(png, Imaging.ImageFormat.Png)
        f.Show()
        Xdo("windowfocus --sync " & f.Handle.ToString())
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
    End Sub

    Private Shared Sub Pump()
        For i = 1 To 10
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Next
    End Sub

    Private Shared Sub Xdo(args As String)
        Process.Start("xdotool", args).WaitForExit()
        Pump()
    End Sub

    ' Runs act and answers the dialogs that it opens, one answer a dialog, in order.
    Private Sub Answer(act As Action, answers As Action(Of Form)())
        Dim seen As New List(Of Form)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each d As Form In Application.OpenForms
                                   If d IsNot f AndAlso d.Visible AndAlso Not seen.Contains(d) AndAlso seen.Count < answers.Length Then
                                       seen.Add(d)
                                       Xdo("windowfocus --sync " & d.Handle.ToString())
                                       answers(seen.Count - 1)(d)
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        act()
        t.Dispose()
        Assert.Equal(answers.Length, seen.Count)
    End Sub

    ' Clicks a button on its own tab, as a user must.
    Private Sub Press(b As Button, ParamArray answers As Action(Of Form)())
        If TypeOf b.Parent Is TabPage Then f.TabControl1.SelectedTab = b.Parent
        Answer(AddressOf b.PerformClick, answers)
    End Sub

    Private Shared Function Click(text As String) As Action(Of Form)
        Return Sub(d) d.Controls.OfType(Of Button)().First(Function(b) b.Text = text).PerformClick()
    End Function

    ' A message box whose message holds text, closed with OK.
    Private Shared Function Said(text As String) As Action(Of Form)
        Return Sub(d)
                   Assert.Contains(text, CStr(d.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(d)))
                   Click("OK")(d)
               End Sub
    End Function

    ' The file dialog, given a file name and Open.
    Private Shared Function Pick(file As String) As Action(Of Form)
        Return Sub(d)
                   d.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.Text = "").Text = file
                   Click("Open")(d)
               End Sub
    End Function

    ' The colour dialog, with red, green and blue typed into their boxes (the right column) and OK.
    Private Shared Function Colour(r As Integer, g As Integer, b As Integer) As Action(Of Form)
        Return Sub(d)
                   Dim boxes = d.Controls.OfType(Of TextBox)().OrderBy(Function(x) x.Left).ThenBy(Function(x) x.Top).Skip(3).ToList()
                   For i = 0 To 2
                       boxes(i).Focus()
                       Pump()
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
    Public Sub Text_tab_colour()
        Press(f.Button1, Colour(0, 168, 18))
        Assert.Equal("0xFF00A812", f.TxtHex.Text)
        Press(f.BtnImage, Pick(png))
        Assert.Equal(New Size(20, 10), f.PictureBox1.Image.Size)
        Press(f.btnMake, Said("Please Enter Name"))
        Answer(AddressOf f.MenuItem4.PerformClick, {Click("Cancel")})
        f.TabControl1.SelectedTab = f.TabPage5
        Press(f.BtnIMGAdd, Sub(d)
                             d.Controls.OfType(Of TextBox).First().Text = "Imgs"
                             Click("OK")(d)
                         End Sub)
        Assert.Equal("Imgs", f.TxtSName.Text)
    End Sub
    <Fact>
    Public Sub Dragging_on_the_picture_selects_an_area_in_image_pixels()
        ' The handlers place the picture at 12, 58 from the window's corner; 640 x 480 shown in 346 x 260.
        Dim x = f.Left + 12, y = f.Top + 58
        Xdo($"mousemove {x + 150} {y + 150}")
        Threading.Thread.Sleep(300)
        Pump()
        Xdo($"mousemove {x + 100} {y + 50} mousedown 1")
        Xdo($"mousemove {x + 150} {y + 100}")
        Xdo($"mousemove {x + 200} {y + 150} mouseup 1")
        Assert.Equal({"185", "92", "185", "185"}, {f.TxtX.Text, f.TxtY.Text, f.TxtH.Text, f.TxtW.Text})
        Assert.Equal({"X: 185  Y: 92", "X: 185  Y: 92", "X: 185  Y: 92"}, {f.LblcurPos1.Text, f.LblCurPos2.Text, f.lblcurpos3.Text})
    End Sub
End Class
