Partial Class FormOtchtObespech
    Inherits System.Windows.Forms.Form

    Friend WithEvents PanBttWinState As System.Windows.Forms.Panel
    Friend WithEvents BttWinState As System.Windows.Forms.Button
    Friend WithEvents PanBttClose As System.Windows.Forms.Panel
    Friend WithEvents BttClose As System.Windows.Forms.Button
    Friend WithEvents LblNameForm As System.Windows.Forms.Label
    Friend WithEvents PanBackGround As System.Windows.Forms.Panel
    Friend WithEvents GrBoxSetSelect As System.Windows.Forms.GroupBox
    Friend WithEvents ChkBoxOlded As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBoxObmen As System.Windows.Forms.CheckBox
    Friend WithEvents PanSet12Select As System.Windows.Forms.Panel
    Friend WithEvents ChkBoxKlass12Set As System.Windows.Forms.CheckBox
    Friend WithEvents RBttKl12Set12Only As System.Windows.Forms.RadioButton
    Friend WithEvents RBttKl12Set101112 As System.Windows.Forms.RadioButton
    Friend WithEvents BttDataNewReading As System.Windows.Forms.Button
    Friend WithEvents LblParallelUchKolvoValue As System.Windows.Forms.Label
    Friend WithEvents LblParallelUchKolvoHeader As System.Windows.Forms.Label
    Friend WithEvents GrBoxKlassSelect As System.Windows.Forms.GroupBox
    Friend WithEvents RBttKlassSelect0 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttKlassSelect12 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttKlassSelectAll As System.Windows.Forms.RadioButton
    Friend WithEvents RBttKlassSelect8 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttKlassSelect4 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttKlassSelect11 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttKlassSelect10 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttKlassSelect7 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttKlassSelect6 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttKlassSelect9 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttKlassSelect3 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttKlassSelect5 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttKlassSelect2 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttKlassSelect1 As System.Windows.Forms.RadioButton
    Friend WithEvents GrBoxBtt As System.Windows.Forms.GroupBox
    Friend WithEvents BttAddBookSelected As System.Windows.Forms.Button
    Friend WithEvents BttSelectedKlass As System.Windows.Forms.Button
    Friend WithEvents BttSelectedClear As System.Windows.Forms.Button
    Friend WithEvents ChkBoxReqType As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBoxSpisannye As System.Windows.Forms.CheckBox
    Friend WithEvents GrBoxKlass00 As System.Windows.Forms.GroupBox
    Friend WithEvents DGV_Klass00 As System.Windows.Forms.DataGridView
    Friend WithEvents GrBoxKlass01 As System.Windows.Forms.GroupBox
    Friend WithEvents DGV_Klass01 As System.Windows.Forms.DataGridView
    Friend WithEvents GrBoxKlass02 As System.Windows.Forms.GroupBox
    Friend WithEvents DGV_Klass02 As System.Windows.Forms.DataGridView
    Friend WithEvents GrBoxKlass03 As System.Windows.Forms.GroupBox
    Friend WithEvents DGV_Klass03 As System.Windows.Forms.DataGridView
    Friend WithEvents GrBoxKlass04 As System.Windows.Forms.GroupBox
    Friend WithEvents DGV_Klass04 As System.Windows.Forms.DataGridView

End Class
