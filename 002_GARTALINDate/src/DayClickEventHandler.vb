''' <summary>
''' The DayClick event of MonthViewCAL and Picker: the sender is the clicked day button.
''' </summary>
Public Delegate Sub DayClickEventHandler(ByVal sender As Object, ByVal e As EventArgs)
