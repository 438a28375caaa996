Namespace Data.Bind
	''' <summary>
	''' Only one attribute per member is read; GetMemberBindingsForType looks for it on instance
	''' fields and properties, public or not.
	''' </summary>
	<AttributeUsage(AttributeTargets.Field Or AttributeTargets.Property Or AttributeTargets.Struct, Inherited := True, AllowMultiple := False)> _
	<Serializable()> _
	Public Class DataFieldAttribute
		Inherits Attribute
		
		''' <summary>
		''' The database field name to be bound to.
		''' </summary>
		''' <remarks></remarks>
		Private sFieldName As String
		
		''' <summary>
		''' When True, <see cref="DBNull.Value" /> will be converted to <c>Nothing</c>.
		''' </summary>
		''' <remarks></remarks>
		Private bConvertDBNullToNull As Boolean
		
		''' <summary>
		''' The default value which will be set if the retrieved value is <c>Nothing</c>. The
		''' Default Value needs to be a string representation of the actual Value. It will be
		''' converted by using <see cref="Convert.ChangeType(Object, Type)" />. If no DefaultValue
		''' is set and no DefaultValueType has been specified, the Data Type of the field will
		''' be used for conversion.
		''' </summary>
		''' <remarks></remarks>
		Private sDefaultValue As String
		
		''' <summary>
		''' When True, <c>Nothing</c> ist converted to <see cref="DBNull.Value" />. If the retrieved
		''' value is equal to <see cref="DefaultValue" /> it is converted to DBNull too.
		''' </summary>
		''' <remarks></remarks>
		''' <date>06.06.2006 12:41:13</date>
		Private bConvertDefaultToDBNull As Boolean
		
		''' <summary>
		''' The <see cref="Type" /> used to convert <see cref="DefaultValue" />. When Nothing, the
		''' type of the Data Field will be used.
		''' </summary>
		''' <remarks></remarks>
		Private oDefaultValueType As Type
		
		''' <summary>
		''' String forms meant to be passed as a DefaultValue. Like any DefaultValue they are parsed
		''' only when a binding calls Convert.ChangeType, which uses the current culture.
		''' </summary>
		Public Const DateTimeMinValue As String = "01/01/0001"
		Public Const ByteMinValue As String = "0"
		Public Const Int16MinValue As String = "-32768"
		Public Const Int32MinValue As String = "-2147483648"
		Public Const Int64MinValue As String = "-9223372036854775808"
		Public Const SingleMinValue As String = "-3.402823e38"
		Public Const DecimalMinValue As String = "-79228162514264337593543950335"
		Public Const DoubleMinValue As String = "-1.7976931348623157e308"
		
		''' <summary>
		''' Collection holding the defined Object types
		''' </summary>
		''' <remarks></remarks>
		Private Shared oDefinedTypes As New Hashtable
		
		''' <summary>
		''' Creates a new Instance of the <see cref="DataFieldAttribute" /> class.
		''' </summary>
		''' <param name="FieldName">The Field Name of the Databound Field</param>
		''' <remarks></remarks>
		Public Sub New(ByVal FieldName As String)
			MyBase.New()
			
			' Nothing and empty names are rejected; a name of only spaces is accepted.
			If (FieldName Is Nothing) Then
				Throw (New ArgumentNullException("FieldName"))
			End If
			
			If (FieldName = String.Empty) Then
				Throw (New ArgumentOutOfRangeException("FieldName", "Field name can not be an empty string."))
			End If
			
			Me.sFieldName = FieldName
			Me.bConvertDBNullToNull = False
			
			Me.bConvertDefaultToDBNull = False
		End Sub
		
		''' <summary>
		''' Creates a new Instance of the <see cref="DataFieldAttribute" /> class.
		''' </summary>
		''' <param name="FieldName">The field name used for database operations.</param>
		''' <param name="ConvertDBNullToNull"></param>
		''' <remarks></remarks>
		Public Sub New(ByVal FieldName As String, ByVal ConvertDBNullToNull As Boolean)
			Me.New(FieldName)
			
			Me.bConvertDBNullToNull = ConvertDBNullToNull
		End Sub
		
		''' <summary>
		''' Creates a new Instance of the <see cref="DataFieldAttribute" /> class.
		''' </summary>
		''' <param name="FieldName">The field name used for database operations.</param>
		''' <param name="DefaultValue">The Default Field Value of the Field.</param>
		''' <remarks></remarks>
		Public Sub New(ByVal FieldName As String, ByVal DefaultValue As String)
			' Supplying a default also turns on ConvertDBNullToNull. ConvertDefaultToDBNull stays
			' False in this overload.
			Me.New(FieldName, True)
			Me.sDefaultValue = DefaultValue
		End Sub
		
		''' <summary>
		''' Creates a new Instance of the <see cref="DataFieldAttribute" /> class.
		''' </summary>
		''' <param name="FieldName">The field name used for database operations.</param>
		''' <param name="DefaultValue">The Default Field Value of the Field.</param>
		''' <param name="ConvertDefaultToDBNull"></param>
		''' <remarks></remarks>
		Public Sub New(ByVal FieldName As String, Optional ByVal DefaultValue As String = Nothing, Optional ByVal ConvertDefaultToDBNull As Boolean = False)
			Me.New(FieldName, DefaultValue)
			Me.bConvertDefaultToDBNull = ConvertDefaultToDBNull
		End Sub
		
		''' <summary>
		''' Creates a new Instance of the <see cref="DataFieldAttribute" /> class.
		''' </summary>
		''' <param name="FieldName">The field name used for database operations.</param>
		''' <param name="DefaultValue">The Default Field Value of the Field.</param>
		''' <param name="DefaultValueType">The Default Value Type of the Default Value.</param>
		''' <param name="ConvertDefaultToDBNull"></param>
		''' <param name="ConvertDBNullToNull"></param>
		''' <remarks></remarks>
		Public Sub New(ByVal FieldName As String, ByVal DefaultValue As String, ByVal DefaultValueType As Type, ByVal ConvertDefaultToDBNull As Boolean, ByVal ConvertDBNullToNull As Boolean)
			Me.New(FieldName, ConvertDBNullToNull)
			
			Me.sDefaultValue = DefaultValue
			Me.oDefaultValueType = DefaultValueType
			' ConvertDefaultToDBNull is kept only when there is a default to compare with. Without
			' one it is forced to False, whatever the caller passed.
			If (Not DefaultValue Is Nothing) Then
				Me.bConvertDefaultToDBNull = ConvertDefaultToDBNull
			Else
				Me.bConvertDefaultToDBNull = False
			End If
		End Sub
		
		''' <summary>
		''' Gets the field name used for database operations.
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public ReadOnly Property FieldName() As String
			Get
				Return Me.sFieldName
			End Get
		End Property
		
		''' <summary>
		''' Returns whether DBNull values get converted to Null (VB.Net:"Nothing").
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public ReadOnly Property ConvertDBNullToNull() As Boolean
			Get
				Return (Me.bConvertDBNullToNull)
			End Get
		End Property
		
		''' <summary>
		''' Gets the Default Value used when calling accessors/mutators.
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public ReadOnly Property DefaultValue() As String
			Get
				Return (Me.sDefaultValue)
			End Get
		End Property
		
		''' <summary>
		''' Gets the <see cref="Type" /> used on <see cref="DefaultValue" /> for type conversion.
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public ReadOnly Property DefaultValueType() As Type
			Get
				Return (Me.oDefaultValueType)
			End Get
		End Property
		
		''' <summary>
		''' Gets whether NULL/NOTHING values will be converted to <see cref="System.DBNull.Value" />.
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		''' <date>06.06.2006 12:42:04</date>
		Public ReadOnly Property ConvertDefaultToDBNull() As Boolean
			Get
				Return (Me.bConvertDefaultToDBNull)
			End Get
		End Property
		
		''' <summary>
		''' Always uses the six-argument MemberBinding constructor. The binding's own default of
		''' ConvertDefaultToDBNull = True therefore never applies to attribute-created bindings, and
		''' the attribute's flags win.
		''' </summary>
		Public Function CreateMemberBinding(ByVal Member As Reflection.MemberInfo) As MemberBinding
			With Me
				Return (New MemberBinding(.FieldName, Member, .DefaultValue, .DefaultValueType, .ConvertDefaultToDBNull, .ConvertDBNullToNull))
			End With
		End Function
		
		''' <summary>
		''' Reads out all databound members for the specified type.
		''' </summary>
		''' <param name="Type">The type to analyze.</param>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Shared Function GetMemberBindingsForType(ByVal Type As Type) As MemberBindingCollection
			If Type Is Nothing Then
				Throw New ArgumentNullException("Type")
			End If
			
			Dim oList As New ArrayList
			Dim oField As DataFieldAttribute
			Dim oMember As Reflection.MemberInfo
			Dim sTypeName As String = Type.FullName
			Dim oBindings() As MemberBinding
			' Bindings are cached per type full name for the life of the process. The read happens
			' outside the lock. If two threads miss at once, both build the same array and the
			' second write simply replaces the first.
			If oDefinedTypes.ContainsKey(sTypeName) Then
				oBindings = DirectCast(oDefinedTypes.Item(sTypeName), MemberBinding())
			Else
				' Shared members are never scanned, because only BindingFlags.Instance is passed.
				For Each oMember In Type.GetMembers(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic)
					' Check if this class member is flagged with the DataFieldAttribute
					oField = DirectCast(Attribute.GetCustomAttribute(oMember, GetType(DataFieldAttribute)), DataFieldAttribute)
					
					' All fields with the attribute are put into a list
					If Not oField Is Nothing Then oList.Add(oField.CreateMemberBinding(oMember))
				Next
				
				' A type without attributed members yields an empty array, which is cached as
				' well.
				oBindings = DirectCast(oList.ToArray(GetType(MemberBinding)), MemberBinding())
				
				' Store bindings for later retrieval.
				SyncLock oDefinedTypes
					oDefinedTypes.Item(sTypeName) = oBindings
				End SyncLock
			End If
			
			' Each call gets a new collection over the cached array, so adding or removing
			' bindings on it leaves the cache alone. The MemberBinding objects themselves are
			' shared.
			Return (New MemberBindingCollection(oBindings))
		End Function
	End Class
	
End Namespace
