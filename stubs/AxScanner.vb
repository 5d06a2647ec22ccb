' Stand-in for the vendor's AxScanner ActiveX control (TWAIN scanning, image viewing and OCR), which
' cannot be had here. Its image sources are folders of page images; it keeps the scanned pages in its
' own page buffer and draws the active one in a view that can be zoomed, turned and colour adjusted,
' and it hands OCR to tesseract, run as a process. It has only the members that Form1 calls.
Imports System.Runtime.InteropServices

Public Class _DScannerEvents_OCRRecognizedEvent
End Class

Public Class AxScanner
    Inherits Control
    Implements System.ComponentModel.ISupportInitialize

    Public Event OCRRecognized(ByVal sender As Object, ByVal e As _DScannerEvents_OCRRecognizedEvent)

    Public Property OcxState As AxHost.State
    Public Property DuplexEnabled As Boolean
    Public Property FeederEnabled As Boolean
    Public Property DPI As Integer
    ' -1 keeps the pixels as they are, 0 is black and white, 1 grey, 2 true colour
    Public Property PixelType As Integer
    ' the image's offset in the view, in pixels
    Public Property FileLeft As Integer
    Public Property FileTop As Integer
    Public Property OCRCharFilter As String
    Public Property OCRRecognizeMode As Integer
    Public Property OCRPageSegmentMode As Integer
    Public Property TIFCompression As Integer
    Public Property PDFUseJPEGCompression As Boolean
    Public Property PDFJPEGQuality As Integer

    Private ReadOnly pages As New List(Of Bitmap)
    Private active As Integer = -1
    Private source As String
    ' the capture area in inches
    Private area As RectangleF
    Private _view As Integer = 5
    Private _viewSize As Double = 1
    ' the view's rotation in degrees and its adjustments, which ApplyChange writes into the active page
    Private angle As Double
    Private _brightness As Double
    Private _contrast As Double = 1
    Private _saturation As Double = 1
    Private _hue As Double
    Private _gamma As Double = 1
    ' the OCR zone in pixels; all zero is the whole page
    Private zone As Rectangle
    ' tesseract's codes for the form's languages, in the order of its language buttons
    Private Shared ReadOnly Languages As String() = {"eng", "deu", "deu_frak", "ita", "nld", "por", "spa", "chi_sim", "chi_tra", "ara", "bul", "cat", "ces", "chr",
        "dan", "dan_frak", "ell", "fin", "fra", "heb", "hin", "hun", "ind", "jpn", "kor", "lav", "lit", "nor", "pol", "ron", "rus", "slk", "slk_frak", "slv",
        "srp_latn", "swe", "swe_frak", "tgl", "tha", "tur", "ukr", "vie"}
    ' tesseract's page segmentation modes for the items of the form's list
    Private Shared ReadOnly SegmentModes As Integer() = {3, 4, 5, 6, 7, 8, 9, 9, 10, 11}

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub

    ' The image sources are the subfolders, in name order, of the folder named by SCANNER_SOURCES,
    ' or of scanner in the current folder.
    Private Function Sources() As String()
        Dim root As String = Environment.GetEnvironmentVariable("SCANNER_SOURCES")
        If String.IsNullOrEmpty(root) Then root = "scanner"
        If Not Directory.Exists(root) Then Return New String() {}
        Dim folders As String() = Directory.GetDirectories(root)
        Array.Sort(folders, StringComparer.Ordinal)
        Return folders
    End Function

    Public Function GetNumImageSources() As Integer
        Return Sources().Length
    End Function

    Public Function GetImageSourceName(ByVal index As Integer) As String
        Return Path.GetFileName(Sources()(index))
    End Function

    Public Sub SelectImageSourceByIndex(ByVal index As Integer)
        Dim folders As String() = Sources()
        source = If(index >= 0 AndAlso index < folders.Length, folders(index), Nothing)
    End Sub

    ' lists the sources in a modal dialog; OK with one picked selects it
    Public Function SelectImageSource() As Boolean
        Using dialog As New Form, list As New ListBox, ok As New Button, cancel As New Button
            dialog.Text = "Select Source"
            list.Dock = DockStyle.Fill
            For Each folder As String In Sources()
                list.Items.Add(Path.GetFileName(folder))
            Next
            ok.Text = "OK"
            ok.DialogResult = DialogResult.OK
            ok.Dock = DockStyle.Bottom
            cancel.Text = "Cancel"
            cancel.DialogResult = DialogResult.Cancel
            cancel.Dock = DockStyle.Bottom
            dialog.Controls.AddRange(New Control() {list, ok, cancel})
            dialog.AcceptButton = ok
            dialog.CancelButton = cancel
            If dialog.ShowDialog() = DialogResult.OK AndAlso list.SelectedIndex >= 0 Then
                SelectImageSourceByIndex(list.SelectedIndex)
                Return True
            End If
        End Using
        Return False
    End Function

    Public Sub SetCaptureArea(ByVal left As Double, ByVal top As Double, ByVal width As Double, ByVal height As Double)
        area = New RectangleF(left, top, width, height)
    End Sub

    ' Takes the first sheet, or every sheet with the feeder; a sheet is one image file, or two with
    ' duplex. The pages go to the end of the buffer and the first of them becomes active.
    Public Sub Scan()
        If source Is Nothing Then Return
        Dim files As String() = Directory.GetFiles(source)
        Array.Sort(files, StringComparer.Ordinal)
        Dim sides As Integer = If(FeederEnabled, files.Length, If(DuplexEnabled, 2, 1))
        Dim first As Integer = pages.Count
        For index As Integer = 0 To Math.Min(sides, files.Length) - 1
            Using side As New Bitmap(files(index))
                pages.Add(ScanSide(side))
            End Using
        Next
        If pages.Count > first Then ShowPage(first)
    End Sub

    ' resamples a side from its own resolution to DPI, crops it to the capture area and converts it by PixelType
    Private Function ScanSide(ByVal side As Bitmap) As Bitmap
        Dim crop As RectangleF = area
        If area.IsEmpty Then crop = New RectangleF(0, 0, side.Width / side.HorizontalResolution, side.Height / side.VerticalResolution)
        Dim width As Integer = CInt(crop.Width * DPI), height As Integer = CInt(crop.Height * DPI)
        Dim page As New Bitmap(width, height, If(PixelType = 2, PixelFormat.Format24bppRgb, PixelFormat.Format32bppArgb))
        Using g As Graphics = Graphics.FromImage(page)
            g.DrawImage(side, New Rectangle(0, 0, width, height), crop.X * side.HorizontalResolution, crop.Y * side.VerticalResolution,
                        crop.Width * side.HorizontalResolution, crop.Height * side.VerticalResolution, GraphicsUnit.Pixel)
        End Using
        If PixelType = 0 OrElse PixelType = 1 Then page = ToIndexed(page, PixelType = 1)
        page.SetResolution(DPI, DPI)
        Return page
    End Function

    ' converts a page to 8-bit grey, or else to 1-bit black and white
    Private Shared Function ToIndexed(ByVal page As Bitmap, ByVal grey As Boolean) As Bitmap
        Dim bounds As New Rectangle(0, 0, page.Width, page.Height)
        Dim format As PixelFormat = If(grey, PixelFormat.Format8bppIndexed, PixelFormat.Format1bppIndexed)
        Dim result As New Bitmap(page.Width, page.Height, format)
        If grey Then
            Dim palette As ColorPalette = result.Palette
            For level As Integer = 0 To 255
                palette.Entries(level) = Color.FromArgb(level, level, level)
            Next
            result.Palette = palette
        End If
        Dim source As BitmapData = page.LockBits(bounds, ImageLockMode.ReadOnly, PixelFormat.Format32bppArgb)
        Dim target As BitmapData = result.LockBits(bounds, ImageLockMode.WriteOnly, format)
        Dim pixels(source.Stride * page.Height - 1) As Byte, bits(target.Stride * page.Height - 1) As Byte
        Marshal.Copy(source.Scan0, pixels, 0, pixels.Length)
        For y As Integer = 0 To page.Height - 1
            For x As Integer = 0 To page.Width - 1
                Dim p As Integer = y * source.Stride + x * 4
                Dim level As Integer = (pixels(p + 2) * 299 + pixels(p + 1) * 587 + pixels(p) * 114) \ 1000
                If grey Then
                    bits(y * target.Stride + x) = CByte(level)
                ElseIf level >= 128 Then
                    bits(y * target.Stride + x \ 8) = bits(y * target.Stride + x \ 8) Or CByte(128 >> (x Mod 8))
                End If
            Next
        Next
        Marshal.Copy(bits, 0, target.Scan0, bits.Length)
        page.UnlockBits(source)
        result.UnlockBits(target)
        page.Dispose()
        Return result
    End Function

    Public ReadOnly Property TotalPage As Integer
        Get
            Return pages.Count
        End Get
    End Property

    Public Function GetActivePageNo() As Integer
        Return active + 1
    End Function

    Public Sub SetActivePageNo(ByVal pageNo As Integer)
        If pageNo >= 1 AndAlso pageNo <= pages.Count Then ShowPage(pageNo - 1)
    End Sub

    Public Sub DeletePage(ByVal pageNo As Integer)
        If pageNo < 1 OrElse pageNo > pages.Count Then Return
        pages(pageNo - 1).Dispose()
        pages.RemoveAt(pageNo - 1)
        ShowPage(Math.Min(active, pages.Count - 1))
    End Sub

    ' shows a page with a fresh view: changes not applied are dropped
    Private Sub ShowPage(ByVal index As Integer)
        active = index
        angle = 0
        _brightness = 0
        _contrast = 1
        _saturation = 1
        _hue = 0
        _gamma = 1
        Invalidate()
    End Sub

    ' 1 to 7 show 25, 33, 50, 75, 100, 150 and 200 % of the original, 8 shows ViewSize, 9 fits the
    ' image to the window and 10 fits it keeping its aspect ratio
    Public Property View As Integer
        Get
            Return _view
        End Get
        Set(ByVal value As Integer)
            _view = value
            Invalidate()
        End Set
    End Property

    ' the zoom of View 8, as a fraction
    Public Property ViewSize As Double
        Get
            Return _viewSize
        End Get
        Set(ByVal value As Double)
            _viewSize = value
            Invalidate()
        End Set
    End Property

    ' added to each colour, from -1 to 1
    Public Property Brightness As Double
        Get
            Return _brightness
        End Get
        Set(ByVal value As Double)
            _brightness = value
            Invalidate()
        End Set
    End Property

    ' a factor on the distance from mid grey, from 0.1 to 4
    Public Property Contrast As Double
        Get
            Return _contrast
        End Get
        Set(ByVal value As Double)
            _contrast = value
            Invalidate()
        End Set
    End Property

    ' from 0 (grey) to 3; 1 leaves the colours
    Public Property Saturation As Double
        Get
            Return _saturation
        End Get
        Set(ByVal value As Double)
            _saturation = value
            Invalidate()
        End Set
    End Property

    ' turns the hue by -180 to 180 degrees
    Public Property Hue As Double
        Get
            Return _hue
        End Get
        Set(ByVal value As Double)
            _hue = value
            Invalidate()
        End Set
    End Property

    ' from 0.1 to 4
    Public Property Gamma As Double
        Get
            Return _gamma
        End Get
        Set(ByVal value As Double)
            _gamma = value
            Invalidate()
        End Set
    End Property

    Public Sub Rotate90()
        RotateAt(angle + 90)
    End Sub

    Public Sub Rotate180()
        RotateAt(angle + 180)
    End Sub

    Public Sub Rotate270()
        RotateAt(angle + 270)
    End Sub

    ' sets the view's rotation in degrees, from the page as the buffer holds it
    Public Sub RotateAt(ByVal angle As Double)
        Me.angle = angle Mod 360
        Invalidate()
    End Sub

    Public Sub Redraw()
        Invalidate()
    End Sub

    ' the size of the active page turned by the view's angle
    Private Function TurnedSize() As SizeF
        Dim page As Bitmap = pages(active)
        Dim cos As Double = Math.Abs(Math.Cos(angle * Math.PI / 180)), sin As Double = Math.Abs(Math.Sin(angle * Math.PI / 180))
        Return New SizeF(CSng(page.Width * cos + page.Height * sin), CSng(page.Width * sin + page.Height * cos))
    End Function

    ' the active page with the view's colour adjustments: hue and saturation turn the colours around
    ' the grey axis, contrast scales them around mid grey, brightness is added, then gamma is applied
    Private Function Adjusted() As Bitmap
        Dim luminance As Double() = {0.213, 0.715, 0.072}
        Dim turn As Double(,) = {{-0.213, -0.715, 0.928}, {0.143, 0.14, -0.283}, {-0.787, 0.715, 0.072}}
        Dim cos As Double = Math.Cos(_hue * Math.PI / 180), sin As Double = Math.Sin(_hue * Math.PI / 180)
        Dim matrix(2, 2) As Double
        For output As Integer = 0 To 2
            For input As Integer = 0 To 2
                For k As Integer = 0 To 2
                    matrix(output, input) += _contrast * (luminance(k) + _saturation * (If(output = k, 1, 0) - luminance(k))) *
                                             (luminance(input) + cos * (If(k = input, 1, 0) - luminance(input)) + sin * turn(k, input))
                Next
            Next
        Next
        Dim offset As Double = (1 - _contrast) / 2 + _brightness
        Dim page As New Bitmap(pages(active))
        Dim data As BitmapData = page.LockBits(New Rectangle(0, 0, page.Width, page.Height), ImageLockMode.ReadWrite, PixelFormat.Format32bppArgb)
        Dim pixels(data.Stride * page.Height - 1) As Byte
        Marshal.Copy(data.Scan0, pixels, 0, pixels.Length)
        For p As Integer = 0 To pixels.Length - 4 Step 4
            Dim red As Double = pixels(p + 2) / 255, green As Double = pixels(p + 1) / 255, blue As Double = pixels(p) / 255
            For output As Integer = 0 To 2
                Dim value As Double = offset + matrix(output, 0) * red + matrix(output, 1) * green + matrix(output, 2) * blue
                pixels(p + 2 - output) = CByte(255 * Math.Max(0, Math.Min(1, value)) ^ _gamma)
            Next
        Next
        Marshal.Copy(pixels, 0, data.Scan0, pixels.Length)
        page.UnlockBits(data)
        Return page
    End Function

    ' draws the active page turned and adjusted as the view holds it, scaled, with its corner at left and top
    Private Sub DrawView(ByVal g As Graphics, ByVal left As Single, ByVal top As Single, ByVal scaleX As Single, ByVal scaleY As Single)
        Dim turned As SizeF = TurnedSize()
        g.TranslateTransform(left + turned.Width * scaleX / 2, top + turned.Height * scaleY / 2)
        g.ScaleTransform(scaleX, scaleY)
        g.RotateTransform(CSng(angle))
        Using page As Bitmap = Adjusted()
            g.TranslateTransform(-page.Width / 2.0F, -page.Height / 2.0F)
            g.DrawImage(page, 0, 0, page.Width, page.Height)
        End Using
        g.ResetTransform()
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        If active < 0 Then Return
        Dim turned As SizeF = TurnedSize()
        Dim scaleX As Single = ClientSize.Width / turned.Width, scaleY As Single = ClientSize.Height / turned.Height
        Select Case _view
            Case 1 To 7
                scaleX = {0.25F, 0.33F, 0.5F, 0.75F, 1.0F, 1.5F, 2.0F}(_view - 1)
                scaleY = scaleX
            Case 8
                scaleX = CSng(_viewSize)
                scaleY = scaleX
            Case 10
                scaleX = Math.Min(scaleX, scaleY)
                scaleY = scaleX
        End Select
        DrawView(e.Graphics, FileLeft, FileTop, scaleX, scaleY)
    End Sub

    ' writes the view's rotation and adjustments into the active page
    Public Sub ApplyChange()
        If active < 0 Then Return
        Dim turned As Size = Size.Round(TurnedSize())
        Dim page As New Bitmap(turned.Width, turned.Height)
        page.SetResolution(pages(active).HorizontalResolution, pages(active).VerticalResolution)
        Using g As Graphics = Graphics.FromImage(page)
            g.Clear(Color.White)
            DrawView(g, 0, 0, 1, 1)
        End Using
        pages(active).Dispose()
        pages(active) = page
        ShowPage(active)
    End Sub

    Public Sub OCRSetRect(ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer)
        zone = New Rectangle(left, top, width, height)
    End Sub

    ' Recognizes every page of the buffer, in order, with tesseract into one multi-page searchable PDF
    ' at fileName. lang is the place in the form's language list, and the language data is in
    ' datapath/tessdata. Returns 1 on success and 0 on any failure.
    Public Function OCR2SearchableMultipagePDF(ByVal fileName As String, ByVal lang As Integer, ByVal datapath As String) As Integer
        If pages.Count = 0 Then Return 0
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Try
            Dim files As New List(Of String)
            For Each page As Bitmap In pages
                Dim crop As New Rectangle(0, 0, page.Width, page.Height)
                If Not zone.IsEmpty Then crop.Intersect(zone)
                If crop.Width <= 0 OrElse crop.Height <= 0 Then Return 0
                Using part As New Bitmap(crop.Width, crop.Height, PixelFormat.Format24bppRgb), g As Graphics = Graphics.FromImage(part)
                    g.DrawImage(page, New Rectangle(0, 0, crop.Width, crop.Height), crop, GraphicsUnit.Pixel)
                    Dim image As String = Path.Combine(folder, "page" & files.Count & If(PDFUseJPEGCompression, ".jpg", ".png"))
                    If PDFUseJPEGCompression Then
                        Dim quality As New EncoderParameters(1)
                        quality.Param(0) = New EncoderParameter(Encoder.Quality, CLng(PDFJPEGQuality))
                        part.Save(image, Array.Find(ImageCodecInfo.GetImageEncoders(), Function(codec) codec.FormatID = ImageFormat.Jpeg.Guid), quality)
                    Else
                        part.Save(image, ImageFormat.Png)
                    End If
                    files.Add(image)
                End Using
            Next
            File.WriteAllLines(Path.Combine(folder, "pages.txt"), files)
            Dim arguments As String = String.Format("--tessdata-dir ""{0}"" ""{1}"" ""{2}"" -l {3} --oem {4} --psm {5} --dpi {6} -c tessedit_create_pdf=1 -c tessedit_create_txt=0",
                                                    Path.Combine(datapath, "tessdata"), Path.Combine(folder, "pages.txt"), Path.Combine(folder, "out"), Languages(lang),
                                                    OCRRecognizeMode, SegmentModes(OCRPageSegmentMode), CInt(pages(0).HorizontalResolution))
            If Not String.IsNullOrEmpty(OCRCharFilter) Then arguments &= " -c ""tessedit_char_whitelist=" & OCRCharFilter & """"
            Using tesseract As Process = Process.Start(New ProcessStartInfo("tesseract", arguments) With {.UseShellExecute = False})
                tesseract.WaitForExit()
                RaiseEvent OCRRecognized(Me, New _DScannerEvents_OCRRecognizedEvent())
                If tesseract.ExitCode <> 0 Then Return 0
            End Using
            File.Copy(Path.Combine(folder, "out.pdf"), fileName, True)
            Return 1
        Catch ex As Exception
            Return 0
        Finally
            Directory.Delete(folder, True)
        End Try
    End Function
End Class
