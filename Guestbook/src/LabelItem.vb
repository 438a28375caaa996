''' <summary>
''' Empty class with no members or behaviour.
''' </summary>
Public Class LabelItem

End Class
