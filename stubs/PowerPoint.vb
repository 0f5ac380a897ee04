' Stand-in for PowerPoint's automation object (ProgId PowerPoint.Application), with only the members the program calls.
' Its one presentation is the plain text file named by POWERPOINT_PRESENTATION, one slide a line: title, TAB, notes,
' and a third field "hidden" for a hidden slide. Like the one running PowerPoint, every object shares one slide show.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Runtime.InteropServices

<ProgId("PowerPoint.Application")> _
Public Class PowerPointApplication

    ' The slide show shared by every object: running or not, and the current slide (1-based).
    Friend Shared showRunning As Boolean
    Friend Shared currentSlide As Integer

    Public ReadOnly Property ActivePresentation() As Presentation
        Get
            Return New Presentation(Environment.GetEnvironmentVariable("POWERPOINT_PRESENTATION"))
        End Get
    End Property

    Public Function SlideShowWindows(ByVal index As Integer) As SlideShowWindow
        Return ActivePresentation.SlideShowWindow
    End Function
End Class

Public Class Presentation
    Private ReadOnly fileName As String
    Public ReadOnly Slides As New SlideCollection

    Friend Sub New(ByVal fileName As String)
        If fileName = "" OrElse Not File.Exists(fileName) Then Throw New COMException("No presentation is open")
        Me.fileName = fileName
        For Each line As String In File.ReadAllLines(fileName)
            If line.Trim() <> "" Then Slides.add(New Slide(Slides.Count + 1, line.Split(ControlChars.Tab)))
        Next
    End Sub

    Public ReadOnly Property Name() As String
        Get
            Return Path.GetFileName(fileName)
        End Get
    End Property

    Public ReadOnly Property SlideShowWindow() As SlideShowWindow
        Get
            If Not PowerPointApplication.showRunning Then Throw New COMException("No slide show is running")
            Return New SlideShowWindow(Me)
        End Get
    End Property

    Public ReadOnly Property SlideShowSettings() As SlideShowSettings
        Get
            Return New SlideShowSettings(Me)
        End Get
    End Property

    ' The first (step 1) or last (step -1) slide shown from start on, skipping hidden slides; 0 where none.
    Friend Function nextVisibleSlide(ByVal start As Integer, ByVal stepBy As Integer) As Integer
        Dim index As Integer = start
        While index >= 1 And index <= Slides.Count
            If Not Slides(index).SlideShowTransition.Hidden Then Return index
            index += stepBy
        End While
        Return 0
    End Function
End Class

Public Class SlideCollection
    Private ReadOnly items As New List(Of Slide)

    Friend Sub add(ByVal item As Slide)
        items.Add(item)
    End Sub

    Public ReadOnly Property Count() As Integer
        Get
            Return items.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal index As Integer) As Slide
        Get
            Return items(index - 1)
        End Get
    End Property
End Class

Public Class SlideShowSettings
    Private ReadOnly presentation As Presentation

    Friend Sub New(ByVal presentation As Presentation)
        Me.presentation = presentation
    End Sub

    Public Sub Run()
        PowerPointApplication.currentSlide = presentation.nextVisibleSlide(1, 1)
        PowerPointApplication.showRunning = True
    End Sub
End Class

Public Class SlideShowWindow
    Public ReadOnly View As SlideShowView
    Public ReadOnly Left As Integer = 0

    Friend Sub New(ByVal presentation As Presentation)
        View = New SlideShowView(presentation)
    End Sub
End Class

Public Class SlideShowView
    Private ReadOnly presentation As Presentation

    Friend Sub New(ByVal presentation As Presentation)
        Me.presentation = presentation
    End Sub

    ' 1 is running.
    Public ReadOnly State As Integer = 1

    Public ReadOnly Property Slide() As Slide
        Get
            Return presentation.Slides(PowerPointApplication.currentSlide)
        End Get
    End Property

    ' Like PowerPoint, an index outside the presentation is an error.
    Public Sub GotoSlide(ByVal index As Integer)
        If index < 1 Or index > presentation.Slides.Count Then Throw New COMException("Slide index out of range")
        PowerPointApplication.currentSlide = index
    End Sub

    ' Next past the last slide ends the show.
    Public Sub [Next]()
        Dim index As Integer = presentation.nextVisibleSlide(PowerPointApplication.currentSlide + 1, 1)
        If index = 0 Then
            [Exit]()
        Else
            PowerPointApplication.currentSlide = index
        End If
    End Sub

    Public Sub Previous()
        Dim index As Integer = presentation.nextVisibleSlide(PowerPointApplication.currentSlide - 1, -1)
        If index > 0 Then PowerPointApplication.currentSlide = index
    End Sub

    Public Sub [Exit]()
        PowerPointApplication.showRunning = False
    End Sub
End Class

Public Class Slide
    Public ReadOnly SlideIndex As Integer
    Public ReadOnly SlideShowTransition As New SlideShowTransition
    Public ReadOnly Shapes As New ShapeCollection
    Public ReadOnly NotesPage As New NotesPage
    Public ReadOnly TimeLine As New TimeLine
    Private ReadOnly title As String

    Friend Sub New(ByVal index As Integer, ByVal fields() As String)
        SlideIndex = index
        title = fields(0)
        Shapes.add(New Shape(title))
        NotesPage.Shapes.add(New Shape(title))
        NotesPage.Shapes.add(New Shape(If(fields.Length > 1, fields(1), "")))
        SlideShowTransition.Hidden = fields.Length > 2 AndAlso fields(2).Trim().ToLower() = "hidden"
    End Sub

    ''' <summary>
    ''' Writes a PNG of the slide, its title on white, at the size asked or 960 x 540.
    ''' </summary>
    Public Sub Export(ByVal fileName As String, ByVal filterName As String, Optional ByVal scaleWidth As Integer = 0, Optional ByVal scaleHeight As Integer = 0)
        If scaleWidth <= 0 Or scaleHeight <= 0 Then
            scaleWidth = 960
            scaleHeight = 540
        End If
        Using picture As New Bitmap(scaleWidth, scaleHeight)
            Using canvas As Graphics = Graphics.FromImage(picture)
                canvas.Clear(Color.White)
                canvas.DrawString(title, New Font(FontFamily.GenericSansSerif, scaleHeight / 10.0F), Brushes.Black, 10, 10)
            End Using
            picture.Save(fileName, ImageFormat.Png)
        End Using
    End Sub
End Class

Public Class SlideShowTransition
    Public Hidden As Boolean
End Class

Public Class ShapeCollection
    Private ReadOnly items As New List(Of Shape)

    Friend Sub add(ByVal item As Shape)
        items.Add(item)
    End Sub

    Default Public ReadOnly Property Item(ByVal index As Integer) As Shape
        Get
            Return items(index - 1)
        End Get
    End Property

    Public ReadOnly Property Placeholders(ByVal index As Integer) As Shape
        Get
            Return items(index - 1)
        End Get
    End Property
End Class

Public Class NotesPage
    Public ReadOnly Shapes As New ShapeCollection
End Class

Public Class Shape
    ' -1 is true.
    Public ReadOnly HasTextFrame As Integer = -1
    Public ReadOnly TextFrame As New TextFrame

    Friend Sub New(ByVal text As String)
        TextFrame.TextRange.Text = text
    End Sub
End Class

Public Class TextFrame
    Public ReadOnly TextRange As New TextRange
End Class

Public Class TextRange
    Public Text As String
End Class

Public Class TimeLine
    Public ReadOnly MainSequence As New List(Of Object)
End Class
