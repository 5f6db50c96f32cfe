Option Strict Off
Option Explicit On
Partial Public Class PipieSizeCalc
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Short holds whole numbers only, so with Option Strict Off a fractional limit assigned here
	''' is silently rounded to even: 2.5 becomes 2 and 3.5 becomes 4.
	''' </summary>
	Dim max_pressure_drop As Short
	''' <summary>
	''' Same whole-number rule as max_pressure_drop, so a liquid line limit of 1.5 psi would be
	''' stored as 2.
	''' </summary>
	Dim max_liq_pressure_drop As Short
	
	'************************************************************************************
	'*********** Pipe Press Drop: Holds values for all three lines (Module level Variables)
	'************************************************************************************
	
	Public DblRiserFlg As Short '**** checks if it is a riser or a dbl riser
	
	'*** Retains INDEX values of menu selections (starts at zero) from form1
	Public LLSel As Short
	''' <summary>
	''' Like LLSel, these are plain public fields with no range check, so any code holding the form
	''' can set them to any Short, including a negative index.
	''' </summary>
	Public SLTSel As Short
	Public SLMSel As Short
	Public DLTSel As Short
	Public DLMSel As Short
	
	'*** These Pointers record the position at which the most current (latest best size) values are stored
	Public LLPointer As Short
	''' <summary>
	''' Short limits each pointer to -32768 through 32767, and going past that raises an
	''' OverflowException instead of wrapping.
	''' </summary>
	Public SLTPointer As Short
	Public SLMPointer As Short
	Public DLTPointer As Short
	Public DLMPointer As Short
	
	'** Warning message records selection for liquid line
	Public SelectMsg As Short
	'** another to keep track of the value which displays a message for Liquid Line
	Public SelectLiqMsg As Short
	'** another to keep track of the value which displays a message for Suction Line
	Public SelectSucMsg As Short
	'** another to keep track of the value which displays a message for Discharge Line
	Public SelectDisMsg As Short
	'** another to keep track of the value which displays a message for Hot Gas Bypass Line
	Public SelectHgbMsg As Short
	
	'*** Holds values of Suction and Disharge oil values that were selected from the Oil Calc Form
	Public SucOil As Single
	''' <summary>
	''' Single values, so oil amounts keep fractional ounces but only about seven significant
	''' digits.
	''' </summary>
	Public DisOil As Single
	
	'*** Holds min velocity values
	Public DischargeMinVelocity As Single
	Public SuctionMinVelocity As Single
	
	''' <summary>
	''' Byte covers 0 to 255, and assigning a negative or larger value raises an OverflowException
	''' at run time rather than wrapping.
	''' </summary>
	Public eflag As Byte
	
	Public Msg As String
	Public MsgType As Short
	Public Response As Short
	
	
	'========== Reading Customer Information from FORM1
	Public intCustomerNumber As Integer
	Public JobName As String
	Public RefrigerantType As String
	Public HeatPump As String
	Public intRefrigerant As Integer
	Public intChkHP As Integer
	
	'*******************************************************************
	'***** Coil & Accessories Checkboxes Variable Declarations (SN2-14)
	'*******************************************************************
	Public sngSn2 As Single '** Indoor Coil Pipeing (Shown to User)
	Public sngSn3 As Single '** Subcooling Sightglass (Shown to User)
	Public sngSn4 As Single '** Outdoor Coil (Shown to User)
	Public sngSn5 As Single '** Outdoor Coil & Economizer (Shown to User)
	Public sngSn6 As Single '** Outdoor Coil and DX Hot Water Reheat (Shown to User)
	Public sngSn7 As Single '** Hot Gas Bypass
	Public sngSn8 As Single '** Filter Drier
	Public sngSn9 As Single '** Heat Exchanger
	Public sngSn10 As Single '** Solenoid Valve
	Public sngSn11 As Single '** Expansion Valve
	Public sngSn12 As Single '** Thermal Expansion Bulb
	Public sngSn13 As Single '** Check Valve in Each Suction and Liquid Line
	Public sngSn14 As Single '** Saddle Sump
	Public sngSn16 As Single
	
	'*** Stores the liquid line Description from form1
	Public LiqOtherDescription As String
	'***************************************************************
	'***** Suction Line Variable Declarations ((SN17-24) Button States
	'***************************************************************
	Public sngSn17 As Single
	Public sngSn18 As Single
	Public sngSn19 As Single
	Public sngSn20 As Single
	Public sngSn21 As Single
	Public sngSn22 As Single
	Public sngSn23 As Single
	Public sngSn25 As Single
	
	Public SucOtherDescription As String
	'***************************************************************
	'***** Discharge Line Variable Declarations (SN26-34) Button States
	'***************************************************************
	Public sngSn26 As Single
	Public sngSn27 As Single
	Public sngSn28 As Single
	Public sngSn29 As Single
	Public sngSn30 As Single
	Public sngSn31 As Single
	Public sngSn32 As Single
	Public sngSn34 As Single
	Public DisOtherDescription As String
	
	'********************************************************
	'******* Oils for All Three Pipes (Declarations)
	'*******************************************************
	Public Oil78 As Single
	Public Oil118 As Single
	'***********************************************
	'*** Customer Factory Charge Variables Ibs/Oz
	'***********************************************
	Public sngFactoryChargeIbsOz As Single
	Public sngFactoryChargeIbs As Single
	Public sngFactoryChargeOz As Single
	
	Public sngIncludedLineLengthFt As Single
	Public sngCoilAddedOz As Single
	Public Per As Single
	Public Ft As Single
	'***************************************************************
	'*** Assumed Values for Calculating Heat Loss (BTU/Hr) Per 20ft
	'*** Length of Pipe Per Degree F. Pressure Change of Saturated
	'*** Refrigerant.
	'******* *****************************************************
	Dim refrig_btu_loss_const As Single
	
	'*********************************************
	'**   Liquid Line Variable Declarations LVOL...
	'*********************************************
	Public R22CalcLVol As Single
	Public R22CalcLbMin As Single
	Public R22CalcLDens As Single
	Public R22CalcLVis As Single
	Public R22CalcSatPsia As Single
	Public R22CalcSucPsia As Single
	
	'*********************************************
	'**   Discharge Line Variable Declarations DVOL...
	'*********************************************
	Public R22CalcDVol As Single
	Public R22CalcDDens As Single
	Public R22CalcDVis As Single
	Public R22CalcHV As Single
	Public R22CalcHL As Single
	Public R22CalcDisPsia As Single
	'*********************************************
	'**   Box Variable Declarations ...
	'*********************************************
	Dim intMsgCount As Integer
	Public strMessageWarning As String
	''' <summary>
	''' strGeneralMessageWarning and strGeneralWarningMessage are two distinct fields, and text
	''' stored in one is not visible through the other.
	''' </summary>
	Public strGeneralMessageWarning As String
	Public strLiquidWarningMessage As String
	Public strSuctionWarningMessage As String
	Public strDischargeWarningMessage As String
	Public strHotGasBypassWarningMessage As String
	Public strGeneralWarningMessage As String
	''' <summary>
	''' This Integer is separate from the Timer1 control, so changing Timer1's Interval or Enabled
	''' state does not change it.
	''' </summary>
	Dim tmrWarning As Integer
	
	'*********************************************
	'***   Hot Gas Variable Declarations ...
	'*********************************************
	Public sngHGBMin As Single
	Public sngHgbLinTotFt As Single
	
	Public sngHgbElbow90Long As Single
	Public sngHgbElbow90Short As Single
	Public sngHgbValveCheck As Single
	Public sngHgbValveSolenoid As Single
	Public sngHgbLinNetVertRiserFt As Single
	Public sngHgbLinPsiLoss As Single
	Public strHgbOtherDescript As String
	
	' Display Loaded Job Information
	Public strContractorCompanyName As String
	Public strContractorName As String
	Public strAddress1 As String
	Public strAddress2 As String
	Public strCity As String
	Public strStateCountry As String
	Public strPostalCode As String
	Public strPhoneNumber As String
	Public strFaxNumber As String
	Public strEmailAddress As String
	
	''' <summary>
	''' WithEvents lets handlers attach through Handles clauses. Assigning a different control to
	''' one of these fields moves those handlers to the new control and detaches them from the old
	''' one.
	''' </summary>
	Friend WithEvents txtSucReducedPressureDropPsi As System.Windows.Forms.TextBox
	Friend WithEvents txtSucReducedVelocityFpm As System.Windows.Forms.TextBox
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents btnDoubleSuctionRiser As System.Windows.Forms.Button
	Friend WithEvents lblTotalPDFullCapacity As System.Windows.Forms.Label
	Friend WithEvents txtTotalPDFullCapacity As System.Windows.Forms.TextBox
	Friend WithEvents lblverticalReduced As System.Windows.Forms.Label
	Friend WithEvents lblverticaltotal As System.Windows.Forms.Label
	Friend WithEvents txtPressureDropAtTotalCapacity As System.Windows.Forms.TextBox
	Friend WithEvents txtVerticalVelocityAtTotalCapacity As System.Windows.Forms.TextBox
	Friend WithEvents txtSucVertLbsLine As System.Windows.Forms.TextBox
	Friend WithEvents Label4 As System.Windows.Forms.Label
	''' <summary>
	''' MainMenu and MenuItem are the older Windows Forms menu classes, which remain available in
	''' .NET Framework 4.5 alongside MenuStrip.
	''' </summary>
	Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
	Friend WithEvents mToolTip As CustomToolTip.CustomToolTip
	''' <summary>
	''' IContainer disposes every component added to it when the container itself is disposed.
	''' </summary>
	Private components As System.ComponentModel.IContainer
	Friend WithEvents lblNominalTons As System.Windows.Forms.Label
	Friend WithEvents lblLiquidLine As System.Windows.Forms.Label
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents Label11 As System.Windows.Forms.Label
	Friend WithEvents Label12 As System.Windows.Forms.Label
	Friend WithEvents Label13 As System.Windows.Forms.Label
	Friend WithEvents Label14 As System.Windows.Forms.Label
	Friend WithEvents Label15 As System.Windows.Forms.Label
	Friend WithEvents txtLiqSizeOD As System.Windows.Forms.TextBox
	Friend WithEvents txtLiqNominalTons As System.Windows.Forms.TextBox
	Friend WithEvents btnLiqDecreaseSize As System.Windows.Forms.Button
	Friend WithEvents lblLiqsuggestedSize As System.Windows.Forms.Label
	Friend WithEvents Label33 As System.Windows.Forms.Label
	Friend WithEvents Label35 As System.Windows.Forms.Label
	Friend WithEvents Label37 As System.Windows.Forms.Label
	Friend WithEvents Label39 As System.Windows.Forms.Label
	Friend WithEvents Label46 As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents btnLiqIncreaseSize As System.Windows.Forms.Button
	Friend WithEvents btnSucMinDecreaseSize As System.Windows.Forms.Button
	Friend WithEvents btnSucMinIncreaseSize As System.Windows.Forms.Button
	Friend WithEvents btnSucTotIncreaseSize As System.Windows.Forms.Button
	Friend WithEvents btnDisTotDecreaseSize As System.Windows.Forms.Button
	Friend WithEvents btnDisTotIncreaseSize As System.Windows.Forms.Button
	Friend WithEvents btnDisMinDecreaseSize As System.Windows.Forms.Button
	Friend WithEvents btnDisMinIncreaseSize As System.Windows.Forms.Button
	Friend WithEvents txtLiqEquivFt As System.Windows.Forms.TextBox
	Friend WithEvents txtLiqStaticPressureDropPsi As System.Windows.Forms.TextBox
	Friend WithEvents txtLiqTotalPressureDropPsi As System.Windows.Forms.TextBox
	Friend WithEvents txtLiqVelocityfpmocityfpm As System.Windows.Forms.TextBox
	Friend WithEvents txtliqRefrigerantLineIbs As System.Windows.Forms.TextBox
	Friend WithEvents txtLiqMinSubcoolingDegF As System.Windows.Forms.TextBox
	Friend WithEvents txtSucTotAddOil As System.Windows.Forms.TextBox
	Friend WithEvents txtSucTotEquivFt As System.Windows.Forms.TextBox
	Friend WithEvents txtSucTotSizeOD As System.Windows.Forms.TextBox
	Friend WithEvents txtSucTotVelocityFpm As System.Windows.Forms.TextBox
	Friend WithEvents txtSucTotPressureDropPsi As System.Windows.Forms.TextBox
	Friend WithEvents txtSucTotLbsLine As System.Windows.Forms.TextBox
	Friend WithEvents txtSucMinVelocityFullCapcityFpm As System.Windows.Forms.TextBox
	Friend WithEvents txtSucMinSizeOD As System.Windows.Forms.TextBox
	Friend WithEvents txtSucMinVelocityFpm As System.Windows.Forms.TextBox
	Friend WithEvents txtSucMinRiserFt As System.Windows.Forms.TextBox
	Friend WithEvents txtSucMinCapcityTons As System.Windows.Forms.TextBox
	Friend WithEvents txtSucMinPressureDropPsi As System.Windows.Forms.TextBox
	Friend WithEvents txtSucTotGrossCapcityLoss As System.Windows.Forms.TextBox
	Friend WithEvents txtSucTotalCapTons As System.Windows.Forms.TextBox
	Friend WithEvents txtDisTotalCapTons As System.Windows.Forms.TextBox
	Friend WithEvents txtDisTotAddOil As System.Windows.Forms.TextBox
	Friend WithEvents txtDisTotEquivFt As System.Windows.Forms.TextBox
	Friend WithEvents txtDisTotSizeOD As System.Windows.Forms.TextBox
	Friend WithEvents txtDisTotVelocityFpm As System.Windows.Forms.TextBox
	Friend WithEvents txtDisTotPressureDropPsi As System.Windows.Forms.TextBox
	Friend WithEvents btnHgbTotIncreaseSize As System.Windows.Forms.Button
	Friend WithEvents btnHgbTotDecreaseSize As System.Windows.Forms.Button
	Friend WithEvents lblHgbMinSuggestedLine As System.Windows.Forms.Label
	Friend WithEvents btnHgbMinIncreaseSize As System.Windows.Forms.Button
	Friend WithEvents btnHgbMinDecreaseSize As System.Windows.Forms.Button
	''' <summary>
	''' This Windows Forms timer raises Tick on the UI thread, so its handler can update labels and
	''' text boxes directly. A long-running handler freezes the form while it runs.
	''' </summary>
	Friend WithEvents Timer1 As System.Windows.Forms.Timer
	Friend WithEvents lblTimer As System.Windows.Forms.Label
	Friend WithEvents lblHgbGross As System.Windows.Forms.Label
	Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
	Friend WithEvents mnuPrint As System.Windows.Forms.MenuItem
	Friend WithEvents btnAOR As System.Windows.Forms.Button
	Friend WithEvents lblTAROz As System.Windows.Forms.Label
	Friend WithEvents lblTSCOz As System.Windows.Forms.Label
	
End Class
