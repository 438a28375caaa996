' Represents one keyboard key as a self-painted Windows Forms control, with a gradient face, an
' optional image, a text label and a border. Two flags hold its state, pressed and mouse-over, and
' the mouse handlers change them. When either flag changes, ReDrawKeyButton copies that state's
' colors into the colors that are painted, BackColor1, BackColor2, BorderColor and ForeColor, and
' then invalidates. OnPaint builds an outline with GetPath, fills it with the gradient, then draws
' the image, the text and the border on top. A caller that tracks Shift, Caps Lock and Num Lock
' calls UpdateDisplayText to switch the label between NormalText, ShiftText and UnNumLockText.
Imports System.Drawing.Drawing2D
Imports System.ComponentModel

Public Class KeyButton

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        ' MyClass.New runs this class's own parameterless constructor, so the styles are set
        ' before the control is registered with the container.
        MyClass.New()

        ' Required for Windows.Forms Class Composition Designer 
        If (container IsNot Nothing) Then
            ' Adding the control to the container ties its disposal to the container's disposal.
            container.Add(Me)
        End If

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'This call is required by the designer.
        InitializeComponent()

        'Here customize to avoid automatic methods
        SetStyle(ControlStyles.ResizeRedraw, True)
        ' ResizeRedraw, set just above, repaints the whole control on every resize, which the
        ' outline needs because its corner arcs depend on the current size. UserMouse lets the
        ' control handle mouse input itself.
        SetStyle(ControlStyles.UserMouse, True)
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        ' The control paints everything in OnPaint, without a separate background erase, into a
        ' back buffer, so the gradient and the border do not flicker while they are redrawn.
        SetStyle( _
            ControlStyles.UserPaint Or _
            ControlStyles.AllPaintingInWmPaint Or _
            ControlStyles.DoubleBuffer,
            True)
        ' Clearing ContainerControl keeps the button from acting as a container that manages focus
        ' for child controls.
        SetStyle( _
            ControlStyles.ContainerControl,
            False)
        ' A non-selectable control never receives input focus, so clicking a key leaves focus on
        ' whatever control had it.
        SetStyle( _
           ControlStyles.Selectable,
           False)

        ' Applies the style bits set above to the control so they take effect now.
        UpdateStyles()

    End Sub

#Region "Membervariables"
    '*** TEXTALIGN *** 
    Private mTextAlign As ContentAlignment = ContentAlignment.MiddleCenter
    Private mTextQuality As GraphicEnums.TextRendering = GraphicEnums.TextRendering.SystemDefault
    '*** BORDER ***
    Private mBorderStyle As BorderStyle = BorderStyle.FixedSingle
    ''' <summary>
    ''' Used both as the pen width for a FixedSingle border and, halved and floored, as the inset of
    ''' the outline in GetPath.
    ''' </summary>
    Private mBorderWidth As Integer = 2

    Private mBorderNormal As Boolean = True
    Private mBorderHover As Boolean = True
    Private mBorderSelected As Boolean = True

    ''' <summary>
    ''' mBorderColor is the color that is actually stroked. The three per-state colors below are
    ''' only sources that ReDrawKeyButton copies into it.
    ''' </summary>
    Private mBorderColor As Color = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
    Private mBorderNormalColor As Color = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
    Private mBorderHoverColor As Color = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
    Private mBorderSelectedColor As Color = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))

    '*** NORMALCOLOR ***	
    Private mBackColor1 As Color = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
    ''' <summary>
    ''' mBackColor1 and mBackColor2 are the two gradient ends that OnPaint uses. ReDrawKeyButton
    ''' overwrites them on every state change, so setting them directly lasts only until the next
    ''' redraw.
    ''' </summary>
    Private mBackColor2 As Color = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))

    ''' <summary>
    ''' Gradient ends for the idle state, neither pressed nor hovered.
    ''' </summary>
    Private mBackNormalColor1 As Color = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
    Private mBackNormalColor2 As Color = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))

    '*** HOVERCOLOR ***
    Private mHoverColor1 As Color = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
    Private mHoverColor2 As Color = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))

    '*** SELECTEDCOLOR ***
    Private mSelectedColor1 As Color = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
    Private mSelectedColor2 As Color = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))

    '*** SELECTEDHOVERCOLOR ***
    Private mSelectedHoverColor1 As Color = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
    Private mSelectedHoverColor2 As Color = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))

    '*** CLICKCOLOR ***
    Private mClickColor1 As Color = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(240, Byte), Integer))
    Private mClickColor2 As Color = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(200, Byte), Integer))

    '*** TEXTCOLOR ***
    Private mForeColor As Color
    ''' <summary>
    ''' Per-state text colors. ReDrawKeyButton copies one of them into the base ForeColor, which
    ''' WriteText receives.
    ''' </summary>
    Private mNormalForeColor As Color = System.Drawing.Color.Black
    Private mHoverForeColor As Color = System.Drawing.Color.Blue
    Private mPressedForeColor As Color = System.Drawing.Color.White

    '*** SHORTCUTKEY ***
    Private mShortCutKey As Windows.Forms.Shortcut = Shortcut.None
    Private mShowShortCutKey As Boolean = False

    '*** BACKGROUNDSTYLE ***
    Private mGradientMode As LinearGradientMode = LinearGradientMode.Vertical
    '*** IMAGE ***
    Private mImage As Image = Nothing
    Private mImageAlign As ContentAlignment = ContentAlignment.MiddleLeft
    Private mImageLayout As System.Windows.Forms.ImageLayout = ImageLayout.Stretch

    Private mImageSelected As Image = Nothing

    ''' <summary>
    ''' Requested corner radius in pixels. adjustedCurve limits it to the control's size before any
    ''' use.
    ''' </summary>
    Private mCurvature As Integer = 12
    ''' <summary>
    ''' Tested bitwise in GetPath, one flag per corner, to decide which corners are rounded.
    ''' </summary>
    Private mCurveMode As CornerCurveMode = CornerCurveMode.All
    Private mWaterMark As Image
    ''' <summary>
    ''' Stands in for Color.Empty in most of the color setters, so the painted colors are never left
    ''' empty.
    ''' </summary>
    Private mColorDefault As Color = System.Drawing.Color.Blue

    ''' <summary>
    ''' One ToolTip instance per button. ToolTipActive and ToolTipText drive it.
    ''' </summary>
    Private mToolTip As New ToolTip()
    Private mToolTipActive As Boolean = False
    Private mToolTipText As String = ""

    ''' <summary>
    ''' _KeyCode is the raw key value. _key caches that value as a Keys member the first time Key is
    ''' read.
    ''' </summary>
    Private _KeyCode As Integer
    Private _key As Keys
    Private _UnNumLockKeyCode As Integer
    ''' <summary>
    ''' Label texts that UpdateDisplayText chooses between, depending on the Shift, Caps Lock and
    ''' Num Lock states passed in.
    ''' </summary>
    Private _UnNumLockText As String
    Private _NormalText As String
    Private _ShiftText As String

    ''' <summary>
    ''' State flags that ReDrawKeyButton reads to pick colors. Pressed takes precedence over
    ''' mouse-over.
    ''' </summary>
    Private _isPressed As Boolean
    Private _isMouseOver As Boolean

#End Region

#Region "Properties"

    <System.ComponentModel.Category("Appearance"), _
      System.ComponentModel.DefaultValue(GetType(Integer), "12"), _
      System.ComponentModel.Description("The radius of the curve used to paint the corners of the control.")> _
     Public Property Curvature() As Integer
        Get
            Return mCurvature
        End Get
        Set(ByVal Value As Integer)
            mCurvature = Value
            ' Repaints at once only in the designer. At run time the new radius appears on the
            ' next repaint, for example after a resize or a state change.
            If DesignMode Then Invalidate()
        End Set
    End Property

    <System.ComponentModel.Category("Appearance"), _
       System.ComponentModel.DefaultValue(GetType(CornerCurveMode), "All"), _
       System.ComponentModel.Description("The style of the curves to be drawn on the control.")> _
     Public Property CurveMode() As CornerCurveMode
        Get
            Return mCurveMode
        End Get
        Set(ByVal Value As CornerCurveMode)
            mCurveMode = Value
            If DesignMode Then Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Corner radius actually used: 0 when CurveMode is None, otherwise Curvature limited to half
    ''' the width and then to half the height. For a 20x16 control with Curvature 12: 12 &gt; 10
    ''' gives 10, then 10 &gt; 8 gives 8.
    ''' </summary>
    Private ReadOnly Property adjustedCurve() As Integer
        Get
            Dim h As Integer = 0

            If mCurveMode <> CornerCurveMode.None Then
                ' The / operator divides as Double, so an odd width yields a half value. For width
                ' 21 the limit is 10.5, and DoubleToInt floors it to 10.
                If mCurvature > (Me.ClientRectangle.Width / 2) Then
                    h = KeyButton.DoubleToInt(Me.ClientRectangle.Width / 2)
                Else
                    h = mCurvature
                End If
                ' This check is made against h after the width clamp, so the smaller of the two
                ' limits wins.
                If h > (Me.ClientRectangle.Height / 2) Then
                    h = KeyButton.DoubleToInt(Me.ClientRectangle.Height / 2)
                End If
            End If

            Return h
        End Get
    End Property


    '*** TEXTALIGN *** 
    <System.ComponentModel.DefaultValue(GetType(ContentAlignment), "MiddleCenter")> Public Property TextAlign() As ContentAlignment
        Get
            Return mTextAlign
        End Get
        Set(ByVal Value As ContentAlignment)
            mTextAlign = Value
            Invalidate()
        End Set
    End Property

    <System.ComponentModel.DefaultValue(GetType(GraphicEnums.TextRendering), "SystemDefault")> Public Property TextQuality() As GraphicEnums.TextRendering
        Get
            Return mTextQuality
        End Get
        Set(ByVal Value As GraphicEnums.TextRendering)
            mTextQuality = Value
            Invalidate()
        End Set
    End Property

    '*** BORDERSTYLE ***

    <System.ComponentModel.Category("Appearance"), _
     System.ComponentModel.DefaultValue(GetType(BorderStyle), "FixedSingle"), _
     System.ComponentModel.Description("The border style used to paint the control.")> _
    Public Property BorderStyle() As BorderStyle
        Get
            Return mBorderStyle
        End Get
        Set(ByVal Value As BorderStyle)
            mBorderStyle = Value
            ' As with Curvature, the change is shown immediately only in design mode.
            If DesignMode Then Invalidate()
        End Set
    End Property

    <System.ComponentModel.Category("Appearance"), _
            System.ComponentModel.DefaultValue(GetType(Integer), "2"), _
            System.ComponentModel.Description("The width of the border used to paint the control.")> _
    Public Property BorderWidth() As Integer
        Get
            Return mBorderWidth
        End Get
        Set(ByVal Value As Integer)
            mBorderWidth = Value
            If DesignMode Then Invalidate()
        End Set
    End Property

    <System.ComponentModel.DefaultValue(GetType(Boolean), "True")> _
           Public Property BorderNormal() As Boolean
        Get
            Return mBorderNormal
        End Get
        Set(ByVal Value As Boolean)
            mBorderNormal = Value
            Invalidate()
        End Set
    End Property

    <System.ComponentModel.DefaultValue(GetType(Boolean), "True")> _
           Public Property BorderHover() As Boolean
        Get
            Return mBorderHover
        End Get
        Set(ByVal Value As Boolean)
            mBorderHover = Value
            Invalidate()
        End Set
    End Property

    <System.ComponentModel.DefaultValue(GetType(Boolean), "True")> _
           Public Property BorderSelected() As Boolean
        Get
            Return mBorderSelected
        End Get
        Set(ByVal Value As Boolean)
            mBorderSelected = Value
            Invalidate()
        End Set
    End Property

    <System.ComponentModel.DefaultValue(GetType(Color), "Color.FromArgb(18, 66, 166)")> _
          Public Property BorderColor() As Color
        Get
            Return mBorderColor
        End Get
        Set(ByVal Value As Color)
            ' An empty color is replaced by the same fixed color the field starts with, so the
            ' border pen always gets a real color.
            If Value.Equals(Color.Empty) = True Then Value = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
            mBorderColor = Value
            Invalidate()
        End Set
    End Property

    <System.ComponentModel.DefaultValue(GetType(Color), "Color.FromArgb(18, 66, 166)")> _
    Public Property BorderNormalColor() As Color
        Get
            Return mBorderNormalColor
        End Get
        Set(ByVal Value As Color)
            If Value.Equals(Color.Empty) = True Then Value = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
            mBorderNormalColor = Value
            Invalidate()
        End Set
    End Property

    <System.ComponentModel.DefaultValue(GetType(Color), "Color.FromArgb(18, 66, 166)")> _
    Public Property BorderHoverColor() As Color
        Get
            Return mBorderHoverColor
        End Get
        Set(ByVal Value As Color)
            If Value.Equals(Color.Empty) = True Then Value = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
            mBorderHoverColor = Value
            Invalidate()
        End Set
    End Property

    <System.ComponentModel.DefaultValue(GetType(Color), "Color.FromArgb(18, 66, 166)")> _
    Public Property BorderSelectedColor() As Color
        Get
            Return mBorderSelectedColor
        End Get
        Set(ByVal Value As Color)
            If Value.Equals(Color.Empty) = True Then Value = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(166, Byte), Integer))
            mBorderSelectedColor = Value
            Invalidate()
        End Set
    End Property

    '*** NORMALCOLOR ***
    <System.ComponentModel.DefaultValue(GetType(Color), "Color.FromArg(110, 146, 240)")> _
      Public Property BackColor1() As Color
        Get
            Return mBackColor1
        End Get
        Set(ByVal Value As Color)
            ' This setter and the back, hover, selected, click and fore-color setters below
            ' replace Color.Empty with mColorDefault. Each one also invalidates, and repeated
            ' invalidations merge into a single paint.
            If Value.Equals(Color.Empty) = True Then Value = mColorDefault
            mBackColor1 = Value
            Invalidate()
        End Set
    End Property

    <System.ComponentModel.DefaultValue(GetType(Color), "Color.FromArgb(70, 106, 200)")> _
    Public Property BackColor2() As Color
        Get
            Return mBackColor2
        End Get
        Set(ByVal Value As Color)
            If Value.Equals(Color.Empty) = True Then Value = mColorDefault
            mBackColor2 = Value
            Invalidate()
        End Set
    End Property

    <System.ComponentModel.DefaultValue(GetType(Color), "Color.FromArg(110, 146, 240)")> _
    Public Property BackNormalColor1() As Color
        Get
            Return mBackNormalColor1
        End Get
        Set(ByVal Value As Color)
            If Value.Equals(Color.Empty) = True Then Value = mColorDefault
            mBackNormalColor1 = Value
            Invalidate()
        End Set
    End Property

    <System.ComponentModel.DefaultValue(GetType(Color), "Color.FromArgb(70, 106, 200)")> _
    Public Property BackNormalColor2() As Color
        Get
            Return mBackNormalColor2
        End Get
        Set(ByVal Value As Color)
            If Value.Equals(Color.Empty) = True Then Value = mColorDefault
            mBackNormalColor2 = Value
            Invalidate()
        End Set
    End Property

    '*** HOVERCOLOR ***
    <System.ComponentModel.DefaultValue(GetType(Color), "Color.FromArg(110, 146, 240)")> _
    Public Property HoverColor1() As Color
        Get
            Return mHoverColor1
        End Get
        Set(ByVal Value As Color)
            If Value.Equals(Color.Empty) = True Then Value = mColorDefault
            mHoverColor1 = Value
            Invalidate()
        End Set
    End Property

    <System.ComponentModel.DefaultValue(GetType(Color), "Color.FromArgb(70, 106, 200)")> _
    Public Property HoverColor2() As Color
        Get
            Return mHoverColor2
        End Get
        Set(ByVal Value As Color)
            If Value.Equals(Color.Empty) = True Then Value = mColorDefault
            mHoverColor2 = Value
            Invalidate()
        End Set
    End Property

    '*** SELECTEDCOLOR ***
    <System.ComponentModel.DefaultValue(GetType(Color), "Color.FromArg(110, 146, 240)")> _
    Public Property SelectedColor1() As Color
        Get
            Return mSelectedColor1
        End Get
        Set(ByVal Value As Color)
            If Value.Equals(Color.Empty) = True Then Value = mColorDefault
            mSelectedColor1 = Value
            Invalidate()
        End Set
    End Property

    <System.ComponentModel.DefaultValue(GetType(Color), "Color.FromArgb(70, 106, 200)")> _
    Public Property SelectedColor2() As Color
        Get
            Return mSelectedColor2
        End Get
        Set(ByVal Value As Color)
            If Value.Equals(Color.Empty) = True Then Value = mColorDefault
            mSelectedColor2 = Value
            Invalidate()
        End Set
    End Property

    '*** SELECTEDHOVERCOLOR ***
    <System.ComponentModel.DefaultValue(GetType(Color), "Color.FromArg(110, 146, 240)")> _
    Public Property SelectedHoverColor1() As Color
        Get
            Return mSelectedHoverColor1
        End Get
        Set(ByVal Value As Color)
            If Value.Equals(Color.Empty) = True Then Value = mColorDefault
            mSelectedHoverColor1 = Value
            Invalidate()
        End Set
    End Property

    <System.ComponentModel.DefaultValue(GetType(Color), "Color.FromArgb(70, 106, 200)")> _
    Public Property SelectedHoverColor2() As Color
        Get
            Return mSelectedHoverColor2
        End Get
        Set(ByVal Value As Color)
            If Value.Equals(Color.Empty) = True Then Value = mColorDefault
            mSelectedHoverColor2 = Value
            Invalidate()
        End Set
    End Property

    '*** SHORTCUTKEY ***
    <System.ComponentModel.DefaultValue(GetType(Windows.Forms.Shortcut), "ShortCut.none")> _
    Public Property ShortCutKey() As Windows.Forms.Shortcut
        Get
            Return mShortCutKey
        End Get
        Set(ByVal Value As Windows.Forms.Shortcut)
            mShortCutKey = Value
            Invalidate()
        End Set
    End Property

    '*** SHORTCUTPREFIX ***
    <System.ComponentModel.DefaultValue(GetType(Boolean), "False")> _
    Public Property ShowShortCutKey() As Boolean
        Get
            Return mShowShortCutKey
        End Get
        Set(ByVal Value As Boolean)
            mShowShortCutKey = Value
            Invalidate()
        End Set
    End Property
    '*** PRESSEDCOLOR ***
    <System.ComponentModel.DefaultValue(GetType(Color), "Color.FromArg(110, 146, 240)")> _
    Public Property ClickColor1() As Color
        Get
            Return mClickColor1
        End Get
        Set(ByVal Value As Color)
            If Value.Equals(Color.Empty) = True Then Value = mColorDefault
            mClickColor1 = Value
            Invalidate()
        End Set
    End Property

    <System.ComponentModel.DefaultValue(GetType(Color), "Color.FromArgb(70, 106, 200)")> _
    Public Property ClickColor2() As Color
        Get
            Return mClickColor2
        End Get
        Set(ByVal Value As Color)
            If Value.Equals(Color.Empty) = True Then Value = mColorDefault
            mClickColor2 = Value
            Invalidate()
        End Set
    End Property

    <System.ComponentModel.DefaultValue(GetType(Color), "Color.FromArg(110, 146, 240)")> _
    Public Property PressedForeColor() As Color
        Get
            Return mPressedForeColor
        End Get
        Set(ByVal Value As Color)
            If Value.Equals(Color.Empty) = True Then Value = mColorDefault
            mPressedForeColor = Value
            Invalidate()
        End Set
    End Property

    '*** TEXTCOLOR ***
    <System.ComponentModel.DefaultValue(GetType(Color), "Color.FromArgb(70, 106, 200)")> _
    Public Property NormalForeColor() As Color
        Get
            Return mNormalForeColor
        End Get
        Set(ByVal Value As Color)
            If Value.Equals(Color.Empty) = True Then Value = mColorDefault
            mNormalForeColor = Value
            Invalidate()
        End Set
    End Property

    '*** BACKGROUNDSTYLE ***
    <System.ComponentModel.DefaultValue(GetType(LinearGradientMode), "Vertical")> _
    Public Property GradientMode() As LinearGradientMode
        Get
            Return mGradientMode
        End Get
        Set(ByVal Value As LinearGradientMode)
            mGradientMode = Value
            Invalidate()
        End Set
    End Property

    '*** IMAGE ***
    <System.ComponentModel.DefaultValue(GetType(Image), "Nothing")> _
    Public Property Image() As Image
        Get
            Return mImage
        End Get
        Set(ByVal Value As Image)
            mImage = Value
            Invalidate()
        End Set
    End Property

    <System.ComponentModel.DefaultValue(GetType(ContentAlignment), "MiddleLeft")> _
                         Public Property ImageAlign() As ContentAlignment
        Get
            Return mImageAlign
        End Get
        Set(ByVal Value As ContentAlignment)
            mImageAlign = Value
            Invalidate()
        End Set
    End Property


    <System.ComponentModel.DefaultValue(GetType(Image), "Nothing")> _
                         Public Property ImageSelected() As Image
        Get
            Return mImageSelected
        End Get
        Set(ByVal Value As Image)
            mImageSelected = Value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Unlike the other color setters, this one neither replaces Color.Empty nor invalidates. A new
    ''' value shows only when ReDrawKeyButton next runs in the hover state.
    ''' </summary>
    <System.ComponentModel.DefaultValue(GetType(Color), "Blue")> _
                         Public Property HoverForeColor() As Color
        Get
            Return mHoverForeColor
        End Get
        Set(ByVal Value As Color)
            mHoverForeColor = Value
        End Set
    End Property

    <System.ComponentModel.DefaultValue(GetType(Boolean), "False")> _
                         Public Property ToolTipActive() As Boolean
        Get
            Return mToolTipActive
        End Get
        Set(ByVal Value As Boolean)
            mToolTipActive = Value
            ' Keeps the ToolTip component's Active flag in step with the stored value.
            mToolTip.Active = Value
        End Set
    End Property

    <System.ComponentModel.DefaultValue(GetType(String), "")> _
    Public Property ToolTipText() As String
        Get
            Return mToolTipText
        End Get
        Set(ByVal Value As String)
            mToolTipText = Value
            ' Registers the text with the ToolTip for this control, so it replaces any tip set
            ' earlier.
            mToolTip.SetToolTip(Me, Value)
        End Set
    End Property

    <System.ComponentModel.DefaultValue(GetType(Image), "Nothing")> _
                          Public Property WaterMark() As Image
        Get
            Return mWaterMark
        End Get
        Set(ByVal Value As Image)
            mWaterMark = Value
            Invalidate()
        End Set
    End Property

    Public Property KeyCode() As Integer
        Get
            Return Me._KeyCode
        End Get
        Set(ByVal value As Integer)
            Me._KeyCode = value
        End Set
    End Property

    ''' <summary>
    ''' Casts KeyCode to Keys on the first read and keeps the result. KeyCode must therefore be set
    ''' before Key, IsModifierKey or any other Is*Key property is read, because a later KeyCode
    ''' change is not seen. The only exception is a KeyCode of 0, which stays Keys.None and is cast
    ''' again on every read.
    ''' </summary>
    Public ReadOnly Property Key() As Keys
        Get
            If Me._key = Keys.None Then
                Me._key = CType(Me.KeyCode, Keys)
            End If
            Return Me._key
        End Get
    End Property

    Public Property UnNumLockKeyCode() As Integer
        Get
            Return Me._UnNumLockKeyCode
        End Get
        Set(ByVal value As Integer)
            Me._UnNumLockKeyCode = value
        End Set
    End Property

    Public Property UnNumLockText() As String
        Get
            Return Me._UnNumLockText
        End Get
        Set(ByVal value As String)
            Me._UnNumLockText = value
        End Set
    End Property

    Public Property NormalText() As String
        Get
            Return Me._NormalText
        End Get
        Set(ByVal value As String)
            Me._NormalText = value
        End Set
    End Property

    Public Property ShiftText() As String
        Get
            Return Me._ShiftText
        End Get
        Set(ByVal value As String)
            Me._ShiftText = value
        End Set
    End Property

    ''' <summary>
    ''' True for Ctrl, Shift, Alt (Keys.Menu) and the two Windows keys. Such keys stay latched after
    ''' the mouse button is released (see the MouseUp handler).
    ''' </summary>
    Public ReadOnly Property IsModifierKey() As Boolean
        Get
            Return Me.Key = Keys.ControlKey OrElse _
                   Me.Key = Keys.ShiftKey OrElse _
                   Me.Key = Keys.Menu OrElse _
                   Me.Key = Keys.LWin OrElse _
                   Me.Key = Keys.RWin
        End Get
    End Property

    ''' <summary>
    ''' True for Caps Lock, Scroll Lock and Num Lock. These keys latch the same way the modifier
    ''' keys do.
    ''' </summary>
    Public ReadOnly Property IsLockKey() As Boolean
        Get
            Return Me.Key = Keys.Capital OrElse _
                   Me.Key = Keys.Scroll OrElse _
                   Me.Key = Keys.NumLock
        End Get
    End Property

    ''' <summary>
    ''' Only the argument "NO" is recognised. For it, the result is True for the three listed OEM
    ''' keys. Any other argument returns False.
    ''' </summary>
    Public ReadOnly Property IsSpecialLetterKey(ByVal lng As String) As Boolean
        Get
            Select Case lng
                Case "NO"
                    Return Me.Key = Keys.OemCloseBrackets Or _
                           Me.Key = Keys.OemQuotes Or _
                           Me.Key = Keys.Oemtilde
            End Select
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Keys.A through Keys.Z are contiguous values, so a range check covers every letter key.
    ''' </summary>
    Public ReadOnly Property IsLetterKey() As Boolean
        Get
            Return Me.Key >= Keys.A AndAlso Me.Key <= Keys.Z
        End Get
    End Property

    ''' <summary>
    ''' NumPad0 through NumPad9 are contiguous, so this matches exactly the ten digit keys of the
    ''' number pad.
    ''' </summary>
    Public ReadOnly Property IsNumberPadKey() As Boolean
        Get
            Return Me.Key >= Keys.NumPad0 AndAlso Me.Key <= Keys.NumPad9
        End Get
    End Property

    Public Property IsPressed() As Boolean
        Get
            Return Me._isPressed
        End Get
        Set(ByVal value As Boolean)
            ' The change hook runs only when the value really changes, so setting the same state
            ' again causes no redraw.
            If Me._isPressed <> value Then
                Me._isPressed = value
                Me.OnIsPressedChange(EventArgs.Empty)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Private, so only the MouseEnter and MouseLeave handlers change the hover state. Like
    ''' IsPressed, it signals only on a real change.
    ''' </summary>
    Private Property IsMouseOver() As Boolean
        Get
            Return Me._isMouseOver
        End Get
        Set(ByVal value As Boolean)
            If Me._isMouseOver <> value Then
                Me._isMouseOver = value
                Me.OnIsMouseOverChange(EventArgs.Empty)
            End If
        End Set
    End Property
#End Region 'Properties

#Region "Override Methods"

    ''' <summary>
    ''' Shown in the Properties window and saved by the designer, and every change repaints the
    ''' label.
    ''' </summary>
    <Browsable(True), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)> _
    Public Overrides Property Text() As String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal value As String)
            MyBase.Text = value
            Me.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Setting the flag already redraws through OnIsMouseOverChange when it changes. The explicit
    ''' call also refreshes colors when the flag is unchanged.
    ''' </summary>
    Private Sub HoverGradientButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseEnter
        Me.IsMouseOver = True
        Me.ReDrawKeyButton()
    End Sub

    Private Sub HoverGradientButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseLeave
        Me.IsMouseOver = False
        Me.ReDrawKeyButton()
    End Sub

    ''' <summary>
    ''' Each press toggles the state rather than setting it, which is what lets latching keys be
    ''' switched off by a second click.
    ''' </summary>
    Private Sub HoverGradientButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        Me.IsPressed = Not Me.IsPressed

        Me.ReDrawKeyButton()

    End Sub

    ''' <summary>
    ''' Ordinary keys look pressed only while the button is held: a down then up on A goes True,
    ''' then False. A modifier or lock key keeps its toggled state, so Shift goes True on the first
    ''' down and stays True, and the next down turns it False.
    ''' </summary>
    Private Sub HoverGradientButton_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        If Not Me.IsModifierKey AndAlso Not Me.IsLockKey Then
            Me.IsPressed = False
        End If
        Me.ReDrawKeyButton()
    End Sub

    ''' <summary>
    ''' Overridable hooks, called by the IsMouseOver and IsPressed setters, that a subclass can
    ''' extend. The base versions only redraw.
    ''' </summary>
    Protected Overridable Sub OnIsMouseOverChange(ByVal e As EventArgs)
        Me.ReDrawKeyButton()
    End Sub

    Protected Overridable Sub OnIsPressedChange(ByVal e As EventArgs)
        Me.ReDrawKeyButton()
    End Sub

    ''' <summary>
    ''' Pressed wins over hover, and hover wins over normal. The chosen state's gradient, border and
    ''' text colors are copied into the painted properties, which OnPaint then reads.
    ''' </summary>
    Protected Overridable Sub ReDrawKeyButton()
        If Me.IsPressed Then
            Me.BackColor1 = Me.SelectedColor1
            Me.BackColor2 = Me.SelectedColor2
            Me.BorderColor = Me.BorderSelectedColor
            Me.ForeColor = Me.PressedForeColor

        ElseIf Me.IsMouseOver Then
            Me.BackColor1 = Me.HoverColor1
            Me.BackColor2 = Me.HoverColor2
            Me.BorderColor = Me.BorderHoverColor
            Me.ForeColor = Me.HoverForeColor

        Else
            Me.BackColor1 = Me.BackNormalColor1
            Me.BackColor2 = Me.BackNormalColor2
            Me.BorderColor = Me.BorderNormalColor
            Me.ForeColor = Me.NormalForeColor

        End If
        Me.Invalidate()
    End Sub

    Private Sub HoverGradientButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Click

    End Sub

    ''' <summary>
    ''' Paints in this order: gradient fill, image, text, then border, so the border stroke lies on
    ''' top of the face.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        'Code to draw Buttons
        Dim stackPath As System.Drawing.Drawing2D.GraphicsPath = Me.GetPath

        'Paint the background.
        Dim br As System.Drawing.Drawing2D.LinearGradientBrush
        ' LinearGradientBrush rejects a rectangle with zero width or height, so a collapsed
        ' control gets a one-pixel gradient area instead.
        Dim gradArea As Rectangle = Me.ClientRectangle

        If Me.ClientRectangle.Width = 0 Then
            gradArea.Width += 1
        End If
        If Me.ClientRectangle.Height = 0 Then
            gradArea.Height += 1
        End If

        ' A value of 4, outside the four named LinearGradientMode members, is treated as a solid
        ' fill with BackColor1 at both ends.
        If mGradientMode = 4 Then
            br = New LinearGradientBrush(gradArea, BackColor1, BackColor1, LinearGradientMode.Vertical)
        Else
            br = New LinearGradientBrush(gradArea, BackColor1, BackColor2, mGradientMode)
        End If
        ' The brush fills the outline path, so rounded corners stay outside the fill and the
        ' parent shows through them.
        e.Graphics.FillPath(br, stackPath)
        br.Dispose()


        Dim stackImage As Image
        If Not mImage Is Nothing Then
            ' When the control is disabled, the image passes through GS.GetDisabledImage before it
            ' is drawn.
            stackImage = If(Me.Enabled = True, Me.Image, GS.GetDisabledImage(Me.Image))
            GS.DrawImage(e.Graphics, stackImage, gradArea, Me.Size, Me.ImageAlign)
        End If

        ' The text is placed over the full control bounds, (0, 0, Width, Height), using TextAlign
        ' and TextQuality, after the image so it draws over it.
        GS.WriteText( _
            e.Graphics, Me.Text, Me.Font, Me.Enabled, Me.TextAlign, mTextQuality, Me.ForeColor, 0, 0, Me.Width, Me.Height)

        Dim ThreeDPaint As Boolean = False

        Select Case mBorderStyle

            Case BorderStyle.FixedSingle
                ' The pen is centred on the path. That is why GetPath insets the outline by half
                ' the border width, so the stroke is not clipped at the control edge.
                Dim p As New Pen(Me.BorderColor, CSng(Me.mBorderWidth))
                e.Graphics.DrawPath(p, stackPath)
                p.Dispose()

            Case BorderStyle.Fixed3D
                ' A Fixed3D border is drawn as straight bevel lines on the client rectangle, which
                ' matches the plain rectangle GetPath returns for this style.
                KeyButton.DrawBorder3D(e.Graphics, Me.ClientRectangle)

            Case BorderStyle.None
                'nothing to do.

        End Select
        ' The path is disposed only after the border has used it, because FixedSingle strokes the
        ' same path that was filled.
        stackPath.Dispose()

    End Sub
#End Region 'Override Methods

#Region "Methods"

    ''' <summary>
    ''' Floors a Double by formatting it as text and parsing it as Decimal. For example, 7.5 becomes
    ''' "7.5", then 7.5D, then 7. Because this is a floor, negative values round down, so -2.5 gives
    ''' -3.
    ''' </summary>
    Public Shared Function DoubleToInt(ByVal value As Double) As Integer
        Return Decimal.ToInt32(Decimal.Floor(Decimal.Parse(value.ToString)))
    End Function

    ''' <summary>
    ''' Draws a two-pixel sunken bevel: dark lines on the top and left, light lines on the bottom
    ''' and right. The right and bottom coordinates come from Width and Height, so the lines fit
    ''' only a rectangle whose origin is (0, 0), as a ClientRectangle's is.
    ''' </summary>
    Public Shared Sub DrawBorder3D(ByVal graphics As Graphics, ByVal rectangle As Rectangle)
        graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        ' The outer top and left edges use ControlDark, and the next line inward uses
        ' ControlDarkDark.
        graphics.DrawLine(SystemPens.ControlDark, rectangle.X, rectangle.Y, (rectangle.Width - 1), rectangle.Y)
        graphics.DrawLine(SystemPens.ControlDark, rectangle.X, rectangle.Y, rectangle.X, (rectangle.Height - 1))
        graphics.DrawLine(SystemPens.ControlDarkDark, (rectangle.X + 1), (rectangle.Y + 1), (rectangle.Width - 1), (rectangle.Y + 1))
        graphics.DrawLine(SystemPens.ControlDarkDark, (rectangle.X + 1), (rectangle.Y + 1), (rectangle.X + 1), (rectangle.Height - 1))
        ' The inner bottom and right edges use ControlLight, and the outermost bottom and right
        ' edges use ControlLightLight.
        graphics.DrawLine(SystemPens.ControlLight, (rectangle.X + 1), (rectangle.Height - 2), (rectangle.Width - 2), (rectangle.Height - 2))
        graphics.DrawLine(SystemPens.ControlLight, (rectangle.Width - 2), (rectangle.Y + 1), (rectangle.Width - 2), (rectangle.Height - 2))
        graphics.DrawLine(SystemPens.ControlLightLight, rectangle.X, (rectangle.Height - 1), (rectangle.Width - 1), (rectangle.Height - 1))
        graphics.DrawLine(SystemPens.ControlLightLight, (rectangle.Width - 1), rectangle.Y, (rectangle.Width - 1), (rectangle.Height - 1))
    End Sub

    ''' <summary>
    ''' Text for other keys is left unchanged. The order of the branches matters: a number-pad key
    ''' that has a ShiftText follows the Shift branch and ignores Num Lock.
    ''' </summary>
    Public Sub UpdateDisplayText(ByVal isShiftKeyPressed As Boolean, _
                                 ByVal isNumLockPressed As Boolean, _
                                 ByVal isCapsLockPressed As Boolean)
        If Me.IsLetterKey Then
            ' Shift Xor Caps Lock means either one alone gives the shifted text, while both
            ' together cancel out and give NormalText.
            Me.Text = If(isShiftKeyPressed Xor isCapsLockPressed, Me.ShiftText, Me.NormalText)
        ElseIf Not String.IsNullOrEmpty(Me.ShiftText) Then
            ' Non-letter keys with a shifted form, such as digits and punctuation, depend on Shift
            ' only, and Caps Lock has no effect.
            Me.Text = If(isShiftKeyPressed, Me.ShiftText, Me.NormalText)
        ElseIf Me.IsNumberPadKey Then
            ' With Num Lock on the digit text shows. With it off, the alternate text set in
            ' UnNumLockText shows.
            Me.Text = If(isNumLockPressed, Me.NormalText, Me.UnNumLockText)
        End If
    End Sub

    ''' <summary>
    ''' Returns a new path that the caller must dispose. It is a plain rectangle for Fixed3D, or
    ''' when the curve is 0, and otherwise four corner arcs joined into one closed figure.
    ''' </summary>
    Protected Function GetPath() As System.Drawing.Drawing2D.GraphicsPath
        Dim path As New System.Drawing.Drawing2D.GraphicsPath

        ' A 3D border is drawn as straight lines, so the fill uses the whole client rectangle with
        ' no rounding.
        If mBorderStyle = BorderStyle.Fixed3D Then

            path.AddRectangle(Me.ClientRectangle)

        Else

            Try

                Dim ndxCurvature As Integer = 0

                With Me
                    Dim mCtlRect As Rectangle = Me.ClientRectangle
                    Dim mCtlBorderInset As Integer = 0
                    Select Case mBorderStyle
                        Case BorderStyle.FixedSingle
                            If mBorderWidth > 1 Then
                                ' Half the border width, floored: width 2 gives an inset of 1, and
                                ' width 5 gives 2. A width of 1 or less keeps the inset at 0.
                                mCtlBorderInset = KeyButton.DoubleToInt(Me.BorderWidth / 2)
                            End If
                            ndxCurvature = (Me.adjustedCurve)
                            Exit Select

                        Case BorderStyle.Fixed3D
                        Case BorderStyle.None
                            ndxCurvature = (Me.adjustedCurve)
                            Exit Select
                    End Select

                    ' With no rounding, the rectangle is shrunk by the inset on every side. For
                    ' 100x40 with inset 1, that gives (1, 1, 98, 38).
                    If ndxCurvature = 0 Then
                        path.AddRectangle(Rectangle.Inflate(mCtlRect, (0 - mCtlBorderInset), (0 - mCtlBorderInset)))
                        Exit Try
                    End If

                    ' Right and bottom are the last pixel indices, moved in by the inset. For
                    ' 100x40 with inset 1, they are 98 and 38.
                    Dim clientRight As Integer = ((mCtlRect.Width - 1) - mCtlBorderInset)
                    Dim clientBottom As Integer = ((mCtlRect.Height - 1) - mCtlBorderInset)
                    ' A rounded corner uses an arc box twice the radius. A corner whose flag is
                    ' off gets a 1-pixel box, which leaves it practically square.
                    Dim arcSide As Integer = 1

                    If ((mCurveMode And CornerCurveMode.TopRight) <> 0) Then
                        arcSide = (ndxCurvature * 2)
                    Else
                        arcSide = 1
                    End If
                    ' The arcs go clockwise from the top-right corner: 270 to 360, 0 to 90, 90 to
                    ' 180 and 180 to 270 degrees. Each new arc is joined to the previous one by a
                    ' straight edge. With radius 12 and the numbers above, the top-right box is
                    ' (74, 1, 24, 24).
                    path.AddArc((clientRight - arcSide), mCtlBorderInset, arcSide, arcSide, 270, 90)
                    If ((mCurveMode And CornerCurveMode.BottomRight) <> 0) Then
                        arcSide = (ndxCurvature * 2)
                    Else
                        arcSide = 1
                    End If

                    ' The bottom-right box sits at (clientRight - arcSide, clientBottom -
                    ' arcSide), for example (74, 14) in the 100x40 case.
                    path.AddArc((clientRight - arcSide), (clientBottom - arcSide), arcSide, arcSide, 0, 90)
                    If ((mCurveMode And CornerCurveMode.BottomLeft) <> 0) Then
                        arcSide = (ndxCurvature * 2)
                    Else
                        arcSide = 1
                    End If
                    ' The bottom-left corner shares the left inset and the bottom offset used by
                    ' the bottom-right corner.
                    path.AddArc(mCtlBorderInset, (clientBottom - arcSide), arcSide, arcSide, 90, 90)
                    If ((mCurveMode And CornerCurveMode.TopLeft) <> 0) Then
                        arcSide = (ndxCurvature * 2)
                    Else
                        arcSide = 1
                    End If

                    ' The top-left arc ends where the top-right arc begins, and CloseFigure adds
                    ' the top edge between them.
                    path.AddArc(mCtlBorderInset, mCtlBorderInset, arcSide, arcSide, 180, 90)
                    ' Closing the figure lets FillPath and DrawPath treat the outline as one
                    ' closed shape, with no gap on the top edge.
                    path.CloseFigure()

                End With

            Catch ex As Exception
                ' If building the rounded path throws, painting falls back to the full client
                ' rectangle so that OnPaint still has a shape to fill.
                path.AddRectangle(Me.ClientRectangle)
            End Try
        End If

        Return path
    End Function


#End Region 'Methods
End Class

''' <summary>
''' Declares a class with no members of its own.
''' </summary>
Public Class LabelImage

End Class
