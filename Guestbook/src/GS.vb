Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

''' <summary>
''' Graphics helpers of the owner-drawn controls: text and image placement, the greyed image of a
''' disabled control and the rounded outline shared by the panels and buttons.
''' </summary>
Public NotInheritable Class GS

    Private Sub New()
    End Sub

#Region "Images"

    ''' <summary>
    ''' Returns a grey, half-transparent copy of the image. The original is left as it is.
    ''' </summary>
    Public Shared Function GetDisabledImage(ByVal img As Image) As Image
        If img Is Nothing Then Return Nothing
        Dim bmp As New Bitmap(img.Width, img.Height)
        ' Each channel becomes the luminance of the pixel; alpha is halved.
        Dim cm As New ColorMatrix(New Single()() { _
            New Single() {0.3F, 0.3F, 0.3F, 0, 0}, _
            New Single() {0.59F, 0.59F, 0.59F, 0, 0}, _
            New Single() {0.11F, 0.11F, 0.11F, 0, 0}, _
            New Single() {0, 0, 0, 0.5F, 0}, _
            New Single() {0, 0, 0, 0, 1}})
        Using ia As New ImageAttributes, g As Graphics = Graphics.FromImage(bmp)
            ia.SetColorMatrix(cm)
            g.DrawImage(img, New Rectangle(0, 0, img.Width, img.Height), 0, 0, img.Width, img.Height, GraphicsUnit.Pixel, ia)
        End Using
        Return bmp
    End Function

    ''' <summary>
    ''' Draws the image in its own size inside area, placed by align. An image larger than the
    ''' control (size) is scaled down to fit, keeping its proportions.
    ''' </summary>
    Public Shared Sub DrawImage(ByVal g As Graphics, ByVal img As Image, ByVal area As Rectangle, ByVal size As Size, ByVal align As ContentAlignment)
        If img Is Nothing Then Exit Sub
        Dim w As Integer = img.Width
        Dim h As Integer = img.Height
        If w > size.Width OrElse h > size.Height Then
            Dim f As Double = Math.Min(size.Width / w, size.Height / h)
            w = CInt(w * f) : h = CInt(h * f)
        End If
        Dim x As Integer = area.X
        Dim y As Integer = area.Y
        Select Case align
            Case ContentAlignment.TopCenter, ContentAlignment.MiddleCenter, ContentAlignment.BottomCenter
                x = area.X + (area.Width - w) \ 2
            Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight
                x = area.Right - w
        End Select
        Select Case align
            Case ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight
                y = area.Y + (area.Height - h) \ 2
            Case ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight
                y = area.Bottom - h
        End Select
        g.DrawImage(img, New Rectangle(x, y, w, h))
    End Sub

#End Region

#Region "Text"

    ''' <summary>
    ''' Draws text in the rectangle x, y, width, height, aligned by align and wrapped at word
    ''' boundaries. A disabled control draws it in the system grey text colour.
    ''' </summary>
    Public Shared Sub WriteText(ByVal g As Graphics, ByVal text As String, ByVal font As Font, ByVal enabled As Boolean, _
                                ByVal align As ContentAlignment, ByVal quality As GraphicEnums.TextRendering, ByVal foreColor As Color, _
                                ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer)
        If String.IsNullOrEmpty(text) OrElse width <= 0 OrElse height <= 0 Then Exit Sub
        Dim oldHint As Drawing.Text.TextRenderingHint = g.TextRenderingHint
        g.TextRenderingHint = CType(quality, Drawing.Text.TextRenderingHint)
        Using sf As StringFormat = GetStringFormat(align), br As New SolidBrush(If(enabled, foreColor, SystemColors.GrayText))
            g.DrawString(text, font, br, New RectangleF(x, y, width, height), sf)
        End Using
        g.TextRenderingHint = oldHint
    End Sub

    ''' <summary>
    ''' Turns a ContentAlignment into the matching horizontal and vertical StringFormat alignment.
    ''' </summary>
    Public Shared Function GetStringFormat(ByVal align As ContentAlignment) As StringFormat
        Dim sf As New StringFormat
        Select Case align
            Case ContentAlignment.TopLeft, ContentAlignment.MiddleLeft, ContentAlignment.BottomLeft
                sf.Alignment = StringAlignment.Near
            Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight
                sf.Alignment = StringAlignment.Far
            Case Else
                sf.Alignment = StringAlignment.Center
        End Select
        Select Case align
            Case ContentAlignment.TopLeft, ContentAlignment.TopCenter, ContentAlignment.TopRight
                sf.LineAlignment = StringAlignment.Near
            Case ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight
                sf.LineAlignment = StringAlignment.Far
            Case Else
                sf.LineAlignment = StringAlignment.Center
        End Select
        Return sf
    End Function

#End Region

#Region "Outline"

    ''' <summary>
    ''' Rectangle with all four corners rounded by radius, inset by inset pixels on every side (half
    ''' the border width, so the pen stays inside). A radius of 0, or one that does not fit, is cut
    ''' to what fits; 0 gives a plain rectangle.
    ''' </summary>
    Public Shared Function RoundedPath(ByVal rect As Rectangle, ByVal radius As Integer, ByVal inset As Integer) As GraphicsPath
        Dim path As New GraphicsPath
        Dim r As Rectangle = Rectangle.Inflate(rect, -inset, -inset)
        r.Width -= 1 : r.Height -= 1
        radius = Math.Min(radius, Math.Min(r.Width, r.Height) \ 2)
        If radius <= 0 Then
            path.AddRectangle(r)
            Return path
        End If
        Dim d As Integer = radius * 2
        path.AddArc(r.Right - d, r.Y, d, d, 270, 90)
        path.AddArc(r.Right - d, r.Bottom - d, d, d, 0, 90)
        path.AddArc(r.X, r.Bottom - d, d, d, 90, 90)
        path.AddArc(r.X, r.Y, d, d, 180, 90)
        path.CloseFigure()
        Return path
    End Function

#End Region

End Class
