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

    Friend ReadOnly CalendarView As New CalendarView With {.Dock = DockStyle.Fill}

    Public Sub New()
        Text = "GARTALIN.Date example"
        ClientSize = New Size(460, 380)
        Controls.Add(CalendarView)
    End Sub

End Class
