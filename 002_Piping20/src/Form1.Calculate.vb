' Handles record navigation and the refrigerant piping calculation for the form. Customer
' addresses and piping jobs share one 1-based cursor, CurrentAddressIndex. The selected tab
' decides whether the New, Cancel, Previous, Next and delete paths act on AddressBook or on
' PipingJobBook. New appends a record and points the cursor at it, and Cancel deletes whatever
' record the cursor points at; New hides the navigation buttons, so the cursor stays on the new
' record in between. The calculate button validates the required inputs, offers to save, gathers
' the other fields into the sn fields and passes everything positionally to a PipieSizeCalc. Leave
' handlers copy lengths and fitting counts between the liquid, suction and discharge boxes, and
' derive the minimum tonnage from the compressor type.
#Region "Imports"
Imports System
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Reflection
#End Region

Partial Public Class Form1

    Inherits System.Windows.Forms.Form

#Region "Methods"
    ''' <summary>
    ''' Removes the record at the 1-based index from the list for the selected tab, then moves the
    ''' cursor to a record that still exists. If neither tab is selected, nothing is removed, but
    ''' the cursor is still set and the save still runs.
    ''' </summary>
    Public Sub DeleteAddress(ByVal index As Integer)
        If TabControl1.SelectedTab.Name = "tabCustomer" Then
            ' RemoveAt is 0-based, so index 1 removes the first item.
            Me.AddressBook.Items.RemoveAt(index - 1)
            If Me.AddressBook.Items.Count = 0 Then
                ' A list emptied by the delete gets one fresh record, so the list is never empty
                ' and index 1 stays valid. Later lookups such as Items.Item(CurrentAddressIndex -
                ' 1) in the calculation depend on this.
                Me.AddressBook.AddAddress()
            Else
                ' Deleting the last record clamps the cursor to the new last one. For example,
                ' with 3 items, deleting index 3 leaves 2 items, and index becomes 2.
                If index > Me.AddressBook.Items.Count Then
                    index = Me.AddressBook.Items.Count
                End If
            End If
        ElseIf TabControl1.SelectedTab.Name = "tabPiping" Then
            Me.PipingJobBook.Items.RemoveAt(index - 1)
            If Me.PipingJobBook.Items.Count = 0 Then
                Me.PipingJobBook.AddPipingJob()
            Else
                If index > Me.PipingJobBook.Items.Count Then
                    index = Me.PipingJobBook.Items.Count
                End If
            End If
        End If
        ' The cursor is set before UpdateCurrentAddress runs, so that call works with the record
        ' now at this position.
        Me.CurrentAddressIndex = index
        Me.UpdateCurrentAddress()
        SaveChanges()
    End Sub
#End Region


    ''' <summary>
    ''' Leaves new-record mode: it swaps the Save and Cancel buttons back for the browse buttons and
    ''' deletes the record that New appended. New left the cursor on that record.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.btnCancel.Visible = False
        Me.btnSave.Visible = False

        Me.btnUpdate.Visible = True

        If TabControl1.SelectedTab.Name = "tabCustomer" Then
            ' Both tabs use the same rule: Previous is shown only when the cursor is 3 or more.
            If CurrentAddressIndex >= 3 Then
                Me.btnPrevious.Visible = True
            ElseIf CurrentAddressIndex < 3 Then
                Me.btnPrevious.Visible = False
            End If
        ElseIf TabControl1.SelectedTab.Name = "tabPiping" Then
            If CurrentAddressIndex >= 3 Then
                Me.btnPrevious.Visible = True
            ElseIf CurrentAddressIndex < 3 Then
                Me.btnPrevious.Visible = False
            End If
        End If


        Me.btnNext.Visible = True
        Me.btnDelete.Visible = True
        Me.btnNew.Visible = True

        ' CurrentAddressIndex still points at the record appended by New, because the navigation
        ' buttons were hidden in new-record mode.
        DeleteAddress(Me.CurrentAddressIndex)

    End Sub


    ''' <summary>
    ''' Enters new-record mode: only Save and Cancel stay visible until one of them is pressed. Then
    ''' a blank record is appended for the selected tab.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Me.btnUpdate.Visible = False
        Me.btnPrevious.Visible = False
        Me.btnNext.Visible = False
        Me.btnDelete.Visible = False
        Me.btnNew.Visible = False


        Me.btnSave.Visible = True
        Me.btnCancel.Visible = True

        If TabControl1.SelectedTab.Name = "tabCustomer" Then
            AddNewAddress()
            Me.btnPrevious.Visible = False
        ElseIf TabControl1.SelectedTab.Name = "tabPiping" Then
            AddNewPipingJob()

            ' A new piping job starts with these four operating values already in the boxes, so
            ' the calculation's required-field checks pass unless the user clears them.
            Me.txtCondensingTemp.Text = "115"
            Me.txtLiquidSubcooling.Text = "10"
            Me.txtSaturatedSuctionTemp.Text = "45"
            Me.txtSuctionSuperheat.Text = "15"

        End If

    End Sub
    ''' <summary>
    ''' Appends a blank address and moves the cursor to it; Items.Count is the 1-based position of
    ''' the last item.
    ''' </summary>
    Public Function AddNewAddress() As Address

        ' Runs while the cursor still points at the previously shown record, before the append
        ' moves it.
        UpdateCurrentAddress()
        Dim newAddress As Address = Me.AddressBook.AddAddress()

        Me.CurrentAddressIndex = Me.AddressBook.Items.Count
        Return newAddress


    End Function
    ''' <summary>
    ''' Does the same as AddNewAddress, but for PipingJobBook: it appends a job and moves the cursor
    ''' to the new last position.
    ''' </summary>
    Public Function AddNewPipingJob() As PipingJob

        UpdateCurrentAddress()
        Dim newPipingJob As PipingJob = Me.PipingJobBook.AddPipingJob()

        Me.CurrentAddressIndex = Me.PipingJobBook.Items.Count
        Return newPipingJob

    End Function
    ''' <summary>
    ''' Once the user has moved back, Next is shown again, so both directions are available.
    ''' </summary>
    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        Me.btnNext.Visible = True
        MovePrevious()

    End Sub
    ''' <summary>
    ''' Steps the cursor back one record, wrapping from the first record to the last.
    ''' </summary>
    Public Sub MovePrevious()
        Dim index As Integer = Me.CurrentAddressIndex - 1

        ' Wraps around: with 4 records, index 1 becomes 0 here and is then set to 4. If neither
        ' tab is selected, the cursor is left at 0.
        If index = 0 Then
            If TabControl1.SelectedTab.Name = "tabCustomer" Then
                index = Me.AddressBook.Items.Count
            ElseIf TabControl1.SelectedTab.Name = "tabPiping" Then
                index = Me.PipingJobBook.Items.Count
            End If
        End If
        Me.CurrentAddressIndex = index
        Me.UpdateCurrentAddress()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Me.btnPrevious.Visible = True
        MoveNext()
    End Sub
    ''' <summary>
    ''' Steps the cursor forward one record, wrapping from the last record back to the first. For
    ''' example, with 4 records, index 4 becomes 5, which exceeds the count and becomes 1.
    ''' </summary>
    Public Sub MoveNext()
        Dim index As Integer = Me.CurrentAddressIndex + 1

        If TabControl1.SelectedTab.Name = "tabCustomer" Then
            If index > Me.AddressBook.Items.Count Then
                index = 1
            End If
        ElseIf TabControl1.SelectedTab.Name = "tabPiping" Then
            If index > Me.PipingJobBook.Items.Count Then
                index = 1
            End If
        End If

        Me.CurrentAddressIndex = index
        Me.UpdateCurrentAddress()
    End Sub

    Private Sub lnkSendEmail_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSendEmail.LinkClicked
        ' Hands a mailto: URI built from the address box to the shell, which opens the system's
        ' default mail handler.
        System.Diagnostics.Process.Start("mailto:" & Me.txtEmailAddress.Text)
    End Sub


    ''' <summary>
    ''' Loads the customer data set from the schema and XML files, and fills lstCustomerName with
    ''' one entry per Address row, sorted by LastName. customerDS and both file names are form
    ''' fields, so other code can reach them after this runs. A missing or unreadable file raises an
    ''' exception that is not caught here.
    ''' </summary>
    Private Sub bindXmlLstcustomerName()
        Dim appDirectory As String = System.Environment.CurrentDirectory
        customerDS = New DataSet()

        xmlFileName = appDirectory & "\Customer.xml"
        xsdFileName = appDirectory & "\Customer.xsd"
        ' Both file paths are relative to the process working directory, which can differ from the
        ' program folder when the tool is started from a shortcut or another program.
        ' The schema is read before the data so that ReadXml fills the columns it defines.
        customerDS.ReadXmlSchema(xsdFileName)
        customerDS.ReadXml(xmlFileName)

        Dim dt As DataTable = customerDS.Tables("Address")
        Dim dv As New DataView(dt)
        ' Sorting the view, not the table, is what orders the rows; the loop below reads the view
        ' by position, so it sees them sorted.
        dv.Sort = "LastName ASC"

        Dim value As New DataTable
        value.Columns.Add(New DataColumn("id", Type.GetType("System.String")))
        value.Columns.Add(New DataColumn("name", Type.GetType("System.String")))

        ' Copies the sorted rows into a two-column table, so the list shows a combined label while
        ' its value stays the customer number.
        For i As Integer = 0 To dv.Count - 1
            Dim rowN As DataRow = value.NewRow()
            rowN("id") = dv(i)("CustomerNumber")
            ' The label has the form "CompanyName, LastName", built from the row's two columns.
            rowN("name") = dv(i)("CompanyName") & ", " & dv(i)("LastName")
            value.Rows.Add(rowN)
        Next

        ' Because ValueMember is id, SelectedValue returns the CustomerNumber string, which the
        ' calculation converts with CInt.
        lstCustomerName.DataSource = value.DefaultView
        lstCustomerName.ValueMember = "id"
        lstCustomerName.DisplayMember = "name"


    End Sub

    ''' <summary>
    ''' Changing the refrigerant resets the save prompt and loads that refrigerant's stored
    ''' operating values into the four boxes. Indexes other than 0 and 1 leave the boxes unchanged.
    ''' </summary>
    Private Sub lstRefrig_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstRefrig.SelectedIndexChanged
        ' Zero makes the next calculation ask again whether to save or update the job.
        intSaveUpdate = 0

        If lstRefrig.SelectedIndex = 0 Then
            txtCondensingTemp.Text = Cond22
            txtLiquidSubcooling.Text = SubCl22
            txtSaturatedSuctionTemp.Text = Suct22
            txtSuctionSuperheat.Text = SH22
        ElseIf lstRefrig.SelectedIndex = 1 Then
            txtCondensingTemp.Text = Cond22
            txtLiquidSubcooling.Text = SubCl22
            txtSaturatedSuctionTemp.Text = Suct22
            txtSuctionSuperheat.Text = SH22
        End If

    End Sub


    ''' <summary>
    ''' Validates six required inputs in a fixed order and stops at the first one that fails. It
    ''' then may offer to save, reads the optional fields as zero when blank, and passes everything
    ''' to a PipieSizeCalc, whose warnings and dialog are then shown.
    ''' </summary>
    Private Sub btnRefrigCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefrigCalc.Click
        'Initialize the variable to pass
        Dim results As PipieSizeCalc

        Dim CapTotTons As String 'Temporary string variable used to test null and remove K if any
        Dim sngCapTotTons As Single
        ' The K is stripped before the empty and numeric checks, and the conversions read the
        ' stripped text.
        CapTotTons = Replace(txtCapcityTotalTons.Text, "K", "") 'Remove K if any on number
        If CapTotTons = "" Then
            ' An empty box gets "????" in place of a number, so pressing Calculate again without
            ' correcting it fails the IsNumeric check and shows the warning message.
            txtCapcityTotalTons.Text = "????"
            txtCapcityTotalTons.Focus()
            Me.lblCapacityTotalTons.ForeColor = Color.Red
            Return
        Else
            If IsNumeric(CapTotTons) Then ' Must be a number
                Me.lblCapacityTotalTons.ForeColor = Color.White 'Reset label
            Else
                ' Unlike the Leave handler for this box, this path shows the message without
                ' refocusing the box or turning its label red.
                MessageBox.Show("You must enter a number in the Capacity - Total Tons textbox.", "Warning")
                Exit Sub
            End If
        End If
        'Total tons
        sngCapTotTons = Convert.ToSingle(CapTotTons)

        ' This check and the four that follow use the same pattern as total tons: strip K, and on
        ' empty input put "????", refocus and turn the label red; on text that is not a number
        ' show a message and stop.
        Dim CapMinTons As String
        Dim sngCapMinTons As Single
        CapMinTons = Replace(txtCapcityMinimumTons.Text, "K", "")
        If CapMinTons = "" Then
            txtCapcityMinimumTons.Text = "????"
            txtCapcityMinimumTons.Focus()
            Me.lblCapacityMinTons.ForeColor = Color.Red
            Return
        Else
            If IsNumeric(CapMinTons) Then
                Me.lblCapacityMinTons.ForeColor = Color.White
            Else
                MessageBox.Show("You must enter a number in the Capacity - Minimum Tons textbox.", "Warning")
                Exit Sub
            End If
        End If
        'Min tons
        sngCapMinTons = Convert.ToSingle(CapMinTons)

        Dim CondTemp As String
        Dim sngCondTemp As Single
        CondTemp = Replace(txtCondensingTemp.Text, "K", "")
        If CondTemp = "" Then
            txtCondensingTemp.Text = "????"
            txtCondensingTemp.Focus()
            Me.lblCondensingTemp.ForeColor = Color.Red
            Return
        Else
            If IsNumeric(CondTemp) Then
                Me.lblCondensingTemp.ForeColor = Color.White
            Else
                MessageBox.Show("You must enter a number in the Condensing Temperature - deg. F textbox.", "Warning")
                Exit Sub
            End If
        End If
        'Condensing temp
        sngCondTemp = Convert.ToSingle(CondTemp)

        Dim LiqSubCl As String
        Dim sngLiqSubCl As Single
        LiqSubCl = Replace(txtLiquidSubcooling.Text, "K", "")
        If LiqSubCl = "" Then
            txtLiquidSubcooling.Text = "????"
            txtLiquidSubcooling.Focus()
            Me.lblLiquidSubcooling.ForeColor = Color.Red
            Return
        Else
            If IsNumeric(LiqSubCl) Then
                Me.lblLiquidSubcooling.ForeColor = Color.White
            Else
                MessageBox.Show("You must enter a number in the Liquid Subcooling - deg. F textbox.", "Warning")
                Exit Sub
            End If
        End If
        sngLiqSubCl = Convert.ToSingle(LiqSubCl)

        Dim SatSucTemp As String
        Dim sngSatSucTemp As Single
        SatSucTemp = Replace(txtSaturatedSuctionTemp.Text, "K", "")
        If SatSucTemp = "" Then
            txtSaturatedSuctionTemp.Text = "????"
            txtSaturatedSuctionTemp.Focus()
            Me.lblSaturatedSuctionTemp.ForeColor = Color.Red
            Return
        Else
            If IsNumeric(SatSucTemp) Then
                Me.lblSaturatedSuctionTemp.ForeColor = Color.White
            Else
                MessageBox.Show("You must enter a number in the Saturated Suction Temperature - deg. F textbox.", "Warning")
                Exit Sub
            End If
        End If
        sngSatSucTemp = Convert.ToSingle(SatSucTemp)

        Dim SucSuperHt As String
        Dim sngSucSuperHt As Single
        SucSuperHt = Replace(txtSuctionSuperheat.Text, "K", "")
        If SucSuperHt = "" Then
            txtSuctionSuperheat.Text = "????"
            txtSuctionSuperheat.Focus()
            Me.lblSuctionSuperheat.ForeColor = Color.Red
            Return
        Else
            If IsNumeric(SucSuperHt) Then
                Me.lblSuctionSuperheat.ForeColor = Color.White
            Else
                MessageBox.Show("You must enter a number in the Suction Superheat - deg. F textbox.", "Warning")
                Exit Sub
            End If
        End If
        'Suction superheat
        sngSucSuperHt = Convert.ToSingle(SucSuperHt)

        ' The prompt appears only when intSaveUpdate is 0; changing the refrigerant or the
        ' compressor type sets it back to 0. The verb in the prompt is taken from whichever of
        ' Save and Update is visible.
        Dim strAction As String
        'save new entry to notice the user not to have future incorrect data from the previous project
        If intSaveUpdate = 0 Then ' if the user save or updated then will not ask him to do it again
            If btnSave.Visible = True Then
                strAction = "save"
            ElseIf btnUpdate.Visible = True Then
                strAction = "update"
            End If

            If MessageBox.Show("Before the program calculates do you want to " & strAction & " this piping job ?", "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                save_job()
            End If
        End If

        ' The liquid line length is checked only after the save prompt, so a job can be saved and
        ' the calculation still stop here.
        Dim LiqLineLen As String
        LiqLineLen = Replace(txtLiqLengthTotalFt.Text, "K", "")
        If LiqLineLen = "" Then
            txtLiqLengthTotalFt.Text = "????"
            txtLiqLengthTotalFt.Focus()
            Me.lblLiqLength.ForeColor = Color.Red
            Return
        Else
            If IsNumeric(LiqLineLen) Then
                Me.lblLiqLength.ForeColor = Color.White
            Else
                MessageBox.Show("You must enter a number in the Liquid Line Length - Total Feet Textbox.", "Warning")
                Exit Sub
            End If
        End If

        'Rest of the variables
        sn2 = Convert.ToSingle(CapTotTons)
        'sn2 total tons

        sn3 = Convert.ToSingle(CapMinTons)
        'sn3 min tons

        sn4 = Convert.ToSingle(CondTemp)
        'sn4 condensing temp

        sn5 = Convert.ToSingle(LiqSubCl)
        'sn5 liquid subcooling value

        sn6 = Convert.ToSingle(SatSucTemp)
        'sn6 saturated suction temp

        sn7 = Convert.ToSingle(SucSuperHt)
        'sn7 suction superheat

        'strings
        LiqOthertxt = txtLiqOtherDescription.Text
        ' The sn fields above are converted again from the stripped, validated strings, so an
        ' entry like 12K reaches the calculation as 12. These description fields, like the sn
        ' fields, are form fields rather than locals.
        SucOthertxt = txtSucOtherDescription.Text

        'Values to pass to the shared module
        'total system tons is greater than 30 or less than 1, this system is out of the range of this program
        If sn2 < 1 Or sn2 > 30 Then
            ' The warning does not stop the calculation. For example, 0.5 or 35 total tons shows
            ' this message and the calculation still continues.
            Dim strWarning As String
            strWarning = "This application is outside the range of the design criteria for this program."
            strWarning = strWarning & System.Environment.NewLine
            strWarning = strWarning & "It is not recommended to install this application. Please contact factory support for more information."
            MessageBox.Show(strWarning, "Warning", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End If

        If txtLiqLengthTotalFt.Text.Trim = "" Then
            sn8 = 0
        Else
            sn8 = Convert.ToSingle(LiqLineLen)
        End If
        'sn8 liquid total feet

        If txtLiqElbow90Long.Text.Trim = "" Then
            sn9 = 0
        Else
            ' This and each following optional field is read from the raw box text. Only a blank
            ' box becomes 0; text that isn't a number makes Convert.ToSingle throw, and nothing
            ' here catches it.
            sn9 = Convert.ToSingle(txtLiqElbow90Long.Text)
        End If
        'sn9 elbow 90 long

        If txtLiqElbow90Short.Text.Trim = "" Then
            sn10 = 0
        Else
            sn10 = Convert.ToSingle(txtLiqElbow90Short.Text)
        End If
        'sn10 elbow 90 short

        If txtLiqElbow45.Text.Trim = "" Then
            sn11 = 0
        Else
            sn11 = Convert.ToSingle(txtLiqElbow45.Text)
        End If
        'sn11 elbow 45 

        If txtLiqValveCheck.Text.Trim = "" Then
            sn12 = 0
        Else
            sn12 = Convert.ToSingle(txtLiqValveCheck.Text)
        End If
        'sn12 valve check

        If txtLiqValveSolenoid.Text.Trim = "" Then
            sn13 = 0
        Else
            sn13 = Convert.ToSingle(txtLiqValveSolenoid.Text)
        End If
        'sn13 valve solenoid

        If txtLiqNetVertLift.Text.Trim = "" Then
            sn14 = 0
        Else
            sn14 = Convert.ToSingle(txtLiqNetVertLift.Text)
        End If
        'sn14 net vert lift

        If txtLiqPsiLoss.Text.Trim = "" Then
            sn16 = 0
        Else
            sn16 = Convert.ToSingle(txtLiqPsiLoss.Text)
        End If
        'sn16 liquid psi loss

        If txtSucLengthTotalFt.Text.Trim = "" Then
            sn17 = 0
        Else
            sn17 = Convert.ToSingle(txtSucLengthTotalFt.Text)
        End If
        'sn17 suction total feet

        If txtSucElbow90Long.Text.Trim = "" Then
            sn18 = 0
        Else
            sn18 = Convert.ToSingle(txtSucElbow90Long.Text)
        End If
        'sn18 elbow 90 long

        If txtSucElbow90Short.Text.Trim = "" Then
            sn19 = 0
        Else
            sn19 = Convert.ToSingle(txtSucElbow90Short.Text)
        End If
        'sn19 elbow 90 short

        If txtSucElbow45.Text.Trim = "" Then
            sn20 = 0
        Else
            sn20 = Convert.ToSingle(txtSucElbow45.Text)
        End If
        'sn20 elbow 45

        If txtSucValveCheck.Text.Trim = "" Then
            sn21 = 0
        Else
            sn21 = Convert.ToSingle(txtSucValveCheck.Text)
        End If
        'sn21 check valve

        If txtSucValveSolenoid.Text.Trim = "" Then
            sn22 = 0
        Else
            sn22 = Convert.ToSingle(txtSucValveSolenoid.Text)
        End If
        'sn22 solenoid valve

        If txtSucVertRiserFt.Text.Trim = "" Then
            sn23 = 0
        Else
            sn23 = Convert.ToSingle(txtSucVertRiserFt.Text)
        End If
        'sn23 vert riser

        If txtSucPsiLoss.Text.Trim = "" Then
            sn25 = 0
        Else
            sn25 = Convert.ToSingle(txtSucPsiLoss.Text)
        End If
        'sn25 pressure loss

        If txtDisLengthTotalFt.Text.Trim = "" Then
            sn26 = 0
        Else
            sn26 = Convert.ToSingle(txtDisLengthTotalFt.Text)
        End If
        'sn26 discharge total feet

        If txtDisElbow90Long.Text.Trim = "" Then
            sn27 = 0
        Else
            sn27 = Convert.ToSingle(txtDisElbow90Long.Text)
        End If
        'sn27 elbow 90 long

        If txtDisElbow90Short.Text.Trim = "" Then
            sn28 = 0
        Else
            sn28 = Convert.ToSingle(txtDisElbow90Short.Text)
        End If
        'sn28 elbow 90 short

        If txtDisElbow45.Text.Trim = "" Then
            sn29 = 0
        Else
            sn29 = Convert.ToSingle(txtDisElbow45.Text)
        End If
        'sn29 elbow 45 

        If txtDisValveCheck.Text.Trim = "" Then
            sn30 = 0
        Else
            sn30 = Convert.ToSingle(txtDisValveCheck.Text)
        End If
        'sn30 check valve

        If txtDisValveSolenoid.Text.Trim = "" Then
            sn31 = 0
        Else
            sn31 = Convert.ToSingle(txtDisValveSolenoid.Text)
        End If
        'sn31 solenoid valve

        If txtDisVertRiserFt.Text.Trim = "" Then
            sn32 = 0
        Else
            sn32 = Convert.ToSingle(txtDisVertRiserFt.Text)
        End If
        'sn32 vert riser

        If txtDisPsiLoss.Text.Trim = "" Then
            sn34 = 0
        Else
            sn34 = Convert.ToSingle(txtDisPsiLoss.Text)
        End If
        'sn34 psi loss

        'change the condensing temp, liquid subcooling, suction saturated, and suction superheat variables according to Refrig 
        ' As on loading, only a job never saved takes the defaults; a saved job keeps its own.
        If PipingJobBook.Items.Item(CurrentAddressIndex - 1).CondensingTemp Is Nothing Then
            ' CurrentAddressIndex - 1 turns the 1-based cursor into the list position;
            ' DeleteAddress keeps at least one job in the list.
            If lstRefrig.SelectedIndex = 0 Then
                txtCondensingTemp.Text = Cond22
                txtLiquidSubcooling.Text = SubCl22
                txtSaturatedSuctionTemp.Text = Suct22
                txtSuctionSuperheat.Text = SH22
            ElseIf lstRefrig.SelectedIndex = 1 Then
                txtCondensingTemp.Text = Cond22
                txtLiquidSubcooling.Text = SubCl22
                txtSaturatedSuctionTemp.Text = Suct22
                txtSuctionSuperheat.Text = SH22
            End If
        End If

        ' For the four charge fields, a blank box is given "0" in the text itself, so the user
        ' sees the zero and the conversion succeeds.
        Dim sngFactoryChargeOz As Single
        Dim sngFactoryChargeLbs As Single
        Dim sngIncludedLineFt As Single
        Dim sngCoilAddedOz As Single

        If txtFactoryChargeOz.Text = "" Then
            txtFactoryChargeOz.Text = "0"
        End If
        sngFactoryChargeOz = Convert.ToSingle(txtFactoryChargeOz.Text)

        If txtFactoryChargeIbs.Text = "" Then
            txtFactoryChargeIbs.Text = "0"
        End If
        sngFactoryChargeLbs = Convert.ToSingle(txtFactoryChargeIbs.Text)

        If txtIncludedLineLengthFt.Text = "" Then
            txtIncludedLineLengthFt.Text = "0"
        End If
        sngIncludedLineFt = Convert.ToSingle(txtIncludedLineLengthFt.Text)

        'Coil Added  included
        If txtCoilAddedOz.Text = "" Then
            txtCoilAddedOz.Text = "0"
        End If
        sngCoilAddedOz = Convert.ToSingle(txtCoilAddedOz.Text)

        results = New PipieSizeCalc
        ' Gives the calculator a reference back to this form.
        results.Info = Me
        ' The wait cursor is shown only while the values are passed; it is reset before the
        ' warnings and the dialog appear.
        Me.Cursor = Cursors.WaitCursor
        Dim intRefrig As Integer
        intRefrig = lstRefrig.SelectedIndex
        ' Refrigerant index 0 is passed as 0 and any higher index as 3; -1, meaning no selection,
        ' is passed as is.
        If intRefrig > 0 Then
            intRefrig = 3
        End If

        ' The arguments are positional, so their order must match the parameter order of
        ' PassLineValues exactly. sn4 comes before the liquid values, and sn2 and sn3 come in the
        ' middle. CheckState converts to 0 for Unchecked, 1 for Checked and 2 for Indeterminate.
        results.PassLineValues(lstCompressorType.SelectedIndex, CInt(lstCustomerName.SelectedValue), intRefrig, sn4, sn8, sn9, sn10, sn11, sn12, sn13, sn14, sn16, sn2, sn3, sn17, sn18, sn19, sn20, sn21, sn22, sn23, sn25, sn26, sn27, sn28, sn29, sn30, sn31, sn32, sn34, sn5, sn6, sn7, CInt(chkHeatPump.CheckState), CInt(chkUnderground.CheckState), sngOil78, sngOil118, sngFactoryChargeOz, sngFactoryChargeLbs, sngIncludedLineFt, sngCoilAddedOz, sngFt, sngPer, HgbLinTotFt, HgbLinElb90LongDeg, HgbLinElb90ShortDeg, HgbLinElb45Deg, HgbLinValveChkEa, HgbLinValveSolGlobEa, HgbLinNetVertRiserFt, HgbLinPsiLoss, HgbOthertxt, sngHgbMult, ContractorCompanyName, ContractorName, Address1, Address2, City, StateCountry, PostalCode, PhoneNumber, FaxNumber, EmailAddress, txtLiqOtherDescription.Text, txtSucOtherDescription.Text, txtDisOtherDescription.Text)
        Me.Cursor = Cursors.Default
        ' The warnings are run before the dialog is shown, with Nothing passed as the event
        ' arguments.
        results.btnWarnings_Click(Me, Nothing)
        results.ShowDialog()

    End Sub

    ''' <summary>
    ''' A blank suction length is filled with the liquid length when the user leaves the box.
    ''' </summary>
    Private Sub txtSucLengthTotalFt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSucLengthTotalFt.Leave

        If txtSucLengthTotalFt.Text = "" Then
            txtSucLengthTotalFt.Text = txtLiqLengthTotalFt.Text
        End If
    End Sub


    ''' <summary>
    ''' Whenever the suction box is visible, the liquid length overwrites it, even if it already
    ''' holds a value.
    ''' </summary>
    Private Sub txtLiqLengthTotalFt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLiqLengthTotalFt.Leave
        If txtSucLengthTotalFt.Visible Then
            txtSucLengthTotalFt.Text = txtLiqLengthTotalFt.Text
        End If
    End Sub


    ''' <summary>
    ''' Runs the same empty and numeric checks as the calculation, and on success derives the
    ''' minimum tonnage. Focus() keeps the user in the box after a failed check.
    ''' </summary>
    Private Sub txtCapcityTotalTons_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCapcityTotalTons.Leave
        Dim CapTon As String
        CapTon = Replace(txtCapcityTotalTons.Text, "K", "")
        If CapTon = "" Then
            txtCapcityTotalTons.Text = "????"
            txtCapcityTotalTons.Focus()
            Me.lblCapacityTotalTons.ForeColor = Color.Red
            Return
        Else
            If IsNumeric(CapTon) Then
                Me.lblCapacityTotalTons.ForeColor = Color.White
            Else
                MessageBox.Show("You must enter a number in the Capacity - Total Tons textbox.", "Warning")
                txtCapcityTotalTons.Focus()
                Me.lblCapacityTotalTons.ForeColor = Color.Red
                Exit Sub
            End If
        End If
        ' Runs only when the K-stripped text is numeric; MinCapTons then converts the raw box
        ' text.
        MinCapTons()
    End Sub


    Private Sub lstCompressorType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstCompressorType.SelectedIndexChanged

        ' A new compressor type makes the next calculation ask again about saving.
        intSaveUpdate = 0

        ' The raw text is tested here, so MinCapTons, which converts that raw text, runs only on
        ' input that can be converted; for example, 12K is skipped.
        If IsNumeric(txtCapcityTotalTons.Text) Then
            MinCapTons()
        End If

    End Sub

    ''' <summary>
    ''' Sets the minimum tonnage from total tons and the compressor type index. For example, 12 tons
    ''' gives 12 at index 0, about 8.04 at index 1 and 6 at indexes 2 to 4. Index 5 leaves the box
    ''' for manual entry.
    ''' </summary>
    Public Sub MinCapTons()
        Dim sngMinimumCap As Single
        Dim sngMultiplier As Single

        'Minimum Capacity Multiplier = 1.0
        If lstCompressorType.SelectedIndex = 0 Then
            ' With a multiplier of 1, the total is copied as text, unchanged and without a
            ' conversion.
            txtCapcityMinimumTons.Text = txtCapcityTotalTons.Text
            Exit Sub
        Else
            'Minimum Capacity Multiplier = 0.67
            If lstCompressorType.SelectedIndex = 1 Then
                sngMultiplier = 0.67
            Else
                'Minimum Capacity Multiplier = 0.5
                If lstCompressorType.SelectedIndex >= 2 And lstCompressorType.SelectedIndex <= 4 Then
                    sngMultiplier = 0.5
                Else
                    If lstCompressorType.SelectedIndex = 5 Then
                        ' The user must type the minimum in this box, so focus moves to it and no
                        ' value is computed.
                        txtCapcityMinimumTons.Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If
        ' An index above 5, or -1, leaves sngMultiplier at 0, so the minimum becomes 0.
        sngMinimumCap = Convert.ToSingle(txtCapcityTotalTons.Text) * sngMultiplier
        txtCapcityMinimumTons.Text = ""
        txtCapcityMinimumTons.Text = sngMinimumCap.ToString

    End Sub

    ''' <summary>
    ''' Whenever the suction box is visible, this count overwrites the suction 90-degree long elbow
    ''' count.
    ''' </summary>
    Private Sub txtLiqElbow90Long_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLiqElbow90Long.Leave
        If txtSucElbow90Long.Visible Then
            txtSucElbow90Long.Text = txtLiqElbow90Long.Text
        End If
    End Sub

    ''' <summary>
    ''' A blank suction count is taken from the liquid count.
    ''' </summary>
    Private Sub txtSucElbow90Long_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSucElbow90Long.Leave

        If txtSucElbow90Long.Text = "" Then
            txtSucElbow90Long.Text = txtLiqElbow90Long.Text
        End If
    End Sub


    ''' <summary>
    ''' Fills the suction count only when it is visible and still blank, so a value the user typed
    ''' there is kept.
    ''' </summary>
    Private Sub txtLiqElbow90Short_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLiqElbow90Short.Leave
        If txtSucElbow90Short.Visible Then
            If txtSucElbow90Short.Text = "" Then
                txtSucElbow90Short.Text = txtLiqElbow90Short.Text
            End If
        End If
    End Sub

    Private Sub txtSucElbow90Short_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSucElbow90Short.Leave
        If txtSucElbow90Short.Text = "" Then
            txtSucElbow90Short.Text = txtLiqElbow90Short.Text
        End If
    End Sub

    ''' <summary>
    ''' Fills 45-degree elbow counts in both directions between the liquid box and one other line's
    ''' box. The suction box is used when visible, otherwise the discharge box; both are never used
    ''' at once.
    ''' </summary>
    Private Sub txtLiqElbow45_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLiqElbow45.Leave
        If txtLiqElbow45.Text = "" Then
            ' A blank liquid count is pulled from the suction box if visible, otherwise from the
            ' discharge box if visible; otherwise it stays blank.
            If txtSucElbow45.Visible Then
                txtLiqElbow45.Text = txtSucElbow45.Text
            ElseIf txtDisElbow45.Visible Then
                txtLiqElbow45.Text = txtDisElbow45.Text
            End If
        Else
            ' A filled liquid count is pushed only into a blank box, so existing suction or
            ' discharge counts are kept.
            If txtSucElbow45.Visible Then
                If txtSucElbow45.Text = "" Then
                    txtSucElbow45.Text = txtLiqElbow45.Text
                End If
            ElseIf txtDisElbow45.Visible Then
                If txtDisElbow45.Text = "" Then
                    txtDisElbow45.Text = txtLiqElbow45.Text
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' A blank suction count is taken from the liquid count.
    ''' </summary>
    Private Sub txtSucElbow45_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSucElbow45.Leave
        If txtSucElbow45.Text = "" Then
            txtSucElbow45.Text = txtLiqElbow45.Text
        End If
    End Sub

End Class
