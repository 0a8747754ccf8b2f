' Declares part of a designer-generated Windows Forms form. It holds seven check boxes in
' WithEvents fields, so handlers in the class can bind to them with Handles clauses. It also holds
' private fields that keep state for each form instance between calls. No field here has an
' initializer, so each one starts at its type's default value.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormOtchtObespech
    Inherits System.Windows.Forms.Form

    'требуется конструктором форм Windows

    Friend WithEvents ChkBox03k As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Assigning a new check box to a WithEvents field moves its Handles-bound handlers from the
    ''' old control to the new one.
    ''' </summary>
    Friend WithEvents ChkBox03i As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox03z As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox02gh As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox02k As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox02i As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox02z As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' With no initializer, each Boolean declared from here on starts False, each Integer starts at
    ''' 0, and each String starts as Nothing.
    ''' </summary>
    Private MinMax As Boolean

    Private vParallelObespechSelect As Integer
    Private vParallelSelectedHeader As Integer
    Private ExelFlPthSaved As String
    Private ExelFlPthTmp As String
    Private StrExlIndx1 As Integer
    Private StrExlIndx2 As Integer
    Private vStrIndxObespProm As Integer

    Private ReqType As Integer
    Private ReqObmen As Boolean
    Private vSummUchebnikKolvo As Integer

    Private WhereKlass As String
    Private WhereObmen As String
    Private WhereOlded As String
    Private RequestSpisn As String
    Private WhereSpisn As String
    Private WherePlus As String
    Private AutoCreateFill As Boolean

    Private RowGridSelect As Integer

    Private UchNotGranted As Boolean
    Private RealTimeGod As Integer
    Private Books12Only As Boolean

    Private vParllUchb As String

    Private vKolvoUchn As Integer

    Private Indx_1x2 As Integer
    Private Indx_1x2x3x4 As Integer
    Private Indx_3x4 As Integer
    Private Indx_4x5 As Integer
    Private Indx_5x6 As Integer
    Private Indx_5x6x7 As Integer
    Private Indx_5x6x7x8x9 As Integer
    Private Indx_6x7 As Integer
    Private Indx_7x8 As Integer
    Private Indx_7x8x9 As Integer
    Private Indx_8x9 As Integer
    Private Indx_10x11 As Integer

    Private LvlRequest As String

    Private UchbMultIndx As Integer

    Private vNameOU As String
    Private vPhoneSecretar As String
    Private vEmailOU As String
    Private vBossFIO As String
    Private vBiblioZavFIO As String
    Private vBiblioZavEmail As String
    Private vBiblioZavPhone As String

    ''' <summary>
    ''' Starts as Nothing, so a DataTable must be assigned before its rows or columns are read.
    ''' </summary>
    Private DT_UchKolvo As DataTable

    Private WiteAction1 As Boolean
    Private WiteAction2 As Boolean
    Private WiteAction3 As Boolean
    Private FormClossed As Boolean

    Private Iteration As Integer
    Private Pass As Integer
    Private SameName As Integer
    Private FormReset As Boolean

    Private vNewYear As Boolean

End Class
