' Prints guestbook visits as a paginated report. Each page gets a title with a timestamp, then one
' block per visit, then a page-number footer. A block has a bold header line with in and out
' times, an indented list of field values plus group and company, and the visitor's photo and a
' document image scaled to the block's height on the right. OnPrintPage lays out each page by
' calling the overridable print helpers, each of which draws into the page Graphics and returns
' the height it used so the caller can move its Y cursor down. Visits come either from the keys in
' Ids, looked up in EntryH.Entries, or, when Ids is empty, from an enumerator over all entries
' that OnBeginPrint creates. ListIndex and that enumerator carry the position from one page to the
' next, so EntryH and Ids must both be set before Print is called.
Imports System.Drawing.Printing
Imports System.Text

''' <summary>
''' Relies on the PrintDocument event order: BeginPrint once, then QueryPageSettings followed by
''' PrintPage for each page while HasMorePages stays True, then EndPrint once.
''' </summary>
Public Class VisitsPrintDocument
    Inherits PrintDocument
    ' Page header parameters
    Private m_WaterMarkRequired As Boolean
    Private m_FileToPrint As String
    Private m_HeaderText As String
    Private m_HeaderFont As Font
    Private m_VisitorTextFont As Font
    Private m_VisitorHeaderFont As Font
    ''' <summary>
    ''' Used as the height of the title's layout rectangle, which is passed to both MeasureString
    ''' and DrawString in printPageHeader.
    ''' </summary>
    Private m_HeaderHeight As Single
    Private m_Watermark As Bitmap

    ''' <summary>
    ''' Scratch bitmap reused for each visit: it holds the photo, then the document image, and
    ''' printImage draws whatever it holds at that moment.
    ''' </summary>
    Private m_ImageToPrint As Bitmap
    Private m_PrintStream As IO.TextReader
    Private m_TextToPrint As String
    ''' <summary>
    ''' Keyed collection of visits: OnPrintPage looks entries up by key, OnBeginPrint enumerates its
    ''' Values, and its Count decides whether more pages follow in all-entries mode.
    ''' </summary>
    Private m_Entries As Collections.EntryHolder
    ''' <summary>
    ''' When it has any items, only these keys are printed, in list order; keys that EntryH.Entries
    ''' does not contain are skipped and draw nothing.
    ''' </summary>
    Private m_Ids As List(Of String)

    Private iList As Integer
    ''' <summary>
    ''' Carries the print position between PrintPage calls; OnPrintPage sets it back to 0 on the
    ''' last page so a later Print starts from the beginning.
    ''' </summary>
    Private m_index As Integer

    ' Variables to keep track of the current page number and the number of pages.
    ' These variables are initialized in OnBeginPrint
    Private pagenumber As Integer
    ''' <summary>
    ''' Zero means not yet worked out; OnPrintPage sets it once, after the first page has been laid
    ''' out.
    ''' </summary>
    Private numberofPages As Integer

    ' The enumerator over the printable entries
    Private m_Enumerator As IEnumerator

    Public Property HeaderHeight() As Single
        Get
            Return m_HeaderHeight
        End Get
        Set(ByVal value As Single)
            m_HeaderHeight = value
        End Set
    End Property

    Public Property HeaderText() As String
        Get
            Return m_HeaderText
        End Get
        Set(ByVal value As String)
            m_HeaderText = value
        End Set
    End Property

    ''' <summary>
    ''' printPageHeader overwrites this property on every page, first with a 16pt title font and
    ''' then with a 12pt font for the date, so a value set by the caller does not survive printing.
    ''' </summary>
    Public Property HeaderFont() As Font
        Get
            Try
                Return m_HeaderFont
            Catch ex As Exception
                ' Return the default value
                Return New Font("Arial", 16, FontStyle.Bold)
            End Try
        End Get
        Set(ByVal value As Font)
            m_HeaderFont = value
        End Set
    End Property

    ''' <summary>
    ''' printVisitHeader replaces this with a 10pt bold font on every call, so the caller's value is
    ''' not the one used.
    ''' </summary>
    Public Property VisitorHeaderFont() As Font
        Get
            Try
                Return m_VisitorHeaderFont
            Catch ex As Exception
                ' Return the default value
                Return New Font("Arial", 12, FontStyle.Bold)
            End Try
        End Get
        Set(ByVal value As Font)
            m_VisitorHeaderFont = value
        End Set
    End Property

    ''' <summary>
    ''' printText replaces this with an 8pt font on every call, so the caller's value is not the one
    ''' used.
    ''' </summary>
    Public Property VisitorTextFont() As Font
        Get
            Try
                Return m_VisitorTextFont
            Catch ex As Exception
                ' Return the default value
                Return New Font("Arial", 12, FontStyle.Regular)
            End Try
        End Get
        Set(ByVal value As Font)
            m_VisitorTextFont = value
        End Set
    End Property

    Public Property FileToPrint() As String
        Get
            Return m_FileToPrint
        End Get
        Set(ByVal value As String)
            m_FileToPrint = value
        End Set
    End Property

    Public Property WatermarkRequired() As Boolean
        Get
            Return m_WaterMarkRequired
        End Get
        Set(ByVal value As Boolean)
            m_WaterMarkRequired = value
        End Set
    End Property

    Public Property WaterMark() As Bitmap
        Get
            Return m_Watermark
        End Get
        Set(ByVal value As Bitmap)
            m_Watermark = value
        End Set
    End Property

    Public Property ImageToPrint() As Bitmap
        Get
            Return m_ImageToPrint
        End Get
        Set(ByVal value As Bitmap)
            m_ImageToPrint = value
        End Set
    End Property

    'Multiple selected rows
    Public Property Ids() As List(Of String)
        Get
            Return m_Ids
        End Get
        Set(ByVal value As List(Of String))
            m_Ids = value
        End Set
    End Property

    'Single row
    Public Property EntryH() As Collections.EntryHolder
        Get
            Return m_Entries
        End Get
        Set(ByVal value As Collections.EntryHolder)
            m_Entries = value
        End Set
    End Property

    ''' <summary>
    ''' In Ids mode it is the index of the next key to print. In all-entries mode it counts the
    ''' entries consumed so far, which OnPrintPage compares with EntryH.Count.
    ''' </summary>
    Public Property ListIndex() As Integer
        Get
            Return m_index
        End Get
        Set(ByVal value As Integer)
            m_index = value
        End Set
    End Property
    ''' <summary>
    ''' Draws the title left-aligned and the date label with the current time right-aligned in the
    ''' same rectangle, both on its top line. It returns only the measured title height, so the
    ''' caller places the first visit below the title and does not count the date line.
    ''' </summary>
    Protected Overridable Function printPageHeader(ByVal Bounds As RectangleF, _
                                            ByVal e As PrintPageEventArgs) As Single
        ' Initialize the header font
        HeaderFont = New Font("Arial", 16, FontStyle.Bold)
        Dim printString As String = HeaderText

        'measure the header
        Dim rectf As RectangleF = New RectangleF(Bounds.X, Bounds.Y, Bounds.Width, Bounds.Height)
        Dim strFormat As StringFormat = New StringFormat()
        strFormat.Alignment = StringAlignment.Near
        ' Passing the rectangle size makes MeasureString wrap the text to Bounds.Width. A title
        ' too wide for one line therefore returns the height of the wrapped lines, and the layout
        ' moves down to match.
        Dim size As Single = e.Graphics.MeasureString(printString, HeaderFont, rectf.Size, strFormat).Height
        ' Draw the header string to the graphics buffer
        e.Graphics.DrawString(printString, HeaderFont, _
                              Brushes.Black, rectf, strFormat)

        strFormat.Alignment = StringAlignment.Far
        ' Reassigning the property means HeaderFont holds this 12pt font after the call; the next
        ' page sets it back to 16pt bold first.
        HeaderFont = New Font("Arial", 12, FontStyle.Regular)
        e.Graphics.DrawString(My.Resources.REPORT_LIST_DATE & " " & Now.ToString, HeaderFont, _
                              Brushes.Black, rectf, strFormat)
        ' Return the required height of the header
        Return size
    End Function

    Protected Overridable Function printVisitHeader(ByVal s As String, ByVal Bounds As RectangleF, _
                                            ByVal e As PrintPageEventArgs) As Single
        ' Initialize the header font
        VisitorHeaderFont = New Font("Arial", 10, FontStyle.Bold)
        Dim printString As String = s

        'measure the header
        Dim rectf As RectangleF = New RectangleF(Bounds.X, Bounds.Y, Bounds.Width, Bounds.Height)
        Dim strFormat As StringFormat = New StringFormat()
        strFormat.Alignment = StringAlignment.Near
        Dim size As Single = e.Graphics.MeasureString(printString, VisitorHeaderFont, rectf.Size, strFormat).Height

        ' Draw a line above the visitor information
        e.Graphics.DrawLine(Pens.Black, Bounds.X, Bounds.Y - 5, Bounds.Width, Bounds.Y - 5)

        ' Draw the visit header string to the graphics buffer
        e.Graphics.DrawString(printString, VisitorHeaderFont, _
                              Brushes.Black, rectf, strFormat)

        ' Return the required height of the visit header 
        Return size
    End Function

    ''' <summary>
    ''' Draws a visit's body in 8pt, wrapped to Bounds.Width. The returned height is what the caller
    ''' adds to its Y cursor, and it also sets the height of the images drawn beside the body.
    ''' </summary>
    Protected Overridable Function printText(ByVal s As String, ByVal Bounds As RectangleF, _
                                       ByVal e As PrintPageEventArgs) As Single
        VisitorTextFont = New Font("Arial", 8, FontStyle.Regular)
        Dim printString As String = s

        'measure the text
        Dim rectf As RectangleF = New RectangleF(Bounds.X, Bounds.Y, Bounds.Width, Bounds.Height)
        Dim strFormat As StringFormat = New StringFormat()
        strFormat.Alignment = StringAlignment.Near
        Dim size As Single = e.Graphics.MeasureString(printString, VisitorTextFont, rectf.Size, strFormat).Height
        ' Draw the visit text to the graphics buffer
        e.Graphics.DrawString(printString, VisitorTextFont, _
                              Brushes.Black, rectf, strFormat)

        ' Return the required height of the visit text
        Return size
    End Function

    ''' <summary>
    ''' DrawImage with a RectangleF stretches ImageToPrint to fill Bounds, so callers compute a
    ''' width that keeps the aspect ratio. It returns Bounds.Height whatever the image is. Callers
    ''' only call it after checking that ImageToPrint is not Nothing.
    ''' </summary>
    Protected Overridable Function printImage(ByVal Bounds As RectangleF, _
                                       ByVal e As PrintPageEventArgs) As Single

        Dim graph As Graphics = e.Graphics

        ' Draw the visitor's photo
        graph.DrawImage(ImageToPrint, Bounds)

        ' Return the required height of the image
        Return Bounds.Height
    End Function

    ''' <summary>
    ''' Draws the page-number text right-aligned in the footer rectangle and returns nothing, so the
    ''' footer takes no part in the vertical layout.
    ''' </summary>
    Protected Overridable Sub printPageNo(ByVal s As String, ByVal Bounds As RectangleF, _
                                                  ByVal e As PrintPageEventArgs)
        ' Initialize the page number font
        Dim PageNoFont As Font = New Font("Arial", 8, FontStyle.Regular)

        ' Draw the footer to the graphics buffer
        Dim printString As String = s

        'measure the footer
        Dim rectf As RectangleF = New RectangleF(Bounds.X, Bounds.Y, Bounds.Width, Bounds.Height)
        Dim strFormat As StringFormat = New StringFormat()
        strFormat.Alignment = StringAlignment.Far

        e.Graphics.DrawString(s, PageNoFont, _
                              Brushes.Black, rectf, strFormat)
    End Sub

    ''' <summary>
    ''' Runs once per print job before any page is drawn, so each Print starts all-entries mode from
    ''' the first entry; EntryH must already be set here.
    ''' </summary>
    Protected Overrides Sub OnBeginPrint(ByVal e As System.Drawing.Printing.PrintEventArgs)

        MyBase.OnBeginPrint(e)

        ' Clear the page number
        Me.pagenumber = 0
        Me.numberofPages = 0

        ' Create an enumerator over the entries
        Me.m_Enumerator = EntryH.Entries.Values.GetEnumerator

    End Sub

    ''' <summary>
    ''' Rewinds the enumerator after the job ends; OnBeginPrint also makes a new one for the next
    ''' job.
    ''' </summary>
    Protected Overrides Sub OnEndPrint(ByVal e As System.Drawing.Printing.PrintEventArgs)

        MyBase.OnEndPrint(e)

        ' Reset the list
        Me.m_Enumerator.Reset()
    End Sub

    ''' <summary>
    ''' QueryPageSettings is raised before each PrintPage, so pagenumber, reset to 0 in
    ''' OnBeginPrint, reads 1 while the first page is drawn.
    ''' </summary>
    Protected Overrides Sub OnQueryPageSettings(ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs)

        MyBase.OnQueryPageSettings(e)

        ' Increment the page number
        Me.pagenumber += 1

    End Sub

    ' Override the Print event handler OnPrintPage
    Protected Overrides Sub OnPrintPage(ByVal e As PrintPageEventArgs)
        ' The base call raises the PrintPage event for any attached handlers before this class
        ' draws its own layout.
        MyBase.OnPrintPage(e)
        ' Mono draws a printed page's text in points (1/72 inch) whatever PageUnit says, and its lines and
        ' clip rectangles in PageUnit, while PageBounds and MarginBounds are in hundredths of an inch, so
        ' the page unit is made points and the page scaled to them.
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso Not PrintController.IsPreview Then e.Graphics.PageUnit = GraphicsUnit.Point : e.Graphics.ScaleTransform(0.72F, 0.72F)

        ' Variable declarations
        Dim EntryY As Single
        Dim Bounds As RectangleF
        Dim VoucherHeaderHeight As Single
        Dim photoheight As Single

        Dim X As Integer
        Dim ImageHeight As Single
        Dim imageLeft As Single
        Dim image As Single
        Dim ImageWidth As Single
        Dim value As Single

        Dim I As Integer
        Dim visitheaderHeight As Single
        Dim PageNoBounds As RectangleF
        Dim strVisitKey As String
        Dim strPageNo As String

        Dim maxImageSize As Single
        Dim picwidth As Single

        Dim vField As Types.Field
        Dim sb As StringBuilder
        Dim printLine As Double
        Dim fieldIndex As Integer
        Dim start As Single
        Dim sVisitHeader As String

        Dim rcBody As RectangleF
        Dim Y As Single
        Dim visitHeaderRect As RectangleF
        Dim VisitBounds As RectangleF

        ' Each layout value copies one edge of MarginBounds: value and imageLeft get Left,
        ' maxImageSize and image get Top, picwidth and ImageWidth get Width, photoheight and
        ' ImageHeight get Height. Several of them take other meanings later; image, for example,
        ' becomes the top of each visit body.
        Dim mBounds As Rectangle = e.MarginBounds
        value = mBounds.Left
        mBounds = e.MarginBounds
        maxImageSize = mBounds.Top
        mBounds = e.MarginBounds
        picwidth = mBounds.Width
        mBounds = e.MarginBounds
        photoheight = mBounds.Height
        mBounds = e.MarginBounds
        imageLeft = mBounds.Left
        mBounds = e.MarginBounds
        image = mBounds.Top
        mBounds = e.MarginBounds
        ImageWidth = mBounds.Width
        mBounds = e.MarginBounds
        ImageHeight = mBounds.Height

        visitheaderHeight = 0.0F
        I = 0
        EntryY = maxImageSize

        ' The title rectangle spans the margin width from the top-left margin corner, with its
        ' height taken from HeaderHeight.
        Bounds = New RectangleF(value, maxImageSize, picwidth, photoheight)
        Bounds.Height = Me.HeaderHeight
        VoucherHeaderHeight = Me.printPageHeader(Bounds, e)

        ' EntryY is the vertical cursor. It starts below the title with a 20-unit gap; e.g. a top
        ' margin of 100 and a title height of 25 give 145.
        EntryY += VoucherHeaderHeight + 20
        ' A non-empty Ids selects the rows to print; otherwise every entry is printed through the
        ' enumerator.
        If Ids.Count > 0 Then
            ' Resumes at the ListIndex saved by the previous page, or at 0 on the first page.
            For X = ListIndex To Ids.Count - 1

                strVisitKey = Ids.Item(X)

                ' Work out whether there is enough room to print this item
                If EntryY + visitheaderHeight >= e.MarginBounds.Bottom OrElse Ids.Count <= X Then
                    ' There is too much to print on this page, so stop here
                    Exit For
                End If

                ' A key with no entry skips the whole block, but X still moves on, so the key
                ' counts as consumed.
                If EntryH.Entries.ContainsKey(strVisitKey) Then

                    visitheaderHeight = 0.0F

                    visitHeaderRect = New RectangleF(value, EntryY, picwidth, photoheight)
                    ' Builds Value1, the in time and the out time. When OutDate equals Nothing
                    ' (its type's default) the out time is left blank.
                    sVisitHeader = EntryH.Entries(strVisitKey).Value1 & _
                    "   " & My.Resources.STATIC_INTIME & ": " & CStr(EntryH.Entries(strVisitKey).InDate) & _
                    "   " & My.Resources.STATIC_OUTTIME & ": " & _
                    IIf(EntryH.Entries(strVisitKey).OutDate = Nothing, "", EntryH.Entries(strVisitKey).OutDate)

                    ' The body starts directly below the visit header. visitheaderHeight restarts
                    ' from the header height so it can measure this block alone.
                    Dim titleHeight As Single = Me.printVisitHeader(sVisitHeader, visitHeaderRect, e)
                    EntryY += titleHeight
                    visitheaderHeight = titleHeight

                    sb = New StringBuilder
                    ' Index 0 of fh.Fields is never visited. Items that are Nothing are skipped.
                    For fieldIndex = 1 To fh.Fields.Count - 1
                        vField = fh.Fields.Item(fieldIndex)
                        If Not vField Is Nothing Then
                            ' The three FieldType tests can never be true together, so the Xor
                            ' chain is True when any one holds; the Not therefore excludes types
                            ' 6, 7 and 8. The ElseIf below readmits type 8, so in this branch only
                            ' types 6 and 7 are left out. Both branches also need IsInUse and
                            ' IsEvacuation. StoreIndex picks which of Value1 to Value16 is printed
                            ' as a trimmed "Name: value" line, and any other StoreIndex adds
                            ' nothing.
                            If vField.IsInUse AndAlso Not (vField.FieldType = 6 Xor vField.FieldType = 7 Xor vField.FieldType = 8) AndAlso vField.IsEvacuation Then
                                Select Case vField.StoreIndex
                                    Case 1
                                        sb.Append(Trim(vField.Name) & ": ")
                                        sb.Append(Trim(EntryH.Entries(strVisitKey).Value1) & Environment.NewLine)
                                    Case 2
                                        sb.Append(Trim(vField.Name) & ": ")
                                        sb.Append(Trim(EntryH.Entries(strVisitKey).Value2) & Environment.NewLine)
                                    Case 3
                                        sb.Append(Trim(vField.Name) & ": ")
                                        sb.Append(Trim(EntryH.Entries(strVisitKey).Value3) & Environment.NewLine)
                                    Case 4
                                        sb.Append(Trim(vField.Name) & ": ")
                                        sb.Append(Trim(EntryH.Entries(strVisitKey).Value4) & Environment.NewLine)
                                    Case 5
                                        sb.Append(Trim(vField.Name) & ": ")
                                        sb.Append(Trim(EntryH.Entries(strVisitKey).Value5) & Environment.NewLine)
                                    Case 6
                                        sb.Append(Trim(vField.Name) & ": ")
                                        sb.Append(Trim(EntryH.Entries(strVisitKey).Value6) & Environment.NewLine)
                                    Case 7
                                        sb.Append(Trim(vField.Name) & ": ")
                                        sb.Append(Trim(EntryH.Entries(strVisitKey).Value7) & Environment.NewLine)
                                    Case 8
                                        sb.Append(Trim(vField.Name) & ": ")
                                        sb.Append(Trim(EntryH.Entries(strVisitKey).Value8) & Environment.NewLine)
                                    Case 9
                                        sb.Append(Trim(vField.Name) & ": ")
                                        sb.Append(Trim(EntryH.Entries(strVisitKey).Value9) & Environment.NewLine)
                                    Case 10
                                        sb.Append(Trim(vField.Name) & ": ")
                                        sb.Append(Trim(EntryH.Entries(strVisitKey).Value10) & Environment.NewLine)
                                    Case 11
                                        sb.Append(Trim(vField.Name) & ": ")
                                        sb.Append(Trim(EntryH.Entries(strVisitKey).Value11) & Environment.NewLine)
                                    Case 12
                                        sb.Append(Trim(vField.Name) & ": ")
                                        sb.Append(Trim(EntryH.Entries(strVisitKey).Value12) & Environment.NewLine)
                                    Case 13
                                        sb.Append(Trim(vField.Name) & ": ")
                                        sb.Append(Trim(EntryH.Entries(strVisitKey).Value13) & Environment.NewLine)
                                    Case 14
                                        sb.Append(Trim(vField.Name) & ": ")
                                        sb.Append(Trim(EntryH.Entries(strVisitKey).Value14) & Environment.NewLine)
                                    Case 15
                                        sb.Append(Trim(vField.Name) & ": ")
                                        sb.Append(Trim(EntryH.Entries(strVisitKey).Value15) & Environment.NewLine)
                                    Case 16
                                        sb.Append(Trim(vField.Name) & ": ")
                                        sb.Append(Trim(EntryH.Entries(strVisitKey).Value16) & Environment.NewLine)
                                End Select
                            ElseIf vField.IsInUse AndAlso vField.FieldType = 8 AndAlso vField.IsEvacuation Then
                                Select Case vField.StoreIndex
                                    Case 1
                                        sb.Append(Trim(vField.Name) & ": ")
                                        sb.Append(Trim(EntryH.Entries(strVisitKey).Value1) & Environment.NewLine)
                                    Case 2
                                        sb.Append(Trim(vField.Name) & ": ")
                                        sb.Append(Trim(EntryH.Entries(strVisitKey).Value2) & Environment.NewLine)
                                    Case 3
                                        sb.Append(Trim(vField.Name) & ": ")
                                        sb.Append(Trim(EntryH.Entries(strVisitKey).Value3) & Environment.NewLine)
                                    Case 4
                                        sb.Append(Trim(vField.Name) & ": ")
                                        sb.Append(Trim(EntryH.Entries(strVisitKey).Value4) & Environment.NewLine)
                                    Case 5
                                        sb.Append(Trim(vField.Name) & ": ")
                                        sb.Append(Trim(EntryH.Entries(strVisitKey).Value5) & Environment.NewLine)
                                    Case 6
                                        sb.Append(Trim(vField.Name) & ": ")
                                        sb.Append(Trim(EntryH.Entries(strVisitKey).Value6) & Environment.NewLine)
                                    Case 7
                                        sb.Append(Trim(vField.Name) & ": ")
                                        sb.Append(Trim(EntryH.Entries(strVisitKey).Value7) & Environment.NewLine)
                                    Case 8
                                        sb.Append(Trim(vField.Name) & ": ")
                                        sb.Append(Trim(EntryH.Entries(strVisitKey).Value8) & Environment.NewLine)
                                    Case 9
                                        sb.Append(Trim(vField.Name) & ": ")
                                        sb.Append(Trim(EntryH.Entries(strVisitKey).Value9) & Environment.NewLine)
                                    Case 10
                                        sb.Append(Trim(vField.Name) & ": ")
                                        sb.Append(Trim(EntryH.Entries(strVisitKey).Value10) & Environment.NewLine)
                                    Case 11
                                        sb.Append(Trim(vField.Name) & ": ")
                                        sb.Append(Trim(EntryH.Entries(strVisitKey).Value11) & Environment.NewLine)
                                    Case 12
                                        sb.Append(Trim(vField.Name) & ": ")
                                        sb.Append(Trim(EntryH.Entries(strVisitKey).Value12) & Environment.NewLine)
                                    Case 13
                                        sb.Append(Trim(vField.Name) & ": ")
                                        sb.Append(Trim(EntryH.Entries(strVisitKey).Value13) & Environment.NewLine)
                                    Case 14
                                        sb.Append(Trim(vField.Name) & ": ")
                                        sb.Append(Trim(EntryH.Entries(strVisitKey).Value14) & Environment.NewLine)
                                    Case 15
                                        sb.Append(Trim(vField.Name) & ": ")
                                        sb.Append(Trim(EntryH.Entries(strVisitKey).Value15) & Environment.NewLine)
                                    Case 16
                                        sb.Append(Trim(vField.Name) & ": ")
                                        sb.Append(Trim(EntryH.Entries(strVisitKey).Value16) & Environment.NewLine)
                                End Select
                            End If
                        End If
                    Next

                    ' The group line is always appended. The company line is built inside the Try,
                    ' so an entry whose VisitCompany is Nothing raises NullReferenceException
                    ' there and simply gets no company line.
                    sb.Append(PMSG(My.Resources.STATIC_GROUP) & ": " & EntryH.Entries(strVisitKey).GroupId & Environment.NewLine)
                    Try
                        sb.Append(PMSG(My.Resources.STATIC_COMPANY) & ": " & EntryH.Entries(strVisitKey).VisitCompany.Name & Environment.NewLine)
                    Catch ex As NullReferenceException

                    End Try

                    ' The body rectangle is indented 20 units from the left margin.
                    rcBody = New RectangleF(value + 20, EntryY, picwidth, photoheight)
                    If Not EntryH.Entries(strVisitKey).Picture Is Nothing Then
                        ' The stored picture bytes are decoded into a bitmap. ImageToPrint is set
                        ' to Nothing otherwise, so an earlier visit's image is never drawn again.
                        ImageToPrint = System.Drawing.Image.FromStream(New System.IO.MemoryStream(EntryH.Entries(strVisitKey).Picture))
                    Else
                        ImageToPrint = Nothing
                    End If

                    'Get the y value
                    image = EntryY
                    Y = printText(sb.ToString, rcBody, e)

                    ' The 8-unit gap after the body also counts toward visitheaderHeight, which
                    ' the next fit check uses.
                    EntryY += Y + 8
                    visitheaderHeight += Y + 8

                    'Always draw the image at the top
                    printLine = 0
                    ImageWidth = 0
                    ' The photo's height is EntryY - image - 10, which is the body height minus 2,
                    ' and its width keeps the aspect ratio. Example: a 300-wide, 400-tall photo
                    ' gives com 1.333; a body height of 122 gives height 120 and width 90, placed
                    ' at x = MarginBounds.Width - 100.
                    If Not ImageToPrint Is Nothing Then
                        Dim com As Single = ImageToPrint.Height / ImageToPrint.Width
                        Dim diff1 As Single = EntryY - image - 10
                        ImageHeight = diff1
                        ImageWidth = ImageHeight / com
                        imageLeft = e.MarginBounds.Width - ImageWidth - 10
                        Dim ImageBounds1 As RectangleF = New RectangleF(imageLeft, image, ImageWidth, ImageHeight)
                        printLine = Me.printImage(ImageBounds1, e)
                    End If

                    If Not EntryH.Entries(strVisitKey).Document Is Nothing Then
                        ImageToPrint = System.Drawing.Image.FromStream(New System.IO.MemoryStream(EntryH.Entries(strVisitKey).Document))
                    Else
                        ImageToPrint = Nothing
                    End If

                    ' start holds the photo's width, or 0 when there is no photo, so the document
                    ' image is drawn immediately to the photo's left, at the same top and height.
                    start = ImageWidth
                    If Not ImageToPrint Is Nothing Then
                        Dim com As Single = ImageToPrint.Height / ImageToPrint.Width
                        Dim diff1 As Single = EntryY - image - 10
                        ImageHeight = diff1
                        ImageWidth = ImageHeight / com
                        imageLeft = e.MarginBounds.Width - start - ImageWidth - 10
                        Dim ImageBounds1 As RectangleF = New RectangleF(imageLeft, image, ImageWidth, ImageHeight)
                        Me.printImage(ImageBounds1, e)
                    End If
                End If
            Next
            ' After Exit For, X is the first index not printed; after a full loop, X equals
            ' Ids.Count. Example: 12 ids with the page stopping at X = 5 stores 5 and sets
            ' HasMorePages, and the next page starts at key 5.
            ListIndex = X
            ' Set the HasMorePages property with a value
            ' telling whether the list is complete
            If Ids.Count > ListIndex Then
                e.HasMorePages = True
            Else
                ' Otherwise, this is the end so reset ListIndex
                ' To zero and set HasMorePages to False
                ListIndex = 0
                e.HasMorePages = False
            End If
        Else

            ' All-entries mode uses the same fit estimate from the previous block. The enumerator
            ' lives in a field, so each page continues where the last one stopped.
            While EntryY + visitheaderHeight < e.MarginBounds.Bottom

                ' MoveNext returns False once every entry has been consumed, which ends this page
                ' and, through the count check below, the job.
                If Not Me.m_Enumerator.MoveNext Then
                    Exit While
                End If
                visitheaderHeight = 0.0F

                ' Increment the ListIndex variable to keep track
                ' of where we are in the list
                Me.ListIndex += 1

                visitHeaderRect = New RectangleF(value, EntryY, picwidth, photoheight)
                ' Unlike Ids mode, OutDate is always converted with CStr here, so no blank is
                ' substituted for an unset out time.
                Dim titleHeight As Single = Me.printVisitHeader(DirectCast(m_Enumerator.Current, Types.Entry).Value1 & _
                "   " & My.Resources.STATIC_INTIME & ": " & CStr(DirectCast(m_Enumerator.Current, Types.Entry).InDate) & _
                "   " & My.Resources.STATIC_OUTTIME & ": " & CStr(DirectCast(m_Enumerator.Current, Types.Entry).OutDate), visitHeaderRect, e)
                ' This mode leaves a 10-unit gap after the visit header; Ids mode leaves none.
                EntryY += titleHeight + 10
                visitheaderHeight = titleHeight + 10

                sb = New StringBuilder
                For fieldIndex = 1 To fh.Fields.Count - 1
                    vField = fh.Fields.Item(fieldIndex)
                    If Not vField Is Nothing Then
                        ' By the same Xor reasoning, this excludes types 4, 6 and 7. With no
                        ' ElseIf, type 8 fields are printed here as well.
                        If vField.IsInUse AndAlso Not (vField.FieldType = 6 Xor vField.FieldType = 7 Xor vField.FieldType = 4) AndAlso vField.IsEvacuation Then
                            Select Case vField.StoreIndex
                                Case 1
                                    sb.Append(Trim(vField.Name) & ": ")
                                    sb.Append(Trim(DirectCast(m_Enumerator.Current, Types.Entry).Value1) & Environment.NewLine)
                                Case 2
                                    sb.Append(Trim(vField.Name) & ": ")
                                    sb.Append(Trim(DirectCast(m_Enumerator.Current, Types.Entry).Value2) & Environment.NewLine)
                                Case 3
                                    sb.Append(Trim(vField.Name) & ": ")
                                    sb.Append(Trim(DirectCast(m_Enumerator.Current, Types.Entry).Value3) & Environment.NewLine)
                                Case 4
                                    sb.Append(Trim(vField.Name) & ": ")
                                    sb.Append(Trim(DirectCast(m_Enumerator.Current, Types.Entry).Value4) & Environment.NewLine)
                                Case 5
                                    sb.Append(Trim(vField.Name) & ": ")
                                    sb.Append(Trim(DirectCast(m_Enumerator.Current, Types.Entry).Value5) & Environment.NewLine)
                                Case 6
                                    sb.Append(Trim(vField.Name) & ": ")
                                    sb.Append(Trim(DirectCast(m_Enumerator.Current, Types.Entry).Value6) & Environment.NewLine)
                                Case 7
                                    sb.Append(Trim(vField.Name) & ": ")
                                    sb.Append(Trim(DirectCast(m_Enumerator.Current, Types.Entry).Value7) & Environment.NewLine)
                                Case 8
                                    sb.Append(Trim(vField.Name) & ": ")
                                    sb.Append(Trim(DirectCast(m_Enumerator.Current, Types.Entry).Value8) & Environment.NewLine)
                                Case 9
                                    sb.Append(Trim(vField.Name) & ": ")
                                    sb.Append(Trim(DirectCast(m_Enumerator.Current, Types.Entry).Value9) & Environment.NewLine)
                                Case 10
                                    sb.Append(Trim(vField.Name) & ": ")
                                    sb.Append(Trim(DirectCast(m_Enumerator.Current, Types.Entry).Value10) & Environment.NewLine)
                                Case 11
                                    sb.Append(Trim(vField.Name) & ": ")
                                    sb.Append(Trim(DirectCast(m_Enumerator.Current, Types.Entry).Value11) & Environment.NewLine)
                                Case 12
                                    sb.Append(Trim(vField.Name) & ": ")
                                    sb.Append(Trim(DirectCast(m_Enumerator.Current, Types.Entry).Value12) & Environment.NewLine)
                                Case 13
                                    sb.Append(Trim(vField.Name) & ": ")
                                    sb.Append(Trim(DirectCast(m_Enumerator.Current, Types.Entry).Value13) & Environment.NewLine)
                                Case 14
                                    sb.Append(Trim(vField.Name) & ": ")
                                    sb.Append(Trim(DirectCast(m_Enumerator.Current, Types.Entry).Value14) & Environment.NewLine)
                                Case 15
                                    sb.Append(Trim(vField.Name) & ": ")
                                    sb.Append(Trim(DirectCast(m_Enumerator.Current, Types.Entry).Value15) & Environment.NewLine)
                                Case 16
                                    sb.Append(Trim(vField.Name) & ": ")
                                    sb.Append(Trim(DirectCast(m_Enumerator.Current, Types.Entry).Value16) & Environment.NewLine)
                            End Select
                        End If
                    End If
                Next

                sb.Append(PMSG(My.Resources.STATIC_GROUP) & ": " & DirectCast(m_Enumerator.Current, Types.Entry).GroupId & Environment.NewLine)
                Try
                    sb.Append(PMSG(My.Resources.STATIC_COMPANY) & ": " & DirectCast(m_Enumerator.Current, Types.Entry).VisitCompany.Name & Environment.NewLine)
                Catch ex As NullReferenceException

                End Try

                ' Always draw the image at the top
                If Not DirectCast(m_Enumerator.Current, Types.Entry).Picture Is Nothing Then
                    ImageToPrint = System.Drawing.Image.FromStream(New System.IO.MemoryStream(DirectCast(m_Enumerator.Current, Types.Entry).Picture))
                Else
                    ImageToPrint = Nothing
                End If

                ' Saves the body's top, which becomes the top of both images.
                image = EntryY
                VisitBounds = New RectangleF(value + 20, EntryY, picwidth, photoheight)

                Dim bodyheight As Single = Me.printText(sb.ToString, VisitBounds, e)
                ' Adding 10 here makes the photo height EntryY - image - 10 equal exactly
                ' bodyheight.
                EntryY += bodyheight + 10

                ImageWidth = 0
                If Not ImageToPrint Is Nothing Then
                    Dim com As Single = ImageToPrint.Height / ImageToPrint.Width
                    Dim diff1 As Single = EntryY - image - 10
                    ImageHeight = diff1
                    ImageWidth = ImageHeight / com
                    imageLeft = e.MarginBounds.Width - ImageWidth - 10
                    Dim ImageBounds1 As RectangleF = New RectangleF(imageLeft, image, ImageWidth, ImageHeight)
                    printImage(ImageBounds1, e)
                End If

                If Not DirectCast(m_Enumerator.Current, Types.Entry).Document Is Nothing Then
                    ImageToPrint = System.Drawing.Image.FromStream(New System.IO.MemoryStream(DirectCast(m_Enumerator.Current, Types.Entry).Document))
                Else
                    ImageToPrint = Nothing
                End If

                ' The document image goes directly left of the photo, or at the photo's place when
                ' there is none.
                start = ImageWidth
                If Not ImageToPrint Is Nothing Then
                    Dim com As Single = ImageToPrint.Height / ImageToPrint.Width
                    Dim diff1 As Single = EntryY - image - 10
                    ImageHeight = diff1
                    ImageWidth = ImageHeight / com
                    imageLeft = e.MarginBounds.Width - start - ImageWidth - 10
                    Dim ImageBounds1 As RectangleF = New RectangleF(imageLeft, image, ImageWidth, ImageHeight)
                    printImage(ImageBounds1, e)
                End If

                ' visitheaderHeight now holds title + 10 + body + 10, the block size the loop
                ' condition uses to decide whether another block fits.
                visitheaderHeight += bodyheight + 10

            End While

            ' More pages follow while fewer entries have been consumed than EntryH.Count; e.g.
            ' Count 30 with ListIndex 12 gives True.
            If EntryH.Count > ListIndex Then
                e.HasMorePages = True
            Else
                ' Resetting ListIndex lets a later print job count from zero.
                ListIndex = 0
                e.HasMorePages = False
            End If
        End If

        ' Set footer bounds
        PageNoBounds = New RectangleF(value, e.PageBounds.Height - 50, picwidth, 50)

        'print the foot
        If numberofPages = 0 Then
            ' Worked out once, after the first page. A ListIndex of 0 means everything fit on that
            ' page. Otherwise it assumes every page holds as many visits as the first; e.g. 23 ids
            ' with 5 on page one gives Ceiling(4.6) = 5 pages, so the total can differ when later
            ' blocks vary in height.
            If ListIndex = 0 Then
                numberofPages = 1
            ElseIf Ids.Count > 0 Then
                numberofPages = Math.Ceiling(Ids.Count / ListIndex)
            Else
                numberofPages = Math.Ceiling(EntryH.Count / ListIndex)
            End If
        End If

        ' The footer reads "label current / total". printPageNo draws it right-aligned in a
        ' 50-unit band at the bottom of the page, below the margin area the body uses.
        strPageNo = My.Resources.REPORT_LIST_PAGE & " " & pagenumber.ToString & " / " & numberofPages.ToString
        Me.printPageNo(strPageNo, PageNoBounds, e)
    End Sub
End Class
