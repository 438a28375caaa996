Imports System.Collections

Namespace Data.Bind
	''' -----------------------------------------------------------------------------
	''' Project:	DataBinding.Utils
	''' Class:	DataValuesDictionary
	''' 
	''' -----------------------------------------------------------------------------
	''' <summary>
	''' Holds Values by a given Key using a <see cref="Hashtable" /> implementation.
	''' The Names are case-SENSITIVE, as those names normally get converted to 
	''' parameters for use in an <see cref="SqlClient.SqlCommand" /> object. 
	''' </summary>
	''' <remarks>
	''' </remarks>
	''' -----------------------------------------------------------------------------
	Public Class DataValuesDictionary
		Inherits DictionaryBase
		
		Public Sub New()
			MyBase.New()
		End Sub
		
		''' <summary>
		''' Sets or gets the Value bound to the given Field
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Default Property Item(ByVal FieldName As String) As Object
			Get
				' Returns Nothing for an unknown name instead of throwing;
				' GetValuesIntoParameterCollection relies on that. Setting adds the name or
				' replaces its value.
				Return (MyBase.Dictionary.Item(FieldName))
			End Get
			Set(ByVal value As Object)
				MyBase.Dictionary.Item(FieldName) = value
			End Set
		End Property
		
		''' <summary>
		''' Returns whether a Field with the given Name has been set 
		''' </summary>
		''' <param name="FieldName"></param>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Function ContainsField(ByVal FieldName As String) As Boolean
			' True even when the stored value is Nothing or DBNull.
			Return (Me.Dictionary.Contains(FieldName))
		End Function
		
		''' <summary>
		''' Adds a new Value to the Dictionary
		''' </summary>
		''' <param name="FieldName"></param>
		''' <param name="Value"></param>
		''' <remarks></remarks>
		Public Sub Add(ByVal FieldName As String, ByVal Value As Object)
			' Unlike the Item setter, Add throws when the name is already present.
			Me.Dictionary.Add(FieldName, Value)
		End Sub
		
		''' <summary>
		''' Creates an array containing the Names of all fields which have been set
		''' within this <see cref="DataValuesDictionary" /> instance.
		''' </summary>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Function GetFields() As String()
			Dim i As Integer
			Dim oCurr As DictionaryEntry
			' Count - 1 gives an empty array for an empty dictionary. Order is the hashtable's,
			' not insertion order. GetFields and GetValues line up only while the dictionary is
			' unchanged between the two calls.
			Dim oResult(Me.Count - 1) As String
			For Each oCurr In Me
				oResult(i) = DirectCast(oCurr.Key, String)
				i += 1
			Next
			Return (oResult)
		End Function
		
		''' <summary>
		''' Creates an array containing the Values which are currently set for the
		''' datafields of this <see cref="DataValuesDictionary" /> instance.
		''' </summary>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Function GetValues() As Object()
			Dim i As Integer
			Dim oCurr As DictionaryEntry
			Dim oResult(Me.Count - 1) As Object
			For Each oCurr In Me
				oResult(i) = oCurr.Value
				i += 1
			Next
			Return (oResult)
		End Function
		
		Public Shadows Function GetEnumerator() As IDictionaryEnumerator
			Return (Me.Dictionary.GetEnumerator)
		End Function
		
		''' <summary>
		''' Runs on Add, on the Item setter and on Remove. Lookups are not validated.
		''' </summary>
		Protected Overrides Sub OnValidate(ByVal FieldName As Object, ByVal value As Object)
			If Not TypeOf FieldName Is String Then Throw New ArgumentException("The FieldName must be a string value.", "FieldName")
			MyBase.OnValidate(FieldName, value)
		End Sub
	End Class
	
End Namespace
