' Declares the controls one Windows Forms form holds, as Friend WithEvents fields, and the private
' state it keeps between calls. The grid columns, panels, labels, progress bar, tab page, grid,
' picture box, date picker, radio buttons, check box and print button are fields so that event
' handlers can bind to them with Handles clauses. The Dim fields hold integers, flags, strings and
' two ReoGrid worksheets that every method of a form instance reads and writes in common. The only
' initializer here sets vParallelPotrebSelect to 13 when the form is constructed.
Imports MySql.Data.MySqlClient
Imports System.Media

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormOtchtPotrebnost
    Inherits System.Windows.Forms.Form

    'Требуется для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Reassigning a WithEvents field detaches its Handles-bound handlers from the old control and
    ''' attaches them to the new one, so swapping a column instance keeps its events wired.
    ''' </summary>
    Friend WithEvents DGV13Coll07 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV13Coll08 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV13Coll09 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV13Coll10 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV13Coll11 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV13Coll12 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV13Coll13 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PanInfoHelp As Windows.Forms.Panel
    Friend WithEvents ProgressBar1 As Windows.Forms.ProgressBar
    Friend WithEvents LblInfoHelp01 As Windows.Forms.Label
    Friend WithEvents LblInfoHelp11 As Windows.Forms.Label
    Friend WithEvents LblInfoHelp02 As Windows.Forms.Label
    Friend WithEvents LblInfoHelp22 As Windows.Forms.Label
    Friend WithEvents LblInfoHelp03 As Windows.Forms.Label
    Friend WithEvents LblInfoHelp33 As Windows.Forms.Label
    ''' <summary>
    ''' DGV17Coll00 through DGV17Coll17 are eighteen text-box columns numbered from 00, while the
    ''' DGV13 columns declared above run only from 07 to 13.
    ''' </summary>
    Friend WithEvents DGV17Coll00 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV17Coll01 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV17Coll02 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV17Coll03 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV17Coll04 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV17Coll05 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV17Coll06 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV17Coll07 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV17Coll08 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV17Coll09 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV17Coll10 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV17Coll11 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV17Coll12 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV17Coll13 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV17Coll14 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV17Coll15 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV17Coll16 As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV17Coll17 As Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Friend scope lets any code in the same assembly reach these controls directly, not only this
    ''' form.
    ''' </summary>
    Friend WithEvents TabPage5 As Windows.Forms.TabPage
    Friend WithEvents DGVSeeSrv As Windows.Forms.DataGridView
    Friend WithEvents BttSeeSrv As Windows.Forms.Button
    Friend WithEvents RBttSeeSrvPrdmt As Windows.Forms.RadioButton
    Friend WithEvents RBttSeeSrvPrll As Windows.Forms.RadioButton
    Friend WithEvents PicBoxLogoSeeSrv As Windows.Forms.PictureBox
    Friend WithEvents DtTimeSeeSrv As Windows.Forms.DateTimePicker
    Friend WithEvents LblNoSrvOtchet As Windows.Forms.Label
    Friend WithEvents PanBttPrint As Windows.Forms.Panel
    Friend WithEvents BttPrint As Windows.Forms.Button
    Friend WithEvents ChkBoxTehnoX2 As Windows.Forms.CheckBox
    Friend WithEvents LblPrdmtSeeInfo As Windows.Forms.Label

    ''' <summary>
    ''' Class-level Dim fields are Private to this form. They start at 0, False or Nothing until
    ''' something assigns them, except vParallelPotrebSelect: it starts at 13, the all-grades view,
    ''' so the filters set in Load re-read no grade.
    ''' </summary>
    Dim vParallelPotrebSelect As Integer = 13
    ''' <summary>
    ''' Starts at 0, so until something assigns it, it differs from vParallelPotrebSelect's starting
    ''' value of 13.
    ''' </summary>
    Dim vParallelSelectedHeader As Integer

    ''' <summary>
    ''' String fields start as Nothing, so calling a String member such as Length on one before it
    ''' is assigned throws a NullReferenceException.
    ''' </summary>
    Dim ExelFlPthSaved As String
    Dim ExelFlPthTmp As String
    Dim StrExlIdParll As Integer
    Dim StrExlIdPrdmt As Integer


    Dim ReqType As Integer
    Dim ReqObmen As Boolean
    Dim vSummUchebnikKolvo As Integer
    Dim WhereKlass As String
    Dim WhereObmen As String
    Dim WhereOlded As String
    Dim WhereSpisn2 As String
    Dim WhereSpisn As String
    Dim AutoCreateFill As Boolean
    Dim RowGridSelect As Integer
    Dim UchNotGranted As Boolean

    Dim RealTimeGod As Integer
    Dim Books12Only As Boolean

    ''' <summary>
    ''' Each comma-separated name carries its own As Integer, so all twelve of these are Integer
    ''' fields starting at 0.
    ''' </summary>
    Dim Indx_1x2 As Integer, Indx_1x2x3x4 As Integer, Indx_3x4 As Integer, Indx_4x5 As Integer, Indx_5x6 As Integer
    Dim Indx_5x6x7 As Integer, Indx_5x6x7x8x9 As Integer, Indx_6x7 As Integer, Indx_7x8 As Integer, Indx_7x8x9 As Integer, Indx_8x9 As Integer, Indx_10x11 As Integer

    Dim ValueMultiKlass As String
    Dim vPhoneSecretar As String
    Dim vEmailOU As String
    Dim vBossFIO As String
    Dim vBiblioZavFIO As String
    Dim vBiblioZavEmail As String
    Dim vBiblioZavPhone As String

    Dim MinMax As Boolean

    ''' <summary>
    ''' Both worksheet references start as Nothing and must be assigned a ReoGrid Worksheet before
    ''' any member is used on them, or a NullReferenceException is thrown.
    ''' </summary>
    Dim RgList01 As unvell.ReoGrid.Worksheet
    Dim RgList02 As unvell.ReoGrid.Worksheet

    Dim ExlPredmet As Boolean
    Dim ExlParallel As Boolean

End Class
