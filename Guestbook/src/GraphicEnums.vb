''' <summary>
''' Enums shared by the owner-drawn controls (KeyButton, HoverGradientButton, GS).
''' </summary>
Public NotInheritable Class GraphicEnums

    ''' <summary>
    ''' Text quality for GS.WriteText. The values follow System.Drawing.Text.TextRenderingHint, so
    ''' a value converts to it directly.
    ''' </summary>
    Public Enum TextRendering
        SystemDefault = 0
        SingleBitPerPixelGridFit = 1
        SingleBitPerPixel = 2
        AntiAliasGridFit = 3
        AntiAlias = 4
        ClearTypeGridFit = 5
    End Enum

    Private Sub New()
    End Sub

End Class
