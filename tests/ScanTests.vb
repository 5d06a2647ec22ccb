Imports System.Drawing.Imaging

Public Class ScanTests
    Inherits FormTest

    ''' <summary>
    ''' Each scan appends to the buffer, so tests that scan several times index the pages in scan
    ''' order.
    ''' </summary>
    Private Sub Scan()
        Click("scanButton")
    End Sub

    <Fact>
    Public Sub StartFillsTheListsAndSelectsTheFirstSource()
        MakeSource("Flatbed", Color.Red)
        MakeSource("Document Feeder", Color.Red)
        Open()
        ' The segmentation list has ten items, matching the ten entries of the scanner's mode
        ' table.
        Assert.Equal(10, Control(Of ComboBox)("cbopagesement").Items.Count)
        Assert.Equal(4, Control(Of ComboBox)("dPIComboBox").Items.Count)
        Assert.Equal(5, Control(Of ComboBox)("tiffCompressionComboBox").Items.Count)
        Assert.Equal(4, Control(Of ComboBox)("pixelTypeComboBox").Items.Count)
        Dim sources As ComboBox = Control(Of ComboBox)("imageSourceComboBox")
        ' Sources come in ordinal name order, so Document Feeder comes before Flatbed even though
        ' it was made second. The first source is selected at start.
        Assert.Equal({"Document Feeder", "Flatbed"}, sources.Items.Cast(Of String)())
        Assert.Equal(0, sources.SelectedIndex)
    End Sub

    <Fact>
    Public Sub ScanFromTheSelectedSourceGivesTheSheetsDpiAndPixelsAsked()
        MakeSource("A", Color.Red)
        MakeSource("B", Color.Red, Color.Lime, Color.Blue)
        Open()
        ' Index 1 is source B, the second in name order, which holds three sides.
        Control(Of ComboBox)("imageSourceComboBox").SelectedIndex = 1
        Control(Of ComboBox)("dPIComboBox").SelectedIndex = 1
        Control(Of ComboBox)("pixelTypeComboBox").SelectedIndex = 1
        ' The feeder takes every file whatever the duplex setting, so all three sides become pages
        ' and the first of them is active.
        Control(Of CheckBox)("enableFeeder").Checked = True
        Control(Of CheckBox)("enableDuplex").Checked = True
        Scan()
        Assert.Equal(3, Scanner.TotalPage)
        Assert.Equal(1, Scanner.GetActivePageNo())
        For index As Integer = 0 To 2
            Dim page As Bitmap = Pages(index)
            ' At 200 dpi a 2 by 1 inch side becomes 400 by 200 pixels. So x 100 lies in the
            ' coloured left inch and x 300 in the black right inch.
            Assert.Equal(New Size(400, 200), page.Size)
            Assert.Equal(200.0F, page.HorizontalResolution)
            Assert.Equal(PixelFormat.Format8bppIndexed, page.PixelFormat)
            Dim left As Color = page.GetPixel(100, 100)
            Assert.Equal(left.R, left.G)
            Assert.Equal(left.G, left.B)
            Assert.Equal(Color.Black.ToArgb(), page.GetPixel(300, 100).ToArgb())
        Next
        ' Grey levels come from the 299/587/114 weighting with integer division. Red gives
        ' 255*299/1000 = 76, lime 255*587/1000 = 149, and blue 255*114/1000 = 29.
        Assert.Equal({76, 149, 29}, Pages.Select(Function(page) CInt(page.GetPixel(100, 100).R)))
    End Sub

    <Fact>
    Public Sub WithoutSourcesTheListIsEmptyAndScanAddsNothing()
        Open()
        ' The test folder has no subfolders, so the list is empty and nothing is selected. The
        ' scan then has no source and adds no pages.
        Assert.Equal(0, Control(Of ComboBox)("imageSourceComboBox").Items.Count)
        Assert.Equal(-1, Control(Of ComboBox)("imageSourceComboBox").SelectedIndex)
        Scan()
        Assert.Equal(0, Scanner.TotalPage)
    End Sub

    <Fact>
    Public Sub FeederAndDuplexDecideHowManySidesAreTaken()
        MakeSource("A", Color.Red, Color.Lime, Color.Blue)
        Open()
        Scan()
        ' By default one side is taken, so page 1 is red.
        Assert.Equal(1, Scanner.TotalPage)
        Control(Of CheckBox)("enableDuplex").Checked = True
        ' Duplex takes two sides, red and lime, and appends them after the first page. The first
        ' new page, page 2, becomes active.
        Scan()
        Assert.Equal(3, Scanner.TotalPage)
        Assert.Equal(2, Scanner.GetActivePageNo())
        Control(Of CheckBox)("enableDuplex").Checked = False
        Control(Of CheckBox)("enableFeeder").Checked = True
        Scan()
        ' The feeder takes all three sides, giving six pages in total. Each scan starts again from
        ' the source's first file, which is why red repeats.
        Assert.Equal(6, Scanner.TotalPage)
        Assert.Equal({Color.Red, Color.Red, Color.Lime, Color.Red, Color.Lime, Color.Blue}.Select(Function(c) c.ToArgb()),
                     Pages.Select(Function(page) page.GetPixel(10, 10).ToArgb()))
    End Sub

    <Fact>
    Public Sub PixelTypeKeepsOrConvertsTheColours()
        MakeSource("A", Color.Yellow)
        Open()
        Scan()
        Control(Of ComboBox)("pixelTypeComboBox").SelectedIndex = 2
        Scan()
        Control(Of ComboBox)("pixelTypeComboBox").SelectedIndex = 3
        Scan()
        ' With the form's first pixel type the yellow is kept exactly.
        Assert.Equal(Color.Yellow.ToArgb(), Pages(0).GetPixel(48, 48).ToArgb())
        Assert.Equal(PixelFormat.Format1bppIndexed, Pages(1).PixelFormat)
        Dim blackAndWhite As New Bitmap(Pages(1))
        ' The 1-bit page is read from a new bitmap copied from it. Yellow's level is
        ' (255*299+255*587)/1000 = 225, which is at least 128, so it becomes white. The black
        ' right inch stays black.
        Assert.Equal(Color.White.ToArgb(), blackAndWhite.GetPixel(48, 48).ToArgb())
        Assert.Equal(Color.Black.ToArgb(), blackAndWhite.GetPixel(144, 48).ToArgb())
        ' Item 3 gives 24-bit colour with the yellow unchanged.
        Assert.Equal(PixelFormat.Format24bppRgb, Pages(2).PixelFormat)
        Assert.Equal(Color.Yellow.ToArgb(), Pages(2).GetPixel(48, 48).ToArgb())
    End Sub

    <Fact>
    Public Sub ShowAllSourcesScansThePickAndCancelAbandonsTheScan()
        MakeSource("A", Color.Red)
        MakeSource("B", Color.Blue)
        Open()
        ' With this button on, scanning goes through the source dialog. Here the dialog is
        ' answered by picking the second entry, B, and accepting it.
        Control(Of RadioButton)("TwainRadioButton").Checked = True
        Answer(Sub(dialog)
                   dialog.Controls.OfType(Of ListBox)().Single().SelectedIndex = 1
                   dialog.AcceptButton.PerformClick()
               End Sub)
        Scan()
        Assert.Equal(Color.Blue.ToArgb(), Pages.Single().GetPixel(10, 10).ToArgb())
        Control(Of ComboBox)("dPIComboBox").SelectedIndex = 3
        ' Cancelling abandons the scan before the new resolution reaches the scanner. The buffer
        ' keeps its one page and DPI stays 96.
        Answer(Sub(dialog) dialog.CancelButton.PerformClick())
        Scan()
        Assert.Equal(1, Scanner.TotalPage)
        Assert.Equal(96, Scanner.DPI)
    End Sub

    <Fact>
    Public Sub CaptureAreaIsTheWholePageByDefaultAndElseTheBoxes()
        MakeSource("A", Color.Red)
        Open()
        Dim boxes As NumericUpDown() = {"captureLeft", "captureTop", "captureWidth", "captureHeight"}.Select(Function(name) Control(Of NumericUpDown)(name)).ToArray()
        ' The four area boxes are disabled while the whole-page box is checked.
        Assert.All(boxes, Sub(box) Assert.False(box.Enabled))
        Control(Of CheckBox)("captureAreaCheckBox").Checked = False
        Assert.All(boxes, Sub(box) Assert.True(box.Enabled))
        boxes(0).Value = 0.5D
        boxes(1).Value = 0.25D
        boxes(2).Value = 1
        boxes(3).Value = 0.5D
        ' The area runs from 0.5 to 1.5 inches across and from 0.25 to 0.75 inches down, which is
        ' 96 by 48 pixels at 96 dpi. It starts at source x 48, so x 20 maps to source x 68 in the
        ' red inch and x 70 maps to 118 in the black inch.
        Scan()
        Assert.Equal(New Size(96, 48), Pages(0).Size)
        Assert.Equal(Color.Red.ToArgb(), Pages(0).GetPixel(20, 24).ToArgb())
        Assert.Equal(Color.Black.ToArgb(), Pages(0).GetPixel(70, 24).ToArgb())
        Control(Of CheckBox)("captureAreaCheckBox").Checked = True
        Assert.All(boxes, Sub(box) Assert.False(box.Enabled))
        Scan()
        ' Back on the whole page, the full 2 by 1 inch side gives 192 by 96 pixels.
        Assert.Equal(New Size(192, 96), Pages(1).Size)
    End Sub

    <Fact>
    Public Sub GoToPageMakesItActiveUnlessOutOfRange()
        MakeSource("A", Color.Red, Color.Lime, Color.Blue)
        Open()
        Control(Of CheckBox)("enableFeeder").Checked = True
        Scan()
        Control(Of NumericUpDown)("pageNumericUpDown").Value = 2
        Click("goToPageButton")
        ' The label shows the total and then the active page. Asking for page 4 of 3 is ignored,
        ' and page 2 stays active.
        Assert.Equal("Total Pages: 3/2", Control(Of Label)("totalPageLabel").Text)
        Control(Of NumericUpDown)("pageNumericUpDown").Value = 4
        Click("goToPageButton")
        Assert.Equal("Total Pages: 3/2", Control(Of Label)("totalPageLabel").Text)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheCurrentPageAndLeavesAnEmptyBufferAlone()
        MakeSource("A", Color.Red, Color.Lime, Color.Blue)
        Open()
        Click("deleteButton")
        ' Deleting from an empty buffer changes nothing and the label stays at zero.
        Assert.Equal("Total Pages: 0/0", Control(Of Label)("totalPageLabel").Text)
        Control(Of CheckBox)("enableFeeder").Checked = True
        Scan()
        Control(Of NumericUpDown)("pageNumericUpDown").Value = 2
        Click("goToPageButton")
        Click("deleteButton")
        ' Lime, which was page 2, is gone and red and blue remain. The label is expected to show
        ' two pages with page 1 active.
        Assert.Equal("Total Pages: 2/1", Control(Of Label)("totalPageLabel").Text)
        Assert.Equal({Color.Red.ToArgb(), Color.Blue.ToArgb()}, Pages.Select(Function(page) page.GetPixel(10, 10).ToArgb()))
    End Sub
End Class
