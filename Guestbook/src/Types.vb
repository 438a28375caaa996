Imports Guestbook.modTypes
#Region "Class types"

''' <summary>
''' Values 0 to 3 follow the order of System.Drawing.Drawing2D.LinearGradientMode. None = 4 has no
''' member there, so a direct cast of None gives an undefined gradient mode.
''' </summary>
Public Enum LocalLinearGradientMode
    ''' <summary>Specifies a linear gradient that starts at the left and ends at the right.</summary>
    Horizontal = 0
    ''' <summary>Specifies a linear gradient that starts at the top and ends at the bottom.</summary>
    Vertical = 1
    ''' <summary>Specifies a linear gradient that starts at the upper-left corner of the gradient rectangle and ends at the lower-right corner of the gradient rectangle.</summary>
    ForwardDiagonal = 2
    ''' <summary>Specifies a linear gradient that starts at the upper-right corner of the gradient rectangle and ends at the lower-left corner of the gradient rectangle.</summary>
    BackwardDiagonal = 3
    ''' <summary>No gradient-set.</summary>
    None = 4
End Enum

''' <summary>
''' Specifies which corners of a rectangle are rounded.
''' </summary>
<Flags>
Public Enum CornerCurveMode


    ''' <summary>
    ''' No corners are rounded.
    ''' </summary>
    None = 0 ' 0000

    ''' <summary>
    ''' The upper-left corner of the rectangle is rounded.
    ''' </summary>
    TopLeft = 1 ' 0001

    ''' <summary>
    ''' The upper-right corner of the rectangle is rounded.
    ''' </summary>
    TopRight = 2 ' 0010

    ''' <summary>
    ''' The top-corners of the rectangle are rounded.
    ''' </summary>
    TopLeft_TopRight = 3 ' 0011

    ''' <summary>
    ''' The lower-left corner of the rectangle is rounded.
    ''' </summary>
    BottomLeft = 4 ' 0100

    ''' <summary>
    ''' The left-side corners of the rectangle are rounded.
    ''' </summary>
    TopLeft_BottomLeft = 5 ' 0101

    ''' <summary>
    ''' The upper-right and lower-left corners of the rectangle are rounded.
    ''' </summary>
    TopRight_BottomLeft = 6 ' 0110

    ''' <summary>
    ''' The upper-left, upper-right and lower-left corners of the rectangle are rounded.
    ''' </summary>
    TopLeft_TopRight_BottomLeft = 7 ' 0111

    ''' <summary>
    ''' The lower-right corner is rounded
    ''' </summary>
    BottomRight = 8 ' 1000
    ''' <summary>
    ''' Each combined value is the bitwise Or of the single-corner flags, e.g. 9 = BottomRight (8)
    ''' Or TopLeft (1). Test for a corner with And, not with equality.
    ''' </summary>
    BottomRight_TopLeft = 9 ' 1001
    BottomRight_TopRight = 10 ' 1010
    BottomRight_TopLeft_TopRight = 11 ' 1011
    BottomRight_BottomLeft = 12 ' 1100
    BottomRight_TopLeft_BottomLeft = 13 ' 1101
    BottomRight_TopRight_BottomLeft = 14 ' 1110

    ''' <summary>
    ''' All corners are rounded.
    ''' </summary>
    All = 15 ' 1111

End Enum


Friend Module modTypes
    Public Enum EntryFieldInUse
        efNotInUse = 0
        ''' <summary>
        ''' -1 is what CInt(True) gives in Visual Basic, so a Boolean converted to an integer lands
        ''' on efInUse or efNotInUse.
        ''' </summary>
        efInUse = -1
    End Enum

    Public Enum EntryFieldListMode
        efString = 0
        efFile = 1
        efActiveDirectory = 2
    End Enum

    Public Enum EntryFieldType
        efTextual = 0
        efChoice = 1
        efDate = 2
        efNote = 3
        efQuestion = 4
        efInfo = 5
        efImage = 6
        efScanning = 7
        efNDA = 8
        efStatic = 9
        efPhone = 10
    End Enum

    Public Enum MSSQLCommand
        Insert = 0
        Update = 1
        Delete = 2
    End Enum

    ''' <summary>
    ''' Assigning this Structure copies its fields, but both copies still share the same VisitorInfo
    ''' array.
    ''' </summary>
    Public Structure VisitorEntry
        Public VisitorInfo() As String 'Kan inneholde info om noen visitor
        Public id As Int32 'id in MS SQL
        Public IsGroup As Boolean
        ''' <summary>
        ''' Int16 caps a group at 32767 members.
        ''' </summary>
        Public NumberInGroup As Int16
        Public NumberInGroupLeft As Int16
        Public InDate As Date
        Public OutDate As Date
    End Structure
End Module
#End Region

Namespace Types
    Public Enum KeyBoardType
        None = 0
        Gjestebok = 1
        OSK = 2
        TABTIP = 3
    End Enum
End Namespace
