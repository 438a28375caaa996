' Codes the program compares with what the database and the combo boxes hold. Only the members
' the code uses are listed; each value is the one stored or indexed.

#Region " Field types "

''' <summary>
''' Field.FieldType as the kiosk asks it (see EntryFieldType in Types.vb). Memo is the phone
''' number field (10), a text input like Str.
''' </summary>
Public Enum FieldDataTypes As Short
    Str = 0
    Table = 1
    [Date] = 2
    Notes = 3
    YesNo = 4
    CapturedImage = 6
    ScannedImage = 7
    NDA = 8
    Memo = 10
End Enum

''' <summary>
''' Field.FieldType of the visitor's mobile phone number field.
''' </summary>
Public Enum EC_FIELDTYPE As Short
    Mobilephonenumber = 10
End Enum

''' <summary>
''' Field.FieldType of the info field whose value is a visitor's own message.
''' </summary>
Public Enum FieType As Short
    input_text = 5
End Enum

''' <summary>
''' Field.FieldType values whose ValueN column the log hides: the captured picture (kept in
''' VisitInfo.Picture), the scanned document (VisitInfo.Document) and the NDA answer, which is
''' shown as an image instead. No field type stores a barcode, so barcode matches none.
''' </summary>
Public Class GuestbookEntryType
    Public Enum FieldTypes As Short
        recordlink = 6
        scanner = 7
        images = 8
        barcode = 11
    End Enum
End Class

#End Region

#Region " Search match modes (indexes of the match-mode combo boxes) "

''' <summary>
''' cboFieldMode: LIKE, NOTLIKE, CONTAINS, NOTCONTAINS, ISEMPTY, ISNOTEMPTY. StartWith has no item.
''' </summary>
Public Enum FieldMatchType
    Equals = 0
    NotEqual = 1
    Contains = 2
    NotContains = 3
    NoValue = 4
    NotNoValue = 5
    StartWith = 6
End Enum

''' <summary>
''' cboStateMode: LIKE, NOTLIKE.
''' </summary>
Public Enum StateMatchType
    Equals = 0
    NotEqual = 1
End Enum

''' <summary>
''' cboGroupMode: LIKE, NOTLIKE.
''' </summary>
Public Enum GroupMatchType
    Equals = 0
    NotEqual = 1
End Enum

''' <summary>
''' cboCompanyMode: LIKE, NOTLIKE, ISEMPTY (no company), ISNOTEMPTY (any company).
''' </summary>
Public Enum CompanyMatchType
    Equals = 0
    NotEqual = 1
    NotEqualCompany = 2
    EqualCompany = 3
End Enum

''' <summary>
''' cboArrangementMode: LIKE, NOTLIKE. The other members keep FieldMatchType's numbers.
''' </summary>
Public Enum ArrangementMatchType
    Equals = 0
    NotContains = 1
    Contains = 2
    NoValue = 4
    NotNoValue = 5
End Enum

''' <summary>
''' Employee search company mode (EmployeeDAC): 0 is like.
''' </summary>
Public Enum MatchMode
    IsLike = 0
End Enum

#End Region

#Region " Status codes "

''' <summary>
''' cboState in the log: all, in, out, pre. The item of the last one is read as the pre-registered
''' status 0.
''' </summary>
Public Enum enumCheckStatus
    CHKStatus_Voorafregistratie = 0
    CHKStatus_Actief = 1
    CHKStatus_Bezocht = 2
    CHKStatus_Gedeleted = 3
End Enum

''' <summary>
''' VisitInfo.Status as the kiosk scan compares it; deleted stands for the status a visit has
''' before its check-in (0, pre-registered), the one the scan copies rather than repeats.
''' </summary>
Public Enum VisitStates As Short
    deleted = 0
    checkedin = 1
    checkedout = 2
End Enum

''' <summary>
''' EntryHolder.LoadEntries status of the visitors in the building.
''' </summary>
Public Enum EvacType
    CurrentVisitors = 1
End Enum

''' <summary>
''' Employee status and registration codes a new employee starts with (see Employee.State).
''' </summary>
Public Enum EmployeeType As Short
    NonPreRegistered = 1
End Enum

Public Enum InStatus As Short
    OutAllready = 2
End Enum

#End Region

#Region " Error log "

''' <summary>
''' lRating of HandleError: 1 amber (database error), 2 red (mission critical).
''' </summary>
Public Enum ErrorLvl
    Medium = 1
    High = 2
End Enum

''' <summary>
''' lNum of HandleError when there is no message number.
''' </summary>
Public Enum enumMessageIDs
    MSGID_NOMSG = 0
End Enum

#End Region

Namespace Types

    ''' <summary>
    ''' Field.FieldType by the control that edits it (see EntryFieldType in Types.vb).
    ''' </summary>
    Public Enum FieldType As Short
        TEXT = 0
        TextBox = 0
        ComboBox = 1
        ListBox = 1
        CheckListBox = 1
        DateField = 2
        CoolNote = 3
        checkBox = 4
        TypeImage = 6
        TypeEncImage = 7
        NDASig = 8
        equalbox = 8
    End Enum

    ''' <summary>
    ''' Field.ListMode: 0 the list values are the field's own text.
    ''' </summary>
    Public Enum ListOptions As Short
        Value = 0
    End Enum

End Namespace

Namespace Collections

    ''' <summary>
    ''' LabelLines.Value: VALUEn is the StoreIndex n of a field; the others are the LABEL_FIELD_*
    ''' codes of modGlobal.
    ''' </summary>
    Public Enum LabelFields
        VALUE1 = 1
        VALUE2 = 2
        VALUE3 = 3
        VALUE4 = 4
        VALUE5 = 5
        VALUE6 = 6
        VALUE7 = 7
        VALUE8 = 8
        VALUE9 = 9
        VALUE10 = 10
        VALUE11 = 11
        VALUE12 = 12
        VALUE13 = 13
        VALUE14 = 14
        VALUE15 = 15
        VALUE16 = 16
        DATETIME_IN = LABEL_FIELD_DATETIMEIN
        GROUP = LABEL_FIELD_GROUPCOUNT
        DATE_IN = LABEL_FIELD_DATEIN
        TIME_IN = LABEL_FIELD_TIMEIN
        COMPANY = LABEL_FIELD_COMPANY
        BARCODE = LABEL_FIELD_BARCODE
        BARCODESWIPE = LABEL_FIELD_MAGNET
        GUESTNET = LABEL_FIELD_GUESTNET
    End Enum

End Namespace

' A namespace, not a class: a class DataAccess.Search would clash with Types.Search.
Namespace DataAccess.Search

    ''' <summary>
    ''' cboFieldMode indexes of the modes that take no text (ISEMPTY, ISNOTEMPTY).
    ''' </summary>
    Public Enum FieldMode
        Selected = 4
        NotSelected = 5
    End Enum

    ''' <summary>
    ''' cboCompanyMode indexes of the modes that take no company (ISEMPTY, ISNOTEMPTY).
    ''' </summary>
    Public Enum CompanyMode
        Empty = 2
        NotEmpty = 3
    End Enum

End Namespace
