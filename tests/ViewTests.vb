Imports System.Reflection

''' <summary>
''' Tests the scanner form's image view by scanning a 192 by 96 page through the feeder, driving the
''' form's buttons and number fields, and then rendering the Scanner control to a bitmap to check
''' pixel colours and how much of the view the image covers. Each test calls ScanPage first, because
''' that opens the form and fills the view. The checks then read the rendered view through At,
''' AssertExtent and AssertColour. Exact colour checks rely on the page being red on its left half
''' and black on its right.
''' </summary>
Public Class ViewTests
    Inherits FormTest

    ' scans one red and black page of 192 by 96 pixels, or one a colour, into a shown view
    Private Sub ScanPage(ByVal ParamArray colours As Color())
        MakeSource("A", If(colours.Length = 0, {Color.Red}, colours))
        Open()
        Control(Of CheckBox)("enableFeeder").Checked = True
        Click("scanButton")
    End Sub

    Private Function View() As Bitmap
        ' Renders the whole control, so pixel coordinates count from its top-left corner, and each
        ' call shows the view's current state.
        Dim shot As New Bitmap(Scanner.Width, Scanner.Height)
        Scanner.DrawToBitmap(shot, New Rectangle(0, 0, Scanner.Width, Scanner.Height))
        Return shot
    End Function

    Private Function At(ByVal x As Integer, ByVal y As Integer) As Color
        Return View().GetPixel(x, y)
    End Function

    ' the width and height that the image takes in the view from its corner, give or take a pixel at its edge
    Private Sub AssertExtent(ByVal width As Integer, ByVal height As Integer)
        Dim shot As Bitmap = View()
        ' The bottom-right pixel is taken as the background colour, so that corner must lie
        ' outside the image.
        Dim background As Integer = shot.GetPixel(shot.Width - 1, shot.Height - 1).ToArgb()
        Dim seenWidth As Integer = 0, seenHeight As Integer = 0
        ' Walks along row 2 and down column 2 until it meets the background.
        While seenWidth < shot.Width AndAlso shot.GetPixel(seenWidth, 2).ToArgb() <> background
            seenWidth += 1
        End While
        While seenHeight < shot.Height AndAlso shot.GetPixel(2, seenHeight).ToArgb() <> background
            seenHeight += 1
        End While
        ' One extra pixel is allowed for rounding at the image's edge.
        Assert.InRange(seenWidth, width, width + 1)
        Assert.InRange(seenHeight, height, height + 1)
    End Sub

    Private Sub AssertColour(ByVal expected As Color, ByVal actual As Color)
        ' Each channel may differ by up to 2, and alpha is not compared.
        Assert.InRange(actual.R - expected.R, -2, 2)
        Assert.InRange(actual.G - expected.G, -2, 2)
        Assert.InRange(actual.B - expected.B, -2, 2)
    End Sub

    <Fact>
    Public Sub RotateButtonsTurnTheViewFurtherAndTheTrackBarSetsTheAngle()
        ScanPage()
        Assert.Equal(Color.Red.ToArgb(), At(48, 48).ToArgb())
        Click("rotate90Button")
        AssertExtent(96, 192)
        Assert.Equal(Color.Red.ToArgb(), At(48, 48).ToArgb())
        Assert.Equal(Color.Black.ToArgb(), At(48, 144).ToArgb())
        Click("rotate180Button")
        Assert.Equal(Color.Black.ToArgb(), At(48, 48).ToArgb())
        Assert.Equal(Color.Red.ToArgb(), At(48, 144).ToArgb())
        Click("rotate270Button")
        AssertExtent(192, 96)
        Assert.Equal(Color.Red.ToArgb(), At(144, 48).ToArgb())
        Dim bar As TrackBar = Control(Of TrackBar)("trackBar1")
        bar.Value = 90
        ' Setting Value does not raise Scroll, so the protected OnScroll is invoked to apply the
        ' angle as a user drag would.
        GetType(TrackBar).GetMethod("OnScroll", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(bar, {EventArgs.Empty})
        Assert.Equal(Color.Red.ToArgb(), At(48, 48).ToArgb())
        Assert.Equal(Color.Black.ToArgb(), At(48, 144).ToArgb())
    End Sub

    <Fact>
    Public Sub ZoomButtonsScaleTheOriginalOrFitTheWindow()
        ScanPage()
        For Each zoom As Integer In {25, 33, 50, 75, 100, 150, 200}
            Click("zoom" & zoom & "Button")
            ' Integer division truncates, so for example zoom 33 expects 192*33\100 = 63 by
            ' 96*33\100 = 31.
            AssertExtent(192 * zoom \ 100, 96 * zoom \ 100)
        Next
        Click("fitButton")
        AssertExtent(Scanner.ClientSize.Width, Scanner.ClientSize.Height)
        Click("ratioButton")
        ' Keeping the 2:1 ratio makes the height half the fitted width.
        AssertExtent(Scanner.ClientSize.Width, Scanner.ClientSize.Width \ 2)
    End Sub

    <Fact>
    Public Sub UserDefineZoomsByThePercentGiven()
        ScanPage()
        Click("zoom25Button")
        Control(Of NumericUpDown)("userDefineNumericUpDown").Value = 150
        ' Starting from 25% shows the typed value replaces the zoom: 150% of 192 by 96 is 288 by
        ' 144.
        AssertExtent(288, 144)
    End Sub

    <Fact>
    Public Sub LeftAndTopMoveTheImageInTheView()
        ScanPage()
        Control(Of NumericUpDown)("leftLocation").Value = 10
        Control(Of NumericUpDown)("topLocation").Value = 20
        Dim background As Integer = At(Scanner.Width - 1, Scanner.Height - 1).ToArgb()
        ' The image starts at (10, 20), so x = 5 lies left of it and y = 15 above it, while x =
        ' 200 is still inside, since 10 + 192 = 202.
        Assert.Equal(background, At(5, 25).ToArgb())
        Assert.Equal(background, At(15, 15).ToArgb())
        Assert.Equal(Color.Red.ToArgb(), At(15, 25).ToArgb())
        Assert.Equal(Color.Black.ToArgb(), At(200, 25).ToArgb())
    End Sub

    <Fact>
    Public Sub EachSetButtonAdjustsTheViewByItsValueAlone()
        ScanPage(Color.FromArgb(200, 100, 50))
        ' Each adjustment is undone by applying its neutral value, so every expected colour
        ' derives from 200, 100, 50 alone.
        Dim adjust = Function(name As String, value As Decimal, neutral As Decimal) As Color
                         Control(Of NumericUpDown)(name).Value = value
                         Click(name & "Button")
                         Dim seen As Color = At(48, 48)
                         Control(Of NumericUpDown)(name).Value = neutral
                         Click(name & "Button")
                         Return seen
                     End Function
        ' Brightness 0.2 adds about 51 per channel, while contrast 2 doubles the distance from
        ' 128: (100-128)*2+128 = 72, and 50 clamps to 0.
        AssertColour(Color.FromArgb(251, 151, 101), adjust("brightness", 0.2D, 0))
        AssertColour(Color.FromArgb(255, 72, 0), adjust("contrast", 2, 1))
        ' The grey matches 0.2126*200 + 0.7152*100 + 0.0722*50 ≈ 118, and gamma 2 gives 200²/255 ≈
        ' 157.
        AssertColour(Color.FromArgb(118, 118, 118), adjust("saturation", 0, 1))
        AssertColour(Color.FromArgb(157, 39, 10), adjust("gamma", 2, 1))
        Dim turned As Color = adjust("hue", 120, 0)
        Assert.True(turned.G > turned.R AndAlso turned.G > turned.B, turned.ToString())
        AssertColour(Color.FromArgb(200, 100, 50), At(48, 48))
    End Sub

    <Fact>
    Public Sub UpdateWritesTheViewIntoThePageAndOtherChangesAreDroppedOnLeaving()
        ScanPage(Color.Red, Color.Blue)
        Click("rotate90Button")
        Control(Of NumericUpDown)("brightness").Value = 0.2D
        Click("brightnessButton")
        Click("updateButton")
        Click("rotate180Button")
        Dim page As NumericUpDown = Control(Of NumericUpDown)("pageNumericUpDown")
        page.Value = 2
        Click("goToPageButton")
        Assert.Equal(Color.Blue.ToArgb(), At(48, 48).ToArgb())
        page.Value = 1
        Click("goToPageButton")
        ' The update wrote the 90° turn into the page, while the later 180° turn was dropped on
        ' leaving it.
        Assert.Equal(New Size(96, 192), Pages(0).Size)
        ' Red and black, each brightened by 51 with clamping at 255.
        AssertColour(Color.FromArgb(255, 51, 51), At(48, 48))
        AssertColour(Color.FromArgb(51, 51, 51), At(48, 144))
    End Sub
End Class
