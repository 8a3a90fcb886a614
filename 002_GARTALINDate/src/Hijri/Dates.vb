Imports System.Globalization

Namespace Hijri

    ''' <summary>
    ''' Today's date in the Hijri calendar, moved by a number of days (the Hijri correction).
    ''' </summary>
    Public Module Dates

        ''' <summary>
        ''' The culture the controls format their Hijri day cells with, so that the Hijri calendar
        ''' here is theirs.
        ''' </summary>
        Private ReadOnly _culture As New CultureInfo("ar-SA")

        ''' <summary>Today moved by offset days, as yyyy/MM/dd in the Hijri calendar.</summary>
        Public Function HDateNow(ByVal offset As Integer) As String
            Return Date.Today.AddDays(offset).ToString("yyyy/MM/dd", _culture)
        End Function

        ''' <summary>Today moved by offset days, as weekday, day, month name and year.</summary>
        Public Function HDateNowLong(ByVal offset As Integer) As String
            Return Date.Today.AddDays(offset).ToString("dddd , dd MMMM yyyy", _culture)
        End Function

    End Module

End Namespace
