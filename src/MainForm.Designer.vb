Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Public WithEvents Label48 As System.Windows.Forms.Label

    Public WithEvents lbFilename As System.Windows.Forms.Label
    Public WithEvents lbPath As System.Windows.Forms.Label
    Public WithEvents CommonDialog1Open As System.Windows.Forms.OpenFileDialog

    Public WithEvents lbInputStatus As System.Windows.Forms.Label
    Public WithEvents cmdSyncInput As System.Windows.Forms.Button
    Public WithEvents lbSteelFilename As System.Windows.Forms.Label
    Public WithEvents lbSteelPath As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents cmdLoadSteel As System.Windows.Forms.Button
    Public WithEvents cmdSteelPath As System.Windows.Forms.Button
    Public WithEvents cmdSyncP1 As System.Windows.Forms.Button
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label

    Public WithEvents Label16 As System.Windows.Forms.Label

    Public WithEvents Label15 As System.Windows.Forms.Label

    Public WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents tbProject5 As System.Windows.Forms.TextBox
    Friend WithEvents tbProject4 As System.Windows.Forms.TextBox
    Friend WithEvents tbProject3 As System.Windows.Forms.TextBox
    Friend WithEvents tbProject2 As System.Windows.Forms.TextBox
    Friend WithEvents tbProject0 As System.Windows.Forms.TextBox
    Friend WithEvents tbProject1 As System.Windows.Forms.TextBox
    Friend WithEvents obDesignNeg As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents obDesignPos As System.Windows.Forms.RadioButton
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents tbProp1 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents tbProp2 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents tbProp10 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents tbProp9 As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents tbProp8 As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents tbProp7 As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents tbProp6 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents tbProp5 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents tbProp4 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents tbProp3 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents tb2aProp2 As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents tb2aProp1 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents obCalcGirder As System.Windows.Forms.RadioButton
    Friend WithEvents obInputGirder As System.Windows.Forms.RadioButton
    Friend WithEvents tb2aProp5 As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents tb2aProp4 As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents tb2aProp3 As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents tb2aProp6 As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents tb2bProp6 As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
End Class
