''' <summary>
''' Values the message system shares with the catalog: the same folders under the same names
''' (the catalog's VariablesKit), the window sizes FormChat_Load computes, and the open flag.
''' </summary>
Module VariablesKit
    Public vAPPLOCAL As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
    Public SetFilePth As String = vAPPLOCAL & "\SchoolLibray\Settings\"
    Public TmpFilePth As String = vAPPLOCAL & "\SchoolLibray\tmp\"
    Public LogFilePth As String = vAPPLOCAL & "\SchoolLibray\Logs\"
    Public DBFlPthRun As String = vAPPLOCAL & "\SchoolLibray\Data\Run\SchLibDBWrk.sldb"
    Public FormChatOpen As Boolean
    Public FrmChtLctX, FrmChtLctY, FrmChtSizX, FrmChtSizY As Integer
    Public FrmSZSizX, FrmSZSizY As Integer

    ' Day(...) in the form binds to the Windows Forms enum Day: this hands it to the VB function.
    Public Function Day(ByVal DateValue As Date) As Integer
        Return DateAndTime.Day(DateValue)
    End Function
End Module
