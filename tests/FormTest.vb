Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Opens Form1 as the program does, over image sources that the test makes in a folder of its own.
Public MustInherit Class FormTest
    Implements IDisposable

    Protected ReadOnly Root As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Protected Form As WindowsApplication1.Form1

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

    ' answers the next modal dialog from a timer that ticks inside its message loop
    Protected Sub Answer(ByVal action As Action(Of Form))
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   For Each open As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
                                       If open IsNot Form AndAlso open.Modal Then
                                           timer.Stop()
                                           action(open)
                                       End If
                                   Next
                               End Sub
        timer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
        Directory.Delete(Root, True)
    End Sub
End Class
