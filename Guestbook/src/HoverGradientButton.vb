Imports System.ComponentModel
Imports System.Drawing.Drawing2D

''' <summary>
''' Button painted as a rounded gradient. It has one colour pair for each state: normal
''' (BackColor1/2), mouse over (HoverColor1/2), pressed (ClickColor1/2), focused (SelectedColor1/2)
''' and focused with the mouse over (SelectedHoverColor1/2), and a border colour for normal, hover
''' and focused. Click, DialogResult, Image and TextAlign work as on any Button.
''' </summary>
Public Class HoverGradientButton
    Inherits System.Windows.Forms.Button

#Region "Membervariables"
    ''' <summary>
    ''' Normal, hover, selected and selected-hover defaults share one light-to-dark pair, so by
    ''' default only pressing changes the look; the click pair runs dark to light, reversing the
    ''' gradient.
    ''' </summary>
    Private mBackColor1 As Color = Color.FromArgb(110, 146, 240)
    Private mBackColor2 As Color = Color.FromArgb(70, 106, 200)
    Private mHoverColor1 As Color = Color.FromArgb(110, 146, 240)
    Private mHoverColor2 As Color = Color.FromArgb(70, 106, 200)
    Private mClickColor1 As Color = Color.FromArgb(70, 106, 200)
    Private mClickColor2 As Color = Color.FromArgb(110, 146, 240)
    Private mSelectedColor1 As Color = Color.FromArgb(110, 146, 240)
    Private mSelectedColor2 As Color = Color.FromArgb(70, 106, 200)
    Private mSelectedHoverColor1 As Color = Color.FromArgb(110, 146, 240)
    Private mSelectedHoverColor2 As Color = Color.FromArgb(70, 106, 200)
    ''' <summary>
    ''' All three border defaults are the same colour, so the border changes with state only once
    ''' they are set apart.
    ''' </summary>
    Private mBorderNormalColor As Color = Color.FromArgb(18, 66, 166)
    Private mBorderHoverColor As Color = Color.FromArgb(18, 66, 166)
    Private mBorderSelectedColor As Color = Color.FromArgb(18, 66, 166)
    Private mHoverForeColor As Color = Color.Empty
    ''' <summary>
    ''' BorderWidth serves as the pen width and, halved, as the third argument to GS.RoundedPath; 0
    ''' skips the border stroke.
    ''' </summary>
    Private mBorderWidth As Integer = 2
    Private mCurvature As Integer = 12
    Private mShortCutKey As Shortcut = Shortcut.None
    Private mShowShortCutKey As Boolean = False

    ''' <summary>
    ''' Mouse state kept by the overrides below; OnPaint reads both to pick the colour pair, and
    ''' focus comes from Focused instead of a field.
    ''' </summary>
    Private bMouseOver As Boolean
    Private bMouseDown As Boolean
#End Region

    Public Sub New()
        MyBase.New()
        ' SupportsTransparentBackColor must be set before the Transparent BackColor is assigned
        ' below, as a control without it rejects a transparent BackColor. The other styles route
        ' all painting through OnPaint, double buffered, and repaint on every resize.
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or _
                 ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or _
                 ControlStyles.SupportsTransparentBackColor, True)
        UpdateStyles()
        ' The area outside the rounded corners shows the parent.
        MyBase.BackColor = Color.Transparent
    End Sub

#Region "Properties"

    <Category("Appearance")> Public Property BackColor1() As Color
        Get
            Return mBackColor1
        End Get
        Set(ByVal value As Color)
            ' Every appearance setter repaints at once, so a change in the designer or at run time
            ' shows without waiting for a state change.
            mBackColor1 = value : Invalidate()
        End Set
    End Property

    <Category("Appearance")> Public Property BackColor2() As Color
        Get
            Return mBackColor2
        End Get
        Set(ByVal value As Color)
            mBackColor2 = value : Invalidate()
        End Set
    End Property

    <Category("Appearance")> Public Property HoverColor1() As Color
        Get
            Return mHoverColor1
        End Get
        Set(ByVal value As Color)
            mHoverColor1 = value : Invalidate()
        End Set
    End Property

    <Category("Appearance")> Public Property HoverColor2() As Color
        Get
            Return mHoverColor2
        End Get
        Set(ByVal value As Color)
            mHoverColor2 = value : Invalidate()
        End Set
    End Property

    <Category("Appearance")> Public Property ClickColor1() As Color
        Get
            Return mClickColor1
        End Get
        Set(ByVal value As Color)
            mClickColor1 = value : Invalidate()
        End Set
    End Property

    <Category("Appearance")> Public Property ClickColor2() As Color
        Get
            Return mClickColor2
        End Get
        Set(ByVal value As Color)
            mClickColor2 = value : Invalidate()
        End Set
    End Property

    <Category("Appearance")> Public Property SelectedColor1() As Color
        Get
            Return mSelectedColor1
        End Get
        Set(ByVal value As Color)
            mSelectedColor1 = value : Invalidate()
        End Set
    End Property

    <Category("Appearance")> Public Property SelectedColor2() As Color
        Get
            Return mSelectedColor2
        End Get
        Set(ByVal value As Color)
            mSelectedColor2 = value : Invalidate()
        End Set
    End Property

    <Category("Appearance")> Public Property SelectedHoverColor1() As Color
        Get
            Return mSelectedHoverColor1
        End Get
        Set(ByVal value As Color)
            mSelectedHoverColor1 = value : Invalidate()
        End Set
    End Property

    <Category("Appearance")> Public Property SelectedHoverColor2() As Color
        Get
            Return mSelectedHoverColor2
        End Get
        Set(ByVal value As Color)
            mSelectedHoverColor2 = value : Invalidate()
        End Set
    End Property

    <Category("Appearance")> Public Property BorderNormalColor() As Color
        Get
            Return mBorderNormalColor
        End Get
        Set(ByVal value As Color)
            mBorderNormalColor = value : Invalidate()
        End Set
    End Property

    <Category("Appearance")> Public Property BorderHoverColor() As Color
        Get
            Return mBorderHoverColor
        End Get
        Set(ByVal value As Color)
            mBorderHoverColor = value : Invalidate()
        End Set
    End Property

    <Category("Appearance")> Public Property BorderSelectedColor() As Color
        Get
            Return mBorderSelectedColor
        End Get
        Set(ByVal value As Color)
            mBorderSelectedColor = value : Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Text colour while the mouse is over the button; Empty keeps ForeColor.
    ''' </summary>
    <Category("Appearance")> Public Property HoverForeColor() As Color
        Get
            Return mHoverForeColor
        End Get
        Set(ByVal value As Color)
            mHoverForeColor = value : Invalidate()
        End Set
    End Property

    <Category("Appearance"), DefaultValue(2)> Public Property BorderWidth() As Integer
        Get
            Return mBorderWidth
        End Get
        Set(ByVal value As Integer)
            mBorderWidth = value : Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Corner radius in pixels; 0 gives square corners.
    ''' </summary>
    <Category("Appearance"), DefaultValue(12)> Public Property Curvature() As Integer
        Get
            Return mCurvature
        End Get
        Set(ByVal value As Integer)
            mCurvature = value : Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' The function key the owner form maps to this button (the form matches it in its KeyDown);
    ''' the button itself only keeps it.
    ''' </summary>
    <DefaultValue(GetType(Shortcut), "None")> Public Property ShortCutKey() As Shortcut
        Get
            Return mShortCutKey
        End Get
        Set(ByVal value As Shortcut)
            ' No Invalidate here, since nothing in OnPaint reads the shortcut.
            mShortCutKey = value
        End Set
    End Property

    ''' <summary>
    ''' Tells that the caption shows the shortcut; the callers write the "(Fn)" hint into Text
    ''' themselves, so it is kept, not drawn a second time.
    ''' </summary>
    <DefaultValue(False)> Public Property ShowShortCutKey() As Boolean
        Get
            Return mShowShortCutKey
        End Get
        Set(ByVal value As Boolean)
            mShowShortCutKey = value
        End Set
    End Property

#End Region

#Region "Override Methods"

    Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
        ' Entering repaints so OnPaint switches to the hover or selected-hover pair.
        bMouseOver = True : Invalidate()
        MyBase.OnMouseEnter(e)
    End Sub

    Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
        ' Leaving clears both flags, so the next paint falls back to the focused or normal colours
        ' even if the button was still held.
        bMouseOver = False : bMouseDown = False : Invalidate()
        MyBase.OnMouseLeave(e)
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        ' Both statements after Then belong to the single-line If, so a right or middle press
        ' neither sets the pressed state nor repaints.
        If e.Button = MouseButtons.Left Then bMouseDown = True : Invalidate()
        MyBase.OnMouseDown(e)
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        ' Any button release clears the pressed state, whichever button went down.
        bMouseDown = False : Invalidate()
        MyBase.OnMouseUp(e)
    End Sub

    Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
        ' Focus changes which colour pair OnPaint picks, so each gain or loss of focus needs a
        ' repaint.
        Invalidate()
        MyBase.OnGotFocus(e)
    End Sub

    Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
        Invalidate()
        MyBase.OnLostFocus(e)
    End Sub

    ''' <summary>
    ''' Paint order: gradient, background image, image, text, border. Pressed wins over focused,
    ''' focused over hover.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim c1, c2, cBorder As Color
        ' Checked in this order: pressed, focused with hover, focused, hover, normal. A focused
        ' button under the mouse uses the SelectedHover pair but the hover border, while a pressed
        ' one uses the selected border.
        If bMouseDown Then
            c1 = mClickColor1 : c2 = mClickColor2 : cBorder = mBorderSelectedColor
        ElseIf Me.Focused AndAlso bMouseOver Then
            c1 = mSelectedHoverColor1 : c2 = mSelectedHoverColor2 : cBorder = mBorderHoverColor
        ElseIf Me.Focused Then
            c1 = mSelectedColor1 : c2 = mSelectedColor2 : cBorder = mBorderSelectedColor
        ElseIf bMouseOver Then
            c1 = mHoverColor1 : c2 = mHoverColor2 : cBorder = mBorderHoverColor
        Else
            c1 = mBackColor1 : c2 = mBackColor2 : cBorder = mBorderNormalColor
        End If
        ' HoverForeColor applies only while the mouse is over the button and it is not Empty,
        ' regardless of focus or pressed state; otherwise ForeColor is used.
        Dim foreColor As Color = If(bMouseOver AndAlso Not mHoverForeColor.IsEmpty, mHoverForeColor, Me.ForeColor)
        Dim rc As Rectangle = Me.ClientRectangle
        ' Nothing is drawn for an empty client area, because LinearGradientBrush throws on a
        ' zero-width or zero-height rectangle.
        If rc.Width <= 0 OrElse rc.Height <= 0 Then Exit Sub

        Dim g As Graphics = e.Graphics
        ' Anti-aliasing smooths the curved edges of both the fill and the border stroke, which
        ' share the same path.
        g.SmoothingMode = SmoothingMode.AntiAlias
        ' The path and brush live until the border is stroked, so fill and border follow one
        ' outline. The third argument is half the border width by integer division: width 2 or 3
        ' gives 1, width 1 gives 0.
        Using path As GraphicsPath = GS.RoundedPath(rc, mCurvature, mBorderWidth \ 2), _
              br As New LinearGradientBrush(rc, c1, c2, LinearGradientMode.Vertical)
            g.FillPath(br, path)

            If Me.BackgroundImage IsNot Nothing Then
                Select Case Me.BackgroundImageLayout
                    ' Stretch and Zoom both draw the image scaled to the whole client rectangle,
                    ' without keeping its aspect ratio; Center is aligned middle-centre, and Tile
                    ' and None fall to the top-left case.
                    Case ImageLayout.Stretch, ImageLayout.Zoom
                        g.DrawImage(Me.BackgroundImage, rc)
                    Case ImageLayout.Center
                        GS.DrawImage(g, Me.BackgroundImage, rc, Me.Size, ContentAlignment.MiddleCenter)
                    Case Else
                        GS.DrawImage(g, Me.BackgroundImage, rc, Me.Size, ContentAlignment.TopLeft)
                End Select
            End If
            If Me.Image IsNot Nothing Then
                ' A disabled button draws the image returned by GS.GetDisabledImage in place of
                ' Image, placed by ImageAlign.
                GS.DrawImage(g, If(Me.Enabled, Me.Image, GS.GetDisabledImage(Me.Image)), rc, Me.Size, Me.ImageAlign)
            End If
            ' Text is drawn after the images so it stays readable over them, in the padded client
            ' area and with the state-dependent foreColor.
            GS.WriteText(g, Me.Text, Me.Font, Me.Enabled, Me.TextAlign, GraphicEnums.TextRendering.AntiAlias, foreColor, _
                         Me.Padding.Left, Me.Padding.Top, rc.Width - Me.Padding.Horizontal, rc.Height - Me.Padding.Vertical)

            ' The border is stroked last, on top of fill, images and text; a Pen is centred on the
            ' path, so half its width lies on each side of the outline.
            If mBorderWidth > 0 Then
                Using p As New Pen(cBorder, mBorderWidth)
                    g.DrawPath(p, path)
                End Using
            End If
        End Using
    End Sub

#End Region

End Class
