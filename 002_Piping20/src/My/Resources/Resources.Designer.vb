Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Piping2_0.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to If this is disabled, the additional charge required for different line sizes will be calculated automatically. If it is enabled for any section of piping you must fill in a value for additional charge in the &quot;sections&quot; pages..
        '''</summary>
        Friend ReadOnly Property tooltip_AdditionalOilRequired() As String
            Get
                Return ResourceManager.GetString("tooltip_AdditionalOilRequired", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to If this is disabled, the additional oil required for different line sizes will be calculated automatically. If it is enabled for any section of piping you must fill in a value for additional oil in the &quot;sections&quot; pages..
        '''</summary>
        Friend ReadOnly Property tooltip_CalculateAdditionalOil() As String
            Get
                Return ResourceManager.GetString("tooltip_CalculateAdditionalOil", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The transition from R22 to alternative refrigerants is likely to result in varying levels of oil return issues, depending upon the refrigerant selected. For R402a, R404a and R507, a minimum capacity of 1.5tons is recommended for oil return at all points feeding a mainline with this capacity or higher..
        '''</summary>
        Friend ReadOnly Property tooltip_CapacityMinTons() As String
            Get
                Return ResourceManager.GetString("tooltip_CapacityMinTons", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This cell is used to determine the sizing of horizontal mainlines feeding more than one branch line. Enter the capacity total and the software will calculate the losses through the line and return an appropriate line size and quantity of oil. If more than one branch line is arranged in a parallel set of risers, the capacity of all circuits in the branch line being analyzed must be connected to determine actual charge and pressure loss..
        '''</summary>
        Friend ReadOnly Property tooltip_CapacityTotalTons() As String
            Get
                Return ResourceManager.GetString("tooltip_CapacityTotalTons", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Increasing the condensing temperature by 1 F higher than the liquid line exit temp. Must subtract 2-3% from discharge line loss to account for this extended run of tubing. Can subtract from the total for liquid line in system terms in the Go module..
        '''</summary>
        Friend ReadOnly Property tooltip_CoilAdder() As String
            Get
                Return ResourceManager.GetString("tooltip_CoilAdder", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Compressor Type must be selected. If compressor is not Air Cooled or Water Cooled condensing sets choose &quot;Other&quot; and enter a ratio of condensing capacity to the reduced capacity of other equipment, such as remote air cooled condensers (i.e. Trane ACC) at which the unit must operate to achieve .
        '''</summary>
        Friend ReadOnly Property tooltip_CompressorType() As String
            Get
                Return ResourceManager.GetString("tooltip_CompressorType", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The saturated condensing temperature is established. It is used in calculating all of the line losses, unit performance and critical charge calculations in the model..
        '''</summary>
        Friend ReadOnly Property tooltip_CondensingTemp() As String
            Get
                Return ResourceManager.GetString("tooltip_CondensingTemp", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Name or number of the customer for whom we are performing this calculation is entered here..
        '''</summary>
        Friend ReadOnly Property tooltip_CustomerName() As String
            Get
                Return ResourceManager.GetString("tooltip_CustomerName", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Length of discharge line must be entered. This will be carried over to the Go module where the rest of the system piping is added or subtracted. If height is added in the Go module for vertical travel, please subtract 2-3% for better coil heat transfer performance. Also, do not include the horizontal run necessary to connect the compressor to the vertical in the discharge line length, it is included in the total of all equivalent fittings in the and in the pressure drop table..
        '''</summary>
        Friend ReadOnly Property tooltip_DischargeLine() As String
            Get
                Return ResourceManager.GetString("tooltip_DischargeLine", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Discharge Line Size selected is going to be matched to a recommended line size of component pipe for the unit selected. The pressure losses in the line are calculated for the size selected and the size is adjusted up or down to exactly the recommended line size..
        '''</summary>
        Friend ReadOnly Property tooltip_DischargeLineSize() As String
            Get
                Return ResourceManager.GetString("tooltip_DischargeLineSize", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This is the length equivalent of the long radius elbows in the discharge line..
        '''</summary>
        Friend ReadOnly Property tooltip_ElbowLong() As String
            Get
                Return ResourceManager.GetString("tooltip_ElbowLong", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This is the length equivalent of the short radius elbows in the discharge line..
        '''</summary>
        Friend ReadOnly Property tooltip_ElbowShort() As String
            Get
                Return ResourceManager.GetString("tooltip_ElbowShort", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Factory charged should default to no unless you specifically suspect that you had a major refrigerant leak. Any unit that has been sitting around a long time before installation starts has probably leaked (at least a little and possibly up to 25% of capacity). This is the case on units older than 12 months. After 2003, manufacturers have probably improved their technologies and the frequency of leaks should be reduced..
        '''</summary>
        Friend ReadOnly Property tooltip_FactoryCharge() As String
            Get
                Return ResourceManager.GetString("tooltip_FactoryCharge", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Heat pumps must be noted on the job file and the line sizing method (disch and suction line size (and method as well) become important when designing the heat pump circuit..
        '''</summary>
        Friend ReadOnly Property tooltip_HeatPump() As String
            Get
                Return ResourceManager.GetString("tooltip_HeatPump", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to A hot gas bypass line is inserted upstream of the liquid line solenoid to feed the active evaporator coils with refrigerant gas in the event of system under-load. Use hot gas bypass only with the most accurate system design and insure that there is adequate system oil return at minimum load points (i.e. this answer should be No for all zones). Undercharge and oil loss is the problem behind every hot gas bypass field failure. If you suspect it will help your system meet the minimum oil and refrigerant charge, check yes. Extra charge added into the mainline is a problem in most designs (stop adding so much line off the side..
        '''</summary>
        Friend ReadOnly Property tooltip_HotGasBypass() As String
            Get
                Return ResourceManager.GetString("tooltip_HotGasBypass", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This is the sum of all of the pipe length included in this spreadsheet to be carried into the Go module. It is the sum of the discharge line length and the liquid line system side lengths, not including that from the liquid line tank on the roof down to the compressor (re-enter under the proposal page). .
        '''</summary>
        Friend ReadOnly Property tooltip_IncludedLineLength() As String
            Get
                Return ResourceManager.GetString("tooltip_IncludedLineLength", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Enter the Job Name for any documentation requirements..
        '''</summary>
        Friend ReadOnly Property tooltip_JobName() As String
            Get
                Return ResourceManager.GetString("tooltip_JobName", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to This is the amount of linear footage located outside of the physical building..
        '''</summary>
        Friend ReadOnly Property tooltip_LengthTotalFeet() As String
            Get
                Return ResourceManager.GetString("tooltip_LengthTotalFeet", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Equivalent length of the long radius elbows in the liquid line..
        '''</summary>
        Friend ReadOnly Property tooltip_LiqElbowLong() As String
            Get
                Return ResourceManager.GetString("tooltip_LiqElbowLong", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Equivalent length of the short radius elbows in the discharge line..
        '''</summary>
        Friend ReadOnly Property tooltip_LiqElbowShort() As String
            Get
                Return ResourceManager.GetString("tooltip_LiqElbowShort", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Length of the liquid line for an individual section of pipe..
        '''</summary>
        Friend ReadOnly Property tooltip_LiqLength() As String
            Get
                Return ResourceManager.GetString("tooltip_LiqLength", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Length required to lift liquid refrigerant from the unit to the coil being analyzed..
        '''</summary>
        Friend ReadOnly Property tooltip_LiqNetVerticalLift() As String
            Get
                Return ResourceManager.GetString("tooltip_LiqNetVerticalLift", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Length of 5  or 10 ft (liquid) or 120 or greater (liquid and suction) used to account for pressure losses through other piping. (NOTE: THIS LINE IS USED TO ADJUST TOTAL LOSSES FOR UNITS PULLING AIR INTO THEIR COMPRESSORS OR EVAPORATORS AND NOT INCLUDED IN THE OVERALL LENGTH OF THIS AREA OF THE SPREADSHEET FOR PURPOSES OF THIS ANALYSIS)..
        '''</summary>
        Friend ReadOnly Property tooltip_LiqOtherDescription() As String
            Get
                Return ResourceManager.GetString("tooltip_LiqOtherDescription", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Pressure Loss experienced by the unit when pushing air through the component being analyzed. (NOTE: THIS LINE IS USED TO ADJUST TOTAL LOSSES FOR UNITS PULLING AIR INTO THEIR COMPRESSORS OR EVAPORATORS AND NOT INCLUDED IN THE CALCULATION OF THE REFRIGERANT CHARGE.).
        '''</summary>
        Friend ReadOnly Property tooltip_LiqPSILoss() As String
            Get
                Return ResourceManager.GetString("tooltip_LiqPSILoss", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The liquid line length for this section of piping is established in the first line of text above the data entry cells..
        '''</summary>
        Friend ReadOnly Property tooltip_LiquidLine() As String
            Get
                Return ResourceManager.GetString("tooltip_LiquidLine", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The entire design of the typical remote air cooled chiller/condenser system is based on adding condenser capacity to accommodate the heat pickup caused by the 3-5 degrees of subcooling provided to the refrigerant as it passes through the liquid line (equates to 10,000 Btuh per 3 R22 condensing units with one EC-D receiver). This adds to condensing temp of system units, effectively lowering the amount of capacity per compressor. Original A/C chiller installations may have 10-15 degrees of liquid line subcooling to add condensing capacity. The additional capacity available by the addition of as low as 10 loops of .5-inch OD copper tubing in an evaporator section of a unit heater or large rooftop is perhaps 10.000 Btuh, allowing cooling performance in the ramp up portion of the cycle..
        '''</summary>
        Friend ReadOnly Property tooltip_LiquidSubCooling() As String
            Get
                Return ResourceManager.GetString("tooltip_LiquidSubCooling", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Check Valve type must be selected first..
        '''</summary>
        Friend ReadOnly Property tooltip_LiqValveCheck() As String
            Get
                Return ResourceManager.GetString("tooltip_LiqValveCheck", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Solenoid type must be selected..
        '''</summary>
        Friend ReadOnly Property tooltip_LiqValveSolenoid() As String
            Get
                Return ResourceManager.GetString("tooltip_LiqValveSolenoid", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Change in elevation between compressor location and discharge point from condensing unit (put zero when appropriate)..
        '''</summary>
        Friend ReadOnly Property tooltip_NetVerticalLift() As String
            Get
                Return ResourceManager.GetString("tooltip_NetVerticalLift", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Length of 5 ft and higher necessary to account for elbows, accessories, expansion valves or rotalocks..
        '''</summary>
        Friend ReadOnly Property tooltip_OtherDescription() As String
            Get
                Return ResourceManager.GetString("tooltip_OtherDescription", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Piping layout estimate based upon knowledge of the job, a visit of the job site or pictures from the site. At the least this factor can be estimated and adjusted as more information becomes available..
        '''</summary>
        Friend ReadOnly Property tooltip_PipingLayout() As String
            Get
                Return ResourceManager.GetString("tooltip_PipingLayout", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Allowable PSI drop on the discharge line. This will be the driving force in determining allowable line size (see notes to the right on the screen for normal parameters). It will be used to size the line entered in an iterative fashion until the size of discharge line matched with the resultant pressure drop returns results closest to the volume selected above. Note that the additional charge given for the resultant size of discharge line will figure into the amount of oil entered on the first page of the Go Module in Carrier System Specification form..
        '''</summary>
        Friend ReadOnly Property tooltip_PSILoss() As String
            Get
                Return ResourceManager.GetString("tooltip_PSILoss", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The base refrigerant (R22, R410a, a mixture thereof) that will fill most of the units of the system must be selected first..
        '''</summary>
        Friend ReadOnly Property tooltip_Refrig() As String
            Get
                Return ResourceManager.GetString("tooltip_Refrig", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The estimated saturated suction temp must be one which is attainable under the current temp conditions. For example, saturated suction temp at 75F is unreliable because you haven&apos;t yet proven your 125F payload temperature is reliable. Saturated suction temp in the mid 30F range is assumed for rooftop equipment at 95F and anticipating 75F space load. The rooftop units do not cycle down to 75F. They play right at 10 - 15F..
        '''</summary>
        Friend ReadOnly Property tooltip_SaturatedSuctionTemp() As String
            Get
                Return ResourceManager.GetString("tooltip_SaturatedSuctionTemp", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Variables used to calculate the suction line components are shown in this section..
        '''</summary>
        Friend ReadOnly Property tooltip_SuctionLine() As String
            Get
                Return ResourceManager.GetString("tooltip_SuctionLine", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Suction line size selected is going to be analyzed for pressure drop at the analysis velocity of the specific suction riser. The pressure drop will be added to the analysis temperature and the resulting payload temperature compared with the discharge line. The system will prove or disprove payload temperature at the correct size of suction line.  The suction line is similar to the discharge line but is used in this formula because the line can not be resized horizontal to find the sweet spot as the analysis velocity is determined by the vertical capacity. Also riser velocities are more in the 1800-3000 vs. 400-1000 fpm range of the discharge line. Suction line losses also have a significant impact on top of a submittal leaving the discharge line losses seen there much smaller..
        '''</summary>
        Friend ReadOnly Property tooltip_SuctionLineSize() As String
            Get
                Return ResourceManager.GetString("tooltip_SuctionLineSize", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The estimated suction superheat is established. This will account for the actual length of suction line carried into the Go module to match the unit to the system. It should not include rise or horizontal lengths of this suction line included here because they are already included in the fitting equivalent calculations.  It should account only for outside runs. The actual suction superheat is determined in the Go module with the actual suction line length including accuracy of equivalents for fittings..
        '''</summary>
        Friend ReadOnly Property tooltip_SuctionSuperHeat() As String
            Get
                Return ResourceManager.GetString("tooltip_SuctionSuperHeat", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Initial system oil charge is established based upon the oil list of the unit coming into the job. Additional oil will be determined in the Go module by looking at the pipe volume. At a minimum the manufacturer charge to the unit will start the oil charge..
        '''</summary>
        Friend ReadOnly Property tooltip_SystemOilCharge() As String
            Get
                Return ResourceManager.GetString("tooltip_SystemOilCharge", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Total system charge of pure or base refrigerant for the condensing units controlled by this evaporator should be entered. This may not be total system base refrigerant volume at all points in all zones on a mainline, but will include all of the expansion valve charge..
        '''</summary>
        Friend ReadOnly Property tooltip_TotalSystemRefrigerantCharge() As String
            Get
                Return ResourceManager.GetString("tooltip_TotalSystemRefrigerantCharge", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Is the Suction and Liquid Line responsible for this coil to be buried underground in this application..
        '''</summary>
        Friend ReadOnly Property tooltip_Underground() As String
            Get
                Return ResourceManager.GetString("tooltip_Underground", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Check Valve type must be selected first..
        '''</summary>
        Friend ReadOnly Property tooltip_ValveCheck() As String
            Get
                Return ResourceManager.GetString("tooltip_ValveCheck", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Solenoid type must be selected..
        '''</summary>
        Friend ReadOnly Property tooltip_ValveSolenoid() As String
            Get
                Return ResourceManager.GetString("tooltip_ValveSolenoid", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to When the subject unit is equipped with a selected option of R22 as a base case for energy efficiency changes, a warning should be given that the percent change in pressure should not be greater than 30% but we will adjust pressure drop in our pressure drop table to deal with up to 50% larger refrigerant volume to utilize R410a option..
        '''</summary>
        Friend ReadOnly Property warning_PressureDrop30onR22() As String
            Get
                Return ResourceManager.GetString("warning_PressureDrop30onR22", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
