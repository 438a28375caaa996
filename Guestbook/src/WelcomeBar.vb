''' <summary>
''' Exposes designer-editable appearance settings for a welcome banner made of two labels over the
''' control's own background image. None of the properties has its own storage. Each reads and
''' writes the child labels or the inherited background members directly, so the value always lives
''' in the underlying control, and changes made to those controls elsewhere show through. The
''' Category and Browsable attributes list every setting under Appearance in the designer's property
''' grid.
''' </summary>
Public Class WelcomeBar

    <System.ComponentModel.Category("Appearance")> _
    <System.ComponentModel.DefaultValue("")> _
    <System.ComponentModel.Browsable(True)> _
    Public Property WelcomeText() As String
        Get
            Return lblWelcome.Text
        End Get
        Set(ByVal value As String)
            lblWelcome.Text = value
        End Set
    End Property

    <System.ComponentModel.Category("Appearance")> _
    <System.ComponentModel.DefaultValue("")> _
    <System.ComponentModel.Browsable(True)> _
    Public Property WelcomeFont() As Font
        Get
            Return lblWelcome.Font
        End Get
        Set(ByVal value As Font)
            lblWelcome.Font = value
        End Set
    End Property

    <System.ComponentModel.Category("Appearance")> _
    <System.ComponentModel.DefaultValue("")> _
    <System.ComponentModel.Browsable(True)> _
    Public Property VisibleText() As Boolean
        Get
            Return lblWelcome.Visible
        End Get
        Set(ByVal value As Boolean)
            lblWelcome.Visible = value
            ' Both labels are shown or hidden together, but the getter reports only the welcome
            ' label; if the help label's visibility is changed elsewhere, the two can disagree. In
            ' WinForms, Visible also reads False while a parent is hidden.
            lblWelcomeHelp.Visible = value
        End Set
    End Property

    <System.ComponentModel.Category("Appearance")> _
    <System.ComponentModel.DefaultValue("")> _
    <System.ComponentModel.Browsable(True)> _
    Public Property WelcomeHelpText() As String
        Get
            Return lblWelcomeHelp.Text
        End Get
        Set(ByVal value As String)
            lblWelcomeHelp.Text = value
        End Set
    End Property
    <System.ComponentModel.Category("Appearance")> _
    <System.ComponentModel.DefaultValue("")> _
    <System.ComponentModel.Browsable(True)> _
    Public Property WelcomeHelpFont() As Font
        Get
            Return lblWelcomeHelp.Font
        End Get
        Set(ByVal value As Font)
            lblWelcomeHelp.Font = value
        End Set
    End Property

    <System.ComponentModel.Category("Appearance")> _
    <System.ComponentModel.DefaultValue("")> _
    <System.ComponentModel.Browsable(True)> _
    Public Property WelcomeImage() As Image
        Get
            ' Reuses the control's BackgroundImage, so the image is drawn behind both labels
            ' rather than inside either one.
            Return BackgroundImage
        End Get
        Set(ByVal value As Image)
            BackgroundImage = value
        End Set
    End Property
    <System.ComponentModel.Category("Appearance")> _
    <System.ComponentModel.DefaultValue("")> _
    <System.ComponentModel.Browsable(True)> _
    Public Property WelcomeImageLayout() As ImageLayout
        Get
            Return BackgroundImageLayout
        End Get
        Set(ByVal value As ImageLayout)
            ' Sets whether that background image is tiled, centred, stretched or zoomed across the
            ' banner.
            BackgroundImageLayout = value
        End Set
    End Property

End Class
