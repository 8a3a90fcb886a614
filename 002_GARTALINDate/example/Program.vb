''' <summary>
''' The host of the library's controls: one form holding them, writing what they report to the
''' console.
''' </summary>
Public Module Program

    Public Sub Main()
        Application.Run(New ExampleForm())
    End Sub

End Module

Public Class ExampleForm
    Inherits Form

    Friend ReadOnly CalendarView As New CalendarView With {.Dock = DockStyle.Left, .Width = 460}
    Friend WithEvents MonthView As New MonthViewCAL With {.Dock = DockStyle.Fill}
    Friend WithEvents PickButton As New Button With {.Dock = DockStyle.Bottom, .Text = "Pick a date..."}

    Public Sub New()
        Text = "GARTALIN.Date example"
        ClientSize = New Size(820, 380)
        ' MonthView, which fills, is added first: WinForms lays out docked controls from the last
        ' added, so the bottom button and the left view take their space before MonthView fills
        ' the rest.
        Controls.Add(MonthView)
        Controls.Add(CalendarView)
        Controls.Add(PickButton)
    End Sub

    Private Sub PickButton_Click(sender As Object, e As EventArgs) Handles PickButton.Click
        Dim picker As New Picker
        ' The lambda reads the picker it captured, so each popup reports the date of its own
        ' picker.
        AddHandler picker.DayClick, Sub() Console.WriteLine("Picker DayClick: SelectedDate=" & picker.SelectedDate & " GregDate=" & picker.GregDate.ToString("yyyy-MM-dd"))
        Dim dropDown As New PopupControl.Popup(picker)
        dropDown.Show(PickButton)
    End Sub

    Private Sub MonthView_DayClick(sender As Object, e As EventArgs) Handles MonthView.DayClick
        ' MonthViewCAL sets qDate and SelectedDate before raising DayClick, so they already hold
        ' the clicked day here.
        Console.WriteLine("MonthViewCAL DayClick: SelectedDate=" & MonthView.SelectedDate & " qDate=" & MonthView.qDate.ToString("yyyy-MM-dd"))
    End Sub

End Class
