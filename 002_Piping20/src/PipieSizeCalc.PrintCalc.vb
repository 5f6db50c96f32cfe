' Builds a plain-text refrigerant pipe sizing report from the form, saves it as
' ComfortPipingCalc.txt in the process's current directory, and then opens that file. Customer
' contact details come from DataLookUp.CustomerLookUp. Contractor details, input values and
' calculated results come from form-level fields, text boxes and labels. Every value is padded
' with spaces to a fixed width so the plain-text columns line up. The second result block is
' either the suction table or the discharge table, depending on which total length is positive,
' and warning texts from the separate line calculations are gathered at the end. PrintCalc reads
' result text boxes and labels as they stand, so the calculation that fills them must run first.
' It also pads RefrigerantType, SucOtherDescription and LiqOtherDescription in place, so they stay
' changed for later code.
Option Strict Off
Option Explicit On 
Imports System.IO

Partial Public Class PipieSizeCalc
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Assembles the report from top to bottom: the customer and contractor header, the paired
    ''' input summary, totals, the liquid line inputs, the liquid result table, the suction or
    ''' discharge block held in strText, and then warnings. The whole text is written in one
    ''' StreamWriter call. Padding follows two patterns. Header cells are padded on the right to 43
    ''' characters. Numeric cells are right-aligned in a short width and then left-aligned in a
    ''' wider one, so a value's digits end at a fixed column and the next cell starts at a fixed
    ''' column. A value longer than its width gets no padding and pushes later cells on that row to
    ''' the right.
    ''' </summary>
    Private Sub PrintCalc()

        ' strTemp collects padding spaces for the header blocks. It is reset to "" before each
        ' later use because the loops append to whatever it already holds.
        Dim strTemp As String
        Dim CustomerName As String
        Dim strFileText As String
        Dim FirstName As String
        Dim LastName As String
        Dim PrintName As String
        Dim intNumSpacePrint As Integer
        Dim TempNumSpacePrint As Integer
        Dim NameLength As String
        Dim EmailLength As String
        Dim OutDoorUnitMake As String
        Dim OutDoorUnitTonnage As String
        Dim OutDoorUnitModelNumber As String
        Dim InDoorUnitMake As String
        Dim InDoorUnitTonnage As String
        Dim InDoorUnitModelNumber As String
        Dim strSystemTypeDescription As String
        Dim strModelNumber As String
        Dim TempAddressLine2 As String
        Dim TempAddresLine1 As String
        Dim CustomerPhoneFaxLength As String
        Dim CustomerPhoneEmail As String
        Dim ContractorPhoneFax As String

        Dim CustomerCity As String
        Dim CustomerStateCountry As String
        Dim CustomerPostalCode As String
        Dim TempAddressLine3 As String
        Dim CustomerPhone As String
        Dim CustomerFax As String
        Dim CustomerEmail As String
        ' The directory is read once, here, and used for the write. The final Process.Start call
        ' passes only the bare file name, so both steps rely on the current directory not changing
        ' while the method runs.
        Dim strPath As String = System.Environment.CurrentDirectory
        Dim AddressTwoLength As String
        Dim AddressOneLength As String
        Dim CustMakeLength As String
        Dim RefTypeLength As String
        Dim TotalSystemChargeLength As String
        Dim TotAddRefLength As String
        Dim TotalAddOilLength As String
        Dim CompMakeModelNoLength As String
        Dim ContractorAddress2 As String
        Dim CustMessageFound As String
        Dim ContractorEmail As String
        Dim CustomerPhoneFax As String
        Dim CustomerPhoneEmailLength As String
        Dim CompSerialNoLength As String
        Dim Sn17Length As String
        Dim Sn18Length As String
        Dim Sn19Length As String
        Dim Sn20Length As String
        Dim Sn21Length As String
        Dim Sn22Length As String
        Dim Sn23Length As String
        Dim Sn25Length As String
        Dim strTemp1 As String
        Dim strTemp2 As String
        Dim strTemp3 As String
        Dim HgbLinTotFtLength As String
        Dim HgbElbow90LongLength As String
        Dim HgbElbow90ShortLength As String
        Dim HgbValveCheckLength As String
        Dim HgbValveSolenoidLength As String
        Dim Sn7Length As String
        Dim Sn8Length As String
        Dim Sn9Length As String
        Dim Sn10Length As String
        Dim Sn11Length As String
        Dim Sn13Count As String
        Dim Sn13Length As String
        Dim Sn15Count As String
        Dim Sn15Length As String
        Dim Sn16Length As String
        Dim s1Length As String
        Dim s1Count As String
        Dim sn9Count As String
        Dim Sn11Count As String
        Dim Sn21Count As String
        Dim sn17Count As String
        Dim sn18Count As String
        Dim sn19Count As String
        Dim Sn20Count As String
        Dim LiquidLineTotalDistristanceFtLength As String
        Dim LiquidLineTotalNominalLiquidLineSizeLength As String
        Dim LiquidLineTotalEquivalentLengthLength As String
        Dim LiquidLinePressureDropLiquidTemp70Length As String
        Dim LiquidLineStaticPressureDropLength As String
        Dim LiquidLineVelocityLength As String
        Dim RefrigerantLineWeightLength As String
        ' ts, and ts1, ts2, ts4, ts5, ts8, s3 and s4 below, start as "" so the padding after the
        ' suction/discharge choice still has a string to measure when neither branch assigns them.
        ' In that case they print as blank, space-filled cells in the right-hand column.
        Dim ts As String = ""
        Dim StrDeviceTwoName As String
        Dim max As Integer
        Dim LiqOtherDescriptionLength As String
        Dim LiqTotalPDLength As String
        Dim LiqMinSCLength As String
        Dim TotCapTonsLength As String
        Dim TotSizeODLength As String
        Dim TotEquivFtLength As String
        Dim TotPressureDropPsiLength As String
        Dim TotVelocityFpmLength As String
        Dim TotLbsLineLength As String
        Dim MinSizeODLength As String
        Dim MinRiserFtLength As String
        Dim MinPressureDropPsiLength As String
        Dim MinVelocityFpmLength As String
        Dim strText As String
        Dim LiqSizeODLength As String
        Dim LiqNominalTonsLength As String
        Dim LiqEquivFtLength As String
        Dim LiqPipePressureDropPsiLength As String
        Dim LiqStaticPressureDropPsiLength As String
        Dim LiqVelocityFpmLength As String
        Dim LiqRefrigerantLineIbsLength As String
        Dim Sn16Count As String
        Dim TotalMinCapacityTons As String
        Dim SuctionLineLength As String
        Dim strSectionOne As String
        Dim SucRiserText As String
        Dim TotSuctionPressureDropLength As String
        Dim TotSuctionVelocityLength As String
        Dim strWarningMessage As String
        Dim outPutFileName As String

        Dim ts1 As String = ""
        Dim ts2 As String = ""
        Dim ts3 As String
        Dim ts4 As String = ""
        Dim s3 As String = ""
        Dim s4 As String = ""
        Dim s5 As String

        Dim ts5 As String = ""
        Dim DisRiserText As String
        Dim DisMinPressureDropPsiLength As String
        Dim ts8 As String = ""
        Dim ts9 As String
        Dim DisMinSizeODLength As String
        Dim DisTotVelocityFpmLength As String
        Dim DisTotCapTonsLength As String

        Dim MinSuggestedSizeLength As String
        Dim MinSuggestedSize As String
        ' mln is an extra indent, in characters, added to every offset of the second
        ' reduced-capacity column pair. It is set to 13 only when lblverticalReduced is visible.
        Dim mln As Integer
        Dim mln1 As String

        Dim DisTotEquivFtLength As String
        Dim DisTotLbsLineLength As String
        Dim DisTotPressureDropPsiLength As String
        Dim DisTotSizeODLength As String
        Dim DisMinVelocityFpmLength As String
        Dim ts18 As String
        Dim ts19 As String
        Dim ts20 As String

        ' Each customer field is fetched by its own lookup. The lookup is keyed on
        ' "CustomerNumber" with the text of intCustomerNumber and names the wanted field together
        ' with the "Address" element and the Customer.xml / Customer.xsd pair. Eleven such lookups
        ' feed the left-hand customer column.
        CustomerName = DataLookUp.CustomerLookUp("CustomerNumber", intCustomerNumber.ToString, "CompanyName", "Address", "Customer.xml", "Customer.xsd")

        ' With Option Strict Off, the length stored as a String is converted to a number when it
        ' is compared with 43 and subtracted from 43, so the test is numeric, not textual. For
        ' example, a 12-character company name gets 43 - 12 = 31 spaces appended, making a
        ' 43-character cell, so the contractor company name on the same line starts at the 44th
        ' character.
        Dim templength0 As String = CStr(CustomerName.Length)

        ' A value of 43 characters or more is left as it is, so the contractor value follows it
        ' with no gap and starts further right on that line.
        If templength0 < 43 Then
            Dim printspaceNumber1 As Integer = 43 - templength0

            ' An unassigned strTemp compares equal to "" in Visual Basic, so the first pass sets a
            ' single space. Both branches give the same result, and after printspaceNumber1 passes
            ' strTemp holds exactly that many spaces.
            For intCount1 As Integer = 0 To printspaceNumber1 - 1
                If strTemp = "" Then
                    strTemp = " "
                Else
                    strTemp = strTemp & " "
                End If
            Next
            CustomerName = CustomerName & strTemp
        Else
            'Do not add any print space
        End If

        ' First and last name come from two separate lookups on the same customer number.
        FirstName = DataLookUp.CustomerLookUp("CustomerNumber", intCustomerNumber.ToString, "FirstName", "Address", "Customer.xml", "Customer.xsd")
        LastName = DataLookUp.CustomerLookUp("CustomerNumber", intCustomerNumber.ToString, "LastName", "Address", "Customer.xml", "Customer.xsd")
        ' The printed name is the first and last name joined by one space. If both parts are empty
        ' it is a single space, which is then padded to 43 like the other cells.
        PrintName = FirstName & " " & LastName

        Dim templength1 As String = CStr(PrintName.Length)
        strTemp = ""
        If templength1 < 43 Then

            Dim printspaceNumber As Integer = 43 - templength1

            For intCount As Integer = 0 To printspaceNumber - 1
                If strTemp = "" Then
                    strTemp = " "
                Else
                    strTemp = strTemp & " "
                End If
            Next
            PrintName = PrintName & strTemp
        Else
            'Do not add any print space
        End If

        TempAddresLine1 = DataLookUp.CustomerLookUp("CustomerNumber", intCustomerNumber.ToString, "Address1", "Address", "Customer.xml", "Customer.xsd")

        Dim templength2 As String = CStr(TempAddresLine1.Length)
        strTemp = ""
        If templength2 < 43 Then
            Dim printspaceNumber2 As Integer = 43 - templength2

            For intCount2 As Integer = 0 To printspaceNumber2 - 1
                If strTemp = "" Then
                    strTemp = " "
                Else
                    strTemp = strTemp & " "
                End If
            Next
            TempAddresLine1 = TempAddresLine1 & strTemp
        Else
            'Do not add any print space
        End If


        TempAddressLine2 = DataLookUp.CustomerLookUp("CustomerNumber", intCustomerNumber.ToString, "Address2", "Address", "Customer.xml", "Customer.xsd")
        Dim templength3 As String = CStr(TempAddressLine2.Length)
        strTemp = ""
        If templength3 < 43 Then

            Dim printspaceNumber3 As Integer = 43 - templength3

            For intCount3 As Integer = 0 To printspaceNumber3 - 1
                If strTemp = "" Then
                    strTemp = " "
                Else
                    strTemp = strTemp & " "
                End If
            Next
            TempAddressLine2 = TempAddressLine2 & strTemp
        Else
            'Do not add any print space
        End If

        ' City, state/country and postal code are looked up separately and joined into one report
        ' line below.
        CustomerCity = DataLookUp.CustomerLookUp("CustomerNumber", intCustomerNumber.ToString, "City", "Address", "Customer.xml", "Customer.xsd")
        CustomerStateCountry = DataLookUp.CustomerLookUp("CustomerNumber", intCustomerNumber.ToString, "StateCountry", "Address", "Customer.xml", "Customer.xsd")
        CustomerPostalCode = DataLookUp.CustomerLookUp("CustomerNumber", intCustomerNumber.ToString, "PostalCode", "Address", "Customer.xml", "Customer.xsd")
        ' The line takes the shape "City,State Postal": a comma with no space after it, then one
        ' space before the postal code. A 10-character city, a 2-character state and a 5-character
        ' postal code give 10 + 1 + 2 + 1 + 5 = 19 characters, so 24 padding spaces follow. The
        ' contractor side of the report builds the same shape from strCity, strStateCountry and
        ' strPostalCode.
        TempAddressLine3 = CustomerCity & "," & CustomerStateCountry & " " & CustomerPostalCode

        Dim templength4 As String = CStr(TempAddressLine3.Length)
        strTemp = ""
        If templength4 < 43 Then
            Dim printspaceNumber4 As Integer = 43 - templength4

            For intCount4 As Integer = 0 To printspaceNumber4 - 1
                If strTemp = "" Then
                    strTemp = " "
                Else
                    strTemp = strTemp & " "
                End If
            Next
            TempAddressLine3 = TempAddressLine3 & strTemp
        Else
            'Do not add any print space
        End If


        ' Phone and fax are not padded on their own. They are first combined into
        ' CustomerPhoneFax, and the padding is applied to the combined text.
        CustomerPhone = DataLookUp.CustomerLookUp("CustomerNumber", intCustomerNumber.ToString, "PhoneNumber", "Address", "Customer.xml", "Customer.xsd")
        CustomerFax = DataLookUp.CustomerLookUp("CustomerNumber", intCustomerNumber.ToString, "FaxNumber", "Address", "Customer.xml", "Customer.xsd")
        CustomerEmail = DataLookUp.CustomerLookUp("CustomerNumber", intCustomerNumber.ToString, "EmailAddress", "Address", "Customer.xml", "Customer.xsd")

        ' The customer email is padded to 43 characters so ContractorEmail follows it in the
        ' right-hand column of the last header line.
        Dim templength5 As String = CStr(CustomerEmail.Length)
        strTemp = ""
        If templength5 < 43 Then
            Dim printspaceNumber5 As Integer = 43 - templength5

            For intCount5 As Integer = 0 To printspaceNumber5 - 1
                If strTemp = "" Then
                    strTemp = " "
                Else
                    strTemp = strTemp & " "
                End If
            Next
            CustomerEmail = CustomerEmail & strTemp
        Else
            'Do not add any print space
        End If

        ' When strAddress2 is Nothing it also compares equal to "", so ContractorAddress2 receives
        ' an empty string rather than Nothing.
        If strAddress2 = "" Then
            ContractorAddress2 = ""
        Else
            ContractorAddress2 = strAddress2
        End If

        ' The contractor phone/fax text is built from four cases. Phone only gives the phone
        ' number. Fax only gives ten spaces, the fax number and " Fax". Both give the phone, two
        ' spaces, the fax and " Fax". Neither gives "". For example, "555-0100" with "555-0199"
        ' becomes "555-0100  555-0199 Fax".
        If strPhoneNumber = "" Then
            ContractorPhoneFax = ""
        Else
            ContractorPhoneFax = strPhoneNumber
        End If
        If ContractorPhoneFax = "" Then
            If strFaxNumber = "" Then
                ContractorPhoneFax = ""
            Else
                ContractorPhoneFax = "          " & strFaxNumber & " Fax"
            End If
        Else
            If strFaxNumber = "" Then
                ContractorPhoneFax = ContractorPhoneFax
            Else
                ContractorPhoneFax = ContractorPhoneFax & "  " & strFaxNumber & " Fax"
            End If
        End If
        ' The customer phone/fax text follows the same four cases, except that a fax-only entry is
        ' indented by nine spaces instead of ten. The result is then padded to 43 so the
        ' contractor phone/fax starts in the right-hand column.
        If CustomerPhone = "" Then
            CustomerPhoneFax = ""
        Else
            CustomerPhoneFax = CustomerPhone
        End If
        If CustomerPhoneFax = "" Then
            If CustomerFax = "" Then
                CustomerPhoneFax = ""
            Else
                CustomerPhoneFax = "         " & CustomerFax & " Fax"
            End If
        Else
            If CustomerFax = "" Then
                CustomerPhoneFax = CustomerPhoneFax
            Else
                CustomerPhoneFax = CustomerPhoneFax & "  " & CustomerFax & " Fax"
            End If
        End If
        ' The combined length again goes through a String and is compared numerically. A
        ' 22-character phone-plus-fax text gets 21 trailing spaces.
        CustomerPhoneFaxLength = CStr(CustomerPhoneFax.Length)
        strTemp = ""
        If CustomerPhoneFaxLength < 43 Then
            Dim printspaceNumber As Integer = 43 - CustomerPhoneFaxLength

            For intCount As Integer = 0 To printspaceNumber - 1
                If strTemp = "" Then
                    strTemp = " "
                Else
                    strTemp = strTemp & " "
                End If
            Next
            CustomerPhoneFax = CustomerPhoneFax & strTemp
        Else
            'Do not add any print space
        End If

        ' Either branch yields a non-Nothing string: an empty or Nothing address gives "", and
        ' appending "" leaves any other value unchanged.
        If strEmailAddress = "" Then
            ContractorEmail = ""
        Else
            ContractorEmail = strEmailAddress & ""
        End If

        ' Suction takes precedence. When sngSn17 is positive, the discharge figures are not used
        ' even if sngSn26 is also positive. If neither is positive, neither branch runs,
        ' strSectionOne and strText stay unassigned and the right-hand column values stay empty.
        If sngSn17 > 0 Then
            ' s4, ts1, ts2, ts4, ts5, ts and ts8 carry the suction inputs into the right-hand
            ' column of the summary rows, in print order: total length, long elbows, short elbows,
            ' check valves, solenoid/globe valves, vertical riser and psi loss. s3 carries the
            ' suction "Other" description.
            strSectionOne = "SUCTION LINE:"
            s4 = sngSn17.ToString
            ts1 = sngSn18.ToString
            ts2 = sngSn19.ToString
            ts4 = sngSn21.ToString
            ts5 = sngSn22.ToString
            ts = sngSn23.ToString
            s3 = SucOtherDescription
            ts8 = sngSn25.ToString

            ' When the minimum capacity box is empty, the total capacity is printed as the minimum
            ' as well, so the "Minimum Capacity/Tons" figure is blank only when both boxes are
            ' empty.
            If txtSucMinCapcityTons.Text = "" Then
                TotalMinCapacityTons = txtSucTotalCapTons.Text
            Else
                TotalMinCapacityTons = txtSucMinCapcityTons.Text
            End If

            If sngSn23 > 0 Then
                SucRiserText = "[For single suction riser]"
            Else
                SucRiserText = "Riser Data"
            End If

            'Gross Capacity===============================
            TotCapTonsLength = txtSucTotalCapTons.Text
            ' Each table cell is built in two steps: it is right-aligned in 5 characters, then
            ' padded on the right to 11, matching the 11-character "_____      " groups of the
            ' header. For example, "1.25" becomes " 1.25" and then " 1.25      ". "12.500" skips
            ' the first step and gets 5 trailing spaces. A value of 11 or more characters gets no
            ' padding and shifts the rest of its row. This capacity cell is printed in the
            ' capacity line, not in the table.
            If TotCapTonsLength.Length < 5 Then
                Dim TotCapTonsPrintSpace As Integer = 5 - TotCapTonsLength.Length
                strTemp1 = InsertPrintSpace(TotCapTonsPrintSpace)
                TotCapTonsLength = strTemp1 & TotCapTonsLength
            End If
            If TotCapTonsLength.Length < 11 Then
                Dim TotCapTonsPrintSpace As Integer = 11 - TotCapTonsLength.Length
                strTemp1 = InsertPrintSpace(TotCapTonsPrintSpace)
                TotCapTonsLength = TotCapTonsLength & strTemp1
            End If
            ' This cell and the eight after it, from total size O/D to minimum velocity, are
            ' joined in that order to form the single data row under the nine-column "Full
            ' Capacity" header.
            TotSizeODLength = txtSucTotSizeOD.Text
            If TotSizeODLength.Length < 5 Then
                Dim TotSizeODPrintSpace As Integer = 5 - TotSizeODLength.Length
                strTemp1 = InsertPrintSpace(TotSizeODPrintSpace)
                TotSizeODLength = strTemp1 & TotSizeODLength
            End If
            If TotSizeODLength.Length < 11 Then
                Dim TotSizeODPrintSpace As Integer = 11 - TotSizeODLength.Length
                strTemp1 = InsertPrintSpace(TotSizeODPrintSpace)
                TotSizeODLength = TotSizeODLength & strTemp1
            End If
            TotEquivFtLength = txtSucTotEquivFt.Text
            If TotEquivFtLength.Length < 5 Then
                Dim TotEquivFtPrintSpace As Integer = 5 - TotEquivFtLength.Length
                strTemp1 = InsertPrintSpace(TotEquivFtPrintSpace)
                TotEquivFtLength = strTemp1 & TotEquivFtLength
            End If
            If TotEquivFtLength.Length < 11 Then
                Dim TotEquivFtPrintSpace As Integer = 11 - TotEquivFtLength.Length
                strTemp1 = InsertPrintSpace(TotEquivFtPrintSpace)
                TotEquivFtLength = TotEquivFtLength & strTemp1
            End If
            TotPressureDropPsiLength = txtSucTotPressureDropPsi.Text
            If TotPressureDropPsiLength.Length < 5 Then
                Dim TotPressureDropPsiPrintSpace As Integer = 5 - TotPressureDropPsiLength.Length
                strTemp1 = InsertPrintSpace(TotPressureDropPsiPrintSpace)
                TotPressureDropPsiLength = strTemp1 & TotPressureDropPsiLength
            End If
            If TotPressureDropPsiLength.Length < 11 Then
                Dim TotPressureDropPsiPrintSpace As Integer = 11 - TotPressureDropPsiLength.Length
                strTemp1 = InsertPrintSpace(TotPressureDropPsiPrintSpace)
                TotPressureDropPsiLength = TotPressureDropPsiLength & strTemp1
            End If
            TotVelocityFpmLength = txtSucTotVelocityFpm.Text
            If TotVelocityFpmLength.Length < 5 Then
                Dim TotVelocityFpmPrintSpace As Integer = 5 - TotVelocityFpmLength.Length
                strTemp1 = InsertPrintSpace(TotVelocityFpmPrintSpace)
                TotVelocityFpmLength = strTemp1 & TotVelocityFpmLength
            End If
            If TotVelocityFpmLength.Length < 11 Then
                Dim TotVelocityFpmPrintSpace As Integer = 11 - TotVelocityFpmLength.Length
                strTemp1 = InsertPrintSpace(TotVelocityFpmPrintSpace)
                TotVelocityFpmLength = TotVelocityFpmLength & strTemp1
            End If
            TotLbsLineLength = txtSucTotLbsLine.Text
            If TotLbsLineLength.Length < 5 Then
                Dim TotLbsLineLengthPrintSpace As Integer = 5 - TotLbsLineLength.Length
                strTemp1 = InsertPrintSpace(TotLbsLineLengthPrintSpace)
                TotLbsLineLength = strTemp1 & TotLbsLineLength
            End If
            If TotLbsLineLength.Length < 11 Then
                Dim TotLbsLineLengthPrintSpace As Integer = 11 - TotLbsLineLength.Length
                strTemp1 = InsertPrintSpace(TotLbsLineLengthPrintSpace)
                TotLbsLineLength = TotLbsLineLength & strTemp1
            End If
            MinSizeODLength = txtSucMinSizeOD.Text
            If MinSizeODLength.Length < 5 Then
                Dim MinSizeODLengthPrintSpace As Integer = 5 - MinSizeODLength.Length
                strTemp1 = InsertPrintSpace(MinSizeODLengthPrintSpace)
                MinSizeODLength = strTemp1 & MinSizeODLength
            End If
            If MinSizeODLength.Length < 11 Then
                Dim MinSizeODLengthPrintSpace As Integer = 11 - MinSizeODLength.Length
                strTemp1 = InsertPrintSpace(MinSizeODLengthPrintSpace)
                MinSizeODLength = MinSizeODLength & strTemp1
            End If
            MinRiserFtLength = txtSucMinRiserFt.Text
            If MinRiserFtLength.Length < 5 Then
                Dim MinRiserFtLengthPrintSpace As Integer = 5 - MinRiserFtLength.Length
                strTemp1 = InsertPrintSpace(MinRiserFtLengthPrintSpace)
                MinRiserFtLength = strTemp1 & MinRiserFtLength
            End If
            If MinRiserFtLength.Length < 11 Then
                Dim MinRiserFtLengthPrintSpace As Integer = 11 - MinRiserFtLength.Length
                strTemp1 = InsertPrintSpace(MinRiserFtLengthPrintSpace)
                MinRiserFtLength = MinRiserFtLength & strTemp1
            End If
            ' The P/D and velocity in the vertical half of the row come from the at-total-capacity
            ' text boxes. txtSucMinPressureDropPsi and txtSucMinVelocityFpm are used only in the
            ' reduced-capacity line further down.
            MinPressureDropPsiLength = txtPressureDropAtTotalCapacity.Text
            If MinPressureDropPsiLength.Length < 5 Then
                Dim MinPressureDropPsiLengthPrintSpace As Integer = 5 - MinPressureDropPsiLength.Length
                strTemp1 = InsertPrintSpace(MinPressureDropPsiLengthPrintSpace)
                MinPressureDropPsiLength = strTemp1 & MinPressureDropPsiLength
            End If
            If MinPressureDropPsiLength.Length < 11 Then
                Dim MinPressureDropPsiLengthPrintSpace As Integer = 11 - MinPressureDropPsiLength.Length
                strTemp1 = InsertPrintSpace(MinPressureDropPsiLengthPrintSpace)
                MinPressureDropPsiLength = MinPressureDropPsiLength & strTemp1
            End If
            MinVelocityFpmLength = txtVerticalVelocityAtTotalCapacity.Text
            If MinVelocityFpmLength.Length < 5 Then
                Dim MinVelocityFpmLengthPrintSpace As Integer = 5 - MinVelocityFpmLength.Length
                strTemp1 = InsertPrintSpace(MinVelocityFpmLengthPrintSpace)
                MinVelocityFpmLength = strTemp1 & MinVelocityFpmLength
            End If
            If MinVelocityFpmLength.Length < 11 Then
                Dim MinVelocityFpmLengthPrintSpace As Integer = 11 - MinVelocityFpmLength.Length
                strTemp1 = InsertPrintSpace(MinVelocityFpmLengthPrintSpace)
                MinVelocityFpmLength = MinVelocityFpmLength & strTemp1
            End If
            'Vertical section size
            MinSuggestedSize = ""
            ' The vertical section size is printed only while its label is visible. Otherwise the
            ' heading line ends right after "Vertical Section: ".
            If lblSucMinSuggestedSize.Visible = True Then
                MinSuggestedSize = lblSucMinSuggestedSize.Text
            End If

            ' The gap after the horizontal label is 34 minus its length, so the vertical section
            ' heading starts in the same column whatever the horizontal label says.
            strText = "SUCTION LINE:         " _
            & vbCrLf & "*Total Capacity/Tons =  " & TotCapTonsLength & "Minimum Capacity/Tons =  " & TotalMinCapacityTons & vbCrLf _
            & vbCrLf & "Horizontal Section : " & lblSucSuggestedLine.Text & InsertPrintSpace(34 - lblSucSuggestedLine.Text.Length) & "Vertical Section: " & MinSuggestedSize & vbCrLf

            ' The header lines are fixed text. Each underline group is 5 underscores followed by 6
            ' spaces, the same 11 characters that every padded data cell below occupies.
            strText = strText & vbCrLf & "Full Capacity: " & vbCrLf _
            & "Size       Equiv.      P/D        Vel.      Lbs.-       Size       Riser      P/D        Vel." & vbCrLf _
            & "O/D          ft.       psi        fpm       Line        O/D         ft.       psi        fpm" & vbCrLf _
            & "_____      _____      _____      _____      _____      _____      _____      _____      _____ " & vbCrLf _
            & TotSizeODLength _
            & TotEquivFtLength _
            & TotPressureDropPsiLength _
            & TotVelocityFpmLength _
            & TotLbsLineLength _
            & MinSizeODLength _
            & MinRiserFtLength _
            & MinPressureDropPsiLength _
            & MinVelocityFpmLength _
            & vbCrLf
            ''Red capacity=========================
            If lblverticalReduced.Visible = True Then
                ' Because mln is added to every offset of the second pair (headers, units,
                ' underlines and values), changing it moves that whole pair left or right
                ' together.
                mln = 13
                ' s5, ts3, ts9, ts19 and mln1 are assigned only here. If Label3 is visible while
                ' lblverticalReduced is not, they are still unassigned and concatenate as empty
                ' text, so only the "Red. P/D2" pair prints, and it has no "Reduced Capacity:"
                ' heading.
                s5 = "Reduced Capacity: " & vbCrLf
                ts3 = InsertPrintSpace(20 + mln) & "Red. P/D1" & InsertPrintSpace(4) & "Red. Vel."
                ts9 = InsertPrintSpace(28 + mln) & "psi" & InsertPrintSpace(8) & "fpm"
                ts19 = InsertPrintSpace(26 + mln) & "_____" & InsertPrintSpace(6) & "_____"

                TotSuctionPressureDropLength = txtSucMinPressureDropPsi.Text
                TotSuctionVelocityLength = txtSucMinVelocityFpm.Text
                ' mln1 right-aligns the reduced pressure drop so that its last character lands 27
                ' + 4 + 13 = 44 characters after the end of the first pair. It then right-aligns
                ' the velocity 11 characters further on. For example, "0.85" gets 27 - 4 + 4 + 13
                ' = 40 leading spaces, and "1200" gets 11 - 4 = 7.
                mln1 = InsertPrintSpace(27 - TotSuctionPressureDropLength.Length + 4 + mln) & TotSuctionPressureDropLength & InsertPrintSpace(11 - TotSuctionVelocityLength.Length) & TotSuctionVelocityLength
            End If
            ' Label3 gates the whole reduced-capacity block. While it is hidden, nothing prepared
            ' above is printed, even if lblverticalReduced is visible.
            If Label3.Visible = True Then
                ' In the first pair, the reduced pressure drop is right-aligned to end at
                ' character 27 and the velocity to end 11 characters later, at 38. The 22-space
                ' indent before the underlines puts "_____" exactly over the pressure-drop cell.
                strText = strText & s5 & InsertPrintSpace(20) & "Red. P/D2" & InsertPrintSpace(4) & "Red. Vel." & ts3 & vbCrLf _
                        & InsertPrintSpace(23) & "psi" & InsertPrintSpace(8) & "fpm" & ts9 & vbCrLf _
                        & InsertPrintSpace(22) & "_____" & InsertPrintSpace(6) & "_____" & ts19 & vbCrLf _
                        & InsertPrintSpace(27 - txtSucReducedPressureDropPsi.Text.Length) & txtSucReducedPressureDropPsi.Text _
                        & InsertPrintSpace(11 - txtSucReducedVelocityFpm.Text.Length) & txtSucReducedVelocityFpm.Text _
                        & mln1 & vbCrLf
            End If
            ' The capacity-loss text is appended without a trailing line break. The report adds
            ' the break after strText.
            strText = strText & vbCrLf & "Capacity loss due to suction line pressure drop-Gross btuh = " & txtSucTotGrossCapcityLoss.Text
        Else
            ' The discharge figures are used only when the suction total length is not positive.
            If sngSn26 > 0 Then
                ' The right-hand summary values are mapped the same way as for suction, this time
                ' from the discharge inputs sngSn26 to sngSn34, with s3 taking
                ' DisOtherDescription.
                strSectionOne = "DISCHARGE LINE:"
                s4 = sngSn26.ToString
                ts1 = sngSn27.ToString
                ts2 = sngSn28.ToString
                ts4 = sngSn30.ToString
                ts5 = sngSn31.ToString
                ts = sngSn32.ToString
                s3 = DisOtherDescription
                ts8 = sngSn34.ToString
                ' As for suction, an empty minimum capacity falls back to the total capacity text.
                If txtDisMinCapcityTons.Text = "" Then
                    TotalMinCapacityTons = txtDisTotalCapTons.Text
                Else
                    TotalMinCapacityTons = txtDisMinCapcityTons.Text
                End If

                ' DisRiserText is the riser note printed in the discharge heading.
                If sngSn32 > 0 Then
                    DisRiserText = "[For single discharge riser]"
                Else
                    DisRiserText = "Riser Data"
                End If

                'Gross Capacity===============================
                DisTotCapTonsLength = txtDisTotalCapTons.Text
                ' This uses the same 5-then-11 layout as the suction table. ts9 holds the riser-ft
                ' cell here, whereas the suction branch uses ts9 for a header row.
                If DisTotCapTonsLength.Length < 5 Then
                    ' For example, a capacity text of "3" becomes "    3" and then "    3      ",
                    ' 11 characters, ahead of the "Minimum Capacity/Tons" label.
                    Dim DisTotCapTonsLengthPrintSpace As Integer = 5 - DisTotCapTonsLength.Length
                    strTemp1 = InsertPrintSpace(DisTotCapTonsLengthPrintSpace)
                    DisTotCapTonsLength = strTemp1 & DisTotCapTonsLength
                End If
                If DisTotCapTonsLength.Length < 11 Then
                    Dim DisTotCapTonsLengthPrintSpace As Integer = 11 - DisTotCapTonsLength.Length
                    strTemp1 = InsertPrintSpace(DisTotCapTonsLengthPrintSpace)
                    DisTotCapTonsLength = DisTotCapTonsLength & strTemp1
                End If
                ' The discharge table cells repeat the suction layout: each is right-aligned in 5
                ' and padded to 11, and they are joined in the same nine-column order.
                DisTotSizeODLength = txtDisTotSizeOD.Text
                If DisTotSizeODLength.Length < 5 Then
                    Dim DisTotSizeODLengthPrintSpace As Integer = 5 - DisTotSizeODLength.Length
                    strTemp1 = InsertPrintSpace(DisTotSizeODLengthPrintSpace)
                    DisTotSizeODLength = strTemp1 & DisTotSizeODLength
                End If
                If DisTotSizeODLength.Length < 11 Then
                    Dim DisTotSizeODLengthPrintSpace As Integer = 11 - DisTotSizeODLength.Length
                    strTemp1 = InsertPrintSpace(DisTotSizeODLengthPrintSpace)
                    DisTotSizeODLength = DisTotSizeODLength & strTemp1
                End If
                DisTotEquivFtLength = txtDisTotEquivFt.Text
                If DisTotEquivFtLength.Length < 5 Then
                    Dim DisTotEquivFtLengthPrintSpace As Integer = 5 - DisTotEquivFtLength.Length
                    strTemp1 = InsertPrintSpace(DisTotEquivFtLengthPrintSpace)
                    DisTotEquivFtLength = strTemp1 & DisTotEquivFtLength
                End If
                If DisTotEquivFtLength.Length < 11 Then
                    Dim DisTotEquivFtLengthPrintSpace As Integer = 11 - DisTotEquivFtLength.Length
                    strTemp1 = InsertPrintSpace(DisTotEquivFtLengthPrintSpace)
                    DisTotEquivFtLength = DisTotEquivFtLength & strTemp1
                End If
                DisTotPressureDropPsiLength = txtDisTotPressureDropPsi.Text
                If DisTotPressureDropPsiLength.Length < 5 Then
                    Dim DisTotPressureDropPsiLengthPrintSpace As Integer = 5 - DisTotPressureDropPsiLength.Length
                    strTemp1 = InsertPrintSpace(DisTotPressureDropPsiLengthPrintSpace)
                    DisTotPressureDropPsiLength = strTemp1 & DisTotPressureDropPsiLength
                End If
                If DisTotPressureDropPsiLength.Length < 11 Then
                    Dim DisTotPressureDropPsiLengthPrintSpace As Integer = 11 - DisTotPressureDropPsiLength.Length
                    strTemp1 = InsertPrintSpace(DisTotPressureDropPsiLengthPrintSpace)
                    DisTotPressureDropPsiLength = DisTotPressureDropPsiLength & strTemp1
                End If
                DisTotVelocityFpmLength = txtDisTotVelocityFpm.Text
                If DisTotVelocityFpmLength.Length < 5 Then
                    Dim DisTotVelocityFpmLengthPrintSpace As Integer = 5 - DisTotVelocityFpmLength.Length
                    strTemp1 = InsertPrintSpace(DisTotVelocityFpmLengthPrintSpace)
                    DisTotVelocityFpmLength = strTemp1 & DisTotVelocityFpmLength
                End If
                If DisTotVelocityFpmLength.Length < 11 Then
                    Dim DisTotVelocityFpmLengthPrintSpace As Integer = 11 - DisTotVelocityFpmLength.Length
                    strTemp1 = InsertPrintSpace(DisTotVelocityFpmLengthPrintSpace)
                    DisTotVelocityFpmLength = DisTotVelocityFpmLength & strTemp1
                End If
                DisTotLbsLineLength = txtDisTotLbsLine.Text
                If DisTotLbsLineLength.Length < 5 Then
                    Dim DisTotLbsLineLengthPrintSpace As Integer = 5 - DisTotLbsLineLength.Length
                    strTemp1 = InsertPrintSpace(DisTotLbsLineLengthPrintSpace)
                    DisTotLbsLineLength = strTemp1 & DisTotLbsLineLength
                End If
                If DisTotLbsLineLength.Length < 11 Then
                    Dim DisTotLbsLineLengthPrintSpace As Integer = 11 - DisTotLbsLineLength.Length
                    strTemp1 = InsertPrintSpace(DisTotLbsLineLengthPrintSpace)
                    DisTotLbsLineLength = DisTotLbsLineLength & strTemp1
                End If
                DisMinSizeODLength = txtDisMinSizeOD.Text
                If DisMinSizeODLength.Length < 5 Then
                    Dim DisMinSizeODLengthPrintSpace As Integer = 5 - DisMinSizeODLength.Length
                    strTemp1 = InsertPrintSpace(DisMinSizeODLengthPrintSpace)
                    DisMinSizeODLength = strTemp1 & DisMinSizeODLength
                End If
                If DisMinSizeODLength.Length < 11 Then
                    Dim DisMinSizeODLengthPrintSpace As Integer = 11 - DisMinSizeODLength.Length
                    strTemp1 = InsertPrintSpace(DisMinSizeODLengthPrintSpace)
                    DisMinSizeODLength = DisMinSizeODLength & strTemp1
                End If
                ts9 = txtDisMinRiserFt.Text
                If ts9.Length < 5 Then
                    Dim ts9PrintSpace As Integer = 5 - ts9.Length
                    strTemp1 = InsertPrintSpace(ts9PrintSpace)
                    ts9 = strTemp1 & ts9
                End If
                If ts9.Length < 11 Then
                    Dim ts9PrintSpace As Integer = 11 - ts9.Length
                    strTemp1 = InsertPrintSpace(ts9PrintSpace)
                    ts9 = ts9 & strTemp1
                End If
                DisMinPressureDropPsiLength = txtDisMinPressureDropPsi.Text
                If DisMinPressureDropPsiLength.Length < 5 Then
                    Dim DisMinPressureDropPsiLengthPrintSpace As Integer = 5 - DisMinPressureDropPsiLength.Length
                    strTemp1 = InsertPrintSpace(DisMinPressureDropPsiLengthPrintSpace)
                    DisMinPressureDropPsiLength = strTemp1 & DisMinPressureDropPsiLength
                End If
                If DisMinPressureDropPsiLength.Length < 11 Then
                    Dim DisMinPressureDropPsiLengthPrintSpace As Integer = 11 - DisMinPressureDropPsiLength.Length
                    strTemp1 = InsertPrintSpace(DisMinPressureDropPsiLengthPrintSpace)
                    DisMinPressureDropPsiLength = DisMinPressureDropPsiLength & strTemp1
                End If
                DisMinVelocityFpmLength = txtDisMinVelocityFpm.Text
                If DisMinVelocityFpmLength.Length < 5 Then
                    Dim DisMinVelocityFpmLengthPrintSpace As Integer = 5 - DisMinVelocityFpmLength.Length
                    strTemp1 = InsertPrintSpace(DisMinVelocityFpmLengthPrintSpace)
                    DisMinVelocityFpmLength = strTemp1 & DisMinVelocityFpmLength
                End If
                If DisMinVelocityFpmLength.Length < 11 Then
                    Dim DisMinVelocityFpmLengthPrintSpace As Integer = 11 - DisMinVelocityFpmLength.Length
                    strTemp1 = InsertPrintSpace(DisMinVelocityFpmLengthPrintSpace)
                    DisMinVelocityFpmLength = DisMinVelocityFpmLength & strTemp1
                End If

                ' The discharge heading shows DisRiserText and the full-capacity velocity
                ' unpadded, and it prints no separate "Full Capacity" title. The block ends
                ' without a line break; the report supplies one after strText.
                strText = "DISCHARGE LINE:         " & DisRiserText _
                & vbCrLf & "Vel. at Full Cap. - fpm: " & txtDisTotVelocityFpm.Text _
                & vbCrLf & "*Total Capacity/Tons =  " & DisTotCapTonsLength _
                & "              Minimum Capacity/Tons =  " & TotalMinCapacityTons & vbCrLf _
                & vbCrLf & "Size       Equiv.      P/D        Vel.      Lbs.-       Size       Riser      P/D        Vel." & vbCrLf _
                & "O/D          ft.       psi        fpm       Line        O/D         ft.       psi        fpm" & vbCrLf _
                & "_____      _____      _____      _____      _____      _____      _____      _____      _____ " & vbCrLf _
                & DisTotSizeODLength _
                & DisTotEquivFtLength _
                & DisTotPressureDropPsiLength _
                & DisTotVelocityFpmLength _
                & DisTotLbsLineLength _
                & DisMinSizeODLength _
                & ts9 _
                & DisMinPressureDropPsiLength _
                & DisMinVelocityFpmLength
            End If
        End If
        HgbLinTotFtLength = sngHgbLinTotFt.ToString
        If HgbLinTotFtLength.Length < 3 Then
            Dim HgbLinTotFtLengthPrintSpace As Integer = 3 - HgbLinTotFtLength.Length
            strTemp1 = InsertPrintSpace(HgbLinTotFtLengthPrintSpace)
            HgbLinTotFtLength = strTemp1 & HgbLinTotFtLength
        End If

        HgbElbow90LongLength = sngHgbElbow90Long.ToString
        If HgbElbow90LongLength.Length < 3 Then
            Dim HgbElbow90LongLengthPrintSpace As Integer = 3 - HgbElbow90LongLength.Length
            strTemp1 = InsertPrintSpace(HgbElbow90LongLengthPrintSpace)
            HgbElbow90LongLength = strTemp1 & HgbElbow90LongLength
        End If

        HgbElbow90ShortLength = sngHgbElbow90Short.ToString
        If HgbElbow90ShortLength.Length < 3 Then
            Dim HgbElbow90ShortLengthPrintSpace As Integer = 3 - HgbElbow90ShortLength.Length
            strTemp1 = InsertPrintSpace(HgbElbow90ShortLengthPrintSpace)
            HgbElbow90ShortLength = strTemp1 & HgbElbow90ShortLength
        End If

        HgbValveCheckLength = sngHgbValveCheck.ToString
        If HgbValveCheckLength.Length < 3 Then
            Dim HgbValveCheckLengthPrintSpace As Integer = 3 - HgbValveCheckLength.Length
            strTemp1 = InsertPrintSpace(HgbValveCheckLengthPrintSpace)
            HgbValveCheckLength = strTemp1 & HgbValveCheckLength
        End If

        HgbValveSolenoidLength = sngHgbValveSolenoid.ToString
        If HgbValveSolenoidLength.Length < 3 Then
            Dim HgbValveSolenoidLengthPrintSpace As Integer = 3 - HgbValveSolenoidLength.Length
            strTemp1 = InsertPrintSpace(HgbValveSolenoidLengthPrintSpace)
            HgbValveSolenoidLength = strTemp1 & HgbValveSolenoidLength
        End If

        ' RefrigerantType is not a local variable, so this padding stays on it after the method
        ' returns. It is right-aligned in 6 and then padded to 11, so a later call finds it
        ' already at least 11 characters long and adds nothing. For example, "R410A" becomes "
        ' R410A" and then " R410A     ".
        If RefrigerantType.Length < 6 Then
            Dim RefrigerantTypesPrintSpace As Integer = 6 - RefrigerantType.Length
            strTemp1 = InsertPrintSpace(RefrigerantTypesPrintSpace)
            RefrigerantType = strTemp1 & RefrigerantType
        End If
        ' RefTypeLength holds the length as text. Option Strict Off converts it back to a number
        ' for the comparison and the subtraction.
        RefTypeLength = RefrigerantType.Length
        strTemp = ""
        If RefTypeLength < 11 Then
            Dim printspaceNumber As Integer = 11 - RefTypeLength

            For intCount As Integer = 0 To printspaceNumber - 1
                If strTemp = "" Then
                    strTemp = " "
                Else
                    strTemp = strTemp & " "
                End If
            Next
            RefrigerantType = RefrigerantType & strTemp
        End If

        ' Sn7Length receives sngSn2, the total capacity printed in the left column. Left-column
        ' values are right-aligned in 3 and padded to 8 so the right-hand label that follows
        ' starts at a fixed position. For example, a value of 5 becomes "  5" and then "  5     ".
        Sn7Length = sngSn2.ToString
        If Sn7Length.Length < 3 Then
            Dim sn7LengthPrintSpace As Integer = 3 - Sn7Length.Length
            strTemp1 = InsertPrintSpace(sn7LengthPrintSpace)
            Sn7Length = strTemp1 & Sn7Length
        End If
        ' Sn9Length is used here only as a length counter; it receives its own value from sngSn4
        ' further down.
        Sn9Length = Sn7Length.Length
        strTemp = ""
        If Sn9Length < 8 Then
            Dim printspaceNumber As Integer = 8 - Sn9Length

            For intCount As Integer = 0 To printspaceNumber - 1
                If strTemp = "" Then
                    strTemp = " "
                Else
                    strTemp = strTemp & " "
                End If
            Next
            Sn7Length = Sn7Length & strTemp
        End If

        ' Sn8Length receives sngSn3, the minimum capacity, padded to the same 3-then-8 widths.
        Sn8Length = sngSn3.ToString
        If Sn8Length.Length < 3 Then
            Dim sn8LengthPrintSpace As Integer = 3 - Sn8Length.Length
            strTemp1 = InsertPrintSpace(sn8LengthPrintSpace)
            Sn8Length = strTemp1 & Sn8Length
        End If
        Sn9Length = Sn8Length.Length
        strTemp = ""
        If Sn9Length < 8 Then
            Dim printspaceNumber As Integer = 8 - Sn9Length

            For intCount As Integer = 0 To printspaceNumber - 1
                If strTemp = "" Then
                    strTemp = " "
                Else
                    strTemp = strTemp & " "
                End If
            Next
            Sn8Length = Sn8Length & strTemp
        End If

        ' Sn9Length receives sngSn4, the condensing temperature. sn9Count holds its length for the
        ' 8-character padding step.
        Sn9Length = sngSn4.ToString
        If Sn9Length.Length < 3 Then
            Dim sn9LengthPrintSpace As Integer = 3 - Sn9Length.Length
            strTemp1 = InsertPrintSpace(sn9LengthPrintSpace)
            Sn9Length = strTemp1 & Sn9Length
        End If
        sn9Count = Sn9Length.Length
        strTemp = ""
        If sn9Count < 8 Then
            Dim printspaceNumber As Integer = 8 - sn9Count

            For intCount As Integer = 0 To printspaceNumber - 1
                If strTemp = "" Then
                    strTemp = " "
                Else
                    strTemp = strTemp & " "
                End If
            Next
            Sn9Length = Sn9Length & strTemp
        End If

        ' Sn10Length receives sngSn5, the liquid subcooling. Sn11Length is borrowed as its length
        ' counter before taking its own value next.
        Sn10Length = sngSn5.ToString
        If Sn10Length.Length < 3 Then
            Dim sn10LengthPrintSpace As Integer = 3 - Sn10Length.Length
            strTemp1 = InsertPrintSpace(sn10LengthPrintSpace)
            Sn10Length = strTemp1 & Sn10Length
        End If
        Sn11Length = Sn10Length.Length
        strTemp = ""
        If Sn11Length < 8 Then
            Dim printspaceNumber As Integer = 8 - Sn11Length

            For intCount As Integer = 0 To printspaceNumber - 1
                If strTemp = "" Then
                    strTemp = " "
                Else
                    strTemp = strTemp & " "
                End If
            Next
            Sn10Length = Sn10Length & strTemp
        End If

        ' The saturated suction temperature uses widths 4 and 9 instead of 3 and 8. Its summary
        ' label ends on a period rather than a space, and the wider cell keeps the right-hand
        ' label in line.
        Sn11Length = sngSn6.ToString
        If Sn11Length.Length < 4 Then
            Dim sn11LengthPrintSpace As Integer = 4 - Sn11Length.Length
            strTemp1 = InsertPrintSpace(sn11LengthPrintSpace)
            Sn11Length = strTemp1 & Sn11Length
        End If
        Sn11Count = Sn11Length.Length
        strTemp = ""
        If Sn11Count < 9 Then
            Dim printspaceNumber As Integer = 9 - Sn11Count

            For intCount As Integer = 0 To printspaceNumber - 1
                If strTemp = "" Then
                    strTemp = " "
                Else
                    strTemp = strTemp & " "
                End If
            Next
            Sn11Length = Sn11Length & strTemp
        End If

        ' The suction superheat uses the same 4-then-9 widths, and its label also ends on a
        ' period. This block calls InsertPrintSpace instead of the space-building loop.
        Sn13Length = sngSn7.ToString
        If Sn13Length.Length < 4 Then
            Dim sn13LengthPrintSpace As Integer = 4 - Sn13Length.Length
            strTemp1 = InsertPrintSpace(sn13LengthPrintSpace)
            Sn13Length = strTemp1 & Sn13Length
        End If
        Sn13Count = Sn13Length.Length
        strTemp = ""
        If Sn13Count < 9 Then
            Dim printspaceNumber As Integer = 9 - Sn13Count

            strTemp = InsertPrintSpace(printspaceNumber)
            Sn13Length = Sn13Length & strTemp

        End If

        ' The right-hand values end their rows, so they are only right-aligned in 3 and get no
        ' trailing padding. When neither branch ran, each empty value becomes three spaces.
        If s4.Length < 3 Then
            Dim s4PrintSpace As Integer = 3 - s4.Length
            strTemp1 = InsertPrintSpace(s4PrintSpace)
            s4 = strTemp1 & s4
        End If
        If ts1.Length < 3 Then
            Dim ts1PrintSpace As Integer = 3 - ts1.Length
            strTemp1 = InsertPrintSpace(ts1PrintSpace)
            ts1 = strTemp1 & ts1
        End If
        If ts2.Length < 3 Then
            Dim ts2LengthPrintSpace As Integer = 3 - ts2.Length
            strTemp1 = InsertPrintSpace(ts2LengthPrintSpace)
            ts2 = strTemp1 & ts2
        End If
        If ts4.Length < 3 Then
            Dim ts4LengthPrintSpace As Integer = 3 - ts4.Length
            strTemp1 = InsertPrintSpace(ts4LengthPrintSpace)
            ts4 = strTemp1 & ts4
        End If
        If ts5.Length < 3 Then
            Dim ts5LengthPrintSpace As Integer = 3 - ts5.Length
            strTemp1 = InsertPrintSpace(ts5LengthPrintSpace)
            ts5 = strTemp1 & ts5
        End If
        If ts.Length < 3 Then
            Dim tsLengthPrintSpace As Integer = 3 - ts.Length
            strTemp1 = InsertPrintSpace(tsLengthPrintSpace)
            ts = strTemp1 & ts
        End If
        ' SucOtherDescription is not a local either, so the leading spaces added here stay on it
        ' after this method returns. It and s3 are right-aligned in 15 characters.
        If SucOtherDescription.Length < 15 Then
            ' For example, "Filter" (6 characters) gets 9 leading spaces. A description of 15 or
            ' more characters is left as it is.
            Dim SucOtherDescriptionPrintSpace As Integer = 15 - SucOtherDescription.Length
            strTemp1 = InsertPrintSpace(SucOtherDescriptionPrintSpace)
            SucOtherDescription = strTemp1 & SucOtherDescription
        End If
        ' s3 is then right-aligned in 15 the same way; when neither branch assigned it, it prints
        ' as 15 spaces.
        If s3.Length < 15 Then
            Dim s3PrintSpace As Integer = 15 - s3.Length
            strTemp1 = InsertPrintSpace(s3PrintSpace)
            s3 = strTemp1 & s3
        End If


        ' A psi loss shorter than 3 characters gets a period inserted after its padding. A value
        ' of 5 becomes "  .5", 12 becomes " .12", and "0.5" or longer values pass through
        ' unchanged.
        If ts8.Length < 3 Then
            Dim ts8LengthPrintSpace As Integer = 3 - ts8.Length
            strTemp1 = InsertPrintSpace(ts8LengthPrintSpace)
            ts8 = strTemp1 & "." & ts8
        End If


        ' These cells feed the LIQUID LINE input list in print order: total length from sngSn8,
        ' long elbows from sngSn9, short elbows from sngSn10, check valves from sngSn12,
        ' solenoid/globe valves from sngSn13 and net vertical lift from sngSn14. Each is
        ' right-aligned in 3 and padded to 8, even though it ends its line.
        Sn15Length = sngSn8.ToString
        If Sn15Length.Length < 3 Then
            Dim sn15LengthPrintSpace As Integer = 3 - Sn15Length.Length
            strTemp1 = InsertPrintSpace(sn15LengthPrintSpace)
            Sn15Length = strTemp1 & Sn15Length
        End If
        Sn15Count = Sn15Length.Length
        strTemp = ""
        If Sn15Count < 8 Then
            Dim printspaceNumber As Integer = 8 - Sn15Count
            strTemp = InsertPrintSpace(printspaceNumber)
            Sn15Length = Sn15Length & strTemp
        End If

        s1Length = sngSn9.ToString
        If s1Length.Length < 3 Then
            Dim s1LengthPrintSpace As Integer = 3 - s1Length.Length
            strTemp1 = InsertPrintSpace(s1LengthPrintSpace)
            s1Length = strTemp1 & s1Length
        End If
        s1Count = s1Length.Length
        strTemp = ""
        If s1Count < 8 Then
            Dim printspaceNumber As Integer = 8 - s1Count
            strTemp = InsertPrintSpace(printspaceNumber)
            s1Length = s1Length & strTemp
        End If

        Sn16Length = sngSn10.ToString
        If Sn16Length.Length < 3 Then
            Dim Sn16LengthPrintSpace As Integer = 3 - Sn16Length.Length
            strTemp1 = InsertPrintSpace(Sn16LengthPrintSpace)
            Sn16Length = strTemp1 & Sn16Length
        End If
        Sn16Count = Sn16Length.Length
        strTemp = ""
        If Sn16Count < 8 Then
            Dim printspaceNumber As Integer = 8 - Sn16Count
            strTemp = InsertPrintSpace(printspaceNumber)
            Sn16Length = Sn16Length & strTemp
        End If

        Sn21Length = sngSn11.ToString
        If Sn21Length.Length < 3 Then
            Dim Sn21LengthPrintSpace As Integer = 3 - Sn21Length.Length
            strTemp1 = InsertPrintSpace(Sn21LengthPrintSpace)
            Sn21Length = strTemp1 & Sn21Length
        End If
        Sn21Count = Sn21Length.Length
        strTemp = ""
        If Sn21Count < 8 Then
            Dim printspaceNumber As Integer = 8 - Sn21Count
            strTemp = InsertPrintSpace(printspaceNumber)
            Sn21Length = Sn21Length & strTemp
        End If


        Sn17Length = sngSn12.ToString
        If Sn17Length.Length < 3 Then
            Dim sn17LengthPrintSpace As Integer = 3 - Sn17Length.Length
            strTemp1 = InsertPrintSpace(sn17LengthPrintSpace)
            Sn17Length = strTemp1 & Sn17Length
        End If
        sn17Count = Sn17Length.Length
        strTemp = ""
        If sn17Count < 8 Then
            Dim printspaceNumber As Integer = 8 - sn17Count
            strTemp = InsertPrintSpace(printspaceNumber)
            Sn17Length = Sn17Length & strTemp
        End If

        Sn18Length = sngSn13.ToString
        If Sn18Length.Length < 3 Then
            Dim sn18LengthPrintSpace As Integer = 3 - Sn18Length.Length
            strTemp1 = InsertPrintSpace(sn18LengthPrintSpace)
            Sn18Length = strTemp1 & Sn18Length
        End If
        sn18Count = Sn18Length.Length
        strTemp = ""
        If sn18Count < 8 Then
            Dim printspaceNumber As Integer = 8 - sn18Count
            strTemp = InsertPrintSpace(printspaceNumber)
            Sn18Length = Sn18Length & strTemp
        End If

        Sn19Length = sngSn14.ToString
        If Sn19Length.Length < 3 Then
            Dim sn19LengthPrintSpace As Integer = 3 - Sn19Length.Length
            strTemp1 = InsertPrintSpace(sn19LengthPrintSpace)
            Sn19Length = strTemp1 & Sn19Length
        End If
        sn19Count = Sn19Length.Length
        strTemp = ""
        If sn19Count < 8 Then
            Dim printspaceNumber As Integer = 8 - sn19Count
            strTemp = InsertPrintSpace(printspaceNumber)
            Sn19Length = Sn19Length & strTemp
        End If

        ' The liquid psi loss gets the same inserted period as the suction/discharge psi loss
        ' before being padded to 9. A value of 5 becomes "  .5", 4 characters, followed by 5
        ' spaces.
        Sn20Length = sngSn16.ToString
        If Sn20Length.Length < 3 Then
            Dim Sn20LengthPrintSpace As Integer = 3 - Sn20Length.Length
            strTemp1 = InsertPrintSpace(Sn20LengthPrintSpace)
            Sn20Length = strTemp1 & "." & Sn20Length
        End If
        Sn20Count = Sn20Length.Length
        strTemp = ""
        If Sn20Count < 9 Then
            Dim printspaceNumber As Integer = 9 - Sn20Count
            strTemp = InsertPrintSpace(printspaceNumber)
            Sn20Length = Sn20Length & strTemp
        End If

        ' LiqOtherDescription is not a local variable either, so its right-alignment in 15
        ' characters remains on it after the method returns.
        If LiqOtherDescription.Length < 15 Then
            Dim LiqOtherDescriptionPrintSpace As Integer = 15 - LiqOtherDescription.Length
            strTemp1 = InsertPrintSpace(LiqOtherDescriptionPrintSpace)
            LiqOtherDescription = strTemp1 & LiqOtherDescription
        End If
        If LiqOtherDescription.Length < 8 Then
            Dim LiqOtherDescriptionPrintSpace As Integer = 8 - LiqOtherDescription.Length
            strTemp1 = InsertPrintSpace(LiqOtherDescriptionPrintSpace)
            LiqOtherDescription = strTemp1 & LiqOtherDescription
        End If
        ' The seven liquid result cells are right-aligned in 5 and padded to 11, then joined in
        ' the order size, tons, equivalent feet, pipe P/D, static P/D, velocity and line weight
        ' under the matching seven-group header.
        LiqSizeODLength = txtLiqSizeOD.Text
        If LiqSizeODLength.Length < 5 Then
            Dim LiqSizeODLengthPrintSpace As Integer = 5 - LiqSizeODLength.Length
            strTemp1 = InsertPrintSpace(LiqSizeODLengthPrintSpace)
            LiqSizeODLength = strTemp1 & LiqSizeODLength
        End If
        If LiqSizeODLength.Length < 11 Then
            Dim LiqSizeODLengthPrintSpace As Integer = 11 - LiqSizeODLength.Length
            strTemp1 = InsertPrintSpace(LiqSizeODLengthPrintSpace)
            LiqSizeODLength = LiqSizeODLength & strTemp1
        End If
        LiqNominalTonsLength = txtLiqNominalTons.Text
        If LiqNominalTonsLength.Length < 5 Then
            Dim LiqNominalTonsLengthPrintSpace As Integer = 5 - LiqNominalTonsLength.Length
            strTemp1 = InsertPrintSpace(LiqNominalTonsLengthPrintSpace)
            LiqNominalTonsLength = strTemp1 & LiqNominalTonsLength
        End If
        If LiqNominalTonsLength.Length < 11 Then
            Dim LiqNominalTonsLengthPrintSpace As Integer = 11 - LiqNominalTonsLength.Length
            strTemp1 = InsertPrintSpace(LiqNominalTonsLengthPrintSpace)
            LiqNominalTonsLength = LiqNominalTonsLength & strTemp1
        End If
        LiqEquivFtLength = txtLiqEquivFt.Text
        If LiqEquivFtLength.Length < 5 Then
            Dim LiqEquivFtLengthPrintSpace As Integer = 5 - LiqEquivFtLength.Length
            strTemp1 = InsertPrintSpace(LiqEquivFtLengthPrintSpace)
            LiqEquivFtLength = strTemp1 & LiqEquivFtLength
        End If
        If LiqEquivFtLength.Length < 11 Then
            Dim LiqEquivFtLengthPrintSpace As Integer = 11 - LiqEquivFtLength.Length
            strTemp1 = InsertPrintSpace(LiqEquivFtLengthPrintSpace)
            LiqEquivFtLength = LiqEquivFtLength & strTemp1
        End If
        LiqPipePressureDropPsiLength = txtLiqPipePressureDropPsi.Text
        If LiqPipePressureDropPsiLength.Length < 5 Then
            Dim LiqPipePressureDropPsiLengthPrintSpace As Integer = 5 - LiqPipePressureDropPsiLength.Length
            strTemp1 = InsertPrintSpace(LiqPipePressureDropPsiLengthPrintSpace)
            LiqPipePressureDropPsiLength = strTemp1 & LiqPipePressureDropPsiLength
        End If
        If LiqPipePressureDropPsiLength.Length < 11 Then
            Dim LiqPipePressureDropPsiLengthPrintSpace As Integer = 11 - LiqPipePressureDropPsiLength.Length
            strTemp1 = InsertPrintSpace(LiqPipePressureDropPsiLengthPrintSpace)
            LiqPipePressureDropPsiLength = LiqPipePressureDropPsiLength & strTemp1
        End If
        LiqStaticPressureDropPsiLength = txtLiqStaticPressureDropPsi.Text
        If LiqStaticPressureDropPsiLength.Length < 5 Then
            Dim LiqStaticPressureDropPsiLengthPrintSpace As Integer = 5 - LiqStaticPressureDropPsiLength.Length
            strTemp1 = InsertPrintSpace(LiqStaticPressureDropPsiLengthPrintSpace)
            LiqStaticPressureDropPsiLength = strTemp1 & LiqStaticPressureDropPsiLength
        End If
        If LiqStaticPressureDropPsiLength.Length < 11 Then
            Dim LiqStaticPressureDropPsiLengthPrintSpace As Integer = 11 - LiqStaticPressureDropPsiLength.Length
            strTemp1 = InsertPrintSpace(LiqStaticPressureDropPsiLengthPrintSpace)
            LiqStaticPressureDropPsiLength = LiqStaticPressureDropPsiLength & strTemp1
        End If
        LiqVelocityFpmLength = txtLiqVelocityfpmocityfpm.Text
        If LiqVelocityFpmLength.Length < 5 Then
            Dim LiqVelocityFpmLengthPrintSpace As Integer = 5 - LiqVelocityFpmLength.Length
            strTemp1 = InsertPrintSpace(LiqVelocityFpmLengthPrintSpace)
            LiqVelocityFpmLength = strTemp1 & LiqVelocityFpmLength
        End If
        If LiqVelocityFpmLength.Length < 11 Then
            Dim LiqVelocityFpmLengthPrintSpace As Integer = 11 - LiqVelocityFpmLength.Length
            strTemp1 = InsertPrintSpace(LiqVelocityFpmLengthPrintSpace)
            LiqVelocityFpmLength = LiqVelocityFpmLength & strTemp1
        End If
        LiqRefrigerantLineIbsLength = txtliqRefrigerantLineIbs.Text
        If LiqRefrigerantLineIbsLength.Length < 5 Then
            Dim LiqRefrigerantLineIbsLengthPrintSpace As Integer = 5 - LiqRefrigerantLineIbsLength.Length
            strTemp1 = InsertPrintSpace(LiqRefrigerantLineIbsLengthPrintSpace)
            LiqRefrigerantLineIbsLength = strTemp1 & LiqRefrigerantLineIbsLength
        End If
        If LiqRefrigerantLineIbsLength.Length < 11 Then
            Dim LiqRefrigerantLineIbsLengthPrintSpace As Integer = 11 - LiqRefrigerantLineIbsLength.Length
            strTemp1 = InsertPrintSpace(LiqRefrigerantLineIbsLengthPrintSpace)
            LiqRefrigerantLineIbsLength = LiqRefrigerantLineIbsLength & strTemp1
        End If

        ' Warnings are collected in a fixed order: suction, strMessageWarning, liquid, discharge,
        ' hot gas bypass, then general. Each non-empty message is followed by one line break, and
        ' the general message by two. strWarningMessage starts unassigned, which concatenates as
        ' empty text.
        If strSuctionWarningMessage <> "" Then
            strWarningMessage = strWarningMessage & strSuctionWarningMessage & vbCrLf
        End If

        If strMessageWarning <> "" Then
            strWarningMessage = strWarningMessage & strMessageWarning & vbCrLf
        End If

        If strLiquidWarningMessage <> "" Then
            strWarningMessage = strWarningMessage & strLiquidWarningMessage & vbCrLf
        End If

        If strDischargeWarningMessage <> "" Then
            strWarningMessage = strWarningMessage & strDischargeWarningMessage & vbCrLf
        End If

        If strHotGasBypassWarningMessage <> "" Then
            strWarningMessage = strWarningMessage & strHotGasBypassWarningMessage & vbCrLf
        End If

        If strGeneralWarningMessage <> "" Then
            strWarningMessage = strWarningMessage & strGeneralWarningMessage & vbCrLf & vbCrLf
        End If

        ' If the collected text is empty or only whitespace, it is cleared so no "Warnings"
        ' heading appears. Otherwise the heading goes on its own line above the messages, which
        ' keep their original spacing; the trim is used only for the test.
        If Trim$(strWarningMessage) <> "" Then
            strWarningMessage = "Warnings" & vbCrLf & strWarningMessage
        Else
            strWarningMessage = ""
        End If

        ' The same file name literal appears again in the Process.Start call, so a change to one
        ' must be made to the other.
        outPutFileName = "ComfortPipingCalc.txt"
        ' The date uses the current culture's short date format. Each following header line joins
        ' a 43-character customer cell with the matching unpadded contractor value. The last line
        ' indents strSectionOne over the right-hand column; it is blank when neither suction nor
        ' discharge was chosen.
        strFileText = "CYDAREL COMFORT COOLING REFRIGERANT PIPE SIZING     Date: " & Date.Today.ToShortDateString & vbCrLf _
        & vbCrLf & "Customer:                                  Contractor:" & vbCrLf _
        & CustomerName & strContractorCompanyName & vbCrLf _
        & PrintName & strContractorName & vbCrLf _
        & TempAddresLine1 & strAddress1 & vbCrLf _
        & TempAddressLine2 & ContractorAddress2 & vbCrLf _
        & TempAddressLine3 & strCity & "," & strStateCountry & " " & strPostalCode & vbCrLf _
        & CustomerPhoneFax & ContractorPhoneFax & vbCrLf _
        & CustomerEmail & ContractorEmail & vbCrLf _
        & "_________________________________________________________________________________" & vbCrLf _
        & "                                           " & strSectionOne & vbCrLf

        ' Each row pairs a left-hand input with the matching suction or discharge value. "Type Of
        ' Pipe" is always Copper, and "Other" prints that line's own description, s3.
        strFileText = strFileText & "Refrigerant ................... " _
        & RefrigerantType & "Length - Total ft. .......  " _
        & s4 & vbCrLf _
        & "Type Of Pipe .................. Copper     Elbow - 90 deg.Long ......  " _
        & ts1 & vbCrLf _
        & "Capacity - Total Tons ............ " _
        & Sn7Length & "Elbow - 90 deg.Short ...... " _
        & ts2 & vbCrLf _
        & "Capacity - Minimum Tons .......... " _
        & Sn8Length & "Valve - Check ea. ......... " _
        & ts4 & vbCrLf _
        & "Condensing Temp. deg. F .......... " & Sn9Length _
        & "Valve - Solenoid/Globe ea.  " _
        & ts5 & vbCrLf _
        & "Liquid Subcooling deg. F ......... " & Sn10Length _
        & "Vertical Riser ft. .......  " & ts & vbCrLf _
        & "Saturated Suction Temp deg. F ...." _
        & Sn11Length & "Other.............. " & s3 & vbCrLf _
        & "Suction Superheat-deg. F ........." _
        & Sn13Length & "psi loss ................. " & ts8 & vbCrLf

        ' The totals use the display labels' text exactly as shown, followed by " oz". They are
        ' not padded, so each value starts right after its dotted label.
        strFileText = strFileText + "Total System Charge .............." + Me.lblTSCDisplay.Text + " oz" + vbCrLf
        strFileText = strFileText + "Total Additional refrigerant ....." + Me.lblTALLDisplay.Text + " oz" + vbCrLf
        ' The format "##0.0000" always gives at least one integer digit and exactly four decimals,
        ' rounded, using the current culture's decimal separator. 1.5 prints as 1.5000, 0.25 as
        ' 0.2500 and 12.34567 as 12.3457.
        strFileText = strFileText + "Total Additional oil ............." + Globals.additional_oil.ToString("##0.0000") + " oz" + vbCrLf + vbCrLf

        ' The liquid line inputs are listed one per line, each after a dotted label. The "Other"
        ' entry is the 15-character right-aligned description.
        strFileText = strFileText & "LIQUID LINE:" & vbCrLf _
        & "Length - Total ft. ............... " & Sn15Length & vbCrLf _
        & "Elbow - 90 deg.Long .............. " & s1Length & vbCrLf _
        & "Elbow - 90 deg.Short ............. " & Sn16Length & vbCrLf _
        & "Valve - Check .................... " & Sn17Length & vbCrLf _
        & "Valve - Solenoid/Globe ........... " & Sn18Length & vbCrLf _
        & "Net Vertical Lift ft. ............ " & Sn19Length & vbCrLf _
        & "Other.............................  " & LiqOtherDescription & vbCrLf _
        & "PSI loss ......................... " & Sn20Length & vbCrLf

        ' The recommended sizes section prints the liquid table, then the total liquid P/D and
        ' minimum subcooling unpadded, then strText. strText is the suction or discharge block, or
        ' empty text if neither was built. Warnings come last.
        strFileText = strFileText & vbCrLf & vbCrLf _
        & "                               RECOMMENDED PIPE SIZES" & vbCrLf _
        & "LIQUID LINE: " & lblLiqsuggestedSize.Text & vbCrLf _
        & "Size                   Equiv.  P/D-Pipe   Static P/D    Vel.      Lbs. -   " & vbCrLf _
        & "o/D         Tons        ft.       psi        psi.       fpm       Line" & vbCrLf _
        & "_____      _____      _____      _____      _____      _____      _____      " & vbCrLf _
        & LiqSizeODLength _
        & LiqNominalTonsLength _
        & LiqEquivFtLength _
        & LiqPipePressureDropPsiLength _
        & LiqStaticPressureDropPsiLength _
        & LiqVelocityFpmLength _
        & LiqRefrigerantLineIbsLength & vbCrLf _
        & vbCrLf & "Total Liquid Line P/D = " & txtLiqTotalPressureDropPsi.Text & "   psi Minimum Subcooling Required = " & txtLiqMinSubcoolingDegF.Text & "  deg. F" & vbCrLf & vbCrLf _
        & strText _
        & vbCrLf & "__________________________________________________________________________________" & vbCrLf _
        & ts18 & vbCrLf & vbCrLf _
        & strWarningMessage
        ' Only one StreamWriter is used, and it writes the whole report in a single call.
        Dim tw As StreamWriter
        ' Passing False for append overwrites any existing ComfortPipingCalc.txt instead of adding
        ' to it. The writer uses its default UTF-8 encoding.
        tw = New StreamWriter(strPath & "\" & outPutFileName, False)
        tw.Write(strFileText)
        ' Closing flushes the buffered text to disk before the file is opened below, so the viewer
        ' sees the complete report.
        tw.Close()
        tw = Nothing
        ' The bare file name resolves against the current directory, the same directory strPath
        ' captured when the method began, so the file just written is the one that opens.
        System.Diagnostics.Process.Start("ComfortPipingCalc.txt")

    End Sub

End Class
