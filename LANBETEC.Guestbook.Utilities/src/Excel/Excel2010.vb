Imports DocumentFormat.OpenXml
Imports DocumentFormat.OpenXml.Packaging
Imports DocumentFormat.OpenXml.Spreadsheet

Namespace Excel.Excel2010
    ''' <summary>
    ''' Writes a DataSet to an .xlsx workbook (one sheet per table, column names in the first row) and
    ''' reads the first sheet of a workbook back as a DataTable (first row as column names).
    ''' </summary>
    Public Class ExcelFile

        ''' <summary>
        ''' Each table becomes one worksheet part plus a Sheet entry that links to that part by its
        ''' relationship id. The package is written out when the Using block disposes it, after
        ''' Workbook.Save.
        ''' </summary>
        Public Shared Sub CreateExcelDocument(ByVal ds As DataSet, ByVal sPath As String)
            Using oDoc As SpreadsheetDocument = SpreadsheetDocument.Create(sPath, SpreadsheetDocumentType.Workbook)
                Dim oWorkbook As WorkbookPart = oDoc.AddWorkbookPart
                oWorkbook.Workbook = New Workbook
                Dim oSheets As Sheets = oWorkbook.Workbook.AppendChild(New Sheets)
                ' SheetId starts at 1 and rises by one per table, so the third table gets SheetId
                ' 3 and, if its TableName is empty, the name Sheet3.
                Dim iSheet As UInteger = 1
                For Each dt As DataTable In ds.Tables
                    Dim oData As New SheetData
                    Dim oHeader As New Row
                    For Each col As DataColumn In dt.Columns
                        oHeader.AppendChild(TextCell(col.ColumnName))
                    Next
                    oData.AppendChild(oHeader)
                    For Each dr As DataRow In dt.Rows
                        Dim oRow As New Row
                        For Each col As DataColumn In dt.Columns
                            ' Every value, numbers and dates included, is stored as inline text
                            ' from its ToString, so Excel shows it as text. DBNull becomes empty
                            ' text.
                            oRow.AppendChild(TextCell(If(IsDBNull(dr(col)), "", dr(col).ToString)))
                        Next
                        oData.AppendChild(oRow)
                    Next
                    Dim oPart As WorksheetPart = oWorkbook.AddNewPart(Of WorksheetPart)()
                    oPart.Worksheet = New Worksheet(oData)
                    oSheets.AppendChild(New Sheet With {.Id = oWorkbook.GetIdOfPart(oPart), .SheetId = iSheet, .Name = If(dt.TableName = "", "Sheet" & iSheet, dt.TableName)})
                    iSheet += 1UI
                Next
                oWorkbook.Workbook.Save()
            End Using
        End Sub

        Private Shared Function TextCell(ByVal sText As String) As Cell
            Return New Cell With {.DataType = CellValues.InlineString, .InlineString = New InlineString(New Text(sText))}
        End Function

        ''' <summary>
        ''' Opens the file read-only and takes the first Sheet entry in workbook order. The first
        ''' row supplies captions and every later row becomes a data row.
        ''' </summary>
        Public Shared Function ReadAsDataTable(ByVal sPath As String) As DataTable
            Dim dt As New DataTable
            Using oDoc As SpreadsheetDocument = SpreadsheetDocument.Open(sPath, False)
                Dim oWorkbook As WorkbookPart = oDoc.WorkbookPart
                Dim oSheet As Sheet = oWorkbook.Workbook.Descendants(Of Sheet).First
                Dim oPart As WorksheetPart = CType(oWorkbook.GetPartById(oSheet.Id), WorksheetPart)
                ' Can be Nothing in a workbook without shared strings; CellText reads it only for
                ' cells typed SharedString.
                Dim oStrings As SharedStringTablePart = oWorkbook.SharedStringTablePart
                Dim bHeader As Boolean = True
                For Each oRow As Row In oPart.Worksheet.Descendants(Of Row)
                    Dim oValues As New List(Of String)
                    For Each oCell As Cell In oRow.Elements(Of Cell)
                        ' A row may skip empty cells, so the reference places each value. After
                        ' A2, a cell C2 gives index 2, one empty string is added for B, then C's
                        ' text follows. A cell without a reference is simply appended.
                        Dim iCol As Integer = ColumnIndex(oCell.CellReference)
                        If iCol < 0 Then iCol = oValues.Count
                        While oValues.Count < iCol
                            oValues.Add("")
                        End While
                        oValues.Add(CellText(oCell, oStrings))
                    Next
                    If bHeader Then
                        For Each sName As String In oValues
                            ' Header text goes to Caption only. ColumnName stays empty, so the
                            ' DataTable assigns default names such as Column1 and Column2.
                            dt.Columns.Add(New DataColumn With {.Caption = sName})
                        Next
                        bHeader = False
                    Else
                        ' A data row wider than the header adds unnamed columns so that Rows.Add
                        ' never gets more values than columns. Shorter rows leave their trailing
                        ' columns at the default value.
                        While dt.Columns.Count < oValues.Count
                            dt.Columns.Add()
                        End While
                        dt.Rows.Add(oValues.ToArray)
                    End If
                Next
            End Using
            Return dt
        End Function

        ''' <summary>
        ''' Reads the leading letters as base 26 with A=1 and returns a 0-based index. B3 gives 2,
        ''' then 1; AA1 gives 26*1+1=27, then 26. An empty reference gives -1.
        ''' </summary>
        Private Shared Function ColumnIndex(ByVal sReference As String) As Integer
            If String.IsNullOrEmpty(sReference) Then Return -1
            Dim iCol As Integer = 0
            For Each c As Char In sReference
                If Not Char.IsLetter(c) Then Exit For
                iCol = iCol * 26 + (Asc(Char.ToUpper(c)) - 64)
            Next
            Return iCol - 1
        End Function

        Private Shared Function CellText(ByVal oCell As Cell, ByVal oStrings As SharedStringTablePart) As String
            ' Inline strings keep their text in child elements, not in CellValue. A shared-string
            ' cell holds an index into the shared string table. Any other type, such as a number,
            ' is returned as its raw stored text.
            If oCell.DataType IsNot Nothing AndAlso oCell.DataType.Value = CellValues.InlineString Then Return oCell.InnerText
            Dim sValue As String = If(oCell.CellValue Is Nothing, "", oCell.CellValue.Text)
            If oCell.DataType IsNot Nothing AndAlso oCell.DataType.Value = CellValues.SharedString Then
                Return oStrings.SharedStringTable.ElementAt(CInt(sValue)).InnerText
            End If
            Return sValue
        End Function

    End Class
End Namespace
