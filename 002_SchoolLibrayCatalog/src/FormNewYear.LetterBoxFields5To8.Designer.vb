Partial Class FormNewYear
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtBxLitMnl05s09 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl05s08 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl05s07 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl05s06 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl05s05 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl05s04 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl05s03 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl05s02 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl05s01 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl06s10 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl06s09 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl06s08 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl06s07 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl06s06 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl06s05 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl06s04 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl06s03 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl06s02 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl06s01 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl07s10 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl07s09 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl07s08 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl07s07 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl07s06 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl07s05 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl07s04 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl07s03 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl07s02 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl07s01 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl08s10 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl08s09 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl08s08 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl08s07 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl08s06 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl08s05 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl08s04 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl08s03 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl08s02 As System.Windows.Forms.TextBox
    Friend WithEvents TxtBxLitMnl08s01 As System.Windows.Forms.TextBox
End Class
