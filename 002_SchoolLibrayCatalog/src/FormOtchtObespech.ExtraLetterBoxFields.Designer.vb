Partial Class FormOtchtObespech
    Inherits System.Windows.Forms.Form

    Friend WithEvents ChkBox01z As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox11gh As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox11k As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox11i As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox11z As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox10gh As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox10k As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox10i As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox10z As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox09gh As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox09k As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox09i As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox09z As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox08gh As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox08k As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox08i As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox08z As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox07gh As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox07k As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox07i As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox07z As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox06gh As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox06k As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox06i As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox06z As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox05gh As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox05k As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox05i As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox05z As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox04gh As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox04k As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox04i As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox04z As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBox03gh As System.Windows.Forms.CheckBox
End Class
