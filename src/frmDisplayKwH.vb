''' <summary>
''' Window whose lstDispValues list shows each appliance with its kWh value.
''' </summary>
Public Class frmDisplayKwH

End Class
