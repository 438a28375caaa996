' Lets the user lay out a label by dragging field names from a list onto a panel sized to the
' chosen printer's page. On load, the field table is narrowed to in-use fields ordered by display
' order, and six fixed entries are appended to that view. Dragging a list item carries its
' displayed name as text. Dropping it creates a bordered Label at the drop point, wraps it in a
' ResizeableControl and adds it to the panel. Clicking a placed label highlights it and shows it
' in the property grid.
Imports System.ComponentModel
Imports System.Drawing.Printing


Public Class frmLabelDesigner
    Dim Printer As String
    ''' <summary>
    ''' Holds only the wrapper of the most recently dropped label; each drop replaces it.
    ''' </summary>
    Dim rc As ResizeableControl
    Dim fieldList As List(Of Types.Field)
    Dim fieldTable As DataTable
    Sub New()
        InitializeComponent()
    End Sub
    Sub New(ByVal p As String)
        InitializeComponent()
        Printer = p
    End Sub
    Private Sub frmLabelDesigner_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim PrinterSet As New PrinterSettings
        Dim PageSet As New PageSettings
        PrinterSet.PrinterName = Printer
        PageSet.PrinterSettings = PrinterSet
        ' The panel takes the full page bounds of the printer whose name was passed to the
        ' constructor.
        cpLabel.Width = PageSet.Bounds.Width
        cpLabel.Height = PageSet.Bounds.Height

        fieldTable = DataAccess.FieldsDAC.GetFields

        Dim dv As New DataView
        ' Only rows with InUse True appear, sorted by DisplayOrder, so the rows added below are
        ' slotted in by their DisplayOrder values rather than shown at the end.
        dv = New DataView(fieldTable, "InUse = True", "DisplayOrder", DataViewRowState.CurrentRows)

        ' AddNew on the view adds each row to fieldTable itself. StoreIndex and DisplayOrder are
        ' set equal, so the order of these entries follows their index.
        Dim row As DataRowView = dv.AddNew
        row.BeginEdit()
        row("StoreIndex") = 205S
        row("Name") = My.Resources.LABEL_LINE_BARCODE
        row("InUse") = True
        row("DisplayOrder") = 205S
        row.EndEdit()
        row = dv.AddNew
        row.BeginEdit()
        row("StoreIndex") = 204S
        row("Name") = My.Resources.LABEL_LINE_COMPANY
        row("InUse") = True
        row("DisplayOrder") = 204S
        row.EndEdit()
        row = dv.AddNew
        row.BeginEdit()
        row("StoreIndex") = 202S
        row("Name") = My.Resources.LABEL_LINE_DATEIN
        row("InUse") = True
        row("DisplayOrder") = 202S
        row.EndEdit()
        row = dv.AddNew
        row.BeginEdit()
        row("StoreIndex") = 200S
        row("Name") = My.Resources.LABEL_LINE_DATETIMEIN
        row("InUse") = True
        row("DisplayOrder") = 200S
        row.EndEdit()
        row = dv.AddNew
        row.BeginEdit()
        row("StoreIndex") = 207S
        row("Name") = My.Resources.LABEL_LINE_GUESTNET
        row("InUse") = True
        row("DisplayOrder") = 207S
        row.EndEdit()
        row = dv.AddNew
        row.BeginEdit()
        row("StoreIndex") = -1S
        row("Name") = My.Resources.LABEL_DEFAULT
        row("InUse") = True
        row("DisplayOrder") = -1S
        row.EndEdit()


        ' The list shows Name and keeps StoreIndex as the value, but only the shown Name is passed
        ' on when dragging.
        lbFields.DataSource = dv
        lbFields.DisplayMember = "Name"
        lbFields.ValueMember = "StoreIndex"
    End Sub
    Private Sub lbFields_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbFields.MouseDown
        ' Dragging passes plain text, so the panel receives just the field's name, never its
        ' StoreIndex.
        lbFields.DoDragDrop(lbFields.GetItemText(lbFields.SelectedItem), DragDropEffects.Copy)
    End Sub

    Private Sub cpLabel_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles cpLabel.DragDrop

        If True = e.Data.GetDataPresent(DataFormats.Text) Then
            Dim lbl As New Label
            lbl.Text = TryCast(e.Data.GetData(DataFormats.Text), String)
            ' The drag event's X and Y are screen coordinates, so they are converted to the
            ' panel's own coordinates.
            lbl.Location = cpLabel.PointToClient(New Point(e.X, e.Y))
            lbl.BorderStyle = BorderStyle.FixedSingle

            ' The grid lists only the properties that carry this attribute, and of a label's
            ' properties only Text carries the dispatch id -517, so the grid shows only Text. Mono
            ' takes a new filter only once the grid's own has been read, hence the Count.
            If pgField.BrowsableAttributes.Count > 0 Then pgField.BrowsableAttributes = New AttributeCollection(New Runtime.InteropServices.DispIdAttribute(-517))

            ' Wired to MouseClick despite the handler's name, so a label is selected by clicking
            ' it.
            AddHandler lbl.MouseClick, AddressOf Label_GotFocus
            rc = New ResizeableControl(lbl)

            Call cpLabel.Controls.Add(lbl)

        End If

    End Sub

    Private Sub cpLabel_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles cpLabel.DragEnter
        If e.Data.GetDataPresent(DataFormats.Text) Then
            ' Without this Copy effect the panel would refuse the drop and DragDrop would not be
            ' raised.
            e.Effect = DragDropEffects.Copy
        End If
    End Sub
    ''' <summary>
    ''' Highlights the clicked label and hands it to the property grid, where the filter set on drop
    ''' limits editing to Text.
    ''' </summary>
    Public Sub Label_GotFocus(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        CType(sender, Label).BorderStyle = BorderStyle.FixedSingle
        CType(sender, Label).BackColor = Color.Blue
        Refresh()
        pgField.SelectedObject = CType(sender, Label)
    End Sub
End Class
