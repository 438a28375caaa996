Imports System.Reflection
Imports System.Windows.Forms
Imports Guestbook
Imports Guestbook.DataAccess
Imports Guestbook.Types
Imports LANBETEC.Guestbook.Utilities

''' <summary>
''' What the tests share: message boxes answered, the state a valid licence leaves, a company of
''' the test's own and fresh field holders.
''' </summary>
Public Module TestSupport

    ''' <summary>
    ''' Runs code that may open a message box and answers each one that opens, so a test never waits
    ''' for a click: with answer where one is given, else by closing it. Returns "title: text" of each.
    ''' </summary>
    Public Function CloseDialogs(ByVal action As Action, Optional ByVal answer As DialogResult = DialogResult.None) As List(Of String)
        Dim lDialogs As New List(Of String)
        TestSupport.Answer(action, Sub(f)
                                       lDialogs.Add(f.Text & ": " & If(BoxText(f), String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text))))
                                       If answer = DialogResult.None Then f.Close() Else f.DialogResult = answer
                                   End Sub)
        Return lDialogs
    End Function

    ''' <summary>
    ''' Runs an action that opens modal dialogs and hands each one to click, which does what a
    ''' user would do in it. Returns the dialogs' titles.
    ''' </summary>
    Public Function Answer(action As Action, click As Action(Of Form)) As List(Of String)
        Dim lDialogs As New List(Of String)
        Dim tmr As New Timer With {.Interval = 200}
        AddHandler tmr.Tick, Sub()
                                 For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                     If f.Modal AndAlso f.Visible Then
                                         lDialogs.Add(f.Text)
                                         click(f)
                                     End If
                                 Next
                             End Sub
        tmr.Start()
        Try
            action()
        Finally
            tmr.Stop()
            tmr.Dispose()
        End Try
        Return lDialogs
    End Function

    ''' <summary>Every control on c, at any depth.</summary>
    Public Function AllControls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    ''' <summary>The text of Mono's message box, which it keeps in a field of its own; else Nothing.</summary>
    Public Function BoxText(ByVal f As Form) As String
        Dim fiText As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        Return If(fiText Is Nothing, Nothing, CStr(fiText.GetValue(f)))
    End Function

    ''' <summary>
    ''' The state a valid key leaves after ValidateKey, built in the test (no key is made).
    ''' </summary>
    Public Function ValidLicence(Optional bBarcode As Boolean = False, Optional bSms As Boolean = False, Optional bInfo As Boolean = False,
                                 Optional bPaths As Boolean = False, Optional bGuestNet As Boolean = False,
                                 Optional iCompanies As Short = 5, Optional iLocations As Integer = 1) As LicenceKey
        Dim lk As New LicenceKey
        Dim SetField = Sub(sName As String, oValue As Object) GetType(License).GetField(sName, BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(lk, oValue)
        SetField("iStatus", License.KeyStatus.Registered)
        SetField("oExpire", Today.AddYears(1))
        SetField("iCompanies", iCompanies)
        SetField("iLocations", iLocations)
        SetField("oBarcode", bBarcode)
        SetField("oSms", bSms)
        SetField("oInfo", bInfo)
        SetField("oPaths", bPaths)
        SetField("oGuestNet", bGuestNet)
        Return lk
    End Function

    ''' <summary>
    ''' A company of its own at location "1", saved as the company setup saves it and read again as
    ''' MDIMain_Load reads companies and locations.
    ''' </summary>
    Public Function NewCompany(ByVal sName As String) As Company
        Dim oCompany As New Company With {.ID = Guid.NewGuid.ToString, .Name = sName, .Location = "1"}
        colCompanies.Save(oCompany)
        colCompanies.LoadCompanies()
        LocationDAC.Load()
        Return oCompany
    End Function

    ''' <summary>
    ''' Fresh field and language holders read as MDIMain_Load reads them, since screens change the
    ''' shared ones.
    ''' </summary>
    Public Sub LoadFields()
        fh = New Collections.FieldHolder
        Assert.True(fh.LoadFields())
        Assert.True(fh.LoadLocalCultures())
        lngH = New Collections.LanguageHolder
        Assert.True(lngH.LoadLocalCultures())
    End Sub

End Module
