''' <summary>
''' Today's sunset at the Latitude and Longitude preferences (degrees, north and east positive), by
''' the sunrise/sunset equation of the Almanac for Computers (zenith 90° 50').
''' </summary>
Public Class SunriseAndSunset
    ''' <summary>
    ''' Local short time with a leading space, so that Date.Now.Date &amp; Sunset() reads as a date
    ''' and time; empty on a day the sun does not set.
    ''' </summary>
    Public Shared Function Sunset() As String
        Const Rad As Double = Math.PI / 180
        Dim Lat As Double = Val(GetPref("Latitude")) * Rad
        Dim LngHour As Double = Val(GetPref("Longitude")) / 15
        Dim t As Double = Date.Today.DayOfYear + (18 - LngHour) / 24
        Dim M As Double = 0.9856 * t - 3.289
        Dim L As Double = M + 1.916 * Math.Sin(M * Rad) + 0.02 * Math.Sin(2 * M * Rad) + 282.634
        L -= 360 * Math.Floor(L / 360)
        Dim RA As Double = Math.Atan(0.91764 * Math.Tan(L * Rad)) / Rad
        RA -= 360 * Math.Floor(RA / 360)
        RA = (RA + Math.Floor(L / 90) * 90 - Math.Floor(RA / 90) * 90) / 15
        Dim SinDec As Double = 0.39782 * Math.Sin(L * Rad)
        Dim CosH As Double = (Math.Cos(90.833 * Rad) - SinDec * Math.Sin(Lat)) / (Math.Cos(Math.Asin(SinDec)) * Math.Cos(Lat))
        If CosH < -1 Or CosH > 1 Then Return ""
        Dim UT As Double = Math.Acos(CosH) / Rad / 15 + RA - 0.06571 * t - 6.622 - LngHour
        UT -= 24 * Math.Floor(UT / 24)
        Return " " & New Date(Date.Today.Year, Date.Today.Month, Date.Today.Day, 0, 0, 0, DateTimeKind.Utc).AddHours(UT).ToLocalTime.ToShortTimeString
    End Function
End Class
