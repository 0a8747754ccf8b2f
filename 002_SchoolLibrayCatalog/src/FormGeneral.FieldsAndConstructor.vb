Imports System.Net.NetworkInformation
Imports System.Threading
Imports System.Drawing.Printing
Imports unvell.ReoGrid
Imports unvell.ReoGrid.Events
Imports unvell.ReoGrid.DataFormat
Imports unvell.ReoGrid.CellTypes
Imports unvell.ReoGrid.Graphics
Imports unvell.ReoGrid.Actions
Imports unvell.ReoGrid.Formula
Imports unvell.ReoGrid.IO
Imports unvell.ReoGrid.Rendering
Imports unvell.ReoGrid.Print
Imports unvell.ReoGrid.Main

Partial Public Class FormGeneral
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    ''' <summary>
    ''' Count seconds for run background work
    ''' </summary>
    Dim timesec As Byte = 0
    ''' <summary>
    ''' Count minutes for run background work
    ''' </summary>
    Dim timemin As Byte = 0

    ''' <summary>
    ''' DataTable for Notes
    ''' </summary>
    Dim DTNotes As New DataTable

    ''' <summary>
    ''' Timer for pinging connection to MySQL server
    ''' </summary>
    Dim TimrPingSrv As Integer = 0
    ''' <summary>
    ''' Tooltips for any object on Form
    ''' </summary>
    Dim ToolTip1 As New ToolTip

    ''' <summary>
    ''' For make borderless form more convenience for draging
    ''' </summary>
    Dim isMouseDown As Boolean = False

    ''' <summary>
    ''' Count of records, which will be looking for in blacklist
    ''' </summary>
    Dim BlackRecKolvo As Byte = 0

    ''' <summary>
    ''' If we deleting some DB or table - false
    ''' </summary>
    Dim DeleteDB As Boolean = False

    ''' <summary>
    ''' Field initializers such as DTNotes and ToolTip1 run before this call, so they already exist
    ''' while controls are built.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False the call comes from the finalizer, so managed objects must
            ' not be touched then. components stays Nothing if the designer added no component to
            ' it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Kept in Finally so the base form still releases its window handle even if disposing
            ' a component throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
