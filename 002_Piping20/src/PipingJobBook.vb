''' <summary>
''' Keeps piping jobs in an untyped list and exposes them as a PipingJob array for XML
''' serialization, which skips the list itself; setting the array replaces the whole list, and
''' Nothing leaves it empty.
''' </summary>
Public Class PipingJobBook
	Inherits SerializableData

	<System.Xml.Serialization.XmlIgnoreAttribute()> _
	Public Items As New ArrayList

	Public Function AddPipingJob() As PipingJob

		Dim New_PipingJob As New PipingJob
		Items.Add(New_PipingJob)
		Return New_PipingJob

	End Function

	Public Property PipingJobs() As PipingJob()
		Get
			Dim array(Items.Count - 1) As PipingJob
			Items.CopyTo(array)
			Return array
		End Get
		Set(ByVal Value As PipingJob())
			Items.Clear()
			If Not Value Is Nothing Then
				Dim item2 As PipingJob
				For Each item2 In Value
					Items.Add(item2)
				Next item2
			End If
		End Set
	End Property


End Class
