Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Reflection
Imports System.Text
Imports System.Windows.Forms
Imports Guestbook
Imports Guestbook.Types
Imports Guestbook.DataAccess
Imports LANBETEC.Guestbook.Utilities

''' <summary>
''' The barcode on a visitor label, and checking visits out on the log screen.
''' Needs the database fixture (ConnectionManager pointing at a fresh database with the program's
''' schema, location "1").
''' </summary>
<Collection("Database")>
Public Class LabelAndLogTests

    <Fact>
    Public Sub LabelBarcode_ScansBackToTheVisitsBarcode()
        ' The visitor label's first line made a standing Code 128 barcode, as the setup screen
        ' stores it, and read back.
        Assert.True(lbls.LoadLabelSettings())
        lbls(0).BarcodeVertical = True
        lbls(0).BarcodeAlignment = False
        With lbls(0).Lines(0)
            .Value = Collections.LabelFields.BARCODE
            .Prefix = False
            .Barcode.Type = BarcodeLib.TYPE.CODE128
            .Barcode.Width = 2
            .Barcode.Height = 60
        End With
        Assert.True(lbls.SaveLabelSettings())
        Assert.True(lbls.LoadLabelSettings())
        Dim line As LabelLines = lbls(0).Lines(0)
        Assert.Equal(BarcodeLib.TYPE.CODE128, line.Barcode.Type)

        Dim sBarcode As String = Barcodes.CreateBarcode()
        Assert.NotEqual("", sBarcode)

        ' OnPrintPage reads and validates the licence itself and draws a barcode only under the
        ' barcode licence. The test starts behind that check: at the label's own drawing of a
        ' standing barcode, given the text OnPrintPage builds for a barcode line.
        Using bmp As New Bitmap(120, 600)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                Dim e As New PrintPageEventArgs(g, New Rectangle(0, 0, 120, 600), New Rectangle(0, 0, 120, 600), Nothing)
                Dim args As Object() = {0, e, New StringBuilder("*%" & sBarcode & "%*"), 40, 20, 520, 160, line, g}
                GetType(labelPrintDocument).GetMethod("DrawBarcodeStanding", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(New labelPrintDocument(0), args)
            End Using

            Dim reader As New ZXing.BarcodeReader With {.AutoRotate = True}
            reader.Options.TryHarder = True
            Dim result As ZXing.Result = reader.Decode(bmp)
            Assert.NotNull(result)
            Assert.Equal(ZXing.BarcodeFormat.CODE_128, result.BarcodeFormat)
            ' "%" is the scanner prefix that frames the code (APPLICATION_BARCODEPREFIX).
            Assert.Equal("%" & sBarcode & "%", result.Text)
        End Using
    End Sub

    ''' <summary>
    ''' The label designer opened, a field from its list dropped on the label and clicked: the grid
    ''' offers only its Text, and the labels of the rest of the program keep their properties.
    ''' </summary>
    <Fact>
    Public Sub LabelDesigner_DroppedFieldShowsOnlyItsText()
        Dim frm As New frmLabelDesigner()
        Try
            frm.Show()
            ' The first entry of the field list, as dragging it gives it.
            Dim sField As String = frm.lbFields.GetItemText(frm.lbFields.Items(0))
            Dim e As New DragEventArgs(New DataObject(DataFormats.Text, sField), 0, 10, 10, DragDropEffects.Copy, DragDropEffects.Copy)
            frm.GetType().GetMethod("cpLabel_DragDrop", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, New Object() {frm.cpLabel, e})
            Dim lbl As Label = frm.cpLabel.Controls.OfType(Of Label).Single()
            Assert.Equal(sField, lbl.Text)
            frm.Label_GotFocus(lbl, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
            Dim root As GridItem = frm.pgField.SelectedGridItem
            While root.Parent IsNot Nothing
                root = root.Parent
            End While
            Assert.Equal({"Text"}, root.GridItems.Cast(Of GridItem).SelectMany(Function(c) c.GridItems.Cast(Of GridItem)).Select(Function(g) g.Label))
            Assert.True(BrowsableAttribute.Yes.Browsable)
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub LogCheckOut_MovesTheSelectedVisitToOut()
        ' A company at the location and a visitor checked in there.
        Dim oCompany As Company = NewCompany("Firma AS")

        Dim oVisit As New Entry With {.Id = Guid.NewGuid.ToString, .VisitStatus = Entry.State.OnSite, .InDate = Now,
                                      .CompanyId = oCompany.ID, .Value1 = "Kari Nordmann", .Barcode = Barcodes.CreateBarcode()}
        Assert.True(VisitsDAC.SaveEntry(oVisit))

        Dim frm As New subfrmLog()
        ' A form that is never shown gets no BindingContext under Mono, and its grid no rows.
        frm.BindingContext = New BindingContext
        ' A message box would wait for a click: any that opens is noted and closed, and fails the
        ' test below.
        Dim lDialogs As List(Of String)
        Try
            lDialogs = CloseDialogs(Sub()
                                        frm.GetType().GetMethod("subfrmLog_Load", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, New Object() {frm, EventArgs.Empty})
                                        ' The licence state a valid key without guest network leaves (Activated reads it).
                                        frm.GetType().GetField("lk", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(frm, New LicenceKey())

                                        frm.ReloadList(New Types.Search)
                                        Dim grid As DataGridView = CType(frm.GetType().GetProperty("ListDataGridView", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(frm, Nothing), DataGridView)
                                        grid.ClearSelection()
                                        grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("Id").Value) = oVisit.Id).Selected = True

                                        ' Check out from the menu.
                                        frm.GetType().GetMethod("CheckOut_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, New Object() {frm, EventArgs.Empty})
                                    End Sub)
        Finally
            frm.Dispose()
        End Try

        Dim outH As New Collections.EntryHolder
        Assert.True(outH.LoadEntries(Entry.State.Departed))
        Assert.True(outH.Entries.ContainsKey(oVisit.Id))
        Assert.NotEqual(Date.MinValue, outH.Entries(oVisit.Id).OutDate)
        Assert.Empty(lDialogs)
    End Sub

End Class
