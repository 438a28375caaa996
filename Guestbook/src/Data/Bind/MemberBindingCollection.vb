' Holds an ordered list of MemberBinding objects that DataSourceBinder reads by index. Add and
' Remove go through CollectionBase.List and therefore through OnValidate. AddRange writes straight
' to InnerList and skips that check.
Imports System.Collections

Namespace Data.Bind
	''' -----------------------------------------------------------------------------
	''' Project:	DataBinding.Utils
	''' Class:	MemberBindingCollection
	''' 
	''' -----------------------------------------------------------------------------
	''' <summary>
	''' Holds a collection of <see cref="MemberBinding" /> objects.
	''' </summary>
	''' <remarks>
	''' </remarks>
	''' -----------------------------------------------------------------------------
	<Serializable()> _
	Public Class MemberBindingCollection
		Inherits CollectionBase
		
		Public Sub New()
			MyBase.New()
		End Sub
		
		Public Sub New(ByVal Bindings() As MemberBinding)
			Me.New
			If (Not Bindings Is Nothing) Then
				' The elements are copied into the list, so adding or removing bindings here
				' leaves the array cached by DataFieldAttribute unchanged.
				Me.AddRange(Bindings)
			End If
		End Sub
		
		Public Default ReadOnly Property Item(ByVal Index As Integer) As MemberBinding
			Get
				Return (DirectCast(Me.List.Item(Index), MemberBinding))
			End Get
		End Property
		
		Public Function Add(ByVal Value As MemberBinding) As Integer
			Return Me.List.Add(Value)
		End Function
		
		Public Sub AddRange(ByVal Items() As MemberBinding)
			Me.InnerList.AddRange(Items)
		End Sub
		
		Public Sub Remove(ByVal Value As MemberBinding)
			Me.List.Remove(Value)
		End Sub
		
		Public Shadows Function GetEnumerator() As IEnumerator
			Return MyBase.GetEnumerator()
		End Function
		
		Public Function ToArray() As MemberBinding()
			Return (DirectCast(Me.InnerList.ToArray(GetType(MemberBinding)), MemberBinding()))
		End Function
		
		' Validate item to add
		Protected Overrides Sub OnValidate(ByVal value As Object)
			MyBase.OnValidate(value)
			' The base check runs first and rejects Nothing, and anything that is not a
			' MemberBinding is rejected afterwards.
			If Not (TypeOf value Is MemberBinding) Then Throw New ArgumentException("Only Objects of type MemberBinding are allowed in this collection.")
		End Sub
	End Class
End Namespace
