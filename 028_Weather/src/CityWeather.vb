' Holds one city's weather as three strings that are set only by the constructor. Instances sort
' by city name and print as a single line in the order city, temperature and description,
' separated by pipes.
Imports System

<Serializable()> _
Public Class CityWeather
  Implements IComparable

  Private cityNameValue As String
  Private descriptionValue As String
  Private temperatureValue As String

  Public Sub New(ByVal city As String, ByVal information As String, ByVal degrees As String)
    cityNameValue = city
    descriptionValue = information
    temperatureValue = degrees
  End Sub

  Public ReadOnly Property CityName() As String
    Get
      Return cityNameValue
    End Get
  End Property

  Public ReadOnly Property Description() As String
    Get
      Return descriptionValue
    End Get
  End Property

  Public ReadOnly Property Temperature() As String
    Get
      Return temperatureValue
    End Get
  End Property

  Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
    ' Compares by city name alone, using culture-sensitive ordering. An argument that is not a
    ' CityWeather fails the cast, and Nothing fails when CityName is read.
    Return [String].Compare(Me.CityName, CType(obj, CityWeather).CityName)
  End Function

  Public Overrides Function ToString() As String
    Return Me.CityName + " | " + Me.Temperature + " | " + Me.Description
  End Function
End Class
