Imports System.ComponentModel
Imports System.Drawing.Drawing2D

''' <summary>
''' Band (usually docked at the bottom) that holds the language and back buttons. It is filled
''' with BackColor, with a vertical BackColor1 to BackColor2 gradient laid over it (Transparent
''' leaves BackColor showing), and draws its Text aligned by TextAlign.
''' </summary>
Public Class HoverButtonBand
    Inherits System.Windows.Forms.Panel

#Region "Membervariables"
    ''' <summary>
    ''' Both gradient ends default to Transparent, so a new band shows only BackColor until
    ''' BackColor1 or BackColor2 is set.
    ''' </summary>
    Private mBackColor1 As Color = Color.Transparent
    Private mBackColor2 As Color = Color.Transparent
    Private mTextAlign As ContentAlignment = ContentAlignment.MiddleCenter
#End Region

    Public Sub New()
        MyBase.New()
        ' UserPaint with AllPaintingInWmPaint sends background and text painting through the
        ' overrides below, double buffering keeps the gradient from flickering, and ResizeRedraw
        ' repaints the whole band on resize so the gradient stretches to the new height.
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or _
                 ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        UpdateStyles()
    End Sub

#Region "Properties"

    <Category("Appearance"), DefaultValue(GetType(Color), "Transparent")> _
    Public Property BackColor1() As Color
        Get
            Return mBackColor1
        End Get
        Set(ByVal value As Color)
            mBackColor1 = value
            Invalidate()
        End Set
    End Property

    <Category("Appearance"), DefaultValue(GetType(Color), "Transparent")> _
    Public Property BackColor2() As Color
        Get
            Return mBackColor2
        End Get
        Set(ByVal value As Color)
            mBackColor2 = value
            Invalidate()
        End Set
    End Property

    <Category("Appearance"), DefaultValue(GetType(ContentAlignment), "MiddleCenter")> _
    Public Property TextAlign() As ContentAlignment
        Get
            Return mTextAlign
        End Get
        Set(ByVal value As ContentAlignment)
            mTextAlign = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Shown and serialized by the designer, and each change repaints, since the text is drawn by
    ''' OnPaint rather than by the Panel.
    ''' </summary>
    <Browsable(True), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)> _
    Public Overrides Property Text() As String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal value As String)
            MyBase.Text = value
            Invalidate()
        End Set
    End Property

#End Region

#Region "Override Methods"

    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
        MyBase.OnPaintBackground(e)
        ' LinearGradientBrush throws when its rectangle has zero width or height, as for a band
        ' sized to zero height, so painting stops after the plain BackColor fill.
        If Me.ClientRectangle.Width <= 0 OrElse Me.ClientRectangle.Height <= 0 Then Exit Sub
        Using br As New LinearGradientBrush(Me.ClientRectangle, mBackColor1, mBackColor2, LinearGradientMode.Vertical)
            e.Graphics.FillRectangle(br, Me.ClientRectangle)
        End Using
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        ' Text is laid out inside the padded area: with Padding 10 on all sides and a 400x40 band
        ' it gets the box at (10,10) of size 380x20. MyBase.OnPaint runs afterwards, so Paint
        ' handlers draw over the text.
        GS.WriteText(e.Graphics, Me.Text, Me.Font, Me.Enabled, mTextAlign, GraphicEnums.TextRendering.AntiAlias, Me.ForeColor, _
                     Me.Padding.Left, Me.Padding.Top, Me.Width - Me.Padding.Horizontal, Me.Height - Me.Padding.Vertical)
        MyBase.OnPaint(e)
    End Sub

#End Region

End Class
