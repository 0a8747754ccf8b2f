Partial Class FormOtchtObespech
    Inherits System.Windows.Forms.Form

    Friend WithEvents ChkBox10b As System.Windows.Forms.CheckBox
    Friend WithEvents PanChkKlasses09 As System.Windows.Forms.Panel
    Friend WithEvents ChkBox09a As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox09e As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox09d As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox09g As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox09v As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox09b As System.Windows.Forms.CheckBox
    Friend WithEvents PanChkKlasses08 As System.Windows.Forms.Panel
    Friend WithEvents ChkBox08a As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox08e As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox08d As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox08g As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox08v As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox08b As System.Windows.Forms.CheckBox
    Friend WithEvents PanChkKlasses07 As System.Windows.Forms.Panel
    Friend WithEvents ChkBox07a As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox07e As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox07d As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox07g As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox07v As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox07b As System.Windows.Forms.CheckBox
    Friend WithEvents PanChkKlasses06 As System.Windows.Forms.Panel
    Friend WithEvents ChkBox06a As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox06e As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox06d As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox06g As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox06v As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox06b As System.Windows.Forms.CheckBox
    Friend WithEvents PanChkKlasses05 As System.Windows.Forms.Panel
    Friend WithEvents ChkBox05a As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox05e As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox05d As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox05g As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox05v As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox05b As System.Windows.Forms.CheckBox
    Friend WithEvents PanChkKlasses04 As System.Windows.Forms.Panel
End Class
