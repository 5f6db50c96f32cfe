''' <summary>
''' Carries one job's entries as public String fields: job identity, refrigerant and operating
''' conditions, then one block each for the liquid, suction, discharge and Hgb lines, and finally
''' charge figures. Because every value is text, callers must convert numbers themselves and handle
''' empty or non-numeric entries.
''' </summary>
Public Class PipingJob
    Inherits SerializableData

    Public JobNumber As String
    Public CustomerNumber As String
    Public JobName As String

    Public RefrigerantType As String 'why is this a string?
    Public HeatPump As String
    Public UnderGroundPipie As String
    Public CompressorType As String
    Public CapcityTotalTons As String
    Public CapcityMinimumTons As String
    Public CondensingTemp As String
    Public LiquidSubcooling As String
    Public SaturatedSuctionTemp As String
    Public SuctionSuperheat As String

    ''' <summary>
    ''' The four line blocks follow the same pattern: total length, fitting and valve counts, a
    ''' vertical distance, a free-text other item and a pressure loss. The liquid block records net
    ''' vertical lift where the others record riser height.
    ''' </summary>
    Public LiqLengthTotalFt As String
    Public LiqElbow90Long As String
    Public LiqElbow90Short As String
    Public LiqElbow45 As String
    Public LiqValveCheck As String
    Public LiqValveSolenoid As String
    Public LiqNetVertLift As String
    Public LiqOtherDescription As String
    Public LiqPsiLoss As String

    Public SucLengthTotalFt As String
    Public SucElbow90Long As String
    Public SucElbow90Short As String
    Public SucElbow45 As String
    Public SucValveCheck As String
    Public SucValveSolenoid As String
    Public SucVertRiserFt As String
    Public SucOtherDescription As String
    Public SucPsiLoss As String

    Public DisLengthTotalFt As String
    Public DisElbow90Long As String
    Public DisElbow90Short As String
    Public DisElbow45 As String
    Public DisValveCheck As String
    Public DisValveSolenoid As String
    Public DisVertRiserFt As String
    Public DisOtherDescription As String
    Public DisPsiLoss As String

    Public HgbLengthTotalFt As String
    Public HgbElbow90Long As String
    Public HgbElbow90Short As String
    Public HgbElbow45 As String
    Public HgbValveCheck As String
    Public HgbValveSolenoid As String
    Public HgbVertRiserFt As String
    Public HgbOtherDescription As String
    Public HgbPsiLoss As String

    ''' <summary>
    ''' The factory charge is split into separate Ibs and Oz fields, so a whole amount needs both
    ''' combined.
    ''' </summary>
    Public FactoryChargeIbs As String
    Public FactoryChargeOz As String
    Public IncludedLineLengthFt As String
    Public CoilAddedOz As String

End Class
