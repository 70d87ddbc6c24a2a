Partial Class frmWL21MM
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Public WithEvents chkIN4_1 As System.Windows.Forms.CheckBox
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents nudITeiFuku As System.Windows.Forms.NumericUpDown
    Public WithEvents nudIN8 As System.Windows.Forms.NumericUpDown
    Public WithEvents nudIN7 As System.Windows.Forms.NumericUpDown
    Public WithEvents nudIN6 As System.Windows.Forms.NumericUpDown
    Public WithEvents nudIN5 As System.Windows.Forms.NumericUpDown
    Public WithEvents nudIN4 As System.Windows.Forms.NumericUpDown
    Public WithEvents nudIN3 As System.Windows.Forms.NumericUpDown
    Public WithEvents nudIN2 As System.Windows.Forms.NumericUpDown
    Public WithEvents nudIN1 As System.Windows.Forms.NumericUpDown
    Public WithEvents txtJidouNo1 As System.Windows.Forms.TextBox
    Public WithEvents txtJidouNo2 As System.Windows.Forms.TextBox
    Public WithEvents txtJidouNo3 As System.Windows.Forms.TextBox
    Public WithEvents txtJidouNo4 As System.Windows.Forms.TextBox
    Public WithEvents txtJidouNo5 As System.Windows.Forms.TextBox
    Public WithEvents txtJidouNo6 As System.Windows.Forms.TextBox
    Public WithEvents txtTelNumSMS6 As System.Windows.Forms.TextBox
    Public WithEvents txtTelNumSMS5 As System.Windows.Forms.TextBox
    Public WithEvents txtTelNumSMS4 As System.Windows.Forms.TextBox
    Public WithEvents txtTelNumSMS3 As System.Windows.Forms.TextBox
    Public WithEvents txtTelNumSMS2 As System.Windows.Forms.TextBox
    Public WithEvents txtTelNumSMS1 As System.Windows.Forms.TextBox
    Public WithEvents cmbTeikiDay As System.Windows.Forms.ComboBox
    Public WithEvents cmbTeikiTime As System.Windows.Forms.ComboBox
    Public WithEvents shkSMSKobetu As System.Windows.Forms.CheckBox
    Private WithEvents _Picture1_0 As System.Windows.Forms.Panel
    Private WithEvents lblTelHead5 As System.Windows.Forms.Label
    Private WithEvents lblTelHead4 As System.Windows.Forms.Label
    Private WithEvents lblTelHead3 As System.Windows.Forms.Label
    Private WithEvents lblTelHead2 As System.Windows.Forms.Label
    Public WithEvents txtTelHead As System.Windows.Forms.TextBox
    Private WithEvents lblTelHead1 As System.Windows.Forms.Label
    Private WithEvents _Frame2_2 As System.Windows.Forms.GroupBox
    Private WithEvents chkTeihuku_2 As System.Windows.Forms.CheckBox
    Private WithEvents chkZenOrTei_2 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN8_2 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN7_2 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN6_2 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN5_2 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN4_2 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN3_2 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN2_2 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN1_2 As System.Windows.Forms.CheckBox
    Private WithEvents _txtTelNum_2 As System.Windows.Forms.TextBox
    Private WithEvents _lblTelNum_2 As System.Windows.Forms.Label
    Private WithEvents _Frame2_6 As System.Windows.Forms.GroupBox
    Private WithEvents chkTeihuku_6 As System.Windows.Forms.CheckBox
    Private WithEvents chkZenOrTei_6 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN8_6 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN7_6 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN6_6 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN5_6 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN4_6 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN3_6 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN2_6 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN1_6 As System.Windows.Forms.CheckBox
    Private WithEvents _txtTelNum_6 As System.Windows.Forms.TextBox
    Private WithEvents _lblTelNum_6 As System.Windows.Forms.Label
    Private WithEvents _Frame2_5 As System.Windows.Forms.GroupBox
    Private WithEvents chkTeihuku_5 As System.Windows.Forms.CheckBox
    Private WithEvents chkZenOrTei_5 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN8_5 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN7_5 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN6_5 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN5_5 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN4_5 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN3_5 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN2_5 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN1_5 As System.Windows.Forms.CheckBox
    Private WithEvents _txtTelNum_5 As System.Windows.Forms.TextBox
    Private WithEvents _lblTelNum_5 As System.Windows.Forms.Label
    Private WithEvents _Frame2_4 As System.Windows.Forms.GroupBox
    Private WithEvents chkTeihuku_4 As System.Windows.Forms.CheckBox
    Private WithEvents chkZenOrTei_4 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN8_4 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN7_4 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN6_4 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN5_4 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN4_4 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN3_4 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN2_4 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN1_4 As System.Windows.Forms.CheckBox
    Private WithEvents _txtTelNum_4 As System.Windows.Forms.TextBox
    Private WithEvents _lblTelNum_4 As System.Windows.Forms.Label
    Private WithEvents _Frame2_3 As System.Windows.Forms.GroupBox
    Private WithEvents chkTeihuku_3 As System.Windows.Forms.CheckBox
    Private WithEvents chkZenOrTei_3 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN8_3 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN7_3 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN6_3 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN5_3 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN4_3 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN3_3 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN2_3 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN1_3 As System.Windows.Forms.CheckBox
    Private WithEvents _txtTelNum_3 As System.Windows.Forms.TextBox
    Private WithEvents _lblTelNum_3 As System.Windows.Forms.Label
    Private WithEvents _Frame2_1 As System.Windows.Forms.GroupBox
    Private WithEvents chkTeihuku_1 As System.Windows.Forms.CheckBox
    Private WithEvents chkZenOrTei_1 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN8_1 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN7_1 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN6_1 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN5_1 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN3_1 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN2_1 As System.Windows.Forms.CheckBox
    Private WithEvents chkIN1_1 As System.Windows.Forms.CheckBox
    Private WithEvents _txtTelNum_1 As System.Windows.Forms.TextBox
    Private WithEvents _lblTelNum_1 As System.Windows.Forms.Label
    Private WithEvents _cmdCenter_5 As System.Windows.Forms.Button
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents _Picture1_2 As System.Windows.Forms.Panel
    Private WithEvents lblMessInfo As System.Windows.Forms.Label
    Private WithEvents lblNoKaijo As System.Windows.Forms.Label
    Private WithEvents lblNoHassei As System.Windows.Forms.Label
    Private WithEvents lblNoSyozaiti As System.Windows.Forms.Label
    Public WithEvents txtKaijo As System.Windows.Forms.TextBox
    Public WithEvents txtHassei As System.Windows.Forms.TextBox
    Public WithEvents txtSyozaiti As System.Windows.Forms.TextBox
    Private WithEvents lblKaijo As System.Windows.Forms.Label
    Private WithEvents lblHassei As System.Windows.Forms.Label
    Private WithEvents lblSyozaiti As System.Windows.Forms.Label
    Private WithEvents _txtMessage_12 As System.Windows.Forms.TextBox
    Private WithEvents _txtMessage_11 As System.Windows.Forms.TextBox
    Private WithEvents _txtMessage_10 As System.Windows.Forms.TextBox
    Private WithEvents _txtMessage_9 As System.Windows.Forms.TextBox
    Private WithEvents _txtMessage_8 As System.Windows.Forms.TextBox
    Private WithEvents _txtMessage_7 As System.Windows.Forms.TextBox
    Private WithEvents _txtMessage_6 As System.Windows.Forms.TextBox
    Private WithEvents _txtMessage_5 As System.Windows.Forms.TextBox
    Private WithEvents _txtMessage_4 As System.Windows.Forms.TextBox
    Private WithEvents _txtMessage_3 As System.Windows.Forms.TextBox
    Private WithEvents _txtMessage_2 As System.Windows.Forms.TextBox
    Private WithEvents _txtMessage_1 As System.Windows.Forms.TextBox
    Private WithEvents _lblMojiSuu_12 As System.Windows.Forms.Label
    Private WithEvents _lblMes_12 As System.Windows.Forms.Label
    Private WithEvents lblLimitHelp As System.Windows.Forms.Label
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents _lblMojiSuu_11 As System.Windows.Forms.Label
    Private WithEvents _lblMojiSuu_10 As System.Windows.Forms.Label
    Private WithEvents _lblMojiSuu_9 As System.Windows.Forms.Label
    Private WithEvents _lblMojiSuu_8 As System.Windows.Forms.Label
    Private WithEvents _lblMojiSuu_7 As System.Windows.Forms.Label
    Private WithEvents _lblMojiSuu_6 As System.Windows.Forms.Label
    Private WithEvents _lblMojiSuu_5 As System.Windows.Forms.Label
    Private WithEvents _lblMojiSuu_4 As System.Windows.Forms.Label
    Private WithEvents _lblMojiSuu_3 As System.Windows.Forms.Label
    Private WithEvents _lblMojiSuu_2 As System.Windows.Forms.Label
    Private WithEvents _lblMojiSuu_1 As System.Windows.Forms.Label
    Private WithEvents _Label2_12 As System.Windows.Forms.Label
    Private WithEvents _lblMes_11 As System.Windows.Forms.Label
    Private WithEvents _lblMes_10 As System.Windows.Forms.Label
    Private WithEvents _lblMes_9 As System.Windows.Forms.Label
    Private WithEvents _lblMes_8 As System.Windows.Forms.Label
    Private WithEvents _lblMes_7 As System.Windows.Forms.Label
    Private WithEvents _lblMes_6 As System.Windows.Forms.Label
    Private WithEvents _lblMes_5 As System.Windows.Forms.Label
    Private WithEvents _lblMes_4 As System.Windows.Forms.Label
    Private WithEvents _lblMes_3 As System.Windows.Forms.Label
    Private WithEvents _lblMes_2 As System.Windows.Forms.Label
    Private WithEvents _lblMes_1 As System.Windows.Forms.Label
    Private WithEvents _Picture1_1 As System.Windows.Forms.Panel
    Public WithEvents dlgFileActionOpen As System.Windows.Forms.OpenFileDialog
    Public WithEvents dlgFileActionSave As System.Windows.Forms.SaveFileDialog
    Public WithEvents lblVersion As System.Windows.Forms.Label
    Public WithEvents lblProsessMsg As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents mnuNewConfigFile As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuOpenConfigFile As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuOverwriteFile As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuMakeConfigFile As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuReadTransFile As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents pnlZentai As System.Windows.Forms.Panel
    Public WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Public WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Public WithEvents rdbNoJidou As System.Windows.Forms.RadioButton
    Public WithEvents rdbJidouAny As System.Windows.Forms.RadioButton
    Public WithEvents rdbJidou1min As System.Windows.Forms.RadioButton
    Public WithEvents rdbJidouSitei As System.Windows.Forms.RadioButton
    Public WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents chkInAB8 As System.Windows.Forms.CheckBox
    Public WithEvents chkInAB7 As System.Windows.Forms.CheckBox
    Public WithEvents chkInAB6 As System.Windows.Forms.CheckBox
    Public WithEvents chkInAB5 As System.Windows.Forms.CheckBox
    Public WithEvents chkInAB4 As System.Windows.Forms.CheckBox
    Public WithEvents chkInAB3 As System.Windows.Forms.CheckBox
    Public WithEvents chkInAB2 As System.Windows.Forms.CheckBox
    Public WithEvents chkInAB1 As System.Windows.Forms.CheckBox
    Public WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Public WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Public WithEvents rdbTuuhouAll As System.Windows.Forms.RadioButton
    Public WithEvents rdbTuujouKobetu As System.Windows.Forms.RadioButton
    Public WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents pnlKakuninn As System.Windows.Forms.Panel
    Private WithEvents lblInfoInfo As System.Windows.Forms.Label
    Public WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Public WithEvents lblWL21Ver As System.Windows.Forms.Label
    Public WithEvents lblUM01Ver As System.Windows.Forms.Label
    Public WithEvents lblUM01Ser As System.Windows.Forms.Label
    Public WithEvents lblSimTel As System.Windows.Forms.Label
    Public WithEvents pnlSMS As System.Windows.Forms.Panel
    Public WithEvents gpbSMSTel6 As System.Windows.Forms.GroupBox
    Public WithEvents chkTeihukuSMS_6 As System.Windows.Forms.CheckBox
    Public WithEvents chkTeikiSMS_6 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS8_6 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS7_6 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS6_6 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS5_6 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS4_6 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS3_6 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS2_6 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS1_6 As System.Windows.Forms.CheckBox
    Public WithEvents lblTelNumSMS6 As System.Windows.Forms.Label
    Public WithEvents gpbSMSTel4 As System.Windows.Forms.GroupBox
    Public WithEvents chkTeihukuSMS_4 As System.Windows.Forms.CheckBox
    Public WithEvents chkTeikiSMS_4 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS8_4 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS7_4 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS6_4 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS5_4 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS4_4 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS3_4 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS2_4 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS1_4 As System.Windows.Forms.CheckBox
    Public WithEvents lblTelNumSMS4 As System.Windows.Forms.Label
    Public WithEvents gpbSMSTel3 As System.Windows.Forms.GroupBox
    Public WithEvents chkTeihukuSMS_3 As System.Windows.Forms.CheckBox
    Public WithEvents chkTeikiSMS_3 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS8_3 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS7_3 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS6_3 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS5_3 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS4_3 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS3_3 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS2_3 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS1_3 As System.Windows.Forms.CheckBox
    Public WithEvents lblTelNumSMS3 As System.Windows.Forms.Label
    Public WithEvents gpbSMSTel2 As System.Windows.Forms.GroupBox
    Public WithEvents chkTeihukuSMS_2 As System.Windows.Forms.CheckBox
    Public WithEvents chkTeikiSMS_2 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS8_2 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS7_2 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS6_2 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS5_2 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS4_2 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS3_2 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS2_2 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS1_2 As System.Windows.Forms.CheckBox
    Public WithEvents lblTelNumSMS2 As System.Windows.Forms.Label
    Public WithEvents gpbSMSTel1 As System.Windows.Forms.GroupBox
    Public WithEvents chkTeihukuSMS_1 As System.Windows.Forms.CheckBox
    Public WithEvents chkTeikiSMS_1 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS8_1 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS7_1 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS6_1 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS5_1 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS4_1 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS3_1 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS2_1 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS1_1 As System.Windows.Forms.CheckBox
    Public WithEvents lblTelNumSMS1 As System.Windows.Forms.Label
    Public WithEvents gpbSMSTel5 As System.Windows.Forms.GroupBox
    Public WithEvents chkTeihukuSMS_5 As System.Windows.Forms.CheckBox
    Public WithEvents chkTeikiSMS_5 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS8_5 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS7_5 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS6_5 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS5_5 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS4_5 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS3_5 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS2_5 As System.Windows.Forms.CheckBox
    Public WithEvents chkINSMS1_5 As System.Windows.Forms.CheckBox
    Public WithEvents lblTelNumSMS5 As System.Windows.Forms.Label
    Public WithEvents ToolTip2 As System.Windows.Forms.ToolTip
    Public WithEvents sysTimer1 As System.Windows.Forms.Timer
    Public WithEvents ToolTip3 As System.Windows.Forms.ToolTip
    Public WithEvents ToolTip4 As System.Windows.Forms.ToolTip
    Public WithEvents ToolTip5 As System.Windows.Forms.ToolTip
    Public WithEvents ToolTip6 As System.Windows.Forms.ToolTip
    Public WithEvents ToolTip7 As System.Windows.Forms.ToolTip
    Public WithEvents ToolTip8 As System.Windows.Forms.ToolTip
    Public WithEvents ToolTip9 As System.Windows.Forms.ToolTip
    Public WithEvents ToolTip10 As System.Windows.Forms.ToolTip
    Public WithEvents ToolTip11 As System.Windows.Forms.ToolTip
    Public WithEvents TabControl1 As System.Windows.Forms.TabControl
    Public WithEvents TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents TabPage4 As System.Windows.Forms.TabPage
    Public WithEvents TabPage5 As System.Windows.Forms.TabPage
    'Form は Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWL21MM))
        Me.chkIN4_1 = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.nudITeiFuku = New System.Windows.Forms.NumericUpDown()
        Me.nudIN8 = New System.Windows.Forms.NumericUpDown()
        Me.nudIN7 = New System.Windows.Forms.NumericUpDown()
        Me.nudIN6 = New System.Windows.Forms.NumericUpDown()
        Me.nudIN5 = New System.Windows.Forms.NumericUpDown()
        Me.nudIN4 = New System.Windows.Forms.NumericUpDown()
        Me.nudIN3 = New System.Windows.Forms.NumericUpDown()
        Me.nudIN2 = New System.Windows.Forms.NumericUpDown()
        Me.nudIN1 = New System.Windows.Forms.NumericUpDown()
        Me.txtJidouNo1 = New System.Windows.Forms.TextBox()
        Me.txtJidouNo2 = New System.Windows.Forms.TextBox()
        Me.txtJidouNo3 = New System.Windows.Forms.TextBox()
        Me.txtJidouNo4 = New System.Windows.Forms.TextBox()
        Me.txtJidouNo5 = New System.Windows.Forms.TextBox()
        Me.txtJidouNo6 = New System.Windows.Forms.TextBox()
        Me.txtTelNumSMS6 = New System.Windows.Forms.TextBox()
        Me.txtTelNumSMS5 = New System.Windows.Forms.TextBox()
        Me.txtTelNumSMS4 = New System.Windows.Forms.TextBox()
        Me.txtTelNumSMS3 = New System.Windows.Forms.TextBox()
        Me.txtTelNumSMS2 = New System.Windows.Forms.TextBox()
        Me.txtTelNumSMS1 = New System.Windows.Forms.TextBox()
        Me.cmbTeikiDay = New System.Windows.Forms.ComboBox()
        Me.cmbTeikiTime = New System.Windows.Forms.ComboBox()
        Me.shkSMSKobetu = New System.Windows.Forms.CheckBox()
        Me._Picture1_0 = New System.Windows.Forms.Panel()
        Me.lblTelHead5 = New System.Windows.Forms.Label()
        Me.lblTelHead4 = New System.Windows.Forms.Label()
        Me.lblTelHead3 = New System.Windows.Forms.Label()
        Me.lblTelHead2 = New System.Windows.Forms.Label()
        Me.txtTelHead = New System.Windows.Forms.TextBox()
        Me.lblTelHead1 = New System.Windows.Forms.Label()
        Me._Frame2_2 = New System.Windows.Forms.GroupBox()
        Me.chkTeihuku_2 = New System.Windows.Forms.CheckBox()
        Me.chkZenOrTei_2 = New System.Windows.Forms.CheckBox()
        Me.chkIN8_2 = New System.Windows.Forms.CheckBox()
        Me.chkIN7_2 = New System.Windows.Forms.CheckBox()
        Me.chkIN6_2 = New System.Windows.Forms.CheckBox()
        Me.chkIN5_2 = New System.Windows.Forms.CheckBox()
        Me.chkIN4_2 = New System.Windows.Forms.CheckBox()
        Me.chkIN3_2 = New System.Windows.Forms.CheckBox()
        Me.chkIN2_2 = New System.Windows.Forms.CheckBox()
        Me.chkIN1_2 = New System.Windows.Forms.CheckBox()
        Me._txtTelNum_2 = New System.Windows.Forms.TextBox()
        Me._lblTelNum_2 = New System.Windows.Forms.Label()
        Me._Frame2_6 = New System.Windows.Forms.GroupBox()
        Me.chkTeihuku_6 = New System.Windows.Forms.CheckBox()
        Me.chkZenOrTei_6 = New System.Windows.Forms.CheckBox()
        Me.chkIN8_6 = New System.Windows.Forms.CheckBox()
        Me.chkIN7_6 = New System.Windows.Forms.CheckBox()
        Me.chkIN6_6 = New System.Windows.Forms.CheckBox()
        Me.chkIN5_6 = New System.Windows.Forms.CheckBox()
        Me.chkIN4_6 = New System.Windows.Forms.CheckBox()
        Me.chkIN3_6 = New System.Windows.Forms.CheckBox()
        Me.chkIN2_6 = New System.Windows.Forms.CheckBox()
        Me.chkIN1_6 = New System.Windows.Forms.CheckBox()
        Me._txtTelNum_6 = New System.Windows.Forms.TextBox()
        Me._lblTelNum_6 = New System.Windows.Forms.Label()
        Me._Frame2_5 = New System.Windows.Forms.GroupBox()
        Me.chkTeihuku_5 = New System.Windows.Forms.CheckBox()
        Me.chkZenOrTei_5 = New System.Windows.Forms.CheckBox()
        Me.chkIN8_5 = New System.Windows.Forms.CheckBox()
        Me.chkIN7_5 = New System.Windows.Forms.CheckBox()
        Me.chkIN6_5 = New System.Windows.Forms.CheckBox()
        Me.chkIN5_5 = New System.Windows.Forms.CheckBox()
        Me.chkIN4_5 = New System.Windows.Forms.CheckBox()
        Me.chkIN3_5 = New System.Windows.Forms.CheckBox()
        Me.chkIN2_5 = New System.Windows.Forms.CheckBox()
        Me.chkIN1_5 = New System.Windows.Forms.CheckBox()
        Me._txtTelNum_5 = New System.Windows.Forms.TextBox()
        Me._lblTelNum_5 = New System.Windows.Forms.Label()
        Me._Frame2_4 = New System.Windows.Forms.GroupBox()
        Me.chkTeihuku_4 = New System.Windows.Forms.CheckBox()
        Me.chkZenOrTei_4 = New System.Windows.Forms.CheckBox()
        Me.chkIN8_4 = New System.Windows.Forms.CheckBox()
        Me.chkIN7_4 = New System.Windows.Forms.CheckBox()
        Me.chkIN6_4 = New System.Windows.Forms.CheckBox()
        Me.chkIN5_4 = New System.Windows.Forms.CheckBox()
        Me.chkIN4_4 = New System.Windows.Forms.CheckBox()
        Me.chkIN3_4 = New System.Windows.Forms.CheckBox()
        Me.chkIN2_4 = New System.Windows.Forms.CheckBox()
        Me.chkIN1_4 = New System.Windows.Forms.CheckBox()
        Me._txtTelNum_4 = New System.Windows.Forms.TextBox()
        Me._lblTelNum_4 = New System.Windows.Forms.Label()
        Me._Frame2_3 = New System.Windows.Forms.GroupBox()
        Me.chkTeihuku_3 = New System.Windows.Forms.CheckBox()
        Me.chkZenOrTei_3 = New System.Windows.Forms.CheckBox()
        Me.chkIN8_3 = New System.Windows.Forms.CheckBox()
        Me.chkIN7_3 = New System.Windows.Forms.CheckBox()
        Me.chkIN6_3 = New System.Windows.Forms.CheckBox()
        Me.chkIN5_3 = New System.Windows.Forms.CheckBox()
        Me.chkIN4_3 = New System.Windows.Forms.CheckBox()
        Me.chkIN3_3 = New System.Windows.Forms.CheckBox()
        Me.chkIN2_3 = New System.Windows.Forms.CheckBox()
        Me.chkIN1_3 = New System.Windows.Forms.CheckBox()
        Me._txtTelNum_3 = New System.Windows.Forms.TextBox()
        Me._lblTelNum_3 = New System.Windows.Forms.Label()
        Me._Frame2_1 = New System.Windows.Forms.GroupBox()
        Me.chkTeihuku_1 = New System.Windows.Forms.CheckBox()
        Me.chkZenOrTei_1 = New System.Windows.Forms.CheckBox()
        Me.chkIN8_1 = New System.Windows.Forms.CheckBox()
        Me.chkIN7_1 = New System.Windows.Forms.CheckBox()
        Me.chkIN6_1 = New System.Windows.Forms.CheckBox()
        Me.chkIN5_1 = New System.Windows.Forms.CheckBox()
        Me.chkIN3_1 = New System.Windows.Forms.CheckBox()
        Me.chkIN2_1 = New System.Windows.Forms.CheckBox()
        Me.chkIN1_1 = New System.Windows.Forms.CheckBox()
        Me._txtTelNum_1 = New System.Windows.Forms.TextBox()
        Me._lblTelNum_1 = New System.Windows.Forms.Label()
        Me._cmdCenter_5 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me._Picture1_2 = New System.Windows.Forms.Panel()
        Me.lblMessInfo = New System.Windows.Forms.Label()
        Me.lblNoKaijo = New System.Windows.Forms.Label()
        Me.lblNoHassei = New System.Windows.Forms.Label()
        Me.lblNoSyozaiti = New System.Windows.Forms.Label()
        Me.txtKaijo = New System.Windows.Forms.TextBox()
        Me.txtHassei = New System.Windows.Forms.TextBox()
        Me.txtSyozaiti = New System.Windows.Forms.TextBox()
        Me.lblKaijo = New System.Windows.Forms.Label()
        Me.lblHassei = New System.Windows.Forms.Label()
        Me.lblSyozaiti = New System.Windows.Forms.Label()
        Me._txtMessage_12 = New System.Windows.Forms.TextBox()
        Me._txtMessage_11 = New System.Windows.Forms.TextBox()
        Me._txtMessage_10 = New System.Windows.Forms.TextBox()
        Me._txtMessage_9 = New System.Windows.Forms.TextBox()
        Me._txtMessage_8 = New System.Windows.Forms.TextBox()
        Me._txtMessage_7 = New System.Windows.Forms.TextBox()
        Me._txtMessage_6 = New System.Windows.Forms.TextBox()
        Me._txtMessage_5 = New System.Windows.Forms.TextBox()
        Me._txtMessage_4 = New System.Windows.Forms.TextBox()
        Me._txtMessage_3 = New System.Windows.Forms.TextBox()
        Me._txtMessage_2 = New System.Windows.Forms.TextBox()
        Me._txtMessage_1 = New System.Windows.Forms.TextBox()
        Me._lblMojiSuu_12 = New System.Windows.Forms.Label()
        Me._lblMes_12 = New System.Windows.Forms.Label()
        Me.lblLimitHelp = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me._lblMojiSuu_11 = New System.Windows.Forms.Label()
        Me._lblMojiSuu_10 = New System.Windows.Forms.Label()
        Me._lblMojiSuu_9 = New System.Windows.Forms.Label()
        Me._lblMojiSuu_8 = New System.Windows.Forms.Label()
        Me._lblMojiSuu_7 = New System.Windows.Forms.Label()
        Me._lblMojiSuu_6 = New System.Windows.Forms.Label()
        Me._lblMojiSuu_5 = New System.Windows.Forms.Label()
        Me._lblMojiSuu_4 = New System.Windows.Forms.Label()
        Me._lblMojiSuu_3 = New System.Windows.Forms.Label()
        Me._lblMojiSuu_2 = New System.Windows.Forms.Label()
        Me._lblMojiSuu_1 = New System.Windows.Forms.Label()
        Me._Label2_12 = New System.Windows.Forms.Label()
        Me._lblMes_11 = New System.Windows.Forms.Label()
        Me._lblMes_10 = New System.Windows.Forms.Label()
        Me._lblMes_9 = New System.Windows.Forms.Label()
        Me._lblMes_8 = New System.Windows.Forms.Label()
        Me._lblMes_7 = New System.Windows.Forms.Label()
        Me._lblMes_6 = New System.Windows.Forms.Label()
        Me._lblMes_5 = New System.Windows.Forms.Label()
        Me._lblMes_4 = New System.Windows.Forms.Label()
        Me._lblMes_3 = New System.Windows.Forms.Label()
        Me._lblMes_2 = New System.Windows.Forms.Label()
        Me._lblMes_1 = New System.Windows.Forms.Label()
        Me._Picture1_1 = New System.Windows.Forms.Panel()
        Me.dlgFileActionOpen = New System.Windows.Forms.OpenFileDialog()
        Me.dlgFileActionSave = New System.Windows.Forms.SaveFileDialog()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.lblProsessMsg = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNewConfigFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpenConfigFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOverwriteFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMakeConfigFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReadTransFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEndOfApp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSendData = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSelPort = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewVersion = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnlZentai = New System.Windows.Forms.Panel()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.rdbNoJidou = New System.Windows.Forms.RadioButton()
        Me.rdbJidouAny = New System.Windows.Forms.RadioButton()
        Me.rdbJidou1min = New System.Windows.Forms.RadioButton()
        Me.rdbJidouSitei = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.chkInAB8 = New System.Windows.Forms.CheckBox()
        Me.chkInAB7 = New System.Windows.Forms.CheckBox()
        Me.chkInAB6 = New System.Windows.Forms.CheckBox()
        Me.chkInAB5 = New System.Windows.Forms.CheckBox()
        Me.chkInAB4 = New System.Windows.Forms.CheckBox()
        Me.chkInAB3 = New System.Windows.Forms.CheckBox()
        Me.chkInAB2 = New System.Windows.Forms.CheckBox()
        Me.chkInAB1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rdbTuuhouAll = New System.Windows.Forms.RadioButton()
        Me.rdbTuujouKobetu = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pnlKakuninn = New System.Windows.Forms.Panel()
        Me.lblInfoInfo = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.lblWL21Ver = New System.Windows.Forms.Label()
        Me.lblUM01Ver = New System.Windows.Forms.Label()
        Me.lblUM01Ser = New System.Windows.Forms.Label()
        Me.lblSimTel = New System.Windows.Forms.Label()
        Me.pnlSMS = New System.Windows.Forms.Panel()
        Me.gpbSMSTel6 = New System.Windows.Forms.GroupBox()
        Me.chkTeihukuSMS_6 = New System.Windows.Forms.CheckBox()
        Me.chkTeikiSMS_6 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS8_6 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS7_6 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS6_6 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS5_6 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS4_6 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS3_6 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS2_6 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS1_6 = New System.Windows.Forms.CheckBox()
        Me.lblTelNumSMS6 = New System.Windows.Forms.Label()
        Me.gpbSMSTel4 = New System.Windows.Forms.GroupBox()
        Me.chkTeihukuSMS_4 = New System.Windows.Forms.CheckBox()
        Me.chkTeikiSMS_4 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS8_4 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS7_4 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS6_4 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS5_4 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS4_4 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS3_4 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS2_4 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS1_4 = New System.Windows.Forms.CheckBox()
        Me.lblTelNumSMS4 = New System.Windows.Forms.Label()
        Me.gpbSMSTel3 = New System.Windows.Forms.GroupBox()
        Me.chkTeihukuSMS_3 = New System.Windows.Forms.CheckBox()
        Me.chkTeikiSMS_3 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS8_3 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS7_3 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS6_3 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS5_3 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS4_3 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS3_3 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS2_3 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS1_3 = New System.Windows.Forms.CheckBox()
        Me.lblTelNumSMS3 = New System.Windows.Forms.Label()
        Me.gpbSMSTel2 = New System.Windows.Forms.GroupBox()
        Me.chkTeihukuSMS_2 = New System.Windows.Forms.CheckBox()
        Me.chkTeikiSMS_2 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS8_2 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS7_2 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS6_2 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS5_2 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS4_2 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS3_2 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS2_2 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS1_2 = New System.Windows.Forms.CheckBox()
        Me.lblTelNumSMS2 = New System.Windows.Forms.Label()
        Me.gpbSMSTel1 = New System.Windows.Forms.GroupBox()
        Me.chkTeihukuSMS_1 = New System.Windows.Forms.CheckBox()
        Me.chkTeikiSMS_1 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS8_1 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS7_1 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS6_1 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS5_1 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS4_1 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS3_1 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS2_1 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS1_1 = New System.Windows.Forms.CheckBox()
        Me.lblTelNumSMS1 = New System.Windows.Forms.Label()
        Me.gpbSMSTel5 = New System.Windows.Forms.GroupBox()
        Me.chkTeihukuSMS_5 = New System.Windows.Forms.CheckBox()
        Me.chkTeikiSMS_5 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS8_5 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS7_5 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS6_5 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS5_5 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS4_5 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS3_5 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS2_5 = New System.Windows.Forms.CheckBox()
        Me.chkINSMS1_5 = New System.Windows.Forms.CheckBox()
        Me.lblTelNumSMS5 = New System.Windows.Forms.Label()
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.sysTimer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip3 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip4 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip5 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip6 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip7 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip8 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip9 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip10 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip11 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        CType(Me.nudITeiFuku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIN8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIN7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIN6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIN5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIN4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIN3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIN2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIN1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._Picture1_0.SuspendLayout()
        Me._Frame2_2.SuspendLayout()
        Me._Frame2_6.SuspendLayout()
        Me._Frame2_5.SuspendLayout()
        Me._Frame2_4.SuspendLayout()
        Me._Frame2_3.SuspendLayout()
        Me._Frame2_1.SuspendLayout()
        Me._Picture1_2.SuspendLayout()
        Me.MainMenu1.SuspendLayout()
        Me.pnlZentai.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnlKakuninn.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.pnlSMS.SuspendLayout()
        Me.gpbSMSTel6.SuspendLayout()
        Me.gpbSMSTel4.SuspendLayout()
        Me.gpbSMSTel3.SuspendLayout()
        Me.gpbSMSTel2.SuspendLayout()
        Me.gpbSMSTel1.SuspendLayout()
        Me.gpbSMSTel5.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkIN4_1
        '
        Me.chkIN4_1.AutoSize = True
        Me.chkIN4_1.Checked = True
        Me.chkIN4_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN4_1.Location = New System.Drawing.Point(227, 47)
        Me.chkIN4_1.Name = "chkIN4_1"
        Me.chkIN4_1.Size = New System.Drawing.Size(54, 16)
        Me.chkIN4_1.TabIndex = 1
        Me.chkIN4_1.Text = "入力4"
        Me.chkIN4_1.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 300
        Me.ToolTip1.AutoPopDelay = 10000
        Me.ToolTip1.InitialDelay = 300
        Me.ToolTip1.ReshowDelay = 60
        '
        'nudITeiFuku
        '
        Me.nudITeiFuku.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudITeiFuku.Location = New System.Drawing.Point(101, 319)
        Me.nudITeiFuku.Maximum = New Decimal(New Integer() {300000, 0, 0, 0})
        Me.nudITeiFuku.Minimum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nudITeiFuku.Name = "nudITeiFuku"
        Me.nudITeiFuku.Size = New System.Drawing.Size(90, 19)
        Me.nudITeiFuku.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.nudITeiFuku, "停電時、復電時とも遅延します。200mSec～300000mSec(5分)")
        Me.nudITeiFuku.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'nudIN8
        '
        Me.nudIN8.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudIN8.Location = New System.Drawing.Point(101, 283)
        Me.nudIN8.Maximum = New Decimal(New Integer() {3000000, 0, 0, 0})
        Me.nudIN8.Minimum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nudIN8.Name = "nudIN8"
        Me.nudIN8.Size = New System.Drawing.Size(90, 19)
        Me.nudIN8.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.nudIN8, "警報発生、解除のときも遅延します。200mSec～3000000mSec(50分)")
        Me.nudIN8.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'nudIN7
        '
        Me.nudIN7.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudIN7.Location = New System.Drawing.Point(101, 247)
        Me.nudIN7.Maximum = New Decimal(New Integer() {3000000, 0, 0, 0})
        Me.nudIN7.Minimum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nudIN7.Name = "nudIN7"
        Me.nudIN7.Size = New System.Drawing.Size(90, 19)
        Me.nudIN7.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.nudIN7, "警報発生、解除のときも遅延します。200mSec～3000000mSec(50分)")
        Me.nudIN7.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'nudIN6
        '
        Me.nudIN6.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudIN6.Location = New System.Drawing.Point(101, 211)
        Me.nudIN6.Maximum = New Decimal(New Integer() {3000000, 0, 0, 0})
        Me.nudIN6.Minimum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nudIN6.Name = "nudIN6"
        Me.nudIN6.Size = New System.Drawing.Size(90, 19)
        Me.nudIN6.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.nudIN6, "警報発生、解除のときも遅延します。200mSec～3000000mSec(50分)")
        Me.nudIN6.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'nudIN5
        '
        Me.nudIN5.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudIN5.Location = New System.Drawing.Point(101, 175)
        Me.nudIN5.Maximum = New Decimal(New Integer() {3000000, 0, 0, 0})
        Me.nudIN5.Minimum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nudIN5.Name = "nudIN5"
        Me.nudIN5.Size = New System.Drawing.Size(90, 19)
        Me.nudIN5.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.nudIN5, "警報発生、解除のときも遅延します。200mSec～3000000mSec(50分)")
        Me.nudIN5.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'nudIN4
        '
        Me.nudIN4.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudIN4.Location = New System.Drawing.Point(101, 139)
        Me.nudIN4.Maximum = New Decimal(New Integer() {3000000, 0, 0, 0})
        Me.nudIN4.Minimum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nudIN4.Name = "nudIN4"
        Me.nudIN4.Size = New System.Drawing.Size(90, 19)
        Me.nudIN4.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.nudIN4, "警報発生、解除のときも遅延します。200mSec～3000000mSec(50分)")
        Me.nudIN4.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'nudIN3
        '
        Me.nudIN3.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudIN3.Location = New System.Drawing.Point(101, 103)
        Me.nudIN3.Maximum = New Decimal(New Integer() {3000000, 0, 0, 0})
        Me.nudIN3.Minimum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nudIN3.Name = "nudIN3"
        Me.nudIN3.Size = New System.Drawing.Size(90, 19)
        Me.nudIN3.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.nudIN3, "警報発生、解除のときも遅延します。200mSec～3000000mSec(50分)")
        Me.nudIN3.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'nudIN2
        '
        Me.nudIN2.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudIN2.Location = New System.Drawing.Point(101, 67)
        Me.nudIN2.Maximum = New Decimal(New Integer() {3000000, 0, 0, 0})
        Me.nudIN2.Minimum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nudIN2.Name = "nudIN2"
        Me.nudIN2.Size = New System.Drawing.Size(90, 19)
        Me.nudIN2.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.nudIN2, "警報発生、解除のときも遅延します。200mSec～3000000mSec(50分)")
        Me.nudIN2.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'nudIN1
        '
        Me.nudIN1.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudIN1.Location = New System.Drawing.Point(101, 31)
        Me.nudIN1.Maximum = New Decimal(New Integer() {3000000, 0, 0, 0})
        Me.nudIN1.Minimum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nudIN1.Name = "nudIN1"
        Me.nudIN1.Size = New System.Drawing.Size(90, 19)
        Me.nudIN1.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.nudIN1, "警報発生、解除のときも遅延します。200mSec～3000000mSec(50分)")
        Me.nudIN1.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'txtJidouNo1
        '
        Me.txtJidouNo1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtJidouNo1.Location = New System.Drawing.Point(54, 19)
        Me.txtJidouNo1.MaxLength = 14
        Me.txtJidouNo1.Name = "txtJidouNo1"
        Me.txtJidouNo1.Size = New System.Drawing.Size(170, 19)
        Me.txtJidouNo1.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txtJidouNo1, "市外局番から電話番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。")
        '
        'txtJidouNo2
        '
        Me.txtJidouNo2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtJidouNo2.Location = New System.Drawing.Point(53, 46)
        Me.txtJidouNo2.MaxLength = 14
        Me.txtJidouNo2.Name = "txtJidouNo2"
        Me.txtJidouNo2.Size = New System.Drawing.Size(170, 19)
        Me.txtJidouNo2.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtJidouNo2, "市外局番から電話番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。")
        '
        'txtJidouNo3
        '
        Me.txtJidouNo3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtJidouNo3.Location = New System.Drawing.Point(54, 73)
        Me.txtJidouNo3.MaxLength = 14
        Me.txtJidouNo3.Name = "txtJidouNo3"
        Me.txtJidouNo3.Size = New System.Drawing.Size(170, 19)
        Me.txtJidouNo3.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.txtJidouNo3, "市外局番から電話番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。")
        '
        'txtJidouNo4
        '
        Me.txtJidouNo4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtJidouNo4.Location = New System.Drawing.Point(54, 100)
        Me.txtJidouNo4.MaxLength = 14
        Me.txtJidouNo4.Name = "txtJidouNo4"
        Me.txtJidouNo4.Size = New System.Drawing.Size(170, 19)
        Me.txtJidouNo4.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtJidouNo4, "市外局番から電話番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。")
        '
        'txtJidouNo5
        '
        Me.txtJidouNo5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtJidouNo5.Location = New System.Drawing.Point(54, 127)
        Me.txtJidouNo5.MaxLength = 14
        Me.txtJidouNo5.Name = "txtJidouNo5"
        Me.txtJidouNo5.Size = New System.Drawing.Size(170, 19)
        Me.txtJidouNo5.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txtJidouNo5, "市外局番から電話番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。")
        '
        'txtJidouNo6
        '
        Me.txtJidouNo6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtJidouNo6.Location = New System.Drawing.Point(54, 154)
        Me.txtJidouNo6.MaxLength = 14
        Me.txtJidouNo6.Name = "txtJidouNo6"
        Me.txtJidouNo6.Size = New System.Drawing.Size(170, 19)
        Me.txtJidouNo6.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.txtJidouNo6, "市外局番から電話番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。")
        '
        'txtTelNumSMS6
        '
        Me.txtTelNumSMS6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTelNumSMS6.Location = New System.Drawing.Point(134, 16)
        Me.txtTelNumSMS6.MaxLength = 14
        Me.txtTelNumSMS6.Name = "txtTelNumSMS6"
        Me.txtTelNumSMS6.Size = New System.Drawing.Size(153, 19)
        Me.txtTelNumSMS6.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.txtTelNumSMS6, "SMS電話番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。")
        '
        'txtTelNumSMS5
        '
        Me.txtTelNumSMS5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTelNumSMS5.Location = New System.Drawing.Point(134, 16)
        Me.txtTelNumSMS5.MaxLength = 14
        Me.txtTelNumSMS5.Name = "txtTelNumSMS5"
        Me.txtTelNumSMS5.Size = New System.Drawing.Size(153, 19)
        Me.txtTelNumSMS5.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.txtTelNumSMS5, "SMS電話番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。")
        '
        'txtTelNumSMS4
        '
        Me.txtTelNumSMS4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTelNumSMS4.Location = New System.Drawing.Point(134, 16)
        Me.txtTelNumSMS4.MaxLength = 14
        Me.txtTelNumSMS4.Name = "txtTelNumSMS4"
        Me.txtTelNumSMS4.Size = New System.Drawing.Size(153, 19)
        Me.txtTelNumSMS4.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txtTelNumSMS4, "SMS電話番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。")
        '
        'txtTelNumSMS3
        '
        Me.txtTelNumSMS3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTelNumSMS3.Location = New System.Drawing.Point(134, 16)
        Me.txtTelNumSMS3.MaxLength = 14
        Me.txtTelNumSMS3.Name = "txtTelNumSMS3"
        Me.txtTelNumSMS3.Size = New System.Drawing.Size(153, 19)
        Me.txtTelNumSMS3.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtTelNumSMS3, "SMS電話番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。")
        '
        'txtTelNumSMS2
        '
        Me.txtTelNumSMS2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTelNumSMS2.Location = New System.Drawing.Point(134, 16)
        Me.txtTelNumSMS2.MaxLength = 14
        Me.txtTelNumSMS2.Name = "txtTelNumSMS2"
        Me.txtTelNumSMS2.Size = New System.Drawing.Size(153, 19)
        Me.txtTelNumSMS2.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.txtTelNumSMS2, "SMS電話番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。")
        '
        'txtTelNumSMS1
        '
        Me.txtTelNumSMS1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTelNumSMS1.Location = New System.Drawing.Point(134, 16)
        Me.txtTelNumSMS1.MaxLength = 14
        Me.txtTelNumSMS1.Name = "txtTelNumSMS1"
        Me.txtTelNumSMS1.Size = New System.Drawing.Size(153, 19)
        Me.txtTelNumSMS1.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtTelNumSMS1, "SMS電話番号を入力します。'-'(ﾊｲﾌﾝ)は入力不要です。")
        '
        'cmbTeikiDay
        '
        Me.cmbTeikiDay.FormattingEnabled = True
        Me.cmbTeikiDay.Location = New System.Drawing.Point(100, 18)
        Me.cmbTeikiDay.Name = "cmbTeikiDay"
        Me.cmbTeikiDay.Size = New System.Drawing.Size(60, 20)
        Me.cmbTeikiDay.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.cmbTeikiDay, "1日～28日または日付を指定しないときは空白を選択します。")
        '
        'cmbTeikiTime
        '
        Me.cmbTeikiTime.FormattingEnabled = True
        Me.cmbTeikiTime.Location = New System.Drawing.Point(100, 47)
        Me.cmbTeikiTime.Name = "cmbTeikiTime"
        Me.cmbTeikiTime.Size = New System.Drawing.Size(60, 20)
        Me.cmbTeikiTime.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.cmbTeikiTime, "0時～23時から選択します。")
        '
        'shkSMSKobetu
        '
        Me.shkSMSKobetu.AutoSize = True
        Me.shkSMSKobetu.Location = New System.Drawing.Point(12, 20)
        Me.shkSMSKobetu.Name = "shkSMSKobetu"
        Me.shkSMSKobetu.Size = New System.Drawing.Size(48, 16)
        Me.shkSMSKobetu.TabIndex = 0
        Me.shkSMSKobetu.Text = "する"
        Me.shkSMSKobetu.UseVisualStyleBackColor = True
        '
        '_Picture1_0
        '
        Me._Picture1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Picture1_0.Controls.Add(Me.lblTelHead5)
        Me._Picture1_0.Controls.Add(Me.lblTelHead4)
        Me._Picture1_0.Controls.Add(Me.lblTelHead3)
        Me._Picture1_0.Controls.Add(Me.lblTelHead2)
        Me._Picture1_0.Controls.Add(Me.txtTelHead)
        Me._Picture1_0.Controls.Add(Me.lblTelHead1)
        Me._Picture1_0.Controls.Add(Me._Frame2_2)
        Me._Picture1_0.Controls.Add(Me._Frame2_6)
        Me._Picture1_0.Controls.Add(Me._Frame2_5)
        Me._Picture1_0.Controls.Add(Me._Frame2_4)
        Me._Picture1_0.Controls.Add(Me._Frame2_3)
        Me._Picture1_0.Controls.Add(Me._Frame2_1)
        Me._Picture1_0.Controls.Add(Me._cmdCenter_5)
        Me._Picture1_0.Controls.Add(Me.Label5)
        Me._Picture1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Picture1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Picture1_0.Location = New System.Drawing.Point(3, 119)
        Me._Picture1_0.Name = "_Picture1_0"
        Me._Picture1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Picture1_0.Size = New System.Drawing.Size(789, 401)
        Me._Picture1_0.TabIndex = 2
        '
        'lblTelHead5
        '
        Me.lblTelHead5.BackColor = System.Drawing.SystemColors.Control
        Me.lblTelHead5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTelHead5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTelHead5.ForeColor = System.Drawing.Color.Blue
        Me.lblTelHead5.Location = New System.Drawing.Point(16, 71)
        Me.lblTelHead5.Name = "lblTelHead5"
        Me.lblTelHead5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTelHead5.Size = New System.Drawing.Size(547, 17)
        Me.lblTelHead5.TabIndex = 5
        Me.lblTelHead5.Text = "設定した場合は通報先に正しく電話がかかることを必ず確認ください。"
        '
        'lblTelHead4
        '
        Me.lblTelHead4.BackColor = System.Drawing.SystemColors.Control
        Me.lblTelHead4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTelHead4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTelHead4.ForeColor = System.Drawing.Color.Blue
        Me.lblTelHead4.Location = New System.Drawing.Point(16, 55)
        Me.lblTelHead4.Name = "lblTelHead4"
        Me.lblTelHead4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTelHead4.Size = New System.Drawing.Size(547, 17)
        Me.lblTelHead4.TabIndex = 4
        Me.lblTelHead4.Text = "この番号が無くても通常通り使用できます。契約内容および使用するSIMカードの内容を確認してください。"
        '
        'lblTelHead3
        '
        Me.lblTelHead3.BackColor = System.Drawing.SystemColors.Control
        Me.lblTelHead3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTelHead3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTelHead3.ForeColor = System.Drawing.Color.Blue
        Me.lblTelHead3.Location = New System.Drawing.Point(16, 39)
        Me.lblTelHead3.Name = "lblTelHead3"
        Me.lblTelHead3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTelHead3.Size = New System.Drawing.Size(547, 17)
        Me.lblTelHead3.TabIndex = 3
        Me.lblTelHead3.Text = "この番号は通信契約会社で先頭に決められた番号を付加することで電話料金が軽減される場合に使用します。"
        '
        'lblTelHead2
        '
        Me.lblTelHead2.BackColor = System.Drawing.SystemColors.Control
        Me.lblTelHead2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTelHead2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTelHead2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTelHead2.Location = New System.Drawing.Point(391, 15)
        Me.lblTelHead2.Name = "lblTelHead2"
        Me.lblTelHead2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTelHead2.Size = New System.Drawing.Size(108, 17)
        Me.lblTelHead2.TabIndex = 2
        Me.lblTelHead2.Text = "数値のみ、最大８桁"
        '
        'txtTelHead
        '
        Me.txtTelHead.AcceptsReturn = True
        Me.txtTelHead.BackColor = System.Drawing.SystemColors.Window
        Me.txtTelHead.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTelHead.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTelHead.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTelHead.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTelHead.Location = New System.Drawing.Point(226, 10)
        Me.txtTelHead.MaxLength = 8
        Me.txtTelHead.Name = "txtTelHead"
        Me.txtTelHead.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTelHead.Size = New System.Drawing.Size(153, 19)
        Me.txtTelHead.TabIndex = 1
        Me.txtTelHead.Text = "12345678"
        '
        'lblTelHead1
        '
        Me.lblTelHead1.BackColor = System.Drawing.SystemColors.Control
        Me.lblTelHead1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTelHead1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTelHead1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTelHead1.Location = New System.Drawing.Point(13, 13)
        Me.lblTelHead1.Name = "lblTelHead1"
        Me.lblTelHead1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTelHead1.Size = New System.Drawing.Size(221, 17)
        Me.lblTelHead1.TabIndex = 0
        Me.lblTelHead1.Text = "通報先の電話番号の先頭に付加する番号"
        '
        '_Frame2_2
        '
        Me._Frame2_2.BackColor = System.Drawing.SystemColors.Control
        Me._Frame2_2.Controls.Add(Me.chkTeihuku_2)
        Me._Frame2_2.Controls.Add(Me.chkZenOrTei_2)
        Me._Frame2_2.Controls.Add(Me.chkIN8_2)
        Me._Frame2_2.Controls.Add(Me.chkIN7_2)
        Me._Frame2_2.Controls.Add(Me.chkIN6_2)
        Me._Frame2_2.Controls.Add(Me.chkIN5_2)
        Me._Frame2_2.Controls.Add(Me.chkIN4_2)
        Me._Frame2_2.Controls.Add(Me.chkIN3_2)
        Me._Frame2_2.Controls.Add(Me.chkIN2_2)
        Me._Frame2_2.Controls.Add(Me.chkIN1_2)
        Me._Frame2_2.Controls.Add(Me._txtTelNum_2)
        Me._Frame2_2.Controls.Add(Me._lblTelNum_2)
        Me._Frame2_2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Frame2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame2_2.Location = New System.Drawing.Point(9, 196)
        Me._Frame2_2.Name = "_Frame2_2"
        Me._Frame2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_2.Size = New System.Drawing.Size(377, 101)
        Me._Frame2_2.TabIndex = 7
        Me._Frame2_2.TabStop = False
        Me._Frame2_2.Text = "通報先２"
        '
        'chkTeihuku_2
        '
        Me.chkTeihuku_2.AutoSize = True
        Me.chkTeihuku_2.Checked = True
        Me.chkTeihuku_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTeihuku_2.Location = New System.Drawing.Point(300, 68)
        Me.chkTeihuku_2.Name = "chkTeihuku_2"
        Me.chkTeihuku_2.Size = New System.Drawing.Size(72, 16)
        Me.chkTeihuku_2.TabIndex = 2
        Me.chkTeihuku_2.Text = "停電復電"
        Me.chkTeihuku_2.UseVisualStyleBackColor = True
        '
        'chkZenOrTei_2
        '
        Me.chkZenOrTei_2.AutoSize = True
        Me.chkZenOrTei_2.Checked = True
        Me.chkZenOrTei_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkZenOrTei_2.Location = New System.Drawing.Point(227, 68)
        Me.chkZenOrTei_2.Name = "chkZenOrTei_2"
        Me.chkZenOrTei_2.Size = New System.Drawing.Size(60, 16)
        Me.chkZenOrTei_2.TabIndex = 2
        Me.chkZenOrTei_2.Text = "全解除"
        Me.chkZenOrTei_2.UseVisualStyleBackColor = True
        '
        'chkIN8_2
        '
        Me.chkIN8_2.AutoSize = True
        Me.chkIN8_2.Checked = True
        Me.chkIN8_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN8_2.Location = New System.Drawing.Point(154, 68)
        Me.chkIN8_2.Name = "chkIN8_2"
        Me.chkIN8_2.Size = New System.Drawing.Size(54, 16)
        Me.chkIN8_2.TabIndex = 2
        Me.chkIN8_2.Text = "入力8"
        Me.chkIN8_2.UseVisualStyleBackColor = True
        '
        'chkIN7_2
        '
        Me.chkIN7_2.AutoSize = True
        Me.chkIN7_2.Checked = True
        Me.chkIN7_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN7_2.Location = New System.Drawing.Point(81, 68)
        Me.chkIN7_2.Name = "chkIN7_2"
        Me.chkIN7_2.Size = New System.Drawing.Size(54, 16)
        Me.chkIN7_2.TabIndex = 2
        Me.chkIN7_2.Text = "入力7"
        Me.chkIN7_2.UseVisualStyleBackColor = True
        '
        'chkIN6_2
        '
        Me.chkIN6_2.AutoSize = True
        Me.chkIN6_2.Checked = True
        Me.chkIN6_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN6_2.Location = New System.Drawing.Point(8, 68)
        Me.chkIN6_2.Name = "chkIN6_2"
        Me.chkIN6_2.Size = New System.Drawing.Size(54, 16)
        Me.chkIN6_2.TabIndex = 2
        Me.chkIN6_2.Text = "入力6"
        Me.chkIN6_2.UseVisualStyleBackColor = True
        '
        'chkIN5_2
        '
        Me.chkIN5_2.AutoSize = True
        Me.chkIN5_2.Checked = True
        Me.chkIN5_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN5_2.Location = New System.Drawing.Point(300, 47)
        Me.chkIN5_2.Name = "chkIN5_2"
        Me.chkIN5_2.Size = New System.Drawing.Size(54, 16)
        Me.chkIN5_2.TabIndex = 2
        Me.chkIN5_2.Text = "入力5"
        Me.chkIN5_2.UseVisualStyleBackColor = True
        '
        'chkIN4_2
        '
        Me.chkIN4_2.AutoSize = True
        Me.chkIN4_2.Checked = True
        Me.chkIN4_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN4_2.Location = New System.Drawing.Point(227, 47)
        Me.chkIN4_2.Name = "chkIN4_2"
        Me.chkIN4_2.Size = New System.Drawing.Size(54, 16)
        Me.chkIN4_2.TabIndex = 2
        Me.chkIN4_2.Text = "入力4"
        Me.chkIN4_2.UseVisualStyleBackColor = True
        '
        'chkIN3_2
        '
        Me.chkIN3_2.AutoSize = True
        Me.chkIN3_2.Checked = True
        Me.chkIN3_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN3_2.Location = New System.Drawing.Point(154, 47)
        Me.chkIN3_2.Name = "chkIN3_2"
        Me.chkIN3_2.Size = New System.Drawing.Size(54, 16)
        Me.chkIN3_2.TabIndex = 2
        Me.chkIN3_2.Text = "入力3"
        Me.chkIN3_2.UseVisualStyleBackColor = True
        '
        'chkIN2_2
        '
        Me.chkIN2_2.AutoSize = True
        Me.chkIN2_2.Checked = True
        Me.chkIN2_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN2_2.Location = New System.Drawing.Point(81, 47)
        Me.chkIN2_2.Name = "chkIN2_2"
        Me.chkIN2_2.Size = New System.Drawing.Size(54, 16)
        Me.chkIN2_2.TabIndex = 2
        Me.chkIN2_2.Text = "入力2"
        Me.chkIN2_2.UseVisualStyleBackColor = True
        '
        'chkIN1_2
        '
        Me.chkIN1_2.AutoSize = True
        Me.chkIN1_2.Checked = True
        Me.chkIN1_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN1_2.Location = New System.Drawing.Point(8, 47)
        Me.chkIN1_2.Name = "chkIN1_2"
        Me.chkIN1_2.Size = New System.Drawing.Size(54, 16)
        Me.chkIN1_2.TabIndex = 2
        Me.chkIN1_2.Text = "入力1"
        Me.chkIN1_2.UseVisualStyleBackColor = True
        '
        '_txtTelNum_2
        '
        Me._txtTelNum_2.AcceptsReturn = True
        Me._txtTelNum_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtTelNum_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTelNum_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtTelNum_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtTelNum_2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._txtTelNum_2.Location = New System.Drawing.Point(106, 16)
        Me._txtTelNum_2.MaxLength = 14
        Me._txtTelNum_2.Name = "_txtTelNum_2"
        Me._txtTelNum_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTelNum_2.Size = New System.Drawing.Size(153, 19)
        Me._txtTelNum_2.TabIndex = 1
        Me._txtTelNum_2.Text = "123456789012345678901234"
        '
        '_lblTelNum_2
        '
        Me._lblTelNum_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblTelNum_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTelNum_2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblTelNum_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblTelNum_2.Location = New System.Drawing.Point(8, 18)
        Me._lblTelNum_2.Name = "_lblTelNum_2"
        Me._lblTelNum_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTelNum_2.Size = New System.Drawing.Size(105, 17)
        Me._lblTelNum_2.TabIndex = 0
        Me._lblTelNum_2.Text = "通報先の電話番号"
        '
        '_Frame2_6
        '
        Me._Frame2_6.BackColor = System.Drawing.SystemColors.Control
        Me._Frame2_6.Controls.Add(Me.chkTeihuku_6)
        Me._Frame2_6.Controls.Add(Me.chkZenOrTei_6)
        Me._Frame2_6.Controls.Add(Me.chkIN8_6)
        Me._Frame2_6.Controls.Add(Me.chkIN7_6)
        Me._Frame2_6.Controls.Add(Me.chkIN6_6)
        Me._Frame2_6.Controls.Add(Me.chkIN5_6)
        Me._Frame2_6.Controls.Add(Me.chkIN4_6)
        Me._Frame2_6.Controls.Add(Me.chkIN3_6)
        Me._Frame2_6.Controls.Add(Me.chkIN2_6)
        Me._Frame2_6.Controls.Add(Me.chkIN1_6)
        Me._Frame2_6.Controls.Add(Me._txtTelNum_6)
        Me._Frame2_6.Controls.Add(Me._lblTelNum_6)
        Me._Frame2_6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Frame2_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame2_6.Location = New System.Drawing.Point(401, 300)
        Me._Frame2_6.Name = "_Frame2_6"
        Me._Frame2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_6.Size = New System.Drawing.Size(377, 101)
        Me._Frame2_6.TabIndex = 11
        Me._Frame2_6.TabStop = False
        Me._Frame2_6.Text = "通報先６"
        '
        'chkTeihuku_6
        '
        Me.chkTeihuku_6.AutoSize = True
        Me.chkTeihuku_6.Checked = True
        Me.chkTeihuku_6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTeihuku_6.Location = New System.Drawing.Point(300, 68)
        Me.chkTeihuku_6.Name = "chkTeihuku_6"
        Me.chkTeihuku_6.Size = New System.Drawing.Size(72, 16)
        Me.chkTeihuku_6.TabIndex = 6
        Me.chkTeihuku_6.Text = "停電復電"
        Me.chkTeihuku_6.UseVisualStyleBackColor = True
        '
        'chkZenOrTei_6
        '
        Me.chkZenOrTei_6.AutoSize = True
        Me.chkZenOrTei_6.Checked = True
        Me.chkZenOrTei_6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkZenOrTei_6.Location = New System.Drawing.Point(227, 68)
        Me.chkZenOrTei_6.Name = "chkZenOrTei_6"
        Me.chkZenOrTei_6.Size = New System.Drawing.Size(60, 16)
        Me.chkZenOrTei_6.TabIndex = 6
        Me.chkZenOrTei_6.Text = "全解除"
        Me.chkZenOrTei_6.UseVisualStyleBackColor = True
        '
        'chkIN8_6
        '
        Me.chkIN8_6.AutoSize = True
        Me.chkIN8_6.Checked = True
        Me.chkIN8_6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN8_6.Location = New System.Drawing.Point(154, 68)
        Me.chkIN8_6.Name = "chkIN8_6"
        Me.chkIN8_6.Size = New System.Drawing.Size(54, 16)
        Me.chkIN8_6.TabIndex = 6
        Me.chkIN8_6.Text = "入力8"
        Me.chkIN8_6.UseVisualStyleBackColor = True
        '
        'chkIN7_6
        '
        Me.chkIN7_6.AutoSize = True
        Me.chkIN7_6.Checked = True
        Me.chkIN7_6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN7_6.Location = New System.Drawing.Point(81, 68)
        Me.chkIN7_6.Name = "chkIN7_6"
        Me.chkIN7_6.Size = New System.Drawing.Size(54, 16)
        Me.chkIN7_6.TabIndex = 6
        Me.chkIN7_6.Text = "入力7"
        Me.chkIN7_6.UseVisualStyleBackColor = True
        '
        'chkIN6_6
        '
        Me.chkIN6_6.AutoSize = True
        Me.chkIN6_6.Checked = True
        Me.chkIN6_6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN6_6.Location = New System.Drawing.Point(8, 68)
        Me.chkIN6_6.Name = "chkIN6_6"
        Me.chkIN6_6.Size = New System.Drawing.Size(54, 16)
        Me.chkIN6_6.TabIndex = 6
        Me.chkIN6_6.Text = "入力6"
        Me.chkIN6_6.UseVisualStyleBackColor = True
        '
        'chkIN5_6
        '
        Me.chkIN5_6.AutoSize = True
        Me.chkIN5_6.Checked = True
        Me.chkIN5_6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN5_6.Location = New System.Drawing.Point(300, 47)
        Me.chkIN5_6.Name = "chkIN5_6"
        Me.chkIN5_6.Size = New System.Drawing.Size(54, 16)
        Me.chkIN5_6.TabIndex = 6
        Me.chkIN5_6.Text = "入力5"
        Me.chkIN5_6.UseVisualStyleBackColor = True
        '
        'chkIN4_6
        '
        Me.chkIN4_6.AutoSize = True
        Me.chkIN4_6.Checked = True
        Me.chkIN4_6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN4_6.Location = New System.Drawing.Point(227, 47)
        Me.chkIN4_6.Name = "chkIN4_6"
        Me.chkIN4_6.Size = New System.Drawing.Size(54, 16)
        Me.chkIN4_6.TabIndex = 6
        Me.chkIN4_6.Text = "入力4"
        Me.chkIN4_6.UseVisualStyleBackColor = True
        '
        'chkIN3_6
        '
        Me.chkIN3_6.AutoSize = True
        Me.chkIN3_6.Checked = True
        Me.chkIN3_6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN3_6.Location = New System.Drawing.Point(154, 47)
        Me.chkIN3_6.Name = "chkIN3_6"
        Me.chkIN3_6.Size = New System.Drawing.Size(54, 16)
        Me.chkIN3_6.TabIndex = 6
        Me.chkIN3_6.Text = "入力3"
        Me.chkIN3_6.UseVisualStyleBackColor = True
        '
        'chkIN2_6
        '
        Me.chkIN2_6.AutoSize = True
        Me.chkIN2_6.Checked = True
        Me.chkIN2_6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN2_6.Location = New System.Drawing.Point(81, 47)
        Me.chkIN2_6.Name = "chkIN2_6"
        Me.chkIN2_6.Size = New System.Drawing.Size(54, 16)
        Me.chkIN2_6.TabIndex = 6
        Me.chkIN2_6.Text = "入力2"
        Me.chkIN2_6.UseVisualStyleBackColor = True
        '
        'chkIN1_6
        '
        Me.chkIN1_6.AutoSize = True
        Me.chkIN1_6.Checked = True
        Me.chkIN1_6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN1_6.Location = New System.Drawing.Point(8, 47)
        Me.chkIN1_6.Name = "chkIN1_6"
        Me.chkIN1_6.Size = New System.Drawing.Size(54, 16)
        Me.chkIN1_6.TabIndex = 6
        Me.chkIN1_6.Text = "入力1"
        Me.chkIN1_6.UseVisualStyleBackColor = True
        '
        '_txtTelNum_6
        '
        Me._txtTelNum_6.AcceptsReturn = True
        Me._txtTelNum_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtTelNum_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTelNum_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtTelNum_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtTelNum_6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._txtTelNum_6.Location = New System.Drawing.Point(106, 16)
        Me._txtTelNum_6.MaxLength = 14
        Me._txtTelNum_6.Name = "_txtTelNum_6"
        Me._txtTelNum_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTelNum_6.Size = New System.Drawing.Size(153, 19)
        Me._txtTelNum_6.TabIndex = 1
        Me._txtTelNum_6.Text = "123456789012345678901234"
        '
        '_lblTelNum_6
        '
        Me._lblTelNum_6.BackColor = System.Drawing.SystemColors.Control
        Me._lblTelNum_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTelNum_6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblTelNum_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblTelNum_6.Location = New System.Drawing.Point(8, 18)
        Me._lblTelNum_6.Name = "_lblTelNum_6"
        Me._lblTelNum_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTelNum_6.Size = New System.Drawing.Size(105, 17)
        Me._lblTelNum_6.TabIndex = 0
        Me._lblTelNum_6.Text = "通報先の電話番号"
        '
        '_Frame2_5
        '
        Me._Frame2_5.BackColor = System.Drawing.SystemColors.Control
        Me._Frame2_5.Controls.Add(Me.chkTeihuku_5)
        Me._Frame2_5.Controls.Add(Me.chkZenOrTei_5)
        Me._Frame2_5.Controls.Add(Me.chkIN8_5)
        Me._Frame2_5.Controls.Add(Me.chkIN7_5)
        Me._Frame2_5.Controls.Add(Me.chkIN6_5)
        Me._Frame2_5.Controls.Add(Me.chkIN5_5)
        Me._Frame2_5.Controls.Add(Me.chkIN4_5)
        Me._Frame2_5.Controls.Add(Me.chkIN3_5)
        Me._Frame2_5.Controls.Add(Me.chkIN2_5)
        Me._Frame2_5.Controls.Add(Me.chkIN1_5)
        Me._Frame2_5.Controls.Add(Me._txtTelNum_5)
        Me._Frame2_5.Controls.Add(Me._lblTelNum_5)
        Me._Frame2_5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Frame2_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame2_5.Location = New System.Drawing.Point(401, 196)
        Me._Frame2_5.Name = "_Frame2_5"
        Me._Frame2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_5.Size = New System.Drawing.Size(377, 101)
        Me._Frame2_5.TabIndex = 10
        Me._Frame2_5.TabStop = False
        Me._Frame2_5.Text = "通報先５"
        '
        'chkTeihuku_5
        '
        Me.chkTeihuku_5.AutoSize = True
        Me.chkTeihuku_5.Checked = True
        Me.chkTeihuku_5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTeihuku_5.Location = New System.Drawing.Point(300, 68)
        Me.chkTeihuku_5.Name = "chkTeihuku_5"
        Me.chkTeihuku_5.Size = New System.Drawing.Size(72, 16)
        Me.chkTeihuku_5.TabIndex = 5
        Me.chkTeihuku_5.Text = "停電復電"
        Me.chkTeihuku_5.UseVisualStyleBackColor = True
        '
        'chkZenOrTei_5
        '
        Me.chkZenOrTei_5.AutoSize = True
        Me.chkZenOrTei_5.Checked = True
        Me.chkZenOrTei_5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkZenOrTei_5.Location = New System.Drawing.Point(227, 68)
        Me.chkZenOrTei_5.Name = "chkZenOrTei_5"
        Me.chkZenOrTei_5.Size = New System.Drawing.Size(60, 16)
        Me.chkZenOrTei_5.TabIndex = 5
        Me.chkZenOrTei_5.Text = "全解除"
        Me.chkZenOrTei_5.UseVisualStyleBackColor = True
        '
        'chkIN8_5
        '
        Me.chkIN8_5.AutoSize = True
        Me.chkIN8_5.Checked = True
        Me.chkIN8_5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN8_5.Location = New System.Drawing.Point(154, 68)
        Me.chkIN8_5.Name = "chkIN8_5"
        Me.chkIN8_5.Size = New System.Drawing.Size(54, 16)
        Me.chkIN8_5.TabIndex = 5
        Me.chkIN8_5.Text = "入力8"
        Me.chkIN8_5.UseVisualStyleBackColor = True
        '
        'chkIN7_5
        '
        Me.chkIN7_5.AutoSize = True
        Me.chkIN7_5.Checked = True
        Me.chkIN7_5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN7_5.Location = New System.Drawing.Point(81, 68)
        Me.chkIN7_5.Name = "chkIN7_5"
        Me.chkIN7_5.Size = New System.Drawing.Size(54, 16)
        Me.chkIN7_5.TabIndex = 5
        Me.chkIN7_5.Text = "入力7"
        Me.chkIN7_5.UseVisualStyleBackColor = True
        '
        'chkIN6_5
        '
        Me.chkIN6_5.AutoSize = True
        Me.chkIN6_5.Checked = True
        Me.chkIN6_5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN6_5.Location = New System.Drawing.Point(8, 68)
        Me.chkIN6_5.Name = "chkIN6_5"
        Me.chkIN6_5.Size = New System.Drawing.Size(54, 16)
        Me.chkIN6_5.TabIndex = 5
        Me.chkIN6_5.Text = "入力6"
        Me.chkIN6_5.UseVisualStyleBackColor = True
        '
        'chkIN5_5
        '
        Me.chkIN5_5.AutoSize = True
        Me.chkIN5_5.Checked = True
        Me.chkIN5_5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN5_5.Location = New System.Drawing.Point(300, 47)
        Me.chkIN5_5.Name = "chkIN5_5"
        Me.chkIN5_5.Size = New System.Drawing.Size(54, 16)
        Me.chkIN5_5.TabIndex = 5
        Me.chkIN5_5.Text = "入力5"
        Me.chkIN5_5.UseVisualStyleBackColor = True
        '
        'chkIN4_5
        '
        Me.chkIN4_5.AutoSize = True
        Me.chkIN4_5.Checked = True
        Me.chkIN4_5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN4_5.Location = New System.Drawing.Point(227, 47)
        Me.chkIN4_5.Name = "chkIN4_5"
        Me.chkIN4_5.Size = New System.Drawing.Size(54, 16)
        Me.chkIN4_5.TabIndex = 5
        Me.chkIN4_5.Text = "入力4"
        Me.chkIN4_5.UseVisualStyleBackColor = True
        '
        'chkIN3_5
        '
        Me.chkIN3_5.AutoSize = True
        Me.chkIN3_5.Checked = True
        Me.chkIN3_5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN3_5.Location = New System.Drawing.Point(154, 47)
        Me.chkIN3_5.Name = "chkIN3_5"
        Me.chkIN3_5.Size = New System.Drawing.Size(54, 16)
        Me.chkIN3_5.TabIndex = 5
        Me.chkIN3_5.Text = "入力3"
        Me.chkIN3_5.UseVisualStyleBackColor = True
        '
        'chkIN2_5
        '
        Me.chkIN2_5.AutoSize = True
        Me.chkIN2_5.Checked = True
        Me.chkIN2_5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN2_5.Location = New System.Drawing.Point(81, 47)
        Me.chkIN2_5.Name = "chkIN2_5"
        Me.chkIN2_5.Size = New System.Drawing.Size(54, 16)
        Me.chkIN2_5.TabIndex = 5
        Me.chkIN2_5.Text = "入力2"
        Me.chkIN2_5.UseVisualStyleBackColor = True
        '
        'chkIN1_5
        '
        Me.chkIN1_5.AutoSize = True
        Me.chkIN1_5.Checked = True
        Me.chkIN1_5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN1_5.Location = New System.Drawing.Point(8, 47)
        Me.chkIN1_5.Name = "chkIN1_5"
        Me.chkIN1_5.Size = New System.Drawing.Size(54, 16)
        Me.chkIN1_5.TabIndex = 5
        Me.chkIN1_5.Text = "入力1"
        Me.chkIN1_5.UseVisualStyleBackColor = True
        '
        '_txtTelNum_5
        '
        Me._txtTelNum_5.AcceptsReturn = True
        Me._txtTelNum_5.BackColor = System.Drawing.SystemColors.Window
        Me._txtTelNum_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTelNum_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtTelNum_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtTelNum_5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._txtTelNum_5.Location = New System.Drawing.Point(106, 16)
        Me._txtTelNum_5.MaxLength = 14
        Me._txtTelNum_5.Name = "_txtTelNum_5"
        Me._txtTelNum_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTelNum_5.Size = New System.Drawing.Size(153, 19)
        Me._txtTelNum_5.TabIndex = 1
        Me._txtTelNum_5.Text = "123456789012345678901234"
        '
        '_lblTelNum_5
        '
        Me._lblTelNum_5.BackColor = System.Drawing.SystemColors.Control
        Me._lblTelNum_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTelNum_5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblTelNum_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblTelNum_5.Location = New System.Drawing.Point(8, 18)
        Me._lblTelNum_5.Name = "_lblTelNum_5"
        Me._lblTelNum_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTelNum_5.Size = New System.Drawing.Size(105, 17)
        Me._lblTelNum_5.TabIndex = 0
        Me._lblTelNum_5.Text = "通報先の電話番号"
        '
        '_Frame2_4
        '
        Me._Frame2_4.BackColor = System.Drawing.SystemColors.Control
        Me._Frame2_4.Controls.Add(Me.chkTeihuku_4)
        Me._Frame2_4.Controls.Add(Me.chkZenOrTei_4)
        Me._Frame2_4.Controls.Add(Me.chkIN8_4)
        Me._Frame2_4.Controls.Add(Me.chkIN7_4)
        Me._Frame2_4.Controls.Add(Me.chkIN6_4)
        Me._Frame2_4.Controls.Add(Me.chkIN5_4)
        Me._Frame2_4.Controls.Add(Me.chkIN4_4)
        Me._Frame2_4.Controls.Add(Me.chkIN3_4)
        Me._Frame2_4.Controls.Add(Me.chkIN2_4)
        Me._Frame2_4.Controls.Add(Me.chkIN1_4)
        Me._Frame2_4.Controls.Add(Me._txtTelNum_4)
        Me._Frame2_4.Controls.Add(Me._lblTelNum_4)
        Me._Frame2_4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Frame2_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame2_4.Location = New System.Drawing.Point(401, 92)
        Me._Frame2_4.Name = "_Frame2_4"
        Me._Frame2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_4.Size = New System.Drawing.Size(377, 101)
        Me._Frame2_4.TabIndex = 9
        Me._Frame2_4.TabStop = False
        Me._Frame2_4.Text = "通報先４"
        '
        'chkTeihuku_4
        '
        Me.chkTeihuku_4.AutoSize = True
        Me.chkTeihuku_4.Checked = True
        Me.chkTeihuku_4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTeihuku_4.Location = New System.Drawing.Point(300, 68)
        Me.chkTeihuku_4.Name = "chkTeihuku_4"
        Me.chkTeihuku_4.Size = New System.Drawing.Size(72, 16)
        Me.chkTeihuku_4.TabIndex = 4
        Me.chkTeihuku_4.Text = "停電復電"
        Me.chkTeihuku_4.UseVisualStyleBackColor = True
        '
        'chkZenOrTei_4
        '
        Me.chkZenOrTei_4.AutoSize = True
        Me.chkZenOrTei_4.Checked = True
        Me.chkZenOrTei_4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkZenOrTei_4.Location = New System.Drawing.Point(227, 68)
        Me.chkZenOrTei_4.Name = "chkZenOrTei_4"
        Me.chkZenOrTei_4.Size = New System.Drawing.Size(60, 16)
        Me.chkZenOrTei_4.TabIndex = 4
        Me.chkZenOrTei_4.Text = "全解除"
        Me.chkZenOrTei_4.UseVisualStyleBackColor = True
        '
        'chkIN8_4
        '
        Me.chkIN8_4.AutoSize = True
        Me.chkIN8_4.Checked = True
        Me.chkIN8_4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN8_4.Location = New System.Drawing.Point(154, 68)
        Me.chkIN8_4.Name = "chkIN8_4"
        Me.chkIN8_4.Size = New System.Drawing.Size(54, 16)
        Me.chkIN8_4.TabIndex = 4
        Me.chkIN8_4.Text = "入力8"
        Me.chkIN8_4.UseVisualStyleBackColor = True
        '
        'chkIN7_4
        '
        Me.chkIN7_4.AutoSize = True
        Me.chkIN7_4.Checked = True
        Me.chkIN7_4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN7_4.Location = New System.Drawing.Point(81, 68)
        Me.chkIN7_4.Name = "chkIN7_4"
        Me.chkIN7_4.Size = New System.Drawing.Size(54, 16)
        Me.chkIN7_4.TabIndex = 4
        Me.chkIN7_4.Text = "入力7"
        Me.chkIN7_4.UseVisualStyleBackColor = True
        '
        'chkIN6_4
        '
        Me.chkIN6_4.AutoSize = True
        Me.chkIN6_4.Checked = True
        Me.chkIN6_4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN6_4.Location = New System.Drawing.Point(8, 68)
        Me.chkIN6_4.Name = "chkIN6_4"
        Me.chkIN6_4.Size = New System.Drawing.Size(54, 16)
        Me.chkIN6_4.TabIndex = 4
        Me.chkIN6_4.Text = "入力6"
        Me.chkIN6_4.UseVisualStyleBackColor = True
        '
        'chkIN5_4
        '
        Me.chkIN5_4.AutoSize = True
        Me.chkIN5_4.Checked = True
        Me.chkIN5_4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN5_4.Location = New System.Drawing.Point(300, 47)
        Me.chkIN5_4.Name = "chkIN5_4"
        Me.chkIN5_4.Size = New System.Drawing.Size(54, 16)
        Me.chkIN5_4.TabIndex = 4
        Me.chkIN5_4.Text = "入力5"
        Me.chkIN5_4.UseVisualStyleBackColor = True
        '
        'chkIN4_4
        '
        Me.chkIN4_4.AutoSize = True
        Me.chkIN4_4.Checked = True
        Me.chkIN4_4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN4_4.Location = New System.Drawing.Point(227, 47)
        Me.chkIN4_4.Name = "chkIN4_4"
        Me.chkIN4_4.Size = New System.Drawing.Size(54, 16)
        Me.chkIN4_4.TabIndex = 4
        Me.chkIN4_4.Text = "入力4"
        Me.chkIN4_4.UseVisualStyleBackColor = True
        '
        'chkIN3_4
        '
        Me.chkIN3_4.AutoSize = True
        Me.chkIN3_4.Checked = True
        Me.chkIN3_4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN3_4.Location = New System.Drawing.Point(154, 47)
        Me.chkIN3_4.Name = "chkIN3_4"
        Me.chkIN3_4.Size = New System.Drawing.Size(54, 16)
        Me.chkIN3_4.TabIndex = 4
        Me.chkIN3_4.Text = "入力3"
        Me.chkIN3_4.UseVisualStyleBackColor = True
        '
        'chkIN2_4
        '
        Me.chkIN2_4.AutoSize = True
        Me.chkIN2_4.Checked = True
        Me.chkIN2_4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN2_4.Location = New System.Drawing.Point(81, 47)
        Me.chkIN2_4.Name = "chkIN2_4"
        Me.chkIN2_4.Size = New System.Drawing.Size(54, 16)
        Me.chkIN2_4.TabIndex = 4
        Me.chkIN2_4.Text = "入力2"
        Me.chkIN2_4.UseVisualStyleBackColor = True
        '
        'chkIN1_4
        '
        Me.chkIN1_4.AutoSize = True
        Me.chkIN1_4.Checked = True
        Me.chkIN1_4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN1_4.Location = New System.Drawing.Point(8, 47)
        Me.chkIN1_4.Name = "chkIN1_4"
        Me.chkIN1_4.Size = New System.Drawing.Size(54, 16)
        Me.chkIN1_4.TabIndex = 4
        Me.chkIN1_4.Text = "入力1"
        Me.chkIN1_4.UseVisualStyleBackColor = True
        '
        '_txtTelNum_4
        '
        Me._txtTelNum_4.AcceptsReturn = True
        Me._txtTelNum_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtTelNum_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTelNum_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtTelNum_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtTelNum_4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._txtTelNum_4.Location = New System.Drawing.Point(106, 16)
        Me._txtTelNum_4.MaxLength = 14
        Me._txtTelNum_4.Name = "_txtTelNum_4"
        Me._txtTelNum_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTelNum_4.Size = New System.Drawing.Size(153, 19)
        Me._txtTelNum_4.TabIndex = 1
        Me._txtTelNum_4.Text = "123456789012345678901234"
        '
        '_lblTelNum_4
        '
        Me._lblTelNum_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblTelNum_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTelNum_4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblTelNum_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblTelNum_4.Location = New System.Drawing.Point(8, 18)
        Me._lblTelNum_4.Name = "_lblTelNum_4"
        Me._lblTelNum_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTelNum_4.Size = New System.Drawing.Size(105, 17)
        Me._lblTelNum_4.TabIndex = 0
        Me._lblTelNum_4.Text = "通報先の電話番号"
        '
        '_Frame2_3
        '
        Me._Frame2_3.BackColor = System.Drawing.SystemColors.Control
        Me._Frame2_3.Controls.Add(Me.chkTeihuku_3)
        Me._Frame2_3.Controls.Add(Me.chkZenOrTei_3)
        Me._Frame2_3.Controls.Add(Me.chkIN8_3)
        Me._Frame2_3.Controls.Add(Me.chkIN7_3)
        Me._Frame2_3.Controls.Add(Me.chkIN6_3)
        Me._Frame2_3.Controls.Add(Me.chkIN5_3)
        Me._Frame2_3.Controls.Add(Me.chkIN4_3)
        Me._Frame2_3.Controls.Add(Me.chkIN3_3)
        Me._Frame2_3.Controls.Add(Me.chkIN2_3)
        Me._Frame2_3.Controls.Add(Me.chkIN1_3)
        Me._Frame2_3.Controls.Add(Me._txtTelNum_3)
        Me._Frame2_3.Controls.Add(Me._lblTelNum_3)
        Me._Frame2_3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Frame2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame2_3.Location = New System.Drawing.Point(9, 300)
        Me._Frame2_3.Name = "_Frame2_3"
        Me._Frame2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_3.Size = New System.Drawing.Size(377, 101)
        Me._Frame2_3.TabIndex = 8
        Me._Frame2_3.TabStop = False
        Me._Frame2_3.Text = "通報先３"
        '
        'chkTeihuku_3
        '
        Me.chkTeihuku_3.AutoSize = True
        Me.chkTeihuku_3.Checked = True
        Me.chkTeihuku_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTeihuku_3.Location = New System.Drawing.Point(300, 68)
        Me.chkTeihuku_3.Name = "chkTeihuku_3"
        Me.chkTeihuku_3.Size = New System.Drawing.Size(72, 16)
        Me.chkTeihuku_3.TabIndex = 3
        Me.chkTeihuku_3.Text = "停電復電"
        Me.chkTeihuku_3.UseVisualStyleBackColor = True
        '
        'chkZenOrTei_3
        '
        Me.chkZenOrTei_3.AutoSize = True
        Me.chkZenOrTei_3.Checked = True
        Me.chkZenOrTei_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkZenOrTei_3.Location = New System.Drawing.Point(227, 68)
        Me.chkZenOrTei_3.Name = "chkZenOrTei_3"
        Me.chkZenOrTei_3.Size = New System.Drawing.Size(60, 16)
        Me.chkZenOrTei_3.TabIndex = 3
        Me.chkZenOrTei_3.Text = "全解除"
        Me.chkZenOrTei_3.UseVisualStyleBackColor = True
        '
        'chkIN8_3
        '
        Me.chkIN8_3.AutoSize = True
        Me.chkIN8_3.Checked = True
        Me.chkIN8_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN8_3.Location = New System.Drawing.Point(154, 68)
        Me.chkIN8_3.Name = "chkIN8_3"
        Me.chkIN8_3.Size = New System.Drawing.Size(54, 16)
        Me.chkIN8_3.TabIndex = 3
        Me.chkIN8_3.Text = "入力8"
        Me.chkIN8_3.UseVisualStyleBackColor = True
        '
        'chkIN7_3
        '
        Me.chkIN7_3.AutoSize = True
        Me.chkIN7_3.Checked = True
        Me.chkIN7_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN7_3.Location = New System.Drawing.Point(81, 68)
        Me.chkIN7_3.Name = "chkIN7_3"
        Me.chkIN7_3.Size = New System.Drawing.Size(54, 16)
        Me.chkIN7_3.TabIndex = 3
        Me.chkIN7_3.Text = "入力7"
        Me.chkIN7_3.UseVisualStyleBackColor = True
        '
        'chkIN6_3
        '
        Me.chkIN6_3.AutoSize = True
        Me.chkIN6_3.Checked = True
        Me.chkIN6_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN6_3.Location = New System.Drawing.Point(8, 68)
        Me.chkIN6_3.Name = "chkIN6_3"
        Me.chkIN6_3.Size = New System.Drawing.Size(54, 16)
        Me.chkIN6_3.TabIndex = 3
        Me.chkIN6_3.Text = "入力6"
        Me.chkIN6_3.UseVisualStyleBackColor = True
        '
        'chkIN5_3
        '
        Me.chkIN5_3.AutoSize = True
        Me.chkIN5_3.Checked = True
        Me.chkIN5_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN5_3.Location = New System.Drawing.Point(300, 47)
        Me.chkIN5_3.Name = "chkIN5_3"
        Me.chkIN5_3.Size = New System.Drawing.Size(54, 16)
        Me.chkIN5_3.TabIndex = 3
        Me.chkIN5_3.Text = "入力5"
        Me.chkIN5_3.UseVisualStyleBackColor = True
        '
        'chkIN4_3
        '
        Me.chkIN4_3.AutoSize = True
        Me.chkIN4_3.Checked = True
        Me.chkIN4_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN4_3.Location = New System.Drawing.Point(227, 47)
        Me.chkIN4_3.Name = "chkIN4_3"
        Me.chkIN4_3.Size = New System.Drawing.Size(54, 16)
        Me.chkIN4_3.TabIndex = 3
        Me.chkIN4_3.Text = "入力4"
        Me.chkIN4_3.UseVisualStyleBackColor = True
        '
        'chkIN3_3
        '
        Me.chkIN3_3.AutoSize = True
        Me.chkIN3_3.Checked = True
        Me.chkIN3_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN3_3.Location = New System.Drawing.Point(154, 47)
        Me.chkIN3_3.Name = "chkIN3_3"
        Me.chkIN3_3.Size = New System.Drawing.Size(54, 16)
        Me.chkIN3_3.TabIndex = 3
        Me.chkIN3_3.Text = "入力3"
        Me.chkIN3_3.UseVisualStyleBackColor = True
        '
        'chkIN2_3
        '
        Me.chkIN2_3.AutoSize = True
        Me.chkIN2_3.Checked = True
        Me.chkIN2_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN2_3.Location = New System.Drawing.Point(81, 47)
        Me.chkIN2_3.Name = "chkIN2_3"
        Me.chkIN2_3.Size = New System.Drawing.Size(54, 16)
        Me.chkIN2_3.TabIndex = 3
        Me.chkIN2_3.Text = "入力2"
        Me.chkIN2_3.UseVisualStyleBackColor = True
        '
        'chkIN1_3
        '
        Me.chkIN1_3.AutoSize = True
        Me.chkIN1_3.Checked = True
        Me.chkIN1_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN1_3.Location = New System.Drawing.Point(8, 47)
        Me.chkIN1_3.Name = "chkIN1_3"
        Me.chkIN1_3.Size = New System.Drawing.Size(54, 16)
        Me.chkIN1_3.TabIndex = 3
        Me.chkIN1_3.Text = "入力1"
        Me.chkIN1_3.UseVisualStyleBackColor = True
        '
        '_txtTelNum_3
        '
        Me._txtTelNum_3.AcceptsReturn = True
        Me._txtTelNum_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtTelNum_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTelNum_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtTelNum_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtTelNum_3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._txtTelNum_3.Location = New System.Drawing.Point(106, 16)
        Me._txtTelNum_3.MaxLength = 14
        Me._txtTelNum_3.Name = "_txtTelNum_3"
        Me._txtTelNum_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTelNum_3.Size = New System.Drawing.Size(153, 19)
        Me._txtTelNum_3.TabIndex = 1
        Me._txtTelNum_3.Text = "123456789012345678901234"
        '
        '_lblTelNum_3
        '
        Me._lblTelNum_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblTelNum_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTelNum_3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblTelNum_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblTelNum_3.Location = New System.Drawing.Point(8, 18)
        Me._lblTelNum_3.Name = "_lblTelNum_3"
        Me._lblTelNum_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTelNum_3.Size = New System.Drawing.Size(105, 17)
        Me._lblTelNum_3.TabIndex = 0
        Me._lblTelNum_3.Text = "通報先の電話番号"
        '
        '_Frame2_1
        '
        Me._Frame2_1.BackColor = System.Drawing.SystemColors.Control
        Me._Frame2_1.Controls.Add(Me.chkTeihuku_1)
        Me._Frame2_1.Controls.Add(Me.chkZenOrTei_1)
        Me._Frame2_1.Controls.Add(Me.chkIN8_1)
        Me._Frame2_1.Controls.Add(Me.chkIN7_1)
        Me._Frame2_1.Controls.Add(Me.chkIN6_1)
        Me._Frame2_1.Controls.Add(Me.chkIN5_1)
        Me._Frame2_1.Controls.Add(Me.chkIN4_1)
        Me._Frame2_1.Controls.Add(Me.chkIN3_1)
        Me._Frame2_1.Controls.Add(Me.chkIN2_1)
        Me._Frame2_1.Controls.Add(Me.chkIN1_1)
        Me._Frame2_1.Controls.Add(Me._txtTelNum_1)
        Me._Frame2_1.Controls.Add(Me._lblTelNum_1)
        Me._Frame2_1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Frame2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame2_1.Location = New System.Drawing.Point(9, 92)
        Me._Frame2_1.Name = "_Frame2_1"
        Me._Frame2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_1.Size = New System.Drawing.Size(377, 101)
        Me._Frame2_1.TabIndex = 6
        Me._Frame2_1.TabStop = False
        Me._Frame2_1.Text = "通報先１"
        '
        'chkTeihuku_1
        '
        Me.chkTeihuku_1.AutoSize = True
        Me.chkTeihuku_1.Checked = True
        Me.chkTeihuku_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTeihuku_1.Location = New System.Drawing.Point(300, 68)
        Me.chkTeihuku_1.Name = "chkTeihuku_1"
        Me.chkTeihuku_1.Size = New System.Drawing.Size(72, 16)
        Me.chkTeihuku_1.TabIndex = 1
        Me.chkTeihuku_1.Text = "停電復電"
        Me.chkTeihuku_1.UseVisualStyleBackColor = True
        '
        'chkZenOrTei_1
        '
        Me.chkZenOrTei_1.AutoSize = True
        Me.chkZenOrTei_1.Checked = True
        Me.chkZenOrTei_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkZenOrTei_1.Location = New System.Drawing.Point(227, 68)
        Me.chkZenOrTei_1.Name = "chkZenOrTei_1"
        Me.chkZenOrTei_1.Size = New System.Drawing.Size(60, 16)
        Me.chkZenOrTei_1.TabIndex = 1
        Me.chkZenOrTei_1.Text = "全解除"
        Me.chkZenOrTei_1.UseVisualStyleBackColor = True
        '
        'chkIN8_1
        '
        Me.chkIN8_1.AutoSize = True
        Me.chkIN8_1.Checked = True
        Me.chkIN8_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN8_1.Location = New System.Drawing.Point(154, 68)
        Me.chkIN8_1.Name = "chkIN8_1"
        Me.chkIN8_1.Size = New System.Drawing.Size(54, 16)
        Me.chkIN8_1.TabIndex = 1
        Me.chkIN8_1.Text = "入力8"
        Me.chkIN8_1.UseVisualStyleBackColor = True
        '
        'chkIN7_1
        '
        Me.chkIN7_1.AutoSize = True
        Me.chkIN7_1.Checked = True
        Me.chkIN7_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN7_1.Location = New System.Drawing.Point(81, 68)
        Me.chkIN7_1.Name = "chkIN7_1"
        Me.chkIN7_1.Size = New System.Drawing.Size(54, 16)
        Me.chkIN7_1.TabIndex = 1
        Me.chkIN7_1.Text = "入力7"
        Me.chkIN7_1.UseVisualStyleBackColor = True
        '
        'chkIN6_1
        '
        Me.chkIN6_1.AutoSize = True
        Me.chkIN6_1.Checked = True
        Me.chkIN6_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN6_1.Location = New System.Drawing.Point(8, 68)
        Me.chkIN6_1.Name = "chkIN6_1"
        Me.chkIN6_1.Size = New System.Drawing.Size(54, 16)
        Me.chkIN6_1.TabIndex = 1
        Me.chkIN6_1.Text = "入力6"
        Me.chkIN6_1.UseVisualStyleBackColor = True
        '
        'chkIN5_1
        '
        Me.chkIN5_1.AutoSize = True
        Me.chkIN5_1.Checked = True
        Me.chkIN5_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN5_1.Location = New System.Drawing.Point(300, 47)
        Me.chkIN5_1.Name = "chkIN5_1"
        Me.chkIN5_1.Size = New System.Drawing.Size(54, 16)
        Me.chkIN5_1.TabIndex = 1
        Me.chkIN5_1.Text = "入力5"
        Me.chkIN5_1.UseVisualStyleBackColor = True
        '
        'chkIN3_1
        '
        Me.chkIN3_1.AutoSize = True
        Me.chkIN3_1.Checked = True
        Me.chkIN3_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN3_1.Location = New System.Drawing.Point(154, 47)
        Me.chkIN3_1.Name = "chkIN3_1"
        Me.chkIN3_1.Size = New System.Drawing.Size(54, 16)
        Me.chkIN3_1.TabIndex = 1
        Me.chkIN3_1.Text = "入力3"
        Me.chkIN3_1.UseVisualStyleBackColor = True
        '
        'chkIN2_1
        '
        Me.chkIN2_1.AutoSize = True
        Me.chkIN2_1.Checked = True
        Me.chkIN2_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN2_1.Location = New System.Drawing.Point(81, 47)
        Me.chkIN2_1.Name = "chkIN2_1"
        Me.chkIN2_1.Size = New System.Drawing.Size(54, 16)
        Me.chkIN2_1.TabIndex = 1
        Me.chkIN2_1.Text = "入力2"
        Me.chkIN2_1.UseVisualStyleBackColor = True
        '
        'chkIN1_1
        '
        Me.chkIN1_1.AutoSize = True
        Me.chkIN1_1.Checked = True
        Me.chkIN1_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIN1_1.Location = New System.Drawing.Point(8, 47)
        Me.chkIN1_1.Name = "chkIN1_1"
        Me.chkIN1_1.Size = New System.Drawing.Size(54, 16)
        Me.chkIN1_1.TabIndex = 1
        Me.chkIN1_1.Text = "入力1"
        Me.chkIN1_1.UseVisualStyleBackColor = True
        '
        '_txtTelNum_1
        '
        Me._txtTelNum_1.AcceptsReturn = True
        Me._txtTelNum_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtTelNum_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTelNum_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._txtTelNum_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtTelNum_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._txtTelNum_1.Location = New System.Drawing.Point(106, 16)
        Me._txtTelNum_1.MaxLength = 14
        Me._txtTelNum_1.Name = "_txtTelNum_1"
        Me._txtTelNum_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTelNum_1.Size = New System.Drawing.Size(153, 19)
        Me._txtTelNum_1.TabIndex = 1
        Me._txtTelNum_1.Text = "123456789012345678901234"
        '
        '_lblTelNum_1
        '
        Me._lblTelNum_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblTelNum_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTelNum_1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblTelNum_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblTelNum_1.Location = New System.Drawing.Point(8, 18)
        Me._lblTelNum_1.Name = "_lblTelNum_1"
        Me._lblTelNum_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTelNum_1.Size = New System.Drawing.Size(105, 17)
        Me._lblTelNum_1.TabIndex = 0
        Me._lblTelNum_1.Text = "通報先の電話番号"
        '
        '_cmdCenter_5
        '
        Me._cmdCenter_5.BackColor = System.Drawing.SystemColors.Control
        Me._cmdCenter_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdCenter_5.Enabled = False
        Me._cmdCenter_5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdCenter_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdCenter_5.Location = New System.Drawing.Point(477, 192)
        Me._cmdCenter_5.Name = "_cmdCenter_5"
        Me._cmdCenter_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdCenter_5.Size = New System.Drawing.Size(97, 21)
        Me._cmdCenter_5.TabIndex = 12
        Me._cmdCenter_5.Text = "携帯ﾒｰﾙｾﾝﾀｰ..."
        Me._cmdCenter_5.UseVisualStyleBackColor = False
        Me._cmdCenter_5.Visible = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(759, 311)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(33, 17)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = ")"
        '
        '_Picture1_2
        '
        Me._Picture1_2.BackColor = System.Drawing.SystemColors.Control
        Me._Picture1_2.Controls.Add(Me.lblMessInfo)
        Me._Picture1_2.Controls.Add(Me.lblNoKaijo)
        Me._Picture1_2.Controls.Add(Me.lblNoHassei)
        Me._Picture1_2.Controls.Add(Me.lblNoSyozaiti)
        Me._Picture1_2.Controls.Add(Me.txtKaijo)
        Me._Picture1_2.Controls.Add(Me.txtHassei)
        Me._Picture1_2.Controls.Add(Me.txtSyozaiti)
        Me._Picture1_2.Controls.Add(Me.lblKaijo)
        Me._Picture1_2.Controls.Add(Me.lblHassei)
        Me._Picture1_2.Controls.Add(Me.lblSyozaiti)
        Me._Picture1_2.Controls.Add(Me._txtMessage_12)
        Me._Picture1_2.Controls.Add(Me._txtMessage_11)
        Me._Picture1_2.Controls.Add(Me._txtMessage_10)
        Me._Picture1_2.Controls.Add(Me._txtMessage_9)
        Me._Picture1_2.Controls.Add(Me._txtMessage_8)
        Me._Picture1_2.Controls.Add(Me._txtMessage_7)
        Me._Picture1_2.Controls.Add(Me._txtMessage_6)
        Me._Picture1_2.Controls.Add(Me._txtMessage_5)
        Me._Picture1_2.Controls.Add(Me._txtMessage_4)
        Me._Picture1_2.Controls.Add(Me._txtMessage_3)
        Me._Picture1_2.Controls.Add(Me._txtMessage_2)
        Me._Picture1_2.Controls.Add(Me._txtMessage_1)
        Me._Picture1_2.Controls.Add(Me._lblMojiSuu_12)
        Me._Picture1_2.Controls.Add(Me._lblMes_12)
        Me._Picture1_2.Controls.Add(Me.lblLimitHelp)
        Me._Picture1_2.Controls.Add(Me.Label1)
        Me._Picture1_2.Controls.Add(Me._lblMojiSuu_11)
        Me._Picture1_2.Controls.Add(Me._lblMojiSuu_10)
        Me._Picture1_2.Controls.Add(Me._lblMojiSuu_9)
        Me._Picture1_2.Controls.Add(Me._lblMojiSuu_8)
        Me._Picture1_2.Controls.Add(Me._lblMojiSuu_7)
        Me._Picture1_2.Controls.Add(Me._lblMojiSuu_6)
        Me._Picture1_2.Controls.Add(Me._lblMojiSuu_5)
        Me._Picture1_2.Controls.Add(Me._lblMojiSuu_4)
        Me._Picture1_2.Controls.Add(Me._lblMojiSuu_3)
        Me._Picture1_2.Controls.Add(Me._lblMojiSuu_2)
        Me._Picture1_2.Controls.Add(Me._lblMojiSuu_1)
        Me._Picture1_2.Controls.Add(Me._Label2_12)
        Me._Picture1_2.Controls.Add(Me._lblMes_11)
        Me._Picture1_2.Controls.Add(Me._lblMes_10)
        Me._Picture1_2.Controls.Add(Me._lblMes_9)
        Me._Picture1_2.Controls.Add(Me._lblMes_8)
        Me._Picture1_2.Controls.Add(Me._lblMes_7)
        Me._Picture1_2.Controls.Add(Me._lblMes_6)
        Me._Picture1_2.Controls.Add(Me._lblMes_5)
        Me._Picture1_2.Controls.Add(Me._lblMes_4)
        Me._Picture1_2.Controls.Add(Me._lblMes_3)
        Me._Picture1_2.Controls.Add(Me._lblMes_2)
        Me._Picture1_2.Controls.Add(Me._lblMes_1)
        Me._Picture1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Picture1_2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Picture1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Picture1_2.Location = New System.Drawing.Point(8, 119)
        Me._Picture1_2.Name = "_Picture1_2"
        Me._Picture1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Picture1_2.Size = New System.Drawing.Size(777, 417)
        Me._Picture1_2.TabIndex = 4
        '
        'lblMessInfo
        '
        Me.lblMessInfo.ForeColor = System.Drawing.Color.Blue
        Me.lblMessInfo.Location = New System.Drawing.Point(9, 14)
        Me.lblMessInfo.Name = "lblMessInfo"
        Me.lblMessInfo.Size = New System.Drawing.Size(676, 38)
        Me.lblMessInfo.TabIndex = 0
        Me.lblMessInfo.Text = "Label25"
        '
        'lblNoKaijo
        '
        Me.lblNoKaijo.BackColor = System.Drawing.SystemColors.Control
        Me.lblNoKaijo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNoKaijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNoKaijo.Location = New System.Drawing.Point(731, 91)
        Me.lblNoKaijo.Name = "lblNoKaijo"
        Me.lblNoKaijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNoKaijo.Size = New System.Drawing.Size(25, 17)
        Me.lblNoKaijo.TabIndex = 7
        Me.lblNoKaijo.Text = "0"
        Me.lblNoKaijo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNoHassei
        '
        Me.lblNoHassei.BackColor = System.Drawing.SystemColors.Control
        Me.lblNoHassei.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNoHassei.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNoHassei.Location = New System.Drawing.Point(731, 67)
        Me.lblNoHassei.Name = "lblNoHassei"
        Me.lblNoHassei.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNoHassei.Size = New System.Drawing.Size(25, 17)
        Me.lblNoHassei.TabIndex = 4
        Me.lblNoHassei.Text = "0"
        Me.lblNoHassei.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNoSyozaiti
        '
        Me.lblNoSyozaiti.BackColor = System.Drawing.SystemColors.Control
        Me.lblNoSyozaiti.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNoSyozaiti.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNoSyozaiti.Location = New System.Drawing.Point(731, 115)
        Me.lblNoSyozaiti.Name = "lblNoSyozaiti"
        Me.lblNoSyozaiti.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNoSyozaiti.Size = New System.Drawing.Size(25, 17)
        Me.lblNoSyozaiti.TabIndex = 10
        Me.lblNoSyozaiti.Text = "0"
        Me.lblNoSyozaiti.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtKaijo
        '
        Me.txtKaijo.AcceptsReturn = True
        Me.txtKaijo.BackColor = System.Drawing.SystemColors.Window
        Me.txtKaijo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKaijo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKaijo.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKaijo.Location = New System.Drawing.Point(107, 91)
        Me.txtKaijo.MaxLength = 8
        Me.txtKaijo.Name = "txtKaijo"
        Me.txtKaijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKaijo.Size = New System.Drawing.Size(162, 19)
        Me.txtKaijo.TabIndex = 6
        '
        'txtHassei
        '
        Me.txtHassei.AcceptsReturn = True
        Me.txtHassei.BackColor = System.Drawing.SystemColors.Window
        Me.txtHassei.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHassei.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHassei.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtHassei.Location = New System.Drawing.Point(107, 67)
        Me.txtHassei.MaxLength = 8
        Me.txtHassei.Name = "txtHassei"
        Me.txtHassei.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHassei.Size = New System.Drawing.Size(162, 19)
        Me.txtHassei.TabIndex = 3
        '
        'txtSyozaiti
        '
        Me.txtSyozaiti.AcceptsReturn = True
        Me.txtSyozaiti.BackColor = System.Drawing.SystemColors.Window
        Me.txtSyozaiti.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSyozaiti.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSyozaiti.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSyozaiti.Location = New System.Drawing.Point(107, 115)
        Me.txtSyozaiti.MaxLength = 25
        Me.txtSyozaiti.Name = "txtSyozaiti"
        Me.txtSyozaiti.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSyozaiti.Size = New System.Drawing.Size(358, 19)
        Me.txtSyozaiti.TabIndex = 9
        '
        'lblKaijo
        '
        Me.lblKaijo.AutoSize = True
        Me.lblKaijo.Location = New System.Drawing.Point(9, 91)
        Me.lblKaijo.Name = "lblKaijo"
        Me.lblKaijo.Size = New System.Drawing.Size(89, 12)
        Me.lblKaijo.TabIndex = 5
        Me.lblKaijo.Text = "警報解除ヘッダー"
        '
        'lblHassei
        '
        Me.lblHassei.AutoSize = True
        Me.lblHassei.Location = New System.Drawing.Point(9, 67)
        Me.lblHassei.Name = "lblHassei"
        Me.lblHassei.Size = New System.Drawing.Size(89, 12)
        Me.lblHassei.TabIndex = 2
        Me.lblHassei.Text = "警報発生ヘッダー"
        '
        'lblSyozaiti
        '
        Me.lblSyozaiti.AutoSize = True
        Me.lblSyozaiti.Location = New System.Drawing.Point(9, 115)
        Me.lblSyozaiti.Name = "lblSyozaiti"
        Me.lblSyozaiti.Size = New System.Drawing.Size(65, 12)
        Me.lblSyozaiti.TabIndex = 8
        Me.lblSyozaiti.Text = "所在地情報"
        '
        '_txtMessage_12
        '
        Me._txtMessage_12.AcceptsReturn = True
        Me._txtMessage_12.BackColor = System.Drawing.SystemColors.Window
        Me._txtMessage_12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMessage_12.Enabled = False
        Me._txtMessage_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtMessage_12.Location = New System.Drawing.Point(67, 395)
        Me._txtMessage_12.MaxLength = 0
        Me._txtMessage_12.Name = "_txtMessage_12"
        Me._txtMessage_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMessage_12.Size = New System.Drawing.Size(609, 19)
        Me._txtMessage_12.TabIndex = 45
        Me._txtMessage_12.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
        Me._txtMessage_12.Visible = False
        '
        '_txtMessage_11
        '
        Me._txtMessage_11.AcceptsReturn = True
        Me._txtMessage_11.BackColor = System.Drawing.SystemColors.Window
        Me._txtMessage_11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMessage_11.Enabled = False
        Me._txtMessage_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtMessage_11.Location = New System.Drawing.Point(64, 386)
        Me._txtMessage_11.MaxLength = 30
        Me._txtMessage_11.Name = "_txtMessage_11"
        Me._txtMessage_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMessage_11.Size = New System.Drawing.Size(609, 19)
        Me._txtMessage_11.TabIndex = 42
        Me._txtMessage_11.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
        Me._txtMessage_11.Visible = False
        '
        '_txtMessage_10
        '
        Me._txtMessage_10.AcceptsReturn = True
        Me._txtMessage_10.BackColor = System.Drawing.SystemColors.Window
        Me._txtMessage_10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMessage_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtMessage_10.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._txtMessage_10.Location = New System.Drawing.Point(107, 366)
        Me._txtMessage_10.MaxLength = 30
        Me._txtMessage_10.Name = "_txtMessage_10"
        Me._txtMessage_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMessage_10.Size = New System.Drawing.Size(609, 19)
        Me._txtMessage_10.TabIndex = 39
        Me._txtMessage_10.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
        '
        '_txtMessage_9
        '
        Me._txtMessage_9.AcceptsReturn = True
        Me._txtMessage_9.BackColor = System.Drawing.SystemColors.Window
        Me._txtMessage_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMessage_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtMessage_9.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._txtMessage_9.Location = New System.Drawing.Point(107, 342)
        Me._txtMessage_9.MaxLength = 30
        Me._txtMessage_9.Name = "_txtMessage_9"
        Me._txtMessage_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMessage_9.Size = New System.Drawing.Size(609, 19)
        Me._txtMessage_9.TabIndex = 36
        Me._txtMessage_9.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
        '
        '_txtMessage_8
        '
        Me._txtMessage_8.AcceptsReturn = True
        Me._txtMessage_8.BackColor = System.Drawing.SystemColors.Window
        Me._txtMessage_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMessage_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtMessage_8.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._txtMessage_8.Location = New System.Drawing.Point(107, 318)
        Me._txtMessage_8.MaxLength = 30
        Me._txtMessage_8.Name = "_txtMessage_8"
        Me._txtMessage_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMessage_8.Size = New System.Drawing.Size(609, 19)
        Me._txtMessage_8.TabIndex = 33
        Me._txtMessage_8.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
        '
        '_txtMessage_7
        '
        Me._txtMessage_7.AcceptsReturn = True
        Me._txtMessage_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtMessage_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMessage_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtMessage_7.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._txtMessage_7.Location = New System.Drawing.Point(107, 294)
        Me._txtMessage_7.MaxLength = 30
        Me._txtMessage_7.Name = "_txtMessage_7"
        Me._txtMessage_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMessage_7.Size = New System.Drawing.Size(609, 19)
        Me._txtMessage_7.TabIndex = 30
        Me._txtMessage_7.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
        '
        '_txtMessage_6
        '
        Me._txtMessage_6.AcceptsReturn = True
        Me._txtMessage_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtMessage_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMessage_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtMessage_6.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._txtMessage_6.Location = New System.Drawing.Point(107, 270)
        Me._txtMessage_6.MaxLength = 30
        Me._txtMessage_6.Name = "_txtMessage_6"
        Me._txtMessage_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMessage_6.Size = New System.Drawing.Size(609, 19)
        Me._txtMessage_6.TabIndex = 27
        Me._txtMessage_6.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
        '
        '_txtMessage_5
        '
        Me._txtMessage_5.AcceptsReturn = True
        Me._txtMessage_5.BackColor = System.Drawing.SystemColors.Window
        Me._txtMessage_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMessage_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtMessage_5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._txtMessage_5.Location = New System.Drawing.Point(107, 246)
        Me._txtMessage_5.MaxLength = 30
        Me._txtMessage_5.Name = "_txtMessage_5"
        Me._txtMessage_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMessage_5.Size = New System.Drawing.Size(609, 19)
        Me._txtMessage_5.TabIndex = 24
        Me._txtMessage_5.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
        '
        '_txtMessage_4
        '
        Me._txtMessage_4.AcceptsReturn = True
        Me._txtMessage_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtMessage_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMessage_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtMessage_4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._txtMessage_4.Location = New System.Drawing.Point(107, 222)
        Me._txtMessage_4.MaxLength = 30
        Me._txtMessage_4.Name = "_txtMessage_4"
        Me._txtMessage_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMessage_4.Size = New System.Drawing.Size(609, 19)
        Me._txtMessage_4.TabIndex = 21
        Me._txtMessage_4.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
        '
        '_txtMessage_3
        '
        Me._txtMessage_3.AcceptsReturn = True
        Me._txtMessage_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtMessage_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMessage_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtMessage_3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._txtMessage_3.Location = New System.Drawing.Point(107, 198)
        Me._txtMessage_3.MaxLength = 30
        Me._txtMessage_3.Name = "_txtMessage_3"
        Me._txtMessage_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMessage_3.Size = New System.Drawing.Size(609, 19)
        Me._txtMessage_3.TabIndex = 18
        Me._txtMessage_3.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
        '
        '_txtMessage_2
        '
        Me._txtMessage_2.AcceptsReturn = True
        Me._txtMessage_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtMessage_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMessage_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtMessage_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._txtMessage_2.Location = New System.Drawing.Point(107, 174)
        Me._txtMessage_2.MaxLength = 30
        Me._txtMessage_2.Name = "_txtMessage_2"
        Me._txtMessage_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMessage_2.Size = New System.Drawing.Size(609, 19)
        Me._txtMessage_2.TabIndex = 15
        Me._txtMessage_2.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
        '
        '_txtMessage_1
        '
        Me._txtMessage_1.AcceptsReturn = True
        Me._txtMessage_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtMessage_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMessage_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtMessage_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._txtMessage_1.Location = New System.Drawing.Point(107, 150)
        Me._txtMessage_1.MaxLength = 30
        Me._txtMessage_1.Name = "_txtMessage_1"
        Me._txtMessage_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMessage_1.Size = New System.Drawing.Size(609, 19)
        Me._txtMessage_1.TabIndex = 12
        Me._txtMessage_1.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０"
        '
        '_lblMojiSuu_12
        '
        Me._lblMojiSuu_12.BackColor = System.Drawing.SystemColors.Control
        Me._lblMojiSuu_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMojiSuu_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMojiSuu_12.Location = New System.Drawing.Point(724, 392)
        Me._lblMojiSuu_12.Name = "_lblMojiSuu_12"
        Me._lblMojiSuu_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMojiSuu_12.Size = New System.Drawing.Size(25, 17)
        Me._lblMojiSuu_12.TabIndex = 46
        Me._lblMojiSuu_12.Text = "50"
        Me._lblMojiSuu_12.Visible = False
        '
        '_lblMes_12
        '
        Me._lblMes_12.BackColor = System.Drawing.SystemColors.Control
        Me._lblMes_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMes_12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblMes_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMes_12.Location = New System.Drawing.Point(7, 395)
        Me._lblMes_12.Name = "_lblMes_12"
        Me._lblMes_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMes_12.Size = New System.Drawing.Size(65, 17)
        Me._lblMes_12.TabIndex = 44
        Me._lblMes_12.Text = "定期通報"
        Me._lblMes_12.Visible = False
        '
        'lblLimitHelp
        '
        Me.lblLimitHelp.BackColor = System.Drawing.SystemColors.Control
        Me.lblLimitHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLimitHelp.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblLimitHelp.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblLimitHelp.Location = New System.Drawing.Point(366, 404)
        Me.lblLimitHelp.Name = "lblLimitHelp"
        Me.lblLimitHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLimitHelp.Size = New System.Drawing.Size(393, 57)
        Me.lblLimitHelp.TabIndex = 48
        Me.lblLimitHelp.Text = "Label5"
        Me.lblLimitHelp.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(401, 392)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(73, 17)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "文字の種類"
        Me.Label1.Visible = False
        '
        '_lblMojiSuu_11
        '
        Me._lblMojiSuu_11.BackColor = System.Drawing.SystemColors.Control
        Me._lblMojiSuu_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMojiSuu_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMojiSuu_11.Location = New System.Drawing.Point(716, 384)
        Me._lblMojiSuu_11.Name = "_lblMojiSuu_11"
        Me._lblMojiSuu_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMojiSuu_11.Size = New System.Drawing.Size(25, 17)
        Me._lblMojiSuu_11.TabIndex = 43
        Me._lblMojiSuu_11.Text = "50"
        Me._lblMojiSuu_11.Visible = False
        '
        '_lblMojiSuu_10
        '
        Me._lblMojiSuu_10.BackColor = System.Drawing.SystemColors.Control
        Me._lblMojiSuu_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMojiSuu_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMojiSuu_10.Location = New System.Drawing.Point(731, 366)
        Me._lblMojiSuu_10.Name = "_lblMojiSuu_10"
        Me._lblMojiSuu_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMojiSuu_10.Size = New System.Drawing.Size(25, 17)
        Me._lblMojiSuu_10.TabIndex = 40
        Me._lblMojiSuu_10.Text = "50"
        Me._lblMojiSuu_10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_lblMojiSuu_9
        '
        Me._lblMojiSuu_9.BackColor = System.Drawing.SystemColors.Control
        Me._lblMojiSuu_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMojiSuu_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMojiSuu_9.Location = New System.Drawing.Point(731, 342)
        Me._lblMojiSuu_9.Name = "_lblMojiSuu_9"
        Me._lblMojiSuu_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMojiSuu_9.Size = New System.Drawing.Size(25, 17)
        Me._lblMojiSuu_9.TabIndex = 37
        Me._lblMojiSuu_9.Text = "50"
        Me._lblMojiSuu_9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_lblMojiSuu_8
        '
        Me._lblMojiSuu_8.BackColor = System.Drawing.SystemColors.Control
        Me._lblMojiSuu_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMojiSuu_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMojiSuu_8.Location = New System.Drawing.Point(731, 318)
        Me._lblMojiSuu_8.Name = "_lblMojiSuu_8"
        Me._lblMojiSuu_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMojiSuu_8.Size = New System.Drawing.Size(25, 17)
        Me._lblMojiSuu_8.TabIndex = 34
        Me._lblMojiSuu_8.Text = "50"
        Me._lblMojiSuu_8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_lblMojiSuu_7
        '
        Me._lblMojiSuu_7.BackColor = System.Drawing.SystemColors.Control
        Me._lblMojiSuu_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMojiSuu_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMojiSuu_7.Location = New System.Drawing.Point(731, 294)
        Me._lblMojiSuu_7.Name = "_lblMojiSuu_7"
        Me._lblMojiSuu_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMojiSuu_7.Size = New System.Drawing.Size(25, 17)
        Me._lblMojiSuu_7.TabIndex = 31
        Me._lblMojiSuu_7.Text = "50"
        Me._lblMojiSuu_7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_lblMojiSuu_6
        '
        Me._lblMojiSuu_6.BackColor = System.Drawing.SystemColors.Control
        Me._lblMojiSuu_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMojiSuu_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMojiSuu_6.Location = New System.Drawing.Point(731, 270)
        Me._lblMojiSuu_6.Name = "_lblMojiSuu_6"
        Me._lblMojiSuu_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMojiSuu_6.Size = New System.Drawing.Size(25, 17)
        Me._lblMojiSuu_6.TabIndex = 28
        Me._lblMojiSuu_6.Text = "50"
        Me._lblMojiSuu_6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_lblMojiSuu_5
        '
        Me._lblMojiSuu_5.BackColor = System.Drawing.SystemColors.Control
        Me._lblMojiSuu_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMojiSuu_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMojiSuu_5.Location = New System.Drawing.Point(731, 246)
        Me._lblMojiSuu_5.Name = "_lblMojiSuu_5"
        Me._lblMojiSuu_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMojiSuu_5.Size = New System.Drawing.Size(25, 17)
        Me._lblMojiSuu_5.TabIndex = 25
        Me._lblMojiSuu_5.Text = "50"
        Me._lblMojiSuu_5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_lblMojiSuu_4
        '
        Me._lblMojiSuu_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblMojiSuu_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMojiSuu_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMojiSuu_4.Location = New System.Drawing.Point(731, 222)
        Me._lblMojiSuu_4.Name = "_lblMojiSuu_4"
        Me._lblMojiSuu_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMojiSuu_4.Size = New System.Drawing.Size(25, 17)
        Me._lblMojiSuu_4.TabIndex = 22
        Me._lblMojiSuu_4.Text = "50"
        Me._lblMojiSuu_4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_lblMojiSuu_3
        '
        Me._lblMojiSuu_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblMojiSuu_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMojiSuu_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMojiSuu_3.Location = New System.Drawing.Point(731, 198)
        Me._lblMojiSuu_3.Name = "_lblMojiSuu_3"
        Me._lblMojiSuu_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMojiSuu_3.Size = New System.Drawing.Size(25, 17)
        Me._lblMojiSuu_3.TabIndex = 19
        Me._lblMojiSuu_3.Text = "50"
        Me._lblMojiSuu_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_lblMojiSuu_2
        '
        Me._lblMojiSuu_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblMojiSuu_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMojiSuu_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMojiSuu_2.Location = New System.Drawing.Point(731, 174)
        Me._lblMojiSuu_2.Name = "_lblMojiSuu_2"
        Me._lblMojiSuu_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMojiSuu_2.Size = New System.Drawing.Size(25, 17)
        Me._lblMojiSuu_2.TabIndex = 16
        Me._lblMojiSuu_2.Text = "50"
        Me._lblMojiSuu_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_lblMojiSuu_1
        '
        Me._lblMojiSuu_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblMojiSuu_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMojiSuu_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMojiSuu_1.Location = New System.Drawing.Point(731, 150)
        Me._lblMojiSuu_1.Name = "_lblMojiSuu_1"
        Me._lblMojiSuu_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMojiSuu_1.Size = New System.Drawing.Size(25, 17)
        Me._lblMojiSuu_1.TabIndex = 13
        Me._lblMojiSuu_1.Text = "50"
        Me._lblMojiSuu_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label2_12
        '
        Me._Label2_12.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label2_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_12.Location = New System.Drawing.Point(716, 40)
        Me._Label2_12.Name = "_Label2_12"
        Me._Label2_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_12.Size = New System.Drawing.Size(50, 17)
        Me._Label2_12.TabIndex = 1
        Me._Label2_12.Text = "文字数"
        Me._Label2_12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_lblMes_11
        '
        Me._lblMes_11.BackColor = System.Drawing.SystemColors.Control
        Me._lblMes_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMes_11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblMes_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMes_11.Location = New System.Drawing.Point(1, 386)
        Me._lblMes_11.Name = "_lblMes_11"
        Me._lblMes_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMes_11.Size = New System.Drawing.Size(65, 17)
        Me._lblMes_11.TabIndex = 41
        Me._lblMes_11.Text = "復電"
        Me._lblMes_11.Visible = False
        '
        '_lblMes_10
        '
        Me._lblMes_10.BackColor = System.Drawing.SystemColors.Control
        Me._lblMes_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMes_10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblMes_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMes_10.Location = New System.Drawing.Point(9, 366)
        Me._lblMes_10.Name = "_lblMes_10"
        Me._lblMes_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMes_10.Size = New System.Drawing.Size(65, 17)
        Me._lblMes_10.TabIndex = 38
        Me._lblMes_10.Text = "定期通報"
        '
        '_lblMes_9
        '
        Me._lblMes_9.BackColor = System.Drawing.SystemColors.Control
        Me._lblMes_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMes_9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblMes_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMes_9.Location = New System.Drawing.Point(9, 342)
        Me._lblMes_9.Name = "_lblMes_9"
        Me._lblMes_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMes_9.Size = New System.Drawing.Size(65, 17)
        Me._lblMes_9.TabIndex = 35
        Me._lblMes_9.Text = "停電・復電"
        '
        '_lblMes_8
        '
        Me._lblMes_8.BackColor = System.Drawing.SystemColors.Control
        Me._lblMes_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMes_8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblMes_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMes_8.Location = New System.Drawing.Point(9, 318)
        Me._lblMes_8.Name = "_lblMes_8"
        Me._lblMes_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMes_8.Size = New System.Drawing.Size(65, 17)
        Me._lblMes_8.TabIndex = 32
        Me._lblMes_8.Text = "入力８"
        '
        '_lblMes_7
        '
        Me._lblMes_7.BackColor = System.Drawing.SystemColors.Control
        Me._lblMes_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMes_7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblMes_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMes_7.Location = New System.Drawing.Point(9, 294)
        Me._lblMes_7.Name = "_lblMes_7"
        Me._lblMes_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMes_7.Size = New System.Drawing.Size(65, 17)
        Me._lblMes_7.TabIndex = 29
        Me._lblMes_7.Text = "入力７"
        '
        '_lblMes_6
        '
        Me._lblMes_6.BackColor = System.Drawing.SystemColors.Control
        Me._lblMes_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMes_6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblMes_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMes_6.Location = New System.Drawing.Point(9, 270)
        Me._lblMes_6.Name = "_lblMes_6"
        Me._lblMes_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMes_6.Size = New System.Drawing.Size(65, 17)
        Me._lblMes_6.TabIndex = 26
        Me._lblMes_6.Text = "入力６"
        '
        '_lblMes_5
        '
        Me._lblMes_5.BackColor = System.Drawing.SystemColors.Control
        Me._lblMes_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMes_5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblMes_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMes_5.Location = New System.Drawing.Point(9, 246)
        Me._lblMes_5.Name = "_lblMes_5"
        Me._lblMes_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMes_5.Size = New System.Drawing.Size(65, 17)
        Me._lblMes_5.TabIndex = 23
        Me._lblMes_5.Text = "入力５"
        '
        '_lblMes_4
        '
        Me._lblMes_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblMes_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMes_4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblMes_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMes_4.Location = New System.Drawing.Point(9, 222)
        Me._lblMes_4.Name = "_lblMes_4"
        Me._lblMes_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMes_4.Size = New System.Drawing.Size(65, 17)
        Me._lblMes_4.TabIndex = 20
        Me._lblMes_4.Text = "入力４"
        '
        '_lblMes_3
        '
        Me._lblMes_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblMes_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMes_3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblMes_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMes_3.Location = New System.Drawing.Point(9, 198)
        Me._lblMes_3.Name = "_lblMes_3"
        Me._lblMes_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMes_3.Size = New System.Drawing.Size(65, 17)
        Me._lblMes_3.TabIndex = 17
        Me._lblMes_3.Text = "入力３"
        '
        '_lblMes_2
        '
        Me._lblMes_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblMes_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMes_2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblMes_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMes_2.Location = New System.Drawing.Point(9, 174)
        Me._lblMes_2.Name = "_lblMes_2"
        Me._lblMes_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMes_2.Size = New System.Drawing.Size(65, 17)
        Me._lblMes_2.TabIndex = 14
        Me._lblMes_2.Text = "入力２"
        '
        '_lblMes_1
        '
        Me._lblMes_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblMes_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMes_1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblMes_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMes_1.Location = New System.Drawing.Point(9, 150)
        Me._lblMes_1.Name = "_lblMes_1"
        Me._lblMes_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMes_1.Size = New System.Drawing.Size(65, 17)
        Me._lblMes_1.TabIndex = 11
        Me._lblMes_1.Text = "入力１"
        '
        '_Picture1_1
        '
        Me._Picture1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Picture1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Picture1_1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Picture1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Picture1_1.Location = New System.Drawing.Point(8, 119)
        Me._Picture1_1.Name = "_Picture1_1"
        Me._Picture1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Picture1_1.Size = New System.Drawing.Size(777, 401)
        Me._Picture1_1.TabIndex = 0
        '
        'lblVersion
        '
        Me.lblVersion.BackColor = System.Drawing.SystemColors.Control
        Me.lblVersion.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVersion.Enabled = False
        Me.lblVersion.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVersion.Location = New System.Drawing.Point(664, 79)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVersion.Size = New System.Drawing.Size(129, 17)
        Me.lblVersion.TabIndex = 3
        Me.lblVersion.Text = "???"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblVersion.Visible = False
        '
        'lblProsessMsg
        '
        Me.lblProsessMsg.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblProsessMsg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblProsessMsg.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProsessMsg.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblProsessMsg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProsessMsg.Location = New System.Drawing.Point(0, 23)
        Me.lblProsessMsg.Name = "lblProsessMsg"
        Me.lblProsessMsg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProsessMsg.Size = New System.Drawing.Size(793, 73)
        Me.lblProsessMsg.TabIndex = 2
        Me.lblProsessMsg.Text = "Form_Loadで設定"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(0, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(793, 73)
        Me.Label4.TabIndex = 1
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuSendData, Me.mnuSelPort, Me.mnuHelp})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(794, 24)
        Me.MainMenu1.TabIndex = 0
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNewConfigFile, Me.mnuOpenConfigFile, Me.mnuOverwriteFile, Me.mnuMakeConfigFile, Me.mnuReadTransFile, Me.mnuEndOfApp})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(57, 20)
        Me.mnuFile.Text = "ﾌｧｲﾙ(&F)"
        '
        'mnuNewConfigFile
        '
        Me.mnuNewConfigFile.Name = "mnuNewConfigFile"
        Me.mnuNewConfigFile.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mnuNewConfigFile.Size = New System.Drawing.Size(228, 22)
        Me.mnuNewConfigFile.Text = "新規作成(&N)"
        '
        'mnuOpenConfigFile
        '
        Me.mnuOpenConfigFile.Name = "mnuOpenConfigFile"
        Me.mnuOpenConfigFile.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuOpenConfigFile.Size = New System.Drawing.Size(228, 22)
        Me.mnuOpenConfigFile.Text = "設定ファイルを開く(&O)..."
        '
        'mnuOverwriteFile
        '
        Me.mnuOverwriteFile.Name = "mnuOverwriteFile"
        Me.mnuOverwriteFile.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuOverwriteFile.Size = New System.Drawing.Size(228, 22)
        Me.mnuOverwriteFile.Text = "上書き保存(&S)"
        '
        'mnuMakeConfigFile
        '
        Me.mnuMakeConfigFile.Name = "mnuMakeConfigFile"
        Me.mnuMakeConfigFile.Size = New System.Drawing.Size(228, 22)
        Me.mnuMakeConfigFile.Text = "名前を付けて保存(&A)..."
        '
        'mnuReadTransFile
        '
        Me.mnuReadTransFile.Name = "mnuReadTransFile"
        Me.mnuReadTransFile.Size = New System.Drawing.Size(228, 22)
        Me.mnuReadTransFile.Text = "本体から設定を読み込む(&R)..."
        '
        'mnuEndOfApp
        '
        Me.mnuEndOfApp.Name = "mnuEndOfApp"
        Me.mnuEndOfApp.Size = New System.Drawing.Size(228, 22)
        Me.mnuEndOfApp.Text = "終了(&X)"
        '
        'mnuSendData
        '
        Me.mnuSendData.Name = "mnuSendData"
        Me.mnuSendData.Size = New System.Drawing.Size(116, 20)
        Me.mnuSendData.Text = "設定内容の転送(&R)"
        '
        'mnuSelPort
        '
        Me.mnuSelPort.Name = "mnuSelPort"
        Me.mnuSelPort.Size = New System.Drawing.Size(108, 20)
        Me.mnuSelPort.Text = "通信ﾎﾟｰﾄ設定(&O)"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuViewVersion})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(65, 20)
        Me.mnuHelp.Text = "ヘルプ(&H)"
        '
        'mnuViewVersion
        '
        Me.mnuViewVersion.Name = "mnuViewVersion"
        Me.mnuViewVersion.Size = New System.Drawing.Size(140, 22)
        Me.mnuViewVersion.Text = "ﾊﾞｰｼﾞｮﾝ情報"
        '
        'pnlZentai
        '
        Me.pnlZentai.Controls.Add(Me.GroupBox7)
        Me.pnlZentai.Controls.Add(Me.GroupBox6)
        Me.pnlZentai.Controls.Add(Me.GroupBox5)
        Me.pnlZentai.Controls.Add(Me.GroupBox4)
        Me.pnlZentai.Controls.Add(Me.GroupBox3)
        Me.pnlZentai.Controls.Add(Me.GroupBox2)
        Me.pnlZentai.Controls.Add(Me.GroupBox1)
        Me.pnlZentai.Location = New System.Drawing.Point(8, 119)
        Me.pnlZentai.Name = "pnlZentai"
        Me.pnlZentai.Size = New System.Drawing.Size(777, 401)
        Me.pnlZentai.TabIndex = 1
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label24)
        Me.GroupBox7.Controls.Add(Me.Label23)
        Me.GroupBox7.Controls.Add(Me.Label22)
        Me.GroupBox7.Controls.Add(Me.Label21)
        Me.GroupBox7.Controls.Add(Me.Label20)
        Me.GroupBox7.Controls.Add(Me.Label18)
        Me.GroupBox7.Controls.Add(Me.txtJidouNo6)
        Me.GroupBox7.Controls.Add(Me.txtJidouNo5)
        Me.GroupBox7.Controls.Add(Me.txtJidouNo4)
        Me.GroupBox7.Controls.Add(Me.txtJidouNo3)
        Me.GroupBox7.Controls.Add(Me.txtJidouNo2)
        Me.GroupBox7.Controls.Add(Me.txtJidouNo1)
        Me.GroupBox7.Location = New System.Drawing.Point(432, 182)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(268, 182)
        Me.GroupBox7.TabIndex = 6
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "着信を許可する電話番号"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(14, 153)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(11, 12)
        Me.Label24.TabIndex = 10
        Me.Label24.Text = "6"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(14, 127)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(11, 12)
        Me.Label23.TabIndex = 8
        Me.Label23.Text = "5"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(14, 101)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(11, 12)
        Me.Label22.TabIndex = 6
        Me.Label22.Text = "4"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(14, 75)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(11, 12)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = "3"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(14, 49)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(11, 12)
        Me.Label20.TabIndex = 2
        Me.Label20.Text = "2"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(14, 23)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(11, 12)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "1"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.rdbNoJidou)
        Me.GroupBox6.Controls.Add(Me.rdbJidouAny)
        Me.GroupBox6.Controls.Add(Me.rdbJidou1min)
        Me.GroupBox6.Controls.Add(Me.rdbJidouSitei)
        Me.GroupBox6.Location = New System.Drawing.Point(432, 76)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(268, 96)
        Me.GroupBox6.TabIndex = 5
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "着信許可（入力信号の状態確認）"
        '
        'rdbNoJidou
        '
        Me.rdbNoJidou.AutoSize = True
        Me.rdbNoJidou.Location = New System.Drawing.Point(10, 18)
        Me.rdbNoJidou.Name = "rdbNoJidou"
        Me.rdbNoJidou.Size = New System.Drawing.Size(83, 16)
        Me.rdbNoJidou.TabIndex = 0
        Me.rdbNoJidou.TabStop = True
        Me.rdbNoJidou.Text = "着信しない"
        Me.rdbNoJidou.UseVisualStyleBackColor = True
        '
        'rdbJidouAny
        '
        Me.rdbJidouAny.AutoSize = True
        Me.rdbJidouAny.Location = New System.Drawing.Point(10, 36)
        Me.rdbJidouAny.Name = "rdbJidouAny"
        Me.rdbJidouAny.Size = New System.Drawing.Size(119, 16)
        Me.rdbJidouAny.TabIndex = 1
        Me.rdbJidouAny.TabStop = True
        Me.rdbJidouAny.Text = "無条件に着信する"
        Me.rdbJidouAny.UseVisualStyleBackColor = True
        '
        'rdbJidou1min
        '
        Me.rdbJidou1min.AutoSize = True
        Me.rdbJidou1min.Location = New System.Drawing.Point(10, 54)
        Me.rdbJidou1min.Name = "rdbJidou1min"
        Me.rdbJidou1min.Size = New System.Drawing.Size(197, 16)
        Me.rdbJidou1min.TabIndex = 2
        Me.rdbJidou1min.TabStop = True
        Me.rdbJidou1min.Text = "着信ベルが1分鳴ったら着信する"
        Me.rdbJidou1min.UseVisualStyleBackColor = True
        '
        'rdbJidouSitei
        '
        Me.rdbJidouSitei.AutoSize = True
        Me.rdbJidouSitei.Location = New System.Drawing.Point(10, 72)
        Me.rdbJidouSitei.Name = "rdbJidouSitei"
        Me.rdbJidouSitei.Size = New System.Drawing.Size(227, 16)
        Me.rdbJidouSitei.TabIndex = 3
        Me.rdbJidouSitei.TabStop = True
        Me.rdbJidouSitei.Text = "着信を許可した電話番号のみ着信する"
        Me.rdbJidouSitei.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.chkInAB8)
        Me.GroupBox5.Controls.Add(Me.chkInAB7)
        Me.GroupBox5.Controls.Add(Me.chkInAB6)
        Me.GroupBox5.Controls.Add(Me.chkInAB5)
        Me.GroupBox5.Controls.Add(Me.chkInAB4)
        Me.GroupBox5.Controls.Add(Me.chkInAB3)
        Me.GroupBox5.Controls.Add(Me.chkInAB2)
        Me.GroupBox5.Controls.Add(Me.chkInAB1)
        Me.GroupBox5.Location = New System.Drawing.Point(235, 160)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(179, 204)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "外部入力信号の仕様"
        '
        'Label17
        '
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.Location = New System.Drawing.Point(11, 133)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(155, 30)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "チェックを入れるとb接点入力に対応します"
        '
        'chkInAB8
        '
        Me.chkInAB8.AutoSize = True
        Me.chkInAB8.Location = New System.Drawing.Point(90, 101)
        Me.chkInAB8.Name = "chkInAB8"
        Me.chkInAB8.Size = New System.Drawing.Size(54, 16)
        Me.chkInAB8.TabIndex = 7
        Me.chkInAB8.Text = "入力8"
        Me.chkInAB8.UseVisualStyleBackColor = True
        '
        'chkInAB7
        '
        Me.chkInAB7.AutoSize = True
        Me.chkInAB7.Location = New System.Drawing.Point(90, 75)
        Me.chkInAB7.Name = "chkInAB7"
        Me.chkInAB7.Size = New System.Drawing.Size(54, 16)
        Me.chkInAB7.TabIndex = 6
        Me.chkInAB7.Text = "入力7"
        Me.chkInAB7.UseVisualStyleBackColor = True
        '
        'chkInAB6
        '
        Me.chkInAB6.AutoSize = True
        Me.chkInAB6.Location = New System.Drawing.Point(90, 49)
        Me.chkInAB6.Name = "chkInAB6"
        Me.chkInAB6.Size = New System.Drawing.Size(54, 16)
        Me.chkInAB6.TabIndex = 5
        Me.chkInAB6.Text = "入力6"
        Me.chkInAB6.UseVisualStyleBackColor = True
        '
        'chkInAB5
        '
        Me.chkInAB5.AutoSize = True
        Me.chkInAB5.Location = New System.Drawing.Point(90, 23)
        Me.chkInAB5.Name = "chkInAB5"
        Me.chkInAB5.Size = New System.Drawing.Size(54, 16)
        Me.chkInAB5.TabIndex = 4
        Me.chkInAB5.Text = "入力5"
        Me.chkInAB5.UseVisualStyleBackColor = True
        '
        'chkInAB4
        '
        Me.chkInAB4.AutoSize = True
        Me.chkInAB4.Location = New System.Drawing.Point(12, 101)
        Me.chkInAB4.Name = "chkInAB4"
        Me.chkInAB4.Size = New System.Drawing.Size(54, 16)
        Me.chkInAB4.TabIndex = 3
        Me.chkInAB4.Text = "入力4"
        Me.chkInAB4.UseVisualStyleBackColor = True
        '
        'chkInAB3
        '
        Me.chkInAB3.AutoSize = True
        Me.chkInAB3.Location = New System.Drawing.Point(12, 75)
        Me.chkInAB3.Name = "chkInAB3"
        Me.chkInAB3.Size = New System.Drawing.Size(54, 16)
        Me.chkInAB3.TabIndex = 2
        Me.chkInAB3.Text = "入力3"
        Me.chkInAB3.UseVisualStyleBackColor = True
        '
        'chkInAB2
        '
        Me.chkInAB2.AutoSize = True
        Me.chkInAB2.Location = New System.Drawing.Point(12, 49)
        Me.chkInAB2.Name = "chkInAB2"
        Me.chkInAB2.Size = New System.Drawing.Size(54, 16)
        Me.chkInAB2.TabIndex = 1
        Me.chkInAB2.Text = "入力2"
        Me.chkInAB2.UseVisualStyleBackColor = True
        '
        'chkInAB1
        '
        Me.chkInAB1.AutoSize = True
        Me.chkInAB1.Location = New System.Drawing.Point(13, 23)
        Me.chkInAB1.Name = "chkInAB1"
        Me.chkInAB1.Size = New System.Drawing.Size(54, 16)
        Me.chkInAB1.TabIndex = 0
        Me.chkInAB1.Text = "入力1"
        Me.chkInAB1.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.shkSMSKobetu)
        Me.GroupBox4.Location = New System.Drawing.Point(235, 99)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(179, 46)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "SMS個別解除呼び出し"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rdbTuuhouAll)
        Me.GroupBox3.Controls.Add(Me.rdbTuujouKobetu)
        Me.GroupBox3.Location = New System.Drawing.Point(432, 8)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(268, 58)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "音声通報を終了する条件"
        '
        'rdbTuuhouAll
        '
        Me.rdbTuuhouAll.AutoSize = True
        Me.rdbTuuhouAll.Location = New System.Drawing.Point(10, 16)
        Me.rdbTuuhouAll.Name = "rdbTuuhouAll"
        Me.rdbTuuhouAll.Size = New System.Drawing.Size(203, 16)
        Me.rdbTuuhouAll.TabIndex = 0
        Me.rdbTuuhouAll.TabStop = True
        Me.rdbTuuhouAll.Text = "すべての通報先に通報したら終了"
        Me.rdbTuuhouAll.UseVisualStyleBackColor = True
        '
        'rdbTuujouKobetu
        '
        Me.rdbTuujouKobetu.AutoSize = True
        Me.rdbTuujouKobetu.Location = New System.Drawing.Point(10, 34)
        Me.rdbTuujouKobetu.Name = "rdbTuujouKobetu"
        Me.rdbTuujouKobetu.Size = New System.Drawing.Size(233, 16)
        Me.rdbTuujouKobetu.TabIndex = 1
        Me.rdbTuujouKobetu.TabStop = True
        Me.rdbTuujouKobetu.Text = "通報先の何処か1カ所に通報したら終了"
        Me.rdbTuujouKobetu.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmbTeikiTime)
        Me.GroupBox2.Controls.Add(Me.cmbTeikiDay)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Location = New System.Drawing.Point(235, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(179, 80)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "SMS定期通報"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(10, 50)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 12)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "毎日の正時"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(10, 22)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(77, 12)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "毎月の指定日"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.nudITeiFuku)
        Me.GroupBox1.Controls.Add(Me.nudIN8)
        Me.GroupBox1.Controls.Add(Me.nudIN7)
        Me.GroupBox1.Controls.Add(Me.nudIN6)
        Me.GroupBox1.Controls.Add(Me.nudIN5)
        Me.GroupBox1.Controls.Add(Me.nudIN4)
        Me.GroupBox1.Controls.Add(Me.nudIN3)
        Me.GroupBox1.Controls.Add(Me.nudIN2)
        Me.GroupBox1.Controls.Add(Me.nudIN1)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(205, 356)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "警報入力の遅延時間(mS)"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(15, 322)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 12)
        Me.Label14.TabIndex = 16
        Me.Label14.Text = "停電・復電"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(15, 286)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(35, 12)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "入力8"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(15, 250)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 12)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "入力7"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(15, 214)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 12)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "入力6"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(15, 178)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 12)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "入力5"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(15, 142)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 12)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "入力4"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(15, 106)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 12)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "入力3"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 70)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 12)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "入力2"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 12)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "入力1"
        '
        'pnlKakuninn
        '
        Me.pnlKakuninn.Controls.Add(Me.lblInfoInfo)
        Me.pnlKakuninn.Controls.Add(Me.GroupBox8)
        Me.pnlKakuninn.Location = New System.Drawing.Point(8, 119)
        Me.pnlKakuninn.Name = "pnlKakuninn"
        Me.pnlKakuninn.Size = New System.Drawing.Size(777, 401)
        Me.pnlKakuninn.TabIndex = 5
        '
        'lblInfoInfo
        '
        Me.lblInfoInfo.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblInfoInfo.ForeColor = System.Drawing.Color.Blue
        Me.lblInfoInfo.Location = New System.Drawing.Point(19, 14)
        Me.lblInfoInfo.Name = "lblInfoInfo"
        Me.lblInfoInfo.Size = New System.Drawing.Size(737, 52)
        Me.lblInfoInfo.TabIndex = 0
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.lblWL21Ver)
        Me.GroupBox8.Controls.Add(Me.lblUM01Ver)
        Me.GroupBox8.Controls.Add(Me.lblUM01Ser)
        Me.GroupBox8.Controls.Add(Me.lblSimTel)
        Me.GroupBox8.Location = New System.Drawing.Point(15, 71)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(399, 123)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "装置情報"
        '
        'lblWL21Ver
        '
        Me.lblWL21Ver.AutoSize = True
        Me.lblWL21Ver.Location = New System.Drawing.Point(9, 89)
        Me.lblWL21Ver.Name = "lblWL21Ver"
        Me.lblWL21Ver.Size = New System.Drawing.Size(197, 12)
        Me.lblWL21Ver.TabIndex = 3
        Me.lblWL21Ver.Text = "通報装置のソフトウェアバージョン"
        '
        'lblUM01Ver
        '
        Me.lblUM01Ver.AutoSize = True
        Me.lblUM01Ver.Location = New System.Drawing.Point(9, 66)
        Me.lblUM01Ver.Name = "lblUM01Ver"
        Me.lblUM01Ver.Size = New System.Drawing.Size(245, 12)
        Me.lblUM01Ver.TabIndex = 2
        Me.lblUM01Ver.Text = "無線モジュールのファームウェアバージョン"
        '
        'lblUM01Ser
        '
        Me.lblUM01Ser.AutoSize = True
        Me.lblUM01Ser.Location = New System.Drawing.Point(9, 43)
        Me.lblUM01Ser.Name = "lblUM01Ser"
        Me.lblUM01Ser.Size = New System.Drawing.Size(149, 12)
        Me.lblUM01Ser.TabIndex = 1
        Me.lblUM01Ser.Text = "無線モジュールの製造番号"
        '
        'lblSimTel
        '
        Me.lblSimTel.AutoSize = True
        Me.lblSimTel.Location = New System.Drawing.Point(9, 20)
        Me.lblSimTel.Name = "lblSimTel"
        Me.lblSimTel.Size = New System.Drawing.Size(107, 12)
        Me.lblSimTel.TabIndex = 0
        Me.lblSimTel.Text = "SIMｶｰﾄﾞの電話番号"
        '
        'pnlSMS
        '
        Me.pnlSMS.Controls.Add(Me.gpbSMSTel6)
        Me.pnlSMS.Controls.Add(Me.gpbSMSTel4)
        Me.pnlSMS.Controls.Add(Me.gpbSMSTel3)
        Me.pnlSMS.Controls.Add(Me.gpbSMSTel2)
        Me.pnlSMS.Controls.Add(Me.gpbSMSTel1)
        Me.pnlSMS.Controls.Add(Me.gpbSMSTel5)
        Me.pnlSMS.Location = New System.Drawing.Point(3, 119)
        Me.pnlSMS.Name = "pnlSMS"
        Me.pnlSMS.Size = New System.Drawing.Size(789, 401)
        Me.pnlSMS.TabIndex = 3
        '
        'gpbSMSTel6
        '
        Me.gpbSMSTel6.Controls.Add(Me.chkTeihukuSMS_6)
        Me.gpbSMSTel6.Controls.Add(Me.chkTeikiSMS_6)
        Me.gpbSMSTel6.Controls.Add(Me.chkINSMS8_6)
        Me.gpbSMSTel6.Controls.Add(Me.chkINSMS7_6)
        Me.gpbSMSTel6.Controls.Add(Me.chkINSMS6_6)
        Me.gpbSMSTel6.Controls.Add(Me.chkINSMS5_6)
        Me.gpbSMSTel6.Controls.Add(Me.chkINSMS4_6)
        Me.gpbSMSTel6.Controls.Add(Me.chkINSMS3_6)
        Me.gpbSMSTel6.Controls.Add(Me.chkINSMS2_6)
        Me.gpbSMSTel6.Controls.Add(Me.chkINSMS1_6)
        Me.gpbSMSTel6.Controls.Add(Me.txtTelNumSMS6)
        Me.gpbSMSTel6.Controls.Add(Me.lblTelNumSMS6)
        Me.gpbSMSTel6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.gpbSMSTel6.Location = New System.Drawing.Point(401, 272)
        Me.gpbSMSTel6.Name = "gpbSMSTel6"
        Me.gpbSMSTel6.Size = New System.Drawing.Size(377, 129)
        Me.gpbSMSTel6.TabIndex = 5
        Me.gpbSMSTel6.TabStop = False
        Me.gpbSMSTel6.Text = "通報先６"
        '
        'chkTeihukuSMS_6
        '
        Me.chkTeihukuSMS_6.AutoSize = True
        Me.chkTeihukuSMS_6.Location = New System.Drawing.Point(300, 68)
        Me.chkTeihukuSMS_6.Name = "chkTeihukuSMS_6"
        Me.chkTeihukuSMS_6.Size = New System.Drawing.Size(72, 16)
        Me.chkTeihukuSMS_6.TabIndex = 6
        Me.chkTeihukuSMS_6.Text = "停電復電"
        Me.chkTeihukuSMS_6.UseVisualStyleBackColor = True
        '
        'chkTeikiSMS_6
        '
        Me.chkTeikiSMS_6.AutoSize = True
        Me.chkTeikiSMS_6.Location = New System.Drawing.Point(227, 68)
        Me.chkTeikiSMS_6.Name = "chkTeikiSMS_6"
        Me.chkTeikiSMS_6.Size = New System.Drawing.Size(72, 16)
        Me.chkTeikiSMS_6.TabIndex = 6
        Me.chkTeikiSMS_6.Text = "定期通報"
        Me.chkTeikiSMS_6.UseVisualStyleBackColor = True
        '
        'chkINSMS8_6
        '
        Me.chkINSMS8_6.AutoSize = True
        Me.chkINSMS8_6.Location = New System.Drawing.Point(154, 68)
        Me.chkINSMS8_6.Name = "chkINSMS8_6"
        Me.chkINSMS8_6.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS8_6.TabIndex = 6
        Me.chkINSMS8_6.Text = "入力8"
        Me.chkINSMS8_6.UseVisualStyleBackColor = True
        '
        'chkINSMS7_6
        '
        Me.chkINSMS7_6.AutoSize = True
        Me.chkINSMS7_6.Location = New System.Drawing.Point(81, 68)
        Me.chkINSMS7_6.Name = "chkINSMS7_6"
        Me.chkINSMS7_6.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS7_6.TabIndex = 6
        Me.chkINSMS7_6.Text = "入力7"
        Me.chkINSMS7_6.UseVisualStyleBackColor = True
        '
        'chkINSMS6_6
        '
        Me.chkINSMS6_6.AutoSize = True
        Me.chkINSMS6_6.Location = New System.Drawing.Point(8, 68)
        Me.chkINSMS6_6.Name = "chkINSMS6_6"
        Me.chkINSMS6_6.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS6_6.TabIndex = 6
        Me.chkINSMS6_6.Text = "入力6"
        Me.chkINSMS6_6.UseVisualStyleBackColor = True
        '
        'chkINSMS5_6
        '
        Me.chkINSMS5_6.AutoSize = True
        Me.chkINSMS5_6.Location = New System.Drawing.Point(300, 47)
        Me.chkINSMS5_6.Name = "chkINSMS5_6"
        Me.chkINSMS5_6.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS5_6.TabIndex = 6
        Me.chkINSMS5_6.Text = "入力5"
        Me.chkINSMS5_6.UseVisualStyleBackColor = True
        '
        'chkINSMS4_6
        '
        Me.chkINSMS4_6.AutoSize = True
        Me.chkINSMS4_6.Location = New System.Drawing.Point(227, 47)
        Me.chkINSMS4_6.Name = "chkINSMS4_6"
        Me.chkINSMS4_6.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS4_6.TabIndex = 6
        Me.chkINSMS4_6.Text = "入力4"
        Me.chkINSMS4_6.UseVisualStyleBackColor = True
        '
        'chkINSMS3_6
        '
        Me.chkINSMS3_6.AutoSize = True
        Me.chkINSMS3_6.Location = New System.Drawing.Point(154, 47)
        Me.chkINSMS3_6.Name = "chkINSMS3_6"
        Me.chkINSMS3_6.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS3_6.TabIndex = 6
        Me.chkINSMS3_6.Text = "入力3"
        Me.chkINSMS3_6.UseVisualStyleBackColor = True
        '
        'chkINSMS2_6
        '
        Me.chkINSMS2_6.AutoSize = True
        Me.chkINSMS2_6.Location = New System.Drawing.Point(81, 47)
        Me.chkINSMS2_6.Name = "chkINSMS2_6"
        Me.chkINSMS2_6.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS2_6.TabIndex = 6
        Me.chkINSMS2_6.Text = "入力2"
        Me.chkINSMS2_6.UseVisualStyleBackColor = True
        '
        'chkINSMS1_6
        '
        Me.chkINSMS1_6.AutoSize = True
        Me.chkINSMS1_6.Location = New System.Drawing.Point(8, 47)
        Me.chkINSMS1_6.Name = "chkINSMS1_6"
        Me.chkINSMS1_6.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS1_6.TabIndex = 6
        Me.chkINSMS1_6.Text = "入力1"
        Me.chkINSMS1_6.UseVisualStyleBackColor = True
        '
        'lblTelNumSMS6
        '
        Me.lblTelNumSMS6.ForeColor = System.Drawing.Color.Black
        Me.lblTelNumSMS6.Location = New System.Drawing.Point(8, 18)
        Me.lblTelNumSMS6.Name = "lblTelNumSMS6"
        Me.lblTelNumSMS6.Size = New System.Drawing.Size(130, 17)
        Me.lblTelNumSMS6.TabIndex = 0
        Me.lblTelNumSMS6.Text = "通報先のSMS電話番号"
        '
        'gpbSMSTel4
        '
        Me.gpbSMSTel4.Controls.Add(Me.chkTeihukuSMS_4)
        Me.gpbSMSTel4.Controls.Add(Me.chkTeikiSMS_4)
        Me.gpbSMSTel4.Controls.Add(Me.chkINSMS8_4)
        Me.gpbSMSTel4.Controls.Add(Me.chkINSMS7_4)
        Me.gpbSMSTel4.Controls.Add(Me.chkINSMS6_4)
        Me.gpbSMSTel4.Controls.Add(Me.chkINSMS5_4)
        Me.gpbSMSTel4.Controls.Add(Me.chkINSMS4_4)
        Me.gpbSMSTel4.Controls.Add(Me.chkINSMS3_4)
        Me.gpbSMSTel4.Controls.Add(Me.chkINSMS2_4)
        Me.gpbSMSTel4.Controls.Add(Me.chkINSMS1_4)
        Me.gpbSMSTel4.Controls.Add(Me.txtTelNumSMS4)
        Me.gpbSMSTel4.Controls.Add(Me.lblTelNumSMS4)
        Me.gpbSMSTel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gpbSMSTel4.Location = New System.Drawing.Point(401, 0)
        Me.gpbSMSTel4.Name = "gpbSMSTel4"
        Me.gpbSMSTel4.Size = New System.Drawing.Size(377, 129)
        Me.gpbSMSTel4.TabIndex = 3
        Me.gpbSMSTel4.TabStop = False
        Me.gpbSMSTel4.Text = "通報先４"
        '
        'chkTeihukuSMS_4
        '
        Me.chkTeihukuSMS_4.AutoSize = True
        Me.chkTeihukuSMS_4.Location = New System.Drawing.Point(300, 68)
        Me.chkTeihukuSMS_4.Name = "chkTeihukuSMS_4"
        Me.chkTeihukuSMS_4.Size = New System.Drawing.Size(72, 16)
        Me.chkTeihukuSMS_4.TabIndex = 4
        Me.chkTeihukuSMS_4.Text = "停電復電"
        Me.chkTeihukuSMS_4.UseVisualStyleBackColor = True
        '
        'chkTeikiSMS_4
        '
        Me.chkTeikiSMS_4.AutoSize = True
        Me.chkTeikiSMS_4.Location = New System.Drawing.Point(227, 68)
        Me.chkTeikiSMS_4.Name = "chkTeikiSMS_4"
        Me.chkTeikiSMS_4.Size = New System.Drawing.Size(72, 16)
        Me.chkTeikiSMS_4.TabIndex = 4
        Me.chkTeikiSMS_4.Text = "定期通報"
        Me.chkTeikiSMS_4.UseVisualStyleBackColor = True
        '
        'chkINSMS8_4
        '
        Me.chkINSMS8_4.AutoSize = True
        Me.chkINSMS8_4.Location = New System.Drawing.Point(154, 68)
        Me.chkINSMS8_4.Name = "chkINSMS8_4"
        Me.chkINSMS8_4.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS8_4.TabIndex = 4
        Me.chkINSMS8_4.Text = "入力8"
        Me.chkINSMS8_4.UseVisualStyleBackColor = True
        '
        'chkINSMS7_4
        '
        Me.chkINSMS7_4.AutoSize = True
        Me.chkINSMS7_4.Location = New System.Drawing.Point(81, 68)
        Me.chkINSMS7_4.Name = "chkINSMS7_4"
        Me.chkINSMS7_4.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS7_4.TabIndex = 4
        Me.chkINSMS7_4.Text = "入力7"
        Me.chkINSMS7_4.UseVisualStyleBackColor = True
        '
        'chkINSMS6_4
        '
        Me.chkINSMS6_4.AutoSize = True
        Me.chkINSMS6_4.Location = New System.Drawing.Point(8, 68)
        Me.chkINSMS6_4.Name = "chkINSMS6_4"
        Me.chkINSMS6_4.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS6_4.TabIndex = 4
        Me.chkINSMS6_4.Text = "入力6"
        Me.chkINSMS6_4.UseVisualStyleBackColor = True
        '
        'chkINSMS5_4
        '
        Me.chkINSMS5_4.AutoSize = True
        Me.chkINSMS5_4.Location = New System.Drawing.Point(300, 47)
        Me.chkINSMS5_4.Name = "chkINSMS5_4"
        Me.chkINSMS5_4.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS5_4.TabIndex = 4
        Me.chkINSMS5_4.Text = "入力5"
        Me.chkINSMS5_4.UseVisualStyleBackColor = True
        '
        'chkINSMS4_4
        '
        Me.chkINSMS4_4.AutoSize = True
        Me.chkINSMS4_4.Location = New System.Drawing.Point(227, 47)
        Me.chkINSMS4_4.Name = "chkINSMS4_4"
        Me.chkINSMS4_4.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS4_4.TabIndex = 4
        Me.chkINSMS4_4.Text = "入力4"
        Me.chkINSMS4_4.UseVisualStyleBackColor = True
        '
        'chkINSMS3_4
        '
        Me.chkINSMS3_4.AutoSize = True
        Me.chkINSMS3_4.Location = New System.Drawing.Point(154, 47)
        Me.chkINSMS3_4.Name = "chkINSMS3_4"
        Me.chkINSMS3_4.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS3_4.TabIndex = 4
        Me.chkINSMS3_4.Text = "入力3"
        Me.chkINSMS3_4.UseVisualStyleBackColor = True
        '
        'chkINSMS2_4
        '
        Me.chkINSMS2_4.AutoSize = True
        Me.chkINSMS2_4.Location = New System.Drawing.Point(81, 47)
        Me.chkINSMS2_4.Name = "chkINSMS2_4"
        Me.chkINSMS2_4.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS2_4.TabIndex = 4
        Me.chkINSMS2_4.Text = "入力2"
        Me.chkINSMS2_4.UseVisualStyleBackColor = True
        '
        'chkINSMS1_4
        '
        Me.chkINSMS1_4.AutoSize = True
        Me.chkINSMS1_4.Location = New System.Drawing.Point(8, 47)
        Me.chkINSMS1_4.Name = "chkINSMS1_4"
        Me.chkINSMS1_4.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS1_4.TabIndex = 4
        Me.chkINSMS1_4.Text = "入力1"
        Me.chkINSMS1_4.UseVisualStyleBackColor = True
        '
        'lblTelNumSMS4
        '
        Me.lblTelNumSMS4.ForeColor = System.Drawing.Color.Black
        Me.lblTelNumSMS4.Location = New System.Drawing.Point(8, 18)
        Me.lblTelNumSMS4.Name = "lblTelNumSMS4"
        Me.lblTelNumSMS4.Size = New System.Drawing.Size(130, 17)
        Me.lblTelNumSMS4.TabIndex = 0
        Me.lblTelNumSMS4.Text = "通報先のSMS電話番号"
        '
        'gpbSMSTel3
        '
        Me.gpbSMSTel3.Controls.Add(Me.chkTeihukuSMS_3)
        Me.gpbSMSTel3.Controls.Add(Me.chkTeikiSMS_3)
        Me.gpbSMSTel3.Controls.Add(Me.chkINSMS8_3)
        Me.gpbSMSTel3.Controls.Add(Me.chkINSMS7_3)
        Me.gpbSMSTel3.Controls.Add(Me.chkINSMS6_3)
        Me.gpbSMSTel3.Controls.Add(Me.chkINSMS5_3)
        Me.gpbSMSTel3.Controls.Add(Me.chkINSMS4_3)
        Me.gpbSMSTel3.Controls.Add(Me.chkINSMS3_3)
        Me.gpbSMSTel3.Controls.Add(Me.chkINSMS2_3)
        Me.gpbSMSTel3.Controls.Add(Me.chkINSMS1_3)
        Me.gpbSMSTel3.Controls.Add(Me.txtTelNumSMS3)
        Me.gpbSMSTel3.Controls.Add(Me.lblTelNumSMS3)
        Me.gpbSMSTel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gpbSMSTel3.Location = New System.Drawing.Point(9, 272)
        Me.gpbSMSTel3.Name = "gpbSMSTel3"
        Me.gpbSMSTel3.Size = New System.Drawing.Size(377, 129)
        Me.gpbSMSTel3.TabIndex = 2
        Me.gpbSMSTel3.TabStop = False
        Me.gpbSMSTel3.Text = "通報先３"
        '
        'chkTeihukuSMS_3
        '
        Me.chkTeihukuSMS_3.AutoSize = True
        Me.chkTeihukuSMS_3.Location = New System.Drawing.Point(300, 68)
        Me.chkTeihukuSMS_3.Name = "chkTeihukuSMS_3"
        Me.chkTeihukuSMS_3.Size = New System.Drawing.Size(72, 16)
        Me.chkTeihukuSMS_3.TabIndex = 3
        Me.chkTeihukuSMS_3.Text = "停電復電"
        Me.chkTeihukuSMS_3.UseVisualStyleBackColor = True
        '
        'chkTeikiSMS_3
        '
        Me.chkTeikiSMS_3.AutoSize = True
        Me.chkTeikiSMS_3.Location = New System.Drawing.Point(227, 68)
        Me.chkTeikiSMS_3.Name = "chkTeikiSMS_3"
        Me.chkTeikiSMS_3.Size = New System.Drawing.Size(72, 16)
        Me.chkTeikiSMS_3.TabIndex = 3
        Me.chkTeikiSMS_3.Text = "定期通報"
        Me.chkTeikiSMS_3.UseVisualStyleBackColor = True
        '
        'chkINSMS8_3
        '
        Me.chkINSMS8_3.AutoSize = True
        Me.chkINSMS8_3.Location = New System.Drawing.Point(154, 68)
        Me.chkINSMS8_3.Name = "chkINSMS8_3"
        Me.chkINSMS8_3.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS8_3.TabIndex = 3
        Me.chkINSMS8_3.Text = "入力8"
        Me.chkINSMS8_3.UseVisualStyleBackColor = True
        '
        'chkINSMS7_3
        '
        Me.chkINSMS7_3.AutoSize = True
        Me.chkINSMS7_3.Location = New System.Drawing.Point(81, 68)
        Me.chkINSMS7_3.Name = "chkINSMS7_3"
        Me.chkINSMS7_3.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS7_3.TabIndex = 3
        Me.chkINSMS7_3.Text = "入力7"
        Me.chkINSMS7_3.UseVisualStyleBackColor = True
        '
        'chkINSMS6_3
        '
        Me.chkINSMS6_3.AutoSize = True
        Me.chkINSMS6_3.Location = New System.Drawing.Point(8, 68)
        Me.chkINSMS6_3.Name = "chkINSMS6_3"
        Me.chkINSMS6_3.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS6_3.TabIndex = 3
        Me.chkINSMS6_3.Text = "入力6"
        Me.chkINSMS6_3.UseVisualStyleBackColor = True
        '
        'chkINSMS5_3
        '
        Me.chkINSMS5_3.AutoSize = True
        Me.chkINSMS5_3.Location = New System.Drawing.Point(300, 47)
        Me.chkINSMS5_3.Name = "chkINSMS5_3"
        Me.chkINSMS5_3.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS5_3.TabIndex = 3
        Me.chkINSMS5_3.Text = "入力5"
        Me.chkINSMS5_3.UseVisualStyleBackColor = True
        '
        'chkINSMS4_3
        '
        Me.chkINSMS4_3.AutoSize = True
        Me.chkINSMS4_3.Location = New System.Drawing.Point(227, 47)
        Me.chkINSMS4_3.Name = "chkINSMS4_3"
        Me.chkINSMS4_3.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS4_3.TabIndex = 3
        Me.chkINSMS4_3.Text = "入力4"
        Me.chkINSMS4_3.UseVisualStyleBackColor = True
        '
        'chkINSMS3_3
        '
        Me.chkINSMS3_3.AutoSize = True
        Me.chkINSMS3_3.Location = New System.Drawing.Point(154, 47)
        Me.chkINSMS3_3.Name = "chkINSMS3_3"
        Me.chkINSMS3_3.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS3_3.TabIndex = 3
        Me.chkINSMS3_3.Text = "入力3"
        Me.chkINSMS3_3.UseVisualStyleBackColor = True
        '
        'chkINSMS2_3
        '
        Me.chkINSMS2_3.AutoSize = True
        Me.chkINSMS2_3.Location = New System.Drawing.Point(81, 47)
        Me.chkINSMS2_3.Name = "chkINSMS2_3"
        Me.chkINSMS2_3.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS2_3.TabIndex = 3
        Me.chkINSMS2_3.Text = "入力2"
        Me.chkINSMS2_3.UseVisualStyleBackColor = True
        '
        'chkINSMS1_3
        '
        Me.chkINSMS1_3.AutoSize = True
        Me.chkINSMS1_3.Location = New System.Drawing.Point(8, 47)
        Me.chkINSMS1_3.Name = "chkINSMS1_3"
        Me.chkINSMS1_3.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS1_3.TabIndex = 3
        Me.chkINSMS1_3.Text = "入力1"
        Me.chkINSMS1_3.UseVisualStyleBackColor = True
        '
        'lblTelNumSMS3
        '
        Me.lblTelNumSMS3.ForeColor = System.Drawing.Color.Black
        Me.lblTelNumSMS3.Location = New System.Drawing.Point(8, 18)
        Me.lblTelNumSMS3.Name = "lblTelNumSMS3"
        Me.lblTelNumSMS3.Size = New System.Drawing.Size(130, 17)
        Me.lblTelNumSMS3.TabIndex = 0
        Me.lblTelNumSMS3.Text = "通報先のSMS電話番号"
        '
        'gpbSMSTel2
        '
        Me.gpbSMSTel2.Controls.Add(Me.chkTeihukuSMS_2)
        Me.gpbSMSTel2.Controls.Add(Me.chkTeikiSMS_2)
        Me.gpbSMSTel2.Controls.Add(Me.chkINSMS8_2)
        Me.gpbSMSTel2.Controls.Add(Me.chkINSMS7_2)
        Me.gpbSMSTel2.Controls.Add(Me.chkINSMS6_2)
        Me.gpbSMSTel2.Controls.Add(Me.chkINSMS5_2)
        Me.gpbSMSTel2.Controls.Add(Me.chkINSMS4_2)
        Me.gpbSMSTel2.Controls.Add(Me.chkINSMS3_2)
        Me.gpbSMSTel2.Controls.Add(Me.chkINSMS2_2)
        Me.gpbSMSTel2.Controls.Add(Me.chkINSMS1_2)
        Me.gpbSMSTel2.Controls.Add(Me.txtTelNumSMS2)
        Me.gpbSMSTel2.Controls.Add(Me.lblTelNumSMS2)
        Me.gpbSMSTel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gpbSMSTel2.Location = New System.Drawing.Point(9, 136)
        Me.gpbSMSTel2.Name = "gpbSMSTel2"
        Me.gpbSMSTel2.Size = New System.Drawing.Size(377, 129)
        Me.gpbSMSTel2.TabIndex = 1
        Me.gpbSMSTel2.TabStop = False
        Me.gpbSMSTel2.Text = "通報先２"
        '
        'chkTeihukuSMS_2
        '
        Me.chkTeihukuSMS_2.AutoSize = True
        Me.chkTeihukuSMS_2.Location = New System.Drawing.Point(300, 68)
        Me.chkTeihukuSMS_2.Name = "chkTeihukuSMS_2"
        Me.chkTeihukuSMS_2.Size = New System.Drawing.Size(72, 16)
        Me.chkTeihukuSMS_2.TabIndex = 2
        Me.chkTeihukuSMS_2.Text = "停電復電"
        Me.chkTeihukuSMS_2.UseVisualStyleBackColor = True
        '
        'chkTeikiSMS_2
        '
        Me.chkTeikiSMS_2.AutoSize = True
        Me.chkTeikiSMS_2.Location = New System.Drawing.Point(227, 68)
        Me.chkTeikiSMS_2.Name = "chkTeikiSMS_2"
        Me.chkTeikiSMS_2.Size = New System.Drawing.Size(72, 16)
        Me.chkTeikiSMS_2.TabIndex = 2
        Me.chkTeikiSMS_2.Text = "定期通報"
        Me.chkTeikiSMS_2.UseVisualStyleBackColor = True
        '
        'chkINSMS8_2
        '
        Me.chkINSMS8_2.AutoSize = True
        Me.chkINSMS8_2.Location = New System.Drawing.Point(154, 68)
        Me.chkINSMS8_2.Name = "chkINSMS8_2"
        Me.chkINSMS8_2.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS8_2.TabIndex = 2
        Me.chkINSMS8_2.Text = "入力8"
        Me.chkINSMS8_2.UseVisualStyleBackColor = True
        '
        'chkINSMS7_2
        '
        Me.chkINSMS7_2.AutoSize = True
        Me.chkINSMS7_2.Location = New System.Drawing.Point(81, 68)
        Me.chkINSMS7_2.Name = "chkINSMS7_2"
        Me.chkINSMS7_2.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS7_2.TabIndex = 2
        Me.chkINSMS7_2.Text = "入力7"
        Me.chkINSMS7_2.UseVisualStyleBackColor = True
        '
        'chkINSMS6_2
        '
        Me.chkINSMS6_2.AutoSize = True
        Me.chkINSMS6_2.Location = New System.Drawing.Point(8, 68)
        Me.chkINSMS6_2.Name = "chkINSMS6_2"
        Me.chkINSMS6_2.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS6_2.TabIndex = 2
        Me.chkINSMS6_2.Text = "入力6"
        Me.chkINSMS6_2.UseVisualStyleBackColor = True
        '
        'chkINSMS5_2
        '
        Me.chkINSMS5_2.AutoSize = True
        Me.chkINSMS5_2.Location = New System.Drawing.Point(300, 47)
        Me.chkINSMS5_2.Name = "chkINSMS5_2"
        Me.chkINSMS5_2.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS5_2.TabIndex = 2
        Me.chkINSMS5_2.Text = "入力5"
        Me.chkINSMS5_2.UseVisualStyleBackColor = True
        '
        'chkINSMS4_2
        '
        Me.chkINSMS4_2.AutoSize = True
        Me.chkINSMS4_2.Location = New System.Drawing.Point(227, 47)
        Me.chkINSMS4_2.Name = "chkINSMS4_2"
        Me.chkINSMS4_2.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS4_2.TabIndex = 2
        Me.chkINSMS4_2.Text = "入力4"
        Me.chkINSMS4_2.UseVisualStyleBackColor = True
        '
        'chkINSMS3_2
        '
        Me.chkINSMS3_2.AutoSize = True
        Me.chkINSMS3_2.Location = New System.Drawing.Point(154, 47)
        Me.chkINSMS3_2.Name = "chkINSMS3_2"
        Me.chkINSMS3_2.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS3_2.TabIndex = 2
        Me.chkINSMS3_2.Text = "入力3"
        Me.chkINSMS3_2.UseVisualStyleBackColor = True
        '
        'chkINSMS2_2
        '
        Me.chkINSMS2_2.AutoSize = True
        Me.chkINSMS2_2.Location = New System.Drawing.Point(81, 47)
        Me.chkINSMS2_2.Name = "chkINSMS2_2"
        Me.chkINSMS2_2.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS2_2.TabIndex = 2
        Me.chkINSMS2_2.Text = "入力2"
        Me.chkINSMS2_2.UseVisualStyleBackColor = True
        '
        'chkINSMS1_2
        '
        Me.chkINSMS1_2.AutoSize = True
        Me.chkINSMS1_2.Location = New System.Drawing.Point(8, 47)
        Me.chkINSMS1_2.Name = "chkINSMS1_2"
        Me.chkINSMS1_2.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS1_2.TabIndex = 2
        Me.chkINSMS1_2.Text = "入力1"
        Me.chkINSMS1_2.UseVisualStyleBackColor = True
        '
        'lblTelNumSMS2
        '
        Me.lblTelNumSMS2.ForeColor = System.Drawing.Color.Black
        Me.lblTelNumSMS2.Location = New System.Drawing.Point(8, 18)
        Me.lblTelNumSMS2.Name = "lblTelNumSMS2"
        Me.lblTelNumSMS2.Size = New System.Drawing.Size(130, 17)
        Me.lblTelNumSMS2.TabIndex = 0
        Me.lblTelNumSMS2.Text = "通報先のSMS電話番号"
        '
        'gpbSMSTel1
        '
        Me.gpbSMSTel1.Controls.Add(Me.chkTeihukuSMS_1)
        Me.gpbSMSTel1.Controls.Add(Me.chkTeikiSMS_1)
        Me.gpbSMSTel1.Controls.Add(Me.chkINSMS8_1)
        Me.gpbSMSTel1.Controls.Add(Me.chkINSMS7_1)
        Me.gpbSMSTel1.Controls.Add(Me.chkINSMS6_1)
        Me.gpbSMSTel1.Controls.Add(Me.chkINSMS5_1)
        Me.gpbSMSTel1.Controls.Add(Me.chkINSMS4_1)
        Me.gpbSMSTel1.Controls.Add(Me.chkINSMS3_1)
        Me.gpbSMSTel1.Controls.Add(Me.chkINSMS2_1)
        Me.gpbSMSTel1.Controls.Add(Me.chkINSMS1_1)
        Me.gpbSMSTel1.Controls.Add(Me.txtTelNumSMS1)
        Me.gpbSMSTel1.Controls.Add(Me.lblTelNumSMS1)
        Me.gpbSMSTel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gpbSMSTel1.Location = New System.Drawing.Point(9, 0)
        Me.gpbSMSTel1.Name = "gpbSMSTel1"
        Me.gpbSMSTel1.Size = New System.Drawing.Size(377, 129)
        Me.gpbSMSTel1.TabIndex = 0
        Me.gpbSMSTel1.TabStop = False
        Me.gpbSMSTel1.Text = "通報先１"
        '
        'chkTeihukuSMS_1
        '
        Me.chkTeihukuSMS_1.AutoSize = True
        Me.chkTeihukuSMS_1.Location = New System.Drawing.Point(300, 68)
        Me.chkTeihukuSMS_1.Name = "chkTeihukuSMS_1"
        Me.chkTeihukuSMS_1.Size = New System.Drawing.Size(72, 16)
        Me.chkTeihukuSMS_1.TabIndex = 1
        Me.chkTeihukuSMS_1.Text = "停電復電"
        Me.chkTeihukuSMS_1.UseVisualStyleBackColor = True
        '
        'chkTeikiSMS_1
        '
        Me.chkTeikiSMS_1.AutoSize = True
        Me.chkTeikiSMS_1.Location = New System.Drawing.Point(227, 68)
        Me.chkTeikiSMS_1.Name = "chkTeikiSMS_1"
        Me.chkTeikiSMS_1.Size = New System.Drawing.Size(72, 16)
        Me.chkTeikiSMS_1.TabIndex = 1
        Me.chkTeikiSMS_1.Text = "定期通報"
        Me.chkTeikiSMS_1.UseVisualStyleBackColor = True
        '
        'chkINSMS8_1
        '
        Me.chkINSMS8_1.AutoSize = True
        Me.chkINSMS8_1.Location = New System.Drawing.Point(154, 68)
        Me.chkINSMS8_1.Name = "chkINSMS8_1"
        Me.chkINSMS8_1.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS8_1.TabIndex = 1
        Me.chkINSMS8_1.Text = "入力8"
        Me.chkINSMS8_1.UseVisualStyleBackColor = True
        '
        'chkINSMS7_1
        '
        Me.chkINSMS7_1.AutoSize = True
        Me.chkINSMS7_1.Location = New System.Drawing.Point(81, 68)
        Me.chkINSMS7_1.Name = "chkINSMS7_1"
        Me.chkINSMS7_1.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS7_1.TabIndex = 1
        Me.chkINSMS7_1.Text = "入力7"
        Me.chkINSMS7_1.UseVisualStyleBackColor = True
        '
        'chkINSMS6_1
        '
        Me.chkINSMS6_1.AutoSize = True
        Me.chkINSMS6_1.Location = New System.Drawing.Point(8, 68)
        Me.chkINSMS6_1.Name = "chkINSMS6_1"
        Me.chkINSMS6_1.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS6_1.TabIndex = 1
        Me.chkINSMS6_1.Text = "入力6"
        Me.chkINSMS6_1.UseVisualStyleBackColor = True
        '
        'chkINSMS5_1
        '
        Me.chkINSMS5_1.AutoSize = True
        Me.chkINSMS5_1.Location = New System.Drawing.Point(300, 47)
        Me.chkINSMS5_1.Name = "chkINSMS5_1"
        Me.chkINSMS5_1.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS5_1.TabIndex = 1
        Me.chkINSMS5_1.Text = "入力5"
        Me.chkINSMS5_1.UseVisualStyleBackColor = True
        '
        'chkINSMS4_1
        '
        Me.chkINSMS4_1.AutoSize = True
        Me.chkINSMS4_1.Location = New System.Drawing.Point(227, 47)
        Me.chkINSMS4_1.Name = "chkINSMS4_1"
        Me.chkINSMS4_1.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS4_1.TabIndex = 1
        Me.chkINSMS4_1.Text = "入力4"
        Me.chkINSMS4_1.UseVisualStyleBackColor = True
        '
        'chkINSMS3_1
        '
        Me.chkINSMS3_1.AutoSize = True
        Me.chkINSMS3_1.Location = New System.Drawing.Point(154, 47)
        Me.chkINSMS3_1.Name = "chkINSMS3_1"
        Me.chkINSMS3_1.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS3_1.TabIndex = 1
        Me.chkINSMS3_1.Text = "入力3"
        Me.chkINSMS3_1.UseVisualStyleBackColor = True
        '
        'chkINSMS2_1
        '
        Me.chkINSMS2_1.AutoSize = True
        Me.chkINSMS2_1.Location = New System.Drawing.Point(81, 47)
        Me.chkINSMS2_1.Name = "chkINSMS2_1"
        Me.chkINSMS2_1.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS2_1.TabIndex = 1
        Me.chkINSMS2_1.Text = "入力2"
        Me.chkINSMS2_1.UseVisualStyleBackColor = True
        '
        'chkINSMS1_1
        '
        Me.chkINSMS1_1.AutoSize = True
        Me.chkINSMS1_1.Location = New System.Drawing.Point(8, 47)
        Me.chkINSMS1_1.Name = "chkINSMS1_1"
        Me.chkINSMS1_1.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS1_1.TabIndex = 1
        Me.chkINSMS1_1.Text = "入力1"
        Me.chkINSMS1_1.UseVisualStyleBackColor = True
        '
        'lblTelNumSMS1
        '
        Me.lblTelNumSMS1.ForeColor = System.Drawing.Color.Black
        Me.lblTelNumSMS1.Location = New System.Drawing.Point(8, 18)
        Me.lblTelNumSMS1.Name = "lblTelNumSMS1"
        Me.lblTelNumSMS1.Size = New System.Drawing.Size(130, 17)
        Me.lblTelNumSMS1.TabIndex = 0
        Me.lblTelNumSMS1.Text = "通報先のSMS電話番号"
        '
        'gpbSMSTel5
        '
        Me.gpbSMSTel5.Controls.Add(Me.chkTeihukuSMS_5)
        Me.gpbSMSTel5.Controls.Add(Me.chkTeikiSMS_5)
        Me.gpbSMSTel5.Controls.Add(Me.chkINSMS8_5)
        Me.gpbSMSTel5.Controls.Add(Me.chkINSMS7_5)
        Me.gpbSMSTel5.Controls.Add(Me.chkINSMS6_5)
        Me.gpbSMSTel5.Controls.Add(Me.chkINSMS5_5)
        Me.gpbSMSTel5.Controls.Add(Me.chkINSMS4_5)
        Me.gpbSMSTel5.Controls.Add(Me.chkINSMS3_5)
        Me.gpbSMSTel5.Controls.Add(Me.chkINSMS2_5)
        Me.gpbSMSTel5.Controls.Add(Me.chkINSMS1_5)
        Me.gpbSMSTel5.Controls.Add(Me.txtTelNumSMS5)
        Me.gpbSMSTel5.Controls.Add(Me.lblTelNumSMS5)
        Me.gpbSMSTel5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gpbSMSTel5.Location = New System.Drawing.Point(401, 136)
        Me.gpbSMSTel5.Name = "gpbSMSTel5"
        Me.gpbSMSTel5.Size = New System.Drawing.Size(377, 129)
        Me.gpbSMSTel5.TabIndex = 4
        Me.gpbSMSTel5.TabStop = False
        Me.gpbSMSTel5.Text = "通報先５"
        '
        'chkTeihukuSMS_5
        '
        Me.chkTeihukuSMS_5.AutoSize = True
        Me.chkTeihukuSMS_5.Location = New System.Drawing.Point(300, 68)
        Me.chkTeihukuSMS_5.Name = "chkTeihukuSMS_5"
        Me.chkTeihukuSMS_5.Size = New System.Drawing.Size(72, 16)
        Me.chkTeihukuSMS_5.TabIndex = 5
        Me.chkTeihukuSMS_5.Text = "停電復電"
        Me.chkTeihukuSMS_5.UseVisualStyleBackColor = True
        '
        'chkTeikiSMS_5
        '
        Me.chkTeikiSMS_5.AutoSize = True
        Me.chkTeikiSMS_5.Location = New System.Drawing.Point(227, 68)
        Me.chkTeikiSMS_5.Name = "chkTeikiSMS_5"
        Me.chkTeikiSMS_5.Size = New System.Drawing.Size(72, 16)
        Me.chkTeikiSMS_5.TabIndex = 5
        Me.chkTeikiSMS_5.Text = "定期通報"
        Me.chkTeikiSMS_5.UseVisualStyleBackColor = True
        '
        'chkINSMS8_5
        '
        Me.chkINSMS8_5.AutoSize = True
        Me.chkINSMS8_5.Location = New System.Drawing.Point(154, 68)
        Me.chkINSMS8_5.Name = "chkINSMS8_5"
        Me.chkINSMS8_5.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS8_5.TabIndex = 5
        Me.chkINSMS8_5.Text = "入力8"
        Me.chkINSMS8_5.UseVisualStyleBackColor = True
        '
        'chkINSMS7_5
        '
        Me.chkINSMS7_5.AutoSize = True
        Me.chkINSMS7_5.Location = New System.Drawing.Point(81, 68)
        Me.chkINSMS7_5.Name = "chkINSMS7_5"
        Me.chkINSMS7_5.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS7_5.TabIndex = 5
        Me.chkINSMS7_5.Text = "入力7"
        Me.chkINSMS7_5.UseVisualStyleBackColor = True
        '
        'chkINSMS6_5
        '
        Me.chkINSMS6_5.AutoSize = True
        Me.chkINSMS6_5.Location = New System.Drawing.Point(8, 68)
        Me.chkINSMS6_5.Name = "chkINSMS6_5"
        Me.chkINSMS6_5.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS6_5.TabIndex = 5
        Me.chkINSMS6_5.Text = "入力6"
        Me.chkINSMS6_5.UseVisualStyleBackColor = True
        '
        'chkINSMS5_5
        '
        Me.chkINSMS5_5.AutoSize = True
        Me.chkINSMS5_5.Location = New System.Drawing.Point(300, 47)
        Me.chkINSMS5_5.Name = "chkINSMS5_5"
        Me.chkINSMS5_5.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS5_5.TabIndex = 5
        Me.chkINSMS5_5.Text = "入力5"
        Me.chkINSMS5_5.UseVisualStyleBackColor = True
        '
        'chkINSMS4_5
        '
        Me.chkINSMS4_5.AutoSize = True
        Me.chkINSMS4_5.Location = New System.Drawing.Point(227, 47)
        Me.chkINSMS4_5.Name = "chkINSMS4_5"
        Me.chkINSMS4_5.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS4_5.TabIndex = 5
        Me.chkINSMS4_5.Text = "入力4"
        Me.chkINSMS4_5.UseVisualStyleBackColor = True
        '
        'chkINSMS3_5
        '
        Me.chkINSMS3_5.AutoSize = True
        Me.chkINSMS3_5.Location = New System.Drawing.Point(154, 47)
        Me.chkINSMS3_5.Name = "chkINSMS3_5"
        Me.chkINSMS3_5.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS3_5.TabIndex = 5
        Me.chkINSMS3_5.Text = "入力3"
        Me.chkINSMS3_5.UseVisualStyleBackColor = True
        '
        'chkINSMS2_5
        '
        Me.chkINSMS2_5.AutoSize = True
        Me.chkINSMS2_5.Location = New System.Drawing.Point(81, 47)
        Me.chkINSMS2_5.Name = "chkINSMS2_5"
        Me.chkINSMS2_5.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS2_5.TabIndex = 5
        Me.chkINSMS2_5.Text = "入力2"
        Me.chkINSMS2_5.UseVisualStyleBackColor = True
        '
        'chkINSMS1_5
        '
        Me.chkINSMS1_5.AutoSize = True
        Me.chkINSMS1_5.Location = New System.Drawing.Point(8, 47)
        Me.chkINSMS1_5.Name = "chkINSMS1_5"
        Me.chkINSMS1_5.Size = New System.Drawing.Size(54, 16)
        Me.chkINSMS1_5.TabIndex = 5
        Me.chkINSMS1_5.Text = "入力1"
        Me.chkINSMS1_5.UseVisualStyleBackColor = True
        '
        'lblTelNumSMS5
        '
        Me.lblTelNumSMS5.ForeColor = System.Drawing.Color.Black
        Me.lblTelNumSMS5.Location = New System.Drawing.Point(8, 18)
        Me.lblTelNumSMS5.Name = "lblTelNumSMS5"
        Me.lblTelNumSMS5.Size = New System.Drawing.Size(130, 17)
        Me.lblTelNumSMS5.TabIndex = 0
        Me.lblTelNumSMS5.Text = "通報先のSMS電話番号"
        '
        'ToolTip2
        '
        Me.ToolTip2.AutoPopDelay = 9000
        Me.ToolTip2.InitialDelay = 500
        Me.ToolTip2.ReshowDelay = 100
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 95)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.ShowToolTips = True
        Me.TabControl1.Size = New System.Drawing.Size(794, 433)
        Me.TabControl1.TabIndex = 4
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(786, 407)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "全体の設定"
        '
        'TabPage2
        '
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(786, 407)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "通報先の設定（音声通報）"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(786, 407)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "通報先の設定（SMS）"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(786, 407)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "送信メッセージ編集"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(786, 407)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "情報の表示"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'frmWL21MM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(794, 526)
        Me.Controls.Add(Me._Picture1_0)
        Me.Controls.Add(Me._Picture1_2)
        Me.Controls.Add(Me.pnlSMS)
        Me.Controls.Add(Me.pnlZentai)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblProsessMsg)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.MainMenu1)
        Me.Controls.Add(Me._Picture1_1)
        Me.Controls.Add(Me.pnlKakuninn)
        Me.Controls.Add(Me.TabControl1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(3, 41)
        Me.MaximizeBox = False
        Me.Name = "frmWL21MM"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WhiteLock21MMの設定"
        CType(Me.nudITeiFuku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIN8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIN7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIN6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIN5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIN4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIN3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIN2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIN1, System.ComponentModel.ISupportInitialize).EndInit()
        Me._Picture1_0.ResumeLayout(False)
        Me._Picture1_0.PerformLayout()
        Me._Frame2_2.ResumeLayout(False)
        Me._Frame2_2.PerformLayout()
        Me._Frame2_6.ResumeLayout(False)
        Me._Frame2_6.PerformLayout()
        Me._Frame2_5.ResumeLayout(False)
        Me._Frame2_5.PerformLayout()
        Me._Frame2_4.ResumeLayout(False)
        Me._Frame2_4.PerformLayout()
        Me._Frame2_3.ResumeLayout(False)
        Me._Frame2_3.PerformLayout()
        Me._Frame2_1.ResumeLayout(False)
        Me._Frame2_1.PerformLayout()
        Me._Picture1_2.ResumeLayout(False)
        Me._Picture1_2.PerformLayout()
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.pnlZentai.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnlKakuninn.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.pnlSMS.ResumeLayout(False)
        Me.gpbSMSTel6.ResumeLayout(False)
        Me.gpbSMSTel6.PerformLayout()
        Me.gpbSMSTel4.ResumeLayout(False)
        Me.gpbSMSTel4.PerformLayout()
        Me.gpbSMSTel3.ResumeLayout(False)
        Me.gpbSMSTel3.PerformLayout()
        Me.gpbSMSTel2.ResumeLayout(False)
        Me.gpbSMSTel2.PerformLayout()
        Me.gpbSMSTel1.ResumeLayout(False)
        Me.gpbSMSTel1.PerformLayout()
        Me.gpbSMSTel5.ResumeLayout(False)
        Me.gpbSMSTel5.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
