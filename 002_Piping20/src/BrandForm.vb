''' <summary>
''' Stores one brand name in a text file under the user's local application data folder, with a
''' dialog for choosing it. GetBrand shows this form modally only when the file is missing, then
''' reads the file's first line. The OK handler writes the chosen combo item, and Load preselects
''' the stored brand when the form is reopened.
''' </summary>
Public Class BrandForm

    Shared Function GetFileName() As String
        Return System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData) & "\jalrarel_piping_2_0_brand.txt"
    End Function

    Shared Function GetBrand() As String
        Dim fileString As String = GetFileName()
        If Not System.IO.File.Exists(fileString) Then
            Dim brandForm As New BrandForm
            ' Modal. It returns once OK or the user closes the form, and no file may have been
            ' written.
            brandForm.ShowDialog()
        End If
        ' If the dialog closed without a choice, the file is still absent, the reader throws, the
        ' exception is swallowed and GetBrand returns Nothing.
        Try
            Dim stringReader As New System.IO.StreamReader(fileString)
            GetBrand = stringReader.ReadLine()
            stringReader.Close()
        Catch ex As Exception

        End Try
    End Function

    Private Sub mOkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mOkButton.Click
        ' With no brand picked, OK writes nothing and the dialog stays open.
        If mBrandCombo.SelectedItem Is Nothing Then Exit Sub
        Dim fileString As String = GetFileName()
        Try
            ' Opening by path overwrites any earlier brand rather than appending.
            Dim stringWriter As New System.IO.StreamWriter(fileString)
            stringWriter.WriteLine(mBrandCombo.SelectedItem)
            stringWriter.Close()
        Catch ex As Exception

        End Try

        ' Closing ends ShowDialog in GetBrand.
        Me.Close()
    End Sub

    Private Sub BrandForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim fileString As String = GetFileName()
        If System.IO.File.Exists(fileString) Then
            Try
                Dim stringReader As New System.IO.StreamReader(fileString)
                Dim brand As String = stringReader.ReadLine()
                stringReader.Close()
                Dim count As Integer = 0
                ' Matching is exact and case-sensitive; with duplicate items the last match wins,
                ' and with none nothing is selected.
                For Each item As String In mBrandCombo.Items
                    If item.Equals(brand) Then
                        mBrandCombo.SelectedIndex = count
                    End If
                    count = count + 1
                Next
            Catch ex As Exception

            End Try
        End If
    End Sub
End Class
