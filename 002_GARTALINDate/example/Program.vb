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

    Public Sub New()
        Text = "GARTALIN.Date example"
        ClientSize = New Size(820, 380)
        Controls.Add(MonthView)
        Controls.Add(CalendarView)
    End Sub

    Private Sub MonthView_DayClick(sender As Object, e As EventArgs) Handles MonthView.DayClick
        Console.WriteLine("MonthViewCAL DayClick: SelectedDate=" & MonthView.SelectedDate & " qDate=" & MonthView.qDate.ToString("yyyy-MM-dd"))
    End Sub

End Class
