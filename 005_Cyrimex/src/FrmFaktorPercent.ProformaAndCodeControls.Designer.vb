Partial Class FrmFaktorPercent
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblPreFactor As System.Windows.Forms.Label
    Friend WithEvents TxtRegNo2 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents BtnConvertToFactor As System.Windows.Forms.Button
    Friend WithEvents بالاToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents پایینToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblCustomerComments As System.Windows.Forms.Label
    Friend WithEvents GrpCustomerComments As System.Windows.Forms.GroupBox
    Friend WithEvents btnBackCustomerComments As System.Windows.Forms.Button
    Friend WithEvents TxtCustomerComments As System.Windows.Forms.TextBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents ChkColorNo As System.Windows.Forms.CheckBox
    Friend WithEvents ChkSeparateLine As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtCod As System.Windows.Forms.TextBox
    Friend WithEvents RbOther As System.Windows.Forms.RadioButton
    Friend WithEvents comboInstalledPrinters As System.Windows.Forms.ComboBox
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents PDCCode As System.Drawing.Printing.PrintDocument
    Friend WithEvents ChkCodeColumn As System.Windows.Forms.CheckBox
    Friend WithEvents TxtMod As System.Windows.Forms.TextBox
End Class
