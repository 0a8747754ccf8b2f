Partial Class FormOtchtObespech
    Inherits System.Windows.Forms.Form

    Friend WithEvents ChkBox04a As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox04e As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox04d As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox04g As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox04v As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox04b As System.Windows.Forms.CheckBox
    Friend WithEvents PanChkKlasses03 As System.Windows.Forms.Panel
    Friend WithEvents ChkBox03a As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox03e As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox03d As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox03g As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox03v As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox03b As System.Windows.Forms.CheckBox
    Friend WithEvents PanChkKlasses02 As System.Windows.Forms.Panel
    Friend WithEvents ChkBox02a As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox02e As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox02d As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox02g As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox02v As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox02b As System.Windows.Forms.CheckBox
    Friend WithEvents PanChkKlasses01 As System.Windows.Forms.Panel
    Friend WithEvents ChkBox01a As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox01e As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox01d As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox01g As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox01v As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox01b As System.Windows.Forms.CheckBox
    Friend WithEvents PanChkKlasses00 As System.Windows.Forms.Panel
    Friend WithEvents ChkBox00a As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox00d As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox00g As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox00v As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox00b As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox01gh As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox01k As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox01i As System.Windows.Forms.CheckBox
End Class
