Imports Weather

' A caller's Report: the weather reports it hands in, sorted by city and printed one a line.
Module WeatherExample

    ''' <summary>
    ''' Holds four fixed CityWeather items and hands out that same ArrayList, so sorting through
    ''' Report.Reports reorders this object's own storage.
    ''' </summary>
    Private Class CityReports
        Implements Report

        Private ReadOnly reportsValue As New ArrayList()

        Public Sub New()
            reportsValue.Add(New CityWeather("Oslo", "Rain", "5"))
            reportsValue.Add(New CityWeather("Cairo", "Sunny", "31"))
            reportsValue.Add(New CityWeather("Lima", "Cloudy", "19"))
            reportsValue.Add(New CityWeather("Boston", "Snow", "-2"))
        End Sub

        Public ReadOnly Property Reports() As ArrayList Implements Report.Reports
            Get
                Return reportsValue
            End Get
        End Property
    End Class

    Sub Main()
        Dim report As Report = New CityReports()
        ' ArrayList.Sort relies on CityWeather's own IComparable comparison; an element without it
        ' makes Sort throw InvalidOperationException.
        report.Reports.Sort()

        Console.WriteLine("City | Temperature | Description")
        For Each city As CityWeather In report.Reports
            Console.WriteLine(city.ToString())
        Next
    End Sub

End Module
