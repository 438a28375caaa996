' A list control pairs the list view lvChoice with up and down buttons that scroll it one line per
' click by sending it a WM_VSCROLL message. Clicks and selection changes inside the list are
' raised again as this control's ScrollEvent and SelectedIndexChanged. On load, ReziseList reads
' globalsettings.TouchScreen to decide whether the scroll buttons show.
Imports System.ComponentModel

Partial Public Class CoolChoice
    Dim m_Helptext As String
    Dim m_Value As String

#Region "Events"

    Public Event Finished()
    Public Event SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event ScrollEvent(ByVal sender As Object, ByVal e As System.EventArgs)


#End Region

    ''' <summary>
    ''' These attributes show Text in the designer and save it there; the setter invalidates so the
    ''' control repaints with the new text.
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


    <System.ComponentModel.DefaultValue(GetType(String), "")> _
    Public Property HelpText() As String
        Get
            Return m_Helptext

        End Get
        Set(ByVal value As String)
            m_Helptext = value
        End Set
    End Property
    <System.ComponentModel.DefaultValue(GetType(String), "")> _
    Public Property InputValue() As String
        Get
            Return m_Value
        End Get
        Set(ByVal value As String)
            m_Value = value
        End Set
    End Property




    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
    Dim idx As Integer = 0
    Const WM_VSCROLL As Integer = &H115
    Const SB_LINEUP = 0
    Const SB_LINEDOWN = 1
    Const SB_PAGEUP = 2
    Const SB_PAGEDOWN = 3


    Private Sub btnScrollUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScrollUp.Click
        ' A wParam of 0 matches SB_LINEUP, scrolling up one line; the button is passed on as
        ' sender.
        SendMessage(CInt(lvChoice.Handle), WM_VSCROLL, 0, 0)
        RaiseEvent ScrollEvent(sender, e)


    End Sub

    Private Sub btnScrollDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScrollDown.Click
        ' A wParam of 1 matches SB_LINEDOWN, scrolling down one line.
        SendMessage(CInt(lvChoice.Handle), WM_VSCROLL, 1, 0)
        RaiseEvent ScrollEvent(sender, e)

    End Sub

    Private Sub ReziseList()
        If globalsettings.TouchScreen Then
            lvChoice.Scrollable = True
            btnScrollDown.Visible = True
            btnScrollUp.Visible = True
            ' The list keeps the panel's old width and the panel then grows, so a panel 200 wide
            ' ends 234 wide with a 34-pixel strip beside the list.
            lvChoice.Width = pnlOuter.Width
            pnlOuter.Width += 34
        Else
            lvChoice.Scrollable = True
            lvChoice.Width = pnlOuter.Width
            btnScrollDown.Visible = False
            btnScrollUp.Visible = False
        End If
    End Sub

    Private Sub CoolChoice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ReziseList()
    End Sub

    Private Sub lvChoice_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvChoice.SelectedIndexChanged
        ' The original sender (the list view) is passed through, not this control.
        RaiseEvent SelectedIndexChanged(sender, e)

    End Sub
End Class
