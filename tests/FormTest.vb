Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Opens Form1 as the program does, over image sources that the test makes in a folder of its own.
Public MustInherit Class FormTest
    Implements IDisposable

    Protected ReadOnly Root As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Protected Form As WindowsApplication1.Form1
    Private answering As Timer

    Protected Sub New()
        Directory.CreateDirectory(Root)
        Environment.SetEnvironmentVariable("SCANNER_SOURCES", Root)
    End Sub

    ' a source whose sides are pages 2 by 1 inches at 96 dpi: the left inch in the side's colour, the right inch black
    Protected Sub MakeSource(ByVal name As String, ByVal ParamArray colours As Color())
        Directory.CreateDirectory(Path.Combine(Root, name))
        For index As Integer = 0 To colours.Length - 1
            Using side As New Bitmap(192, 96), g As Graphics = Graphics.FromImage(side)
                g.Clear(Color.Black)
                g.FillRectangle(New SolidBrush(colours(index)), 0, 0, 96, 96)
                side.Save(Path.Combine(Root, name, "side" & index & ".png"))
            End Using
        Next
    End Sub

    ' a source whose sides are white pages 4 by 1 inches at 96 dpi, each with its text printed in black
    Protected Sub MakeTextSource(ByVal name As String, ByVal ParamArray texts As String())
        Directory.CreateDirectory(Path.Combine(Root, name))
        For index As Integer = 0 To texts.Length - 1
            Using side As New Bitmap(384, 96), g As Graphics = Graphics.FromImage(side), font As New Font("DejaVu Sans", 24, GraphicsUnit.Pixel)
                g.Clear(Color.White)
                g.DrawString(texts(index), font, Brushes.Black, 8, 30)
                side.Save(Path.Combine(Root, name, "side" & index & ".png"))
            End Using
        Next
    End Sub

    Protected Sub Open()
        Form = New WindowsApplication1.Form1()
        Form.Show()
        Application.DoEvents()
    End Sub

    Protected Function Control(Of T)(ByVal name As String) As T
        Return CType(GetType(WindowsApplication1.Form1).GetField("_" & name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Form), T)
    End Function

    Protected Sub Click(ByVal name As String)
        Control(Of Button)(name).PerformClick()
    End Sub

    Protected ReadOnly Property Scanner As AxSCANNERLib.AxScanner
        Get
            Return Control(Of AxSCANNERLib.AxScanner)("AxScanner1")
        End Get
    End Property

    ' the scanner's page buffer
    Protected ReadOnly Property Pages As List(Of Bitmap)
        Get
            Return CType(GetType(AxSCANNERLib.AxScanner).GetField("pages", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Scanner), List(Of Bitmap))
        End Get
    End Property

    ' answers each modal dialog that opens from now on, from a timer that ticks inside its message loop
    Protected Sub Answer(ByVal action As Action(Of Form))
        If answering IsNot Nothing Then answering.Dispose()
        answering = New Timer With {.Interval = 200}
        AddHandler answering.Tick, Sub()
                                       For Each open As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
                                           If open IsNot Form AndAlso open.Modal Then action(open)
                                       Next
                                   End Sub
        answering.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If answering IsNot Nothing Then answering.Dispose()
        Form.Dispose()
        Directory.Delete(Root, True)
    End Sub
End Class
