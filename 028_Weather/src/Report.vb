''' <summary>
''' Exposes a read-only collection of reports as a non-generic ArrayList.
''' </summary>
Public Interface Report
  ReadOnly Property Reports() As ArrayList
End Interface
