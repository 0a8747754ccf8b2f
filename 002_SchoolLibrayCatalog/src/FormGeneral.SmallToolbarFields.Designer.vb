Partial Class FormGeneral
    Inherits System.Windows.Forms.Form

    Friend WithEvents mnuEditPhotoPrepod As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TPanSmallSdw As System.Windows.Forms.Panel
    Friend WithEvents mnuTPanVisible As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTPanSmall As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTPanLarge As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTPanSeeOff As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuTPanSeeOn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TPanLargeSdw As System.Windows.Forms.Panel
    Friend WithEvents mnuUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerNotes As System.Windows.Forms.Timer
    Friend WithEvents mnuSpisanie As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TPanSmall As System.Windows.Forms.Panel
    Friend WithEvents BttMnuSpisanie32 As System.Windows.Forms.Button
    Friend WithEvents BttMnuDolgInfo32 As System.Windows.Forms.Button
    Friend WithEvents BttMnuOtchety32 As System.Windows.Forms.Button
    Friend WithEvents BttMnuPostuplenie32 As System.Windows.Forms.Button
    Friend WithEvents BttMnuPotrebnost32 As System.Windows.Forms.Button
    Friend WithEvents BttMnuObmen32 As System.Windows.Forms.Button
    Friend WithEvents BttMnuSelectionBooks32 As System.Windows.Forms.Button
    Friend WithEvents BttMnuOpenListBookCard32 As System.Windows.Forms.Button
    Friend WithEvents BttMnuBookGranted32 As System.Windows.Forms.Button
    Friend WithEvents BttMnuCreateBookCard32 As System.Windows.Forms.Button
    Friend WithEvents BttMnuSeeShortDB32 As System.Windows.Forms.Button
    Friend WithEvents BttMnuSeeExistDB32 As System.Windows.Forms.Button
    Friend WithEvents BttMnuEditKlassCard32 As System.Windows.Forms.Button
    Friend WithEvents BttMnuOpenKlassCard32 As System.Windows.Forms.Button
    Friend WithEvents BttMnuCreateNewUchYear32 As System.Windows.Forms.Button
    Friend WithEvents BttMnuDestroyUchYear32 As System.Windows.Forms.Button
    Friend WithEvents BttMnuEditPhotoPrepod32 As System.Windows.Forms.Button
    Friend WithEvents BttMnuRemoveOnePrepod32 As System.Windows.Forms.Button
    Friend WithEvents BttMnuAddOnePrepod32 As System.Windows.Forms.Button
    Friend WithEvents BttMnuEditListPrepod32 As System.Windows.Forms.Button
    Friend WithEvents BttMnuSaveFile32 As System.Windows.Forms.Button
    Friend WithEvents BttMnuOpenFile32 As System.Windows.Forms.Button
End Class
