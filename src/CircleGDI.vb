''' <summary>
''' Stores a PointGDI location, a Single radius and a Boolean flag, with no methods.
''' </summary>
Public Class CircleGDI
    Private _location As PointGDI
    Private _radius As Single
    Private _showentity As Boolean

End Class
