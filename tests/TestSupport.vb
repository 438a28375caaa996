Imports System.Windows.Forms

''' <summary>
''' Runs code that may open a message box and closes each one that opens, so a test never waits
''' for a click. Returns the texts of the boxes that were closed.
''' </summary>
Public Module TestSupport

    Public Function CloseDialogs(ByVal action As Action) As List(Of String)
        Dim lDialogs As New List(Of String)
        Dim tmrDialogs As New Timer With {.Interval = 200}
        AddHandler tmrDialogs.Tick, Sub()
                                        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                            If f.Modal Then
                                                lDialogs.Add(f.Text & ": " & String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text)))
                                                f.Close()
                                            End If
                                        Next
                                    End Sub
        tmrDialogs.Start()
        Try
            action()
        Finally
            tmrDialogs.Stop()
            tmrDialogs.Dispose()
        End Try
        Return lDialogs
    End Function

End Module
