' Wraps a label and a combo box in one control. Label text and font go to the label, while data
' binding and the item list go straight to the inner combo box. Apart from the base font, it keeps
' no state of its own.
Option Explicit On
Imports System.ComponentModel
Public Class CoolComboBox

    ''' <summary>
    ''' Write-only, so the label's text cannot be read back through this control; the empty-string
    ''' default lets the designer treat "" as unchanged.
    ''' </summary>
    <DefaultValue(GetType(String), "")> _
    Public WriteOnly Property LabelText() As String
        Set(ByVal value As String)
            Me.FieldLabel.Text = value
        End Set
    End Property


    Public Overrides Property Font() As System.Drawing.Font
        Get
            Return MyBase.Font
        End Get
        Set(ByVal value As System.Drawing.Font)
            ' The base font is stored first, then copied to the label so both match.
            MyBase.Font = value
            Me.FieldLabel.Font = value
        End Set
    End Property

    Public Property Datasource() As Object
        Get
            Return Me.FieldCombo.DataSource
        End Get
        Set(ByVal value As Object)
            ' Binding goes directly to the inner combo.
            Me.FieldCombo.DataSource = value
        End Set
    End Property

    Public Property DisplayMember() As String
        Get
            Return Me.FieldCombo.DisplayMember
        End Get
        Set(ByVal value As String)
            Me.FieldCombo.DisplayMember = value
        End Set
    End Property
    Public Property ValueMember() As String
        Get
            Return Me.FieldCombo.ValueMember
        End Get
        Set(ByVal value As String)
            Me.FieldCombo.ValueMember = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the combo's live collection; WinForms does not allow changing it while DataSource is
    ''' set.
    ''' </summary>
    Public ReadOnly Property Items() As ComboBox.ObjectCollection
        Get
            Return Me.FieldCombo.Items
        End Get
    End Property
End Class
