' Keeps a help string and an input string alongside the inherited text, repaints whenever the text
' changes, and exposes a parameterless Finished event.
Imports System.ComponentModel

Public Class CoolPass


    Private m_Helptext As String
    Private m_Value As String

    ''' <summary>
    ''' These attributes make Text show in the designer's property grid and get saved into designer
    ''' code.
    ''' </summary>
    <Browsable(True)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)> _
    Public Overloads Overrides Property Text() As String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal value As String)
            MyBase.Text = value
            ' Invalidate requests a repaint so the new text is drawn straight away.
            Invalidate()
        End Set
    End Property

    <DefaultValue(GetType(String), "")> _
    Public Property HelpText() As String
        Get
            Return m_Helptext
        End Get
        Set(ByVal value As String)
            m_Helptext = value
        End Set
    End Property

    <DefaultValue(GetType(String), "")> _
    Public Property InputValue() As String
        Get
            Return m_Value
        End Get
        Set(ByVal value As String)
            m_Value = value
        End Set
    End Property

    Public Event Finished()

End Class
