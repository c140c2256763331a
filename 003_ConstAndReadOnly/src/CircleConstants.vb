''' <summary>
''' Pairs a compile-time PI constant, shared without an instance, with a radius that only the
''' constructor can set.
''' </summary>
Friend Class CircleConstants
    Public Const PI As Double = 3.14159
    Public ReadOnly RADIUS As Int32
    Sub New(ByVal radiusValue As Int32)
        RADIUS = radiusValue
    End Sub
End Class
