Imports System.IO
Imports System.Text

Namespace Excel
    ''' <summary>
    ''' Writes a plain Excel (.xls, BIFF2) worksheet cell by cell: CreateFile, WriteValue, CloseFile.
    ''' Rows and columns are counted from 1.
    ''' </summary>
    Public Class ExcelFile

        Public Enum ValueTypes
            None = 0
        End Enum

        Public Enum CellFont
            none = 0
            DColName_ID1 = 0
        End Enum

        Public Enum CellAlignment
            dHorAllign_Left = 1
        End Enum

        Public Enum CellHiddenLocked
            None = 0
        End Enum

        Private oWriter As BinaryWriter

        ''' <summary>
        ''' Returns 0 when the file is created, 1 when it can't be.
        ''' </summary>
        Public Function CreateFile(ByVal sPath As String) As Integer
            Try
                ' Any failure, such as a missing folder or a locked file, returns 1 and leaves
                ' oWriter unset, so WriteValue must only follow a 0 result.
                oWriter = New BinaryWriter(New FileStream(sPath, FileMode.Create))
                WriteRecord(&H9, New Byte() {0, 0, &H10, 0})
                Return 0
            Catch ex As Exception
                Return 1
            End Try
        End Function

        Public Sub WriteValue(ByVal vType As ValueTypes, ByVal font As CellFont, ByVal alignment As CellAlignment, ByVal hiddenLocked As CellHiddenLocked, ByVal iRow As Integer, ByVal iCol As Integer, ByVal value As Object, Optional ByVal cellFormat As Object = Nothing)
            ' Nothing and DBNull become empty text. Characters are encoded with code page 1252,
            ' one byte each, and the text is cut to 255 bytes because its length is stored in a
            ' single byte.
            Dim bText() As Byte = Encoding.GetEncoding(1252).GetBytes(If(value Is Nothing OrElse IsDBNull(value), "", value.ToString))
            If bText.Length > 255 Then ReDim Preserve bText(254)
            Dim oData As New MemoryStream
            Using w As New BinaryWriter(oData)
                ' The 1-based row and column become 0-based here. A value of 0, or one above
                ' 65536, makes CUShort throw OverflowException.
                w.Write(CUShort(iRow - 1))
                w.Write(CUShort(iCol - 1))
                w.Write(CByte(hiddenLocked))
                w.Write(CByte(font))
                w.Write(CByte(alignment))
                w.Write(CByte(bText.Length))
                w.Write(bText)
            End Using
            WriteRecord(&H4, oData.ToArray)
        End Sub

        Public Sub CloseFile()
            If oWriter Is Nothing Then Exit Sub
            ' Writes an empty closing record before closing the stream. The Nothing check makes a
            ' second call, or a call after a failed CreateFile, do nothing.
            WriteRecord(&HA, New Byte() {})
            oWriter.Close()
            oWriter = Nothing
        End Sub

        Private Sub WriteRecord(ByVal iType As UShort, ByVal bData() As Byte)
            ' Each record is its type and its data length as little-endian 16-bit values, followed
            ' by the data bytes.
            oWriter.Write(iType)
            oWriter.Write(CUShort(bData.Length))
            oWriter.Write(bData)
        End Sub

    End Class
End Namespace
