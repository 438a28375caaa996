Imports System.Drawing.Printing

''' <summary>
''' Prints the guest Wi-Fi login slip: a heading, the SSID when PrintSSID is set, the user name and
''' the password, one line each, starting at Left and Top.
''' </summary>
Public Class guestnetPrintDocument
    Inherits System.Drawing.Printing.PrintDocument

    ''' <summary>
    ''' DrawString uses leftMargin and topMargin as the top-left corner of the whole text block, in
    ''' the page units of the Graphics it draws on.
    ''' </summary>
    Private leftMargin As Single, topMargin As Single
    Private m_PrintSSID As Boolean
    Private m_SSID As String
    Private m_Username As String
    Private m_Password As String

    Public Property Left() As Single
        Get
            Return leftMargin
        End Get
        Set(ByVal value As Single)
            leftMargin = value
        End Set
    End Property

    Public Property Top() As Single
        Get
            Return topMargin
        End Get
        Set(ByVal value As Single)
            topMargin = value
        End Set
    End Property

    Public Property PrintSSID() As Boolean
        Get
            Return m_PrintSSID
        End Get
        Set(ByVal value As Boolean)
            m_PrintSSID = value
        End Set
    End Property

    Public Property SSID() As String
        Get
            Return m_SSID
        End Get
        Set(ByVal value As String)
            m_SSID = value
        End Set
    End Property

    Public Property Username() As String
        Get
            Return m_Username
        End Get
        Set(ByVal value As String)
            m_Username = value
        End Set
    End Property

    Public Property Password() As String
        Get
            Return m_Password
        End Get
        Set(ByVal value As String)
            m_Password = value
        End Set
    End Property

    ''' <summary>
    ''' Calling MyBase.OnPrintPage first raises the PrintPage event, so any handler attached to this
    ''' document draws before the slip text.
    ''' </summary>
    Protected Overrides Sub OnPrintPage(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        MyBase.OnPrintPage(e)

        ' The lines are joined with NewLine into one string. DrawString at a point does not wrap,
        ' so each part prints on its own line and a long value runs past the right edge.
        Dim sb As New System.Text.StringBuilder
        sb.Append(My.Resources.LABEL_GUESTNET & Environment.NewLine)
        ' When PrintSSID is False the SSID line is left out, and the user name and password lines
        ' move up one line.
        If PrintSSID Then
            sb.Append("SSID: " & SSID & Environment.NewLine)
        End If
        sb.Append(My.Resources.LABEL_USERNAME & ": " & Username & Environment.NewLine)
        sb.Append(My.Resources.LABEL_PASSWORD & ": " & Password)

        Using f As New Font("Arial", 10.0!, FontStyle.Regular)
            e.Graphics.DrawString(sb.ToString, f, Brushes.Black, Left, Top)
        End Using
        ' The slip is always a single page, however long the text is.
        e.HasMorePages = False
    End Sub

End Class
