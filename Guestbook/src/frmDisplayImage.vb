Public Class frmDisplayImage

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal img As Image, ByVal caption As String)

        InitializeComponent()

        Text = caption
        ' Stretched to fill the window, so the photo's proportions aren't kept.
        pbVisitor.Image = img
    End Sub
End Class
