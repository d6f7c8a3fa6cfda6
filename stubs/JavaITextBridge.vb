' A small replacement of the Java iText API's calls (com.lowagie.text and java.io) that the
' report forms make, handing on to iTextSharp.LGPLv2.Core (the same library for .NET). Calls whose
' names and signatures the package already has (add, open, close, getInstance...) reach it directly.
Imports System.Runtime.CompilerServices
Imports iTextSharp.text

Namespace Global.java.io
    Public Class FileOutputStream
        Inherits System.IO.FileStream
        ''' <summary>
        ''' Java's FileOutputStream is write-only. FileStream opened with FileMode.Create and no
        ''' access argument can be read and written. Both create the file or empty an existing one.
        ''' </summary>
        Public Sub New(ByVal name As String)
            MyBase.New(name, System.IO.FileMode.Create)
        End Sub
    End Class
End Namespace

Public Module JavaITextBridge
    <Extension()> Public Sub setBorderWidth(ByVal r As Rectangle, ByVal width As Single)
        r.BorderWidth = width
    End Sub
    <Extension()> Public Sub setBorderColor(ByVal r As Rectangle, ByVal color As System.Drawing.Color)
        r.BorderColor = New BaseColor(color)
    End Sub
    <Extension()> Public Sub setWidth(ByVal t As Table, ByVal width As Single)
        t.Width = width
    End Sub
    <Extension()> Public Sub setSpacing(ByVal t As Table, ByVal spacing As Single)
        t.Spacing = spacing
    End Sub
    <Extension()> Public Sub setAutoFillEmptyCells(ByVal t As Table, ByVal value As Boolean)
        t.AutoFillEmptyCells = value
    End Sub
    <Extension()> Public Sub setCellsFitPage(ByVal t As Table, ByVal value As Boolean)
        t.CellsFitPage = value
    End Sub
    <Extension()> Public Function hasToFitPageTable(ByVal t As Table) As Boolean
        Return t.TableFitsPage
    End Function
    <Extension()> Public Function hasToFitPageCells(ByVal t As Table) As Boolean
        Return t.CellsFitPage
    End Function
    <Extension()> Public Sub setLastHeaderRow(ByVal t As Table, ByVal row As Integer)
        t.LastHeaderRow = row
    End Sub
    <Extension()> Public Sub setColspan(ByVal c As Cell, ByVal value As Integer)
        c.Colspan = value
    End Sub
    <Extension()> Public Sub setRowspan(ByVal c As Cell, ByVal value As Integer)
        c.Rowspan = value
    End Sub
    <Extension()> Public Sub setUseDescender(ByVal c As Cell, ByVal value As Boolean)
        c.UseDescender = value
    End Sub
    <Extension()> Public Sub setHorizontalAlignment(ByVal c As Cell, ByVal alignment As Integer)
        c.HorizontalAlignment = alignment
    End Sub
    <Extension()> Public Sub setVerticalAlignment(ByVal c As Cell, ByVal alignment As Integer)
        c.VerticalAlignment = alignment
    End Sub
    <Extension()> Public Sub setAlignment(ByVal p As Paragraph, ByVal alignment As Integer)
        p.Alignment = alignment
    End Sub
    <Extension()> Public Sub setAlignment(ByVal hf As HeaderFooter, ByVal alignment As Integer)
        hf.Alignment = alignment
    End Sub
    <Extension()> Public Sub setLeading(ByVal p As Paragraph, ByVal leading As Single)
        p.Leading = leading
    End Sub
    <Extension()> Public Sub add(ByVal p As Paragraph, ByVal text As String)
        p.Add(New Chunk(text, p.Font))
    End Sub
    <Extension()> Public Sub setHeader(ByVal d As Document, ByVal header As HeaderFooter)
        d.Header = header
    End Sub
    <Extension()> Public Sub setFooter(ByVal d As Document, ByVal footer As HeaderFooter)
        d.Footer = footer
    End Sub
End Module
