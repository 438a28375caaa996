Imports System.Data
Imports System.Text

Namespace Data.Bind
	Public Class DataSourceBinder
		
		''' <summary>
		''' Builds one entry per binding, in collection order, keyed by FieldName, and the
		''' dictionary's Add throws when two bindings share a field name. Every value comes from
		''' MemberBinding.GetValue, which turns Nothing into DBNull.Value, so no entry holds
		''' Nothing.
		''' </summary>
		Public Function GetValues(ByVal obj As Object, ByVal Memberbindings As MemberBindingCollection) As DataValuesDictionary
			If obj Is Nothing Then Throw New ArgumentNullException("obj")
			If Memberbindings Is Nothing Then Throw New ArgumentNullException("Memberbindings")
			
			Dim oBinding As MemberBinding
			Dim oReturn As New DataValuesDictionary
			For i As Integer = 0 To Memberbindings.Count - 1
				oBinding = Memberbindings.Item(i)
				oReturn.Add(oBinding.FieldName, oBinding.GetValue(obj))
			Next
			
			Return (oReturn)
		End Function
		
		Public Function GetValues(ByVal InstanceObject As Object) As DataValuesDictionary
			If InstanceObject Is Nothing Then Throw New ArgumentNullException("InstanceObject")
			
			Dim oMemberBindings As MemberBindingCollection = DataFieldAttribute.GetMemberBindingsForType(InstanceObject.GetType)
			Return GetValues(InstanceObject, oMemberBindings)
		End Function
		
		''' <summary>
		''' Copies only entries whose key names an existing, writable column of the row's table.
		''' Other keys are skipped without error, and columns with no entry keep their current
		''' value.
		''' </summary>
		Public Sub GetValuesIntoDataRow(ByVal Values As DataValuesDictionary, ByVal Row As DataRow)
			If Values Is Nothing Then Throw New ArgumentNullException("Values")
			If Row Is Nothing Then Throw New ArgumentNullException("Row")
			
			Dim oCols As DataColumnCollection = Row.Table.Columns
			Dim oDic As DictionaryEntry
			Dim sFieldName As String
			For Each oDic In Values
				sFieldName = DirectCast(oDic.Key, String)
				If oCols.Contains(sFieldName) AndAlso Not oCols.Item(sFieldName).ReadOnly Then
					Row.Item(sFieldName) = oDic.Value
				End If
			Next
		End Sub
		
		Public Sub GetValuesIntoDataRow(ByVal obj As Object, ByVal MemberBindings As MemberBindingCollection, ByVal Row As DataRow)
			If obj Is Nothing Then Throw New ArgumentNullException("obj")
			If MemberBindings Is Nothing Then Throw New ArgumentNullException("MemberBindings")
			
			Dim oVals As DataValuesDictionary = GetValues(obj, MemberBindings)
			GetValuesIntoDataRow(oVals, Row)
		End Sub
		
		Public Sub GetValuesIntoDataRow(ByVal InstanceObject As Object, ByVal Row As DataRow)
			If InstanceObject Is Nothing Then Throw New ArgumentNullException("InstanceObject")
			
			Dim oVals As DataValuesDictionary = GetValues(InstanceObject)
			GetValuesIntoDataRow(oVals, Row)
		End Sub
		
		Public Sub GetValuesIntoParameterCollection(ByVal Values As DataValuesDictionary, ByVal Parameters As IDataParameterCollection, Optional ByVal ParamPrefix As String = Nothing, Optional ByVal IdentityKeyField As String = Nothing, Optional ByVal IdentityParameterName As String = Nothing)
			If Values Is Nothing Then Throw New ArgumentNullException("Values")
			If Parameters Is Nothing Then Throw New ArgumentNullException("Parameters")
			
			' Only the identity name is trimmed; dictionary keys and parameter names are looked up
			' exactly as given.
			If (IdentityKeyField Is Nothing) Then
				IdentityKeyField = String.Empty
			Else
				IdentityKeyField = IdentityKeyField.Trim
			End If
			If (ParamPrefix Is Nothing) Then ParamPrefix = "@"
			If (IdentityParameterName Is Nothing) Then IdentityParameterName = "@IdentityKey"
			
			Dim oParam As IDbDataParameter
			Dim oVal As Object
			Dim sName As String
			' The For Each casts every item to IDbDataParameter, so the collection must hold only
			' such parameters.
			For Each oParam In Parameters
				oVal = Nothing
				sName = oParam.ParameterName
				If (sName.StartsWith(ParamPrefix)) Then
					oVal = Values.Item(sName.Substring(ParamPrefix.Length))
				End If
				
				If oVal Is Nothing Then oVal = Values.Item(sName)
				If (Not oVal Is Nothing) Then
					oParam.Value = oVal
				End If
			Next
			
			' After the main pass, the identity field's value is written to the parameter named
			' IdentityParameterName and overwrites whatever the loop set there. Nothing happens
			' when either the value or that parameter is missing.
			If (IdentityKeyField.Length <> 0) Then
				oVal = Values.Item(IdentityKeyField)
				If Parameters.Contains(IdentityParameterName) Then
					oParam = DirectCast(Parameters.Item(IdentityParameterName), IDbDataParameter)
				Else
					oParam = Nothing
				End If
				If ((Not oVal Is Nothing) AndAlso (Not oParam Is Nothing)) Then
					oParam.Value = oVal
				End If
			End If
		End Sub
		
		Public Sub GetValuesIntoParameterCollection(ByVal obj As Object, ByVal MemberBindings As MemberBindingCollection, ByVal Parameters As IDataParameterCollection, Optional ByVal ParamPrefix As String = Nothing, Optional ByVal IdentityKeyField As String = Nothing, Optional ByVal IdentityParameterName As String = Nothing)
			If obj Is Nothing Then Throw New ArgumentNullException("obj")
			If MemberBindings Is Nothing Then Throw New ArgumentNullException("MemberBindings")
			
			Dim oVals As DataValuesDictionary = GetValues(obj, MemberBindings)
			GetValuesIntoParameterCollection(oVals, Parameters, ParamPrefix, IdentityKeyField, IdentityParameterName)
		End Sub
		
		Public Sub GetValuesIntoParameterCollection(ByVal InstanceObject As Object, ByVal Parameters As IDataParameterCollection, Optional ByVal ParamPrefix As String = Nothing, Optional ByVal IdentityParameterName As String = Nothing)
			If InstanceObject Is Nothing Then Throw New ArgumentNullException("InstanceObject")
			If Parameters Is Nothing Then Throw New ArgumentNullException("Parameters")
			
			Dim oVals As DataValuesDictionary
			' This is Nothing when the type has no IdentityFieldAttribute, and the called overload
			' turns it into an empty name, which skips the identity step.
			Dim sIdentityKey As String = GetIdentityFieldName(InstanceObject.GetType)
			oVals = GetValues(InstanceObject)
			GetValuesIntoParameterCollection(oVals, Parameters, ParamPrefix, sIdentityKey, IdentityParameterName)
		End Sub
		
		Public Function GetIdentityFieldName(ByVal Type As Type) As String
			Dim sIdentityKey As String = Nothing
			' Passing True also searches base classes, so a derived type picks up its base class's
			' identity field.
			Dim oAttr As IdentityFieldAttribute = DirectCast(Attribute.GetCustomAttribute(Type, GetType(IdentityFieldAttribute), True), IdentityFieldAttribute)
			If (Not oAttr Is Nothing) Then sIdentityKey = oAttr.IdentityField
			Return (sIdentityKey)
		End Function
		
		''' <summary>
		''' Finds the identity value by comparing bracket-normalised names, so an identity field of
		''' Id matches a key of Id or [Id]. It throws ArgumentException when the type has no
		''' IdentityFieldAttribute, and Exception when no key matches. FixDBName also throws for an
		''' empty identity name.
		''' </summary>
		Public Function GetIdentityFieldValue(ByVal InstanceObject As Object) As Object
			Dim oValue As Object = Nothing
			Dim oAttr As IdentityFieldAttribute = GetIdentityFieldAttribute(InstanceObject.GetType)
			Dim oDbNames As DataValuesDictionary
			Dim oDic As DictionaryEntry
			Dim sName As String
			Dim sIdentityName As String = FixDBName(oAttr.IdentityField)
			oDbNames = GetValues(InstanceObject)
			For Each oDic In oDbNames
				sName = DirectCast(oDic.Key, String)
				If FixDBName(sName) = sIdentityName Then
					oValue = oDbNames.Item(sName)
					Exit For
				End If
			Next
			If oValue Is Nothing Then Throw (New Exception("no members with the matching identity key name could be found."))
			Return (oValue)
		End Function
		
		''' <summary>
		''' Members are written in binding order, and the loop stops at the first failure, leaving
		''' earlier members already changed. A binding whose field is absent from Values receives
		''' Nothing unless IgnoreWhenNotSet is True, and MemberBinding.SetValue then applies its
		''' DefaultValue if one is set.
		''' </summary>
		Public Sub SetValues(ByVal obj As Object, ByVal MemberBindings As MemberBindingCollection, ByVal Values As DataValuesDictionary, Optional ByVal IgnoreWhenNotSet As Boolean = False)
			If obj Is Nothing Then Throw New ArgumentNullException("obj")
			If MemberBindings Is Nothing Then Throw New ArgumentNullException("MemberBindings")
			If Values Is Nothing Then Throw New ArgumentNullException("Values")
			
			Dim oBind As MemberBinding
			For i As Integer = 0 To MemberBindings.Count - 1
				oBind = MemberBindings.Item(i)
				Try
					If Values.ContainsField(oBind.FieldName) Then
						oBind.SetValue(obj, Values.Item(oBind.FieldName))
					Else
						If IgnoreWhenNotSet = False Then
							oBind.SetValue(obj, Nothing)
						End If
					End If
				Catch ex As Exception
					Throw New ApplicationException("Error while setting value for """ & oBind.FieldName & """: " & ex.Message, ex)
				End Try
			Next
		End Sub
		
		Public Sub SetValues(ByVal InstanceObject As Object, ByVal Values As DataValuesDictionary, Optional ByVal IgnoreWhenNotSet As Boolean = False)
			Dim oMemberBindings As MemberBindingCollection = DataFieldAttribute.GetMemberBindingsForType(InstanceObject.GetType)
			SetValues(InstanceObject, oMemberBindings, Values, IgnoreWhenNotSet)
		End Sub
		
		''' <summary>
		''' Every column of the row's table is copied, DBNull cells included, so IgnoreWhenNotSet
		''' only affects bindings whose field has no column at all.
		''' </summary>
		Public Sub SetValues(ByVal obj As Object, ByVal MemberBindings As MemberBindingCollection, ByVal Values As DataRow, Optional ByVal IgnoreWhenNotSet As Boolean = False)
			If Values Is Nothing Then Throw New ArgumentNullException("Values")
			
			Dim oCol As DataColumn
			Dim oVals As New DataValuesDictionary
			For Each oCol In Values.Table.Columns
				oVals.Item(oCol.ColumnName) = Values.Item(oCol)
			Next
			
			SetValues(obj, MemberBindings, oVals, IgnoreWhenNotSet)
		End Sub
		
		Public Sub SetValues(ByVal InstanceObject As Object, ByVal Values As DataRow, Optional ByVal IgnoreWhenNotSet As Boolean = False)
			If Values Is Nothing Then Throw New ArgumentNullException("Values")
			
			Dim oCol As DataColumn
			Dim oVals As New DataValuesDictionary
			For Each oCol In Values.Table.Columns
				oVals.Item(oCol.ColumnName) = Values.Item(oCol)
			Next
			
			SetValues(InstanceObject, oVals, IgnoreWhenNotSet)
		End Sub
		
		''' <summary>
		''' Trims the name, then either wraps it in square brackets or strips every bracket. For
		''' example, Id and [Id both give [Id], while [dbo].[Id] with NoBraces gives dbo.Id. Only
		''' the outer text is trimmed, so [ Id ] keeps its inner spaces when brackets are kept.
		''' </summary>
		Public Function FixDBName(ByVal Name As String, Optional ByVal NoBraces As Boolean = False) As String
			Dim oSb As New StringBuilder(Name.Trim)
			' The check runs after trimming, so a name made only of spaces is rejected too.
			If oSb.Length = 0 Then Throw (New ArgumentException("Name can not be an empty string."))
			
			If Not NoBraces Then
				If Not oSb(0) = "[" Then oSb.Insert(0, "[")
				If Not oSb(oSb.Length - 1) = "]" Then oSb.Append("]")
			Else
				oSb.Replace("[", String.Empty)
				oSb.Replace("]", String.Empty)
			End If
			
			Return (oSb.ToString.Trim)
		End Function
		
		''' <summary>
		''' Maps each DataFieldAttribute instance to its member, scanning public and non-public
		''' instance members on every call without using the cache. Attribute overrides Equals and
		''' GetHashCode to compare field values, so two members whose attributes carry identical
		''' settings share one key, and the later member replaces the earlier.
		''' </summary>
		Protected Function GetDataboundMembers(ByVal InstanceObjectType As Type) As Hashtable
			Dim oResult As New Hashtable
			Dim oAttr As DataFieldAttribute
			Dim oMember As Reflection.MemberInfo
			For Each oMember In InstanceObjectType.GetMembers(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic)
				oAttr = DirectCast(Attribute.GetCustomAttribute(oMember, GetType(DataFieldAttribute)), DataFieldAttribute)
				If Not oAttr Is Nothing Then
					oResult(oAttr) = oMember
				End If
			Next
			
			Return (oResult)
		End Function
		
		''' <summary>
		''' Unlike GetIdentityFieldName, a missing attribute raises ArgumentException here instead
		''' of returning Nothing.
		''' </summary>
		Protected Function GetIdentityFieldAttribute(ByVal InstanceObjectType As Type) As IdentityFieldAttribute
			Dim oResult As IdentityFieldAttribute = IdentityFieldAttribute.GetIdentityFieldAttributeFromType(InstanceObjectType)
			If oResult Is Nothing Then Throw (New ArgumentException("The provided type does not have a IdentityFieldAttribute defined."))
			Return (oResult)
		End Function
		
	End Class
	
End Namespace
