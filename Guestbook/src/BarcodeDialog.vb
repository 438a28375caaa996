' Lets the user edit the type, height and width of a Barcode object. The form either creates its
' own Barcode or holds the one passed to it, and the Barcode property gives the caller that same
' object back. On load, the dialog fills the combo box and text boxes from the Barcode's current
' values. On OK, it writes the chosen type first, then checks that both sizes are numbers, so a
' rejected size still leaves the new type in place.
Imports BarcodeLib

Public Class BarcodeDialog
    Private b As Barcode
    Private l As List(Of Types.ValueDescriptionPair)
    Private v As Types.ValueDescriptionPair

    Public ReadOnly Property Barcode() As Barcode
        Get
            Return Me.b
        End Get
    End Property


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' The combo's Text is the shown Description, not the Value, so "CODE39" parses as
        ' TYPE.CODE39, while the STATIC_FONT text only matches if it happens to be a TYPE name and
        ' otherwise falls to UNSPECIFIED.
        If [Enum].IsDefined(GetType(TYPE), Me.cboBarcodeType.Text.Trim) Then
            Me.b.Type = CType([Enum].Parse(GetType(TYPE), Me.cboBarcodeType.Text.Trim), TYPE)

        Else
            Me.b.Type = TYPE.UNSPECIFIED

        End If

        If (Not (IsNumeric(Me.txtBarcodeHeight.Text.Trim))) Or _
            (Not (IsNumeric(Me.txtBarcodeWidth.Text.Trim))) Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            MsgBox("Høyde og bredde må være et tall!")
        Else
            Me.b.Height = CType(Me.txtBarcodeHeight.Text.Trim(), Integer)
            Me.b.Width = CType(Me.txtBarcodeWidth.Text.Trim, Integer)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub

    Private Sub BarcodeDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' DataSource is set before DisplayMember, ValueMember and SelectedValue, so the
        ' preselection is done against the bound list.
        Me.cboBarcodeType.DataSource = MakeSource()
        Me.cboBarcodeType.DisplayMember = "Description"
        Me.cboBarcodeType.ValueMember = "Value"
        Me.cboBarcodeType.SelectedValue = Me.Barcode.Type

        Me.txtBarcodeHeight.Text = Me.Barcode.Height
        Me.txtBarcodeWidth.Text = Me.Barcode.Width

    End Sub

    Private Function MakeSource() As List(Of Types.ValueDescriptionPair)
        Me.l = New List(Of Types.ValueDescriptionPair)

        Me.v = New Types.ValueDescriptionPair(TYPE.UNSPECIFIED, My.Resources.STATIC_FONT)
        Me.l.Add(Me.v)
        Me.v = New Types.ValueDescriptionPair(TYPE.CODE39, "CODE39")
        Me.l.Add(Me.v)
        Me.v = New Types.ValueDescriptionPair(TYPE.CODE128, "CODE128")
        Me.l.Add(Me.v)

        Return Me.l

    End Function

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.b = New Barcode

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal bar As Barcode)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.b = New Barcode
        ' The caller's instance replaces the fresh one, so edits made on OK land on the object
        ' that was passed in.
        Me.b = bar

        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
