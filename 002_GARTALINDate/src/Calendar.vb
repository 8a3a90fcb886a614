' Checks, reformats and converts date strings between the Gregorian, Hijri and Jalali calendars.
' Every public routine first parses its input with DateTime.ParseExact against the Dformat
' patterns in one calendar's culture, then renders the resulting instant through another culture's
' format or through JalaliCalendar. Any empty input or parse failure yields False or an empty
' string rather than an exception. Conversions into the Hijri calendar add the HijriDiff day
' offset, and conversions out of it remove that offset. Jalali-to-other conversions instead count
' days with Shamsi2Day and add them to a base date read from resources.
Imports System.ComponentModel
Imports System.Globalization

''' <summary>
''' The provider type named here is the one LicenseManager.Validate consults in the shared
''' constructor.
''' </summary>
<LicenseProvider(GetType(Licensing.LicenseProviderType))> _
Public Class Calendar


#Region " Variables "

    ''' <summary>
    ''' EarlyDate and LateDate are inclusive bounds on the year. The three Is routines reject parsed
    ''' dates outside them.
    ''' </summary>
    Private Const EarlyDate As Integer = 1700
    Private Const LateDate As Integer = 2300

    ''' <summary>
    ''' ParseExact accepts input that matches any one of these patterns.
    ''' </summary>
    Private Dformat() As String
    Private HijriCultureInfo As CultureInfo
    Private GregorianCultureInfo As CultureInfo
    Private JalaliCultureInfo As CultureInfo



    Private HijriCalendar As HijriCalendar
    Private GregorianCalendar As GregorianCalendar
    ''' <summary>
    ''' JalaliCalendar splits an instant into Jalali year, month and day for the two To-Jalali
    ''' conversions.
    ''' </summary>
    Private JalaliCalendar As PersianCalendar

    ''' <summary>
    ''' mHijriDiff is a day offset added to dates going into the Hijri calendar and subtracted from
    ''' dates coming out of it.
    ''' </summary>
    Private mHijriDiff As Integer
    Public Overloads Property HijriDiff() As Integer
        Get
            Return mHijriDiff
        End Get
        Set(ByVal value As Integer)
            ' Only -2 through 2 are kept; any other value, such as 3 or -5, resets the offset to
            ' 0.
            If value > -3 And value < 3 Then
                mHijriDiff = value
            Else
                mHijriDiff = 0
            End If
        End Set
    End Property


#End Region

#Region " IsDate "

    Public Function IsHijri(ByVal mDate As String) As Boolean
        ' An empty string returns False, but Nothing throws on .Length because this test sits
        ' outside the Try.
        If mDate.Length <= 0 Then Return False
        Try
            Dim d As DateTime = DateTime.ParseExact(mDate, Dformat, HijriCultureInfo.DateTimeFormat, DateTimeStyles.AllowWhiteSpaces)

            ' DateTime.Year is the Gregorian year of the parsed instant, whatever calendar the
            ' culture used to read it. So the 1700–2300 bounds apply to the Gregorian equivalent
            ' in all three Is routines.
            If d.Year < EarlyDate OrElse d.Year > LateDate Then
                Return False
            Else
                Return True

            End If
        Catch ex As Exception
            Return False
        End Try


    End Function


    Public Function IsJalali(ByVal mDate As String) As Boolean
        If mDate.Length <= 0 Then Return False
        Try
            Dim d As DateTime = DateTime.ParseExact(mDate, Dformat, JalaliCultureInfo.DateTimeFormat, DateTimeStyles.AllowWhiteSpaces)
            If d.Year < EarlyDate OrElse d.Year > LateDate Then
                Return False
            Else
                Return True

            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function IsGregorian(ByVal mDate As String) As Boolean

        If mDate.Length <= 0 Then Return False
        Try
            Dim d As DateTime = DateTime.ParseExact(mDate, Dformat, GregorianCultureInfo.DateTimeFormat, DateTimeStyles.AllowWhiteSpaces)

            If d.Year < EarlyDate OrElse d.Year > LateDate Then
                Return False
            Else
                Return True

            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

#End Region

#Region " Format "
    Public Function FormatHijri(ByVal [date] As String, ByVal format As String) As String
        If [date].Length <= 0 Then Return ""
        Try
            ' The date is parsed and re-rendered in the same culture with the caller's format
            ' string. A bad format or bad date yields "".
            Return DateTime.ParseExact([date], Dformat, HijriCultureInfo.DateTimeFormat, DateTimeStyles.AllowWhiteSpaces).ToString(format, HijriCultureInfo.DateTimeFormat)
        Catch ex As Exception
            Return ""
        End Try

    End Function
    Public Function FormatGregorian(ByVal [date] As String, ByVal format As String) As String
        If [date].Length <= 0 Then Return ""
        Try
            Return DateTime.ParseExact([date], Dformat, GregorianCultureInfo.DateTimeFormat, DateTimeStyles.AllowWhiteSpaces).ToString(format, GregorianCultureInfo.DateTimeFormat)
        Catch ex As Exception
            Return ""
        End Try

    End Function
    Public Function FormatJalali(ByVal [date] As String, ByVal format As String) As String
        If [date].Length <= 0 Then Return ""
        Try
            Return DateTime.ParseExact([date], Dformat, JalaliCultureInfo.DateTimeFormat, DateTimeStyles.AllowWhiteSpaces).ToString(format, JalaliCultureInfo.DateTimeFormat)
        Catch ex As Exception
            Return ""
        End Try

    End Function
#End Region

#Region " Convert "

    Public Function GregorianToHijri(ByVal [Date] As String) As String
        If [Date].Length <= 0 Then Return ""
        Try
            Dim de As DateTime = DateTime.ParseExact([Date], Dformat, GregorianCultureInfo.DateTimeFormat, DateTimeStyles.AllowWhiteSpaces)
            ' A HijriDiff of 1 makes the rendered Hijri date one day later than the plain calendar
            ' conversion would give.
            de = de.AddDays(mHijriDiff)
            Return de.ToString(Resources2.ResourceStrings.GetString(168), HijriCultureInfo.DateTimeFormat)
        Catch ex As Exception
            Return ""
        End Try
    End Function
    Public Function GregorianToJalali(ByVal [Date] As String) As String
        If [Date].Length <= 0 Then Return ""
        Try
            Dim de As DateTime = DateTime.ParseExact([Date], Dformat, GregorianCultureInfo.DateTimeFormat, DateTimeStyles.AllowWhiteSpaces)
            ' The output is year, separator, month and day. Month and day are formatted with the
            ' same resource pattern and joined by the same separator. No HijriDiff is applied
            ' because no Hijri date is involved.
            Return (JalaliCalendar.GetYear(de) & Resources2.ResourceStrings.GetString(606) & Format(JalaliCalendar.GetMonth(de), Resources2.ResourceStrings.GetString(612))) _
                   & Resources2.ResourceStrings.GetString(606) & Format(JalaliCalendar.GetDayOfMonth(de), Resources2.ResourceStrings.GetString(612))
        Catch ex As Exception
            Return ""
        End Try
    End Function
    Public Function HijriToGregorian(ByVal [Date] As String) As String
        If [Date].Length <= 0 Then Return ""
        Try
            Dim de As DateTime = DateTime.ParseExact([Date], Dformat, HijriCultureInfo.DateTimeFormat, DateTimeStyles.AllowWhiteSpaces)
            de = de.AddDays(mHijriDiff * -1)
            Return de.ToString(Resources2.ResourceStrings.GetString(168), GregorianCultureInfo.DateTimeFormat)
        Catch ex As Exception
            Return ""
        End Try
    End Function
    Public Function HijriToJalali(ByVal [Date] As String) As String
        If [Date].Length <= 0 Then Return ""
        Try
            Dim de As DateTime = DateTime.ParseExact([Date], Dformat, HijriCultureInfo.DateTimeFormat, DateTimeStyles.AllowWhiteSpaces)
            ' The offset added on the way into Hijri is undone here before the instant is read as
            ' a Jalali date.
            de = de.AddDays(mHijriDiff * -1)
            Return (JalaliCalendar.GetYear(de) & Resources2.ResourceStrings.GetString(606) & Format(JalaliCalendar.GetMonth(de), Resources2.ResourceStrings.GetString(612))) _
            & Resources2.ResourceStrings.GetString(606) & Format(JalaliCalendar.GetDayOfMonth(de), Resources2.ResourceStrings.GetString(612))
        Catch ex As Exception
            Return ""
        End Try
    End Function
    Public Function JalaliToGregorian(ByVal [Date] As String) As String
        If [Date].Length <= 0 Then Return ""
        Try
            ' The parsed value de is not used afterwards. The call still matters because text the
            ' Jalali format rejects throws here, and the Catch then returns "".
            Dim de As DateTime = DateTime.ParseExact([Date], Dformat, JalaliCultureInfo.DateTimeFormat, DateTimeStyles.AllowWhiteSpaces)
            Dim Year As Double
            ' The base date comes from a resource string parsed in a resource-named culture.
            ' Shamsi2Day's day count is added to it.
            Dim co As DateTime = DateTime.Parse(Resources2.ResourceStrings.GetString(620), New CultureInfo(Resources2.ResourceStrings.GetString(578)))
            Year = Shamsi2Day([Date])
            co = DateAdd(DateInterval.Day, Year, co)
            Return co.ToString(Resources2.ResourceStrings.GetString(168), GregorianCultureInfo.DateTimeFormat)
        Catch ex As Exception
            Return ""
        End Try
    End Function
    Public Function JalaliToHijri(ByVal [Date] As String) As String
        If [Date].Length <= 0 Then Return ""
        Try
            Dim de As DateTime = DateTime.ParseExact([Date], Dformat, JalaliCultureInfo.DateTimeFormat, DateTimeStyles.AllowWhiteSpaces)
            Dim Year As Double
            Dim co As DateTime = DateTime.Parse(Resources2.ResourceStrings.GetString(620), New CultureInfo(Resources2.ResourceStrings.GetString(578)))
            Year = Shamsi2Day([Date])
            co = DateAdd(DateInterval.Day, Year, co)
            ' JalaliToHijri applies the same Hijri offset as GregorianToHijri, after the day count
            ' has been added.
            If mHijriDiff <> 0 Then co = co.AddDays(mHijriDiff)
            Return co.ToString(Resources2.ResourceStrings.GetString(168), HijriCultureInfo.DateTimeFormat)
        Catch ex As Exception
            Return ""
        End Try
    End Function

#End Region

#Region "Kabiseh"

    ''' <summary>
    ''' Shamsi2Day reads fixed positions from the input: characters 1–4 are the year, 6–7 the month
    ''' and 9–10 the day, so a separator of any single character works. If GetFlag(4) is set, every
    ''' part stays 0 and the result is 0.
    ''' </summary>
    Public Function Shamsi2Day(ByVal shdate As String) As Long

        Dim year, month, day As Double
        Dim MehrToIsfand, MeharToHamal, MehrToMeharMah As Double
        If Resources2.ResourceStrings.GetFlag(4) Then

        Else
            year = Mid(shdate, 1, 4)
            ' The month is made zero-based, so "03" becomes 2.
            month = Mid(shdate, 6, 2) - 1
            day = Mid(shdate, 9, 2)

            year = year - 1331
            year = year * 365
            ' One day is added per four whole years since 1331. For "1335/03/10", year becomes
            ' 4*365 = 1460, plus Fix(4/4) = 1, giving 1461.
            year = year + Fix((year \ 365) / 4)
            If IsKabiseh(Mid(shdate, 1, 4) & Resources2.ResourceStrings.GetString(644)) Then
                ' For that example, 1335 is a year IsKabiseh accepts, so one day is taken back and
                ' the total is 1460.
                year = year - 1
            End If
            If month <= 6 Then
                ' For zero-based months 0–6, each prior month counts as 31 days. In the example,
                ' 2*31 = 62, so the result is 10 + 1460 + 62 = 1532.
                MeharToHamal = month * 31
            End If
        End If
        If Val(month) >= 7 And Val(month) <= 11 Then
            ' For zero-based months 7–11, the first six months add 186 days plus 30 for each month
            ' after them. Month index 8 gives 186 + 60 = 246.
            MeharToHamal = 186
            MehrToMeharMah = (month - 6) * 30
        End If

        If month = 12 Then
            MeharToHamal = 186
            MehrToMeharMah = (month - 6) * 30
            MehrToIsfand = 29
        End If
        Shamsi2Day = day + year + MeharToHamal + MehrToMeharMah + MehrToIsfand

    End Function

    ''' <summary>
    ''' IsKabiseh returns False when GetFlag(8) is set, and also for years below 1331, because the
    ''' loop body then never runs.
    ''' </summary>
    Public Function IsKabiseh(ByVal shdate As String) As Boolean

        Dim strYear As String
        Dim lngYear As Long
        Dim I As Long
        If Resources2.ResourceStrings.GetFlag(8) Then

        Else
            strYear = Mid(shdate, 1, 4)
            lngYear = Val(strYear)
            For I = 1331 To lngYear Step 4
                If I = strYear Then
                    IsKabiseh = True
                Else
                    IsKabiseh = False
                End If
                If I > strYear Then Exit For
            Next I
        End If
    End Function
#End Region


    ''' <summary>
    ''' This runs once, before the type is first used. It compares a value derived from the
    ''' assembly's public key token against a stored string. On a mismatch it loops forever, so type
    ''' initialization never finishes.
    ''' </summary>
    Shared Sub New()
        Dim dft As Byte() = GetType(Calendar).Assembly.GetName.GetPublicKeyToken
        Dim dfA As String = Resources2.ResourceStrings.Encrypt(Convert.ToBase64String(dft), "dtJJQsSm8")
        If dfA <> "YxkPDBPLAYlEEu7zNEkdlVDDLy4/8Akzo9lcB//YFT0=" Then
            While True
                Resources2.ResourceStrings.Stall()
            End While
        End If

        ' LicenseManager.Validate throws a LicenseException when the provider grants no valid
        ' license, which makes the type unusable.
        LicenseManager.Validate(GetType(Calendar))
    End Sub


    ''' <summary>
    ''' The enum values 0, 1 and 2 tag the three calendars this class converts between.
    ''' </summary>
    Public Enum CalendarType
        Gregorian = 0
        Hijri = 1
        Jalali = 2
    End Enum


End Class
