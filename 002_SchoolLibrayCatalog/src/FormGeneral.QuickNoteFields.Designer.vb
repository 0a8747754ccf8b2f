Partial Class FormGeneral
    Inherits System.Windows.Forms.Form

    Friend WithEvents BttSeeDlgKlss As System.Windows.Forms.Button
    Friend WithEvents PicBoxSeeDolg As System.Windows.Forms.PictureBox
    Friend WithEvents LblDolgSeeInfo As System.Windows.Forms.Label
    Friend WithEvents LblStatusInfoMove As System.Windows.Forms.Label
    Friend WithEvents TxBoxBlackRec01 As System.Windows.Forms.TextBox
    Friend WithEvents TxBoxBlackRec02 As System.Windows.Forms.TextBox
    Friend WithEvents TxBoxBlackRec03 As System.Windows.Forms.TextBox
    Friend WithEvents mnuBlackRec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BttBlackRec32 As System.Windows.Forms.Button
    Friend WithEvents BttBlRec01Wite As System.Windows.Forms.Button
    Friend WithEvents BttBlRec01Red As System.Windows.Forms.Button
    Friend WithEvents BttBlRec01Green As System.Windows.Forms.Button
    Friend WithEvents BttBlRec03Red As System.Windows.Forms.Button
    Friend WithEvents BttBlRec02Red As System.Windows.Forms.Button
    Friend WithEvents BttBlRec03Green As System.Windows.Forms.Button
    Friend WithEvents BttBlRec02Green As System.Windows.Forms.Button
    Friend WithEvents BttBlRec03Wite As System.Windows.Forms.Button
    Friend WithEvents BttBlRec02Wite As System.Windows.Forms.Button
    Friend WithEvents BttBlackRec48 As System.Windows.Forms.Button
    Friend WithEvents PanBlackRec01 As System.Windows.Forms.Panel
    Friend WithEvents PanBlackRec02 As System.Windows.Forms.Panel
    Friend WithEvents PanBlackRec03 As System.Windows.Forms.Panel
    Friend WithEvents PanBlackRec01_1 As System.Windows.Forms.Panel
    Friend WithEvents PanBlackRec02_1 As System.Windows.Forms.Panel
    Friend WithEvents PanBlackRec03_1 As System.Windows.Forms.Panel
    Friend WithEvents BttBlRecMinus01 As System.Windows.Forms.Button
    Friend WithEvents BttBlRecMinus02 As System.Windows.Forms.Button
    Friend WithEvents BttBlRecMinus03 As System.Windows.Forms.Button
    Friend WithEvents PicBoxNew01 As System.Windows.Forms.PictureBox
    Friend WithEvents mnuOrderSrvClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuLicenziya As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuObmenClosePublic As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblStatusProg As System.Windows.Forms.LinkLabel
    Friend WithEvents mnuSeeServFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKSU As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReturnBook As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblNoConnect3 As System.Windows.Forms.Label
    Friend WithEvents LblStatusLicKey As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuConnctLanBD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PicBoxLanDbConnct As System.Windows.Forms.PictureBox
    Friend WithEvents MnuModeProgClient As System.Windows.Forms.ToolStripMenuItem
End Class
