' Declares the state of the Form1 window: three book objects, an integer position, a DataSet with
' two file-name strings, many String and Single working values, and the controls the form's code
' can reach by name. Fields marked Shared hold one copy for the whole application, reachable as
' Form1.Name without an instance, while the others belong to each Form1 object separately. Object
' fields start as Nothing and Single or Integer fields start at 0 until code assigns them, so any
' use of a book, the DataSet or a control before assignment throws a NullReferenceException.
Imports Piping2_0.PipingRecord
Imports Piping2_0.PipingJobBook

Imports System.Math
Imports System.Reflection.Assembly
Imports System.Security.Cryptography
Imports System.ComponentModel
Imports System.Diagnostics.FileVersionInfo


Partial Public Class Form1

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Public instance fields declared without New, so each stays Nothing until something assigns a
    ''' book; any caller holding a Form1 reference can read or replace them.
    ''' </summary>
    Public AddressBook As AddressBook
    Public ContractorBook As ContractorBook
    Public PipingJobBook As PipingJobBook

    ''' <summary>
    ''' Private, so only Form1's own code can move it; it starts at 0, which is also the first
    ''' position of any zero-based collection it is used against.
    ''' </summary>
    Private _currentAddressIndex As Integer


    ''' <summary>
    ''' Declared without New, so the DataSet exists only after code creates or assigns one; reading
    ''' its tables before that fails with a NullReferenceException.
    ''' </summary>
    Private customerDS As System.Data.DataSet
    ''' <summary>
    ''' Both names share one declaration and both start as Nothing, so any file call that receives
    ''' them needs them assigned first.
    ''' </summary>
    Private xmlFileName, xsdFileName As String

    'liquid line from condensing to suction
    Public Shared Cond22, SubCl22, Suct22, SH22, Cond134, SubCl134, Suct134, SH134 As String
    ''' <summary>
    ''' Shared Singles keep one value for all Form1 instances and survive after a form closes; both
    ''' start at 0.
    ''' </summary>
    Public Shared sngOil78, sngOil118 As Single

    ''' <summary>
    ''' Instance strings holding contractor details, each Nothing until set; a String that is
    ''' Nothing is treated as an empty string by VB comparisons and concatenation, but calling a
    ''' method on it fails.
    ''' </summary>
    Public ContractorCompanyName, ContractorName, Address1, Address2, City, StateCountry, PostalCode, PhoneNumber, FaxNumber, EmailAddress As String
    ''' <summary>
    ''' Per-instance Singles starting at 0; the numbered run skips sn15 and sn24, and the following
    ''' block continues from sn26.
    ''' </summary>
    Public sn2, sn3, sn4, sn5, sn6, sn7, sn8, sn9, sn10, sn11, sn12, sn13, sn14, sn16, sn17, sn18, sn19, sn20, sn21, sn22, sn23, sn25 As Single
    ''' <summary>
    ''' Unlike sn2 through sn25 these are Shared, so a value written by one Form1 instance is seen
    ''' by every other; sn33 is absent from this run.
    ''' </summary>
    Public Shared sn26, sn27, sn28, sn29, sn30, sn31, sn32, sn34 As Single

    ''' <summary>
    ''' LiqOthertxt and SucOthertxt are per instance, while DisOthertxt and HgbOthertxt below are
    ''' Shared, so the four texts do not share one lifetime.
    ''' </summary>
    Public LiqOthertxt, SucOthertxt As String
    Public Shared DisOthertxt, HgbOthertxt As String
    ''' <summary>
    ''' Per-instance Singles that start at 0; Single keeps about seven significant digits, so
    ''' results derived from them round at that precision.
    ''' </summary>
    Public sngFactoryChargeIbsOz, sngIncludedLineLengthFt, sngCoilAddedOz, sngFt, sngPer, sngHgbMult As Single
    ''' <summary>
    ''' Shared Singles for the hot gas bypass line; because they are Shared they keep their last
    ''' values across Form1 instances until overwritten, all starting at 0.
    ''' </summary>
    Public Shared HgbLinTotFt, HgbLinElb90LongDeg, HgbLinElb90ShortDeg, HgbLinElb45Deg, HgbLinValveChkEa, HgbLinValveSolGlobEa, HgbLinNetVertRiserFt, HgbLinPsiLoss As Single
    ''' <summary>
    ''' WithEvents lets Form1 methods declared with Handles on these fields receive the controls'
    ''' events, and assigning a new object to such a field moves those handlers to the new object;
    ''' Friend makes each field visible to the whole assembly.
    ''' </summary>
    Friend WithEvents mnuChangeBrand As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents menuCreateJob As System.Windows.Forms.MenuItem
    Friend WithEvents menuDeleteJob As System.Windows.Forms.MenuItem
    Friend WithEvents menuSave As System.Windows.Forms.MenuItem
    Friend WithEvents menuUpdate As System.Windows.Forms.MenuItem
    Friend WithEvents menuNextJob As System.Windows.Forms.MenuItem
    Friend WithEvents menuPreviousJob As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents menuAppParameters As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtFactoryChargeOz As System.Windows.Forms.TextBox
    Friend WithEvents txtCoilAddedOz As System.Windows.Forms.TextBox
    Friend WithEvents txtIncludedLineLengthFt As System.Windows.Forms.TextBox
    Friend WithEvents txtFactoryChargeIbs As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents mnuTooltipsEnabled As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A class-level Dim is Private, so this Integer is visible only inside Form1 and starts at 0.
    ''' </summary>
    Dim intSaveUpdate As Integer

    ''' <summary>
    ''' Typed as the IContainer interface and private to Form1; it stays Nothing until code assigns
    ''' a container.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents on this field lets Handles clauses attach to whatever events its type raises.
    ''' </summary>
    Friend WithEvents ToolTip1 As CustomToolTip.CustomToolTip
    ''' <summary>
    ''' TabControl shows one TabPage at a time; the TabPage fields below are separate objects that
    ''' appear as tabs only once added to its TabPages collection.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabContractor As System.Windows.Forms.TabPage
    Friend WithEvents tabCustomer As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The field name is spelled as it stands, and any code reaching this TextBox must use that
    ''' spelling.
    ''' </summary>
    Friend WithEvents txtComapnyContactName As System.Windows.Forms.TextBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents lblCustomerNumber As System.Windows.Forms.Label
    Friend WithEvents btnNewRec As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnPrevious As System.Windows.Forms.Button
    Friend WithEvents lblAddressNumber As System.Windows.Forms.Label
    Friend WithEvents lblCustomer As System.Windows.Forms.Label
    ''' <summary>
    ''' LinkLabel raises LinkClicked when its link text is clicked, which a Handles clause on this
    ''' field can receive.
    ''' </summary>
    Friend WithEvents lnkSendEmail As System.Windows.Forms.LinkLabel
    Friend WithEvents txtLastName As System.Windows.Forms.TextBox
    Friend WithEvents txtFirstName As System.Windows.Forms.TextBox
    Friend WithEvents lblFirstName As System.Windows.Forms.Label
    Friend WithEvents txtPhoneNumberContractor As System.Windows.Forms.TextBox
    Friend WithEvents lblFaxNumberContractor As System.Windows.Forms.Label
    Friend WithEvents txtFaxNumberContractor As System.Windows.Forms.TextBox
    Friend WithEvents btnSaveContractor As System.Windows.Forms.Button
    Friend WithEvents txtEmailAddressContractor As System.Windows.Forms.TextBox
    Friend WithEvents txtPostalCodeContractor As System.Windows.Forms.TextBox
    Friend WithEvents txtStateCountryContractor As System.Windows.Forms.TextBox
    Friend WithEvents txtCityContractor As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress2Contractor As System.Windows.Forms.TextBox
    Friend WithEvents lblPostalCodeContractor As System.Windows.Forms.Label
    Friend WithEvents lblEmailAddressContractor As System.Windows.Forms.Label
    Friend WithEvents lblPhoneNumberContractor As System.Windows.Forms.Label
    Friend WithEvents lblStateCountryContractor As System.Windows.Forms.Label
    Friend WithEvents lblCityContractor As System.Windows.Forms.Label
    Friend WithEvents lblAddress2Contractor As System.Windows.Forms.Label
    Friend WithEvents lblAddress1Contractor As System.Windows.Forms.Label
    Friend WithEvents lblCompanyContactNameContractor As System.Windows.Forms.Label
    Friend WithEvents lblCompanyNameContractor As System.Windows.Forms.Label
    Friend WithEvents txtCompanyNameContractor As System.Windows.Forms.TextBox
    Friend WithEvents txtFaxNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtEmailAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtPhoneNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtPostalCode As System.Windows.Forms.TextBox
    Friend WithEvents txtStateCountry As System.Windows.Forms.TextBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCompanyName As System.Windows.Forms.TextBox
    Friend WithEvents lblLastName As System.Windows.Forms.Label
    Friend WithEvents lblFaxNumber As System.Windows.Forms.Label
    Friend WithEvents lblPostalCode As System.Windows.Forms.Label
    Friend WithEvents lblEmailAddress As System.Windows.Forms.Label
    Friend WithEvents lblPhoneNumber As System.Windows.Forms.Label
    Friend WithEvents lblStateCountry As System.Windows.Forms.Label
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents lblAddress2 As System.Windows.Forms.Label
    Friend WithEvents lblAddress1 As System.Windows.Forms.Label
    Friend WithEvents LblCompanyName As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtAddress1Contractor As System.Windows.Forms.TextBox
    Friend WithEvents mnuGuideLines As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Despite the lst prefix, these fields are ComboBox controls, so the chosen entry is read
    ''' through SelectedItem, SelectedIndex or Text; SelectedIndex is -1 when nothing is chosen.
    ''' </summary>
    Friend WithEvents lstCustomerName As System.Windows.Forms.ComboBox
    Friend WithEvents lstRefrig As System.Windows.Forms.ComboBox
    Friend WithEvents txtJobName As System.Windows.Forms.TextBox
    Friend WithEvents txtCapcityTotalTons As System.Windows.Forms.TextBox
    ''' <summary>
    ''' CheckBox exposes its state through Checked and raises CheckedChanged whenever that state
    ''' flips.
    ''' </summary>
    Friend WithEvents chkHeatPump As System.Windows.Forms.CheckBox
    Friend WithEvents tabPiping As System.Windows.Forms.TabPage
    Friend WithEvents txtCapcityMinimumTons As System.Windows.Forms.TextBox
    Friend WithEvents txtLiquidSubcooling As System.Windows.Forms.TextBox
    Friend WithEvents txtSaturatedSuctionTemp As System.Windows.Forms.TextBox
    Friend WithEvents txtSuctionSuperheat As System.Windows.Forms.TextBox
    Friend WithEvents txtLiqElbow90Short As System.Windows.Forms.TextBox
    Friend WithEvents txtLiqElbow45 As System.Windows.Forms.TextBox
    Friend WithEvents txtLiqLengthTotalFt As System.Windows.Forms.TextBox
    Friend WithEvents txtLiqElbow90Long As System.Windows.Forms.TextBox
    Friend WithEvents txtLiqValveCheck As System.Windows.Forms.TextBox
    Friend WithEvents txtLiqPsiLoss As System.Windows.Forms.TextBox
    Friend WithEvents txtLiqOtherDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtSucOtherDescription As System.Windows.Forms.TextBox
    Friend WithEvents txtSucPsiLoss As System.Windows.Forms.TextBox
    Friend WithEvents txtSucValveSolenoid As System.Windows.Forms.TextBox
    Friend WithEvents txtSucValveCheck As System.Windows.Forms.TextBox
    Friend WithEvents txtSucElbow45 As System.Windows.Forms.TextBox
    Friend WithEvents txtSucElbow90Short As System.Windows.Forms.TextBox
    Friend WithEvents txtSucElbow90Long As System.Windows.Forms.TextBox
    Friend WithEvents txtSucLengthTotalFt As System.Windows.Forms.TextBox
    Friend WithEvents txtLiqNetVertLift As System.Windows.Forms.TextBox
    Friend WithEvents txtLiqValveSolenoid As System.Windows.Forms.TextBox
    Friend WithEvents txtCondensingTemp As System.Windows.Forms.TextBox
    Friend WithEvents txtSucVertRiserFt As System.Windows.Forms.TextBox
    Friend WithEvents btnRefrigCalc As System.Windows.Forms.Button
    Friend WithEvents lblCapacityTotalTons As System.Windows.Forms.Label
    Friend WithEvents lblSuctionSuperheat As System.Windows.Forms.Label
    Friend WithEvents lblSaturatedSuctionTemp As System.Windows.Forms.Label
    Friend WithEvents lblLiquidSubcooling As System.Windows.Forms.Label
    Friend WithEvents lblCondensingTemp As System.Windows.Forms.Label
    Friend WithEvents lblPipingJobCount As System.Windows.Forms.Label
    ''' <summary>
    ''' Another ComboBox with an lst prefix; SelectedIndex is -1 until an entry is picked.
    ''' </summary>
    Friend WithEvents lstCompressorType As System.Windows.Forms.ComboBox
    Friend WithEvents btnAddOptionsToCalc As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnRefrigOptions As System.Windows.Forms.Button
    Friend WithEvents mnuMainExit As System.Windows.Forms.MenuItem
    Friend WithEvents lblCustomerName As System.Windows.Forms.Label
    ''' <summary>
    ''' ErrorProvider shows an icon beside a control after SetError is called with a non-empty
    ''' message for it; setting an empty message clears that icon.
    ''' </summary>
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents lblDischargeLine As System.Windows.Forms.Label
    Friend WithEvents txtDisLengthTotalFt As System.Windows.Forms.TextBox
    Friend WithEvents txtDisElbow90Long As System.Windows.Forms.TextBox
    Friend WithEvents lblCapacityMinTons As System.Windows.Forms.Label
    Friend WithEvents txtDisElbow90Short As System.Windows.Forms.TextBox
    Friend WithEvents txtDisElbow45 As System.Windows.Forms.TextBox
    Friend WithEvents txtDisValveCheck As System.Windows.Forms.TextBox
    Friend WithEvents txtDisValveSolenoid As System.Windows.Forms.TextBox
    Friend WithEvents txtDisVertRiserFt As System.Windows.Forms.TextBox
    Friend WithEvents txtDisOtherDescription As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The suction, discharge and hot gas bypass check boxes each expose Checked, which reads False
    ''' until the user or code sets it.
    ''' </summary>
    Friend WithEvents chkSuctionLine As System.Windows.Forms.CheckBox
    Friend WithEvents chkDischargeLine As System.Windows.Forms.CheckBox
    Friend WithEvents lblSuctionLine As System.Windows.Forms.Label
    Friend WithEvents chkHotGasBypass As System.Windows.Forms.CheckBox
    Friend WithEvents lblJobName As System.Windows.Forms.Label
    Friend WithEvents lblrefrig As System.Windows.Forms.Label
    Friend WithEvents lblCompressorType As System.Windows.Forms.Label
    Friend WithEvents lblFactoryCharge As System.Windows.Forms.Label
    Friend WithEvents lblIncludedLineLength As System.Windows.Forms.Label
    Friend WithEvents lblCoilAdder As System.Windows.Forms.Label
    Friend WithEvents lblLiquidLine As System.Windows.Forms.Label
    Friend WithEvents lblLiqLength As System.Windows.Forms.Label
    Friend WithEvents lblLiqElbowLong As System.Windows.Forms.Label
    Friend WithEvents lblLiqElbowShort As System.Windows.Forms.Label
    Friend WithEvents lblLiqNetVerticalLift As System.Windows.Forms.Label
    Friend WithEvents lblLiqElbow45 As System.Windows.Forms.Label
    ''' <summary>
    ''' A CheckBox like the others, whose Checked state starts False unless set otherwise before the
    ''' form is shown.
    ''' </summary>
    Friend WithEvents chkUnderground As System.Windows.Forms.CheckBox
    Friend WithEvents lblLiqOtherDescription2 As System.Windows.Forms.Label
    Friend WithEvents lblLiqOtherDescription As System.Windows.Forms.Label
    ''' <summary>
    ''' Despite the mnu prefix this field is a MainMenu, the menu-bar container type, rather than a
    ''' single MenuItem like the other mnu fields.
    ''' </summary>
    Friend WithEvents mnuHotgasBypassDiagram As System.Windows.Forms.MainMenu
    Friend WithEvents lblLiqValveCheck As System.Windows.Forms.Label
    Friend WithEvents lblLiqValveSolenoid As System.Windows.Forms.Label
    Friend WithEvents lblPipingLayout As System.Windows.Forms.Label
    Friend WithEvents lblLiqPsiLoss As System.Windows.Forms.Label
    Friend WithEvents lblLengthTotalFeet As System.Windows.Forms.Label
    Friend WithEvents lblElbowLong As System.Windows.Forms.Label
    Friend WithEvents lblValveSolenoid As System.Windows.Forms.Label
    Friend WithEvents lblValveCheck As System.Windows.Forms.Label
    Friend WithEvents lblElbowShort As System.Windows.Forms.Label
    Friend WithEvents lblOtherDescription As System.Windows.Forms.Label
    ''' <summary>
    ''' TextBox.Text always returns a String, so numeric use of this value needs a conversion such
    ''' as CSng or Single.TryParse, and CSng throws on text that is not a number.
    ''' </summary>
    Friend WithEvents txtDisPsiLoss As System.Windows.Forms.TextBox
    Friend WithEvents lblPsiLoss As System.Windows.Forms.Label
    Friend WithEvents lblNetVerticalLift As System.Windows.Forms.Label
    ''' <summary>
    ''' A MenuItem raises Click when chosen, which a Handles clause on this WithEvents field can
    ''' receive.
    ''' </summary>
    Friend WithEvents mnuAbout As System.Windows.Forms.MenuItem


End Class
