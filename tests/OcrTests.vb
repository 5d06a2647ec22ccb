Imports System.Diagnostics
Imports System.Reflection
Imports System.Text.RegularExpressions

Public Class OcrTests
    Inherits FormTest

    ''' <summary>
    ''' The output file lies in the test's own folder, so Dispose removes it along with the sources.
    ''' </summary>
    Private ReadOnly Pdf As String = Path.Combine(Root, "out.pdf")

    ' scans the sides with the texts at 300 dpi
    Private Sub ScanText(ByVal ParamArray texts As String())
        MakeTextSource("A", texts)
        Open()
        Control(Of ComboBox)("dPIComboBox").SelectedIndex = 2
        ' With the feeder on, every text becomes its own page. Source A is the only folder, so it
        ' is the one selected when the form opens.
        Control(Of CheckBox)("enableFeeder").Checked = True
        Click("scanButton")
    End Sub

    ' clicks "OCR to searchable PDF/A file", saves as Pdf and returns the message that follows
    Private Function SavePdf() As String
        Dim message As String = Nothing
        ' The old file is deleted first so that a failed save can be told apart from a leftover
        ' file. The tests check this with File.Exists.
        If File.Exists(Pdf) Then File.Delete(Pdf)
        Control(Of SaveFileDialog)("saveFileDialog1").InitialDirectory = Root
        ' The handler tells dialogs apart by their type. A message box has its text read from a
        ' private field and is then closed. Any other modal dialog is treated as the save dialog:
        ' the full path is typed into its editable combo box and Save is pressed. If no message
        ' box opens, Nothing is returned.
        Answer(Sub(dialog)
                   If dialog.GetType().Name = "MessageBoxForm" Then
                       message = CStr(dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog))
                       dialog.Close()
                   Else
                       dialog.Controls.OfType(Of ComboBox)().First(Function(box) box.DropDownStyle = ComboBoxStyle.DropDown).Text = Pdf
                       dialog.Controls.OfType(Of Button)().First(Function(button) button.Text = "Save").PerformClick()
                   End If
               End Sub)
        ' PerformClick returns only when the form's handler has finished. By then the timer has
        ' answered every dialog the handler opened, so message is already set.
        Click("button1")
        Return message
    End Function

    Private Shared Function Run(ByVal tool As String, ByVal arguments As String) As String
        Using process As Process = Process.Start(New ProcessStartInfo(tool, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            ' Standard output is read to its end before waiting. Otherwise a tool with long output
            ' could block on a full pipe and never exit.
            Dim output As String = process.StandardOutput.ReadToEnd()
            process.WaitForExit()
            Return output
        End Using
    End Function

    Private Function PageText(ByVal page As Integer) As String
        ' The trailing dash sends the text of that single page to standard output. Trim drops the
        ' line and page breaks around it.
        Return Run("pdftotext", String.Format("-f {0} -l {0} ""{1}"" -", page, Pdf)).Trim()
    End Function

    <Fact>
    Public Sub OcrWritesEachPageWordsToItsPageOfOnePdf()
        ' Two texts give a two-page buffer. Both pages must land in one file, each page holding
        ' its own words.
        ScanText("alpha bravo", "charlie delta")
        Assert.Equal("Save completed", SavePdf())
        Assert.Matches("Pages:\s+2\n", Run("pdfinfo", """" & Pdf & """"))
        Assert.Equal("alpha bravo", PageText(1))
        Assert.Equal("charlie delta", PageText(2))
    End Sub

    <Fact>
    Public Sub FilterModeAndSegmentationReachTesseract()
        ScanText("Room 4521 open")
        Control(Of RadioButton)("optfilter2").Checked = True
        Assert.Equal("Save completed", SavePdf())
        ' The character filter drops the words and keeps only the digits, so all whitespace is
        ' stripped before comparing.
        Assert.Equal("4521", Regex.Replace(PageText(1), "\s", "").Trim())
        Control(Of RadioButton)("optfilter1").Checked = True
        ' The scanner's table turns item 8 into tesseract's mode 10, which reads the page as a
        ' single character. So at most two characters are expected.
        Control(Of ComboBox)("cbopagesement").SelectedIndex = 8
        Assert.Equal("Save completed", SavePdf())
        Assert.InRange(Regex.Replace(PageText(1), "\s", "").Length, 0, 2)
        ' Debian's English data holds only the LSTM engine, so Fast (the legacy engine) fails with it
        Dim folder As String = Environment.CurrentDirectory
        ' A copy of the English data is placed under dictfiles/tessdata in the test folder. The
        ' working folder is then switched there so that the language data is looked up at this
        ' copy.
        Directory.CreateDirectory(Path.Combine(Root, "dictfiles", "tessdata"))
        File.Copy("/usr/share/tesseract-ocr/5/tessdata/eng.traineddata", Path.Combine(Root, "dictfiles", "tessdata", "eng.traineddata"))
        Environment.CurrentDirectory = Root
        Try
            ' Item 0 becomes mode 3, automatic segmentation. It must save successfully with this
            ' data before the engine is changed.
            Control(Of ComboBox)("cbopagesement").SelectedIndex = 0
            Assert.Equal("Save completed", SavePdf())
            Control(Of RadioButton)("optmode1").Checked = True
            Assert.Equal("Save failed", SavePdf())
        Finally
            ' The working folder is restored even on failure, because later tests run in the same
            ' process and rely on it.
            Environment.CurrentDirectory = folder
        End Try
    End Sub

    <Fact>
    Public Sub MissingLanguageDataFailsAndWritesNothing()
        ScanText("alpha bravo")
        ' The second language button is deu in the scanner's list. With no data for it tesseract
        ' exits non-zero, and the PDF is copied to Pdf only after a zero exit code.
        Control(Of RadioButton)("optlang2").Checked = True
        Assert.Equal("Save failed", SavePdf())
        Assert.False(File.Exists(Pdf))
    End Sub

    <Fact>
    Public Sub ZoneRecognizesOnlyItsPartAndBadZoneTextIsReportedBeforeSaving()
        ' At 300 dpi a 4 by 1 inch side is 1200 by 300 pixels. The thirty spaces push south past
        ' the middle of the page.
        ScanText("north" & Space(30) & "south")
        Dim boxes As TextBox() = {"txtocrleft", "txtocrtop", "txtocrwidth", "txtocrheight"}.Select(Function(name) Control(Of TextBox)(name)).ToArray()
        Control(Of CheckBox)("chkfullpage").Checked = False
        Assert.All(boxes, Sub(box) Assert.True(box.Enabled))
        ' Width 600 and height 300 make the zone the left half of the page, using the left and top
        ' values the form already holds.
        boxes(2).Text = "600"
        boxes(3).Text = "300"
        Assert.Equal("Save completed", SavePdf())
        Assert.Equal("north", PageText(1))
        boxes(2).Text = "wide"
        ' Text that is not a whole number is refused with a message before any file is written.
        Assert.Equal("Zone values must be whole numbers", SavePdf())
        Assert.False(File.Exists(Pdf))
        Control(Of CheckBox)("chkfullpage").Checked = True
        Assert.All(boxes, Sub(box) Assert.False(box.Enabled))
    End Sub

    <Fact>
    Public Sub JpegCompressionEmbedsJpegPagesAtItsQuality()
        ScanText("alpha bravo")
        Control(Of CheckBox)("checkBox1").Checked = True
        Control(Of TextBox)("textBox1").Text = "90"
        Assert.Equal("Save completed", SavePdf())
        ' pdfimages lists each embedded image with its encoding. That column reads jpeg for
        ' JPEG-compressed pages.
        Assert.Contains(" jpeg ", Run("pdfimages", "-list """ & Pdf & """"))
        Dim fine As Long = New FileInfo(Pdf).Length
        Control(Of TextBox)("textBox1").Text = "10"
        SavePdf()
        ' For the same page, quality 10 must give a smaller file than quality 90.
        Assert.True(New FileInfo(Pdf).Length < fine)
        Control(Of TextBox)("textBox1").Text = ""
        Assert.Equal("Quality must be a whole number", SavePdf())
        Assert.False(File.Exists(Pdf))
        Control(Of CheckBox)("checkBox1").Checked = False
        SavePdf()
        ' Without JPEG the pages are saved as PNG, so no image is listed as jpeg.
        Assert.DoesNotContain(" jpeg ", Run("pdfimages", "-list """ & Pdf & """"))
    End Sub
End Class
