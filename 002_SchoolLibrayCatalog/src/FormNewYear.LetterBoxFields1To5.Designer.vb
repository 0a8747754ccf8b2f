Partial Class FormNewYear
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtBxLitMnl01s04 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl01s03 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl01s07 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl01s06 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl01s05 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl01s08 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl01s09 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl01s10 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl02s10 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl02s09 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl02s08 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl02s07 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl02s06 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl02s05 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl02s04 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl02s03 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl02s02 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl02s01 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl03s10 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl03s09 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl03s08 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl03s07 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl03s06 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl03s05 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl03s04 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl03s03 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl03s02 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl03s01 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl04s10 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl04s09 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl04s08 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl04s07 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl04s06 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl04s05 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl04s04 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl04s03 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl04s02 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl04s01 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl05s10 As System.Windows.Forms.TextBox
End Class
