' Holds the refrigerant choices and fixed per-refrigerant limits for pressure drop and velocity in
' liquid and suction lines.
Option Strict On
Option Explicit On 

Public Class PipingConstants
    Public Enum Refrigerants
        R22 = 0
        R407C = 1
        R134A = 2
        R410A = 3
    End Enum

    Public Const R410A_Max_LiquidLine_DP As Double = 60
    Public Const R22_Max_LiquidLine_DP As Double = 35

    Public Const R410A_Max_SuctionLine_DP As Double = 5
    Public Const R22_Max_SuctionLine_DP As Double = 3

    ''' <summary>
    ''' R22 and R410A share every velocity limit here. Only the pressure drop limits differ, and
    ''' R410A is allowed more in both lines.
    ''' </summary>
    Public Const R22_Max_SuctionLine_Velocity As Double = 3000
    Public Const R410A_Max_SuctionLine_Velocity As Double = 3000


    Public Const R22_Max_SuctionLine_Velocity_Horz As Double = 800
    Public Const R410A_Max_SuctionLine_Velocity_Horz As Double = 800


    Public Const R22_Max_SuctionLine_Velocity_Vert As Double = 1000
    Public Const R410A_Max_SuctionLine_Velocity_Vert As Double = 1000

    Public Const R410A_Max_LiquidLine_Velocity As Double = 400
    Public Const R22_Max_LiquidLine_Velocity As Double = 400



End Class
