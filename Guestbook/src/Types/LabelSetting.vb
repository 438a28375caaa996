' Loads and saves label layout settings from the LabelSetup table, with each label type's print
' lines stored in LabelLines. One instance acts as the collection: LoadLabelSettings clears it and
' fills its inner list with one LabelSetting per LabelSetup row, each carrying its lines from
' LabelLines.GetLines. SaveLabelSettings writes that collection back inside one transaction. For
' each row it runs an update and inserts the row when the update touches nothing, first for the
' label rows and then for their lines. Item gives indexed access to the loaded settings.
Imports System.Data.SqlClient
Imports System.Data

Namespace Types
''' <summary>
''' An instance can act as a single setting through its properties and as a container of settings
''' through CollectionBase's inner List; the save reads the properties of the stored items, not
''' those of the container.
''' </summary>
Public Class LabelSetting
    Inherits CollectionBase
    Private m_Type As String
    Private m_ImagePath As String
    Private m_ImageAlignment As Short
    Private m_BarcodeAlignment As Boolean
    Private m_BarcodeVertical As Boolean
    ''' <summary>
    ''' Print lines for this setting; their order in the list becomes the LineNo written by
    ''' SaveLabelSettings.
    ''' </summary>
    Public Lines As New List(Of LabelLines)
    ''' <summary>
    ''' Only SaveLabelSettings sets this on failure; LoadLabelSettings reports errors through
    ''' HandleError and leaves it unchanged.
    ''' </summary>
    Public LastError As String
    Public Property ImagePath() As String
        Get
            Return m_ImagePath
        End Get
        Set(ByVal value As String)
            m_ImagePath = value
        End Set
    End Property
    Public Property ImageAlignment() As Short
        Get
            Return m_ImageAlignment
        End Get
        Set(ByVal value As Short)
            m_ImageAlignment = value
        End Set
    End Property
    Public Property BarcodeAlignment() As Boolean
        Get
            Return m_BarcodeAlignment
        End Get
        Set(ByVal value As Boolean)
            m_BarcodeAlignment = value
        End Set
    End Property
    Public Property BarcodeVertical() As Boolean
        Get
            Return m_BarcodeVertical
        End Get
        Set(ByVal value As Boolean)
            m_BarcodeVertical = value
        End Set
    End Property


    Public Property Type() As String
        Get
            Return m_Type
        End Get
        Set(ByVal value As String)
            m_Type = value
        End Set
    End Property
    ''' <summary>
    ''' Returns True once the read finishes, including when LabelSetup has no rows, and False on any
    ''' exception. The list is cleared before the connection is opened, so a failed call keeps no
    ''' settings from an earlier load.
    ''' </summary>
    Public Function LoadLabelSettings() As Boolean
        Dim cmdLabel As New SqlCommand
        Dim sdtr As SqlDataReader
        Me.List.Clear()
        Me.Lines.Clear()

        Try
            With cmdLabel
                Dim strSQL As String = "Select * From LabelSetup order by Type ASC"
                .CommandText = strSQL
                .Connection = DataAccess.ConnectionManager.GetConnection()

                sdtr = .ExecuteReader

                If sdtr.HasRows Then
                    While sdtr.Read
                        Dim l As New LabelSetting
                        l.Type = Tools.SafeInt(sdtr, "Type")
                        l.ImagePath = Tools.Safe(sdtr, "ImagePath")
                        l.ImageAlignment = Tools.SafeInt(sdtr, "ImageAlign")
                        l.BarcodeAlignment = Tools.SafeBool(sdtr, "BarcodeAlign")
                        l.BarcodeVertical = Tools.SafeBool(sdtr, "BarcodeVertical")
                        ' When GetLines returns Nothing, an empty list takes its place, so the
                        ' save can loop over Lines without a null check.
                        l.Lines = If(LabelLines.GetLines(l.Type), New List(Of LabelLines))
                        Me.List.Add(l)
                    End While
                End If

                sdtr.Close()
                Return True
            End With
        Catch excep As SqlException
            HandleError(excep.Message, excep.ErrorCode, "LoadAppSettings()", 1, False)
            Return False
        Catch excep As Exception
            HandleError(excep.Message, 0, "LoadAppSettings()", 0, False)
            Return False
        Finally
            If cmdLabel.Connection IsNot Nothing Then cmdLabel.Connection.Close()
            cmdLabel.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when every label row and line row has been written and committed. Any
    ''' failure rolls all of them back and returns False with the message in LastError. A failure to
    ''' get a connection returns False before a transaction starts and does not set LastError.
    ''' </summary>
    Public Function SaveLabelSettings() As Boolean
        Dim cmdLabel As New SqlCommand
        Dim trs As SqlTransaction

        Try
            cmdLabel.Connection = DataAccess.ConnectionManager.GetConnection()
        Catch excep As SqlException
            HandleError(excep.Message, 0, "SaveLabelSettings()", 1, False)
            Return False
        Catch excep As Exception
            HandleError(excep.Message, 0, "SaveLabelSettings()", 0, False)
            Return False
        End Try

        ' All updates and inserts below share this transaction, so either every row written here
        ' is committed or none is.
        trs = cmdLabel.Connection.BeginTransaction
        cmdLabel.Transaction = trs

        Try
            ' The parameters are created once and reused; each pass of the loop only sets values
            ' and switches CommandText between the update and insert statements.
            cmdLabel.Parameters.Add("@Type", SqlDbType.TinyInt, 2, "Type")
            cmdLabel.Parameters.Add("@ImagePath", SqlDbType.VarChar, 500, "ImagePath")
            cmdLabel.Parameters.Add("@ImageAlign", SqlDbType.TinyInt, 2, "ImageAlign")
            cmdLabel.Parameters.Add("@BarcodeAlign", SqlDbType.Bit, 2, "BarcodeAlign")
            cmdLabel.Parameters.Add("@BarcodeVertical", SqlDbType.Bit, 2, "BarcodeVertical")
            For Each l As LabelSetting In List
                cmdLabel.Parameters("@Type").Value = l.Type
                cmdLabel.Parameters("@ImagePath").Value = l.ImagePath
                cmdLabel.Parameters("@ImageAlign").Value = l.ImageAlignment
                cmdLabel.Parameters("@BarcodeAlign").Value = l.BarcodeAlignment
                cmdLabel.Parameters("@BarcodeVertical").Value = l.BarcodeVertical
                cmdLabel.CommandText = "Update LabelSetup Set ImagePath = @ImagePath, ImageAlign = @ImageAlign, BarcodeAlign=@BarcodeAlign, BarcodeVertical=@BarcodeVertical Where Type = @Type"
                ' An update that affects no row means that Type is not stored yet, so the row is
                ' inserted instead.
                If cmdLabel.ExecuteNonQuery <= 0 Then
                    ' Values lists no column names, so the parameter order must match the
                    ' LabelSetup column order.
                    cmdLabel.CommandText = "Insert Into LabelSetup Values(@Type, @ImagePath, @ImageAlign, @BarcodeAlign, @BarcodeVertical)"
                    cmdLabel.ExecuteNonQuery()
                End If
            Next

            ' Line parameters join the same collection as the label parameters, and @Type keeps
            ' tying each line to its label.
            cmdLabel.Parameters.Add("@Line", SqlDbType.TinyInt, 2, "LineNo")
            cmdLabel.Parameters.Add("@Value", SqlDbType.Int, 8, "Value")
            cmdLabel.Parameters.Add("@Text", SqlDbType.VarChar, 100, "Text")
            cmdLabel.Parameters.Add("@Pre", SqlDbType.Bit, 2, "Prefix")
            cmdLabel.Parameters.Add("@Fontname", SqlDbType.VarChar, 50, "Fontname")
            cmdLabel.Parameters.Add("@FontSize", SqlDbType.TinyInt, 2, "FontSize")
            cmdLabel.Parameters.Add("@FontStyle", SqlDbType.TinyInt, 2, "FontStyle")
            cmdLabel.Parameters.Add("@BType", SqlDbType.TinyInt, 2, "BarcodeType")
            cmdLabel.Parameters.Add("@BH", SqlDbType.Float, 53, "BarcodeHeight")
            cmdLabel.Parameters.Add("@BW", SqlDbType.Float, 53, "BarcodeWidth")
            For Each l As LabelSetting In List
                ' LineNo restarts at 0 for each label and follows the position in Lines, so the
                ' third line of any type is saved as LineNo 2. Stored rows with a LineNo that the
                ' current Lines never reaches are left as they are.
                Dim i As Integer = 0
                cmdLabel.Parameters("@Type").Value = l.Type
                For Each line As LabelLines In l.Lines
                    cmdLabel.Parameters("@Line").Value = i
                    cmdLabel.Parameters("@Value").Value = line.Value
                    cmdLabel.Parameters("@Text").Value = line.Text
                    cmdLabel.Parameters("@Pre").Value = line.Prefix
                    ' Each font and barcode value has its own Try, so a line whose Font or Barcode
                    ' cannot be read still saves, using a fixed default for just that value.
                    Try
                        cmdLabel.Parameters("@Fontname").Value = line.Font.FontFamily.Name
                    Catch ex As Exception
                        cmdLabel.Parameters("@FontName").Value = "Arial"
                    End Try
                    Try
                        ' Math.Round with no mode rounds halves to even: 10.5 gives 10 and 11.5
                        ' gives 12.
                        cmdLabel.Parameters("@FontSize").Value = Math.Round(line.Font.Size, 0)
                    Catch ex As Exception
                        cmdLabel.Parameters("@FontSize").Value = 10
                    End Try
                    Try
                        cmdLabel.Parameters("@FontStyle").Value = line.Font.Style
                    Catch ex As Exception
                        cmdLabel.Parameters("@FontStyle").Value = 0
                    End Try

                    Try
                        cmdLabel.Parameters("@BType").Value = line.Barcode.Type
                    Catch ex As Exception
                        cmdLabel.Parameters("@BType").Value = 1
                    End Try
                    Try
                        cmdLabel.Parameters("@BH").Value = line.Barcode.Height
                    Catch ex As Exception
                        cmdLabel.Parameters("@BH").Value = 30
                    End Try
                    Try
                        cmdLabel.Parameters("@BW").Value = line.Barcode.Width
                    Catch ex As Exception
                        cmdLabel.Parameters("@BW").Value = 1
                    End Try

                    cmdLabel.CommandText = "Update LabelLines Set Value = @Value, Text = @Text, Prefix = @Pre, Fontname = @FontName, FontSize = @FontSize, FontStyle = @FontStyle, BarcodeType = @BType, BarcodeHeight = @BH, BarcodeWidth = @BW Where (Type = @Type and [LineNo] = @Line)"
                    ' Same update-then-insert rule as for the labels, keyed on Type and LineNo
                    ' together.
                    If cmdLabel.ExecuteNonQuery <= 0 Then
                        ' Column order here also comes from the table rather than from names, so
                        ' these positions must match the LabelLines columns.
                        cmdLabel.CommandText = "Insert into LabelLines Values(@Type, @Line, @Value, @Text, @Pre, @FontName, @FontStyle, @FontSize, @BType, @BH, @BW)"
                        cmdLabel.ExecuteNonQuery()
                    End If
                    i = i + 1
                Next
            Next
            ' Commit runs only after every label and line has been written.
            trs.Commit()
            Return True
        Catch excep As SqlException
            ' Rollback undoes every update and insert made since BeginTransaction.
            trs.Rollback()
            LastError = excep.Message
            HandleError(excep.Message, excep.ErrorCode, "LabelSetting.Save()", 1, False)
            Return False
        Catch excep As Exception
            trs.Rollback()
            LastError = excep.Message
            HandleError(excep.Message, 0, "LabelSetting.Save()", 0, False)
            Return False
        Finally
            ' The connection exists here because a failed GetConnection already returned before
            ' the transaction began.
            cmdLabel.Connection.Close()
            cmdLabel.Dispose()
            trs.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Returns the setting at a zero-based position in the loaded list; CollectionBase throws for
    ''' an index outside the list.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal index As Integer) As LabelSetting
        Get
            Return Me.List(index)
        End Get
    End Property

End Class
End Namespace
