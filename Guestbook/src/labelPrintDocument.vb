' Prints one visitor badge or parking label per page by extending PrintDocument. OnPrintPage picks
' an image for the label chosen by the constructor's index, then scales and places it according to
' that label's image alignment. It then walks the label's lines, building each line's text in a
' StringBuilder and drawing it as plain text, a barcode, stripe-font text, guest network
' credentials or a checkbox decoration. A running Y carries the layout down the page, and
' leftStart moves right to clear a left-hand image or a standing barcode. Entry, and GuestHelp for
' guest network lines, must be set before printing starts. Bitmaps the document loads itself are
' tracked in m_LoadedImage and disposed when replaced or when the document is disposed.
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Windows.Forms
Imports System.IO
Imports LANBETEC.Guestbook.Utilities
Imports Guestbook.UI.Admin
Imports Guestbook.Types
Imports System.Text

''' <summary>
''' An extension of the .Net Printing PrintDocument Class specifically for Printing Badges/Labels
''' </summary>
Public Class labelPrintDocument
  Inherits System.Drawing.Printing.PrintDocument

  Private m_WaterMarkRequired As Boolean
  ''' <summary>
  ''' printText overwrites this on every call, so after a page is drawn it holds the font of the
  ''' last text line printed.
  ''' </summary>
  Private m_PrintFont As Font
  Private m_Watermark As Bitmap
  ''' <summary>
  ''' Holds the image for the page being drawn. OnPrintPage replaces it when it finds a picture or
  ''' logo, but a caller-set image survives when no branch there assigns a new one.
  ''' </summary>
  Private m_Image As Bitmap
  ''' <summary>
  ''' printText overwrites this on every call, so after a page it holds the last line's text.
  ''' </summary>
  Private m_Text As String

  ''' <summary>
  ''' Set only by the constructor. It selects the layout in lbls(index), and the values 0 and 1 pick
  ''' the visitor and parking image rules in OnPrintPage.
  ''' </summary>
  Private index As Integer
  Private TextHeight As Single
  ''' <summary>
  ''' Supplies every printed value. When it is Nothing, the image lookup fails inside its Try, so
  ''' the page gets no image, and the line loop is skipped.
  ''' </summary>
  Private m_Entry As Types.Entry
  ''' <summary>
  ''' Read only by GUESTNET lines, for PrintSSID and SSID. It must be set whenever such a line
  ''' prints under a key with HasGuestNet.
  ''' </summary>
  Private m_Guest As Proxy.Types.GuestNetHP
  ''' <summary>
  ''' The bitmap this document created and therefore owns. It is disposed when a later page picks a
  ''' different image, and in Dispose. Images assigned by a caller are never recorded here.
  ''' </summary>
  Private m_LoadedImage As Bitmap


  Public Property PrintFont() As Font
    Get
      Return m_PrintFont
    End Get
    Set(ByVal value As Font)
      m_PrintFont = value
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

  Public Property Text() As String
    Get
      Return m_Text
    End Get
    Set(ByVal value As String)
      m_Text = value
    End Set
  End Property

  ''' <summary>
  ''' printImage(Bounds, e) draws whatever this holds, stretched into the given rectangle.
  ''' </summary>
  Public Property ImageToPrint() As Bitmap
    Get
      Return m_Image
    End Get
    Set(ByVal value As Bitmap)
      m_Image = value
    End Set
  End Property

  Public Property Entry() As Types.Entry
    Get
      Return m_Entry
    End Get
    Set(ByVal value As Types.Entry)
      m_Entry = value
    End Set
  End Property

  Public Property GuestHelp() As Proxy.Types.GuestNetHP
    Get
      Return m_Guest
    End Get
    Set(ByVal value As Proxy.Types.GuestNetHP)
      m_Guest = value
    End Set
  End Property


  'tmp variables
  Private leftMargin As Single, topMargin As Single, width As Single, height As Single
  Private imgLeft As Single
  Private imgTop As Single
  Private imgWidth As Single
  Private imgHeight As Single

  ''' <summary>
  ''' Stored in leftMargin. It is added to the canvas left edge for all content and is also handed
  ''' to DrawBarcodeStanding as the left edge of a standing barcode.
  ''' </summary>
  Public Property Left() As Single
    Get
      Return leftMargin
    End Get
    Set(ByVal value As Single)
      leftMargin = value
    End Set
  End Property

  ''' <summary>
  ''' Stored in topMargin. It is added to the canvas top edge and is also the top of a standing
  ''' barcode that is not centred.
  ''' </summary>
  Public Property Top() As Single
    Get
      Return topMargin
    End Get
    Set(ByVal value As Single)
      topMargin = value
    End Set
  End Property


  ''' <summary>
  ''' Prints Text
  ''' </summary>
  ''' <param name="s">The text</param>
  ''' <param name="f">The font</param>
  ''' <param name="Bounds">The area to print in</param>
  ''' <param name="e">The graphic parameters</param>
  ''' <returns>The height of the printed text</returns>
  Protected Overridable Function printText(ByVal s As String, ByVal f As Font, ByVal Bounds As RectangleF, ByVal e As System.Drawing.Printing.PrintPageEventArgs) As Single
    ' The height is measured with the same layout size and format used for drawing, so the
    ' returned value is the wrapped height within Bounds.Width. Callers add it to their running Y.
    Dim g As Graphics = e.Graphics
    ' Writing through the properties means the measuring and drawing below read back the values
    ' just stored.
    Me.Text = s
    Me.PrintFont = f

    ' Set a recangle drawing canvas on which to draw the Text
    Dim rect As New RectangleF(Bounds.X, Bounds.Y, Bounds.Width, Bounds.Height)

    ' Set a string format to align the text to the left
    Dim AvValFormat As StringFormat
    AvValFormat = New StringFormat
    AvValFormat.Alignment = StringAlignment.Near 'left 

    'Set the quality of the drawing canvas
    g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

    ' Measure the height of the string when it is laid out on the drawing canvas so we will know how much to move 'down'
    ' the after drawing a line of text
    Dim sizeF As SizeF = g.MeasureString(Me.Text, Me.PrintFont, rect.Size, AvValFormat)


    ' Draw the String
    g.DrawString(Me.Text, Me.PrintFont, Brushes.Black, rect, AvValFormat)

    ' Return the distance we must move down the drawing canvas for the next line
    Return sizeF.Height
  End Function

  Protected Overridable Function printImage(ByVal Bounds As RectangleF, ByVal e As System.Drawing.Printing.PrintPageEventArgs) As Single
    ' The image is stretched to Bounds exactly, so callers must pass a rectangle whose size
    ' already keeps the aspect ratio. The return value is simply Bounds.Height.
    Dim g As Graphics = e.Graphics
    g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
    g.PixelOffsetMode = Drawing2D.PixelOffsetMode.HighQuality
    g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
    g.CompositingQuality = Drawing2D.CompositingQuality.HighQuality
    g.DrawImage(Me.ImageToPrint, Bounds)
    Return Bounds.Height
  End Function

  Protected Overridable Function printImage(ByVal img As Image, ByVal Bounds As RectangleF, ByVal e As System.Drawing.Printing.PrintPageEventArgs) As Single
    ' Same as the other overload but for an explicit image, so ImageToPrint is neither read nor
    ' changed.
    Dim g As Graphics = e.Graphics
    g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
    g.PixelOffsetMode = Drawing2D.PixelOffsetMode.HighQuality
    g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
    g.CompositingQuality = Drawing2D.CompositingQuality.HighQuality
    g.DrawImage(img, Bounds)
    Return Bounds.Height
  End Function

  Protected Overridable Function printLine(ByVal Bounds As RectangleF, ByVal e As System.Drawing.Printing.PrintPageEventArgs) As Boolean
    ' Outlines Bounds with the stock one-unit black pen and always returns True.
    Dim g As Graphics = e.Graphics

    g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
    g.DrawRectangle(Pens.Black, Bounds.X, Bounds.Y, Bounds.Width, Bounds.Height)
    Return True
  End Function

  ''' <summary>
  ''' Lays out one label. It chooses an image, computes an image box and placement for the
  ''' alignment, then draws each label line top to bottom, advancing Y by each line's measured
  ''' height.
  ''' </summary>
  Protected Overrides Sub OnPrintPage(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
    ' Raising the base PrintPage event first lets any PrintPage handlers draw before the label, so
    ' the label content lands on top.
    MyBase.OnPrintPage(e)

    ' Running vertical position for the next line. It starts at topStart, or below a top image,
    ' and grows by each drawn line's height.
    Dim Y As Single = 0
    Dim iHeightPrinted As Single
    ' maintains a measure of how much is printed depending how much the content expands
    ' relative to the physical paper size

    Dim leftStart As Single = 0
    ' topStart and leftStart include both the user margin and the canvas origin. All image boxes
    ' and text rectangles start from them.
    Dim topStart As Single = 0
    ' iWidth and iHeight are the layout size handed to every text and barcode rectangle. Text
    ' wraps within iWidth.
    Dim iWidth As Single = 0
    Dim iHeight As Single = 0
    ' Height of a BARCODE line, added to Y after that line is drawn. It is zeroed only at the
    ' start of the page.
    Dim iBodyHeight As Single = 0
    ' Box the image is shrunk to fit. Its size depends on the alignment and on whether a visitor
    ' photo is being printed.
    Dim iImgWidth As Single
    Dim iImgHeight As Single
    ' Final drawn image width. It is reused below to shift text right of a left-aligned image when
    ' a standing barcode is present.
    Dim w As Single

    Dim myKey As New LicenceKey()
    ' The key read here decides below, through HasBarcode and HasGuestNet, whether barcode, stripe
    ' and guest network lines get any content.
    myKey = DataAccess.LicenseDAC.GetLicense()
    If Not (myKey Is Nothing) Then
      Try
        ' Validation runs before any feature flag of the key is read further down.
        myKey.ValidateKey()
      Catch ex As Exception
        DirectCast(myKey, License).ValidateKey()
      End Try
    End If


    Dim drawingCanvas As RectangleF
    Dim grfx As Graphics
    Dim ImageHeight As Single
    ' Remembering the incoming image lets the ownership check after the lookup tell whether a new
    ' bitmap replaced it.
    Dim previousImage As Bitmap = ImageToPrint
    ' VisibleClipBounds of the page graphics gives the printable area that all positions are
    ' laid out in, and it measures text (Mono has no PrinterSettings.CreateMeasurementGraphics).
    grfx = e.Graphics ' measure the canvas 
    ' Any failure while fetching the picture or logo, such as bad image bytes, an unreadable file
    ' or a Nothing Entry, leaves the page imageless instead of stopping the print job.
    Try
      If Not Entry.VisitCompany Is Nothing Then
        ' For the visitor label with LabelImgVisitor set, the entry's own picture bytes come
        ' first. After that, the company's label logo file is tried, then the label's ImagePath; a
        ' file is used only if it exists.
        If index = 0 Then 'visitor label
          If Entry.VisitCompany.LabelImgVisitor Then
            If Not Entry.Picture Is Nothing Then
              ' The MemoryStream is left open, as GDI+ needs for an image created from a stream.
              ImageToPrint = Bitmap.FromStream(New MemoryStream(Entry.Picture))
            Else
              ImageToPrint = Nothing
            End If

            ' With LabelImgVisitor set, a missing picture first clears the image, so if neither
            ' file exists the page prints without an image.
            If ImageToPrint Is Nothing Then
              If File.Exists(Entry.VisitCompany.LogoLabel) Then
                ImageToPrint = LoadImageFile(Entry.VisitCompany.LogoLabel)
              ElseIf File.Exists(lbls(index).ImagePath) Then
                ImageToPrint = LoadImageFile(lbls(index).ImagePath)
              End If
            End If
          Else
            ' Without LabelImgVisitor only the files are tried. If neither exists, ImageToPrint
            ' keeps the image it held from the caller or the previous page.
            If File.Exists(Entry.VisitCompany.LogoLabel) Then
              ImageToPrint = LoadImageFile(Entry.VisitCompany.LogoLabel)
            ElseIf File.Exists(lbls(index).ImagePath) Then
              ImageToPrint = LoadImageFile(lbls(index).ImagePath)
            End If

          End If
        ElseIf index = 1 Then 'parking label
          ' The parking label prefers the company's parking logo, then the label's ImagePath.
          If File.Exists(Entry.VisitCompany.LogoParking) Then
            ImageToPrint = LoadImageFile(Entry.VisitCompany.LogoParking)
          ElseIf File.Exists(lbls(index).ImagePath) Then
            ImageToPrint = LoadImageFile(lbls(index).ImagePath)
          End If
        End If
      End If
    Catch ex As Exception
      ' Falling back to Nothing sends the layout down the no-image branch, where text spans the
      ' full width.
      ImageToPrint = Nothing
    End Try
    ' Any changed value was created in the lookup above, or is Nothing. So the old image is
    ' disposed only if this document made it, and the new one becomes the owned bitmap. Example:
    ' page one loads logo A and owns it; page two loads a fresh copy B, so A is disposed and B is
    ' owned.
    If Not ImageToPrint Is previousImage Then
      If Not previousImage Is Nothing AndAlso previousImage Is m_LoadedImage Then previousImage.Dispose()
      m_LoadedImage = ImageToPrint
    End If

    e.Graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias
    grfx.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias
    ' VisibleClipBounds gives the area in page units that every position below is measured in.
    drawingCanvas = grfx.VisibleClipBounds
    Dim pagesetup As New PageSettings(Me.PrinterSettings)
    Dim pa As Drawing.RectangleF
    pa = pagesetup.PrintableArea

    If Not ImageToPrint Is Nothing Then

      ' Computes the box the image must fit. The left and frame alignments allow one third of the
      ' width right of leftStart and the full height below topStart. Example: a canvas 300 wide at
      ' x 0 with leftMargin 10 gives leftStart 10 and a box (300 − 10) / 3 = 96.67 wide.
      Select Case lbls(index).ImageAlignment
        Case 0 ' imageframe
          leftStart = leftMargin + drawingCanvas.Left
          topStart = topMargin + drawingCanvas.Top
          iWidth = drawingCanvas.Width
          iHeight = drawingCanvas.Height
          iImgWidth = ((drawingCanvas.Width - leftStart) / 3)
          iImgHeight = drawingCanvas.Height - topStart
        Case 1 ' imageleft
          leftStart = leftMargin + drawingCanvas.Left
          topStart = topMargin + drawingCanvas.Top
          iWidth = drawingCanvas.Width
          iHeight = drawingCanvas.Height
          iImgWidth = (drawingCanvas.Width - leftStart) / 3
          iImgHeight = drawingCanvas.Height - topStart
        ' For a top image, the third-width box is used only when a visitor photo is printed.
        ' Otherwise the box is the full width and one fifth of the height. Example: canvas height
        ' 200 and topStart 10 give a strip (200 − 10) / 5 = 38 high.
        Case 2 ' imagetop

          If Entry.VisitCompany.LabelImgVisitor Then
            If Not Entry.Picture Is Nothing Then
              leftStart = leftMargin + drawingCanvas.Left
              topStart = topMargin + drawingCanvas.Top
              iWidth = drawingCanvas.Width
              iHeight = drawingCanvas.Height
              iImgWidth = (drawingCanvas.Width - leftStart) / 3
              iImgHeight = drawingCanvas.Height - topStart
            Else
              leftStart = leftMargin + drawingCanvas.Left
              topStart = topMargin + drawingCanvas.Top
              iWidth = drawingCanvas.Width
              iHeight = drawingCanvas.Height
              iImgWidth = (drawingCanvas.Width - leftStart)
              iImgHeight = (drawingCanvas.Height - topStart) / 5
            End If
          Else
            leftStart = leftMargin + drawingCanvas.Left
            topStart = topMargin + drawingCanvas.Top
            iWidth = drawingCanvas.Width
            iHeight = drawingCanvas.Height
            iImgWidth = (drawingCanvas.Width - leftStart)
            iImgHeight = (drawingCanvas.Height - topStart) / 5
          End If
        Case 3 ' imagebottom
          ' A bottom image uses the same sizing rules as a top image.
          If Entry.VisitCompany.LabelImgVisitor Then
            If Not Entry.Picture Is Nothing Then
              leftStart = leftMargin + drawingCanvas.Left
              topStart = topMargin + drawingCanvas.Top
              iWidth = drawingCanvas.Width
              iHeight = drawingCanvas.Height
              iImgWidth = (drawingCanvas.Width - leftStart) / 3
              iImgHeight = drawingCanvas.Height - topStart
            Else
              leftStart = leftMargin + drawingCanvas.Left
              topStart = topMargin + drawingCanvas.Top
              iWidth = drawingCanvas.Width
              iHeight = drawingCanvas.Height
              iImgWidth = (drawingCanvas.Width - leftStart)
              iImgHeight = (drawingCanvas.Height - topStart) / 5
            End If
          Else
            leftStart = leftMargin + drawingCanvas.Left
            topStart = topMargin + drawingCanvas.Top
            iWidth = drawingCanvas.Width
            iHeight = drawingCanvas.Height
            iImgWidth = (drawingCanvas.Width - leftStart)
            iImgHeight = (drawingCanvas.Height - topStart) / 5
          End If
      End Select

      ' Shrinks while keeping the aspect ratio: width is clamped first, then height. Smaller
      ' images are never enlarged. Example: a 400×300 image in a 96.67×190 box gives h = 300 ×
      ' 96.67 / 400 = 72.5 and w = 96.67; the height then fits. Any other alignment value leaves
      ' the box at zero, so the image shrinks to nothing.
      w = ImageToPrint.Width
      Dim h As Single = ImageToPrint.Height

      If w > iImgWidth Then
        h = h * iImgWidth / w
        w = iImgWidth
      End If
      If h > iImgHeight Then
        w = w * iImgHeight / h
        h = iImgHeight
      End If


      Dim myRec As New RectangleF

      ' Places the image and sets where text starts. An alignment outside 0–3 leaves myRec empty
      ' and Y and leftStart at zero.
      Select Case lbls(index).ImageAlignment
        Case 0 'bedding imageframe
          ' Frame alignment puts the image against the right side, centred over the full canvas
          ' height. Text starts at the top-left.
          myRec.X = iWidth - w - leftStart
          myRec.Y = (iHeight - h) / 2
          myRec.Width = w
          myRec.Height = h
          Y = topStart
        Case 1 'bedding imageleft
          ' With a standing barcode, the image is pushed right by the height, plus 2, of the first
          ' line whose Value is 205, so the image clears the bars drawn along the left edge.
          If lbls(index).BarcodeVertical = True Then
            Dim lBarcodeHeight As Int16

            For Each l As LabelLines In lbls(index).Lines

              If l.Value = 205 Then
                lBarcodeHeight = l.Barcode.Height + 2
                Exit For
              End If
            Next
            myRec.X = leftStart + lBarcodeHeight
            myRec.Y = ((iHeight - h) / 2)
            myRec.Width = w
            myRec.Height = h
            Y = topStart
            ' Text starts 5 units right of the image.
            leftStart += w + 5
          Else
            myRec.X = leftStart
            myRec.Y = ((iHeight - h) / 2)
            myRec.Width = w
            myRec.Height = h
            Y = topStart
            leftStart += w + 5
          End If
        Case 2 'bedding imagetop
          If Entry.VisitCompany.LabelImgVisitor Then
            If Not Entry.Picture Is Nothing Then
              ' With a visitor photo, the top alignment behaves like the frame: the image sits on
              ' the right, centred between top and bottom.
              myRec.X = iWidth - w - leftStart
              myRec.Y = ((iHeight - h - topStart) / 2)
              myRec.Width = w
              myRec.Height = h
              Y = topStart
            Else
              ' Without a photo, the logo is centred horizontally at the top, and text starts 5
              ' units below it. Example: iWidth 300, w 200 and leftStart 10 give X = 45.
              myRec.X = ((iWidth - w - leftStart) / 2)
              myRec.Y = topStart
              myRec.Width = w
              myRec.Height = h
              Y = topStart + h + 5
            End If
          Else
            myRec.X = ((iWidth - w - leftStart) / 2)
            myRec.Y = topStart
            myRec.Width = w
            myRec.Height = h
            Y = topStart + h + 5
          End If
        Case 3 ' imagebottom
          If Entry.VisitCompany.LabelImgVisitor Then
            If Not Entry.Picture Is Nothing Then
              myRec.X = iWidth - w - leftStart
              myRec.Y = ((iHeight - h - topStart) / 2)
              myRec.Width = w
              myRec.Height = h
              Y = topStart
            Else
              ' Centred horizontally at the bottom, iHeight − h − topStart from the top, while
              ' text starts at topStart above it.
              myRec.X = ((iWidth - w - leftStart) / 2)
              myRec.Y = (iHeight - h - topStart)
              myRec.Width = w
              myRec.Height = h
              Y = topStart
            End If
          Else
            myRec.X = ((iWidth - w - leftStart) / 2)
            myRec.Y = (iHeight - h - topStart)
            myRec.Width = w
            myRec.Height = h
            Y = topStart
          End If

      End Select
      ' myRec already carries the scaled size, so printImage's stretch keeps the aspect ratio.
      ImageHeight = printImage(myRec, e)

    Else
      ' Without an image, text gets the full canvas width less the left margin taken from both
      ' sides. Example: width 300 and leftMargin 10 give iWidth 280, starting at x 10.
      leftStart = leftMargin + drawingCanvas.Left
      topStart = topMargin + drawingCanvas.Top
      iWidth = drawingCanvas.Width - (2 * leftMargin)
      iHeight = drawingCanvas.Height
      Y = topStart

    End If

    If Not Entry Is Nothing Then
      ' Each label line builds its text in fc by its Value, then the second Select draws it. Lines
      ' print in the order of lbls(index).Lines.
      For Each rec As LabelLines In lbls(index).Lines
        ' Most branches end the text with a line break. Barcode values are wrapped as *%value%*
        ' and get none.
        Dim fc As New StringBuilder
        Select Case rec.Value
          ' A free-text line. Its text is passed through PMSG with an empty second argument.
          Case -1
            fc.Append(PMSG(Trim(rec.Text), "") & Environment.NewLine)
          Case Collections.LabelFields.DATETIME_IN
            If rec.Prefix Then
              fc.Append(Trim(My.Resources.LABEL_LINE_DATETIMEIN) & ": ")
              ' A date equal to the Date default prints as blank. Otherwise Trim is applied to the
              ' full date and time.
              fc.Append(IIf(Entry.InDate = Nothing, "", Trim(Entry.InDate.ToString())) & Environment.NewLine)
            Else
              fc.Append(IIf(Entry.InDate = Nothing, "", Trim(Entry.InDate.ToString())) & Environment.NewLine)
            End If
          Case Collections.LabelFields.DATE_IN
            If rec.Prefix Then
              fc.Append(Trim(My.Resources.LABEL_LINE_DATEIN) & ": ")
              fc.Append(IIf(Entry.InDate = Nothing, "", Trim(Entry.InDate.ToShortDateString())) & Environment.NewLine)
            Else
              fc.Append(IIf(Entry.InDate = Nothing, "", Trim(Entry.InDate.ToShortDateString())) & Environment.NewLine)
            End If
          Case Collections.LabelFields.TIME_IN
            If rec.Prefix Then
              fc.Append(Trim(My.Resources.LABEL_LINE_TIMEIN) & ": ")
              fc.Append(IIf(Entry.InDate = Nothing, "", Trim(Entry.InDate.ToShortTimeString())) & Environment.NewLine)
            Else
              fc.Append(IIf(Entry.InDate = Nothing, "", Trim(Entry.InDate.ToShortTimeString())) & Environment.NewLine)
            End If
          Case Collections.LabelFields.GROUP
            If rec.Prefix Then
              fc.Append(Trim(My.Resources.LABEL_LINE_GROUP) & ": ")
              ' VB's Trim turns Nothing into an empty string, so a missing group prints as a blank
              ' line.
              fc.Append(Trim(Entry.GroupId) & Environment.NewLine)
            Else
              fc.Append(Trim(Entry.GroupId) & Environment.NewLine)
            End If
          Case Collections.LabelFields.COMPANY
            ' A missing VisitCompany throws here and is swallowed. With a prefix, fc then holds
            ' only the company caption and ": ", with no line break.
            Try
              If rec.Prefix Then
                fc.Append(Trim(My.Resources.LABEL_LINE_COMPANY) & ": ")
                fc.Append(Trim(Entry.VisitCompany.Name) & Environment.NewLine)
              Else
                fc.Append(Trim(Entry.VisitCompany.Name) & Environment.NewLine)
              End If

            Catch ex As NullReferenceException

            End Try
          Case Collections.LabelFields.BARCODE
            ' Without the barcode feature, fc stays empty. The BARCODE drawing below then prints
            ' nothing from this line, though Y still grows.
            If myKey.HasBarcode Then
              'Add barcode value to stringbuilder
              fc.Append("*%" & Trim(Entry.Barcode) & "%*")
            End If

          Case Collections.LabelFields.BARCODESWIPE
            ' The stripe value is added only under the barcode feature. Otherwise an empty string
            ' is printed in the stripe font below.
            If myKey.HasBarcode Then
              If rec.Prefix Then
                fc.Append(Trim(rec.Text) & ": ")
                fc.Append(Trim(Entry.Barcode) & Environment.NewLine)
              Else
                fc.Append(Trim(Entry.Barcode) & Environment.NewLine)
              End If
            End If

          Case Collections.LabelFields.GUESTNET
            ' Builds a heading, an optional SSID line, then the username and password. The prefix
            ' adds captions only to the username and password lines. GuestHelp is dereferenced
            ' here and must be set.
            If myKey.HasGuestNet Then
              'GuestNet part
              If rec.Prefix Then
                fc.Append(My.Resources.LABEL_GUESTNET & Environment.NewLine)
                If GuestHelp.PrintSSID Then
                  fc.Append("SSID: " & GuestHelp.SSID & Environment.NewLine)
                End If
                fc.Append(My.Resources.LABEL_USERNAME & ": " & Entry.Username & Environment.NewLine)
                fc.Append(My.Resources.LABEL_PASSWORD & ": " & Entry.Password & Environment.NewLine)
              Else
                fc.Append(My.Resources.LABEL_GUESTNET & Environment.NewLine)
                If GuestHelp.PrintSSID Then
                  fc.Append("SSID: " & GuestHelp.SSID & Environment.NewLine)
                End If
                fc.Append(Entry.Username & Environment.NewLine)
                fc.Append(Entry.Password & Environment.NewLine)
              End If

            End If

          Case Else

            ' Checkbox and equalbox fields append nothing here; their text or decoration is
            ' produced in the drawing Select. The field is the entry at fh(rec.Value) − 1 in
            ' fh.Fields, so rec.Value must map to a valid position there.
            If Not (fh.Fields(fh(rec.Value) - 1).FieldType = fieldType.checkBox Or fh.Fields(fh(rec.Value) - 1).FieldType = fieldType.equalbox) Then
              If rec.Prefix Then
                Select Case rec.Value
                  Case Collections.LabelFields.VALUE1
                    fc.Append(Trim(rec.Text) & ": ")
                    fc.Append(Trim(Entry.Value1) & Environment.NewLine)
                  Case Collections.LabelFields.VALUE2
                    fc.Append(Trim(rec.Text) & ": ")
                    fc.Append(Trim(Entry.Value2) & Environment.NewLine)
                  Case Collections.LabelFields.VALUE3
                    fc.Append(Trim(rec.Text) & ": ")
                    fc.Append(Trim(Entry.Value3) & Environment.NewLine)
                  Case Collections.LabelFields.VALUE4
                    fc.Append(Trim(rec.Text) & ": ")
                    fc.Append(Trim(Entry.Value4) & Environment.NewLine)
                  Case Collections.LabelFields.VALUE5
                    fc.Append(Trim(rec.Text) & ": ")
                    fc.Append(Trim(Entry.Value5) & Environment.NewLine)
                  Case Collections.LabelFields.VALUE6
                    fc.Append(Trim(rec.Text) & ": ")
                    fc.Append(Trim(Entry.Value6) & Environment.NewLine)
                  Case Collections.LabelFields.VALUE7
                    fc.Append(Trim(rec.Text) & ": ")
                    fc.Append(Trim(Entry.Value7) & Environment.NewLine)
                  Case Collections.LabelFields.VALUE8
                    fc.Append(Trim(rec.Text) & ": ")
                    fc.Append(Trim(Entry.Value8) & Environment.NewLine)
                  Case Collections.LabelFields.VALUE9
                    fc.Append(Trim(rec.Text) & ": ")
                    fc.Append(Trim(Entry.Value9) & Environment.NewLine)
                  Case Collections.LabelFields.VALUE10
                    fc.Append(Trim(rec.Text) & ": ")
                    fc.Append(Trim(Entry.Value10) & Environment.NewLine)
                  Case Collections.LabelFields.VALUE11
                    fc.Append(Trim(rec.Text) & ": ")
                    fc.Append(Trim(Entry.Value11) & Environment.NewLine)
                  Case Collections.LabelFields.VALUE12
                    fc.Append(Trim(rec.Text) & ": ")
                    fc.Append(Trim(Entry.Value12) & Environment.NewLine)
                  Case Collections.LabelFields.VALUE13
                    fc.Append(Trim(rec.Text) & ": ")
                    fc.Append(Trim(Entry.Value13) & Environment.NewLine)
                  Case Collections.LabelFields.VALUE14
                    fc.Append(Trim(rec.Text) & ": ")
                    fc.Append(Trim(Entry.Value14) & Environment.NewLine)
                  Case Collections.LabelFields.VALUE15
                    fc.Append(Trim(rec.Text) & ": ")
                    fc.Append(Trim(Entry.Value15) & Environment.NewLine)
                  Case Collections.LabelFields.VALUE16
                    fc.Append(Trim(rec.Text) & ": ")
                    fc.Append(Trim(Entry.Value16) & Environment.NewLine)
                  ' Values outside VALUE1–VALUE16 add no text.
                  Case Else
                    'do nothing...
                End Select
              Else
                Select Case rec.Value
                  Case Collections.LabelFields.VALUE1
                    fc.Append(Trim(Entry.Value1) & Environment.NewLine)
                  Case Collections.LabelFields.VALUE2
                    fc.Append(Trim(Entry.Value2) & Environment.NewLine)
                  Case Collections.LabelFields.VALUE3
                    fc.Append(Trim(Entry.Value3) & Environment.NewLine)
                  Case Collections.LabelFields.VALUE4
                    fc.Append(Trim(Entry.Value4) & Environment.NewLine)
                  Case Collections.LabelFields.VALUE5
                    fc.Append(Trim(Entry.Value5) & Environment.NewLine)
                  Case Collections.LabelFields.VALUE6
                    fc.Append(Trim(Entry.Value6) & Environment.NewLine)
                  Case Collections.LabelFields.VALUE7
                    fc.Append(Trim(Entry.Value7) & Environment.NewLine)
                  Case Collections.LabelFields.VALUE8
                    fc.Append(Trim(Entry.Value8) & Environment.NewLine)
                  Case Collections.LabelFields.VALUE9
                    fc.Append(Trim(Entry.Value9) & Environment.NewLine)
                  Case Collections.LabelFields.VALUE10
                    fc.Append(Trim(Entry.Value10) & Environment.NewLine)
                  Case Collections.LabelFields.VALUE11
                    fc.Append(Trim(Entry.Value11) & Environment.NewLine)
                  Case Collections.LabelFields.VALUE12
                    fc.Append(Trim(Entry.Value12) & Environment.NewLine)
                  Case Collections.LabelFields.VALUE13
                    fc.Append(Trim(Entry.Value13) & Environment.NewLine)
                  Case Collections.LabelFields.VALUE14
                    fc.Append(Trim(Entry.Value14) & Environment.NewLine)
                  Case Collections.LabelFields.VALUE15
                    fc.Append(Trim(Entry.Value15) & Environment.NewLine)
                  Case Collections.LabelFields.VALUE16
                    fc.Append(Trim(Entry.Value16) & Environment.NewLine)
                  Case Else
                    'do nothing...
                End Select

              End If

            End If
        End Select

        'move leftStart to print barcode #2
        If lbls(index).BarcodeVertical = True Then
          ' While a standing barcode is in use, every line moves leftStart right of the bars of
          ' the line whose Value is 205, and also right of a left image. Example: leftMargin 10,
          ' canvas x 0, bar height 40 and w 80 give 10 + 40 + 5 + 80 = 135.
          If myKey.HasBarcode Then
            For Each l As LabelLines In lbls(index).Lines
              If l.Value = 205 Then
                If lbls(index).ImageAlignment = 1 Then
                  leftStart = leftMargin + drawingCanvas.Left + l.Barcode.Height + 5 + w
                Else
                  leftStart = leftMargin + drawingCanvas.Left + l.Barcode.Height + 5
                End If
              End If
            Next
          End If
        End If

        Select Case rec.Value
          Case Collections.LabelFields.BARCODE ' barcode

            ' UNSPECIFIED renders fc, including its asterisks, as text in the "Free 3 of 9" font
            ' at 24 points.
            Select Case rec.Barcode.Type
              Case BarcodeLib.TYPE.UNSPECIFIED
                Dim sfont As Font = New Font("Free 3 of 9", 24, FontStyle.Regular, GraphicsUnit.Point)
                Dim BarcodeRectangle As RectangleF
                If lbls(index).BarcodeAlignment = True Then
                  Dim bc As Size
                  bc = TextRenderer.MeasureText(fc.ToString, sfont)
                  ' Centring subtracts half the measured text width from half the clip width.
                  ' Example: 300 wide and text 150 wide give x 75.
                  BarcodeRectangle = New RectangleF(grfx.VisibleClipBounds.Width \ 2 - bc.Width \ 2, Y, iWidth, iHeight)
                Else
                  BarcodeRectangle = New RectangleF(leftStart, Y, iWidth, iHeight)
                End If

                iBodyHeight = printText(fc.ToString.Trim, sfont, BarcodeRectangle, e)
                sfont.Dispose()
              Case Else
                Try
                  If myKey.HasBarcode = True Then
                    ' A standing barcode is drawn by DrawBarcodeStanding, which does not change
                    ' iBodyHeight, so this branch adds whatever iBodyHeight already holds.
                    If lbls(index).BarcodeVertical = True Then
                      DrawBarcodeStanding(Y, e, fc, topMargin, leftMargin, iHeight, iWidth, rec, grfx)
                    Else
                      Dim lbarcode As New BarcodeLib.Barcode()
                      If rec.Prefix Then
                        lbarcode.IncludeLabel = True
                      Else
                        lbarcode.IncludeLabel = False
                      End If
                      ' Encode is called with the asterisks removed. Its EncodedValue drives the
                      ' bars drawn below, and the returned image is only disposed.
                      Dim returnimage As Image = lbarcode.Encode(rec.Barcode.Type, Replace(fc.ToString, "*", ""), Color.Black, Color.White, iWidth, rec.Barcode.Height)
                      ' Leaves a 5-unit gap above the bars.
                      Y += 5
                      Dim BarcodeRectangle As RectangleF
                      If lbls(index).BarcodeAlignment = True Then
                        Dim GraphicRec As RectangleF = grfx.VisibleClipBounds
                        ' VB evaluates the multiply before the integer divisions. Example: clip
                        ' width 300, 95 modules and module width 2 give 150 − 95 = 55.
                        BarcodeRectangle = New RectangleF(GraphicRec.Width \ 2 - lbarcode.EncodedValue.Length * rec.Barcode.Width \ 2, Y, iWidth, rec.Barcode.Height)
                      Else
                        BarcodeRectangle = New RectangleF(leftStart, Y, iWidth, iHeight)
                      End If

                      ' Pixel positions are kept as integers, so the rectangle corner is rounded
                      ' before the bars are drawn.
                      Dim ix As Integer = BarcodeRectangle.Left
                      Dim iy As Integer = BarcodeRectangle.Top

                      Dim bp As New System.Drawing.Pen(System.Drawing.Color.Black, rec.Barcode.Width)
                      Dim labelFont As New Font("Arial", 9, FontStyle.Regular, GraphicsUnit.Pixel)
                      Dim br As Size = TextRenderer.MeasureText(Replace(Replace(fc.ToString, "%", ""), "*", ""), labelFont)
                      ' Each digit character is one module: a 1 draws a bar rec.Barcode.Width wide
                      ' and any other digit leaves a gap of that width. Non-digit characters are
                      ' skipped.
                      For i As Integer = 0 To lbarcode.EncodedValue.Length - 1
                        If Char.IsNumber(lbarcode.EncodedValue.Chars(i)) Then
                          If Val(lbarcode.EncodedValue.Chars(i)) = 1 Then
                            e.Graphics.DrawLine(bp, ix, iy, ix, iy + rec.Barcode.Height)
                            ix += rec.Barcode.Width
                          Else
                            ix += rec.Barcode.Width
                          End If
                        End If
                      Next
                      If rec.Prefix Then
                        ' The caption, with % and * removed, is centred under the span of bars
                        ' actually drawn.
                        e.Graphics.DrawString(Replace(Replace(fc.ToString, "%", ""), "*", ""), labelFont, Brushes.Black, BarcodeRectangle.Left + (ix - BarcodeRectangle.Left) \ 2 - (br.Width \ 2), iy + rec.Barcode.Height)
                      End If
                      ' Counts the caption height even when no caption is drawn, because br is
                      ' measured either way.
                      iBodyHeight = br.Height + rec.Barcode.Height
                      'Cleanup
                      returnimage.Dispose()
                      bp.Dispose()
                      lbarcode.Dispose()
                      labelFont.Dispose()
                    End If

                  End If
                Catch ex As Exception
                  Throw
                End Try

            End Select
            Y += iBodyHeight
          Case Collections.LabelFields.BARCODESWIPE
            ' Draws fc in the "Track 2 - Magnetic Stripe" font at 20 points, at leftStart and Y.
            Dim sfont As Font = New Font("Track 2 - Magnetic Stripe", 20, FontStyle.Regular)
            Dim BarcodeRectangle As RectangleF
            BarcodeRectangle = New RectangleF(leftStart, Y, iWidth, iHeight)

            iHeightPrinted = printText(fc.ToString, sfont, BarcodeRectangle, e)
            sfont.Dispose()

            Y += iHeightPrinted

          Case Collections.LabelFields.GUESTNET

            ' With a standing barcode, or without the barcode feature, the guest network block is
            ' pinned to the bottom and Y is restored afterwards. Otherwise it flows with the other
            ' lines. Example: iHeight 200 and a block 48 high put the text at y 150.
            If myKey.HasGuestNet Then
              If myKey.HasBarcode Then
                If lbls(index).BarcodeVertical = True Then

                  Dim originaly As Single = Y
                  ' The height is measured without a width limit, so a block that wraps when drawn
                  ' can extend past the bottom edge.
                  iHeightPrinted = grfx.MeasureString(fc.ToString, rec.Font).Height
                  Y = iHeight - iHeightPrinted - 2
                  Dim BarcodeRectangle As RectangleF
                  BarcodeRectangle = New RectangleF(leftStart, Y, iWidth, iHeight)
                  Dim r As Single = printText(fc.ToString(), rec.Font, BarcodeRectangle, e)
                  Y = originaly
                Else

                  iHeightPrinted = grfx.MeasureString(fc.ToString, rec.Font).Height
                  Dim BarcodeRectangle As RectangleF
                  BarcodeRectangle = New RectangleF(leftStart, Y, iWidth, iHeight)
                  Dim r As Single = printText(fc.ToString(), rec.Font, BarcodeRectangle, e)
                  Y += r
                End If
              Else
                Dim originaly As Single = Y
                iHeightPrinted = grfx.MeasureString(fc.ToString, rec.Font).Height
                Y = iHeight - iHeightPrinted - 2
                Dim BarcodeRectangle As RectangleF
                BarcodeRectangle = New RectangleF(leftStart, Y, iWidth, iHeight)
                Dim r As Single = printText(fc.ToString(), rec.Font, BarcodeRectangle, e)
                Y = originaly
              End If


            End If
          ' Fields VALUE1–VALUE16 are drawn according to the type of the field entry at
          ' fh(rec.Value) − 1.
          Case Collections.LabelFields.VALUE1 To Collections.LabelFields.VALUE16

            Select Case fh.Fields(fh(rec.Value) - 1).FieldType
              Case fieldType.checkBox ' checkbox

                Dim bc As New Windows.Forms.BindingContext()
                ' The Entry property is read by the name "Value" plus rec.Value's number, so each
                ' VALUEn number must match the Entry property suffix.
                Dim pis As Windows.Forms.PropertyManager = bc(Entry, "Value" & rec.Value)
                Dim bl As String = pis.Current
                Dim gfx As Graphics = e.Graphics
                gfx.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
                ' The stored value is compared with the yes and no button texts at
                ' TextIndexAt("no"), with any parenthesised part removed. A value matching neither
                ' draws nothing.
                Select Case bl
                  Case RemoveParanteesedText(fh.Fields(fh(rec.Value) - 1).Text(fh.Fields(fh(rec.Value) - 1).TextIndexAt("no")).YesButton)
                    'yesbutton
                    Dim mypen As Pen
                    ' The yes button's Funcionality(1) selects the drawing: −1 prints its text, 1
                    ' draws a thick frame around the label, 2 draws a rule across at Y, and 3
                    ' draws a vertical rule at leftStart. Any other code draws nothing.
                    Select Case fh.Fields(fh(rec.Value) - 1).Funcionality(1).Functionality
                      Case -1 ' text 
                        fc.Append(Trim(fh.Fields(fh(rec.Value) - 1).Funcionality(1).Text) & Environment.NewLine)
                        Dim r As New RectangleF(leftStart, Y, iWidth, iHeight)
                        Dim ir As Single = printText(fc.ToString(), rec.Font, r, e)
                        Y += ir
                      Case 1 ' box
                        mypen = New Pen(Color.Black, 5)
                        ' The frame is derived from the margins. Example: leftStart 10, topStart
                        ' 10, iWidth 300 and iHeight 200 give a rectangle at (8, 2) sized 282 ×
                        ' 188.
                        gfx.DrawRectangle(mypen, New Rectangle(leftStart - 2, topStart - 8, iWidth - (2 * leftStart) + 2, iHeight - (2 * topStart) + 8))
                        mypen.Dispose()
                      Case 2 ' line 
                        gfx.DrawLine(Pens.Black, leftStart, Y, iWidth, Y)
                        Y += 4  'by being in a box, the line is bottomline of the box. The image doesnt include margin so move y down with 4
                      Case 3 ' line vertical
                        gfx.DrawLine(Pens.Black, leftStart, topStart, leftStart, iHeight)
                      Case 0
                      Case Else
                    End Select
                  Case RemoveParanteesedText(fh.Fields(fh(rec.Value) - 1).Text(fh.Fields(fh(rec.Value) - 1).TextIndexAt("no")).NoButton)
                    'nobutton
                    Dim mypen As Pen
                    ' The no button uses Funcionality(2) with the same codes. Its frame is offset
                    ' by 2 instead of 8 vertically, so the same numbers give (8, 8) sized 282 ×
                    ' 182.
                    Select Case fh.Fields(fh(rec.Value) - 1).Funcionality(2).Functionality
                      Case -1 ' text 

                        fc.Append(Trim(fh.Fields(fh(rec.Value) - 1).Funcionality(2).Text) & Environment.NewLine)
                        Dim r As New RectangleF(leftStart, Y, iWidth, iHeight)
                        Dim ir As Single = printText(fc.ToString(), rec.Font, r, e)
                        Y += ir
                      Case 1 ' box
                        mypen = New Pen(Color.Black, 5)
                        gfx.DrawRectangle(mypen, New Rectangle(leftStart - 2, topStart - 2, iWidth - (2 * leftStart) + 2, iHeight - (2 * topStart) + 2))
                        mypen.Dispose()
                      Case 2 ' line 
                        gfx.DrawLine(Pens.Black, leftStart, Y, iWidth, Y)
                        Y += 4  'by being in a box, the line is bottomline of the box. The image doesnt include margin so move y down with 4
                      Case 3 ' line vertical
                        gfx.DrawLine(Pens.Black, leftStart, topStart, leftStart, iHeight)
                      Case 0
                      Case Else
                    End Select
                  Case Else

                End Select
              Case fieldType.equalbox ' equalbox
                Dim bc As New Windows.Forms.BindingContext()
                Dim pis As Windows.Forms.PropertyManager = bc(Entry, "Value" & rec.Value)
                Dim bl As String = pis.Current

                Dim gfx As Graphics = e.Graphics
                gfx.SmoothingMode = Drawing2D.SmoothingMode.HighQuality


                ' An equalbox value of 0 prints the no text and 1 prints the yes text, both in the
                ' culture from My.Settings.Culture. Any other number prints an empty line, and
                ' non-numeric text makes CDbl throw.
                If CDbl(bl) = 0 Then
                  If rec.Prefix Then
                    fc.Append(Trim(rec.Text) & ": ")
                    fc.Append(Trim(fh.Fields(fh(rec.Value) - 1).Text(fh.Fields(fh(rec.Value) - 1).TextIndexAt(My.Settings.Culture)).NoButton))
                  Else
                    fc.Append(Trim(fh.Fields(fh(rec.Value) - 1).Text(fh.Fields(fh(rec.Value) - 1).TextIndexAt(My.Settings.Culture)).NoButton))
                  End If
                ElseIf CDbl(bl) = 1 Then
                  If rec.Prefix Then
                    fc.Append(Trim(rec.Text) & ": ")
                    fc.Append(Trim(fh.Fields(fh(rec.Value) - 1).Text(fh.Fields(fh(rec.Value) - 1).TextIndexAt(My.Settings.Culture)).YesButton))
                  Else
                    fc.Append(Trim(fh.Fields(fh(rec.Value) - 1).Text(fh.Fields(fh(rec.Value) - 1).TextIndexAt(My.Settings.Culture)).YesButton))
                  End If

                End If
                Dim r As New RectangleF(leftStart, Y, iWidth, iHeight)
                Dim ir As Single = printText(fc.ToString(), rec.Font, r, e)
                Y += ir

              Case Else
                ' Other field types print the text already built in fc.
                Dim r As New RectangleF(leftStart, Y, iWidth, iHeight)
                Dim ir As Single = printText(fc.ToString(), rec.Font, r, e)
                Y += ir

            End Select


          Case Else

            ' Free text, dates, group, company and any other remaining values are printed at
            ' leftStart and Y.
            Dim newRec As New RectangleF(leftStart, Y, iWidth, iHeight)
            Dim ir As Single = printText(fc.ToString(), rec.Font, newRec, e)
            Y += ir


        End Select
      Next
    End If

  End Sub

  ''' <summary>
  ''' Draws a barcode turned on its side at the left edge. Each module becomes a horizontal line,
  ''' and successive modules step down the page. Its position comes from the margins, not from Y.
  ''' </summary>
  Private Sub DrawBarcodeStanding(ByRef currentPosition As Integer, ByRef e As System.Drawing.Printing.PrintPageEventArgs, ByRef fc As StringBuilder, ByRef localTopMargin As Integer, ByRef localleftMargin As Integer, ByRef localHeight As Integer, ByRef localwidth As Integer, ByRef l As LabelLines, ByRef g As Drawing.Graphics)
    Dim BarcodeVerticalText As BarcodeLib.Barcode
    Try
      BarcodeVerticalText = New BarcodeLib.Barcode()
      Dim imgVerticalText As Image
      Dim lBarcodeLabelSize As Size
      Dim labelFont As New Font("Arial", 9, FontStyle.Regular, GraphicsUnit.Pixel)
      ' With a prefix, the caption's measured size reserves a band at the left for vertical text.
      ' Without one, the size stays zero and the bars use their full length.
      If l.Prefix Then 'show the label if wanted 
        BarcodeVerticalText.IncludeLabel = True
        lBarcodeLabelSize = TextRenderer.MeasureText(Replace(Replace(fc.ToString, "%", ""), "*", ""), labelFont) 'measure the text that is wanted by to position the text correctly
      Else
        BarcodeVerticalText.IncludeLabel = False
        lBarcodeLabelSize = New Size(0, 0)
      End If
      ' Encode fills EncodedValue for the loop below, and the returned image is only disposed.
      imgVerticalText = BarcodeVerticalText.Encode(l.Barcode.Type, Replace(fc.ToString, "*", ""), Color.Black, Color.White, localwidth, l.Barcode.Height)
      Dim BarcodeRectangle As RectangleF
      If lbls(index).BarcodeAlignment = True Then
        ' Vertical centring works like the horizontal one: half the clip height minus half the bar
        ' span. Example: height 300, 95 modules and width 2 start the bars at y 55.
        BarcodeRectangle = New RectangleF(localleftMargin, (g.VisibleClipBounds.Height \ 2 - BarcodeVerticalText.EncodedValue.Length * l.Barcode.Width \ 2), l.Barcode.Height, localHeight)
      Else
        BarcodeRectangle = New RectangleF(localleftMargin, localTopMargin, l.Barcode.Height, localHeight)
      End If
      Dim ix As Integer = BarcodeRectangle.Left
      Dim iy As Integer = BarcodeRectangle.Top
      Dim bp As New System.Drawing.Pen(System.Drawing.Color.Black, l.Barcode.Width)

      For i As Integer = 0 To BarcodeVerticalText.EncodedValue.Length - 1
        If Char.IsNumber(BarcodeVerticalText.EncodedValue.Chars(i)) Then
          If Val(BarcodeVerticalText.EncodedValue.Chars(i)) = 1 Then
            ' Bars run from the end of the caption band to the full bar height. Example: x 10,
            ' caption height 11 and bar height 40 draw from x 21 to x 50.
            e.Graphics.DrawLine(bp, ix + lBarcodeLabelSize.Height, iy, ix + l.Barcode.Height, iy)
            iy += l.Barcode.Width
          Else
            iy += l.Barcode.Width
          End If
        End If
      Next

      If l.Prefix Then
        ' The caption is drawn vertically and centred on the midpoint of the bar span. Example:
        ' top 10 and end 200 give a midpoint of 105; a caption 60 long then starts at y 75.
        e.Graphics.DrawString(Replace(Replace(fc.ToString, "%", ""), "*", ""), labelFont, Brushes.Black, BarcodeRectangle.Left, iy \ 2 + BarcodeRectangle.Top \ 2 - lBarcodeLabelSize.Width \ 2, New StringFormat(StringFormatFlags.DirectionVertical))
      End If

      imgVerticalText.Dispose()
      bp.Dispose()
      BarcodeVerticalText.Dispose()
      labelFont.Dispose()
    Catch ex As Exception
      Throw
    End Try
  End Sub

  Private Function LoadImageFile(ByVal path As String) As Bitmap
    ' Copying into a new Bitmap inside Using releases the file that Image.FromFile keeps open, so
    ' the logo file stays free while the copy is printed.
    Using img As Image = Image.FromFile(path)
      Return New Bitmap(img)
    End Using
  End Function

  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    ' Only the bitmap this document loaded is disposed; images assigned by callers remain theirs.
    If disposing AndAlso Not m_LoadedImage Is Nothing Then
      m_LoadedImage.Dispose()
      m_LoadedImage = Nothing
    End If
    MyBase.Dispose(disposing)
  End Sub

  Private Function RemoveParanteesedText(ByVal str As String)
    Try
      ' Returns the trimmed text before the first "(". Example: "Yes (visitor)" gives "Yes".
      ' Without a "(", IndexOf gives −1, Substring throws, and the whole string is returned
      ' trimmed.
      Return Trim(str.Substring(0, str.IndexOf("(")))
    Catch ex As Exception
      Return Trim(str)
    End Try
  End Function

  Public Sub New(ByVal i As Integer)
    ' Stores the label number: 0 applies the visitor image rules, 1 the parking ones, and lbls(i)
    ' supplies the layout.
    index = i

  End Sub


End Class
