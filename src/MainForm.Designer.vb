Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SSTab1 = New System.Windows.Forms.TabControl()
        Me.TabPage0 = New System.Windows.Forms.TabPage()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmdLoad = New System.Windows.Forms.Button()
        Me.lbPath = New System.Windows.Forms.Label()
        Me.lbFilename = New System.Windows.Forms.Label()
        Me.cmdPath = New System.Windows.Forms.Button()
        Me.cmdLoadSteel = New System.Windows.Forms.Button()
        Me.lbSteelPath = New System.Windows.Forms.Label()
        Me.lbSteelFilename = New System.Windows.Forms.Label()
        Me.cmdSteelPath = New System.Windows.Forms.Button()
        Me.cmdGetLicense = New System.Windows.Forms.Button()
        Me.cmdTutorial = New System.Windows.Forms.Button()
        Me.lbProgress = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.cmdUnzip = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbProject0 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.tbProject1 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.tbProject2 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.tbProject3 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.tbProject4 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbProject5 = New System.Windows.Forms.TextBox()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.coSpan = New System.Windows.Forms.ComboBox()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.coLocation = New System.Windows.Forms.ComboBox()
        Me.obDesignPos = New System.Windows.Forms.RadioButton()
        Me.obDesignNeg = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.comboCE = New System.Windows.Forms.ComboBox()
        Me.cmdSyncInput = New System.Windows.Forms.Button()
        Me.lbInputStatus = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.tbProp1 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.tbProp2 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.tbProp3 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.tbProp4 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.tbProp5 = New System.Windows.Forms.TextBox()
        Me.cbProp5 = New System.Windows.Forms.CheckBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.tbProp6 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.tbProp7 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.tbProp8 = New System.Windows.Forms.TextBox()
        Me.cbProp8 = New System.Windows.Forms.CheckBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.tbProp9 = New System.Windows.Forms.TextBox()
        Me.cbProp9 = New System.Windows.Forms.CheckBox()
        Me.Label199 = New System.Windows.Forms.Label()
        Me.tbProp9b = New System.Windows.Forms.TextBox()
        Me.cbProp9b = New System.Windows.Forms.CheckBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.tbProp10 = New System.Windows.Forms.TextBox()
        Me.cmdImport = New System.Windows.Forms.Button()
        Me.lbP1Import = New System.Windows.Forms.Label()
        Me.cmdSyncP1 = New System.Windows.Forms.Button()
        Me.lbP1Status = New System.Windows.Forms.Label()
        Me.obInputGirder = New System.Windows.Forms.RadioButton()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.comboSS = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.tb2aProp1 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.tb2aProp2 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.tb2aProp3 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.tb2aProp4 = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.tb2aProp5 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.tb2aProp6 = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.tb2aProp7 = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.tb2aProp9 = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.tb2aProp10 = New System.Windows.Forms.TextBox()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.tb2cProp1 = New System.Windows.Forms.TextBox()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.tb2cProp3 = New System.Windows.Forms.TextBox()
        Me.obCalcGirder = New System.Windows.Forms.RadioButton()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.tb2bProp0 = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.tb2bProp1 = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.tb2bProp2 = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.tb2bProp3 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.tb2bProp4 = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.tb2bProp5 = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.tb2bProp6 = New System.Windows.Forms.TextBox()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.tb2Prop1 = New System.Windows.Forms.TextBox()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.tb2Prop2 = New System.Windows.Forms.TextBox()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.tb2Prop3 = New System.Windows.Forms.TextBox()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.tb2Prop4 = New System.Windows.Forms.TextBox()
        Me.Label206 = New System.Windows.Forms.Label()
        Me.tb2Prop5 = New System.Windows.Forms.TextBox()
        Me.cmdSyncP2 = New System.Windows.Forms.Button()
        Me.lbP2Status = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.tb3Prop1 = New System.Windows.Forms.TextBox()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.tb3Prop2 = New System.Windows.Forms.TextBox()
        Me.cmdCalcWidth = New System.Windows.Forms.Button()
        Me.Label210 = New System.Windows.Forms.Label()
        Me.tb3Prop3 = New System.Windows.Forms.TextBox()
        Me.gb1P3 = New System.Windows.Forms.GroupBox()
        Me.Label221 = New System.Windows.Forms.Label()
        Me.Label223 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.tb3PropE1 = New System.Windows.Forms.TextBox()
        Me.tb3PropI1 = New System.Windows.Forms.TextBox()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.tb3PropE2 = New System.Windows.Forms.TextBox()
        Me.tb3PropI2 = New System.Windows.Forms.TextBox()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.tb3PropE3 = New System.Windows.Forms.TextBox()
        Me.tb3PropI3 = New System.Windows.Forms.TextBox()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.tb3PropE4 = New System.Windows.Forms.TextBox()
        Me.tb3PropI4 = New System.Windows.Forms.TextBox()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.tb3PropE5 = New System.Windows.Forms.TextBox()
        Me.tb3PropI5 = New System.Windows.Forms.TextBox()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.tb3PropE6 = New System.Windows.Forms.TextBox()
        Me.tb3PropI6 = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.tbRebar = New System.Windows.Forms.TextBox()
        Me.cbEpoxy = New System.Windows.Forms.CheckBox()
        Me.obCategoryA = New System.Windows.Forms.RadioButton()
        Me.obCategoryAA = New System.Windows.Forms.RadioButton()
        Me.cmdSyncP3 = New System.Windows.Forms.Button()
        Me.lbP3Status = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.tb1L1 = New System.Windows.Forms.TextBox()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.tb1L2 = New System.Windows.Forms.TextBox()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.tb1L3 = New System.Windows.Forms.TextBox()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.tb1L4 = New System.Windows.Forms.TextBox()
        Me.ob1La = New System.Windows.Forms.RadioButton()
        Me.ob1Lb = New System.Windows.Forms.RadioButton()
        Me.gbDL = New System.Windows.Forms.GroupBox()
        Me.ob1LDa = New System.Windows.Forms.RadioButton()
        Me.ob1LDb = New System.Windows.Forms.RadioButton()
        Me.lb1LD1 = New System.Windows.Forms.Label()
        Me.tb1LD1a = New System.Windows.Forms.TextBox()
        Me.tb1LD1b = New System.Windows.Forms.TextBox()
        Me.lb1LD2 = New System.Windows.Forms.Label()
        Me.tb1LD2a = New System.Windows.Forms.TextBox()
        Me.tb1LD2b = New System.Windows.Forms.TextBox()
        Me.lb1LD3 = New System.Windows.Forms.Label()
        Me.tb1LD3a = New System.Windows.Forms.TextBox()
        Me.tb1LD3b = New System.Windows.Forms.TextBox()
        Me.gbSIDL = New System.Windows.Forms.GroupBox()
        Me.ob1LUa = New System.Windows.Forms.RadioButton()
        Me.ob1LUb = New System.Windows.Forms.RadioButton()
        Me.lb1LU1 = New System.Windows.Forms.Label()
        Me.tb1LU1a = New System.Windows.Forms.TextBox()
        Me.tb1LU1b = New System.Windows.Forms.TextBox()
        Me.lb1LU2 = New System.Windows.Forms.Label()
        Me.tb1LU2a = New System.Windows.Forms.TextBox()
        Me.tb1LU2b = New System.Windows.Forms.TextBox()
        Me.lb1LU3 = New System.Windows.Forms.Label()
        Me.tb1LU3a = New System.Windows.Forms.TextBox()
        Me.tb1LU3b = New System.Windows.Forms.TextBox()
        Me.lb1LU4 = New System.Windows.Forms.Label()
        Me.tb1LU4a = New System.Windows.Forms.TextBox()
        Me.tb1LU4b = New System.Windows.Forms.TextBox()
        Me.cbWingwall = New System.Windows.Forms.CheckBox()
        Me.tb1LU5a = New System.Windows.Forms.TextBox()
        Me.tb1LU5b = New System.Windows.Forms.TextBox()
        Me.cmdSyncL1 = New System.Windows.Forms.Button()
        Me.lbL1Status = New System.Windows.Forms.Label()
        Me.gbLF = New System.Windows.Forms.GroupBox()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.tb2L11 = New System.Windows.Forms.TextBox()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.tb2L12 = New System.Windows.Forms.TextBox()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.tb2L13 = New System.Windows.Forms.TextBox()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.tb2L14 = New System.Windows.Forms.TextBox()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.tb2L21 = New System.Windows.Forms.TextBox()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.tb2L23 = New System.Windows.Forms.TextBox()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.tb2L24 = New System.Windows.Forms.TextBox()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.tb2L25 = New System.Windows.Forms.TextBox()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.tb2L34 = New System.Windows.Forms.TextBox()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.tb2L35 = New System.Windows.Forms.TextBox()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.tb2L41 = New System.Windows.Forms.TextBox()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.tb2L52 = New System.Windows.Forms.TextBox()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.tb2L53 = New System.Windows.Forms.TextBox()
        Me.cbL2 = New System.Windows.Forms.CheckBox()
        Me.gbLC = New System.Windows.Forms.GroupBox()
        Me.lb2L1 = New System.Windows.Forms.Label()
        Me.lb2L2 = New System.Windows.Forms.Label()
        Me.lb2L6 = New System.Windows.Forms.Label()
        Me.tb2L6a = New System.Windows.Forms.TextBox()
        Me.tb2L6b = New System.Windows.Forms.TextBox()
        Me.lb2L7 = New System.Windows.Forms.Label()
        Me.tb2L7a = New System.Windows.Forms.TextBox()
        Me.tb2L7b = New System.Windows.Forms.TextBox()
        Me.lb2L8 = New System.Windows.Forms.Label()
        Me.tb2L8a = New System.Windows.Forms.TextBox()
        Me.tb2L8b = New System.Windows.Forms.TextBox()
        Me.lb2L9 = New System.Windows.Forms.Label()
        Me.tb2L9a = New System.Windows.Forms.TextBox()
        Me.tb2L9b = New System.Windows.Forms.TextBox()
        Me.lb2L10 = New System.Windows.Forms.Label()
        Me.tb2L10a = New System.Windows.Forms.TextBox()
        Me.tb2L10b = New System.Windows.Forms.TextBox()
        Me.lb2L11 = New System.Windows.Forms.Label()
        Me.tb2L11a = New System.Windows.Forms.TextBox()
        Me.tb2L11b = New System.Windows.Forms.TextBox()
        Me.lb2L12 = New System.Windows.Forms.Label()
        Me.tb2L12a = New System.Windows.Forms.TextBox()
        Me.tb2L12b = New System.Windows.Forms.TextBox()
        Me.lb2L13 = New System.Windows.Forms.Label()
        Me.tb2L13a = New System.Windows.Forms.TextBox()
        Me.tb2L13b = New System.Windows.Forms.TextBox()
        Me.lb2L14 = New System.Windows.Forms.Label()
        Me.tb2L14a = New System.Windows.Forms.TextBox()
        Me.tb2L14b = New System.Windows.Forms.TextBox()
        Me.lb2L15 = New System.Windows.Forms.Label()
        Me.tb2L15a = New System.Windows.Forms.TextBox()
        Me.tb2L15b = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.tb2L18a = New System.Windows.Forms.TextBox()
        Me.tb2L18b = New System.Windows.Forms.TextBox()
        Me.lbL2Status = New System.Windows.Forms.Label()
        Me.gbLC2 = New System.Windows.Forms.GroupBox()
        Me.Label224 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.lb3L6 = New System.Windows.Forms.Label()
        Me.tb3L6a = New System.Windows.Forms.TextBox()
        Me.tb3L6b = New System.Windows.Forms.TextBox()
        Me.lb3L7 = New System.Windows.Forms.Label()
        Me.tb3L7a = New System.Windows.Forms.TextBox()
        Me.tb3L7b = New System.Windows.Forms.TextBox()
        Me.lb3L8 = New System.Windows.Forms.Label()
        Me.tb3L8a = New System.Windows.Forms.TextBox()
        Me.tb3L8b = New System.Windows.Forms.TextBox()
        Me.lb3L9 = New System.Windows.Forms.Label()
        Me.tb3L9a = New System.Windows.Forms.TextBox()
        Me.tb3L9b = New System.Windows.Forms.TextBox()
        Me.lb3L10 = New System.Windows.Forms.Label()
        Me.tb3L10a = New System.Windows.Forms.TextBox()
        Me.tb3L10b = New System.Windows.Forms.TextBox()
        Me.lb3L11 = New System.Windows.Forms.Label()
        Me.tb3L11a = New System.Windows.Forms.TextBox()
        Me.tb3L11b = New System.Windows.Forms.TextBox()
        Me.lb3L12 = New System.Windows.Forms.Label()
        Me.tb3L12a = New System.Windows.Forms.TextBox()
        Me.tb3L12b = New System.Windows.Forms.TextBox()
        Me.lb3L13 = New System.Windows.Forms.Label()
        Me.tb3L13a = New System.Windows.Forms.TextBox()
        Me.tb3L13b = New System.Windows.Forms.TextBox()
        Me.lb3L14 = New System.Windows.Forms.Label()
        Me.tb3L14a = New System.Windows.Forms.TextBox()
        Me.tb3L14b = New System.Windows.Forms.TextBox()
        Me.lb3L15 = New System.Windows.Forms.Label()
        Me.tb3L15a = New System.Windows.Forms.TextBox()
        Me.tb3L15b = New System.Windows.Forms.TextBox()
        Me.lb3L16 = New System.Windows.Forms.Label()
        Me.tb3L16a = New System.Windows.Forms.TextBox()
        Me.tb3L16b = New System.Windows.Forms.TextBox()
        Me.cmdSyncL2 = New System.Windows.Forms.Button()
        Me.lbL3Status = New System.Windows.Forms.Label()
        Me.gbD1ULS = New System.Windows.Forms.GroupBox()
        Me.cbD1a = New System.Windows.Forms.CheckBox()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.tb1D1a = New System.Windows.Forms.TextBox()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.tb1D1b = New System.Windows.Forms.TextBox()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.tb1D2a = New System.Windows.Forms.TextBox()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.tb1D2b = New System.Windows.Forms.TextBox()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.tb1D5 = New System.Windows.Forms.TextBox()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.tb1D6 = New System.Windows.Forms.TextBox()
        Me.gbD1FLS = New System.Windows.Forms.GroupBox()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.comboD1 = New System.Windows.Forms.ComboBox()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.comboD2 = New System.Windows.Forms.ComboBox()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.comboD3 = New System.Windows.Forms.ComboBox()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.comboD4 = New System.Windows.Forms.ComboBox()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.comboD5 = New System.Windows.Forms.ComboBox()
        Me.cbD1b = New System.Windows.Forms.CheckBox()
        Me.lbD1b = New System.Windows.Forms.Label()
        Me.tb1D7 = New System.Windows.Forms.TextBox()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.tb1D8 = New System.Windows.Forms.TextBox()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.tb1D9 = New System.Windows.Forms.TextBox()
        Me.gbD1SLS = New System.Windows.Forms.GroupBox()
        Me.ob1Da = New System.Windows.Forms.RadioButton()
        Me.ob1Db = New System.Windows.Forms.RadioButton()
        Me.ob1Dc = New System.Windows.Forms.RadioButton()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.tb1D10 = New System.Windows.Forms.TextBox()
        Me.cmdSyncD1 = New System.Windows.Forms.Button()
        Me.lbD1Status = New System.Windows.Forms.Label()
        Me.gbD2Shear = New System.Windows.Forms.GroupBox()
        Me.Label191 = New System.Windows.Forms.Label()
        Me.tb2D1 = New System.Windows.Forms.TextBox()
        Me.Label193 = New System.Windows.Forms.Label()
        Me.tb2D2 = New System.Windows.Forms.TextBox()
        Me.Label194 = New System.Windows.Forms.Label()
        Me.tb2D3 = New System.Windows.Forms.TextBox()
        Me.Label197 = New System.Windows.Forms.Label()
        Me.tb2D4a = New System.Windows.Forms.TextBox()
        Me.Label192 = New System.Windows.Forms.Label()
        Me.tb2D4b = New System.Windows.Forms.TextBox()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.tb2D6 = New System.Windows.Forms.TextBox()
        Me.cbProvideS = New System.Windows.Forms.CheckBox()
        Me.tbSpacingS = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.obTFyes = New System.Windows.Forms.RadioButton()
        Me.obTFno = New System.Windows.Forms.RadioButton()
        Me.cmdCopyEI = New System.Windows.Forms.Button()
        Me.cmdSyncD2 = New System.Windows.Forms.Button()
        Me.lbD2Status = New System.Windows.Forms.Label()
        Me.gbPrint = New System.Windows.Forms.GroupBox()
        Me.cbPrint0 = New System.Windows.Forms.CheckBox()
        Me.cbPrint1 = New System.Windows.Forms.CheckBox()
        Me.cbPrint2 = New System.Windows.Forms.CheckBox()
        Me.cbPrint3 = New System.Windows.Forms.CheckBox()
        Me.cbPrint4 = New System.Windows.Forms.CheckBox()
        Me.cbPrint5 = New System.Windows.Forms.CheckBox()
        Me.cbPrint6 = New System.Windows.Forms.CheckBox()
        Me.cbPrint7 = New System.Windows.Forms.CheckBox()
        Me.cbPrint8 = New System.Windows.Forms.CheckBox()
        Me.cbPrint9 = New System.Windows.Forms.CheckBox()
        Me.cbPrint10 = New System.Windows.Forms.CheckBox()
        Me.cbPrint11 = New System.Windows.Forms.CheckBox()
        Me.cbPrint12 = New System.Windows.Forms.CheckBox()
        Me.cbPrint13 = New System.Windows.Forms.CheckBox()
        Me.cbPrint14 = New System.Windows.Forms.CheckBox()
        Me.cbPrint15 = New System.Windows.Forms.CheckBox()
        Me.cbPrint16 = New System.Windows.Forms.CheckBox()
        Me.cbPrint17 = New System.Windows.Forms.CheckBox()
        Me.cbPrint18 = New System.Windows.Forms.CheckBox()
        Me.cbPrint19 = New System.Windows.Forms.CheckBox()
        Me.cbPrint20 = New System.Windows.Forms.CheckBox()
        Me.cbPrint21 = New System.Windows.Forms.CheckBox()
        Me.cbPrint22 = New System.Windows.Forms.CheckBox()
        Me.cbPrint23 = New System.Windows.Forms.CheckBox()
        Me.cbPrint24 = New System.Windows.Forms.CheckBox()
        Me.cbPrint25 = New System.Windows.Forms.CheckBox()
        Me.cbPrint26 = New System.Windows.Forms.CheckBox()
        Me.cmdSelectAll = New System.Windows.Forms.Button()
        Me.cmdSelectNone = New System.Windows.Forms.Button()
        Me.cbPrintPreview = New System.Windows.Forms.CheckBox()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.cmdSyncAll = New System.Windows.Forms.Button()
        Me.CommonDialog1Open = New System.Windows.Forms.OpenFileDialog()
        Me.SSTab1.SuspendLayout()
        Me.TabPage0.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.gb1P3.SuspendLayout()
        Me.gbDL.SuspendLayout()
        Me.gbSIDL.SuspendLayout()
        Me.gbLF.SuspendLayout()
        Me.gbLC.SuspendLayout()
        Me.gbLC2.SuspendLayout()
        Me.gbD1ULS.SuspendLayout()
        Me.gbD1FLS.SuspendLayout()
        Me.gbD1SLS.SuspendLayout()
        Me.gbD2Shear.SuspendLayout()
        Me.gbPrint.SuspendLayout()
        Me.SuspendLayout()
        '
        'SSTab1
        '
        Me.SSTab1.Controls.Add(Me.TabPage0)
        Me.SSTab1.Controls.Add(Me.TabPage1)
        Me.SSTab1.Controls.Add(Me.TabPage2)
        Me.SSTab1.Controls.Add(Me.TabPage3)
        Me.SSTab1.Controls.Add(Me.TabPage4)
        Me.SSTab1.Controls.Add(Me.TabPage5)
        Me.SSTab1.Controls.Add(Me.TabPage6)
        Me.SSTab1.Controls.Add(Me.TabPage10)
        Me.SSTab1.Controls.Add(Me.TabPage7)
        Me.SSTab1.Controls.Add(Me.TabPage8)
        Me.SSTab1.Controls.Add(Me.TabPage9)
        Me.SSTab1.Location = New System.Drawing.Point(0, 0)
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.Size = New System.Drawing.Size(920, 660)
        Me.SSTab1.TabIndex = 0
        Me.SSTab1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SSTab1.SelectedIndex = 0
        '
        'TabPage0
        '
        Me.TabPage0.Controls.Add(Me.Label7)
        Me.TabPage0.Controls.Add(Me.cmdLoad)
        Me.TabPage0.Controls.Add(Me.lbPath)
        Me.TabPage0.Controls.Add(Me.lbFilename)
        Me.TabPage0.Controls.Add(Me.cmdPath)
        Me.TabPage0.Controls.Add(Me.cmdLoadSteel)
        Me.TabPage0.Controls.Add(Me.lbSteelPath)
        Me.TabPage0.Controls.Add(Me.lbSteelFilename)
        Me.TabPage0.Controls.Add(Me.cmdSteelPath)
        Me.TabPage0.Controls.Add(Me.cmdGetLicense)
        Me.TabPage0.Controls.Add(Me.cmdTutorial)
        Me.TabPage0.Controls.Add(Me.lbProgress)
        Me.TabPage0.Controls.Add(Me.ProgressBar1)
        Me.TabPage0.Controls.Add(Me.cmdUnzip)
        Me.TabPage0.Location = New System.Drawing.Point(4, 22)
        Me.TabPage0.Name = "TabPage0"
        Me.TabPage0.Size = New System.Drawing.Size(912, 634)
        Me.TabPage0.TabIndex = 0
        Me.TabPage0.Text = "File"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.tbProject0)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.tbProject1)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.tbProject2)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.tbProject3)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.tbProject4)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.tbProject5)
        Me.TabPage1.Controls.Add(Me.Label130)
        Me.TabPage1.Controls.Add(Me.coSpan)
        Me.TabPage1.Controls.Add(Me.Label115)
        Me.TabPage1.Controls.Add(Me.coLocation)
        Me.TabPage1.Controls.Add(Me.obDesignPos)
        Me.TabPage1.Controls.Add(Me.obDesignNeg)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.comboCE)
        Me.TabPage1.Controls.Add(Me.cmdSyncInput)
        Me.TabPage1.Controls.Add(Me.lbInputStatus)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(912, 634)
        Me.TabPage1.TabIndex = 1
        Me.TabPage1.Text = "Input"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.tbProp1)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.tbProp2)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.tbProp3)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.tbProp4)
        Me.TabPage2.Controls.Add(Me.Label26)
        Me.TabPage2.Controls.Add(Me.tbProp5)
        Me.TabPage2.Controls.Add(Me.cbProp5)
        Me.TabPage2.Controls.Add(Me.Label27)
        Me.TabPage2.Controls.Add(Me.tbProp6)
        Me.TabPage2.Controls.Add(Me.Label28)
        Me.TabPage2.Controls.Add(Me.tbProp7)
        Me.TabPage2.Controls.Add(Me.Label29)
        Me.TabPage2.Controls.Add(Me.tbProp8)
        Me.TabPage2.Controls.Add(Me.cbProp8)
        Me.TabPage2.Controls.Add(Me.Label30)
        Me.TabPage2.Controls.Add(Me.tbProp9)
        Me.TabPage2.Controls.Add(Me.cbProp9)
        Me.TabPage2.Controls.Add(Me.Label199)
        Me.TabPage2.Controls.Add(Me.tbProp9b)
        Me.TabPage2.Controls.Add(Me.cbProp9b)
        Me.TabPage2.Controls.Add(Me.Label31)
        Me.TabPage2.Controls.Add(Me.tbProp10)
        Me.TabPage2.Controls.Add(Me.cmdImport)
        Me.TabPage2.Controls.Add(Me.lbP1Import)
        Me.TabPage2.Controls.Add(Me.cmdSyncP1)
        Me.TabPage2.Controls.Add(Me.lbP1Status)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(912, 634)
        Me.TabPage2.TabIndex = 2
        Me.TabPage2.Text = "Properties 1"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.obInputGirder)
        Me.TabPage3.Controls.Add(Me.Label32)
        Me.TabPage3.Controls.Add(Me.comboSS)
        Me.TabPage3.Controls.Add(Me.Label34)
        Me.TabPage3.Controls.Add(Me.tb2aProp1)
        Me.TabPage3.Controls.Add(Me.Label35)
        Me.TabPage3.Controls.Add(Me.tb2aProp2)
        Me.TabPage3.Controls.Add(Me.Label36)
        Me.TabPage3.Controls.Add(Me.tb2aProp3)
        Me.TabPage3.Controls.Add(Me.Label37)
        Me.TabPage3.Controls.Add(Me.tb2aProp4)
        Me.TabPage3.Controls.Add(Me.Label38)
        Me.TabPage3.Controls.Add(Me.tb2aProp5)
        Me.TabPage3.Controls.Add(Me.Label39)
        Me.TabPage3.Controls.Add(Me.tb2aProp6)
        Me.TabPage3.Controls.Add(Me.Label40)
        Me.TabPage3.Controls.Add(Me.tb2aProp7)
        Me.TabPage3.Controls.Add(Me.Label42)
        Me.TabPage3.Controls.Add(Me.tb2aProp9)
        Me.TabPage3.Controls.Add(Me.Label43)
        Me.TabPage3.Controls.Add(Me.tb2aProp10)
        Me.TabPage3.Controls.Add(Me.Label108)
        Me.TabPage3.Controls.Add(Me.tb2cProp1)
        Me.TabPage3.Controls.Add(Me.Label110)
        Me.TabPage3.Controls.Add(Me.tb2cProp3)
        Me.TabPage3.Controls.Add(Me.obCalcGirder)
        Me.TabPage3.Controls.Add(Me.Label200)
        Me.TabPage3.Controls.Add(Me.tb2bProp0)
        Me.TabPage3.Controls.Add(Me.Label50)
        Me.TabPage3.Controls.Add(Me.tb2bProp1)
        Me.TabPage3.Controls.Add(Me.Label49)
        Me.TabPage3.Controls.Add(Me.tb2bProp2)
        Me.TabPage3.Controls.Add(Me.Label47)
        Me.TabPage3.Controls.Add(Me.tb2bProp3)
        Me.TabPage3.Controls.Add(Me.Label46)
        Me.TabPage3.Controls.Add(Me.tb2bProp4)
        Me.TabPage3.Controls.Add(Me.Label45)
        Me.TabPage3.Controls.Add(Me.tb2bProp5)
        Me.TabPage3.Controls.Add(Me.Label44)
        Me.TabPage3.Controls.Add(Me.tb2bProp6)
        Me.TabPage3.Controls.Add(Me.Label111)
        Me.TabPage3.Controls.Add(Me.tb2Prop1)
        Me.TabPage3.Controls.Add(Me.Label112)
        Me.TabPage3.Controls.Add(Me.tb2Prop2)
        Me.TabPage3.Controls.Add(Me.Label113)
        Me.TabPage3.Controls.Add(Me.tb2Prop3)
        Me.TabPage3.Controls.Add(Me.Label114)
        Me.TabPage3.Controls.Add(Me.tb2Prop4)
        Me.TabPage3.Controls.Add(Me.Label206)
        Me.TabPage3.Controls.Add(Me.tb2Prop5)
        Me.TabPage3.Controls.Add(Me.cmdSyncP2)
        Me.TabPage3.Controls.Add(Me.lbP2Status)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(912, 634)
        Me.TabPage3.TabIndex = 3
        Me.TabPage3.Text = "Properties 2"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label118)
        Me.TabPage4.Controls.Add(Me.tb3Prop1)
        Me.TabPage4.Controls.Add(Me.Label117)
        Me.TabPage4.Controls.Add(Me.tb3Prop2)
        Me.TabPage4.Controls.Add(Me.cmdCalcWidth)
        Me.TabPage4.Controls.Add(Me.Label210)
        Me.TabPage4.Controls.Add(Me.tb3Prop3)
        Me.TabPage4.Controls.Add(Me.gb1P3)
        Me.TabPage4.Controls.Add(Me.Label48)
        Me.TabPage4.Controls.Add(Me.tbRebar)
        Me.TabPage4.Controls.Add(Me.cbEpoxy)
        Me.TabPage4.Controls.Add(Me.obCategoryA)
        Me.TabPage4.Controls.Add(Me.obCategoryAA)
        Me.TabPage4.Controls.Add(Me.cmdSyncP3)
        Me.TabPage4.Controls.Add(Me.lbP3Status)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(912, 634)
        Me.TabPage4.TabIndex = 4
        Me.TabPage4.Text = "Properties 3"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label134)
        Me.TabPage5.Controls.Add(Me.tb1L1)
        Me.TabPage5.Controls.Add(Me.Label133)
        Me.TabPage5.Controls.Add(Me.tb1L2)
        Me.TabPage5.Controls.Add(Me.Label132)
        Me.TabPage5.Controls.Add(Me.tb1L3)
        Me.TabPage5.Controls.Add(Me.Label131)
        Me.TabPage5.Controls.Add(Me.tb1L4)
        Me.TabPage5.Controls.Add(Me.ob1La)
        Me.TabPage5.Controls.Add(Me.ob1Lb)
        Me.TabPage5.Controls.Add(Me.gbDL)
        Me.TabPage5.Controls.Add(Me.gbSIDL)
        Me.TabPage5.Controls.Add(Me.cmdSyncL1)
        Me.TabPage5.Controls.Add(Me.lbL1Status)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(912, 634)
        Me.TabPage5.TabIndex = 5
        Me.TabPage5.Text = "Loads 1"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.gbLF)
        Me.TabPage6.Controls.Add(Me.gbLC)
        Me.TabPage6.Controls.Add(Me.lbL2Status)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(912, 634)
        Me.TabPage6.TabIndex = 6
        Me.TabPage6.Text = "Loads 2"
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.gbLC2)
        Me.TabPage10.Controls.Add(Me.cmdSyncL2)
        Me.TabPage10.Controls.Add(Me.lbL3Status)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(912, 634)
        Me.TabPage10.TabIndex = 7
        Me.TabPage10.Text = "Loads 3"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.gbD1ULS)
        Me.TabPage7.Controls.Add(Me.gbD1FLS)
        Me.TabPage7.Controls.Add(Me.gbD1SLS)
        Me.TabPage7.Controls.Add(Me.cmdSyncD1)
        Me.TabPage7.Controls.Add(Me.lbD1Status)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(912, 634)
        Me.TabPage7.TabIndex = 8
        Me.TabPage7.Text = "Design 1"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.gbD2Shear)
        Me.TabPage8.Controls.Add(Me.cmdCopyEI)
        Me.TabPage8.Controls.Add(Me.cmdSyncD2)
        Me.TabPage8.Controls.Add(Me.lbD2Status)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(912, 634)
        Me.TabPage8.TabIndex = 9
        Me.TabPage8.Text = "Design 2"
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.gbPrint)
        Me.TabPage9.Controls.Add(Me.cmdSelectAll)
        Me.TabPage9.Controls.Add(Me.cmdSelectNone)
        Me.TabPage9.Controls.Add(Me.cbPrintPreview)
        Me.TabPage9.Controls.Add(Me.cmdPrint)
        Me.TabPage9.Controls.Add(Me.Label184)
        Me.TabPage9.Controls.Add(Me.Label185)
        Me.TabPage9.Controls.Add(Me.cmdSyncAll)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(912, 634)
        Me.TabPage9.TabIndex = 10
        Me.TabPage9.Text = "Print"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(20, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(500, 70)
        Me.Label7.Text = "Label7"
        '
        'cmdLoad
        '
        Me.cmdLoad.Location = New System.Drawing.Point(20, 100)
        Me.cmdLoad.Name = "cmdLoad"
        Me.cmdLoad.Size = New System.Drawing.Size(200, 27)
        Me.cmdLoad.TabIndex = 1
        Me.cmdLoad.Text = "Load BRIDGframe Model"
        '
        'lbPath
        '
        Me.lbPath.Location = New System.Drawing.Point(235, 98)
        Me.lbPath.Name = "lbPath"
        Me.lbPath.Size = New System.Drawing.Size(500, 17)
        Me.lbPath.Text = ""
        '
        'lbFilename
        '
        Me.lbFilename.Location = New System.Drawing.Point(235, 116)
        Me.lbFilename.Name = "lbFilename"
        Me.lbFilename.Size = New System.Drawing.Size(500, 17)
        Me.lbFilename.Text = ""
        '
        'cmdPath
        '
        Me.cmdPath.Location = New System.Drawing.Point(750, 100)
        Me.cmdPath.Name = "cmdPath"
        Me.cmdPath.Size = New System.Drawing.Size(130, 27)
        Me.cmdPath.TabIndex = 4
        Me.cmdPath.Text = "Set Default Path"
        '
        'cmdLoadSteel
        '
        Me.cmdLoadSteel.Location = New System.Drawing.Point(20, 150)
        Me.cmdLoadSteel.Name = "cmdLoadSteel"
        Me.cmdLoadSteel.Size = New System.Drawing.Size(200, 27)
        Me.cmdLoadSteel.TabIndex = 5
        Me.cmdLoadSteel.Text = "Load BRIDGsteel Model"
        '
        'lbSteelPath
        '
        Me.lbSteelPath.Location = New System.Drawing.Point(235, 148)
        Me.lbSteelPath.Name = "lbSteelPath"
        Me.lbSteelPath.Size = New System.Drawing.Size(500, 17)
        Me.lbSteelPath.Text = ""
        '
        'lbSteelFilename
        '
        Me.lbSteelFilename.Location = New System.Drawing.Point(235, 166)
        Me.lbSteelFilename.Name = "lbSteelFilename"
        Me.lbSteelFilename.Size = New System.Drawing.Size(500, 17)
        Me.lbSteelFilename.Text = ""
        '
        'cmdSteelPath
        '
        Me.cmdSteelPath.Location = New System.Drawing.Point(750, 150)
        Me.cmdSteelPath.Name = "cmdSteelPath"
        Me.cmdSteelPath.Size = New System.Drawing.Size(130, 27)
        Me.cmdSteelPath.TabIndex = 8
        Me.cmdSteelPath.Text = "Set Default Path"
        '
        'cmdGetLicense
        '
        Me.cmdGetLicense.Location = New System.Drawing.Point(20, 210)
        Me.cmdGetLicense.Name = "cmdGetLicense"
        Me.cmdGetLicense.Size = New System.Drawing.Size(200, 27)
        Me.cmdGetLicense.TabIndex = 9
        Me.cmdGetLicense.Text = "Get License"
        '
        'cmdTutorial
        '
        Me.cmdTutorial.Location = New System.Drawing.Point(20, 250)
        Me.cmdTutorial.Name = "cmdTutorial"
        Me.cmdTutorial.Size = New System.Drawing.Size(200, 27)
        Me.cmdTutorial.TabIndex = 10
        Me.cmdTutorial.Text = "Tutorial"
        '
        'lbProgress
        '
        Me.lbProgress.AutoSize = True
        Me.lbProgress.Location = New System.Drawing.Point(235, 300)
        Me.lbProgress.Name = "lbProgress"
        Me.lbProgress.Text = "Downloading"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(320, 297)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(300, 20)
        Me.ProgressBar1.TabIndex = 12
        '
        'cmdUnzip
        '
        Me.cmdUnzip.Location = New System.Drawing.Point(640, 294)
        Me.cmdUnzip.Name = "cmdUnzip"
        Me.cmdUnzip.Size = New System.Drawing.Size(100, 27)
        Me.cmdUnzip.TabIndex = 13
        Me.cmdUnzip.Text = "Unzip"
        Me.cmdUnzip.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Project Name"
        '
        'tbProject0
        '
        Me.tbProject0.Location = New System.Drawing.Point(150, 20)
        Me.tbProject0.Name = "tbProject0"
        Me.tbProject0.Size = New System.Drawing.Size(500, 20)
        Me.tbProject0.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(20, 51)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "Project Number"
        '
        'tbProject1
        '
        Me.tbProject1.Location = New System.Drawing.Point(150, 48)
        Me.tbProject1.Name = "tbProject1"
        Me.tbProject1.Size = New System.Drawing.Size(500, 20)
        Me.tbProject1.TabIndex = 3
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(20, 79)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Client"
        '
        'tbProject2
        '
        Me.tbProject2.Location = New System.Drawing.Point(150, 76)
        Me.tbProject2.Name = "tbProject2"
        Me.tbProject2.Size = New System.Drawing.Size(500, 20)
        Me.tbProject2.TabIndex = 5
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(20, 107)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Firm"
        '
        'tbProject3
        '
        Me.tbProject3.Location = New System.Drawing.Point(150, 104)
        Me.tbProject3.Name = "tbProject3"
        Me.tbProject3.Size = New System.Drawing.Size(500, 20)
        Me.tbProject3.TabIndex = 7
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(20, 135)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "Designer"
        '
        'tbProject4
        '
        Me.tbProject4.Location = New System.Drawing.Point(150, 132)
        Me.tbProject4.Name = "tbProject4"
        Me.tbProject4.Size = New System.Drawing.Size(500, 20)
        Me.tbProject4.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 163)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Date"
        '
        'tbProject5
        '
        Me.tbProject5.Location = New System.Drawing.Point(150, 160)
        Me.tbProject5.Name = "tbProject5"
        Me.tbProject5.Size = New System.Drawing.Size(500, 20)
        Me.tbProject5.TabIndex = 11
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(20, 203)
        Me.Label130.Name = "Label130"
        Me.Label130.Text = "Span"
        '
        'coSpan
        '
        Me.coSpan.Location = New System.Drawing.Point(150, 200)
        Me.coSpan.Name = "coSpan"
        Me.coSpan.Size = New System.Drawing.Size(80, 21)
        Me.coSpan.TabIndex = 13
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(20, 231)
        Me.Label115.Name = "Label115"
        Me.Label115.Text = "x/L Location"
        '
        'coLocation
        '
        Me.coLocation.Location = New System.Drawing.Point(150, 228)
        Me.coLocation.Name = "coLocation"
        Me.coLocation.Size = New System.Drawing.Size(80, 21)
        Me.coLocation.TabIndex = 15
        '
        'obDesignPos
        '
        Me.obDesignPos.Location = New System.Drawing.Point(150, 260)
        Me.obDesignPos.Name = "obDesignPos"
        Me.obDesignPos.Size = New System.Drawing.Size(250, 17)
        Me.obDesignPos.TabIndex = 16
        Me.obDesignPos.Text = "Positive Moment Region"
        '
        'obDesignNeg
        '
        Me.obDesignNeg.Location = New System.Drawing.Point(150, 282)
        Me.obDesignNeg.Name = "obDesignNeg"
        Me.obDesignNeg.Size = New System.Drawing.Size(250, 17)
        Me.obDesignNeg.TabIndex = 17
        Me.obDesignNeg.Text = "Negative Moment Region"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 315)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Code Exceptions"
        '
        'comboCE
        '
        Me.comboCE.Location = New System.Drawing.Point(150, 312)
        Me.comboCE.Name = "comboCE"
        Me.comboCE.Size = New System.Drawing.Size(200, 21)
        Me.comboCE.TabIndex = 19
        '
        'cmdSyncInput
        '
        Me.cmdSyncInput.Location = New System.Drawing.Point(20, 360)
        Me.cmdSyncInput.Name = "cmdSyncInput"
        Me.cmdSyncInput.Size = New System.Drawing.Size(110, 27)
        Me.cmdSyncInput.TabIndex = 20
        Me.cmdSyncInput.Text = "Synchronize"
        Me.cmdSyncInput.Enabled = False
        '
        'lbInputStatus
        '
        Me.lbInputStatus.Location = New System.Drawing.Point(145, 365)
        Me.lbInputStatus.Name = "lbInputStatus"
        Me.lbInputStatus.Size = New System.Drawing.Size(700, 17)
        Me.lbInputStatus.Text = ""
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(20, 23)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "Steel Resistance Factor"
        '
        'tbProp1
        '
        Me.tbProp1.Location = New System.Drawing.Point(250, 20)
        Me.tbProp1.Name = "tbProp1"
        Me.tbProp1.Size = New System.Drawing.Size(90, 20)
        Me.tbProp1.TabIndex = 1
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(20, 51)
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "Concrete Resistance Factor"
        '
        'tbProp2
        '
        Me.tbProp2.Location = New System.Drawing.Point(250, 48)
        Me.tbProp2.Name = "tbProp2"
        Me.tbProp2.Size = New System.Drawing.Size(90, 20)
        Me.tbProp2.TabIndex = 3
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(20, 79)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "Rebar Resistance Factor"
        '
        'tbProp3
        '
        Me.tbProp3.Location = New System.Drawing.Point(250, 76)
        Me.tbProp3.Name = "tbProp3"
        Me.tbProp3.Size = New System.Drawing.Size(90, 20)
        Me.tbProp3.TabIndex = 5
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(20, 107)
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "Shear Stud Resistance Factor"
        '
        'tbProp4
        '
        Me.tbProp4.Location = New System.Drawing.Point(250, 104)
        Me.tbProp4.Name = "tbProp4"
        Me.tbProp4.Size = New System.Drawing.Size(90, 20)
        Me.tbProp4.TabIndex = 7
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(20, 135)
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "Young's Modulus of Steel Girder"
        '
        'tbProp5
        '
        Me.tbProp5.Location = New System.Drawing.Point(250, 132)
        Me.tbProp5.Name = "tbProp5"
        Me.tbProp5.Size = New System.Drawing.Size(90, 20)
        Me.tbProp5.TabIndex = 9
        '
        'cbProp5
        '
        Me.cbProp5.Location = New System.Drawing.Point(355, 134)
        Me.cbProp5.Name = "cbProp5"
        Me.cbProp5.Size = New System.Drawing.Size(150, 17)
        Me.cbProp5.TabIndex = 10
        Me.cbProp5.Text = ""
        Me.cbProp5.Visible = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(20, 163)
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "Shear Modulus of Steel Girder"
        '
        'tbProp6
        '
        Me.tbProp6.Location = New System.Drawing.Point(250, 160)
        Me.tbProp6.Name = "tbProp6"
        Me.tbProp6.Size = New System.Drawing.Size(90, 20)
        Me.tbProp6.TabIndex = 12
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(20, 191)
        Me.Label28.Name = "Label28"
        Me.Label28.Text = "Yield Strength of Steel"
        '
        'tbProp7
        '
        Me.tbProp7.Location = New System.Drawing.Point(250, 188)
        Me.tbProp7.Name = "tbProp7"
        Me.tbProp7.Size = New System.Drawing.Size(90, 20)
        Me.tbProp7.TabIndex = 14
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(20, 219)
        Me.Label29.Name = "Label29"
        Me.Label29.Text = "Young's Modulus of Concrete Deck"
        '
        'tbProp8
        '
        Me.tbProp8.Location = New System.Drawing.Point(250, 216)
        Me.tbProp8.Name = "tbProp8"
        Me.tbProp8.Size = New System.Drawing.Size(90, 20)
        Me.tbProp8.TabIndex = 16
        '
        'cbProp8
        '
        Me.cbProp8.Location = New System.Drawing.Point(355, 218)
        Me.cbProp8.Name = "cbProp8"
        Me.cbProp8.Size = New System.Drawing.Size(150, 17)
        Me.cbProp8.TabIndex = 17
        Me.cbProp8.Text = ""
        Me.cbProp8.Visible = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(20, 247)
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "Deck Concrete Strength"
        '
        'tbProp9
        '
        Me.tbProp9.Location = New System.Drawing.Point(250, 244)
        Me.tbProp9.Name = "tbProp9"
        Me.tbProp9.Size = New System.Drawing.Size(90, 20)
        Me.tbProp9.TabIndex = 19
        '
        'cbProp9
        '
        Me.cbProp9.Location = New System.Drawing.Point(355, 246)
        Me.cbProp9.Name = "cbProp9"
        Me.cbProp9.Size = New System.Drawing.Size(150, 17)
        Me.cbProp9.TabIndex = 20
        Me.cbProp9.Text = ""
        Me.cbProp9.Visible = False
        '
        'Label199
        '
        Me.Label199.AutoSize = True
        Me.Label199.Location = New System.Drawing.Point(20, 275)
        Me.Label199.Name = "Label199"
        Me.Label199.Text = "Deck Concrete Density"
        '
        'tbProp9b
        '
        Me.tbProp9b.Location = New System.Drawing.Point(250, 272)
        Me.tbProp9b.Name = "tbProp9b"
        Me.tbProp9b.Size = New System.Drawing.Size(90, 20)
        Me.tbProp9b.TabIndex = 22
        '
        'cbProp9b
        '
        Me.cbProp9b.Location = New System.Drawing.Point(355, 274)
        Me.cbProp9b.Name = "cbProp9b"
        Me.cbProp9b.Size = New System.Drawing.Size(150, 17)
        Me.cbProp9b.TabIndex = 23
        Me.cbProp9b.Text = ""
        Me.cbProp9b.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(20, 303)
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "Yield Strength of Deck Rebar"
        '
        'tbProp10
        '
        Me.tbProp10.Location = New System.Drawing.Point(250, 300)
        Me.tbProp10.Name = "tbProp10"
        Me.tbProp10.Size = New System.Drawing.Size(90, 20)
        Me.tbProp10.TabIndex = 25
        '
        'cmdImport
        '
        Me.cmdImport.Location = New System.Drawing.Point(520, 160)
        Me.cmdImport.Name = "cmdImport"
        Me.cmdImport.Size = New System.Drawing.Size(90, 27)
        Me.cmdImport.TabIndex = 26
        Me.cmdImport.Text = "Import"
        Me.cmdImport.Visible = False
        '
        'lbP1Import
        '
        Me.lbP1Import.Location = New System.Drawing.Point(520, 192)
        Me.lbP1Import.Name = "lbP1Import"
        Me.lbP1Import.Size = New System.Drawing.Size(250, 17)
        Me.lbP1Import.Text = "Import BRIDGframe Values"
        Me.lbP1Import.Visible = False
        '
        'cmdSyncP1
        '
        Me.cmdSyncP1.Location = New System.Drawing.Point(20, 350)
        Me.cmdSyncP1.Name = "cmdSyncP1"
        Me.cmdSyncP1.Size = New System.Drawing.Size(110, 27)
        Me.cmdSyncP1.TabIndex = 28
        Me.cmdSyncP1.Text = "Synchronize"
        Me.cmdSyncP1.Enabled = False
        '
        'lbP1Status
        '
        Me.lbP1Status.Location = New System.Drawing.Point(145, 355)
        Me.lbP1Status.Name = "lbP1Status"
        Me.lbP1Status.Size = New System.Drawing.Size(700, 17)
        Me.lbP1Status.Text = ""
        '
        'obInputGirder
        '
        Me.obInputGirder.Location = New System.Drawing.Point(20, 12)
        Me.obInputGirder.Name = "obInputGirder"
        Me.obInputGirder.Size = New System.Drawing.Size(250, 17)
        Me.obInputGirder.TabIndex = 0
        Me.obInputGirder.Text = "Input Girder Properties"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(30, 43)
        Me.Label32.Name = "Label32"
        Me.Label32.Text = "Section Name"
        '
        'comboSS
        '
        Me.comboSS.Location = New System.Drawing.Point(190, 40)
        Me.comboSS.Name = "comboSS"
        Me.comboSS.Size = New System.Drawing.Size(160, 21)
        Me.comboSS.TabIndex = 2
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(30, 69)
        Me.Label34.Name = "Label34"
        Me.Label34.Text = "Section Depth"
        '
        'tb2aProp1
        '
        Me.tb2aProp1.Location = New System.Drawing.Point(190, 66)
        Me.tb2aProp1.Name = "tb2aProp1"
        Me.tb2aProp1.Size = New System.Drawing.Size(80, 20)
        Me.tb2aProp1.TabIndex = 4
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(30, 95)
        Me.Label35.Name = "Label35"
        Me.Label35.Text = "Flanges Width"
        '
        'tb2aProp2
        '
        Me.tb2aProp2.Location = New System.Drawing.Point(190, 92)
        Me.tb2aProp2.Name = "tb2aProp2"
        Me.tb2aProp2.Size = New System.Drawing.Size(80, 20)
        Me.tb2aProp2.TabIndex = 6
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(30, 121)
        Me.Label36.Name = "Label36"
        Me.Label36.Text = "Flanges Thickness"
        '
        'tb2aProp3
        '
        Me.tb2aProp3.Location = New System.Drawing.Point(190, 118)
        Me.tb2aProp3.Name = "tb2aProp3"
        Me.tb2aProp3.Size = New System.Drawing.Size(80, 20)
        Me.tb2aProp3.TabIndex = 8
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(30, 147)
        Me.Label37.Name = "Label37"
        Me.Label37.Text = "Web Thickness"
        '
        'tb2aProp4
        '
        Me.tb2aProp4.Location = New System.Drawing.Point(190, 144)
        Me.tb2aProp4.Name = "tb2aProp4"
        Me.tb2aProp4.Size = New System.Drawing.Size(80, 20)
        Me.tb2aProp4.TabIndex = 10
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(30, 173)
        Me.Label38.Name = "Label38"
        Me.Label38.Text = "Ag"
        '
        'tb2aProp5
        '
        Me.tb2aProp5.Location = New System.Drawing.Point(190, 170)
        Me.tb2aProp5.Name = "tb2aProp5"
        Me.tb2aProp5.Size = New System.Drawing.Size(80, 20)
        Me.tb2aProp5.TabIndex = 12
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(30, 199)
        Me.Label39.Name = "Label39"
        Me.Label39.Text = "Ix (x10^6)"
        '
        'tb2aProp6
        '
        Me.tb2aProp6.Location = New System.Drawing.Point(190, 196)
        Me.tb2aProp6.Name = "tb2aProp6"
        Me.tb2aProp6.Size = New System.Drawing.Size(80, 20)
        Me.tb2aProp6.TabIndex = 14
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(30, 225)
        Me.Label40.Name = "Label40"
        Me.Label40.Text = "Iy (x10^6)"
        '
        'tb2aProp7
        '
        Me.tb2aProp7.Location = New System.Drawing.Point(190, 222)
        Me.tb2aProp7.Name = "tb2aProp7"
        Me.tb2aProp7.Size = New System.Drawing.Size(80, 20)
        Me.tb2aProp7.TabIndex = 16
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(30, 251)
        Me.Label42.Name = "Label42"
        Me.Label42.Text = "Cw (x10^9)"
        '
        'tb2aProp9
        '
        Me.tb2aProp9.Location = New System.Drawing.Point(190, 248)
        Me.tb2aProp9.Name = "tb2aProp9"
        Me.tb2aProp9.Size = New System.Drawing.Size(80, 20)
        Me.tb2aProp9.TabIndex = 18
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(30, 277)
        Me.Label43.Name = "Label43"
        Me.Label43.Text = "J (x10^3)"
        '
        'tb2aProp10
        '
        Me.tb2aProp10.Location = New System.Drawing.Point(190, 274)
        Me.tb2aProp10.Name = "tb2aProp10"
        Me.tb2aProp10.Size = New System.Drawing.Size(80, 20)
        Me.tb2aProp10.TabIndex = 20
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(30, 303)
        Me.Label108.Name = "Label108"
        Me.Label108.Text = "Section Modulus"
        '
        'tb2cProp1
        '
        Me.tb2cProp1.Location = New System.Drawing.Point(190, 300)
        Me.tb2cProp1.Name = "tb2cProp1"
        Me.tb2cProp1.Size = New System.Drawing.Size(80, 20)
        Me.tb2cProp1.TabIndex = 22
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(30, 329)
        Me.Label110.Name = "Label110"
        Me.Label110.Text = "Plastic Section Modulus"
        '
        'tb2cProp3
        '
        Me.tb2cProp3.Location = New System.Drawing.Point(190, 326)
        Me.tb2cProp3.Name = "tb2cProp3"
        Me.tb2cProp3.Size = New System.Drawing.Size(80, 20)
        Me.tb2cProp3.TabIndex = 24
        '
        'obCalcGirder
        '
        Me.obCalcGirder.Location = New System.Drawing.Point(440, 12)
        Me.obCalcGirder.Name = "obCalcGirder"
        Me.obCalcGirder.Size = New System.Drawing.Size(250, 17)
        Me.obCalcGirder.TabIndex = 25
        Me.obCalcGirder.Text = "Calculate Girder Properties"
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Location = New System.Drawing.Point(450, 43)
        Me.Label200.Name = "Label200"
        Me.Label200.Text = "Section Name"
        '
        'tb2bProp0
        '
        Me.tb2bProp0.Location = New System.Drawing.Point(610, 40)
        Me.tb2bProp0.Name = "tb2bProp0"
        Me.tb2bProp0.Size = New System.Drawing.Size(160, 20)
        Me.tb2bProp0.TabIndex = 27
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(450, 69)
        Me.Label50.Name = "Label50"
        Me.Label50.Text = "Web Height"
        '
        'tb2bProp1
        '
        Me.tb2bProp1.Location = New System.Drawing.Point(610, 66)
        Me.tb2bProp1.Name = "tb2bProp1"
        Me.tb2bProp1.Size = New System.Drawing.Size(80, 20)
        Me.tb2bProp1.TabIndex = 29
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(450, 95)
        Me.Label49.Name = "Label49"
        Me.Label49.Text = "Web Thickness"
        '
        'tb2bProp2
        '
        Me.tb2bProp2.Location = New System.Drawing.Point(610, 92)
        Me.tb2bProp2.Name = "tb2bProp2"
        Me.tb2bProp2.Size = New System.Drawing.Size(80, 20)
        Me.tb2bProp2.TabIndex = 31
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(450, 121)
        Me.Label47.Name = "Label47"
        Me.Label47.Text = "Top Flange Width"
        '
        'tb2bProp3
        '
        Me.tb2bProp3.Location = New System.Drawing.Point(610, 118)
        Me.tb2bProp3.Name = "tb2bProp3"
        Me.tb2bProp3.Size = New System.Drawing.Size(80, 20)
        Me.tb2bProp3.TabIndex = 33
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(450, 147)
        Me.Label46.Name = "Label46"
        Me.Label46.Text = "Top Flange Thickness"
        '
        'tb2bProp4
        '
        Me.tb2bProp4.Location = New System.Drawing.Point(610, 144)
        Me.tb2bProp4.Name = "tb2bProp4"
        Me.tb2bProp4.Size = New System.Drawing.Size(80, 20)
        Me.tb2bProp4.TabIndex = 35
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(450, 173)
        Me.Label45.Name = "Label45"
        Me.Label45.Text = "Bottom Flange Width"
        '
        'tb2bProp5
        '
        Me.tb2bProp5.Location = New System.Drawing.Point(610, 170)
        Me.tb2bProp5.Name = "tb2bProp5"
        Me.tb2bProp5.Size = New System.Drawing.Size(80, 20)
        Me.tb2bProp5.TabIndex = 37
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(450, 199)
        Me.Label44.Name = "Label44"
        Me.Label44.Text = "Bottom Flange Thickness"
        '
        'tb2bProp6
        '
        Me.tb2bProp6.Location = New System.Drawing.Point(610, 196)
        Me.tb2bProp6.Name = "tb2bProp6"
        Me.tb2bProp6.Size = New System.Drawing.Size(80, 20)
        Me.tb2bProp6.TabIndex = 39
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(450, 253)
        Me.Label111.Name = "Label111"
        Me.Label111.Text = "Unsupported Length of Girder"
        '
        'tb2Prop1
        '
        Me.tb2Prop1.Location = New System.Drawing.Point(710, 250)
        Me.tb2Prop1.Name = "tb2Prop1"
        Me.tb2Prop1.Size = New System.Drawing.Size(80, 20)
        Me.tb2Prop1.TabIndex = 41
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(450, 279)
        Me.Label112.Name = "Label112"
        Me.Label112.Text = "Mmax, max. abs. factored moment"
        '
        'tb2Prop2
        '
        Me.tb2Prop2.Location = New System.Drawing.Point(710, 276)
        Me.tb2Prop2.Name = "tb2Prop2"
        Me.tb2Prop2.Size = New System.Drawing.Size(80, 20)
        Me.tb2Prop2.TabIndex = 43
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(450, 305)
        Me.Label113.Name = "Label113"
        Me.Label113.Text = "Ma, factored moment at one-quarter point"
        '
        'tb2Prop3
        '
        Me.tb2Prop3.Location = New System.Drawing.Point(710, 302)
        Me.tb2Prop3.Name = "tb2Prop3"
        Me.tb2Prop3.Size = New System.Drawing.Size(80, 20)
        Me.tb2Prop3.TabIndex = 45
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(450, 331)
        Me.Label114.Name = "Label114"
        Me.Label114.Text = "Mb, factored moment at mid point"
        '
        'tb2Prop4
        '
        Me.tb2Prop4.Location = New System.Drawing.Point(710, 328)
        Me.tb2Prop4.Name = "tb2Prop4"
        Me.tb2Prop4.Size = New System.Drawing.Size(80, 20)
        Me.tb2Prop4.TabIndex = 47
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.Location = New System.Drawing.Point(450, 357)
        Me.Label206.Name = "Label206"
        Me.Label206.Text = "Mc, factored moment at three-quarters point"
        '
        'tb2Prop5
        '
        Me.tb2Prop5.Location = New System.Drawing.Point(710, 354)
        Me.tb2Prop5.Name = "tb2Prop5"
        Me.tb2Prop5.Size = New System.Drawing.Size(80, 20)
        Me.tb2Prop5.TabIndex = 49
        '
        'cmdSyncP2
        '
        Me.cmdSyncP2.Location = New System.Drawing.Point(20, 400)
        Me.cmdSyncP2.Name = "cmdSyncP2"
        Me.cmdSyncP2.Size = New System.Drawing.Size(110, 27)
        Me.cmdSyncP2.TabIndex = 50
        Me.cmdSyncP2.Text = "Synchronize"
        Me.cmdSyncP2.Enabled = False
        '
        'lbP2Status
        '
        Me.lbP2Status.Location = New System.Drawing.Point(145, 405)
        Me.lbP2Status.Name = "lbP2Status"
        Me.lbP2Status.Size = New System.Drawing.Size(700, 17)
        Me.lbP2Status.Text = ""
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(20, 23)
        Me.Label118.Name = "Label118"
        Me.Label118.Text = "Effective Deck Width B Interior"
        '
        'tb3Prop1
        '
        Me.tb3Prop1.Location = New System.Drawing.Point(240, 20)
        Me.tb3Prop1.Name = "tb3Prop1"
        Me.tb3Prop1.Size = New System.Drawing.Size(80, 20)
        Me.tb3Prop1.TabIndex = 1
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(20, 51)
        Me.Label117.Name = "Label117"
        Me.Label117.Text = "Effective Deck Width B Exterior"
        '
        'tb3Prop2
        '
        Me.tb3Prop2.Location = New System.Drawing.Point(240, 48)
        Me.tb3Prop2.Name = "tb3Prop2"
        Me.tb3Prop2.Size = New System.Drawing.Size(80, 20)
        Me.tb3Prop2.TabIndex = 3
        '
        'cmdCalcWidth
        '
        Me.cmdCalcWidth.Location = New System.Drawing.Point(340, 32)
        Me.cmdCalcWidth.Name = "cmdCalcWidth"
        Me.cmdCalcWidth.Size = New System.Drawing.Size(90, 27)
        Me.cmdCalcWidth.TabIndex = 4
        Me.cmdCalcWidth.Text = "Calculate"
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.Location = New System.Drawing.Point(20, 79)
        Me.Label210.Name = "Label210"
        Me.Label210.Text = "Height of Haunch"
        '
        'tb3Prop3
        '
        Me.tb3Prop3.Location = New System.Drawing.Point(240, 76)
        Me.tb3Prop3.Name = "tb3Prop3"
        Me.tb3Prop3.Size = New System.Drawing.Size(80, 20)
        Me.tb3Prop3.TabIndex = 6
        '
        'gb1P3
        '
        Me.gb1P3.Controls.Add(Me.Label221)
        Me.gb1P3.Controls.Add(Me.Label223)
        Me.gb1P3.Controls.Add(Me.Label122)
        Me.gb1P3.Controls.Add(Me.tb3PropE1)
        Me.gb1P3.Controls.Add(Me.tb3PropI1)
        Me.gb1P3.Controls.Add(Me.Label123)
        Me.gb1P3.Controls.Add(Me.tb3PropE2)
        Me.gb1P3.Controls.Add(Me.tb3PropI2)
        Me.gb1P3.Controls.Add(Me.Label124)
        Me.gb1P3.Controls.Add(Me.tb3PropE3)
        Me.gb1P3.Controls.Add(Me.tb3PropI3)
        Me.gb1P3.Controls.Add(Me.Label126)
        Me.gb1P3.Controls.Add(Me.tb3PropE4)
        Me.gb1P3.Controls.Add(Me.tb3PropI4)
        Me.gb1P3.Controls.Add(Me.Label129)
        Me.gb1P3.Controls.Add(Me.tb3PropE5)
        Me.gb1P3.Controls.Add(Me.tb3PropI5)
        Me.gb1P3.Controls.Add(Me.Label128)
        Me.gb1P3.Controls.Add(Me.tb3PropE6)
        Me.gb1P3.Controls.Add(Me.tb3PropI6)
        Me.gb1P3.Location = New System.Drawing.Point(20, 110)
        Me.gb1P3.Name = "gb1P3"
        Me.gb1P3.Size = New System.Drawing.Size(520, 210)
        Me.gb1P3.TabIndex = 7
        Me.gb1P3.Text = "Deck Reinforcement"
        '
        'Label221
        '
        Me.Label221.AutoSize = True
        Me.Label221.Location = New System.Drawing.Point(280, 20)
        Me.Label221.Name = "Label221"
        Me.Label221.Text = "Exterior"
        '
        'Label223
        '
        Me.Label223.AutoSize = True
        Me.Label223.Location = New System.Drawing.Point(380, 20)
        Me.Label223.Name = "Label223"
        Me.Label223.Text = "Interior"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(15, 45)
        Me.Label122.Name = "Label122"
        Me.Label122.Text = "Deck Top Avg. Area/Bar"
        '
        'tb3PropE1
        '
        Me.tb3PropE1.Location = New System.Drawing.Point(270, 42)
        Me.tb3PropE1.Name = "tb3PropE1"
        Me.tb3PropE1.Size = New System.Drawing.Size(80, 20)
        Me.tb3PropE1.TabIndex = 3
        '
        'tb3PropI1
        '
        Me.tb3PropI1.Location = New System.Drawing.Point(370, 42)
        Me.tb3PropI1.Name = "tb3PropI1"
        Me.tb3PropI1.Size = New System.Drawing.Size(80, 20)
        Me.tb3PropI1.TabIndex = 4
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(15, 71)
        Me.Label123.Name = "Label123"
        Me.Label123.Text = "Deck Top Rebar Spacing"
        '
        'tb3PropE2
        '
        Me.tb3PropE2.Location = New System.Drawing.Point(270, 68)
        Me.tb3PropE2.Name = "tb3PropE2"
        Me.tb3PropE2.Size = New System.Drawing.Size(80, 20)
        Me.tb3PropE2.TabIndex = 6
        '
        'tb3PropI2
        '
        Me.tb3PropI2.Location = New System.Drawing.Point(370, 68)
        Me.tb3PropI2.Name = "tb3PropI2"
        Me.tb3PropI2.Size = New System.Drawing.Size(80, 20)
        Me.tb3PropI2.TabIndex = 7
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(15, 97)
        Me.Label124.Name = "Label124"
        Me.Label124.Text = "Deck Top to Rebar Centers"
        '
        'tb3PropE3
        '
        Me.tb3PropE3.Location = New System.Drawing.Point(270, 94)
        Me.tb3PropE3.Name = "tb3PropE3"
        Me.tb3PropE3.Size = New System.Drawing.Size(80, 20)
        Me.tb3PropE3.TabIndex = 9
        '
        'tb3PropI3
        '
        Me.tb3PropI3.Location = New System.Drawing.Point(370, 94)
        Me.tb3PropI3.Name = "tb3PropI3"
        Me.tb3PropI3.Size = New System.Drawing.Size(80, 20)
        Me.tb3PropI3.TabIndex = 10
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(15, 123)
        Me.Label126.Name = "Label126"
        Me.Label126.Text = "Deck Bottom Avg. Area/Bar"
        '
        'tb3PropE4
        '
        Me.tb3PropE4.Location = New System.Drawing.Point(270, 120)
        Me.tb3PropE4.Name = "tb3PropE4"
        Me.tb3PropE4.Size = New System.Drawing.Size(80, 20)
        Me.tb3PropE4.TabIndex = 12
        '
        'tb3PropI4
        '
        Me.tb3PropI4.Location = New System.Drawing.Point(370, 120)
        Me.tb3PropI4.Name = "tb3PropI4"
        Me.tb3PropI4.Size = New System.Drawing.Size(80, 20)
        Me.tb3PropI4.TabIndex = 13
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(15, 149)
        Me.Label129.Name = "Label129"
        Me.Label129.Text = "Deck Bottom Rebar Spacing"
        '
        'tb3PropE5
        '
        Me.tb3PropE5.Location = New System.Drawing.Point(270, 146)
        Me.tb3PropE5.Name = "tb3PropE5"
        Me.tb3PropE5.Size = New System.Drawing.Size(80, 20)
        Me.tb3PropE5.TabIndex = 15
        '
        'tb3PropI5
        '
        Me.tb3PropI5.Location = New System.Drawing.Point(370, 146)
        Me.tb3PropI5.Name = "tb3PropI5"
        Me.tb3PropI5.Size = New System.Drawing.Size(80, 20)
        Me.tb3PropI5.TabIndex = 16
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(15, 175)
        Me.Label128.Name = "Label128"
        Me.Label128.Text = "Deck Bottom to Rebar Centers"
        '
        'tb3PropE6
        '
        Me.tb3PropE6.Location = New System.Drawing.Point(270, 172)
        Me.tb3PropE6.Name = "tb3PropE6"
        Me.tb3PropE6.Size = New System.Drawing.Size(80, 20)
        Me.tb3PropE6.TabIndex = 18
        '
        'tb3PropI6
        '
        Me.tb3PropI6.Location = New System.Drawing.Point(370, 172)
        Me.tb3PropI6.Name = "tb3PropI6"
        Me.tb3PropI6.Size = New System.Drawing.Size(80, 20)
        Me.tb3PropI6.TabIndex = 19
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(20, 338)
        Me.Label48.Name = "Label48"
        Me.Label48.Text = "Deck Rebar"
        '
        'tbRebar
        '
        Me.tbRebar.Location = New System.Drawing.Point(240, 335)
        Me.tbRebar.Name = "tbRebar"
        Me.tbRebar.Size = New System.Drawing.Size(80, 20)
        Me.tbRebar.TabIndex = 9
        '
        'cbEpoxy
        '
        Me.cbEpoxy.Location = New System.Drawing.Point(20, 362)
        Me.cbEpoxy.Name = "cbEpoxy"
        Me.cbEpoxy.Size = New System.Drawing.Size(200, 17)
        Me.cbEpoxy.TabIndex = 10
        Me.cbEpoxy.Text = "Epoxy Coated Rebar"
        '
        'obCategoryA
        '
        Me.obCategoryA.Location = New System.Drawing.Point(20, 388)
        Me.obCategoryA.Name = "obCategoryA"
        Me.obCategoryA.Size = New System.Drawing.Size(200, 17)
        Me.obCategoryA.TabIndex = 11
        Me.obCategoryA.Text = "Exposure Category A"
        '
        'obCategoryAA
        '
        Me.obCategoryAA.Location = New System.Drawing.Point(20, 410)
        Me.obCategoryAA.Name = "obCategoryAA"
        Me.obCategoryAA.Size = New System.Drawing.Size(200, 17)
        Me.obCategoryAA.TabIndex = 12
        Me.obCategoryAA.Text = "Exposure Category AA"
        '
        'cmdSyncP3
        '
        Me.cmdSyncP3.Location = New System.Drawing.Point(20, 450)
        Me.cmdSyncP3.Name = "cmdSyncP3"
        Me.cmdSyncP3.Size = New System.Drawing.Size(110, 27)
        Me.cmdSyncP3.TabIndex = 13
        Me.cmdSyncP3.Text = "Synchronize"
        Me.cmdSyncP3.Enabled = False
        '
        'lbP3Status
        '
        Me.lbP3Status.Location = New System.Drawing.Point(145, 455)
        Me.lbP3Status.Name = "lbP3Status"
        Me.lbP3Status.Size = New System.Drawing.Size(700, 17)
        Me.lbP3Status.Text = ""
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(20, 18)
        Me.Label134.Name = "Label134"
        Me.Label134.Text = "Load Factor During Construction - Dead"
        '
        'tb1L1
        '
        Me.tb1L1.Location = New System.Drawing.Point(280, 15)
        Me.tb1L1.Name = "tb1L1"
        Me.tb1L1.Size = New System.Drawing.Size(80, 20)
        Me.tb1L1.TabIndex = 1
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(20, 44)
        Me.Label133.Name = "Label133"
        Me.Label133.Text = "Load Factor During Construction - Live"
        '
        'tb1L2
        '
        Me.tb1L2.Location = New System.Drawing.Point(280, 41)
        Me.tb1L2.Name = "tb1L2"
        Me.tb1L2.Size = New System.Drawing.Size(80, 20)
        Me.tb1L2.TabIndex = 3
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(20, 70)
        Me.Label132.Name = "Label132"
        Me.Label132.Text = "Load Factor During Construction - Girders"
        '
        'tb1L3
        '
        Me.tb1L3.Location = New System.Drawing.Point(280, 67)
        Me.tb1L3.Name = "tb1L3"
        Me.tb1L3.Size = New System.Drawing.Size(80, 20)
        Me.tb1L3.TabIndex = 5
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Location = New System.Drawing.Point(20, 96)
        Me.Label131.Name = "Label131"
        Me.Label131.Text = "Load Factor During Construction - Deck"
        '
        'tb1L4
        '
        Me.tb1L4.Location = New System.Drawing.Point(280, 93)
        Me.tb1L4.Name = "tb1L4"
        Me.tb1L4.Size = New System.Drawing.Size(80, 20)
        Me.tb1L4.TabIndex = 7
        '
        'ob1La
        '
        Me.ob1La.Location = New System.Drawing.Point(20, 125)
        Me.ob1La.Name = "ob1La"
        Me.ob1La.Size = New System.Drawing.Size(520, 17)
        Me.ob1La.TabIndex = 8
        Me.ob1La.Text = "Load Cases: Separate Applied Moments and Axial Forces for Deck and Haunches"
        '
        'ob1Lb
        '
        Me.ob1Lb.Location = New System.Drawing.Point(20, 147)
        Me.ob1Lb.Name = "ob1Lb"
        Me.ob1Lb.Size = New System.Drawing.Size(520, 17)
        Me.ob1Lb.TabIndex = 9
        Me.ob1Lb.Text = "Load Combinations: Apply Strength I Moments and Axial Forces to Deck/Haunches"
        '
        'gbDL
        '
        Me.gbDL.Controls.Add(Me.ob1LDa)
        Me.gbDL.Controls.Add(Me.ob1LDb)
        Me.gbDL.Controls.Add(Me.lb1LD1)
        Me.gbDL.Controls.Add(Me.tb1LD1a)
        Me.gbDL.Controls.Add(Me.tb1LD1b)
        Me.gbDL.Controls.Add(Me.lb1LD2)
        Me.gbDL.Controls.Add(Me.tb1LD2a)
        Me.gbDL.Controls.Add(Me.tb1LD2b)
        Me.gbDL.Controls.Add(Me.lb1LD3)
        Me.gbDL.Controls.Add(Me.tb1LD3a)
        Me.gbDL.Controls.Add(Me.tb1LD3b)
        Me.gbDL.Location = New System.Drawing.Point(20, 175)
        Me.gbDL.Name = "gbDL"
        Me.gbDL.Size = New System.Drawing.Size(420, 150)
        Me.gbDL.TabIndex = 10
        Me.gbDL.Text = "Completed Structure Dead Loads"
        '
        'ob1LDa
        '
        Me.ob1LDa.Location = New System.Drawing.Point(200, 20)
        Me.ob1LDa.Name = "ob1LDa"
        Me.ob1LDa.Size = New System.Drawing.Size(90, 17)
        Me.ob1LDa.TabIndex = 0
        Me.ob1LDa.Text = "Maximum"
        '
        'ob1LDb
        '
        Me.ob1LDb.Location = New System.Drawing.Point(300, 20)
        Me.ob1LDb.Name = "ob1LDb"
        Me.ob1LDb.Size = New System.Drawing.Size(90, 17)
        Me.ob1LDb.TabIndex = 1
        Me.ob1LDb.Text = "Minimum"
        '
        'lb1LD1
        '
        Me.lb1LD1.Location = New System.Drawing.Point(15, 51)
        Me.lb1LD1.Name = "lb1LD1"
        Me.lb1LD1.Size = New System.Drawing.Size(180, 17)
        Me.lb1LD1.Text = "Dead Load 1"
        '
        'tb1LD1a
        '
        Me.tb1LD1a.Location = New System.Drawing.Point(200, 48)
        Me.tb1LD1a.Name = "tb1LD1a"
        Me.tb1LD1a.Size = New System.Drawing.Size(80, 20)
        Me.tb1LD1a.TabIndex = 3
        '
        'tb1LD1b
        '
        Me.tb1LD1b.Location = New System.Drawing.Point(300, 48)
        Me.tb1LD1b.Name = "tb1LD1b"
        Me.tb1LD1b.Size = New System.Drawing.Size(80, 20)
        Me.tb1LD1b.TabIndex = 4
        '
        'lb1LD2
        '
        Me.lb1LD2.Location = New System.Drawing.Point(15, 77)
        Me.lb1LD2.Name = "lb1LD2"
        Me.lb1LD2.Size = New System.Drawing.Size(180, 17)
        Me.lb1LD2.Text = "Dead Load 2"
        '
        'tb1LD2a
        '
        Me.tb1LD2a.Location = New System.Drawing.Point(200, 74)
        Me.tb1LD2a.Name = "tb1LD2a"
        Me.tb1LD2a.Size = New System.Drawing.Size(80, 20)
        Me.tb1LD2a.TabIndex = 6
        '
        'tb1LD2b
        '
        Me.tb1LD2b.Location = New System.Drawing.Point(300, 74)
        Me.tb1LD2b.Name = "tb1LD2b"
        Me.tb1LD2b.Size = New System.Drawing.Size(80, 20)
        Me.tb1LD2b.TabIndex = 7
        '
        'lb1LD3
        '
        Me.lb1LD3.Location = New System.Drawing.Point(15, 103)
        Me.lb1LD3.Name = "lb1LD3"
        Me.lb1LD3.Size = New System.Drawing.Size(180, 17)
        Me.lb1LD3.Text = "Dead Load 3"
        '
        'tb1LD3a
        '
        Me.tb1LD3a.Location = New System.Drawing.Point(200, 100)
        Me.tb1LD3a.Name = "tb1LD3a"
        Me.tb1LD3a.Size = New System.Drawing.Size(80, 20)
        Me.tb1LD3a.TabIndex = 9
        '
        'tb1LD3b
        '
        Me.tb1LD3b.Location = New System.Drawing.Point(300, 100)
        Me.tb1LD3b.Name = "tb1LD3b"
        Me.tb1LD3b.Size = New System.Drawing.Size(80, 20)
        Me.tb1LD3b.TabIndex = 10
        '
        'gbSIDL
        '
        Me.gbSIDL.Controls.Add(Me.ob1LUa)
        Me.gbSIDL.Controls.Add(Me.ob1LUb)
        Me.gbSIDL.Controls.Add(Me.lb1LU1)
        Me.gbSIDL.Controls.Add(Me.tb1LU1a)
        Me.gbSIDL.Controls.Add(Me.tb1LU1b)
        Me.gbSIDL.Controls.Add(Me.lb1LU2)
        Me.gbSIDL.Controls.Add(Me.tb1LU2a)
        Me.gbSIDL.Controls.Add(Me.tb1LU2b)
        Me.gbSIDL.Controls.Add(Me.lb1LU3)
        Me.gbSIDL.Controls.Add(Me.tb1LU3a)
        Me.gbSIDL.Controls.Add(Me.tb1LU3b)
        Me.gbSIDL.Controls.Add(Me.lb1LU4)
        Me.gbSIDL.Controls.Add(Me.tb1LU4a)
        Me.gbSIDL.Controls.Add(Me.tb1LU4b)
        Me.gbSIDL.Controls.Add(Me.cbWingwall)
        Me.gbSIDL.Controls.Add(Me.tb1LU5a)
        Me.gbSIDL.Controls.Add(Me.tb1LU5b)
        Me.gbSIDL.Location = New System.Drawing.Point(450, 175)
        Me.gbSIDL.Name = "gbSIDL"
        Me.gbSIDL.Size = New System.Drawing.Size(420, 210)
        Me.gbSIDL.TabIndex = 11
        Me.gbSIDL.Text = "Completed Structure Superimposed Dead Loads"
        '
        'ob1LUa
        '
        Me.ob1LUa.Location = New System.Drawing.Point(200, 20)
        Me.ob1LUa.Name = "ob1LUa"
        Me.ob1LUa.Size = New System.Drawing.Size(90, 17)
        Me.ob1LUa.TabIndex = 0
        Me.ob1LUa.Text = "Maximum"
        '
        'ob1LUb
        '
        Me.ob1LUb.Location = New System.Drawing.Point(300, 20)
        Me.ob1LUb.Name = "ob1LUb"
        Me.ob1LUb.Size = New System.Drawing.Size(90, 17)
        Me.ob1LUb.TabIndex = 1
        Me.ob1LUb.Text = "Minimum"
        '
        'lb1LU1
        '
        Me.lb1LU1.Location = New System.Drawing.Point(15, 51)
        Me.lb1LU1.Name = "lb1LU1"
        Me.lb1LU1.Size = New System.Drawing.Size(180, 17)
        Me.lb1LU1.Text = "Superimposed Dead Load 1"
        '
        'tb1LU1a
        '
        Me.tb1LU1a.Location = New System.Drawing.Point(200, 48)
        Me.tb1LU1a.Name = "tb1LU1a"
        Me.tb1LU1a.Size = New System.Drawing.Size(80, 20)
        Me.tb1LU1a.TabIndex = 3
        '
        'tb1LU1b
        '
        Me.tb1LU1b.Location = New System.Drawing.Point(300, 48)
        Me.tb1LU1b.Name = "tb1LU1b"
        Me.tb1LU1b.Size = New System.Drawing.Size(80, 20)
        Me.tb1LU1b.TabIndex = 4
        '
        'lb1LU2
        '
        Me.lb1LU2.Location = New System.Drawing.Point(15, 77)
        Me.lb1LU2.Name = "lb1LU2"
        Me.lb1LU2.Size = New System.Drawing.Size(180, 17)
        Me.lb1LU2.Text = "Superimposed Dead Load 2"
        '
        'tb1LU2a
        '
        Me.tb1LU2a.Location = New System.Drawing.Point(200, 74)
        Me.tb1LU2a.Name = "tb1LU2a"
        Me.tb1LU2a.Size = New System.Drawing.Size(80, 20)
        Me.tb1LU2a.TabIndex = 6
        '
        'tb1LU2b
        '
        Me.tb1LU2b.Location = New System.Drawing.Point(300, 74)
        Me.tb1LU2b.Name = "tb1LU2b"
        Me.tb1LU2b.Size = New System.Drawing.Size(80, 20)
        Me.tb1LU2b.TabIndex = 7
        '
        'lb1LU3
        '
        Me.lb1LU3.Location = New System.Drawing.Point(15, 103)
        Me.lb1LU3.Name = "lb1LU3"
        Me.lb1LU3.Size = New System.Drawing.Size(180, 17)
        Me.lb1LU3.Text = "Superimposed Dead Load 3"
        '
        'tb1LU3a
        '
        Me.tb1LU3a.Location = New System.Drawing.Point(200, 100)
        Me.tb1LU3a.Name = "tb1LU3a"
        Me.tb1LU3a.Size = New System.Drawing.Size(80, 20)
        Me.tb1LU3a.TabIndex = 9
        '
        'tb1LU3b
        '
        Me.tb1LU3b.Location = New System.Drawing.Point(300, 100)
        Me.tb1LU3b.Name = "tb1LU3b"
        Me.tb1LU3b.Size = New System.Drawing.Size(80, 20)
        Me.tb1LU3b.TabIndex = 10
        '
        'lb1LU4
        '
        Me.lb1LU4.Location = New System.Drawing.Point(15, 129)
        Me.lb1LU4.Name = "lb1LU4"
        Me.lb1LU4.Size = New System.Drawing.Size(180, 17)
        Me.lb1LU4.Text = "Superimposed Dead Load 4"
        '
        'tb1LU4a
        '
        Me.tb1LU4a.Location = New System.Drawing.Point(200, 126)
        Me.tb1LU4a.Name = "tb1LU4a"
        Me.tb1LU4a.Size = New System.Drawing.Size(80, 20)
        Me.tb1LU4a.TabIndex = 12
        '
        'tb1LU4b
        '
        Me.tb1LU4b.Location = New System.Drawing.Point(300, 126)
        Me.tb1LU4b.Name = "tb1LU4b"
        Me.tb1LU4b.Size = New System.Drawing.Size(80, 20)
        Me.tb1LU4b.TabIndex = 13
        '
        'cbWingwall
        '
        Me.cbWingwall.Location = New System.Drawing.Point(15, 152)
        Me.cbWingwall.Name = "cbWingwall"
        Me.cbWingwall.Size = New System.Drawing.Size(180, 17)
        Me.cbWingwall.TabIndex = 14
        Me.cbWingwall.Text = "Wingwall Forces"
        '
        'tb1LU5a
        '
        Me.tb1LU5a.Location = New System.Drawing.Point(200, 152)
        Me.tb1LU5a.Name = "tb1LU5a"
        Me.tb1LU5a.Size = New System.Drawing.Size(80, 20)
        Me.tb1LU5a.TabIndex = 15
        '
        'tb1LU5b
        '
        Me.tb1LU5b.Location = New System.Drawing.Point(300, 152)
        Me.tb1LU5b.Name = "tb1LU5b"
        Me.tb1LU5b.Size = New System.Drawing.Size(80, 20)
        Me.tb1LU5b.TabIndex = 16
        '
        'cmdSyncL1
        '
        Me.cmdSyncL1.Location = New System.Drawing.Point(20, 420)
        Me.cmdSyncL1.Name = "cmdSyncL1"
        Me.cmdSyncL1.Size = New System.Drawing.Size(110, 27)
        Me.cmdSyncL1.TabIndex = 12
        Me.cmdSyncL1.Text = "Synchronize"
        Me.cmdSyncL1.Enabled = False
        '
        'lbL1Status
        '
        Me.lbL1Status.Location = New System.Drawing.Point(145, 425)
        Me.lbL1Status.Name = "lbL1Status"
        Me.lbL1Status.Size = New System.Drawing.Size(700, 17)
        Me.lbL1Status.Text = ""
        '
        'gbLF
        '
        Me.gbLF.Controls.Add(Me.Label135)
        Me.gbLF.Controls.Add(Me.tb2L11)
        Me.gbLF.Controls.Add(Me.Label151)
        Me.gbLF.Controls.Add(Me.tb2L12)
        Me.gbLF.Controls.Add(Me.Label152)
        Me.gbLF.Controls.Add(Me.tb2L13)
        Me.gbLF.Controls.Add(Me.Label153)
        Me.gbLF.Controls.Add(Me.tb2L14)
        Me.gbLF.Controls.Add(Me.Label156)
        Me.gbLF.Controls.Add(Me.tb2L21)
        Me.gbLF.Controls.Add(Me.Label158)
        Me.gbLF.Controls.Add(Me.tb2L23)
        Me.gbLF.Controls.Add(Me.Label155)
        Me.gbLF.Controls.Add(Me.tb2L24)
        Me.gbLF.Controls.Add(Me.Label159)
        Me.gbLF.Controls.Add(Me.tb2L25)
        Me.gbLF.Controls.Add(Me.Label164)
        Me.gbLF.Controls.Add(Me.tb2L34)
        Me.gbLF.Controls.Add(Me.Label163)
        Me.gbLF.Controls.Add(Me.tb2L35)
        Me.gbLF.Controls.Add(Me.Label162)
        Me.gbLF.Controls.Add(Me.tb2L41)
        Me.gbLF.Controls.Add(Me.Label157)
        Me.gbLF.Controls.Add(Me.tb2L52)
        Me.gbLF.Controls.Add(Me.Label119)
        Me.gbLF.Controls.Add(Me.tb2L53)
        Me.gbLF.Controls.Add(Me.cbL2)
        Me.gbLF.Location = New System.Drawing.Point(15, 10)
        Me.gbLF.Name = "gbLF"
        Me.gbLF.Size = New System.Drawing.Size(870, 150)
        Me.gbLF.TabIndex = 0
        Me.gbLF.Text = "Load Factors"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(15, 25)
        Me.Label135.Name = "Label135"
        Me.Label135.Text = "Live SLS"
        '
        'tb2L11
        '
        Me.tb2L11.Location = New System.Drawing.Point(125, 22)
        Me.tb2L11.Name = "tb2L11"
        Me.tb2L11.Size = New System.Drawing.Size(70, 20)
        Me.tb2L11.TabIndex = 1
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Location = New System.Drawing.Point(15, 51)
        Me.Label151.Name = "Label151"
        Me.Label151.Text = "Live ULS1"
        '
        'tb2L12
        '
        Me.tb2L12.Location = New System.Drawing.Point(125, 48)
        Me.tb2L12.Name = "tb2L12"
        Me.tb2L12.Size = New System.Drawing.Size(70, 20)
        Me.tb2L12.TabIndex = 3
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Location = New System.Drawing.Point(15, 77)
        Me.Label152.Name = "Label152"
        Me.Label152.Text = "Live ULS2"
        '
        'tb2L13
        '
        Me.tb2L13.Location = New System.Drawing.Point(125, 74)
        Me.tb2L13.Name = "tb2L13"
        Me.tb2L13.Size = New System.Drawing.Size(70, 20)
        Me.tb2L13.TabIndex = 5
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Location = New System.Drawing.Point(15, 103)
        Me.Label153.Name = "Label153"
        Me.Label153.Text = "Live ULS3"
        '
        'tb2L14
        '
        Me.tb2L14.Location = New System.Drawing.Point(125, 100)
        Me.tb2L14.Name = "tb2L14"
        Me.tb2L14.Size = New System.Drawing.Size(70, 20)
        Me.tb2L14.TabIndex = 7
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Location = New System.Drawing.Point(230, 25)
        Me.Label156.Name = "Label156"
        Me.Label156.Text = "K SLS"
        '
        'tb2L21
        '
        Me.tb2L21.Location = New System.Drawing.Point(340, 22)
        Me.tb2L21.Name = "tb2L21"
        Me.tb2L21.Size = New System.Drawing.Size(70, 20)
        Me.tb2L21.TabIndex = 9
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Location = New System.Drawing.Point(230, 51)
        Me.Label158.Name = "Label158"
        Me.Label158.Text = "K ULS2"
        '
        'tb2L23
        '
        Me.tb2L23.Location = New System.Drawing.Point(340, 48)
        Me.tb2L23.Name = "tb2L23"
        Me.tb2L23.Size = New System.Drawing.Size(70, 20)
        Me.tb2L23.TabIndex = 11
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Location = New System.Drawing.Point(230, 77)
        Me.Label155.Name = "Label155"
        Me.Label155.Text = "K ULS3"
        '
        'tb2L24
        '
        Me.tb2L24.Location = New System.Drawing.Point(340, 74)
        Me.tb2L24.Name = "tb2L24"
        Me.tb2L24.Size = New System.Drawing.Size(70, 20)
        Me.tb2L24.TabIndex = 13
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Location = New System.Drawing.Point(230, 103)
        Me.Label159.Name = "Label159"
        Me.Label159.Text = "K ULS4"
        '
        'tb2L25
        '
        Me.tb2L25.Location = New System.Drawing.Point(340, 100)
        Me.tb2L25.Name = "tb2L25"
        Me.tb2L25.Size = New System.Drawing.Size(70, 20)
        Me.tb2L25.TabIndex = 15
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Location = New System.Drawing.Point(445, 25)
        Me.Label164.Name = "Label164"
        Me.Label164.Text = "Wind ULS3"
        '
        'tb2L34
        '
        Me.tb2L34.Location = New System.Drawing.Point(555, 22)
        Me.tb2L34.Name = "tb2L34"
        Me.tb2L34.Size = New System.Drawing.Size(70, 20)
        Me.tb2L34.TabIndex = 17
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Location = New System.Drawing.Point(445, 51)
        Me.Label163.Name = "Label163"
        Me.Label163.Text = "Wind ULS4"
        '
        'tb2L35
        '
        Me.tb2L35.Location = New System.Drawing.Point(555, 48)
        Me.tb2L35.Name = "tb2L35"
        Me.tb2L35.Size = New System.Drawing.Size(70, 20)
        Me.tb2L35.TabIndex = 19
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Location = New System.Drawing.Point(445, 77)
        Me.Label162.Name = "Label162"
        Me.Label162.Text = "Settlement SLS"
        '
        'tb2L41
        '
        Me.tb2L41.Location = New System.Drawing.Point(555, 74)
        Me.tb2L41.Name = "tb2L41"
        Me.tb2L41.Size = New System.Drawing.Size(70, 20)
        Me.tb2L41.TabIndex = 21
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Location = New System.Drawing.Point(445, 103)
        Me.Label157.Name = "Label157"
        Me.Label157.Text = "Soil Max ULS"
        '
        'tb2L52
        '
        Me.tb2L52.Location = New System.Drawing.Point(555, 100)
        Me.tb2L52.Name = "tb2L52"
        Me.tb2L52.Size = New System.Drawing.Size(70, 20)
        Me.tb2L52.TabIndex = 23
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(660, 25)
        Me.Label119.Name = "Label119"
        Me.Label119.Text = "Soil Min ULS"
        '
        'tb2L53
        '
        Me.tb2L53.Location = New System.Drawing.Point(770, 22)
        Me.tb2L53.Name = "tb2L53"
        Me.tb2L53.Size = New System.Drawing.Size(70, 20)
        Me.tb2L53.TabIndex = 25
        '
        'cbL2
        '
        Me.cbL2.Location = New System.Drawing.Point(660, 100)
        Me.cbL2.Name = "cbL2"
        Me.cbL2.Size = New System.Drawing.Size(180, 17)
        Me.cbL2.TabIndex = 26
        Me.cbL2.Text = "Include Soil"
        '
        'gbLC
        '
        Me.gbLC.Controls.Add(Me.lb2L1)
        Me.gbLC.Controls.Add(Me.lb2L2)
        Me.gbLC.Controls.Add(Me.lb2L6)
        Me.gbLC.Controls.Add(Me.tb2L6a)
        Me.gbLC.Controls.Add(Me.tb2L6b)
        Me.gbLC.Controls.Add(Me.lb2L7)
        Me.gbLC.Controls.Add(Me.tb2L7a)
        Me.gbLC.Controls.Add(Me.tb2L7b)
        Me.gbLC.Controls.Add(Me.lb2L8)
        Me.gbLC.Controls.Add(Me.tb2L8a)
        Me.gbLC.Controls.Add(Me.tb2L8b)
        Me.gbLC.Controls.Add(Me.lb2L9)
        Me.gbLC.Controls.Add(Me.tb2L9a)
        Me.gbLC.Controls.Add(Me.tb2L9b)
        Me.gbLC.Controls.Add(Me.lb2L10)
        Me.gbLC.Controls.Add(Me.tb2L10a)
        Me.gbLC.Controls.Add(Me.tb2L10b)
        Me.gbLC.Controls.Add(Me.lb2L11)
        Me.gbLC.Controls.Add(Me.tb2L11a)
        Me.gbLC.Controls.Add(Me.tb2L11b)
        Me.gbLC.Controls.Add(Me.lb2L12)
        Me.gbLC.Controls.Add(Me.tb2L12a)
        Me.gbLC.Controls.Add(Me.tb2L12b)
        Me.gbLC.Controls.Add(Me.lb2L13)
        Me.gbLC.Controls.Add(Me.tb2L13a)
        Me.gbLC.Controls.Add(Me.tb2L13b)
        Me.gbLC.Controls.Add(Me.lb2L14)
        Me.gbLC.Controls.Add(Me.tb2L14a)
        Me.gbLC.Controls.Add(Me.tb2L14b)
        Me.gbLC.Controls.Add(Me.lb2L15)
        Me.gbLC.Controls.Add(Me.tb2L15a)
        Me.gbLC.Controls.Add(Me.tb2L15b)
        Me.gbLC.Controls.Add(Me.Label20)
        Me.gbLC.Controls.Add(Me.tb2L18a)
        Me.gbLC.Controls.Add(Me.tb2L18b)
        Me.gbLC.Location = New System.Drawing.Point(15, 170)
        Me.gbLC.Name = "gbLC"
        Me.gbLC.Size = New System.Drawing.Size(870, 330)
        Me.gbLC.TabIndex = 1
        Me.gbLC.Text = "Additional Locations - Exterior and Interior Girders"
        '
        'lb2L1
        '
        Me.lb2L1.AutoSize = True
        Me.lb2L1.Location = New System.Drawing.Point(330, 20)
        Me.lb2L1.Name = "lb2L1"
        Me.lb2L1.Text = "Exterior"
        '
        'lb2L2
        '
        Me.lb2L2.AutoSize = True
        Me.lb2L2.Location = New System.Drawing.Point(430, 20)
        Me.lb2L2.Name = "lb2L2"
        Me.lb2L2.Text = "Interior"
        '
        'lb2L6
        '
        Me.lb2L6.Location = New System.Drawing.Point(15, 45)
        Me.lb2L6.Name = "lb2L6"
        Me.lb2L6.Size = New System.Drawing.Size(300, 17)
        Me.lb2L6.Text = "SLS Dead Loads Moment"
        '
        'tb2L6a
        '
        Me.tb2L6a.Location = New System.Drawing.Point(320, 42)
        Me.tb2L6a.Name = "tb2L6a"
        Me.tb2L6a.Size = New System.Drawing.Size(80, 20)
        Me.tb2L6a.TabIndex = 3
        '
        'tb2L6b
        '
        Me.tb2L6b.Location = New System.Drawing.Point(420, 42)
        Me.tb2L6b.Name = "tb2L6b"
        Me.tb2L6b.Size = New System.Drawing.Size(80, 20)
        Me.tb2L6b.TabIndex = 4
        '
        'lb2L7
        '
        Me.lb2L7.Location = New System.Drawing.Point(15, 70)
        Me.lb2L7.Name = "lb2L7"
        Me.lb2L7.Size = New System.Drawing.Size(300, 17)
        Me.lb2L7.Text = "SLS SIDL Moment"
        '
        'tb2L7a
        '
        Me.tb2L7a.Location = New System.Drawing.Point(320, 67)
        Me.tb2L7a.Name = "tb2L7a"
        Me.tb2L7a.Size = New System.Drawing.Size(80, 20)
        Me.tb2L7a.TabIndex = 6
        '
        'tb2L7b
        '
        Me.tb2L7b.Location = New System.Drawing.Point(420, 67)
        Me.tb2L7b.Name = "tb2L7b"
        Me.tb2L7b.Size = New System.Drawing.Size(80, 20)
        Me.tb2L7b.TabIndex = 7
        '
        'lb2L8
        '
        Me.lb2L8.Location = New System.Drawing.Point(15, 95)
        Me.lb2L8.Name = "lb2L8"
        Me.lb2L8.Size = New System.Drawing.Size(300, 17)
        Me.lb2L8.Text = "SLS SIDL Axial"
        '
        'tb2L8a
        '
        Me.tb2L8a.Location = New System.Drawing.Point(320, 92)
        Me.tb2L8a.Name = "tb2L8a"
        Me.tb2L8a.Size = New System.Drawing.Size(80, 20)
        Me.tb2L8a.TabIndex = 9
        '
        'tb2L8b
        '
        Me.tb2L8b.Location = New System.Drawing.Point(420, 92)
        Me.tb2L8b.Name = "tb2L8b"
        Me.tb2L8b.Size = New System.Drawing.Size(80, 20)
        Me.tb2L8b.TabIndex = 10
        '
        'lb2L9
        '
        Me.lb2L9.Location = New System.Drawing.Point(15, 120)
        Me.lb2L9.Name = "lb2L9"
        Me.lb2L9.Size = New System.Drawing.Size(300, 17)
        Me.lb2L9.Text = "SLS Remaining Loads Moment"
        '
        'tb2L9a
        '
        Me.tb2L9a.Location = New System.Drawing.Point(320, 117)
        Me.tb2L9a.Name = "tb2L9a"
        Me.tb2L9a.Size = New System.Drawing.Size(80, 20)
        Me.tb2L9a.TabIndex = 12
        '
        'tb2L9b
        '
        Me.tb2L9b.Location = New System.Drawing.Point(420, 117)
        Me.tb2L9b.Name = "tb2L9b"
        Me.tb2L9b.Size = New System.Drawing.Size(80, 20)
        Me.tb2L9b.TabIndex = 13
        '
        'lb2L10
        '
        Me.lb2L10.Location = New System.Drawing.Point(15, 145)
        Me.lb2L10.Name = "lb2L10"
        Me.lb2L10.Size = New System.Drawing.Size(300, 17)
        Me.lb2L10.Text = "SLS Remaining Loads Axial"
        '
        'tb2L10a
        '
        Me.tb2L10a.Location = New System.Drawing.Point(320, 142)
        Me.tb2L10a.Name = "tb2L10a"
        Me.tb2L10a.Size = New System.Drawing.Size(80, 20)
        Me.tb2L10a.TabIndex = 15
        '
        'tb2L10b
        '
        Me.tb2L10b.Location = New System.Drawing.Point(420, 142)
        Me.tb2L10b.Name = "tb2L10b"
        Me.tb2L10b.Size = New System.Drawing.Size(80, 20)
        Me.tb2L10b.TabIndex = 16
        '
        'lb2L11
        '
        Me.lb2L11.Location = New System.Drawing.Point(15, 170)
        Me.lb2L11.Name = "lb2L11"
        Me.lb2L11.Size = New System.Drawing.Size(300, 17)
        Me.lb2L11.Text = "ULS Dead Loads Moment"
        '
        'tb2L11a
        '
        Me.tb2L11a.Location = New System.Drawing.Point(320, 167)
        Me.tb2L11a.Name = "tb2L11a"
        Me.tb2L11a.Size = New System.Drawing.Size(80, 20)
        Me.tb2L11a.TabIndex = 18
        '
        'tb2L11b
        '
        Me.tb2L11b.Location = New System.Drawing.Point(420, 167)
        Me.tb2L11b.Name = "tb2L11b"
        Me.tb2L11b.Size = New System.Drawing.Size(80, 20)
        Me.tb2L11b.TabIndex = 19
        '
        'lb2L12
        '
        Me.lb2L12.Location = New System.Drawing.Point(15, 195)
        Me.lb2L12.Name = "lb2L12"
        Me.lb2L12.Size = New System.Drawing.Size(300, 17)
        Me.lb2L12.Text = "ULS Remaining Loads Moment"
        '
        'tb2L12a
        '
        Me.tb2L12a.Location = New System.Drawing.Point(320, 192)
        Me.tb2L12a.Name = "tb2L12a"
        Me.tb2L12a.Size = New System.Drawing.Size(80, 20)
        Me.tb2L12a.TabIndex = 21
        '
        'tb2L12b
        '
        Me.tb2L12b.Location = New System.Drawing.Point(420, 192)
        Me.tb2L12b.Name = "tb2L12b"
        Me.tb2L12b.Size = New System.Drawing.Size(80, 20)
        Me.tb2L12b.TabIndex = 22
        '
        'lb2L13
        '
        Me.lb2L13.Location = New System.Drawing.Point(15, 220)
        Me.lb2L13.Name = "lb2L13"
        Me.lb2L13.Size = New System.Drawing.Size(300, 17)
        Me.lb2L13.Text = "ULS Remaining Loads Axial"
        '
        'tb2L13a
        '
        Me.tb2L13a.Location = New System.Drawing.Point(320, 217)
        Me.tb2L13a.Name = "tb2L13a"
        Me.tb2L13a.Size = New System.Drawing.Size(80, 20)
        Me.tb2L13a.TabIndex = 24
        '
        'tb2L13b
        '
        Me.tb2L13b.Location = New System.Drawing.Point(420, 217)
        Me.tb2L13b.Name = "tb2L13b"
        Me.tb2L13b.Size = New System.Drawing.Size(80, 20)
        Me.tb2L13b.TabIndex = 25
        '
        'lb2L14
        '
        Me.lb2L14.Location = New System.Drawing.Point(15, 245)
        Me.lb2L14.Name = "lb2L14"
        Me.lb2L14.Size = New System.Drawing.Size(300, 17)
        Me.lb2L14.Text = "ULS Live Load Moment"
        '
        'tb2L14a
        '
        Me.tb2L14a.Location = New System.Drawing.Point(320, 242)
        Me.tb2L14a.Name = "tb2L14a"
        Me.tb2L14a.Size = New System.Drawing.Size(80, 20)
        Me.tb2L14a.TabIndex = 27
        '
        'tb2L14b
        '
        Me.tb2L14b.Location = New System.Drawing.Point(420, 242)
        Me.tb2L14b.Name = "tb2L14b"
        Me.tb2L14b.Size = New System.Drawing.Size(80, 20)
        Me.tb2L14b.TabIndex = 28
        '
        'lb2L15
        '
        Me.lb2L15.Location = New System.Drawing.Point(15, 270)
        Me.lb2L15.Name = "lb2L15"
        Me.lb2L15.Size = New System.Drawing.Size(300, 17)
        Me.lb2L15.Text = "ULS Live Load Axial"
        '
        'tb2L15a
        '
        Me.tb2L15a.Location = New System.Drawing.Point(320, 267)
        Me.tb2L15a.Name = "tb2L15a"
        Me.tb2L15a.Size = New System.Drawing.Size(80, 20)
        Me.tb2L15a.TabIndex = 30
        '
        'tb2L15b
        '
        Me.tb2L15b.Location = New System.Drawing.Point(420, 267)
        Me.tb2L15b.Name = "tb2L15b"
        Me.tb2L15b.Size = New System.Drawing.Size(80, 20)
        Me.tb2L15b.TabIndex = 31
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(15, 295)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "SLS-P (2) Location"
        '
        'tb2L18a
        '
        Me.tb2L18a.Location = New System.Drawing.Point(320, 292)
        Me.tb2L18a.Name = "tb2L18a"
        Me.tb2L18a.Size = New System.Drawing.Size(80, 20)
        Me.tb2L18a.TabIndex = 33
        '
        'tb2L18b
        '
        Me.tb2L18b.Location = New System.Drawing.Point(420, 292)
        Me.tb2L18b.Name = "tb2L18b"
        Me.tb2L18b.Size = New System.Drawing.Size(80, 20)
        Me.tb2L18b.TabIndex = 34
        '
        'lbL2Status
        '
        Me.lbL2Status.Location = New System.Drawing.Point(20, 515)
        Me.lbL2Status.Name = "lbL2Status"
        Me.lbL2Status.Size = New System.Drawing.Size(800, 17)
        Me.lbL2Status.Text = ""
        '
        'gbLC2
        '
        Me.gbLC2.Controls.Add(Me.Label224)
        Me.gbLC2.Controls.Add(Me.Label41)
        Me.gbLC2.Controls.Add(Me.lb3L6)
        Me.gbLC2.Controls.Add(Me.tb3L6a)
        Me.gbLC2.Controls.Add(Me.tb3L6b)
        Me.gbLC2.Controls.Add(Me.lb3L7)
        Me.gbLC2.Controls.Add(Me.tb3L7a)
        Me.gbLC2.Controls.Add(Me.tb3L7b)
        Me.gbLC2.Controls.Add(Me.lb3L8)
        Me.gbLC2.Controls.Add(Me.tb3L8a)
        Me.gbLC2.Controls.Add(Me.tb3L8b)
        Me.gbLC2.Controls.Add(Me.lb3L9)
        Me.gbLC2.Controls.Add(Me.tb3L9a)
        Me.gbLC2.Controls.Add(Me.tb3L9b)
        Me.gbLC2.Controls.Add(Me.lb3L10)
        Me.gbLC2.Controls.Add(Me.tb3L10a)
        Me.gbLC2.Controls.Add(Me.tb3L10b)
        Me.gbLC2.Controls.Add(Me.lb3L11)
        Me.gbLC2.Controls.Add(Me.tb3L11a)
        Me.gbLC2.Controls.Add(Me.tb3L11b)
        Me.gbLC2.Controls.Add(Me.lb3L12)
        Me.gbLC2.Controls.Add(Me.tb3L12a)
        Me.gbLC2.Controls.Add(Me.tb3L12b)
        Me.gbLC2.Controls.Add(Me.lb3L13)
        Me.gbLC2.Controls.Add(Me.tb3L13a)
        Me.gbLC2.Controls.Add(Me.tb3L13b)
        Me.gbLC2.Controls.Add(Me.lb3L14)
        Me.gbLC2.Controls.Add(Me.tb3L14a)
        Me.gbLC2.Controls.Add(Me.tb3L14b)
        Me.gbLC2.Controls.Add(Me.lb3L15)
        Me.gbLC2.Controls.Add(Me.tb3L15a)
        Me.gbLC2.Controls.Add(Me.tb3L15b)
        Me.gbLC2.Controls.Add(Me.lb3L16)
        Me.gbLC2.Controls.Add(Me.tb3L16a)
        Me.gbLC2.Controls.Add(Me.tb3L16b)
        Me.gbLC2.Location = New System.Drawing.Point(15, 10)
        Me.gbLC2.Name = "gbLC2"
        Me.gbLC2.Size = New System.Drawing.Size(870, 350)
        Me.gbLC2.TabIndex = 0
        Me.gbLC2.Text = "Additional Locations - Shears and Moments"
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.Location = New System.Drawing.Point(380, 20)
        Me.Label224.Name = "Label224"
        Me.Label224.Text = "Exterior"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(480, 20)
        Me.Label41.Name = "Label41"
        Me.Label41.Text = "Interior"
        '
        'lb3L6
        '
        Me.lb3L6.Location = New System.Drawing.Point(15, 45)
        Me.lb3L6.Name = "lb3L6"
        Me.lb3L6.Size = New System.Drawing.Size(350, 17)
        Me.lb3L6.Text = "Dead Loads Shear"
        '
        'tb3L6a
        '
        Me.tb3L6a.Location = New System.Drawing.Point(370, 42)
        Me.tb3L6a.Name = "tb3L6a"
        Me.tb3L6a.Size = New System.Drawing.Size(80, 20)
        Me.tb3L6a.TabIndex = 3
        '
        'tb3L6b
        '
        Me.tb3L6b.Location = New System.Drawing.Point(470, 42)
        Me.tb3L6b.Name = "tb3L6b"
        Me.tb3L6b.Size = New System.Drawing.Size(80, 20)
        Me.tb3L6b.TabIndex = 4
        '
        'lb3L7
        '
        Me.lb3L7.Location = New System.Drawing.Point(15, 71)
        Me.lb3L7.Name = "lb3L7"
        Me.lb3L7.Size = New System.Drawing.Size(350, 17)
        Me.lb3L7.Text = "Corresponding Dead Loads Moment"
        '
        'tb3L7a
        '
        Me.tb3L7a.Location = New System.Drawing.Point(370, 68)
        Me.tb3L7a.Name = "tb3L7a"
        Me.tb3L7a.Size = New System.Drawing.Size(80, 20)
        Me.tb3L7a.TabIndex = 6
        '
        'tb3L7b
        '
        Me.tb3L7b.Location = New System.Drawing.Point(470, 68)
        Me.tb3L7b.Name = "tb3L7b"
        Me.tb3L7b.Size = New System.Drawing.Size(80, 20)
        Me.tb3L7b.TabIndex = 7
        '
        'lb3L8
        '
        Me.lb3L8.Location = New System.Drawing.Point(15, 97)
        Me.lb3L8.Name = "lb3L8"
        Me.lb3L8.Size = New System.Drawing.Size(350, 17)
        Me.lb3L8.Text = "Maximum Live Load Shear"
        '
        'tb3L8a
        '
        Me.tb3L8a.Location = New System.Drawing.Point(370, 94)
        Me.tb3L8a.Name = "tb3L8a"
        Me.tb3L8a.Size = New System.Drawing.Size(80, 20)
        Me.tb3L8a.TabIndex = 9
        '
        'tb3L8b
        '
        Me.tb3L8b.Location = New System.Drawing.Point(470, 94)
        Me.tb3L8b.Name = "tb3L8b"
        Me.tb3L8b.Size = New System.Drawing.Size(80, 20)
        Me.tb3L8b.TabIndex = 10
        '
        'lb3L9
        '
        Me.lb3L9.Location = New System.Drawing.Point(15, 123)
        Me.lb3L9.Name = "lb3L9"
        Me.lb3L9.Size = New System.Drawing.Size(350, 17)
        Me.lb3L9.Text = "Corresponding Live Load Moment"
        '
        'tb3L9a
        '
        Me.tb3L9a.Location = New System.Drawing.Point(370, 120)
        Me.tb3L9a.Name = "tb3L9a"
        Me.tb3L9a.Size = New System.Drawing.Size(80, 20)
        Me.tb3L9a.TabIndex = 12
        '
        'tb3L9b
        '
        Me.tb3L9b.Location = New System.Drawing.Point(470, 120)
        Me.tb3L9b.Name = "tb3L9b"
        Me.tb3L9b.Size = New System.Drawing.Size(80, 20)
        Me.tb3L9b.TabIndex = 13
        '
        'lb3L10
        '
        Me.lb3L10.Location = New System.Drawing.Point(15, 149)
        Me.lb3L10.Name = "lb3L10"
        Me.lb3L10.Size = New System.Drawing.Size(350, 17)
        Me.lb3L10.Text = "Maximum Live Load Moment"
        '
        'tb3L10a
        '
        Me.tb3L10a.Location = New System.Drawing.Point(370, 146)
        Me.tb3L10a.Name = "tb3L10a"
        Me.tb3L10a.Size = New System.Drawing.Size(80, 20)
        Me.tb3L10a.TabIndex = 15
        '
        'tb3L10b
        '
        Me.tb3L10b.Location = New System.Drawing.Point(470, 146)
        Me.tb3L10b.Name = "tb3L10b"
        Me.tb3L10b.Size = New System.Drawing.Size(80, 20)
        Me.tb3L10b.TabIndex = 16
        '
        'lb3L11
        '
        Me.lb3L11.Location = New System.Drawing.Point(15, 175)
        Me.lb3L11.Name = "lb3L11"
        Me.lb3L11.Size = New System.Drawing.Size(350, 17)
        Me.lb3L11.Text = "Corresponding Live Load Shear"
        '
        'tb3L11a
        '
        Me.tb3L11a.Location = New System.Drawing.Point(370, 172)
        Me.tb3L11a.Name = "tb3L11a"
        Me.tb3L11a.Size = New System.Drawing.Size(80, 20)
        Me.tb3L11a.TabIndex = 18
        '
        'tb3L11b
        '
        Me.tb3L11b.Location = New System.Drawing.Point(470, 172)
        Me.tb3L11b.Name = "tb3L11b"
        Me.tb3L11b.Size = New System.Drawing.Size(80, 20)
        Me.tb3L11b.TabIndex = 19
        '
        'lb3L12
        '
        Me.lb3L12.Location = New System.Drawing.Point(15, 201)
        Me.lb3L12.Name = "lb3L12"
        Me.lb3L12.Size = New System.Drawing.Size(350, 17)
        Me.lb3L12.Text = "Maximum Remaining Loads Moment"
        '
        'tb3L12a
        '
        Me.tb3L12a.Location = New System.Drawing.Point(370, 198)
        Me.tb3L12a.Name = "tb3L12a"
        Me.tb3L12a.Size = New System.Drawing.Size(80, 20)
        Me.tb3L12a.TabIndex = 21
        '
        'tb3L12b
        '
        Me.tb3L12b.Location = New System.Drawing.Point(470, 198)
        Me.tb3L12b.Name = "tb3L12b"
        Me.tb3L12b.Size = New System.Drawing.Size(80, 20)
        Me.tb3L12b.TabIndex = 22
        '
        'lb3L13
        '
        Me.lb3L13.Location = New System.Drawing.Point(15, 227)
        Me.lb3L13.Name = "lb3L13"
        Me.lb3L13.Size = New System.Drawing.Size(350, 17)
        Me.lb3L13.Text = "Corresponding Remaining Loads Shear"
        '
        'tb3L13a
        '
        Me.tb3L13a.Location = New System.Drawing.Point(370, 224)
        Me.tb3L13a.Name = "tb3L13a"
        Me.tb3L13a.Size = New System.Drawing.Size(80, 20)
        Me.tb3L13a.TabIndex = 24
        '
        'tb3L13b
        '
        Me.tb3L13b.Location = New System.Drawing.Point(470, 224)
        Me.tb3L13b.Name = "tb3L13b"
        Me.tb3L13b.Size = New System.Drawing.Size(80, 20)
        Me.tb3L13b.TabIndex = 25
        '
        'lb3L14
        '
        Me.lb3L14.Location = New System.Drawing.Point(15, 253)
        Me.lb3L14.Name = "lb3L14"
        Me.lb3L14.Size = New System.Drawing.Size(350, 17)
        Me.lb3L14.Text = "Maximum Remaining Loads Shear"
        '
        'tb3L14a
        '
        Me.tb3L14a.Location = New System.Drawing.Point(370, 250)
        Me.tb3L14a.Name = "tb3L14a"
        Me.tb3L14a.Size = New System.Drawing.Size(80, 20)
        Me.tb3L14a.TabIndex = 27
        '
        'tb3L14b
        '
        Me.tb3L14b.Location = New System.Drawing.Point(470, 250)
        Me.tb3L14b.Name = "tb3L14b"
        Me.tb3L14b.Size = New System.Drawing.Size(80, 20)
        Me.tb3L14b.TabIndex = 28
        '
        'lb3L15
        '
        Me.lb3L15.Location = New System.Drawing.Point(15, 279)
        Me.lb3L15.Name = "lb3L15"
        Me.lb3L15.Size = New System.Drawing.Size(350, 17)
        Me.lb3L15.Text = "Corresponding Remaining Loads Moment"
        '
        'tb3L15a
        '
        Me.tb3L15a.Location = New System.Drawing.Point(370, 276)
        Me.tb3L15a.Name = "tb3L15a"
        Me.tb3L15a.Size = New System.Drawing.Size(80, 20)
        Me.tb3L15a.TabIndex = 30
        '
        'tb3L15b
        '
        Me.tb3L15b.Location = New System.Drawing.Point(470, 276)
        Me.tb3L15b.Name = "tb3L15b"
        Me.tb3L15b.Size = New System.Drawing.Size(80, 20)
        Me.tb3L15b.TabIndex = 31
        '
        'lb3L16
        '
        Me.lb3L16.Location = New System.Drawing.Point(15, 305)
        Me.lb3L16.Name = "lb3L16"
        Me.lb3L16.Size = New System.Drawing.Size(350, 17)
        Me.lb3L16.Text = "FLS Live Load Shear"
        '
        'tb3L16a
        '
        Me.tb3L16a.Location = New System.Drawing.Point(370, 302)
        Me.tb3L16a.Name = "tb3L16a"
        Me.tb3L16a.Size = New System.Drawing.Size(80, 20)
        Me.tb3L16a.TabIndex = 33
        '
        'tb3L16b
        '
        Me.tb3L16b.Location = New System.Drawing.Point(470, 302)
        Me.tb3L16b.Name = "tb3L16b"
        Me.tb3L16b.Size = New System.Drawing.Size(80, 20)
        Me.tb3L16b.TabIndex = 34
        '
        'cmdSyncL2
        '
        Me.cmdSyncL2.Location = New System.Drawing.Point(20, 380)
        Me.cmdSyncL2.Name = "cmdSyncL2"
        Me.cmdSyncL2.Size = New System.Drawing.Size(110, 27)
        Me.cmdSyncL2.TabIndex = 1
        Me.cmdSyncL2.Text = "Synchronize"
        Me.cmdSyncL2.Enabled = False
        '
        'lbL3Status
        '
        Me.lbL3Status.Location = New System.Drawing.Point(145, 385)
        Me.lbL3Status.Name = "lbL3Status"
        Me.lbL3Status.Size = New System.Drawing.Size(700, 17)
        Me.lbL3Status.Text = ""
        '
        'gbD1ULS
        '
        Me.gbD1ULS.Controls.Add(Me.cbD1a)
        Me.gbD1ULS.Controls.Add(Me.Label165)
        Me.gbD1ULS.Controls.Add(Me.tb1D1a)
        Me.gbD1ULS.Controls.Add(Me.Label161)
        Me.gbD1ULS.Controls.Add(Me.tb1D1b)
        Me.gbD1ULS.Controls.Add(Me.Label166)
        Me.gbD1ULS.Controls.Add(Me.tb1D2a)
        Me.gbD1ULS.Controls.Add(Me.Label167)
        Me.gbD1ULS.Controls.Add(Me.tb1D2b)
        Me.gbD1ULS.Controls.Add(Me.Label169)
        Me.gbD1ULS.Controls.Add(Me.tb1D5)
        Me.gbD1ULS.Controls.Add(Me.Label176)
        Me.gbD1ULS.Controls.Add(Me.tb1D6)
        Me.gbD1ULS.Location = New System.Drawing.Point(15, 10)
        Me.gbD1ULS.Name = "gbD1ULS"
        Me.gbD1ULS.Size = New System.Drawing.Size(870, 200)
        Me.gbD1ULS.TabIndex = 0
        Me.gbD1ULS.Text = "ULS"
        '
        'cbD1a
        '
        Me.cbD1a.Location = New System.Drawing.Point(15, 20)
        Me.cbD1a.Name = "cbD1a"
        Me.cbD1a.Size = New System.Drawing.Size(400, 17)
        Me.cbD1a.TabIndex = 0
        Me.cbD1a.Text = "Include Compressive and Tension Resistances"
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Location = New System.Drawing.Point(15, 47)
        Me.Label165.Name = "Label165"
        Me.Label165.Text = "Compressive Resistance of Composite Section (Exterior)"
        '
        'tb1D1a
        '
        Me.tb1D1a.Location = New System.Drawing.Point(375, 44)
        Me.tb1D1a.Name = "tb1D1a"
        Me.tb1D1a.Size = New System.Drawing.Size(80, 20)
        Me.tb1D1a.TabIndex = 2
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Location = New System.Drawing.Point(15, 72)
        Me.Label161.Name = "Label161"
        Me.Label161.Text = "Compressive Resistance of Composite Section (Interior)"
        '
        'tb1D1b
        '
        Me.tb1D1b.Location = New System.Drawing.Point(375, 69)
        Me.tb1D1b.Name = "tb1D1b"
        Me.tb1D1b.Size = New System.Drawing.Size(80, 20)
        Me.tb1D1b.TabIndex = 4
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Location = New System.Drawing.Point(15, 97)
        Me.Label166.Name = "Label166"
        Me.Label166.Text = "Tension Resistance of Composite Section (Exterior)"
        '
        'tb1D2a
        '
        Me.tb1D2a.Location = New System.Drawing.Point(375, 94)
        Me.tb1D2a.Name = "tb1D2a"
        Me.tb1D2a.Size = New System.Drawing.Size(80, 20)
        Me.tb1D2a.TabIndex = 6
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Location = New System.Drawing.Point(15, 122)
        Me.Label167.Name = "Label167"
        Me.Label167.Text = "Tension Resistance of Composite Section (Interior)"
        '
        'tb1D2b
        '
        Me.tb1D2b.Location = New System.Drawing.Point(375, 119)
        Me.tb1D2b.Name = "tb1D2b"
        Me.tb1D2b.Size = New System.Drawing.Size(80, 20)
        Me.tb1D2b.TabIndex = 8
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Location = New System.Drawing.Point(15, 147)
        Me.Label169.Name = "Label169"
        Me.Label169.Text = "Unsupported Length"
        '
        'tb1D5
        '
        Me.tb1D5.Location = New System.Drawing.Point(375, 144)
        Me.tb1D5.Name = "tb1D5"
        Me.tb1D5.Size = New System.Drawing.Size(80, 20)
        Me.tb1D5.TabIndex = 10
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(15, 172)
        Me.Label176.Name = "Label176"
        Me.Label176.Text = "w1 (cl 10.9.4.3)"
        '
        'tb1D6
        '
        Me.tb1D6.Location = New System.Drawing.Point(375, 169)
        Me.tb1D6.Name = "tb1D6"
        Me.tb1D6.Size = New System.Drawing.Size(80, 20)
        Me.tb1D6.TabIndex = 12
        '
        'gbD1FLS
        '
        Me.gbD1FLS.Controls.Add(Me.Label172)
        Me.gbD1FLS.Controls.Add(Me.comboD1)
        Me.gbD1FLS.Controls.Add(Me.Label173)
        Me.gbD1FLS.Controls.Add(Me.comboD2)
        Me.gbD1FLS.Controls.Add(Me.Label175)
        Me.gbD1FLS.Controls.Add(Me.comboD3)
        Me.gbD1FLS.Controls.Add(Me.Label179)
        Me.gbD1FLS.Controls.Add(Me.comboD4)
        Me.gbD1FLS.Controls.Add(Me.Label174)
        Me.gbD1FLS.Controls.Add(Me.comboD5)
        Me.gbD1FLS.Controls.Add(Me.cbD1b)
        Me.gbD1FLS.Controls.Add(Me.lbD1b)
        Me.gbD1FLS.Controls.Add(Me.tb1D7)
        Me.gbD1FLS.Controls.Add(Me.Label170)
        Me.gbD1FLS.Controls.Add(Me.tb1D8)
        Me.gbD1FLS.Controls.Add(Me.Label203)
        Me.gbD1FLS.Controls.Add(Me.tb1D9)
        Me.gbD1FLS.Location = New System.Drawing.Point(15, 215)
        Me.gbD1FLS.Name = "gbD1FLS"
        Me.gbD1FLS.Size = New System.Drawing.Size(870, 250)
        Me.gbD1FLS.TabIndex = 1
        Me.gbD1FLS.Text = "FLS"
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Location = New System.Drawing.Point(15, 25)
        Me.Label172.Name = "Label172"
        Me.Label172.Text = "Detail Category (bottom of bottom flange)"
        '
        'comboD1
        '
        Me.comboD1.Items.AddRange(New Object() {"A", "B", "B1", "C", "C1", "D", "E", "E1"})
        Me.comboD1.Location = New System.Drawing.Point(315, 22)
        Me.comboD1.Name = "comboD1"
        Me.comboD1.Size = New System.Drawing.Size(80, 21)
        Me.comboD1.TabIndex = 1
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Location = New System.Drawing.Point(15, 50)
        Me.Label173.Name = "Label173"
        Me.Label173.Text = "Detail Category (top of bottom flange)"
        '
        'comboD2
        '
        Me.comboD2.Items.AddRange(New Object() {"A", "B", "B1", "C", "C1", "D", "E", "E1"})
        Me.comboD2.Location = New System.Drawing.Point(315, 47)
        Me.comboD2.Name = "comboD2"
        Me.comboD2.Size = New System.Drawing.Size(80, 21)
        Me.comboD2.TabIndex = 3
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Location = New System.Drawing.Point(15, 75)
        Me.Label175.Name = "Label175"
        Me.Label175.Text = "Detail Category (top of top flange)"
        '
        'comboD3
        '
        Me.comboD3.Items.AddRange(New Object() {"A", "B", "B1", "C", "C1", "D", "E", "E1"})
        Me.comboD3.Location = New System.Drawing.Point(315, 72)
        Me.comboD3.Name = "comboD3"
        Me.comboD3.Size = New System.Drawing.Size(80, 21)
        Me.comboD3.TabIndex = 5
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Location = New System.Drawing.Point(15, 100)
        Me.Label179.Name = "Label179"
        Me.Label179.Text = "Detail Category (bottom of top flange)"
        '
        'comboD4
        '
        Me.comboD4.Items.AddRange(New Object() {"A", "B", "B1", "C", "C1", "D", "E", "E1"})
        Me.comboD4.Location = New System.Drawing.Point(315, 97)
        Me.comboD4.Name = "comboD4"
        Me.comboD4.Size = New System.Drawing.Size(80, 21)
        Me.comboD4.TabIndex = 7
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Location = New System.Drawing.Point(15, 125)
        Me.Label174.Name = "Label174"
        Me.Label174.Text = "Detail Category (web)"
        '
        'comboD5
        '
        Me.comboD5.Items.AddRange(New Object() {"A", "B", "B1", "C", "C1", "D", "E", "E1"})
        Me.comboD5.Location = New System.Drawing.Point(315, 122)
        Me.comboD5.Name = "comboD5"
        Me.comboD5.Size = New System.Drawing.Size(80, 21)
        Me.comboD5.TabIndex = 9
        '
        'cbD1b
        '
        Me.cbD1b.Location = New System.Drawing.Point(15, 152)
        Me.cbD1b.Name = "cbD1b"
        Me.cbD1b.Size = New System.Drawing.Size(290, 17)
        Me.cbD1b.TabIndex = 10
        Me.cbD1b.Text = "ADTT other than 4000"
        '
        'lbD1b
        '
        Me.lbD1b.AutoSize = True
        Me.lbD1b.Location = New System.Drawing.Point(315, 155)
        Me.lbD1b.Name = "lbD1b"
        Me.lbD1b.Text = "ADTT"
        '
        'tb1D7
        '
        Me.tb1D7.Location = New System.Drawing.Point(360, 152)
        Me.tb1D7.Name = "tb1D7"
        Me.tb1D7.Size = New System.Drawing.Size(80, 20)
        Me.tb1D7.TabIndex = 12
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Location = New System.Drawing.Point(15, 183)
        Me.Label170.Name = "Label170"
        Me.Label170.Text = "y (years)"
        '
        'tb1D8
        '
        Me.tb1D8.Location = New System.Drawing.Point(315, 180)
        Me.tb1D8.Name = "tb1D8"
        Me.tb1D8.Size = New System.Drawing.Size(80, 20)
        Me.tb1D8.TabIndex = 14
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.Location = New System.Drawing.Point(15, 209)
        Me.Label203.Name = "Label203"
        Me.Label203.Text = "CsubL"
        '
        'tb1D9
        '
        Me.tb1D9.Location = New System.Drawing.Point(315, 206)
        Me.tb1D9.Name = "tb1D9"
        Me.tb1D9.Size = New System.Drawing.Size(80, 20)
        Me.tb1D9.TabIndex = 16
        '
        'gbD1SLS
        '
        Me.gbD1SLS.Controls.Add(Me.ob1Da)
        Me.gbD1SLS.Controls.Add(Me.ob1Db)
        Me.gbD1SLS.Controls.Add(Me.ob1Dc)
        Me.gbD1SLS.Controls.Add(Me.Label190)
        Me.gbD1SLS.Controls.Add(Me.tb1D10)
        Me.gbD1SLS.Location = New System.Drawing.Point(15, 470)
        Me.gbD1SLS.Name = "gbD1SLS"
        Me.gbD1SLS.Size = New System.Drawing.Size(870, 75)
        Me.gbD1SLS.TabIndex = 2
        Me.gbD1SLS.Text = "SLS"
        '
        'ob1Da
        '
        Me.ob1Da.Location = New System.Drawing.Point(15, 20)
        Me.ob1Da.Name = "ob1Da"
        Me.ob1Da.Size = New System.Drawing.Size(110, 17)
        Me.ob1Da.TabIndex = 0
        Me.ob1Da.Text = "Sidewalks 1"
        '
        'ob1Db
        '
        Me.ob1Db.Location = New System.Drawing.Point(130, 20)
        Me.ob1Db.Name = "ob1Db"
        Me.ob1Db.Size = New System.Drawing.Size(110, 17)
        Me.ob1Db.TabIndex = 1
        Me.ob1Db.Text = "Sidewalks 2"
        '
        'ob1Dc
        '
        Me.ob1Dc.Location = New System.Drawing.Point(245, 20)
        Me.ob1Dc.Name = "ob1Dc"
        Me.ob1Dc.Size = New System.Drawing.Size(110, 17)
        Me.ob1Dc.TabIndex = 2
        Me.ob1Dc.Text = "Sidewalks 3"
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Location = New System.Drawing.Point(15, 48)
        Me.Label190.Name = "Label190"
        Me.Label190.Text = "SLS 2 Load Factor"
        '
        'tb1D10
        '
        Me.tb1D10.Location = New System.Drawing.Point(315, 45)
        Me.tb1D10.Name = "tb1D10"
        Me.tb1D10.Size = New System.Drawing.Size(80, 20)
        Me.tb1D10.TabIndex = 4
        '
        'cmdSyncD1
        '
        Me.cmdSyncD1.Location = New System.Drawing.Point(20, 555)
        Me.cmdSyncD1.Name = "cmdSyncD1"
        Me.cmdSyncD1.Size = New System.Drawing.Size(110, 27)
        Me.cmdSyncD1.TabIndex = 3
        Me.cmdSyncD1.Text = "Synchronize"
        Me.cmdSyncD1.Enabled = False
        '
        'lbD1Status
        '
        Me.lbD1Status.Location = New System.Drawing.Point(145, 560)
        Me.lbD1Status.Name = "lbD1Status"
        Me.lbD1Status.Size = New System.Drawing.Size(700, 17)
        Me.lbD1Status.Text = ""
        '
        'gbD2Shear
        '
        Me.gbD2Shear.Controls.Add(Me.Label191)
        Me.gbD2Shear.Controls.Add(Me.tb2D1)
        Me.gbD2Shear.Controls.Add(Me.Label193)
        Me.gbD2Shear.Controls.Add(Me.tb2D2)
        Me.gbD2Shear.Controls.Add(Me.Label194)
        Me.gbD2Shear.Controls.Add(Me.tb2D3)
        Me.gbD2Shear.Controls.Add(Me.Label197)
        Me.gbD2Shear.Controls.Add(Me.tb2D4a)
        Me.gbD2Shear.Controls.Add(Me.Label192)
        Me.gbD2Shear.Controls.Add(Me.tb2D4b)
        Me.gbD2Shear.Controls.Add(Me.Label202)
        Me.gbD2Shear.Controls.Add(Me.tb2D6)
        Me.gbD2Shear.Controls.Add(Me.cbProvideS)
        Me.gbD2Shear.Controls.Add(Me.tbSpacingS)
        Me.gbD2Shear.Controls.Add(Me.Label6)
        Me.gbD2Shear.Controls.Add(Me.obTFyes)
        Me.gbD2Shear.Controls.Add(Me.obTFno)
        Me.gbD2Shear.Location = New System.Drawing.Point(15, 10)
        Me.gbD2Shear.Name = "gbD2Shear"
        Me.gbD2Shear.Size = New System.Drawing.Size(870, 260)
        Me.gbD2Shear.TabIndex = 0
        Me.gbD2Shear.Text = "Shear Connectors"
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.Location = New System.Drawing.Point(15, 25)
        Me.Label191.Name = "Label191"
        Me.Label191.Text = "Stud Diameter"
        '
        'tb2D1
        '
        Me.tb2D1.Location = New System.Drawing.Point(295, 22)
        Me.tb2D1.Name = "tb2D1"
        Me.tb2D1.Size = New System.Drawing.Size(80, 20)
        Me.tb2D1.TabIndex = 1
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.Location = New System.Drawing.Point(15, 51)
        Me.Label193.Name = "Label193"
        Me.Label193.Text = "Stud Length"
        '
        'tb2D2
        '
        Me.tb2D2.Location = New System.Drawing.Point(295, 48)
        Me.tb2D2.Name = "tb2D2"
        Me.tb2D2.Size = New System.Drawing.Size(80, 20)
        Me.tb2D2.TabIndex = 3
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.Location = New System.Drawing.Point(15, 77)
        Me.Label194.Name = "Label194"
        Me.Label194.Text = "Stud Tensile Strength"
        '
        'tb2D3
        '
        Me.tb2D3.Location = New System.Drawing.Point(295, 74)
        Me.tb2D3.Name = "tb2D3"
        Me.tb2D3.Size = New System.Drawing.Size(80, 20)
        Me.tb2D3.TabIndex = 5
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.Location = New System.Drawing.Point(15, 103)
        Me.Label197.Name = "Label197"
        Me.Label197.Text = "Studs per Row, Positive Moment Region"
        '
        'tb2D4a
        '
        Me.tb2D4a.Location = New System.Drawing.Point(295, 100)
        Me.tb2D4a.Name = "tb2D4a"
        Me.tb2D4a.Size = New System.Drawing.Size(80, 20)
        Me.tb2D4a.TabIndex = 7
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.Location = New System.Drawing.Point(15, 129)
        Me.Label192.Name = "Label192"
        Me.Label192.Text = "Studs per Row, Negative Moment Region"
        '
        'tb2D4b
        '
        Me.tb2D4b.Location = New System.Drawing.Point(295, 126)
        Me.tb2D4b.Name = "tb2D4b"
        Me.tb2D4b.Size = New System.Drawing.Size(80, 20)
        Me.tb2D4b.TabIndex = 9
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.Location = New System.Drawing.Point(15, 155)
        Me.Label202.Name = "Label202"
        Me.Label202.Text = "Mr Reduction Factor"
        '
        'tb2D6
        '
        Me.tb2D6.Location = New System.Drawing.Point(295, 152)
        Me.tb2D6.Name = "tb2D6"
        Me.tb2D6.Size = New System.Drawing.Size(80, 20)
        Me.tb2D6.TabIndex = 11
        '
        'cbProvideS
        '
        Me.cbProvideS.Location = New System.Drawing.Point(15, 182)
        Me.cbProvideS.Name = "cbProvideS"
        Me.cbProvideS.Size = New System.Drawing.Size(280, 17)
        Me.cbProvideS.TabIndex = 12
        Me.cbProvideS.Text = "Provide Stud Spacing"
        '
        'tbSpacingS
        '
        Me.tbSpacingS.Location = New System.Drawing.Point(295, 182)
        Me.tbSpacingS.Name = "tbSpacingS"
        Me.tbSpacingS.Size = New System.Drawing.Size(80, 20)
        Me.tbSpacingS.TabIndex = 13
        Me.tbSpacingS.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 215)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Top Flange"
        '
        'obTFyes
        '
        Me.obTFyes.Location = New System.Drawing.Point(295, 212)
        Me.obTFyes.Name = "obTFyes"
        Me.obTFyes.Size = New System.Drawing.Size(60, 17)
        Me.obTFyes.TabIndex = 15
        Me.obTFyes.Text = "Yes"
        '
        'obTFno
        '
        Me.obTFno.Location = New System.Drawing.Point(365, 212)
        Me.obTFno.Name = "obTFno"
        Me.obTFno.Size = New System.Drawing.Size(60, 17)
        Me.obTFno.TabIndex = 16
        Me.obTFno.Text = "No"
        '
        'cmdCopyEI
        '
        Me.cmdCopyEI.Location = New System.Drawing.Point(20, 285)
        Me.cmdCopyEI.Name = "cmdCopyEI"
        Me.cmdCopyEI.Size = New System.Drawing.Size(110, 27)
        Me.cmdCopyEI.TabIndex = 1
        Me.cmdCopyEI.Text = "Copy EI"
        '
        'cmdSyncD2
        '
        Me.cmdSyncD2.Location = New System.Drawing.Point(20, 330)
        Me.cmdSyncD2.Name = "cmdSyncD2"
        Me.cmdSyncD2.Size = New System.Drawing.Size(110, 27)
        Me.cmdSyncD2.TabIndex = 2
        Me.cmdSyncD2.Text = "Synchronize"
        Me.cmdSyncD2.Enabled = False
        '
        'lbD2Status
        '
        Me.lbD2Status.Location = New System.Drawing.Point(145, 335)
        Me.lbD2Status.Name = "lbD2Status"
        Me.lbD2Status.Size = New System.Drawing.Size(700, 17)
        Me.lbD2Status.Text = ""
        '
        'gbPrint
        '
        Me.gbPrint.Controls.Add(Me.cbPrint0)
        Me.gbPrint.Controls.Add(Me.cbPrint1)
        Me.gbPrint.Controls.Add(Me.cbPrint2)
        Me.gbPrint.Controls.Add(Me.cbPrint3)
        Me.gbPrint.Controls.Add(Me.cbPrint4)
        Me.gbPrint.Controls.Add(Me.cbPrint5)
        Me.gbPrint.Controls.Add(Me.cbPrint6)
        Me.gbPrint.Controls.Add(Me.cbPrint7)
        Me.gbPrint.Controls.Add(Me.cbPrint8)
        Me.gbPrint.Controls.Add(Me.cbPrint9)
        Me.gbPrint.Controls.Add(Me.cbPrint10)
        Me.gbPrint.Controls.Add(Me.cbPrint11)
        Me.gbPrint.Controls.Add(Me.cbPrint12)
        Me.gbPrint.Controls.Add(Me.cbPrint13)
        Me.gbPrint.Controls.Add(Me.cbPrint14)
        Me.gbPrint.Controls.Add(Me.cbPrint15)
        Me.gbPrint.Controls.Add(Me.cbPrint16)
        Me.gbPrint.Controls.Add(Me.cbPrint17)
        Me.gbPrint.Controls.Add(Me.cbPrint18)
        Me.gbPrint.Controls.Add(Me.cbPrint19)
        Me.gbPrint.Controls.Add(Me.cbPrint20)
        Me.gbPrint.Controls.Add(Me.cbPrint21)
        Me.gbPrint.Controls.Add(Me.cbPrint22)
        Me.gbPrint.Controls.Add(Me.cbPrint23)
        Me.gbPrint.Controls.Add(Me.cbPrint24)
        Me.gbPrint.Controls.Add(Me.cbPrint25)
        Me.gbPrint.Controls.Add(Me.cbPrint26)
        Me.gbPrint.Location = New System.Drawing.Point(15, 10)
        Me.gbPrint.Name = "gbPrint"
        Me.gbPrint.Size = New System.Drawing.Size(870, 300)
        Me.gbPrint.TabIndex = 0
        Me.gbPrint.Text = "Sheets to Print"
        '
        'cbPrint0
        '
        Me.cbPrint0.Location = New System.Drawing.Point(15, 22)
        Me.cbPrint0.Name = "cbPrint0"
        Me.cbPrint0.Size = New System.Drawing.Size(200, 17)
        Me.cbPrint0.TabIndex = 0
        Me.cbPrint0.Text = "Titles"
        '
        'cbPrint1
        '
        Me.cbPrint1.Location = New System.Drawing.Point(15, 48)
        Me.cbPrint1.Name = "cbPrint1"
        Me.cbPrint1.Size = New System.Drawing.Size(200, 17)
        Me.cbPrint1.TabIndex = 1
        Me.cbPrint1.Text = "INFO"
        '
        'cbPrint2
        '
        Me.cbPrint2.Location = New System.Drawing.Point(15, 74)
        Me.cbPrint2.Name = "cbPrint2"
        Me.cbPrint2.Size = New System.Drawing.Size(200, 17)
        Me.cbPrint2.TabIndex = 2
        Me.cbPrint2.Text = "WS1"
        '
        'cbPrint3
        '
        Me.cbPrint3.Location = New System.Drawing.Point(15, 100)
        Me.cbPrint3.Name = "cbPrint3"
        Me.cbPrint3.Size = New System.Drawing.Size(200, 17)
        Me.cbPrint3.TabIndex = 3
        Me.cbPrint3.Text = "Mr STD"
        '
        'cbPrint4
        '
        Me.cbPrint4.Location = New System.Drawing.Point(15, 126)
        Me.cbPrint4.Name = "cbPrint4"
        Me.cbPrint4.Size = New System.Drawing.Size(200, 17)
        Me.cbPrint4.TabIndex = 4
        Me.cbPrint4.Text = "Mr CUST"
        '
        'cbPrint5
        '
        Me.cbPrint5.Location = New System.Drawing.Point(15, 152)
        Me.cbPrint5.Name = "cbPrint5"
        Me.cbPrint5.Size = New System.Drawing.Size(200, 17)
        Me.cbPrint5.TabIndex = 5
        Me.cbPrint5.Text = "CONSTR"
        '
        'cbPrint6
        '
        Me.cbPrint6.Location = New System.Drawing.Point(15, 178)
        Me.cbPrint6.Name = "cbPrint6"
        Me.cbPrint6.Size = New System.Drawing.Size(200, 17)
        Me.cbPrint6.TabIndex = 6
        Me.cbPrint6.Text = "DEAD-SIDL"
        '
        'cbPrint7
        '
        Me.cbPrint7.Location = New System.Drawing.Point(15, 204)
        Me.cbPrint7.Name = "cbPrint7"
        Me.cbPrint7.Size = New System.Drawing.Size(200, 17)
        Me.cbPrint7.TabIndex = 7
        Me.cbPrint7.Text = "LIVE"
        '
        'cbPrint8
        '
        Me.cbPrint8.Location = New System.Drawing.Point(15, 230)
        Me.cbPrint8.Name = "cbPrint8"
        Me.cbPrint8.Size = New System.Drawing.Size(200, 17)
        Me.cbPrint8.TabIndex = 8
        Me.cbPrint8.Text = "K"
        '
        'cbPrint9
        '
        Me.cbPrint9.Location = New System.Drawing.Point(15, 256)
        Me.cbPrint9.Name = "cbPrint9"
        Me.cbPrint9.Size = New System.Drawing.Size(200, 17)
        Me.cbPrint9.TabIndex = 9
        Me.cbPrint9.Text = "WIND"
        '
        'cbPrint10
        '
        Me.cbPrint10.Location = New System.Drawing.Point(225, 22)
        Me.cbPrint10.Name = "cbPrint10"
        Me.cbPrint10.Size = New System.Drawing.Size(200, 17)
        Me.cbPrint10.TabIndex = 10
        Me.cbPrint10.Text = "DSETT"
        '
        'cbPrint11
        '
        Me.cbPrint11.Location = New System.Drawing.Point(225, 48)
        Me.cbPrint11.Name = "cbPrint11"
        Me.cbPrint11.Size = New System.Drawing.Size(200, 17)
        Me.cbPrint11.TabIndex = 11
        Me.cbPrint11.Text = "SOIL"
        '
        'cbPrint12
        '
        Me.cbPrint12.Location = New System.Drawing.Point(225, 74)
        Me.cbPrint12.Name = "cbPrint12"
        Me.cbPrint12.Size = New System.Drawing.Size(200, 17)
        Me.cbPrint12.TabIndex = 12
        Me.cbPrint12.Text = "SLS-P"
        '
        'cbPrint13
        '
        Me.cbPrint13.Location = New System.Drawing.Point(225, 100)
        Me.cbPrint13.Name = "cbPrint13"
        Me.cbPrint13.Size = New System.Drawing.Size(200, 17)
        Me.cbPrint13.TabIndex = 13
        Me.cbPrint13.Text = "ULS-P 1&2"
        '
        'cbPrint14
        '
        Me.cbPrint14.Location = New System.Drawing.Point(225, 126)
        Me.cbPrint14.Name = "cbPrint14"
        Me.cbPrint14.Size = New System.Drawing.Size(200, 17)
        Me.cbPrint14.TabIndex = 14
        Me.cbPrint14.Text = "ULS-P 3&4"
        '
        'cbPrint15
        '
        Me.cbPrint15.Location = New System.Drawing.Point(225, 152)
        Me.cbPrint15.Name = "cbPrint15"
        Me.cbPrint15.Size = New System.Drawing.Size(200, 17)
        Me.cbPrint15.TabIndex = 15
        Me.cbPrint15.Text = "SLS-N"
        '
        'cbPrint16
        '
        Me.cbPrint16.Location = New System.Drawing.Point(225, 178)
        Me.cbPrint16.Name = "cbPrint16"
        Me.cbPrint16.Size = New System.Drawing.Size(200, 17)
        Me.cbPrint16.TabIndex = 16
        Me.cbPrint16.Text = "ULS-N 1&2"
        '
        'cbPrint17
        '
        Me.cbPrint17.Location = New System.Drawing.Point(225, 204)
        Me.cbPrint17.Name = "cbPrint17"
        Me.cbPrint17.Size = New System.Drawing.Size(200, 17)
        Me.cbPrint17.TabIndex = 17
        Me.cbPrint17.Text = "FLS"
        '
        'cbPrint18
        '
        Me.cbPrint18.Location = New System.Drawing.Point(225, 230)
        Me.cbPrint18.Name = "cbPrint18"
        Me.cbPrint18.Size = New System.Drawing.Size(200, 17)
        Me.cbPrint18.TabIndex = 18
        Me.cbPrint18.Text = "Vr"
        '
        'cbPrint19
        '
        Me.cbPrint19.Location = New System.Drawing.Point(225, 256)
        Me.cbPrint19.Name = "cbPrint19"
        Me.cbPrint19.Size = New System.Drawing.Size(200, 17)
        Me.cbPrint19.TabIndex = 19
        Me.cbPrint19.Text = "VIBR"
        '
        'cbPrint20
        '
        Me.cbPrint20.Location = New System.Drawing.Point(435, 22)
        Me.cbPrint20.Name = "cbPrint20"
        Me.cbPrint20.Size = New System.Drawing.Size(200, 17)
        Me.cbPrint20.TabIndex = 20
        Me.cbPrint20.Text = "SHEAR"
        '
        'cbPrint21
        '
        Me.cbPrint21.Location = New System.Drawing.Point(435, 48)
        Me.cbPrint21.Name = "cbPrint21"
        Me.cbPrint21.Size = New System.Drawing.Size(200, 17)
        Me.cbPrint21.TabIndex = 21
        Me.cbPrint21.Text = "SLS-P (2)"
        '
        'cbPrint22
        '
        Me.cbPrint22.Location = New System.Drawing.Point(435, 74)
        Me.cbPrint22.Name = "cbPrint22"
        Me.cbPrint22.Size = New System.Drawing.Size(200, 17)
        Me.cbPrint22.TabIndex = 22
        Me.cbPrint22.Text = "ULS-P 1&2 (2)"
        '
        'cbPrint23
        '
        Me.cbPrint23.Location = New System.Drawing.Point(435, 100)
        Me.cbPrint23.Name = "cbPrint23"
        Me.cbPrint23.Size = New System.Drawing.Size(200, 17)
        Me.cbPrint23.TabIndex = 23
        Me.cbPrint23.Text = "SLS-N (2)"
        '
        'cbPrint24
        '
        Me.cbPrint24.Location = New System.Drawing.Point(435, 126)
        Me.cbPrint24.Name = "cbPrint24"
        Me.cbPrint24.Size = New System.Drawing.Size(200, 17)
        Me.cbPrint24.TabIndex = 24
        Me.cbPrint24.Text = "ULS-N 1&2 (2)"
        '
        'cbPrint25
        '
        Me.cbPrint25.Location = New System.Drawing.Point(435, 152)
        Me.cbPrint25.Name = "cbPrint25"
        Me.cbPrint25.Size = New System.Drawing.Size(200, 17)
        Me.cbPrint25.TabIndex = 25
        Me.cbPrint25.Text = "Vf Mf (2)"
        '
        'cbPrint26
        '
        Me.cbPrint26.Location = New System.Drawing.Point(435, 178)
        Me.cbPrint26.Name = "cbPrint26"
        Me.cbPrint26.Size = New System.Drawing.Size(200, 17)
        Me.cbPrint26.TabIndex = 26
        Me.cbPrint26.Text = "SHEAR (2)"
        '
        'cmdSelectAll
        '
        Me.cmdSelectAll.Location = New System.Drawing.Point(20, 320)
        Me.cmdSelectAll.Name = "cmdSelectAll"
        Me.cmdSelectAll.Size = New System.Drawing.Size(110, 27)
        Me.cmdSelectAll.TabIndex = 1
        Me.cmdSelectAll.Text = "Select All"
        '
        'cmdSelectNone
        '
        Me.cmdSelectNone.Location = New System.Drawing.Point(140, 320)
        Me.cmdSelectNone.Name = "cmdSelectNone"
        Me.cmdSelectNone.Size = New System.Drawing.Size(110, 27)
        Me.cmdSelectNone.TabIndex = 2
        Me.cmdSelectNone.Text = "Select None"
        '
        'cbPrintPreview
        '
        Me.cbPrintPreview.Location = New System.Drawing.Point(270, 325)
        Me.cbPrintPreview.Name = "cbPrintPreview"
        Me.cbPrintPreview.Size = New System.Drawing.Size(150, 17)
        Me.cbPrintPreview.TabIndex = 3
        Me.cbPrintPreview.Text = "Print Preview"
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(20, 360)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(110, 27)
        Me.cmdPrint.TabIndex = 4
        Me.cmdPrint.Text = "Print"
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Location = New System.Drawing.Point(20, 405)
        Me.Label184.Name = "Label184"
        Me.Label184.Text = "Synchronize All Tabs before Printing"
        '
        'Label185
        '
        Me.Label185.Location = New System.Drawing.Point(20, 430)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(600, 17)
        Me.Label185.Text = ""
        '
        'cmdSyncAll
        '
        Me.cmdSyncAll.Location = New System.Drawing.Point(20, 455)
        Me.cmdSyncAll.Name = "cmdSyncAll"
        Me.cmdSyncAll.Size = New System.Drawing.Size(150, 27)
        Me.cmdSyncAll.TabIndex = 7
        Me.cmdSyncAll.Text = "Synchronize All"
        Me.cmdSyncAll.Enabled = False
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(920, 660)
        Me.Controls.Add(Me.SSTab1)
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BRIDGsteel"
        Me.gbPrint.ResumeLayout(False)
        Me.gbPrint.PerformLayout()
        Me.gbD2Shear.ResumeLayout(False)
        Me.gbD2Shear.PerformLayout()
        Me.gbD1SLS.ResumeLayout(False)
        Me.gbD1SLS.PerformLayout()
        Me.gbD1FLS.ResumeLayout(False)
        Me.gbD1FLS.PerformLayout()
        Me.gbD1ULS.ResumeLayout(False)
        Me.gbD1ULS.PerformLayout()
        Me.gbLC2.ResumeLayout(False)
        Me.gbLC2.PerformLayout()
        Me.gbLC.ResumeLayout(False)
        Me.gbLC.PerformLayout()
        Me.gbLF.ResumeLayout(False)
        Me.gbLF.PerformLayout()
        Me.gbSIDL.ResumeLayout(False)
        Me.gbSIDL.PerformLayout()
        Me.gbDL.ResumeLayout(False)
        Me.gbDL.PerformLayout()
        Me.gb1P3.ResumeLayout(False)
        Me.gb1P3.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage0.ResumeLayout(False)
        Me.TabPage0.PerformLayout()
        Me.SSTab1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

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
