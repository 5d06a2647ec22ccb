Public Class Form1
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The number at the start of each item must equal its position in the list, because the
        ' selected index is used as the page segmentation mode.
        cbopagesement.Items.Add(" 0 Fully Automatic Page Segmentation")
        cbopagesement.Items.Add(" 1 Assume a Single Column of Text, when you need to OCR column data and require text to be concatenated row-wise")
        cbopagesement.Items.Add(" 2 For Page of text , a Single Uniform Block of Vertically Aligned Text")
        cbopagesement.Items.Add(" 3 For Page of text , a Single Uniform Block of Text, the text is a single font face without any variation.")
        cbopagesement.Items.Add(" 4 For Single Text Line, e.g. license/number plate recognition")
        cbopagesement.Items.Add(" 5 For Image as a Single Word, e.g. photo of a storefront.")
        cbopagesement.Items.Add(" 6 For Image as a Single Word in a Circle")
        cbopagesement.Items.Add(" 7 For Image as a Single Word in a Circle, The text is actually inside the circle or wrapped around an invisible circular region")
        cbopagesement.Items.Add(" 8 Treat the Image as a Single Character, e.g. license/number plate recognition")
        cbopagesement.Items.Add(" 9 Detecting sparse text,Find as Much Text as Possible")
        cbopagesement.SelectedIndex = 0
        ' put all items into DPIComboBox
        dPIComboBox.Items.Add("Onscreen Viewing 96dpi")
        dPIComboBox.Items.Add("Fax 200dpi")
        dPIComboBox.Items.Add("OCR Text 300dpi")
        dPIComboBox.Items.Add("Laser Print Fine 600dpi")
        dPIComboBox.SelectedIndex = 0

        ' put all items into tiffCompressionComboBox
        tiffCompressionComboBox.Items.Add("LZW")
        tiffCompressionComboBox.Items.Add("CITT3")
        tiffCompressionComboBox.Items.Add("CITT4")
        tiffCompressionComboBox.Items.Add("RLE")
        tiffCompressionComboBox.Items.Add("None")
        tiffCompressionComboBox.SelectedIndex = 0

        ' put all items into pixelTypeComboBox
        pixelTypeComboBox.Items.Add("Default")
        pixelTypeComboBox.Items.Add("Gray Color")
        pixelTypeComboBox.Items.Add("Black & White Color")
        pixelTypeComboBox.Items.Add("True Color")
        pixelTypeComboBox.SelectedIndex = 0

        ' get the number of image sources
        Dim numImageSources As Integer
        numImageSources = AxScanner1.GetNumImageSources()

        ' link each ImageSource to the imageSourceComboBox
        Dim index As Integer
        ' With no image sources, the loop does not run and the combo box is left with no
        ' selection.
        For index = 0 To numImageSources - 1
            imageSourceComboBox.Items.Add(AxScanner1.GetImageSourceName(index))
        Next index

        ' assume manual selection of imageSource, so select the first item
        If numImageSources > 0 Then
            imageSourceComboBox.SelectedIndex = 0
        End If

    End Sub


    ' enable/disable capture area controls (left, top, width, height)
    Private Sub captureAreaCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles captureAreaCheckBox.CheckedChanged
        ' Checked means Use Default. The custom area boxes are disabled, and the scan sends an
        ' all-zero area.
        If captureAreaCheckBox.Checked = True Then
            captureLeft.Enabled = False
            captureTop.Enabled = False
            captureWidth.Enabled = False
            captureHeight.Enabled = False
        Else
            captureLeft.Enabled = True
            captureTop.Enabled = True
            captureWidth.Enabled = True
            captureHeight.Enabled = True
        End If
    End Sub

    ' enable/disable OCR zone controls (left, top, width, height)
    Private Sub chkfullpage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkfullpage.CheckedChanged
        ' Checked means Full Page. The zone boxes are disabled, and the OCR sends an all-zero zone.
        If chkfullpage.Checked = True Then
            txtocrleft.Enabled = False
            txtocrtop.Enabled = False
            txtocrwidth.Enabled = False
            txtocrheight.Enabled = False
        Else
            txtocrleft.Enabled = True
            txtocrtop.Enabled = True
            txtocrwidth.Enabled = True
            txtocrheight.Enabled = True
        End If
    End Sub

    ' rotate image by angle
    Private Sub trackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trackBar1.Scroll
        ' The track bar runs from 0 to 360. Each scroll passes the absolute angle, not a step from
        ' the previous one.
        AxScanner1.RotateAt(trackBar1.Value)
    End Sub

    Private Sub scanButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles scanButton.Click
        ' select the imageSource based on the way that the user has specified
        If manulRadioButton.Checked = True Then
            AxScanner1.SelectImageSourceByIndex(imageSourceComboBox.SelectedIndex)
        Else
            ' If the source dialog returns False, the scan is abandoned before any scanner option
            ' is changed.
            If Not AxScanner1.SelectImageSource() Then
                Return
            End If
        End If

        ' set the image source options
        AxScanner1.DuplexEnabled = enableDuplex.Checked
        AxScanner1.FeederEnabled = enableFeeder.Checked
        ' The cases follow the item order added in Form1_Load: index 0 gives 96 dpi and index 3
        ' gives 600 dpi.
        Select Case dPIComboBox.SelectedIndex
            Case 0
                AxScanner1.DPI = 96
            Case 1
                AxScanner1.DPI = 200
            Case 2
                AxScanner1.DPI = 300
            Case 3
                AxScanner1.DPI = 600
        End Select
        ' The list holds Default, Gray, Black & White and True Color in that order, and they send
        ' -1 and the usual pixel types 1 (gray), 0 (black and white) and 2 (true color). Reordering
        ' or inserting items in Form1_Load shifts every value.
        AxScanner1.PixelType = New Integer() {-1, 1, 0, 2}(pixelTypeComboBox.SelectedIndex)

        ' specify the capture area
        If captureAreaCheckBox.Checked = False Then
            Dim left As Double
            Dim top As Double
            Dim width As Double
            Dim height As Double
            ' The values are in inches, per the form label, and are converted from Decimal to
            ' Double.
            left = CDbl(captureLeft.Value)
            top = CDbl(captureTop.Value)
            width = CDbl(captureWidth.Value)
            height = CDbl(captureHeight.Value)
            AxScanner1.SetCaptureArea(left, top, width, height)
        Else
            ' An all-zero rectangle is sent when Use Default is checked.
            AxScanner1.SetCaptureArea(0, 0, 0, 0)
        End If

        ' scan the image
        AxScanner1.Scan()
    End Sub

    ' rotate by 90 degree
    Private Sub rotate90Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rotate90Button.Click
        AxScanner1.Rotate90()
    End Sub

    ' rotate by 180 degree
    Private Sub rotate180Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rotate180Button.Click
        AxScanner1.Rotate180()
    End Sub

    ' rotate by 270 degree
    Private Sub rotate270Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rotate270Button.Click
        AxScanner1.Rotate270()
    End Sub
    
    Private Sub zoom25Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zoom25Button.Click
        AxScanner1.View = 1
        AxScanner1.Focus()
    End Sub

    ' zoom to 33% of original
    Private Sub zoom33Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zoom33Button.Click
        AxScanner1.View = 2
        AxScanner1.Focus()
    End Sub

    ' zoom to 50% of original
    Private Sub zoom50Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zoom50Button.Click
        AxScanner1.View = 3
        AxScanner1.Focus()
    End Sub

    ' zoom to 75% of original
    Private Sub zoom75Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zoom75Button.Click
        AxScanner1.View = 4
        AxScanner1.Focus()
    End Sub

    ' zoom to 100% of original
    Private Sub zoom100Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zoom100Button.Click
        AxScanner1.View = 5
        AxScanner1.Focus()
    End Sub

    ' zoom to 150% of original
    Private Sub zoom150Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zoom150Button.Click
        AxScanner1.View = 6
        AxScanner1.Focus()
    End Sub

    ' zoom to 200% of original
    Private Sub zoom200Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zoom200Button.Click
        AxScanner1.View = 7
        AxScanner1.Focus()
    End Sub

    ' fit image to window
    Private Sub fitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fitButton.Click
        AxScanner1.View = 9
        AxScanner1.Focus()
    End Sub

    ' forces aspect ratio on image
    Private Sub ratioButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ratioButton.Click
        AxScanner1.View = 10
        AxScanner1.Focus()
    End Sub

    ' zoom to user % of original
    Private Sub userDefineNumericUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles userDefineNumericUpDown.ValueChanged
        ' ValueChanged can fire before the ActiveX control has a window handle, for example while
        ' the form is being built. Setting View at that point is skipped.
        If AxScanner1.IsHandleCreated Then
            ' View 8 selects the user-defined zoom. ViewSize is a fraction, so 150 in the box
            ' becomes 1.5.
            AxScanner1.View = 8
            AxScanner1.ViewSize = userDefineNumericUpDown.Value / 100
        End If
    End Sub

    ' refresh file location when user specifies a new left location value
    Private Sub leftLocation_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles leftLocation.ValueChanged
        RefreshFileLocation()
    End Sub

    ' refresh the image based on new left/top values, and redraw the image
    Private Sub RefreshFileLocation()
        ' Left and top are always applied together, so changing either redraws with both current
        ' values.
        AxScanner1.FileLeft = leftLocation.Value
        AxScanner1.FileTop = topLocation.Value
        AxScanner1.Redraw()
    End Sub

    ' refresh file location when user specifies a new top location value
    Private Sub topLocation_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles topLocation.ValueChanged
        RefreshFileLocation()
    End Sub

    ' update new size or location
    Private Sub updateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updateButton.Click
        ' Edits affect only the current view until this pushes them into the image buffer. This
        ' matters when the buffer holds several pages.
        AxScanner1.ApplyChange()
    End Sub

    Private Sub deleteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deleteButton.Click
        AxScanner1.DeletePage(AxScanner1.GetActivePageNo())
        ' After any delete, the active page goes back to page 1, whichever page was removed.
        AxScanner1.SetActivePageNo(1)

        ' Update TotalPageLabel, AxScanner1.TotalPage = 0 means no image in image buffer
        RefreshPageNo()
    End Sub

    ' Refresh the TotalPageLabel
    Private Sub RefreshPageNo()
        ' The label's Tag holds the format "Total Pages: {0}/{1}", where {0} is the total and {1}
        ' is the active page. For example, 5 pages with page 2 active shows "Total Pages: 5/2".
        totalPageLabel.Text = String.Format(totalPageLabel.Tag, AxScanner1.TotalPage.ToString(), AxScanner1.GetActivePageNo().ToString())
    End Sub

    Private Sub goToPageButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles goToPageButton.Click
        ' set the new active page number
        AxScanner1.SetActivePageNo(pageNumericUpDown.Value)

        ' update the TotalPageLabel
        RefreshPageNo()
    End Sub


    Private Sub button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button1.Click
        progressBar1.Value = 0

        'Sets the language used to recognize. Language data must be present in datapath/tessdata folder
        Dim lang As Integer
        ' Radio button N maps to language N - 1, so English (optlang1) is 0 and optlang42 is 41.
        ' All 42 buttons share one group box, and optlang1 starts checked. If none were checked,
        ' lang would stay 0.
        If optlang1.Checked Then
            lang = 0
        ElseIf optlang2.Checked Then
            lang = 1
        ElseIf optlang3.Checked Then
            lang = 2
        ElseIf optlang4.Checked Then
            lang = 3
        ElseIf optlang5.Checked Then
            lang = 4
        ElseIf optlang6.Checked Then
            lang = 5
        ElseIf optlang7.Checked Then
            lang = 6
        ElseIf optlang8.Checked Then
            lang = 7
        ElseIf optlang9.Checked Then
            lang = 8
        ElseIf optlang10.Checked Then
            lang = 9
        ElseIf optlang11.Checked Then
            lang = 10
        ElseIf optlang12.Checked Then
            lang = 11
        ElseIf optlang13.Checked Then
            lang = 12
        ElseIf optlang14.Checked Then
            lang = 13
        ElseIf optlang15.Checked Then
            lang = 14
        ElseIf optlang16.Checked Then
            lang = 15
        ElseIf optlang17.Checked Then
            lang = 16
        ElseIf optlang18.Checked Then
            lang = 17
        ElseIf optlang19.Checked Then
            lang = 18
        ElseIf optlang20.Checked Then
            lang = 19
        ElseIf optlang21.Checked Then
            lang = 20
        ElseIf optlang22.Checked Then
            lang = 21
        ElseIf optlang23.Checked Then
            lang = 22
        ElseIf optlang24.Checked Then
            lang = 23
        ElseIf optlang25.Checked Then
            lang = 24
        ElseIf optlang26.Checked Then
            lang = 25
        ElseIf optlang27.Checked Then
            lang = 26
        ElseIf optlang28.Checked Then
            lang = 27
        ElseIf optlang29.Checked Then
            lang = 28
        ElseIf optlang30.Checked Then
            lang = 29
        ElseIf optlang31.Checked Then
            lang = 30
        ElseIf optlang32.Checked Then
            lang = 31
        ElseIf optlang33.Checked Then
            lang = 32
        ElseIf optlang34.Checked Then
            lang = 33
        ElseIf optlang35.Checked Then
            lang = 34
        ElseIf optlang36.Checked Then
            lang = 35
        ElseIf optlang37.Checked Then
            lang = 36
        ElseIf optlang38.Checked Then
            lang = 37
        ElseIf optlang39.Checked Then
            lang = 38
        ElseIf optlang40.Checked Then
            lang = 39
        ElseIf optlang41.Checked Then
            lang = 40
        ElseIf optlang42.Checked Then
            lang = 41
        End If

        'sets OCR (Optical Character Recognition) RecognizeMode, this affect quality output.
        Dim rmode As Integer
        ' Fast, Normal and Excellent map to 0, 1 and 2. Normal starts checked in the designer.
        If optmode1.Checked Then
            rmode = 0
        ElseIf optmode2.Checked Then
            rmode = 1
        ElseIf optmode3.Checked Then
            rmode = 2
        End If

        ' Sets which characters will be recognized
        If optfilter1.Checked Then
            AxScanner1.OCRCharFilter = ""
        ElseIf optfilter2.Checked Then
            AxScanner1.OCRCharFilter = "0123456789"

        ElseIf optfilter3.Checked Then
            AxScanner1.OCRCharFilter = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"

        ElseIf optfilter4.Checked Then
            AxScanner1.OCRCharFilter = "abcdefghijklmnopqrstuvwxyz"

        ElseIf optfilter5.Checked Then
            ' This set also admits the period and the space, which the option label does not
            ' mention.
            AxScanner1.OCRCharFilter = ". 0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz"

        End If
        AxScanner1.OCRRecognizeMode = rmode
        ' When Full Page is checked, an all-zero rectangle is sent in place of user coordinates.
        If chkfullpage.Checked Then
            AxScanner1.OCRSetRect(0, 0, 0, 0)
        Else
            ' Empty or non-numeric text is reported before the save dialog opens, so no file is
            ' written. Convert.ToInt16 still throws on values outside -32768 to 32767.
            Try
                AxScanner1.OCRSetRect(Convert.ToInt16(txtocrleft.Text), Convert.ToInt16(txtocrtop.Text), Convert.ToInt16(txtocrwidth.Text), Convert.ToInt16(txtocrheight.Text))
            Catch ex As FormatException
                MessageBox.Show("Zone values must be whole numbers")
                Return
            End Try
        End If
        ' Sets the TIFF compression type to be used when saving multi-page TIFFs.
        AxScanner1.TIFCompression = tiffCompressionComboBox.SelectedIndex
        ' Enables the use of Jpeg Compression when saving PDF files.
        If checkBox1.Checked Then
            ' The quality text is parsed with Convert.ToInt16 as well, so bad text is reported here
            ' before anything is saved.
            AxScanner1.PDFUseJPEGCompression = True
            ' Sets the Jpeg Compression quality from 0 to 100 when saving PDF files.
            Try
                AxScanner1.PDFJPEGQuality = Convert.ToInt16(textBox1.Text)
            Catch ex As FormatException
                MessageBox.Show("Quality must be a whole number")
                Return
            End Try
        Else
            AxScanner1.PDFUseJPEGCompression = False
        End If

        saveFileDialog1.Filter = "PDF File (*.pdf)|*.pdf"
        ' The dialog must put the current directory back, as the relative dictfiles below rests on it.
        saveFileDialog1.RestoreDirectory = True

        ' The list index is passed straight through as the mode. Each item's text starts with its
        ' own index, so items must stay in numeric order.
        AxScanner1.OCRPageSegmentMode = cbopagesement.SelectedIndex

        ' Save file.
        If saveFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim ret As Integer
            ' dictfiles is a relative folder name. Label text on the form tells users to copy
            ' extra language files into dictfiles/tessdata.
            ret = AxScanner1.OCR2SearchableMultipagePDF(saveFileDialog1.FileName, lang, "dictfiles")

            ' Only a return value of 1 counts as success. Any other value is reported as a
            ' failure.
            If (ret = 1) Then
                MessageBox.Show("Save completed")
            Else
                MessageBox.Show("Save failed")
            End If
        End If

    End Sub

    Private Sub brightnessButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles brightnessButton.Click
        ' set the property for this image with a new value
        AxScanner1.Brightness = CDbl(brightness.Value)
    End Sub

    Private Sub contrastButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles contrastButton.Click
        ' set the property for this image with a new value
        AxScanner1.Contrast = CDbl(contrast.Value)
    End Sub

    Private Sub saturationButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saturationButton.Click
        ' set the property for this image with a new value
        AxScanner1.Saturation = CDbl(saturation.Value)
    End Sub

    Private Sub hueButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hueButton.Click
        ' set the property for this image with a new value
        AxScanner1.Hue = CDbl(hue.Value)
    End Sub

    Private Sub gammaButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gammaButton.Click
        ' set the property for this image with a new value
        AxScanner1.Gamma = CDbl(gamma.Value)
    End Sub

    Private Sub AxScanner1_OCRRecognized(ByVal sender As System.Object, ByVal e As AxSCANNERLib._DScannerEvents_OCRRecognizedEvent) Handles AxScanner1.OCRRecognized

    End Sub
End Class
