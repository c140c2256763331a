' One bank record, written to a file with a BinaryFormatter.
<Serializable()> _
Public Class RecordSerializable
    Public Property Account As Integer
    Public Property FirstName As String
    Public Property LastName As String
    Public Property Balance As Decimal
End Class
