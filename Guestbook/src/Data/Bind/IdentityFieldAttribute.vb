' Marks a class with the name of its identity field, which DataSourceBinder reads to fill the
' identity parameter and to pick out the identity value.
Namespace Data.Bind
	<AttributeUsage(AttributeTargets.Class, Inherited := True, AllowMultiple := False)> _
	<Serializable()> _
	Public Class IdentityFieldAttribute
		Inherits Attribute
		
		Private sIdentityField As String
		
		Public Sub New(ByVal IdentityField As String)
			MyBase.New()
			
			' Only Nothing is rejected; an empty name is accepted.
			If IdentityField Is Nothing Then Throw New ArgumentNullException("IdentityField")
			
			sIdentityField = IdentityField
		End Sub
		
		Public ReadOnly Property IdentityField() As String
			Get
				Return sIdentityField
			End Get
		End Property
		
		Public Shared Function GetIdentityFieldAttributeFromType(ByVal Type As Type) As IdentityFieldAttribute
			Return DirectCast(Attribute.GetCustomAttribute(Type, GetType(IdentityFieldAttribute)), IdentityFieldAttribute)
		End Function
		
	End Class
	
End Namespace
