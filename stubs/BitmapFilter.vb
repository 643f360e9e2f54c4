Namespace AACustomFilters
    Public Class BitmapFilter
        Public Shared Sub Sphere(ByVal b As Bitmap, ByVal smoothing As Boolean)
        End Sub
        Public Shared Sub EdgeDetectQuick(ByVal b As Bitmap)
        End Sub
        Public Shared Sub Pixelate(ByVal b As Bitmap, ByVal size As Short, ByVal grid As Boolean)
        End Sub
    End Class
End Namespace
