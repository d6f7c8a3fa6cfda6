' Holds the declarations for the main window: designer-created controls, such as a panel, a list
' view with column headers, a grid with text-box columns, several tool strips with buttons, and
' menu items, plus form-level state fields. Each control is a Friend WithEvents field, so Handles
' clauses on methods of this class attach to whichever instance the field holds. The public fields
' can be read and written from other code in the program, so they act as state shared beyond the
' form.
Imports System.Xml
Imports System.ComponentModel
Imports NetTopologySuite.Geometries.Geometry
Imports NetTopologySuite.Geometries
Imports NetTopologySuite.Operation.Buffer
Imports NetTopologySuite.Operation.Linemerge
Imports NetTopologySuite.GeometriesGraph
Imports GenerareCG.MapControl
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new control to a WithEvents field detaches its Handles-based handlers from the
    ''' old instance and attaches them to the new one; setting it to Nothing leaves no handlers
    ''' attached.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lstRegistration As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents btAddRegistration As System.Windows.Forms.ToolStripButton
    Friend WithEvents btEditRegistration As System.Windows.Forms.ToolStripButton
    Friend WithEvents btDelRegistration As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnRefreshExtras As System.Windows.Forms.ToolStripButton
    Friend WithEvents pgContested As System.Windows.Forms.TabPage
    Friend WithEvents grpContested As System.Windows.Forms.GroupBox
    Friend WithEvents dgContested As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip4 As System.Windows.Forms.ToolStrip
    Friend WithEvents btAddContested As System.Windows.Forms.ToolStripButton
    Friend WithEvents btEditContested As System.Windows.Forms.ToolStripButton
    Friend WithEvents btDelContested As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Keeping the columns as fields lets code reach each one by variable instead of by index or
    ''' name string.
    ''' </summary>
    Friend WithEvents CONTESTEDNUMBER As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SOLUTIONNUMBER As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SOLUTIONDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AnexeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FisaDeInterviuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndexAlfabeticToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegistreCadastraleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnCorectie As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetariToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

#Region "Vars"
    ''' <summary>
    ''' Integer fields start at 0, so 0 is what readers see until a value is assigned.
    ''' </summary>
    Public currentlandid As Integer
    Public intFisierCounter As Integer
    ''' <summary>
    ''' Boolean fields like this start as False until set.
    ''' </summary>
    Public booFisierNou As Boolean
    ''' <summary>
    ''' Starts as Nothing until assigned, so calling string members on it before then throws
    ''' NullReferenceException.
    ''' </summary>
    Public strFisierDeschis As String
    Private strFrmText As String
    Public booInputIncorect As Boolean
    ''' <summary>
    ''' Kept at form level so a reader opened in one method stays reachable from another; it is
    ''' Nothing until assigned.
    ''' </summary>
    Private reader As XmlTextReader
    Private XMLstructurevalid As Boolean
    Private strTemp As String

#End Region

End Class
