Partial Class FormGeneral
    Inherits System.Windows.Forms.Form

    Friend WithEvents TPanLarge As System.Windows.Forms.Panel
    Friend WithEvents BttMnuSpisanie48 As System.Windows.Forms.Button
    Friend WithEvents BttMnuDolgInfo48 As System.Windows.Forms.Button
    Friend WithEvents BttMnuOtchety48 As System.Windows.Forms.Button
    Friend WithEvents BttMnuPostuplenie48 As System.Windows.Forms.Button
    Friend WithEvents BttMnuPotrebnost48 As System.Windows.Forms.Button
    Friend WithEvents BttMnuObmen48 As System.Windows.Forms.Button
    Friend WithEvents BttMnuSelectionBooks48 As System.Windows.Forms.Button
    Friend WithEvents BttMnuOpenListBookCard48 As System.Windows.Forms.Button
    Friend WithEvents BttMnuBookGranted48 As System.Windows.Forms.Button
    Friend WithEvents BttMnuCreateBookCard48 As System.Windows.Forms.Button
    Friend WithEvents BttMnuSeeShortDB48 As System.Windows.Forms.Button
    Friend WithEvents BttMnuSeeExistDB48 As System.Windows.Forms.Button
    Friend WithEvents BttMnuEditKlassCard48 As System.Windows.Forms.Button
    Friend WithEvents BttMnuOpenKlassCard48 As System.Windows.Forms.Button
    Friend WithEvents BttMnuCreateNewUchYear48 As System.Windows.Forms.Button
    Friend WithEvents BttMnuDestroyUchYear48 As System.Windows.Forms.Button
    Friend WithEvents BttMnuEditPhotoPrepod48 As System.Windows.Forms.Button
    Friend WithEvents BttMnuRemoveOnePrepod48 As System.Windows.Forms.Button
    Friend WithEvents BttMnuAddOnePrepod48 As System.Windows.Forms.Button
    Friend WithEvents BttMnuEditListPrepod48 As System.Windows.Forms.Button
    Friend WithEvents BttMnuSaveFile48 As System.Windows.Forms.Button
    Friend WithEvents BttMnuOpenFile48 As System.Windows.Forms.Button
    Friend WithEvents mnuSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuBooksDel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNoFPU As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBooksEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuAbonement As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGrantBook As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuAbonemetPrepod As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAbonementUchenik As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSrvConct As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSrvDisConct As System.Windows.Forms.ToolStripMenuItem

End Class
