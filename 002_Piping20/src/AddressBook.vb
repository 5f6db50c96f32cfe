''' <summary>
''' Address holds one contact's details as public strings. AddressBook keeps Address entries in an
''' ArrayList and serializes them through the Addresses array property, because the XML serializer
''' skips Items itself.
''' </summary>
Public Class Address
	Inherits SerializableData

	Public CustomerNumber As String
	Public CompanyName As String
	Public FirstName As String
	Public LastName As String
	Public Address1 As String
	Public Address2 As String
	Public City As String
	Public StateCountry As String
	Public PostalCode As String
	Public PhoneNumber As String
	Public FaxNumber As String
	Public EmailAddress As String

End Class


Public Class AddressBook
	Inherits SerializableData

	<System.Xml.Serialization.XmlIgnoreAttribute()> _
	Public Items As New ArrayList

	Public Function AddAddress() As Address

		Dim New_Address As New Address
		Items.Add(New_Address)
		Return New_Address

	End Function

	Public Property Addresses() As Address()
		Get
			' With no items the upper bound is -1, which gives an empty array.
			Dim array(Items.Count - 1) As Address
			Items.CopyTo(array)
			Return array
		End Get
		Set(ByVal Value As Address())
			' Setting replaces every entry, and a null value leaves the book empty.
			Items.Clear()
			If Not Value Is Nothing Then
				Dim item2 As Address
				For Each item2 In Value
					Items.Add(item2)
				Next item2
			End If
		End Set
	End Property


End Class
