''' <summary>
''' Contractor holds one contact record, and ContractorBook collects them in an untyped list that
''' XML serialization reaches only through the typed Contractors array property, since the list
''' itself is ignored.
''' </summary>
Public Class Contractor
	Inherits SerializableData

	Public CompanyName As String
	Public ContractorName As String
	Public Address1 As String
	Public Address2 As String
	Public City As String
	Public StateCountry As String
	Public PostalCode As String
	Public PhoneNumber As String
	Public FaxNumber As String
	Public EmailAddress As String

End Class


Public Class ContractorBook
	Inherits SerializableData

	''' <summary>
	''' Adding the same Contractor twice stores it twice.
	''' </summary>
	<System.Xml.Serialization.XmlIgnoreAttribute()> _
	Public Items As New ArrayList

	Public Function AddContractor() As Contractor

		Dim New_Contractor As New Contractor
		Items.Add(New_Contractor)
		Return New_Contractor

	End Function

	Public Property Contractors() As Contractor()
		Get
			' An empty list gives bounds -1, producing a zero-length array instead of an error.
			Dim array(Items.Count - 1) As Contractor
			Items.CopyTo(array)
			Return array
		End Get
		Set(ByVal Value As Contractor())
			' Assigning replaces every item, and Nothing leaves the book empty.
			Items.Clear()
			If Not Value Is Nothing Then
				Dim item2 As Contractor
				For Each item2 In Value
					Items.Add(item2)
				Next item2
			End If
		End Set
	End Property


End Class
