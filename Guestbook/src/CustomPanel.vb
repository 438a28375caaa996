Imports System.ComponentModel
Imports System.Drawing.Drawing2D

''' <summary>
''' Panel with rounded corners, a gradient from BackColor to BackColor2 and a border in
''' BorderColor. Outside the rounded corners the parent shows through.
''' </summary>
Public Class CustomPanel
    Inherits System.Windows.Forms.Panel

#Region "Membervariables"
    Private mBackColor2 As Color = Color.White
    Private mBorderColor As Color = Color.FromArgb(18, 66, 166)
    Private mBorderWidth As Integer = 2
    Private mBorderStyle As BorderStyle = BorderStyle.None
    Private mCurvature As Integer = 12
    Private mGradientMode As LocalLinearGradientMode = LocalLinearGradientMode.None
    Private mChecked As Boolean = False
    Private mDialogResult As DialogResult = DialogResult.None
#End Region

    Public Sub New()
        MyBase.New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or _
                 ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or _
                 ControlStyles.SupportsTransparentBackColor, True)
        UpdateStyles()
    End Sub

#Region "Properties"

    <Category("Appearance"), DefaultValue(GetType(Color), "White")> _
    Public Property BackColor2() As Color
        Get
            Return mBackColor2
        End Get
        Set(ByVal value As Color)
            mBackColor2 = value
            Invalidate()
        End Set
    End Property

    <Category("Appearance")> _
    Public Property BorderColor() As Color
        Get
            Return mBorderColor
        End Get
        Set(ByVal value As Color)
            mBorderColor = value
            Invalidate()
        End Set
    End Property

    <Category("Appearance"), DefaultValue(2)> _
    Public Property BorderWidth() As Integer
        Get
            Return mBorderWidth
        End Get
        Set(ByVal value As Integer)
            mBorderWidth = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Kept here instead of in the Panel, so no square window border is drawn. FixedSingle draws
    ''' the rounded border, Fixed3D a sunken frame, None no border.
    ''' </summary>
    <Category("Appearance"), DefaultValue(GetType(BorderStyle), "None")> _
    Public Shadows Property BorderStyle() As BorderStyle
        Get
            Return mBorderStyle
        End Get
        Set(ByVal value As BorderStyle)
            mBorderStyle = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Corner radius in pixels; it is cut to half the shorter side.
    ''' </summary>
    <Category("Appearance"), DefaultValue(12)> _
    Public Property Curvature() As Integer
        Get
            Return mCurvature
        End Get
        Set(ByVal value As Integer)
            mCurvature = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Direction of the BackColor to BackColor2 gradient; None fills with BackColor only.
    ''' </summary>
    <Category("Appearance"), DefaultValue(GetType(LocalLinearGradientMode), "None")> _
    Public Property GradientMode() As LocalLinearGradientMode
        Get
            Return mGradientMode
        End Get
        Set(ByVal value As LocalLinearGradientMode)
            mGradientMode = value
            Invalidate()
        End Set
    End Property

    <DefaultValue(False)> _
    Public Property Checked() As Boolean
        Get
            Return mChecked
        End Get
        Set(ByVal value As Boolean)
            mChecked = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Given to the form holding the panel when the panel is clicked, as a button does; None
    ''' leaves the form alone.
    ''' </summary>
    <DefaultValue(GetType(DialogResult), "None")> _
    Public Property DialogResult() As DialogResult
        Get
            Return mDialogResult
        End Get
        Set(ByVal value As DialogResult)
            mDialogResult = value
        End Set
    End Property

#End Region

#Region "Override Methods"

    Protected Overrides Sub OnClick(ByVal e As EventArgs)
        MyBase.OnClick(e)
        If mDialogResult <> DialogResult.None AndAlso Me.FindForm IsNot Nothing Then
            Me.FindForm.DialogResult = mDialogResult
        End If
    End Sub

    ''' <summary>
    ''' Paints the parent behind the control first, so the corners outside the rounded outline show
    ''' it, then fills the outline with the gradient.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
        If Me.Parent IsNot Nothing Then
            Dim state As GraphicsState = e.Graphics.Save()
            e.Graphics.TranslateTransform(-Me.Left, -Me.Top)
            Dim pe As New PaintEventArgs(e.Graphics, Me.Bounds)
            Me.InvokePaintBackground(Me.Parent, pe)
            Me.InvokePaint(Me.Parent, pe)
            e.Graphics.Restore(state)
        End If
        If Me.ClientRectangle.Width <= 0 OrElse Me.ClientRectangle.Height <= 0 Then Exit Sub

        e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
        Using path As GraphicsPath = GetPath(), br As Brush = GetBrush()
            e.Graphics.FillPath(br, path)
        End Using
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
        Select Case mBorderStyle
            Case BorderStyle.FixedSingle
                If mBorderWidth > 0 Then
                    Using path As GraphicsPath = GetPath(), p As New Pen(mBorderColor, mBorderWidth)
                        e.Graphics.DrawPath(p, path)
                    End Using
                End If
            Case BorderStyle.Fixed3D
                KeyButton.DrawBorder3D(e.Graphics, Me.ClientRectangle)
        End Select
        TextRenderer.DrawText(e.Graphics, Me.Text, Me.Font, Rectangle.Inflate(Me.ClientRectangle, -mCurvature, -mCurvature), Me.ForeColor, TextFormatFlags.WordBreak Or TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        MyBase.OnPaint(e)
    End Sub

#End Region

#Region "Methods"

    Private Function GetPath() As GraphicsPath
        If mBorderStyle = BorderStyle.Fixed3D Then Return GS.RoundedPath(Me.ClientRectangle, 0, 0)
        Return GS.RoundedPath(Me.ClientRectangle, mCurvature, If(mBorderStyle = BorderStyle.FixedSingle, mBorderWidth \ 2, 0))
    End Function

    Private Function GetBrush() As Brush
        If mGradientMode = LocalLinearGradientMode.None Then Return New SolidBrush(Me.BackColor)
        Return New LinearGradientBrush(Me.ClientRectangle, Me.BackColor, mBackColor2, CType(mGradientMode, LinearGradientMode))
    End Function

#End Region

End Class
