' Stand-in for SharpMap 0.9 (not served on NuGet): only the members this program calls, drawn with GDI+.
' Styles of vector and label layers.

Namespace SharpMap.Styles

    Public Class VectorStyle
        ''' <summary>Fills polygons and point marks; Nothing leaves them unfilled.</summary>
        Public Property Fill As Brush
        ''' <summary>Draws polygon borders (when EnableOutline) and lines.</summary>
        Public Property Outline As Pen = Pens.Black
        Public Property EnableOutline As Boolean
    End Class

    Public Class LabelStyle
        Public Enum HorizontalAlignmentEnum
            Left
            Center
            Right
        End Enum

        Public Property ForeColor As Color = Color.Black
        ''' <summary>Where the text sits against the label point: Left puts its left edge there.</summary>
        Public Property HorizontalAlignment As HorizontalAlignmentEnum = HorizontalAlignmentEnum.Center
        ''' <summary>Shift in image pixels from the label point.</summary>
        Public Property Offset As PointF
    End Class

End Namespace
