''' <summary>
''' Sub Main always takes case 1, since nMode is set to 1, and runs one Form1 instance as the main
''' window.
''' </summary>
Module Globals

    Public factory_oil_charge As Double = 0.0#
    Public additional_oil As Double = 0.0#
    Dim PipesizeCalc As New PipieSizeCalc
    Dim g_frmEZTrial2 As New Form1
    Sub Main()
        Dim nMode As Integer
        nMode = 1
        Select Case nMode
            Case 1
                Application.Run(g_frmEZTrial2)
        End Select
    End Sub

End Module
