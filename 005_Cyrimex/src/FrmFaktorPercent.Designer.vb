Partial Class FrmFaktorPercent
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtPri8 As System.Windows.Forms.TextBox
    Friend WithEvents TxtQua8 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDet8 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSum7 As System.Windows.Forms.TextBox
    Friend WithEvents TxtPri7 As System.Windows.Forms.TextBox
    Friend WithEvents TxtQua7 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDet7 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSum6 As System.Windows.Forms.TextBox
    Friend WithEvents TxtPri6 As System.Windows.Forms.TextBox
    Friend WithEvents TxtQua6 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDet6 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSum5 As System.Windows.Forms.TextBox
    Friend WithEvents TxtPri5 As System.Windows.Forms.TextBox
    Friend WithEvents TxtQua5 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDet5 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSum4 As System.Windows.Forms.TextBox
    Friend WithEvents TxtPri4 As System.Windows.Forms.TextBox
    Friend WithEvents TxtQua4 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDet4 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSum3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtPri3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtQua3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDet3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSum2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtPri2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtQua2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDet2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSum1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtPri1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtQua1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSum12 As System.Windows.Forms.TextBox
    Friend WithEvents TxtPri12 As System.Windows.Forms.TextBox
    Friend WithEvents TxtQua12 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDet12 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSum11 As System.Windows.Forms.TextBox
    Friend WithEvents TxtPri11 As System.Windows.Forms.TextBox
    Friend WithEvents TxtQua11 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDEt11 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSum10 As System.Windows.Forms.TextBox
    Friend WithEvents TxtPri10 As System.Windows.Forms.TextBox
    Friend WithEvents TxtQua10 As System.Windows.Forms.TextBox

End Class
