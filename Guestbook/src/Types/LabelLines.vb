Imports System.Data.SqlClient
Imports BarcodeLib
Imports Guestbook.DataAccess

Namespace Types
''' <summary>
''' One line of a label layout: its text, font, barcode settings and prefix flag; GetLines builds a
''' list of these from the LabelLines table.
''' </summary>
Public Class LabelLines

    Private m_Type As String
    Private m_LineNo As Integer
    ''' <summary>
    ''' A Value of -1 marks a padding line made by GetLines rather than one read from a table row.
    ''' </summary>
    Private m_Value As Integer
    Private m_Text As String
    ''' <summary>
    ''' GetLines creates a separate Font for each line, so no Font instance is shared between lines.
    ''' </summary>
    Private m_Font As Font
    Private m_Barcode As Barcode
    Private m_Prefix As Boolean

    Public Property Type() As String
        Get
            Return m_Type
        End Get
        Set(ByVal value As String)
            m_Type = value
        End Set
    End Property

    Public Property LineNo() As Integer
        Get
            Return m_LineNo
        End Get
        Set(ByVal value As Integer)
            m_LineNo = value
        End Set
    End Property

    Public Property Value() As Integer
        Get
            Return m_Value
        End Get
        Set(ByVal value As Integer)
            m_Value = value
        End Set
    End Property

    Public Property Text() As String
        Get
            Return m_Text
        End Get
        Set(ByVal value As String)
            m_Text = value
        End Set
    End Property

    Public Property Font() As Font
        Get
            Return m_Font
        End Get
        Set(ByVal value As Font)
            m_Font = value
        End Set
    End Property

    Public Property Barcode() As Barcode
        Get
            Return m_Barcode
        End Get
        Set(ByVal value As Barcode)
            m_Barcode = value
        End Set
    End Property

    Public Property Prefix() As Boolean
        Get
            Return m_Prefix
        End Get
        Set(ByVal value As Boolean)
            m_Prefix = value
        End Set
    End Property

    ''' <summary>
    ''' Loads the lines of one layout type in LineNo order. It logs errors and returns Nothing, so
    ''' callers must handle Nothing. The connection is always closed before returning.
    ''' </summary>
    Public Shared Function GetLines(ByVal sType As String) As List(Of LabelLines)
        ' The command is created outside the Try so that the Finally block can still close its
        ' connection and dispose it when the query throws.
        Dim cmd As New SqlCommand
        Dim reader As SqlDataReader = Nothing
        Try

            Dim strQuery As String
            ' sType is passed as the @Type parameter rather than concatenated into the text;
            ' LineNo is bracketed because LINENO is a reserved word in SQL Server.
            strQuery = "Select * From LabelLines Where Type = @Type order by [LineNo] ASC"
            cmd.CommandText = strQuery

            ' If GetConnection throws, cmd.Connection stays Nothing, which the Finally block
            ' checks before closing.
            cmd.Connection = ConnectionManager.GetConnection

            cmd.Parameters.Add("@Type", SqlDbType.VarChar).Value = sType
            reader = cmd.ExecuteReader()

            ' n counts the rows read and sets where the padding loop starts.
            Dim n As Integer = 0
            Dim lines As New List(Of LabelLines)
            ' When no rows match, lines stays empty and n stays 0, so the result is six padding
            ' lines.
            If reader.HasRows Then
                Dim l As LabelLines
                While reader.Read
                    l = New LabelLines
                    l.Type = SafeInt(reader, "Type")
                    l.Value = SafeInt(reader, "Value")
                    l.Text = Safe(reader, "Text")
                    ' FontStyle is stored as an integer and converted to the FontStyle flags, so
                    ' for example 1 gives Bold and 3 gives Bold plus Italic.
                    l.Font = New Font(SafeFont(reader, "FontName"), SafeFontSize(reader, "FontSize"), SafeInt(reader, "FontStyle"), GraphicsUnit.Point)
                    l.Barcode = New Barcode
                    l.Barcode.Type = SafeInt(reader, "BarcodeType")
                    ' A null height or width falls back to 30 and 1, the same values used for
                    ' padding lines.
                    l.Barcode.Height = IIf(reader("BarcodeHeight") Is DBNull.Value, 30, reader("BarcodeHeight"))
                    l.Barcode.Width = IIf(reader("BarcodeWidth") Is DBNull.Value, 1, reader("BarcodeWidth"))
                    l.Prefix = SafeBool(reader, "Prefix")
                    lines.Add(l)
                    n += 1
                End While
            End If
            ' The reader must be closed here because the Finally block closes only the connection,
            ' not the reader.
            reader.Close()

            ' Pads the list to at least six lines. For example, two stored rows get four defaults
            ' added. Seven or more rows get none.
            For i As Integer = n To 5
                Dim l As New LabelLines
                l.Type = sType
                ' Padding lines have Value -1, empty text, Arial 10 and a UPC-A barcode.
                l.Value = -1
                l.Text = ""
                l.Font = New Font("Arial", 10, FontStyle.Regular, GraphicsUnit.Point)
                l.Barcode = New Barcode
                ' Padding lines always use a UPC-A barcode whatever barcode types the stored rows
                ' use.
                l.Barcode.Type = BarcodeLib.TYPE.UPCA
                l.Barcode.Height = 30
                l.Barcode.Width = 1
                l.Prefix = False
                lines.Add(l)
            Next

            ' Thanks to the padding, a successful call always returns at least six lines, so an
            ' empty list never signals failure; only Nothing does.
            Return lines

        Catch ex As SqlException
            ' The reader is closed here because the Finally block does not close it; it is still
            ' Nothing if the failure came before ExecuteReader returned.
            If reader IsNot Nothing Then reader.Close()
            HandleError(ex.Message, ex.ErrorCode, "LoadAppSettings()", 1, False)
            Return Nothing
        Catch ex As Exception
            If reader IsNot Nothing Then reader.Close()
            HandleError(ex.Message, 0, "LoadAppSettings()", 0, False)
            Return Nothing
        Finally
            If cmd.Connection IsNot Nothing Then cmd.Connection.Close()
            cmd.Dispose()
        End Try
    End Function

End Class
End Namespace
