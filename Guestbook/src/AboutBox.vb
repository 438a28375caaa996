Public NotInheritable Class AboutBox

    Private Sub AboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sett forminnholdet lik applikasjonens tittel
        '
        ' Dette gjøres ved først å se om applikasjonstittelen er angitt i 
        ' tittelfanen Compile. Hvis ikke, blir tittelen erstattet med exe-navnet 
        '
        If My.Application.Info.Title <> "" Then
            ' LABEL_ABOUT is joined into the format string, so a literal brace in that resource
            ' would make String.Format throw.
            Me.Text = String.Format(My.Resources.LABEL_ABOUT & " {0}", My.Application.Info.Title)
        Else
            ' With no Title set, the assembly name without its extension is used instead.
            Me.Text = String.Format(My.Resources.LABEL_ABOUT & " {0}", System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName))
        End If
        ' Initialisere resten av forminnholdet med assembly info : versjon, copyright osv. 
        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelVersion.Text = String.Format(My.Resources.LABEL_VERSION & " {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        Me.TextBoxDescription.Text = My.Application.Info.Description
    End Sub

    ''' <summary>
    ''' OKButton's DialogResult is Cancel, so Esc and this button both end the dialog the same way.
    ''' </summary>
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
