' Displays a topmost, 60% opaque window whose only visible content is a blue rounded-rectangle
' outline. On load it paints the background red, makes red the transparency key so the fill
' disappears, and adds an extended style flag through the user32 calls. Each Paint then redraws
' the outline from the current form size through DrawRoundedRectangle.
Imports System.Runtime.InteropServices

Public Class frmTabletWorkspace

#Region "APIs"
    <DllImport("user32.dll")> _
    Public Shared Function GetWindowLong(ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    End Function
    <DllImport("user32.dll")> _
    Public Shared Function SetWindowLong(ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    End Function
    <DllImport("user32.dll")> _
  Public Shared Function SetLayeredWindowAttributes(ByVal hWnd As IntPtr, ByVal crKey As Integer, ByVal alpha As Byte, ByVal dwFlags As Integer) As Boolean
    End Function
#End Region

#Region "Members"

    ''' <summary>
    ''' Extended style value as read on load, before the &amp;H20 bit is added.
    ''' </summary>
    Private InitialStyle As Integer

    Private PercentVisible As Decimal


#End Region

    Private Sub frmTabletWorkspace_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BackColor = Color.Red
        TopMost = True

        Opacity = 0.6

        InitialStyle = GetWindowLong(Handle, -20)
        PercentVisible = 0.8D
        ' ORs &H20 into the value just read, so the existing style bits are kept.
        SetWindowLong(Handle, -20, InitialStyle Or &H20)

        ' Must follow the BackColor assignment: every red pixel, meaning the whole fill, becomes
        ' invisible and only the pen strokes remain.
        TransparencyKey = BackColor
    End Sub
    Private Sub frmTabletWorkspace_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Subtracting 2 keeps the 2-pixel pen inside the form; a 300-wide form passes width 298.
        DrawRoundedRectangle(e.Graphics, 0, 0, Width - 2, Height - 2, 20)
    End Sub
    ''' <summary>
    ''' Draws the corners clockwise from top-left, moving one arc rectangle between them, and joins
    ''' them with straight edges.
    ''' </summary>
    Public Sub DrawRoundedRectangle(ByVal objGraphics As Graphics, ByVal m_intxAxis As Integer, ByVal m_intyAxis As Integer, ByVal m_intWidth As Integer, ByVal m_intHeight As Integer, ByVal m_diameter As Integer)
        Dim PenWidth As Single = 2
        Dim PenRadius As Single = PenWidth / 2
        Dim objPen As New System.Drawing.Pen(System.Drawing.Color.Blue, PenWidth)
        ' Shifts the origin by half the pen width, so x and y become 1 for the call from Paint.
        m_intxAxis += PenRadius
        m_intyAxis += PenRadius
        Dim rec As New RectangleF(m_intxAxis, m_intyAxis, m_intWidth, m_intHeight)
        Dim arc As New RectangleF( _
        rec.Location, New SizeF(m_diameter, m_diameter))
        objGraphics.DrawArc(objPen, arc, 180, 90)
        ' Each edge starts and ends half a diameter in from its corners, which is 10 pixels for
        ' diameter 20.
        objGraphics.DrawLine(objPen, m_intxAxis + CInt(m_diameter / 2), _
        m_intyAxis, m_intxAxis + m_intWidth - _
        CInt(m_diameter / 2), m_intyAxis)
        ' With width 298, rec.Right is 299, so the top-right arc starts at x 278.
        arc.X = rec.Right - m_diameter - PenRadius
        objGraphics.DrawArc(objPen, arc, 270, 90)
        objGraphics.DrawLine(objPen, m_intxAxis + m_intWidth, _
        m_intyAxis + CInt(m_diameter / 2), _
        m_intxAxis + m_intWidth, m_intyAxis + m_intHeight - _
        CInt(m_diameter / 2))
        arc.Y = rec.Bottom - m_diameter - PenRadius
        objGraphics.DrawArc(objPen, arc, 0, 90)
        objGraphics.DrawLine(objPen, m_intxAxis + CInt(m_diameter / 2), _
        m_intyAxis + m_intHeight, m_intxAxis + m_intWidth - _
        CInt(m_diameter / 2), m_intyAxis + m_intHeight)
        arc.X = rec.Left
        objGraphics.DrawArc(objPen, arc, 90, 90)
        objGraphics.DrawLine(objPen, m_intxAxis, _
        m_intyAxis + CInt(m_diameter / 2), m_intxAxis, _
        m_intyAxis + m_intHeight - CInt(m_diameter / 2))
        ' A new pen is created on every paint, so it is released here.
        objPen.Dispose()

    End Sub
End Class
