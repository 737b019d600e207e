' Stand-in for the battery off Windows, where Mono's SystemInformation.PowerStatus throws
' NotImplementedException. It is compiled only off Windows, so that the program's unqualified
' SystemInformation.PowerStatus binds to it; on Windows the real one is used.
' Each call reads the battery afresh from the file named by BATTERY_STATUS_FILE, one Name=Value
' line each (see battery.txt); editing that file plugs, unplugs and drains the battery.
Public Class SystemInformation
    Public Shared ReadOnly Property PowerStatus() As BatteryStatus
        Get
            Return New BatteryStatus(Environment.GetEnvironmentVariable("BATTERY_STATUS_FILE"))
        End Get
    End Property
End Class

Public Class BatteryStatus
    Private Values As New Dictionary(Of String, String)

    Public Sub New(ByVal FileName As String)
        For Each Line As String In IO.File.ReadAllLines(FileName)
            Dim i As Integer = Line.IndexOf("="c)
            If i > 0 Then Values(Line.Substring(0, i).Trim()) = Line.Substring(i + 1).Trim()
        Next
    End Sub

    Public ReadOnly Property PowerLineStatus() As PowerLineStatus
        Get
            Return [Enum].Parse(GetType(PowerLineStatus), Values("PowerLineStatus"))
        End Get
    End Property

    Public ReadOnly Property BatteryChargeStatus() As BatteryChargeStatus
        Get
            Return [Enum].Parse(GetType(BatteryChargeStatus), Values("BatteryChargeStatus"))
        End Get
    End Property

    ''' <summary>From 0 to 1.</summary>
    Public ReadOnly Property BatteryLifePercent() As Single
        Get
            Return Single.Parse(Values("BatteryLifePercent"), Globalization.CultureInfo.InvariantCulture)
        End Get
    End Property

    ''' <summary>Seconds, -1 when unknown.</summary>
    Public ReadOnly Property BatteryLifeRemaining() As Integer
        Get
            Return Integer.Parse(Values("BatteryLifeRemaining"))
        End Get
    End Property
End Class
