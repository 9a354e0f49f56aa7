''' <summary>
''' The inputs of the appliance chosen on the main form and the totals worked out from them.
''' </summary>
Public Class Appliance
    Public strSelection As String
    Public dblKilCost As Double
    Public dblAppCost As Double
    Public dblNumHrs As Double
    Public dblWtrCost As Double
    Public dblNumGals As Double
    Public dblDailyTotal As Double
    Public dblMonthTotal As Double
    Public dblYearTotal As Double
End Class
