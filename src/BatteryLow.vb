''' <summary>
''' Warns that the battery may not last the film: Bt_Non returns DialogResult.No, which gives up
''' playing; Bt_Oui returns DialogResult.Yes.
''' </summary>
Public Class BatteryLow

End Class
