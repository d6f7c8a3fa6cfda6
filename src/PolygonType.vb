' Declares four polygon categories as an enumeration with explicit integer values zero through
' three.
Imports System
Imports System.Data.OleDb
Imports System.Xml.XPath
Imports System.Windows.Forms
Imports System.Type
Imports NetTopologySuite.Geometries
Imports Mapdev.Data.Geometry


Public Enum PolygonType
    Teren = 0
    Cladire = 1
    Lucrare_tehnica = 2
    Expertiza_judiciara = 3
End Enum
