' Stand-in for the vendor's AxScanner ActiveX control (TWAIN scanning, image viewing and OCR), which
' cannot be had here. Its image sources are folders of page images, and it keeps the scanned pages in
' its own page buffer and draws the active one. It has only the members that Form1 calls.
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
    ' -1 keeps the pixels as they are, 0 is grey, 1 black and white, 2 true colour
    Public Property PixelType As Integer
    Public Property View As Integer
    Public Property ViewSize As Double
    Public Property FileLeft As Integer
    Public Property FileTop As Integer
    Public Property Brightness As Double
    Public Property Contrast As Double
    Public Property Saturation As Double
    Public Property Hue As Double
    Public Property Gamma As Double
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
        If PixelType = 0 OrElse PixelType = 1 Then page = ToIndexed(page, PixelType = 0)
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

    Private Sub ShowPage(ByVal index As Integer)
        active = index
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        If active >= 0 Then e.Graphics.DrawImage(pages(active), 0, 0, pages(active).Width, pages(active).Height)
    End Sub

    Public Sub Rotate90()
    End Sub

    Public Sub Rotate180()
    End Sub

    Public Sub Rotate270()
    End Sub

    Public Sub RotateAt(ByVal angle As Double)
    End Sub

    Public Sub Redraw()
    End Sub

    Public Sub ApplyChange()
    End Sub

    Public Sub OCRSetRect(ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer)
    End Sub

    Public Function OCR2SearchableMultipagePDF(ByVal fileName As String, ByVal lang As Integer, ByVal datapath As String) As Integer
        Return 0
    End Function
End Class
