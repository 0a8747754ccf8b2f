Partial Class FormOtchtObespech
    Inherits System.Windows.Forms.Form

    Friend WithEvents GrBoxKlass05 As System.Windows.Forms.GroupBox
    Friend WithEvents DGV_Klass05 As System.Windows.Forms.DataGridView
    Friend WithEvents GrBoxKlass06 As System.Windows.Forms.GroupBox
    Friend WithEvents DGV_Klass06 As System.Windows.Forms.DataGridView
    Friend WithEvents GrBoxKlass07 As System.Windows.Forms.GroupBox
    Friend WithEvents DGV_Klass07 As System.Windows.Forms.DataGridView
    Friend WithEvents GrBoxKlass08 As System.Windows.Forms.GroupBox
    Friend WithEvents DGV_Klass08 As System.Windows.Forms.DataGridView
    Friend WithEvents GrBoxKlass09 As System.Windows.Forms.GroupBox
    Friend WithEvents DGV_Klass09 As System.Windows.Forms.DataGridView
    Friend WithEvents GrBoxKlass10 As System.Windows.Forms.GroupBox
    Friend WithEvents DGV_Klass10 As System.Windows.Forms.DataGridView
    Friend WithEvents GrBoxKlass11 As System.Windows.Forms.GroupBox
    Friend WithEvents DGV_Klass11 As System.Windows.Forms.DataGridView
    Friend WithEvents GrBoxKlass12 As System.Windows.Forms.GroupBox
    Friend WithEvents DGV_Klass12 As System.Windows.Forms.DataGridView
    Friend WithEvents GrBoxKlassAll As System.Windows.Forms.GroupBox
    Friend WithEvents LVwParallelAll As System.Windows.Forms.ListView
    Friend WithEvents LVwAllCol00 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVwAllCol01 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVwAllCol02 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LVwAllCol03 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PanGrid As System.Windows.Forms.Panel
    Friend WithEvents BttExclPaste As System.Windows.Forms.Button
    Friend WithEvents BttExclCopy As System.Windows.Forms.Button
    Friend WithEvents BttExclCut As System.Windows.Forms.Button
    Friend WithEvents BttClearBookExcel As System.Windows.Forms.Button
    Friend WithEvents BttClearSheetExcel As System.Windows.Forms.Button
    Friend WithEvents BttOtchetSaveAs As System.Windows.Forms.Button
    Friend WithEvents RGrd As unvell.ReoGrid.ReoGridControl
    Friend WithEvents PicBoxWite As System.Windows.Forms.PictureBox
    Friend WithEvents PanKlassesSelect As System.Windows.Forms.Panel
    Friend WithEvents LblKlssSelectHdr1 As System.Windows.Forms.Label
    Friend WithEvents GrBoxUchbSelected As System.Windows.Forms.GroupBox
    Friend WithEvents LblUchbnkAutor As System.Windows.Forms.Label
    Friend WithEvents LblUchbnkName As System.Windows.Forms.Label
    Friend WithEvents BttCreateReport As System.Windows.Forms.Button
    Friend WithEvents LblUchbnkKlass As System.Windows.Forms.Label
    Friend WithEvents LblUchnKlassHdr As System.Windows.Forms.Label
    Friend WithEvents LblUchnAllKolvo As System.Windows.Forms.Label
    Friend WithEvents LblUchnAllHdr As System.Windows.Forms.Label
    Friend WithEvents LblUchnKlassKolvo As System.Windows.Forms.Label
    Friend WithEvents LVwAllCol04 As System.Windows.Forms.ColumnHeader
    Friend WithEvents BttNextUchbnk As System.Windows.Forms.Button
    Friend WithEvents LblCreateOtchet As System.Windows.Forms.Label
    Friend WithEvents LVwAllCol05 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LblUchbnkPredmet As System.Windows.Forms.Label
    Friend WithEvents PanModeSelect As System.Windows.Forms.Panel
    Friend WithEvents GrBoxModeSelectHelp As System.Windows.Forms.GroupBox
    Friend WithEvents LblModeSelectHdr As System.Windows.Forms.Label
    Friend WithEvents ChkBoxSelectMode01 As System.Windows.Forms.CheckBox

End Class
