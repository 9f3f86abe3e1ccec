Partial Class frmPurchase
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents cmdLast As System.Windows.Forms.Button
    Friend WithEvents cmdNext As System.Windows.Forms.Button
    Friend WithEvents cmdPrev As System.Windows.Forms.Button
    Friend WithEvents gridBatch As System.Windows.Forms.DataGrid
    Friend WithEvents cboProductName As System.Windows.Forms.ComboBox
    Friend WithEvents txtInvNo As System.Windows.Forms.TextBox
    Friend WithEvents CmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdFirst As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdModify As System.Windows.Forms.Button
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdUpdate As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents txtRate As System.Windows.Forms.TextBox
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents txtCases As System.Windows.Forms.TextBox
    Friend WithEvents cboMode As System.Windows.Forms.ComboBox
    Friend WithEvents cboAccountName As System.Windows.Forms.ComboBox
    Friend WithEvents txtPurNo As System.Windows.Forms.TextBox
    Friend WithEvents GroupSale As System.Windows.Forms.GroupBox
    Friend WithEvents txtSRateA As System.Windows.Forms.TextBox
    Friend WithEvents cboBatchNo2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboBatchNo1 As System.Windows.Forms.ComboBox
    Friend WithEvents dtpEXP As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtPayableAmount As System.Windows.Forms.TextBox
    Friend WithEvents txtDiscPercent As System.Windows.Forms.TextBox
    Friend WithEvents txtDiscAmount As System.Windows.Forms.TextBox
    Friend WithEvents txtDiscOn As System.Windows.Forms.TextBox

End Class
