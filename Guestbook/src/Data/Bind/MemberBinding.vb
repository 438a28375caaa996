Imports System.Reflection

Namespace Data.Bind
	<Serializable()> _
	Public Class MemberBinding
		
		Private sFieldName As String
		Private oMember As System.Reflection.MemberInfo
		Private bConvertDBNullToNull As Boolean
		Private sDefaultValue As String
		Private bConvertDefaultToDBNull As Boolean
		Private oDefaultValueType As Type
		
		Public Sub New(ByVal FieldName As String, ByVal Member As System.Reflection.MemberInfo)
			MyBase.New()
			
			If (FieldName Is Nothing) Then
				Throw (New ArgumentNullException("FieldName"))
			End If
			If (FieldName = String.Empty) Then
				Throw (New ArgumentOutOfRangeException("FieldName", "Field name can not be an empty string."))
			End If
			If (Member Is Nothing) Then
				Throw (New ArgumentNullException("Member"))
			End If
			' GetValue and SetValue only handle these two member kinds.
			If (Member.MemberType <> System.Reflection.MemberTypes.Property AndAlso Member.MemberType <> System.Reflection.MemberTypes.Field) Then
				Throw (New ArgumentOutOfRangeException("Member", "Member must be either a PropertyInfo or a FieldInfo instance."))
			End If
			
			If (Member.MemberType = System.Reflection.MemberTypes.Property) Then
				Dim oProp As PropertyInfo = DirectCast(Member, PropertyInfo)
				' Indexed properties are rejected because values are read and written with no
				' index arguments.
				If (oProp.GetIndexParameters.Length <> 0) Then
					Throw (New Exception("Indexed properties are not supported."))
				End If
			End If
			
			Me.sFieldName = FieldName
			Me.oMember = Member
			Me.bConvertDBNullToNull = False
			' ConvertDefaultToDBNull starts True here, unlike DataFieldAttribute, so the
			' DefaultValue overload writes values equal to the default as DBNull. Only the
			' six-argument overload can turn it off.
			Me.bConvertDefaultToDBNull = True
		End Sub
		
		''' <summary>
		''' Creates a new Instance of the <see cref="MemberBinding" /> class.
		''' </summary>
		''' <param name="FieldName">The field name used for database operations.</param>
		''' <param name="Member">The Class Member to serve as accessor.</param>
		''' <param name="ConvertDBNullToNull">Flag indicating whether <c>DBNull.Value</c> should be converted to <c>Nothing</c> automatically.</param>
		''' <remarks></remarks>
		Public Sub New(ByVal FieldName As String, ByVal Member As System.Reflection.MemberInfo, ByVal ConvertDBNullToNull As Boolean)
			Me.New(FieldName, Member)
			Me.bConvertDBNullToNull = ConvertDBNullToNull
		End Sub
		
		''' <summary>
		''' Creates a new Instance of the <see cref="MemberBinding" /> class.
		''' </summary>
		''' <param name="FieldName">The field name used for database operations.</param>
		''' <param name="Member">The Class Member to serve as accessor.</param>
		''' <param name="DefaultValue">The default value used for substitution.</param>
		''' <remarks></remarks>
		Public Sub New(ByVal FieldName As String, ByVal Member As System.Reflection.MemberInfo, ByVal DefaultValue As String)
			' Supplying a default also turns on ConvertDBNullToNull.
			Me.New(FieldName, Member, True)
			Me.sDefaultValue = DefaultValue
		End Sub
		
		''' <summary>
		''' Creates a new Instance of the <see cref="MemberBinding" /> class.
		''' </summary>
		''' <param name="FieldName">The field name used for database operations.</param>
		''' <param name="Member">The Class Member to serve as accessor.</param>
		''' <param name="DefaultValue">The default value used for substitution.</param>
		''' <param name="DefaultValueType">The <see cref="Type" /> used for conversion of the substitution.</param>
		''' <param name="ConvertDefaultToDBNull">Flag indicating that si Nothing will be converted to <c>DBNull.Value</c>.</param>
		''' <param name="ConvertDBNullToNull">Flag indicating whether <c>DBNull.Value</c> should be converted to <c>Nothing</c> automatically.</param>
		''' <remarks></remarks>
		Public Sub New(ByVal FieldName As String, ByVal Member As System.Reflection.MemberInfo, ByVal DefaultValue As String, ByVal DefaultValueType As Type, ByVal ConvertDefaultToDBNull As Boolean, ByVal ConvertDBNullToNull As Boolean)
			Me.New(FieldName, Member, ConvertDBNullToNull)
			
			Me.sDefaultValue = DefaultValue
			Me.oDefaultValueType = DefaultValueType
			' Same rule as DataFieldAttribute: without a default the flag is forced to False.
			If (Not DefaultValue Is Nothing) Then
				Me.bConvertDefaultToDBNull = ConvertDefaultToDBNull
			Else
				Me.bConvertDefaultToDBNull = False
			End If
		End Sub
		
		''' <summary>
		''' Gets the field name used for database operations.
		''' </summary>
		''' <returns></returns>
		''' <remarks></remarks>
		Public ReadOnly Property FieldName() As String
			Get
				Return Me.sFieldName
			End Get
		End Property
		
		''' <summary>
		''' Returns whether DBNull values get converted to Null (VB.Net:"Nothing").
		''' </summary>
		''' <returns></returns>
		''' <remarks></remarks>
		Public ReadOnly Property ConvertDBNullToNull() As Boolean
			Get
				Return (Me.bConvertDBNullToNull)
			End Get
		End Property
		
		''' <summary>
		''' Gets the Default Value used when calling accessors/mutators.
		''' </summary>
		''' <returns></returns>
		''' <remarks></remarks>
		Public ReadOnly Property DefaultValue() As String
			Get
				Return (Me.sDefaultValue)
			End Get
		End Property
		
		''' <summary>
		''' Gets the <see cref="Type" /> used on <see cref="DefaultValue" /> for type conversion.
		''' </summary>
		''' <returns></returns>
		''' <remarks></remarks>
		Public ReadOnly Property DefaultValueType() As Type
			Get
				Return (Me.oDefaultValueType)
			End Get
		End Property
		
		''' <summary>
		''' Gets whether NULL/NOTHING/Default values will be converted to <see cref="System.DBNull.Value" />.
		''' </summary>
		''' <returns></returns>
		''' <remarks></remarks>
		Public ReadOnly Property ConvertDefaultToDBNull() As Boolean
			Get
				Return (Me.bConvertDefaultToDBNull)
			End Get
		End Property
		
		''' <summary>
		''' Gets the class <see cref="Reflection.MemberInfo" /> for this <see cref="MemberBinding" />
		''' </summary>
		''' <returns></returns>
		''' <remarks></remarks>
		Public ReadOnly Property Member() As Reflection.MemberInfo
			Get
				Return (Me.oMember)
			End Get
		End Property
		
		''' <summary>
		''' Gets the Value from the Member on the specified Object.
		''' </summary>
		''' <param name="obj">The Instance of the Class to read a value from.</param>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Function GetValue(ByVal obj As Object) As Object
			Dim oValue As Object = Nothing
			Dim oValueType As Type = Nothing
			Dim bIsComparable As Boolean
			
			If obj Is Nothing Then
				Throw New ArgumentNullException("obj")
			End If
			' Requires the exact declaring type, so instances of a subclass are rejected.
			If (Not Me.Member.DeclaringType Is obj.GetType) Then
				Throw (New ArgumentException("The passed object is not of the same type as the member's declaring type.", "obj"))
			End If
			
			If (Me.Member.MemberType = System.Reflection.MemberTypes.Field) Then
				Dim oCurrentField As FieldInfo = DirectCast(Me.Member, FieldInfo)
				oValue = oCurrentField.GetValue(obj)
				
				'The value should be of the type of the DefaultValueType, otherwise of the
				' property type
				oValueType = Me.DefaultValueType
				If (oValueType Is Nothing) Then
					oValueType = oCurrentField.FieldType
				End If
			ElseIf (Me.Member.MemberType = System.Reflection.MemberTypes.Property) Then
				Dim oCurrentProp As PropertyInfo = DirectCast(Me.Member, PropertyInfo)
				oValue = oCurrentProp.GetValue(obj, Nothing)
				
				'The value should be of the type of the DefaultValueType, otherwise of the
				' property type
				oValueType = Me.DefaultValueType
				If (oValueType Is Nothing) Then
					oValueType = oCurrentProp.PropertyType
				End If
			End If
			
			' Check if oValueType implements IComparable
			bIsComparable = (Not oValueType.GetInterface("System.IComparable") Is Nothing)
			
			' If value is null, consider DefaultValue
			If ((oValue Is Nothing) AndAlso (Not Me.DefaultValue Is Nothing)) Then
				If (Me.DefaultValueType Is Nothing) Then
					oValue = Convert.ChangeType(Me.DefaultValue, If(Nullable.GetUnderlyingType(oValueType), oValueType))
				Else
					oValue = Convert.ChangeType(Me.DefaultValue, Me.DefaultValueType)
				End If
			End If
			
			' if value is either the DefaultValue or equals NULL/Nothing and
			' ConvertDefaultToDBNull is set, then the value is converted
			' to DBNull
			If Me.ConvertDefaultToDBNull Then
				If Me.DefaultValue Is Nothing Then
					If oValue Is Nothing Then
						oValue = DBNull.Value
					End If
				Else
					If (Not IsDBNull(oValue)) Then
						If (bIsComparable) Then
							If (DirectCast(Convert.ChangeType(Me.DefaultValue, oValueType), IComparable).CompareTo(oValue) = 0) Then
								oValue = DBNull.Value
							End If
						End If
					End If
				End If
			End If
			
			' if we have a NULL value still, convert it to DBNull.Value, as SQL will read
			' that one instead of NULL
			If (oValue Is Nothing) Then
				oValue = DBNull.Value
			End If
			
			Return (oValue)
		End Function
		
		''' <summary>
		''' Sets the Value from the Member on the specified Object.
		''' </summary>
		''' <param name="obj">The Instance of the Class to write a value to.</param>
		''' <param name="Value">The Value to write.</param>
		''' <remarks></remarks>
		Public Sub SetValue(ByVal obj As Object, ByVal Value As Object)
			Dim oField As FieldInfo = Nothing
			Dim oProperty As PropertyInfo = Nothing
			Dim oValueType As Type = Nothing
			
			Try
				If obj Is Nothing Then
					Throw New ArgumentNullException("obj")
				End If
				If (Not Me.Member.DeclaringType Is obj.GetType) Then
					Throw (New ArgumentException("The passed object is not of the same type as the member's declaring type.", "obj"))
				End If
				
				'The value should be of the type of the DefaultValueType, otherwise of the
				' property type
				If (Me.Member.MemberType = System.Reflection.MemberTypes.Field) Then
					oField = DirectCast(Me.Member, FieldInfo)
					oValueType = oField.FieldType
				ElseIf (Me.Member.MemberType = System.Reflection.MemberTypes.Property) Then
					oProperty = DirectCast(Me.Member, PropertyInfo)
					oValueType = oProperty.PropertyType
				End If
				
				' consider DefaultValue if Value is Null|Nothing
				If ((Value Is Nothing) OrElse IsDBNull(Value)) Then
					If Not Me.DefaultValue Is Nothing Then
						Value = Convert.ChangeType(Me.DefaultValue, If(Me.DefaultValueType, If(Nullable.GetUnderlyingType(oValueType), oValueType)))
					End If
				End If
				
				' Test the flag if DBNull values should be converted to Null.
				If (IsDBNull(Value) AndAlso Me.ConvertDBNullToNull) Then
					Value = Nothing
				End If
				
				If (Me.Member.MemberType = System.Reflection.MemberTypes.Field) Then
					If (Not Value Is Nothing) Then
						' Every non-Nothing value is converted to the member's exact type with
						' Convert.ChangeType, so a column type that differs from the member type
						' is converted here.
						oField.SetValue(obj, Convert.ChangeType(Value, If(Nullable.GetUnderlyingType(oField.FieldType), oField.FieldType)))
					Else
						oField.SetValue(obj, Nothing)
					End If
				ElseIf (Me.Member.MemberType = System.Reflection.MemberTypes.Property) Then
					If (Not Value Is Nothing) Then
						oProperty.SetValue(obj, Convert.ChangeType(Value, If(Nullable.GetUnderlyingType(oProperty.PropertyType), oProperty.PropertyType)), Nothing)
					Else
						oProperty.SetValue(obj, Nothing, Nothing)
					End If
				End If
			Catch ex As Exception
				Throw New Exception("Error while setting value for """ & Me.FieldName & """: " & ex.Message, ex)
			End Try
		End Sub
	End Class
End Namespace
