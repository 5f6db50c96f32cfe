''' <summary>
''' Looks values up in the program's XML tables (each read with its .xsd from the current
''' directory). The tables are kept in a Shared cache, so the many instances the line classes make
''' read each file once; a file written since it was read is read again.
''' </summary>
Public Class RPCalcXmlDataSet

    Private Shared ReadOnly cache As New Dictionary(Of String, DataSet)
    Private Shared ReadOnly cacheTimes As New Dictionary(Of String, Date)

    ''' <summary>The DataSet of an XML file read with its schema, from the cache.</summary>
    Friend Shared Function GetDataSet(ByVal strXmlFileName As String, ByVal strXsdFileName As String) As DataSet
        Dim appDirectory As String = System.Environment.CurrentDirectory
        Dim xmlPath As String = appDirectory & "\" & strXmlFileName
        Dim xsdPath As String = appDirectory & "\" & strXsdFileName
        Dim written As Date = File.GetLastWriteTimeUtc(xmlPath)
        SyncLock cache
            If Not cache.ContainsKey(xmlPath) OrElse cacheTimes(xmlPath) <> written Then
                Dim ds As New DataSet()
                ds.ReadXmlSchema(xsdPath)
                ds.ReadXml(xmlPath)
                cache(xmlPath) = ds
                cacheTimes(xmlPath) = written
            End If
            Return cache(xmlPath)
        End SyncLock
    End Function

    Private Function GetTable(ByVal strTableName As String, ByVal strXmlFileName As String, ByVal strXsdFileName As String) As DataTable
        Return GetDataSet(strXmlFileName, strXsdFileName).Tables(strTableName)
    End Function

    Private Shared Function Text(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value)
    End Function

    ''' <summary>Compares two keys as numbers where both are numeric, else as text.</summary>
    Private Shared Function CompareKeys(ByVal rowKey As String, ByVal keyValue As String) As Integer
        Dim a, b As Double
        If Double.TryParse(rowKey, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, a) AndAlso _
           Double.TryParse(keyValue, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, b) Then
            Return a.CompareTo(b)
        End If
        Return String.Compare(rowKey, keyValue, StringComparison.Ordinal)
    End Function

    ''' <summary>The value of column strFieldName in row intRow (0-based) of the table.</summary>
    Public Function FIT(ByVal intRow As Integer, ByVal strFieldName As String, ByVal strTableName As String, ByVal strXmlFileName As String, ByVal strXsdFileName As String) As Single
        Return CSng(GetTable(strTableName, strXmlFileName, strXsdFileName).Rows(intRow)(strFieldName))
    End Function

    ''' <summary>
    ''' The strReturnField of the row whose strKeyField equals strKeyValue, or "" when no row
    ''' matches.
    ''' </summary>
    Public Function RefrigCalc(ByVal strKeyField As String, ByVal strKeyValue As String, ByVal strReturnField As String, ByVal strTableName As String, ByVal strXmlFileName As String, ByVal strXsdFileName As String) As String
        For Each row As DataRow In GetTable(strTableName, strXmlFileName, strXsdFileName).Rows
            If CompareKeys(Text(row(strKeyField)), strKeyValue) = 0 Then Return Text(row(strReturnField))
        Next
        Return ""
    End Function

    ''' <summary>
    ''' With strCompare "LessThan": the strReturnField of the nearest row whose key is below
    ''' strKeyValue, or "" when there is none.
    ''' </summary>
    Public Function RefrigCalc(ByVal strCompare As String, ByVal strKeyField As String, ByVal strKeyValue As String, ByVal strReturnField As String, ByVal strTableName As String, ByVal strXmlFileName As String, ByVal strXsdFileName As String) As String
        Return RefrigTestCalc(strCompare, strKeyField, strKeyValue, strReturnField, strTableName, strXmlFileName, strXsdFileName, 0)
    End Function

    Public Function RefrigCalcAdd(ByVal strCompare As String, ByVal strKeyField As String, ByVal strKeyValue As String, ByVal strReturnField As String, ByVal strTableName As String, ByVal strXmlFileName As String, ByVal strXsdFileName As String) As String
        Return RefrigCalc(strCompare, strKeyField, strKeyValue, strReturnField, strTableName, strXmlFileName, strXsdFileName)
    End Function

    ''' <summary>
    ''' The strReturnField of the intRow-th row (0 = nearest) whose key is greater than
    ''' ("GreaterThan") or less than ("LessThan") strKeyValue, or "" when there are not that many.
    ''' </summary>
    Public Function RefrigTestCalc(ByVal strCompare As String, ByVal strKeyField As String, ByVal strKeyValue As String, ByVal strReturnField As String, ByVal strTableName As String, ByVal strXmlFileName As String, ByVal strXsdFileName As String, ByVal intRow As Integer) As String
        Dim sign As Integer = If(strCompare = "GreaterThan", 1, -1)
        Dim found As New List(Of DataRow)
        For Each row As DataRow In GetTable(strTableName, strXmlFileName, strXsdFileName).Rows
            If Math.Sign(CompareKeys(Text(row(strKeyField)), strKeyValue)) = sign Then found.Add(row)
        Next
        ' Nearest first: ascending keys above the value, descending keys below it.
        found.Sort(Function(a, b) sign * CompareKeys(Text(a(strKeyField)), Text(b(strKeyField))))
        If intRow >= found.Count Then Return ""
        Return Text(found(intRow)(strReturnField))
    End Function

    ''' <summary>
    ''' The strReturnField of the customer whose strKeyField equals strKeyValue, or "" when there
    ''' is no such customer.
    ''' </summary>
    Public Function CustomerLookUp(ByVal strKeyField As String, ByVal strKeyValue As String, ByVal strReturnField As String, ByVal strTableName As String, ByVal strXmlFileName As String, ByVal strXsdFileName As String) As String
        Return RefrigCalc(strKeyField, strKeyValue, strReturnField, strTableName, strXmlFileName, strXsdFileName)
    End Function

End Class
