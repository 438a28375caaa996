''' <summary>
''' The menu merging the screens do with the main menu. It hands on to
''' System.Windows.Forms.ToolStripManager, and keeps which strip is merged into which, because
''' Mono's RevertMerge(target) throws when nothing is merged yet, where .NET returns False.
''' </summary>
Public NotInheritable Class ToolStripManager

    Private Shared oMerged As New Dictionary(Of ToolStrip, ToolStrip)

    Public Shared Function Merge(ByVal sourceToolStrip As ToolStrip, ByVal targetToolStrip As ToolStrip) As Boolean
        If Not System.Windows.Forms.ToolStripManager.Merge(sourceToolStrip, targetToolStrip) Then Return False
        oMerged(targetToolStrip) = sourceToolStrip
        Return True
    End Function

    Public Shared Function RevertMerge(ByVal targetToolStrip As ToolStrip) As Boolean
        If targetToolStrip Is Nothing OrElse Not oMerged.ContainsKey(targetToolStrip) Then Return False
        Dim oSource As ToolStrip = oMerged(targetToolStrip)
        oMerged.Remove(targetToolStrip)
        Return System.Windows.Forms.ToolStripManager.RevertMerge(targetToolStrip, oSource)
    End Function

End Class
