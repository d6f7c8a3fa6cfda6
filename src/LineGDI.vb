' Holds a start and an end PointGDI as private fields, with no other members.
Imports System.Drawing.Drawing2D

Public Class LineGDI
    Private _startpoint As PointGDI
    Private _endpoint As PointGDI
End Class
