Imports System.ComponentModel

Public Class CoolDate
    Private m_Helptext As String
    ''' <summary>
    ''' An empty string is the designer's default, so a blank help text is not written into
    ''' designer-generated code.
    ''' </summary>
    <DefaultValue(GetType(String), "")> _
    Public Property HelpText() As String
        Get
            Return m_Helptext
        End Get
        Set(ByVal value As String)
            m_Helptext = value
        End Set
    End Property

    Private m_Value As DateTime
    <DefaultValue(GetType(String), "")> _
    Public Property InputValue() As DateTime
        Get
            Return m_Value
        End Get
        Set(ByVal value As DateTime)
            m_Value = value
        End Set
    End Property

    ''' <summary>
    ''' Visible and Browsable expose the overridden Text in the property grid and let the designer
    ''' serialize it.
    ''' </summary>
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Visible), Browsable(True)> _
    Public Overrides Property Text() As String
        Get
            ' The result is built from txt.Text, passed through FormatDate with both flags False.
            Return FormatDate(txt.Text, False, False)
        End Get
        Set(ByVal value As String)
            MyBase.Text = value
            ' Invalidate queues a repaint so that the new text is drawn.
            Me.Invalidate()
        End Set
    End Property

    Public Event Finished()
End Class
