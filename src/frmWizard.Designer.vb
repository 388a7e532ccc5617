Partial Class frmWizard
    Inherits System.Windows.Forms.Form

    Friend WithEvents pnlTempSettings As System.Windows.Forms.Panel
    Friend WithEvents lblTitle1 As System.Windows.Forms.Label
    Friend WithEvents BackButton As System.Windows.Forms.Button
    Friend WithEvents NextButton As System.Windows.Forms.Button
    Friend WithEvents Sensor1Use As System.Windows.Forms.ComboBox
    Friend WithEvents Sensor2Label1 As System.Windows.Forms.Label
    Friend WithEvents Sensor1Label1 As System.Windows.Forms.Label
    Friend WithEvents Sensor12Enable As System.Windows.Forms.CheckBox
    Friend WithEvents Sensor11Enable As System.Windows.Forms.CheckBox
    Friend WithEvents Sensor10Enable As System.Windows.Forms.CheckBox
    Friend WithEvents Sensor9Enable As System.Windows.Forms.CheckBox
    Friend WithEvents Sensor8Enable As System.Windows.Forms.CheckBox
    Friend WithEvents Sensor7Enable As System.Windows.Forms.CheckBox
    Friend WithEvents Sensor6Enable As System.Windows.Forms.CheckBox
    Friend WithEvents Sensor5Enable As System.Windows.Forms.CheckBox
    Friend WithEvents Sensor4Enable As System.Windows.Forms.CheckBox
    Friend WithEvents Sensor3Enable As System.Windows.Forms.CheckBox
    Friend WithEvents Sensor2Enable As System.Windows.Forms.CheckBox
    Friend WithEvents Sensor1Enable As System.Windows.Forms.CheckBox
    Friend WithEvents Sensor12Label1 As System.Windows.Forms.Label
    Friend WithEvents Sensor11Label1 As System.Windows.Forms.Label
    Friend WithEvents Sensor10Label1 As System.Windows.Forms.Label
    Friend WithEvents Sensor9Label1 As System.Windows.Forms.Label
    Friend WithEvents Sensor8Label1 As System.Windows.Forms.Label
    Friend WithEvents Sensor7Label1 As System.Windows.Forms.Label
    Friend WithEvents Sensor6Label1 As System.Windows.Forms.Label
    Friend WithEvents Sensor5Label1 As System.Windows.Forms.Label
    Friend WithEvents Sensor4Label1 As System.Windows.Forms.Label
    Friend WithEvents Sensor3Label1 As System.Windows.Forms.Label
    Friend WithEvents Sensor2Use As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Sensor12Use As System.Windows.Forms.ComboBox
    Friend WithEvents Sensor11Use As System.Windows.Forms.ComboBox
    Friend WithEvents Sensor9Use As System.Windows.Forms.ComboBox
    Friend WithEvents Sensor8Use As System.Windows.Forms.ComboBox
    Friend WithEvents Sensor10Use As System.Windows.Forms.ComboBox
    Friend WithEvents Sensor7Use As System.Windows.Forms.ComboBox
    Friend WithEvents Sensor6Use As System.Windows.Forms.ComboBox
    Friend WithEvents Sensor5Use As System.Windows.Forms.ComboBox
    Friend WithEvents Sensor4Use As System.Windows.Forms.ComboBox
    Friend WithEvents Sensor3Use As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Sensor2TempLabel As System.Windows.Forms.Label
    Friend WithEvents Sensor2TempLimit As System.Windows.Forms.TextBox
    Friend WithEvents Sensor1TempLabel As System.Windows.Forms.Label
    Friend WithEvents Sensor1TempLimit As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Sensor12TempLabel As System.Windows.Forms.Label
    Friend WithEvents Sensor12TempLimit As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pnlIntro = New System.Windows.Forms.Panel()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Line1 = New System.Windows.Forms.Label()
        Me.Line1A = New System.Windows.Forms.Label()
        Me.Line2A = New System.Windows.Forms.Label()
        Me.pnlStartup = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.INIfileYN = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.INIFile = New System.Windows.Forms.TextBox()
        Me.INIBrowseButton = New System.Windows.Forms.Button()
        Me.LogYN = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LogFile = New System.Windows.Forms.TextBox()
        Me.LogBrowseButton = New System.Windows.Forms.Button()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.ScreenSaver = New System.Windows.Forms.CheckBox()
        Me.pnlTempSettings = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblTitle1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Sensor1Enable = New System.Windows.Forms.CheckBox()
        Me.Sensor1Label1 = New System.Windows.Forms.Label()
        Me.Sensor1Use = New System.Windows.Forms.ComboBox()
        Me.Sensor1TempLimit = New System.Windows.Forms.TextBox()
        Me.Sensor1TempLabel = New System.Windows.Forms.Label()
        Me.Sensor2Enable = New System.Windows.Forms.CheckBox()
        Me.Sensor2Label1 = New System.Windows.Forms.Label()
        Me.Sensor2Use = New System.Windows.Forms.ComboBox()
        Me.Sensor2TempLimit = New System.Windows.Forms.TextBox()
        Me.Sensor2TempLabel = New System.Windows.Forms.Label()
        Me.Sensor3Enable = New System.Windows.Forms.CheckBox()
        Me.Sensor3Label1 = New System.Windows.Forms.Label()
        Me.Sensor3Use = New System.Windows.Forms.ComboBox()
        Me.Sensor3TempLimit = New System.Windows.Forms.TextBox()
        Me.Sensor3TempLabel = New System.Windows.Forms.Label()
        Me.Sensor4Enable = New System.Windows.Forms.CheckBox()
        Me.Sensor4Label1 = New System.Windows.Forms.Label()
        Me.Sensor4Use = New System.Windows.Forms.ComboBox()
        Me.Sensor4TempLimit = New System.Windows.Forms.TextBox()
        Me.Sensor4TempLabel = New System.Windows.Forms.Label()
        Me.Sensor5Enable = New System.Windows.Forms.CheckBox()
        Me.Sensor5Label1 = New System.Windows.Forms.Label()
        Me.Sensor5Use = New System.Windows.Forms.ComboBox()
        Me.Sensor5TempLimit = New System.Windows.Forms.TextBox()
        Me.Sensor5TempLabel = New System.Windows.Forms.Label()
        Me.Sensor6Enable = New System.Windows.Forms.CheckBox()
        Me.Sensor6Label1 = New System.Windows.Forms.Label()
        Me.Sensor6Use = New System.Windows.Forms.ComboBox()
        Me.Sensor6TempLimit = New System.Windows.Forms.TextBox()
        Me.Sensor6TempLabel = New System.Windows.Forms.Label()
        Me.Sensor7Enable = New System.Windows.Forms.CheckBox()
        Me.Sensor7Label1 = New System.Windows.Forms.Label()
        Me.Sensor7Use = New System.Windows.Forms.ComboBox()
        Me.Sensor7TempLimit = New System.Windows.Forms.TextBox()
        Me.Sensor7TempLabel = New System.Windows.Forms.Label()
        Me.Sensor8Enable = New System.Windows.Forms.CheckBox()
        Me.Sensor8Label1 = New System.Windows.Forms.Label()
        Me.Sensor8Use = New System.Windows.Forms.ComboBox()
        Me.Sensor8TempLimit = New System.Windows.Forms.TextBox()
        Me.Sensor8TempLabel = New System.Windows.Forms.Label()
        Me.Sensor9Enable = New System.Windows.Forms.CheckBox()
        Me.Sensor9Label1 = New System.Windows.Forms.Label()
        Me.Sensor9Use = New System.Windows.Forms.ComboBox()
        Me.Sensor9TempLimit = New System.Windows.Forms.TextBox()
        Me.Sensor9TempLabel = New System.Windows.Forms.Label()
        Me.Sensor10Enable = New System.Windows.Forms.CheckBox()
        Me.Sensor10Label1 = New System.Windows.Forms.Label()
        Me.Sensor10Use = New System.Windows.Forms.ComboBox()
        Me.Sensor10TempLimit = New System.Windows.Forms.TextBox()
        Me.Sensor10TempLabel = New System.Windows.Forms.Label()
        Me.Sensor11Enable = New System.Windows.Forms.CheckBox()
        Me.Sensor11Label1 = New System.Windows.Forms.Label()
        Me.Sensor11Use = New System.Windows.Forms.ComboBox()
        Me.Sensor11TempLimit = New System.Windows.Forms.TextBox()
        Me.Sensor11TempLabel = New System.Windows.Forms.Label()
        Me.Sensor12Enable = New System.Windows.Forms.CheckBox()
        Me.Sensor12Label1 = New System.Windows.Forms.Label()
        Me.Sensor12Use = New System.Windows.Forms.ComboBox()
        Me.Sensor12TempLimit = New System.Windows.Forms.TextBox()
        Me.Sensor12TempLabel = New System.Windows.Forms.Label()
        Me.pnlFCSettings = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.FC1Enable = New System.Windows.Forms.CheckBox()
        Me.FC1Label4 = New System.Windows.Forms.Label()
        Me.FC1Use = New System.Windows.Forms.ComboBox()
        Me.Fan1Mode = New System.Windows.Forms.ComboBox()
        Me.Fan1MinDC = New System.Windows.Forms.TextBox()
        Me.FC1Label1 = New System.Windows.Forms.Label()
        Me.Fan1OnDC = New System.Windows.Forms.TextBox()
        Me.FC1Label2 = New System.Windows.Forms.Label()
        Me.Fan1MaxDC = New System.Windows.Forms.TextBox()
        Me.FC1Label3 = New System.Windows.Forms.Label()
        Me.Fan1SigFreq = New System.Windows.Forms.ComboBox()
        Me.FC2Enable = New System.Windows.Forms.CheckBox()
        Me.FC2Label4 = New System.Windows.Forms.Label()
        Me.FC2Use = New System.Windows.Forms.ComboBox()
        Me.Fan2Mode = New System.Windows.Forms.ComboBox()
        Me.Fan2MinDC = New System.Windows.Forms.TextBox()
        Me.FC2Label1 = New System.Windows.Forms.Label()
        Me.Fan2OnDC = New System.Windows.Forms.TextBox()
        Me.FC2Label2 = New System.Windows.Forms.Label()
        Me.Fan2MaxDC = New System.Windows.Forms.TextBox()
        Me.FC2Label3 = New System.Windows.Forms.Label()
        Me.Fan2SigFreq = New System.Windows.Forms.ComboBox()
        Me.FC3Enable = New System.Windows.Forms.CheckBox()
        Me.FC3Label4 = New System.Windows.Forms.Label()
        Me.FC3Use = New System.Windows.Forms.ComboBox()
        Me.Fan3Mode = New System.Windows.Forms.ComboBox()
        Me.Fan3MinDC = New System.Windows.Forms.TextBox()
        Me.FC3Label1 = New System.Windows.Forms.Label()
        Me.Fan3OnDC = New System.Windows.Forms.TextBox()
        Me.FC3Label2 = New System.Windows.Forms.Label()
        Me.Fan3MaxDC = New System.Windows.Forms.TextBox()
        Me.FC3Label3 = New System.Windows.Forms.Label()
        Me.Fan3SigFreq = New System.Windows.Forms.ComboBox()
        Me.FC4Enable = New System.Windows.Forms.CheckBox()
        Me.FC4Label4 = New System.Windows.Forms.Label()
        Me.FC4Use = New System.Windows.Forms.ComboBox()
        Me.Fan4Mode = New System.Windows.Forms.ComboBox()
        Me.Fan4MinDC = New System.Windows.Forms.TextBox()
        Me.FC4Label1 = New System.Windows.Forms.Label()
        Me.Fan4OnDC = New System.Windows.Forms.TextBox()
        Me.FC4Label2 = New System.Windows.Forms.Label()
        Me.Fan4MaxDC = New System.Windows.Forms.TextBox()
        Me.FC4Label3 = New System.Windows.Forms.Label()
        Me.Fan4SigFreq = New System.Windows.Forms.ComboBox()
        Me.FC5Enable = New System.Windows.Forms.CheckBox()
        Me.FC5Label4 = New System.Windows.Forms.Label()
        Me.FC5Use = New System.Windows.Forms.ComboBox()
        Me.Fan5Mode = New System.Windows.Forms.ComboBox()
        Me.Fan5MinDC = New System.Windows.Forms.TextBox()
        Me.FC5Label1 = New System.Windows.Forms.Label()
        Me.Fan5OnDC = New System.Windows.Forms.TextBox()
        Me.FC5Label2 = New System.Windows.Forms.Label()
        Me.Fan5MaxDC = New System.Windows.Forms.TextBox()
        Me.FC5Label3 = New System.Windows.Forms.Label()
        Me.Fan5SigFreq = New System.Windows.Forms.ComboBox()
        Me.FC6Enable = New System.Windows.Forms.CheckBox()
        Me.FC6Label4 = New System.Windows.Forms.Label()
        Me.FC6Use = New System.Windows.Forms.ComboBox()
        Me.Fan6Mode = New System.Windows.Forms.ComboBox()
        Me.Fan6MinDC = New System.Windows.Forms.TextBox()
        Me.FC6Label1 = New System.Windows.Forms.Label()
        Me.Fan6OnDC = New System.Windows.Forms.TextBox()
        Me.FC6Label2 = New System.Windows.Forms.Label()
        Me.Fan6MaxDC = New System.Windows.Forms.TextBox()
        Me.FC6Label3 = New System.Windows.Forms.Label()
        Me.Fan6SigFreq = New System.Windows.Forms.ComboBox()
        Me.FC7Enable = New System.Windows.Forms.CheckBox()
        Me.FC7Label4 = New System.Windows.Forms.Label()
        Me.FC7Use = New System.Windows.Forms.ComboBox()
        Me.Fan7Mode = New System.Windows.Forms.ComboBox()
        Me.Fan7MinDC = New System.Windows.Forms.TextBox()
        Me.FC7Label1 = New System.Windows.Forms.Label()
        Me.Fan7OnDC = New System.Windows.Forms.TextBox()
        Me.FC7Label2 = New System.Windows.Forms.Label()
        Me.Fan7MaxDC = New System.Windows.Forms.TextBox()
        Me.FC7Label3 = New System.Windows.Forms.Label()
        Me.Fan7SigFreq = New System.Windows.Forms.ComboBox()
        Me.FC8Enable = New System.Windows.Forms.CheckBox()
        Me.FC8Label4 = New System.Windows.Forms.Label()
        Me.FC8Use = New System.Windows.Forms.ComboBox()
        Me.Fan8Mode = New System.Windows.Forms.ComboBox()
        Me.Fan8MinDC = New System.Windows.Forms.TextBox()
        Me.FC8Label1 = New System.Windows.Forms.Label()
        Me.Fan8OnDC = New System.Windows.Forms.TextBox()
        Me.FC8Label2 = New System.Windows.Forms.Label()
        Me.Fan8MaxDC = New System.Windows.Forms.TextBox()
        Me.FC8Label3 = New System.Windows.Forms.Label()
        Me.Fan8SigFreq = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.pnlFanSettings = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Fan1Enable = New System.Windows.Forms.CheckBox()
        Me.Fan1Label1 = New System.Windows.Forms.Label()
        Me.Fan1Use = New System.Windows.Forms.ComboBox()
        Me.Fan2Enable = New System.Windows.Forms.CheckBox()
        Me.Fan2Label1 = New System.Windows.Forms.Label()
        Me.Fan2Use = New System.Windows.Forms.ComboBox()
        Me.Fan3Enable = New System.Windows.Forms.CheckBox()
        Me.Fan3Label1 = New System.Windows.Forms.Label()
        Me.Fan3Use = New System.Windows.Forms.ComboBox()
        Me.Fan4Enable = New System.Windows.Forms.CheckBox()
        Me.Fan4Label1 = New System.Windows.Forms.Label()
        Me.Fan4Use = New System.Windows.Forms.ComboBox()
        Me.Fan5Enable = New System.Windows.Forms.CheckBox()
        Me.Fan5Label1 = New System.Windows.Forms.Label()
        Me.Fan5Use = New System.Windows.Forms.ComboBox()
        Me.Fan6Enable = New System.Windows.Forms.CheckBox()
        Me.Fan6Label1 = New System.Windows.Forms.Label()
        Me.Fan6Use = New System.Windows.Forms.ComboBox()
        Me.Fan7Enable = New System.Windows.Forms.CheckBox()
        Me.Fan7Label1 = New System.Windows.Forms.Label()
        Me.Fan7Use = New System.Windows.Forms.ComboBox()
        Me.Fan8Enable = New System.Windows.Forms.CheckBox()
        Me.Fan8Label1 = New System.Windows.Forms.Label()
        Me.Fan8Use = New System.Windows.Forms.ComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.pnlWeighting = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.WeightingUnits = New System.Windows.Forms.ComboBox()
        Me.Fan1Label2 = New System.Windows.Forms.Label()
        Me.FanWeight1 = New System.Windows.Forms.TextBox()
        Me.Units37 = New System.Windows.Forms.Label()
        Me.Fan2Label2 = New System.Windows.Forms.Label()
        Me.FanWeight2 = New System.Windows.Forms.TextBox()
        Me.Units38 = New System.Windows.Forms.Label()
        Me.Fan3Label2 = New System.Windows.Forms.Label()
        Me.FanWeight3 = New System.Windows.Forms.TextBox()
        Me.Units39 = New System.Windows.Forms.Label()
        Me.Fan4Label2 = New System.Windows.Forms.Label()
        Me.FanWeight4 = New System.Windows.Forms.TextBox()
        Me.Units40 = New System.Windows.Forms.Label()
        Me.Fan5Label2 = New System.Windows.Forms.Label()
        Me.FanWeight5 = New System.Windows.Forms.TextBox()
        Me.Units41 = New System.Windows.Forms.Label()
        Me.Fan6Label2 = New System.Windows.Forms.Label()
        Me.FanWeight6 = New System.Windows.Forms.TextBox()
        Me.Units42 = New System.Windows.Forms.Label()
        Me.Fan7Label2 = New System.Windows.Forms.Label()
        Me.FanWeight7 = New System.Windows.Forms.TextBox()
        Me.Units43 = New System.Windows.Forms.Label()
        Me.Fan8Label2 = New System.Windows.Forms.Label()
        Me.FanWeight8 = New System.Windows.Forms.TextBox()
        Me.Units44 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.TAmbient = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.pnlWeightCalc = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Status1 = New System.Windows.Forms.Label()
        Me.CalculateButton = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.pnlResults = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Fan1Label3 = New System.Windows.Forms.Label()
        Me.Fan2Label3 = New System.Windows.Forms.Label()
        Me.Fan3Label3 = New System.Windows.Forms.Label()
        Me.Fan4Label3 = New System.Windows.Forms.Label()
        Me.Fan5Label3 = New System.Windows.Forms.Label()
        Me.Fan6Label3 = New System.Windows.Forms.Label()
        Me.Fan7Label3 = New System.Windows.Forms.Label()
        Me.Fan8Label3 = New System.Windows.Forms.Label()
        Me.Sensor1Label2 = New System.Windows.Forms.Label()
        Me.GridBoxA1 = New System.Windows.Forms.TextBox()
        Me.GridBoxA2 = New System.Windows.Forms.TextBox()
        Me.GridBoxA3 = New System.Windows.Forms.TextBox()
        Me.GridBoxA4 = New System.Windows.Forms.TextBox()
        Me.GridBoxA5 = New System.Windows.Forms.TextBox()
        Me.GridBoxA6 = New System.Windows.Forms.TextBox()
        Me.GridBoxA7 = New System.Windows.Forms.TextBox()
        Me.GridBoxA8 = New System.Windows.Forms.TextBox()
        Me.Sensor2Label2 = New System.Windows.Forms.Label()
        Me.GridBoxB1 = New System.Windows.Forms.TextBox()
        Me.GridBoxB2 = New System.Windows.Forms.TextBox()
        Me.GridBoxB3 = New System.Windows.Forms.TextBox()
        Me.GridBoxB4 = New System.Windows.Forms.TextBox()
        Me.GridBoxB5 = New System.Windows.Forms.TextBox()
        Me.GridBoxB6 = New System.Windows.Forms.TextBox()
        Me.GridBoxB7 = New System.Windows.Forms.TextBox()
        Me.GridBoxB8 = New System.Windows.Forms.TextBox()
        Me.Sensor3Label2 = New System.Windows.Forms.Label()
        Me.GridBoxC1 = New System.Windows.Forms.TextBox()
        Me.GridBoxC2 = New System.Windows.Forms.TextBox()
        Me.GridBoxC3 = New System.Windows.Forms.TextBox()
        Me.GridBoxC4 = New System.Windows.Forms.TextBox()
        Me.GridBoxC5 = New System.Windows.Forms.TextBox()
        Me.GridBoxC6 = New System.Windows.Forms.TextBox()
        Me.GridBoxC7 = New System.Windows.Forms.TextBox()
        Me.GridBoxC8 = New System.Windows.Forms.TextBox()
        Me.Sensor4Label2 = New System.Windows.Forms.Label()
        Me.GridBoxD1 = New System.Windows.Forms.TextBox()
        Me.GridBoxD2 = New System.Windows.Forms.TextBox()
        Me.GridBoxD3 = New System.Windows.Forms.TextBox()
        Me.GridBoxD4 = New System.Windows.Forms.TextBox()
        Me.GridBoxD5 = New System.Windows.Forms.TextBox()
        Me.GridBoxD6 = New System.Windows.Forms.TextBox()
        Me.GridBoxD7 = New System.Windows.Forms.TextBox()
        Me.GridBoxD8 = New System.Windows.Forms.TextBox()
        Me.Sensor5Label2 = New System.Windows.Forms.Label()
        Me.GridBoxE1 = New System.Windows.Forms.TextBox()
        Me.GridBoxE2 = New System.Windows.Forms.TextBox()
        Me.GridBoxE3 = New System.Windows.Forms.TextBox()
        Me.GridBoxE4 = New System.Windows.Forms.TextBox()
        Me.GridBoxE5 = New System.Windows.Forms.TextBox()
        Me.GridBoxE6 = New System.Windows.Forms.TextBox()
        Me.GridBoxE7 = New System.Windows.Forms.TextBox()
        Me.GridBoxE8 = New System.Windows.Forms.TextBox()
        Me.Sensor6Label2 = New System.Windows.Forms.Label()
        Me.GridBoxF1 = New System.Windows.Forms.TextBox()
        Me.GridBoxF2 = New System.Windows.Forms.TextBox()
        Me.GridBoxF3 = New System.Windows.Forms.TextBox()
        Me.GridBoxF4 = New System.Windows.Forms.TextBox()
        Me.GridboxF5 = New System.Windows.Forms.TextBox()
        Me.GridBoxF6 = New System.Windows.Forms.TextBox()
        Me.GridBoxF7 = New System.Windows.Forms.TextBox()
        Me.GridBoxF8 = New System.Windows.Forms.TextBox()
        Me.Sensor7Label2 = New System.Windows.Forms.Label()
        Me.GridBoxG1 = New System.Windows.Forms.TextBox()
        Me.GridBoxG2 = New System.Windows.Forms.TextBox()
        Me.GridBoxG3 = New System.Windows.Forms.TextBox()
        Me.GridBoxG4 = New System.Windows.Forms.TextBox()
        Me.GridBoxG5 = New System.Windows.Forms.TextBox()
        Me.GridBoxG6 = New System.Windows.Forms.TextBox()
        Me.GridBoxG7 = New System.Windows.Forms.TextBox()
        Me.GridBoxG8 = New System.Windows.Forms.TextBox()
        Me.Sensor8Label2 = New System.Windows.Forms.Label()
        Me.GridBoxH1 = New System.Windows.Forms.TextBox()
        Me.GridBoxH2 = New System.Windows.Forms.TextBox()
        Me.GridBoxH3 = New System.Windows.Forms.TextBox()
        Me.GridboxH4 = New System.Windows.Forms.TextBox()
        Me.GridBoxH5 = New System.Windows.Forms.TextBox()
        Me.GridBoxH6 = New System.Windows.Forms.TextBox()
        Me.GridBoxH7 = New System.Windows.Forms.TextBox()
        Me.GridBoxH8 = New System.Windows.Forms.TextBox()
        Me.Sensor9Label2 = New System.Windows.Forms.Label()
        Me.GridBoxI1 = New System.Windows.Forms.TextBox()
        Me.GridBoxI2 = New System.Windows.Forms.TextBox()
        Me.GridBoxI3 = New System.Windows.Forms.TextBox()
        Me.GridBoxI4 = New System.Windows.Forms.TextBox()
        Me.GridBoxI5 = New System.Windows.Forms.TextBox()
        Me.GridBoxI6 = New System.Windows.Forms.TextBox()
        Me.GridBoxI7 = New System.Windows.Forms.TextBox()
        Me.GridBoxI8 = New System.Windows.Forms.TextBox()
        Me.Sensor10Label2 = New System.Windows.Forms.Label()
        Me.GridBoxJ1 = New System.Windows.Forms.TextBox()
        Me.GridBoxJ2 = New System.Windows.Forms.TextBox()
        Me.GridBoxJ3 = New System.Windows.Forms.TextBox()
        Me.GridBoxJ4 = New System.Windows.Forms.TextBox()
        Me.GridBoxJ5 = New System.Windows.Forms.TextBox()
        Me.GridBoxJ6 = New System.Windows.Forms.TextBox()
        Me.GridBoxJ7 = New System.Windows.Forms.TextBox()
        Me.GridBoxJ8 = New System.Windows.Forms.TextBox()
        Me.Sensor11Label2 = New System.Windows.Forms.Label()
        Me.GridBoxK1 = New System.Windows.Forms.TextBox()
        Me.GridBoxK2 = New System.Windows.Forms.TextBox()
        Me.GridBoxK3 = New System.Windows.Forms.TextBox()
        Me.GridBoxK4 = New System.Windows.Forms.TextBox()
        Me.GridBoxK5 = New System.Windows.Forms.TextBox()
        Me.GridBoxK6 = New System.Windows.Forms.TextBox()
        Me.GridBoxK7 = New System.Windows.Forms.TextBox()
        Me.GridBoxK8 = New System.Windows.Forms.TextBox()
        Me.Sensor12Label2 = New System.Windows.Forms.Label()
        Me.GridBoxL1 = New System.Windows.Forms.TextBox()
        Me.GridBoxL2 = New System.Windows.Forms.TextBox()
        Me.GridBoxL3 = New System.Windows.Forms.TextBox()
        Me.GridBoxL4 = New System.Windows.Forms.TextBox()
        Me.GridBoxL5 = New System.Windows.Forms.TextBox()
        Me.GridBoxL6 = New System.Windows.Forms.TextBox()
        Me.GridBoxL7 = New System.Windows.Forms.TextBox()
        Me.GridBoxL8 = New System.Windows.Forms.TextBox()
        Me.pnlGainTune = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.TestGains = New System.Windows.Forms.Button()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.TOverMax = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.POverMax = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Gain11 = New System.Windows.Forms.RadioButton()
        Me.Gain12 = New System.Windows.Forms.RadioButton()
        Me.Gain13 = New System.Windows.Forms.RadioButton()
        Me.Gain14 = New System.Windows.Forms.RadioButton()
        Me.Gain21 = New System.Windows.Forms.RadioButton()
        Me.Gain22 = New System.Windows.Forms.RadioButton()
        Me.Gain23 = New System.Windows.Forms.RadioButton()
        Me.Gain24 = New System.Windows.Forms.RadioButton()
        Me.Gain31 = New System.Windows.Forms.RadioButton()
        Me.Gain32 = New System.Windows.Forms.RadioButton()
        Me.Gain33 = New System.Windows.Forms.RadioButton()
        Me.Gain34 = New System.Windows.Forms.RadioButton()
        Me.Gain41 = New System.Windows.Forms.RadioButton()
        Me.Gain42 = New System.Windows.Forms.RadioButton()
        Me.Gain43 = New System.Windows.Forms.RadioButton()
        Me.Gain44 = New System.Windows.Forms.RadioButton()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.AdvancedTuning = New System.Windows.Forms.CheckBox()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.PLabel = New System.Windows.Forms.Label()
        Me.PLabelLow = New System.Windows.Forms.Label()
        Me.Proportional = New System.Windows.Forms.TrackBar()
        Me.PLabelHigh = New System.Windows.Forms.Label()
        Me.PValue = New System.Windows.Forms.TextBox()
        Me.ILabel = New System.Windows.Forms.Label()
        Me.ILabelLow = New System.Windows.Forms.Label()
        Me.Integral = New System.Windows.Forms.TrackBar()
        Me.ILabelHigh = New System.Windows.Forms.Label()
        Me.IValue = New System.Windows.Forms.TextBox()
        Me.DLabel = New System.Windows.Forms.Label()
        Me.DLabelLow = New System.Windows.Forms.Label()
        Me.Derivative = New System.Windows.Forms.TrackBar()
        Me.DLabelHigh = New System.Windows.Forms.Label()
        Me.DValue = New System.Windows.Forms.TextBox()
        Me.pnlFinished = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.MEUpdate = New System.Windows.Forms.CheckBox()
        Me.INIUpdate = New System.Windows.Forms.CheckBox()
        Me.NewINI = New System.Windows.Forms.CheckBox()
        Me.FinishButton = New System.Windows.Forms.Button()
        Me.LineBase = New System.Windows.Forms.Label()
        Me.BackButton = New System.Windows.Forms.Button()
        Me.NextButton = New System.Windows.Forms.Button()
        Me.FadeTimer = New System.Windows.Forms.Timer(Me.components)
        Me.PlotSampleTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.pnlIntro.SuspendLayout()
        Me.pnlStartup.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlTempSettings.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlFCSettings.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnlFanSettings.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.pnlWeighting.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.pnlWeightCalc.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.pnlResults.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.pnlGainTune.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnlFinished.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Proportional, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Integral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Derivative, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlIntro
        '
        Me.pnlIntro.Controls.Add(Me.PictureBox10)
        Me.pnlIntro.Controls.Add(Me.Label55)
        Me.pnlIntro.Controls.Add(Me.Line1)
        Me.pnlIntro.Controls.Add(Me.Line1A)
        Me.pnlIntro.Controls.Add(Me.Line2A)
        Me.pnlIntro.Location = New System.Drawing.Point(1, 1)
        Me.pnlIntro.Name = "pnlIntro"
        Me.pnlIntro.Size = New System.Drawing.Size(590, 464)
        Me.pnlIntro.TabIndex = 0
        '
        'PictureBox10
        '
        Me.PictureBox10.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(164, 464)
        Me.PictureBox10.TabIndex = 0
        '
        'Label55
        '
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(180, 20)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(395, 45)
        Me.Label55.TabIndex = 1
        Me.Label55.Text = "Welcome to the Fan Tuning Wizard"
        '
        'Line1
        '
        Me.Line1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Line1.Location = New System.Drawing.Point(180, 68)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(395, 2)
        Me.Line1.TabIndex = 2
        '
        'Line1A
        '
        Me.Line1A.Location = New System.Drawing.Point(180, 85)
        Me.Line1A.Name = "Line1A"
        Me.Line1A.Size = New System.Drawing.Size(395, 75)
        Me.Line1A.TabIndex = 3
        Me.Line1A.Text = "This wizard tunes the fan control of your board step by step: the temperature sensors, the fan controllers and fans, the acoustic weighting, the weights between the sensors and the fan controllers, and the gains of the CPU sensor."
        '
        'Line2A
        '
        Me.Line2A.Location = New System.Drawing.Point(180, 170)
        Me.Line2A.Name = "Line2A"
        Me.Line2A.Size = New System.Drawing.Size(395, 60)
        Me.Line2A.TabIndex = 4
        Me.Line2A.Text = "The weight calculation and the gain test run the system under full load and can take several minutes each. Press Next to continue."
        '
        'pnlStartup
        '
        Me.pnlStartup.Controls.Add(Me.Panel1)
        Me.pnlStartup.Controls.Add(Me.INIfileYN)
        Me.pnlStartup.Controls.Add(Me.Label2)
        Me.pnlStartup.Controls.Add(Me.INIFile)
        Me.pnlStartup.Controls.Add(Me.INIBrowseButton)
        Me.pnlStartup.Controls.Add(Me.LogYN)
        Me.pnlStartup.Controls.Add(Me.Label3)
        Me.pnlStartup.Controls.Add(Me.LogFile)
        Me.pnlStartup.Controls.Add(Me.LogBrowseButton)
        Me.pnlStartup.Controls.Add(Me.Label76)
        Me.pnlStartup.Controls.Add(Me.ScreenSaver)
        Me.pnlStartup.Location = New System.Drawing.Point(1, 1)
        Me.pnlStartup.Name = "pnlStartup"
        Me.pnlStartup.Size = New System.Drawing.Size(590, 464)
        Me.pnlStartup.TabIndex = 1
        Me.pnlStartup.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label69)
        Me.Panel1.Controls.Add(Me.Label73)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(590, 58)
        Me.Panel1.TabIndex = 0
        '
        'Label69
        '
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(15, 8)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(500, 18)
        Me.Label69.TabIndex = 0
        Me.Label69.Text = "Tool Options"
        '
        'Label73
        '
        Me.Label73.Location = New System.Drawing.Point(30, 28)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(495, 28)
        Me.Label73.TabIndex = 1
        Me.Label73.Text = "Choose whether the settings are loaded from an .ini file and whether the data of the tests is logged to a file."
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(532, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.TabIndex = 2
        '
        'INIfileYN
        '
        Me.INIfileYN.Location = New System.Drawing.Point(20, 75)
        Me.INIfileYN.Name = "INIfileYN"
        Me.INIfileYN.Size = New System.Drawing.Size(400, 20)
        Me.INIfileYN.TabIndex = 1
        Me.INIfileYN.Text = "Load the settings from an .ini file"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(40, 103)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Settings file:"
        '
        'INIFile
        '
        Me.INIFile.Enabled = False
        Me.INIFile.Location = New System.Drawing.Point(135, 100)
        Me.INIFile.Name = "INIFile"
        Me.INIFile.Size = New System.Drawing.Size(340, 20)
        Me.INIFile.TabIndex = 3
        '
        'INIBrowseButton
        '
        Me.INIBrowseButton.Enabled = False
        Me.INIBrowseButton.Location = New System.Drawing.Point(485, 98)
        Me.INIBrowseButton.Name = "INIBrowseButton"
        Me.INIBrowseButton.Size = New System.Drawing.Size(80, 24)
        Me.INIBrowseButton.TabIndex = 4
        Me.INIBrowseButton.Text = "Browse..."
        '
        'LogYN
        '
        Me.LogYN.Location = New System.Drawing.Point(20, 140)
        Me.LogYN.Name = "LogYN"
        Me.LogYN.Size = New System.Drawing.Size(400, 20)
        Me.LogYN.TabIndex = 5
        Me.LogYN.Text = "Log the data of the tests to a file"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(40, 168)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 15)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Log file:"
        '
        'LogFile
        '
        Me.LogFile.Enabled = False
        Me.LogFile.Location = New System.Drawing.Point(135, 165)
        Me.LogFile.Name = "LogFile"
        Me.LogFile.Size = New System.Drawing.Size(340, 20)
        Me.LogFile.TabIndex = 7
        '
        'LogBrowseButton
        '
        Me.LogBrowseButton.Enabled = False
        Me.LogBrowseButton.Location = New System.Drawing.Point(485, 163)
        Me.LogBrowseButton.Name = "LogBrowseButton"
        Me.LogBrowseButton.Size = New System.Drawing.Size(80, 24)
        Me.LogBrowseButton.TabIndex = 8
        Me.LogBrowseButton.Text = "Browse..."
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(20, 215)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(550, 45)
        Me.Label76.TabIndex = 9
        Me.Label76.Text = "The wizard has switched the screen saver off, because it would disturb the temperature tests. It is switched back on when the wizard closes."
        '
        'ScreenSaver
        '
        Me.ScreenSaver.Location = New System.Drawing.Point(20, 262)
        Me.ScreenSaver.Name = "ScreenSaver"
        Me.ScreenSaver.Size = New System.Drawing.Size(550, 20)
        Me.ScreenSaver.TabIndex = 10
        Me.ScreenSaver.Text = "I understand that the screen saver stays off until the wizard closes"
        '
        'pnlTempSettings
        '
        Me.pnlTempSettings.Controls.Add(Me.Panel2)
        Me.pnlTempSettings.Controls.Add(Me.Label5)
        Me.pnlTempSettings.Controls.Add(Me.Label6)
        Me.pnlTempSettings.Controls.Add(Me.Label8)
        Me.pnlTempSettings.Controls.Add(Me.Sensor1Enable)
        Me.pnlTempSettings.Controls.Add(Me.Sensor1Label1)
        Me.pnlTempSettings.Controls.Add(Me.Sensor1Use)
        Me.pnlTempSettings.Controls.Add(Me.Sensor1TempLimit)
        Me.pnlTempSettings.Controls.Add(Me.Sensor1TempLabel)
        Me.pnlTempSettings.Controls.Add(Me.Sensor2Enable)
        Me.pnlTempSettings.Controls.Add(Me.Sensor2Label1)
        Me.pnlTempSettings.Controls.Add(Me.Sensor2Use)
        Me.pnlTempSettings.Controls.Add(Me.Sensor2TempLimit)
        Me.pnlTempSettings.Controls.Add(Me.Sensor2TempLabel)
        Me.pnlTempSettings.Controls.Add(Me.Sensor3Enable)
        Me.pnlTempSettings.Controls.Add(Me.Sensor3Label1)
        Me.pnlTempSettings.Controls.Add(Me.Sensor3Use)
        Me.pnlTempSettings.Controls.Add(Me.Sensor3TempLimit)
        Me.pnlTempSettings.Controls.Add(Me.Sensor3TempLabel)
        Me.pnlTempSettings.Controls.Add(Me.Sensor4Enable)
        Me.pnlTempSettings.Controls.Add(Me.Sensor4Label1)
        Me.pnlTempSettings.Controls.Add(Me.Sensor4Use)
        Me.pnlTempSettings.Controls.Add(Me.Sensor4TempLimit)
        Me.pnlTempSettings.Controls.Add(Me.Sensor4TempLabel)
        Me.pnlTempSettings.Controls.Add(Me.Sensor5Enable)
        Me.pnlTempSettings.Controls.Add(Me.Sensor5Label1)
        Me.pnlTempSettings.Controls.Add(Me.Sensor5Use)
        Me.pnlTempSettings.Controls.Add(Me.Sensor5TempLimit)
        Me.pnlTempSettings.Controls.Add(Me.Sensor5TempLabel)
        Me.pnlTempSettings.Controls.Add(Me.Sensor6Enable)
        Me.pnlTempSettings.Controls.Add(Me.Sensor6Label1)
        Me.pnlTempSettings.Controls.Add(Me.Sensor6Use)
        Me.pnlTempSettings.Controls.Add(Me.Sensor6TempLimit)
        Me.pnlTempSettings.Controls.Add(Me.Sensor6TempLabel)
        Me.pnlTempSettings.Controls.Add(Me.Sensor7Enable)
        Me.pnlTempSettings.Controls.Add(Me.Sensor7Label1)
        Me.pnlTempSettings.Controls.Add(Me.Sensor7Use)
        Me.pnlTempSettings.Controls.Add(Me.Sensor7TempLimit)
        Me.pnlTempSettings.Controls.Add(Me.Sensor7TempLabel)
        Me.pnlTempSettings.Controls.Add(Me.Sensor8Enable)
        Me.pnlTempSettings.Controls.Add(Me.Sensor8Label1)
        Me.pnlTempSettings.Controls.Add(Me.Sensor8Use)
        Me.pnlTempSettings.Controls.Add(Me.Sensor8TempLimit)
        Me.pnlTempSettings.Controls.Add(Me.Sensor8TempLabel)
        Me.pnlTempSettings.Controls.Add(Me.Sensor9Enable)
        Me.pnlTempSettings.Controls.Add(Me.Sensor9Label1)
        Me.pnlTempSettings.Controls.Add(Me.Sensor9Use)
        Me.pnlTempSettings.Controls.Add(Me.Sensor9TempLimit)
        Me.pnlTempSettings.Controls.Add(Me.Sensor9TempLabel)
        Me.pnlTempSettings.Controls.Add(Me.Sensor10Enable)
        Me.pnlTempSettings.Controls.Add(Me.Sensor10Label1)
        Me.pnlTempSettings.Controls.Add(Me.Sensor10Use)
        Me.pnlTempSettings.Controls.Add(Me.Sensor10TempLimit)
        Me.pnlTempSettings.Controls.Add(Me.Sensor10TempLabel)
        Me.pnlTempSettings.Controls.Add(Me.Sensor11Enable)
        Me.pnlTempSettings.Controls.Add(Me.Sensor11Label1)
        Me.pnlTempSettings.Controls.Add(Me.Sensor11Use)
        Me.pnlTempSettings.Controls.Add(Me.Sensor11TempLimit)
        Me.pnlTempSettings.Controls.Add(Me.Sensor11TempLabel)
        Me.pnlTempSettings.Controls.Add(Me.Sensor12Enable)
        Me.pnlTempSettings.Controls.Add(Me.Sensor12Label1)
        Me.pnlTempSettings.Controls.Add(Me.Sensor12Use)
        Me.pnlTempSettings.Controls.Add(Me.Sensor12TempLimit)
        Me.pnlTempSettings.Controls.Add(Me.Sensor12TempLabel)
        Me.pnlTempSettings.Location = New System.Drawing.Point(1, 1)
        Me.pnlTempSettings.Name = "pnlTempSettings"
        Me.pnlTempSettings.Size = New System.Drawing.Size(590, 464)
        Me.pnlTempSettings.TabIndex = 2
        Me.pnlTempSettings.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblTitle1)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.PictureBox3)
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(590, 58)
        Me.Panel2.TabIndex = 0
        '
        'lblTitle1
        '
        Me.lblTitle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle1.Location = New System.Drawing.Point(15, 8)
        Me.lblTitle1.Name = "lblTitle1"
        Me.lblTitle1.Size = New System.Drawing.Size(500, 18)
        Me.lblTitle1.TabIndex = 0
        Me.lblTitle1.Text = "Temperature Sensor Settings"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(30, 28)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(495, 28)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Enable each sensor, choose its usage and set its temperature limit (0 to 130 °C)."
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(532, 5)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox3.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(20, 66)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 15)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Sensor"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(150, 66)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 15)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Usage"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(320, 66)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 15)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Temperature Limit"
        '
        'Sensor1Enable
        '
        Me.Sensor1Enable.Enabled = False
        Me.Sensor1Enable.Location = New System.Drawing.Point(20, 87)
        Me.Sensor1Enable.Name = "Sensor1Enable"
        Me.Sensor1Enable.Size = New System.Drawing.Size(15, 14)
        Me.Sensor1Enable.TabIndex = 4
        '
        'Sensor1Label1
        '
        Me.Sensor1Label1.Enabled = False
        Me.Sensor1Label1.Location = New System.Drawing.Point(40, 87)
        Me.Sensor1Label1.Name = "Sensor1Label1"
        Me.Sensor1Label1.Size = New System.Drawing.Size(90, 15)
        Me.Sensor1Label1.TabIndex = 5
        Me.Sensor1Label1.Text = "Sensor 1"
        '
        'Sensor1Use
        '
        Me.Sensor1Use.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Sensor1Use.Enabled = False
        Me.Sensor1Use.Items.AddRange(New Object() {"Other/Unknown", "VR", "Memory", "Motherboard", "Ambient", "CPU Inlet", "System Inlet", "System Outlet", "PSU Internal", "PSU Inlet", "PSU Outlet", "Hard Drive", "GPU", "IOH", "PCH"})
        Me.Sensor1Use.Location = New System.Drawing.Point(150, 84)
        Me.Sensor1Use.Name = "Sensor1Use"
        Me.Sensor1Use.Size = New System.Drawing.Size(150, 21)
        Me.Sensor1Use.TabIndex = 6
        '
        'Sensor1TempLimit
        '
        Me.Sensor1TempLimit.Enabled = False
        Me.Sensor1TempLimit.Location = New System.Drawing.Point(320, 84)
        Me.Sensor1TempLimit.Name = "Sensor1TempLimit"
        Me.Sensor1TempLimit.Size = New System.Drawing.Size(50, 20)
        Me.Sensor1TempLimit.TabIndex = 7
        '
        'Sensor1TempLabel
        '
        Me.Sensor1TempLabel.Enabled = False
        Me.Sensor1TempLabel.Location = New System.Drawing.Point(375, 87)
        Me.Sensor1TempLabel.Name = "Sensor1TempLabel"
        Me.Sensor1TempLabel.Size = New System.Drawing.Size(30, 15)
        Me.Sensor1TempLabel.TabIndex = 8
        Me.Sensor1TempLabel.Text = "°C"
        '
        'Sensor2Enable
        '
        Me.Sensor2Enable.Enabled = False
        Me.Sensor2Enable.Location = New System.Drawing.Point(20, 118)
        Me.Sensor2Enable.Name = "Sensor2Enable"
        Me.Sensor2Enable.Size = New System.Drawing.Size(15, 14)
        Me.Sensor2Enable.TabIndex = 9
        '
        'Sensor2Label1
        '
        Me.Sensor2Label1.Enabled = False
        Me.Sensor2Label1.Location = New System.Drawing.Point(40, 118)
        Me.Sensor2Label1.Name = "Sensor2Label1"
        Me.Sensor2Label1.Size = New System.Drawing.Size(90, 15)
        Me.Sensor2Label1.TabIndex = 10
        Me.Sensor2Label1.Text = "Sensor 2"
        '
        'Sensor2Use
        '
        Me.Sensor2Use.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Sensor2Use.Enabled = False
        Me.Sensor2Use.Items.AddRange(New Object() {"Other/Unknown", "VR", "Memory", "Motherboard", "Ambient", "CPU Inlet", "System Inlet", "System Outlet", "PSU Internal", "PSU Inlet", "PSU Outlet", "Hard Drive", "GPU", "IOH", "PCH"})
        Me.Sensor2Use.Location = New System.Drawing.Point(150, 115)
        Me.Sensor2Use.Name = "Sensor2Use"
        Me.Sensor2Use.Size = New System.Drawing.Size(150, 21)
        Me.Sensor2Use.TabIndex = 11
        '
        'Sensor2TempLimit
        '
        Me.Sensor2TempLimit.Enabled = False
        Me.Sensor2TempLimit.Location = New System.Drawing.Point(320, 115)
        Me.Sensor2TempLimit.Name = "Sensor2TempLimit"
        Me.Sensor2TempLimit.Size = New System.Drawing.Size(50, 20)
        Me.Sensor2TempLimit.TabIndex = 12
        '
        'Sensor2TempLabel
        '
        Me.Sensor2TempLabel.Enabled = False
        Me.Sensor2TempLabel.Location = New System.Drawing.Point(375, 118)
        Me.Sensor2TempLabel.Name = "Sensor2TempLabel"
        Me.Sensor2TempLabel.Size = New System.Drawing.Size(30, 15)
        Me.Sensor2TempLabel.TabIndex = 13
        Me.Sensor2TempLabel.Text = "°C"
        '
        'Sensor3Enable
        '
        Me.Sensor3Enable.Enabled = False
        Me.Sensor3Enable.Location = New System.Drawing.Point(20, 149)
        Me.Sensor3Enable.Name = "Sensor3Enable"
        Me.Sensor3Enable.Size = New System.Drawing.Size(15, 14)
        Me.Sensor3Enable.TabIndex = 14
        '
        'Sensor3Label1
        '
        Me.Sensor3Label1.Enabled = False
        Me.Sensor3Label1.Location = New System.Drawing.Point(40, 149)
        Me.Sensor3Label1.Name = "Sensor3Label1"
        Me.Sensor3Label1.Size = New System.Drawing.Size(90, 15)
        Me.Sensor3Label1.TabIndex = 15
        Me.Sensor3Label1.Text = "Sensor 3"
        '
        'Sensor3Use
        '
        Me.Sensor3Use.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Sensor3Use.Enabled = False
        Me.Sensor3Use.Items.AddRange(New Object() {"Other/Unknown", "VR", "Memory", "Motherboard", "Ambient", "CPU Inlet", "System Inlet", "System Outlet", "PSU Internal", "PSU Inlet", "PSU Outlet", "Hard Drive", "GPU", "IOH", "PCH"})
        Me.Sensor3Use.Location = New System.Drawing.Point(150, 146)
        Me.Sensor3Use.Name = "Sensor3Use"
        Me.Sensor3Use.Size = New System.Drawing.Size(150, 21)
        Me.Sensor3Use.TabIndex = 16
        '
        'Sensor3TempLimit
        '
        Me.Sensor3TempLimit.Enabled = False
        Me.Sensor3TempLimit.Location = New System.Drawing.Point(320, 146)
        Me.Sensor3TempLimit.Name = "Sensor3TempLimit"
        Me.Sensor3TempLimit.Size = New System.Drawing.Size(50, 20)
        Me.Sensor3TempLimit.TabIndex = 17
        '
        'Sensor3TempLabel
        '
        Me.Sensor3TempLabel.Enabled = False
        Me.Sensor3TempLabel.Location = New System.Drawing.Point(375, 149)
        Me.Sensor3TempLabel.Name = "Sensor3TempLabel"
        Me.Sensor3TempLabel.Size = New System.Drawing.Size(30, 15)
        Me.Sensor3TempLabel.TabIndex = 18
        Me.Sensor3TempLabel.Text = "°C"
        '
        'Sensor4Enable
        '
        Me.Sensor4Enable.Enabled = False
        Me.Sensor4Enable.Location = New System.Drawing.Point(20, 180)
        Me.Sensor4Enable.Name = "Sensor4Enable"
        Me.Sensor4Enable.Size = New System.Drawing.Size(15, 14)
        Me.Sensor4Enable.TabIndex = 19
        '
        'Sensor4Label1
        '
        Me.Sensor4Label1.Enabled = False
        Me.Sensor4Label1.Location = New System.Drawing.Point(40, 180)
        Me.Sensor4Label1.Name = "Sensor4Label1"
        Me.Sensor4Label1.Size = New System.Drawing.Size(90, 15)
        Me.Sensor4Label1.TabIndex = 20
        Me.Sensor4Label1.Text = "Sensor 4"
        '
        'Sensor4Use
        '
        Me.Sensor4Use.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Sensor4Use.Enabled = False
        Me.Sensor4Use.Items.AddRange(New Object() {"Other/Unknown", "VR", "Memory", "Motherboard", "Ambient", "CPU Inlet", "System Inlet", "System Outlet", "PSU Internal", "PSU Inlet", "PSU Outlet", "Hard Drive", "GPU", "IOH", "PCH"})
        Me.Sensor4Use.Location = New System.Drawing.Point(150, 177)
        Me.Sensor4Use.Name = "Sensor4Use"
        Me.Sensor4Use.Size = New System.Drawing.Size(150, 21)
        Me.Sensor4Use.TabIndex = 21
        '
        'Sensor4TempLimit
        '
        Me.Sensor4TempLimit.Enabled = False
        Me.Sensor4TempLimit.Location = New System.Drawing.Point(320, 177)
        Me.Sensor4TempLimit.Name = "Sensor4TempLimit"
        Me.Sensor4TempLimit.Size = New System.Drawing.Size(50, 20)
        Me.Sensor4TempLimit.TabIndex = 22
        '
        'Sensor4TempLabel
        '
        Me.Sensor4TempLabel.Enabled = False
        Me.Sensor4TempLabel.Location = New System.Drawing.Point(375, 180)
        Me.Sensor4TempLabel.Name = "Sensor4TempLabel"
        Me.Sensor4TempLabel.Size = New System.Drawing.Size(30, 15)
        Me.Sensor4TempLabel.TabIndex = 23
        Me.Sensor4TempLabel.Text = "°C"
        '
        'Sensor5Enable
        '
        Me.Sensor5Enable.Enabled = False
        Me.Sensor5Enable.Location = New System.Drawing.Point(20, 211)
        Me.Sensor5Enable.Name = "Sensor5Enable"
        Me.Sensor5Enable.Size = New System.Drawing.Size(15, 14)
        Me.Sensor5Enable.TabIndex = 24
        '
        'Sensor5Label1
        '
        Me.Sensor5Label1.Enabled = False
        Me.Sensor5Label1.Location = New System.Drawing.Point(40, 211)
        Me.Sensor5Label1.Name = "Sensor5Label1"
        Me.Sensor5Label1.Size = New System.Drawing.Size(90, 15)
        Me.Sensor5Label1.TabIndex = 25
        Me.Sensor5Label1.Text = "Sensor 5"
        '
        'Sensor5Use
        '
        Me.Sensor5Use.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Sensor5Use.Enabled = False
        Me.Sensor5Use.Items.AddRange(New Object() {"Other/Unknown", "VR", "Memory", "Motherboard", "Ambient", "CPU Inlet", "System Inlet", "System Outlet", "PSU Internal", "PSU Inlet", "PSU Outlet", "Hard Drive", "GPU", "IOH", "PCH"})
        Me.Sensor5Use.Location = New System.Drawing.Point(150, 208)
        Me.Sensor5Use.Name = "Sensor5Use"
        Me.Sensor5Use.Size = New System.Drawing.Size(150, 21)
        Me.Sensor5Use.TabIndex = 26
        '
        'Sensor5TempLimit
        '
        Me.Sensor5TempLimit.Enabled = False
        Me.Sensor5TempLimit.Location = New System.Drawing.Point(320, 208)
        Me.Sensor5TempLimit.Name = "Sensor5TempLimit"
        Me.Sensor5TempLimit.Size = New System.Drawing.Size(50, 20)
        Me.Sensor5TempLimit.TabIndex = 27
        '
        'Sensor5TempLabel
        '
        Me.Sensor5TempLabel.Enabled = False
        Me.Sensor5TempLabel.Location = New System.Drawing.Point(375, 211)
        Me.Sensor5TempLabel.Name = "Sensor5TempLabel"
        Me.Sensor5TempLabel.Size = New System.Drawing.Size(30, 15)
        Me.Sensor5TempLabel.TabIndex = 28
        Me.Sensor5TempLabel.Text = "°C"
        '
        'Sensor6Enable
        '
        Me.Sensor6Enable.Enabled = False
        Me.Sensor6Enable.Location = New System.Drawing.Point(20, 242)
        Me.Sensor6Enable.Name = "Sensor6Enable"
        Me.Sensor6Enable.Size = New System.Drawing.Size(15, 14)
        Me.Sensor6Enable.TabIndex = 29
        '
        'Sensor6Label1
        '
        Me.Sensor6Label1.Enabled = False
        Me.Sensor6Label1.Location = New System.Drawing.Point(40, 242)
        Me.Sensor6Label1.Name = "Sensor6Label1"
        Me.Sensor6Label1.Size = New System.Drawing.Size(90, 15)
        Me.Sensor6Label1.TabIndex = 30
        Me.Sensor6Label1.Text = "Sensor 6"
        '
        'Sensor6Use
        '
        Me.Sensor6Use.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Sensor6Use.Enabled = False
        Me.Sensor6Use.Items.AddRange(New Object() {"Other/Unknown", "VR", "Memory", "Motherboard", "Ambient", "CPU Inlet", "System Inlet", "System Outlet", "PSU Internal", "PSU Inlet", "PSU Outlet", "Hard Drive", "GPU", "IOH", "PCH"})
        Me.Sensor6Use.Location = New System.Drawing.Point(150, 239)
        Me.Sensor6Use.Name = "Sensor6Use"
        Me.Sensor6Use.Size = New System.Drawing.Size(150, 21)
        Me.Sensor6Use.TabIndex = 31
        '
        'Sensor6TempLimit
        '
        Me.Sensor6TempLimit.Enabled = False
        Me.Sensor6TempLimit.Location = New System.Drawing.Point(320, 239)
        Me.Sensor6TempLimit.Name = "Sensor6TempLimit"
        Me.Sensor6TempLimit.Size = New System.Drawing.Size(50, 20)
        Me.Sensor6TempLimit.TabIndex = 32
        '
        'Sensor6TempLabel
        '
        Me.Sensor6TempLabel.Enabled = False
        Me.Sensor6TempLabel.Location = New System.Drawing.Point(375, 242)
        Me.Sensor6TempLabel.Name = "Sensor6TempLabel"
        Me.Sensor6TempLabel.Size = New System.Drawing.Size(30, 15)
        Me.Sensor6TempLabel.TabIndex = 33
        Me.Sensor6TempLabel.Text = "°C"
        '
        'Sensor7Enable
        '
        Me.Sensor7Enable.Enabled = False
        Me.Sensor7Enable.Location = New System.Drawing.Point(20, 273)
        Me.Sensor7Enable.Name = "Sensor7Enable"
        Me.Sensor7Enable.Size = New System.Drawing.Size(15, 14)
        Me.Sensor7Enable.TabIndex = 34
        '
        'Sensor7Label1
        '
        Me.Sensor7Label1.Enabled = False
        Me.Sensor7Label1.Location = New System.Drawing.Point(40, 273)
        Me.Sensor7Label1.Name = "Sensor7Label1"
        Me.Sensor7Label1.Size = New System.Drawing.Size(90, 15)
        Me.Sensor7Label1.TabIndex = 35
        Me.Sensor7Label1.Text = "Sensor 7"
        '
        'Sensor7Use
        '
        Me.Sensor7Use.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Sensor7Use.Enabled = False
        Me.Sensor7Use.Items.AddRange(New Object() {"Other/Unknown", "VR", "Memory", "Motherboard", "Ambient", "CPU Inlet", "System Inlet", "System Outlet", "PSU Internal", "PSU Inlet", "PSU Outlet", "Hard Drive", "GPU", "IOH", "PCH"})
        Me.Sensor7Use.Location = New System.Drawing.Point(150, 270)
        Me.Sensor7Use.Name = "Sensor7Use"
        Me.Sensor7Use.Size = New System.Drawing.Size(150, 21)
        Me.Sensor7Use.TabIndex = 36
        '
        'Sensor7TempLimit
        '
        Me.Sensor7TempLimit.Enabled = False
        Me.Sensor7TempLimit.Location = New System.Drawing.Point(320, 270)
        Me.Sensor7TempLimit.Name = "Sensor7TempLimit"
        Me.Sensor7TempLimit.Size = New System.Drawing.Size(50, 20)
        Me.Sensor7TempLimit.TabIndex = 37
        '
        'Sensor7TempLabel
        '
        Me.Sensor7TempLabel.Enabled = False
        Me.Sensor7TempLabel.Location = New System.Drawing.Point(375, 273)
        Me.Sensor7TempLabel.Name = "Sensor7TempLabel"
        Me.Sensor7TempLabel.Size = New System.Drawing.Size(30, 15)
        Me.Sensor7TempLabel.TabIndex = 38
        Me.Sensor7TempLabel.Text = "°C"
        '
        'Sensor8Enable
        '
        Me.Sensor8Enable.Enabled = False
        Me.Sensor8Enable.Location = New System.Drawing.Point(20, 304)
        Me.Sensor8Enable.Name = "Sensor8Enable"
        Me.Sensor8Enable.Size = New System.Drawing.Size(15, 14)
        Me.Sensor8Enable.TabIndex = 39
        '
        'Sensor8Label1
        '
        Me.Sensor8Label1.Enabled = False
        Me.Sensor8Label1.Location = New System.Drawing.Point(40, 304)
        Me.Sensor8Label1.Name = "Sensor8Label1"
        Me.Sensor8Label1.Size = New System.Drawing.Size(90, 15)
        Me.Sensor8Label1.TabIndex = 40
        Me.Sensor8Label1.Text = "Sensor 8"
        '
        'Sensor8Use
        '
        Me.Sensor8Use.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Sensor8Use.Enabled = False
        Me.Sensor8Use.Items.AddRange(New Object() {"Other/Unknown", "VR", "Memory", "Motherboard", "Ambient", "CPU Inlet", "System Inlet", "System Outlet", "PSU Internal", "PSU Inlet", "PSU Outlet", "Hard Drive", "GPU", "IOH", "PCH"})
        Me.Sensor8Use.Location = New System.Drawing.Point(150, 301)
        Me.Sensor8Use.Name = "Sensor8Use"
        Me.Sensor8Use.Size = New System.Drawing.Size(150, 21)
        Me.Sensor8Use.TabIndex = 41
        '
        'Sensor8TempLimit
        '
        Me.Sensor8TempLimit.Enabled = False
        Me.Sensor8TempLimit.Location = New System.Drawing.Point(320, 301)
        Me.Sensor8TempLimit.Name = "Sensor8TempLimit"
        Me.Sensor8TempLimit.Size = New System.Drawing.Size(50, 20)
        Me.Sensor8TempLimit.TabIndex = 42
        '
        'Sensor8TempLabel
        '
        Me.Sensor8TempLabel.Enabled = False
        Me.Sensor8TempLabel.Location = New System.Drawing.Point(375, 304)
        Me.Sensor8TempLabel.Name = "Sensor8TempLabel"
        Me.Sensor8TempLabel.Size = New System.Drawing.Size(30, 15)
        Me.Sensor8TempLabel.TabIndex = 43
        Me.Sensor8TempLabel.Text = "°C"
        '
        'Sensor9Enable
        '
        Me.Sensor9Enable.Enabled = False
        Me.Sensor9Enable.Location = New System.Drawing.Point(20, 335)
        Me.Sensor9Enable.Name = "Sensor9Enable"
        Me.Sensor9Enable.Size = New System.Drawing.Size(15, 14)
        Me.Sensor9Enable.TabIndex = 44
        '
        'Sensor9Label1
        '
        Me.Sensor9Label1.Enabled = False
        Me.Sensor9Label1.Location = New System.Drawing.Point(40, 335)
        Me.Sensor9Label1.Name = "Sensor9Label1"
        Me.Sensor9Label1.Size = New System.Drawing.Size(90, 15)
        Me.Sensor9Label1.TabIndex = 45
        Me.Sensor9Label1.Text = "Sensor 9"
        '
        'Sensor9Use
        '
        Me.Sensor9Use.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Sensor9Use.Enabled = False
        Me.Sensor9Use.Items.AddRange(New Object() {"Other/Unknown", "VR", "Memory", "Motherboard", "Ambient", "CPU Inlet", "System Inlet", "System Outlet", "PSU Internal", "PSU Inlet", "PSU Outlet", "Hard Drive", "GPU", "IOH", "PCH"})
        Me.Sensor9Use.Location = New System.Drawing.Point(150, 332)
        Me.Sensor9Use.Name = "Sensor9Use"
        Me.Sensor9Use.Size = New System.Drawing.Size(150, 21)
        Me.Sensor9Use.TabIndex = 46
        '
        'Sensor9TempLimit
        '
        Me.Sensor9TempLimit.Enabled = False
        Me.Sensor9TempLimit.Location = New System.Drawing.Point(320, 332)
        Me.Sensor9TempLimit.Name = "Sensor9TempLimit"
        Me.Sensor9TempLimit.Size = New System.Drawing.Size(50, 20)
        Me.Sensor9TempLimit.TabIndex = 47
        '
        'Sensor9TempLabel
        '
        Me.Sensor9TempLabel.Enabled = False
        Me.Sensor9TempLabel.Location = New System.Drawing.Point(375, 335)
        Me.Sensor9TempLabel.Name = "Sensor9TempLabel"
        Me.Sensor9TempLabel.Size = New System.Drawing.Size(30, 15)
        Me.Sensor9TempLabel.TabIndex = 48
        Me.Sensor9TempLabel.Text = "°C"
        '
        'Sensor10Enable
        '
        Me.Sensor10Enable.Enabled = False
        Me.Sensor10Enable.Location = New System.Drawing.Point(20, 366)
        Me.Sensor10Enable.Name = "Sensor10Enable"
        Me.Sensor10Enable.Size = New System.Drawing.Size(15, 14)
        Me.Sensor10Enable.TabIndex = 49
        '
        'Sensor10Label1
        '
        Me.Sensor10Label1.Enabled = False
        Me.Sensor10Label1.Location = New System.Drawing.Point(40, 366)
        Me.Sensor10Label1.Name = "Sensor10Label1"
        Me.Sensor10Label1.Size = New System.Drawing.Size(90, 15)
        Me.Sensor10Label1.TabIndex = 50
        Me.Sensor10Label1.Text = "Sensor 10"
        '
        'Sensor10Use
        '
        Me.Sensor10Use.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Sensor10Use.Enabled = False
        Me.Sensor10Use.Items.AddRange(New Object() {"Other/Unknown", "VR", "Memory", "Motherboard", "Ambient", "CPU Inlet", "System Inlet", "System Outlet", "PSU Internal", "PSU Inlet", "PSU Outlet", "Hard Drive", "GPU", "IOH", "PCH"})
        Me.Sensor10Use.Location = New System.Drawing.Point(150, 363)
        Me.Sensor10Use.Name = "Sensor10Use"
        Me.Sensor10Use.Size = New System.Drawing.Size(150, 21)
        Me.Sensor10Use.TabIndex = 51
        '
        'Sensor10TempLimit
        '
        Me.Sensor10TempLimit.Enabled = False
        Me.Sensor10TempLimit.Location = New System.Drawing.Point(320, 363)
        Me.Sensor10TempLimit.Name = "Sensor10TempLimit"
        Me.Sensor10TempLimit.Size = New System.Drawing.Size(50, 20)
        Me.Sensor10TempLimit.TabIndex = 52
        '
        'Sensor10TempLabel
        '
        Me.Sensor10TempLabel.Enabled = False
        Me.Sensor10TempLabel.Location = New System.Drawing.Point(375, 366)
        Me.Sensor10TempLabel.Name = "Sensor10TempLabel"
        Me.Sensor10TempLabel.Size = New System.Drawing.Size(30, 15)
        Me.Sensor10TempLabel.TabIndex = 53
        Me.Sensor10TempLabel.Text = "°C"
        '
        'Sensor11Enable
        '
        Me.Sensor11Enable.Enabled = False
        Me.Sensor11Enable.Location = New System.Drawing.Point(20, 397)
        Me.Sensor11Enable.Name = "Sensor11Enable"
        Me.Sensor11Enable.Size = New System.Drawing.Size(15, 14)
        Me.Sensor11Enable.TabIndex = 54
        '
        'Sensor11Label1
        '
        Me.Sensor11Label1.Enabled = False
        Me.Sensor11Label1.Location = New System.Drawing.Point(40, 397)
        Me.Sensor11Label1.Name = "Sensor11Label1"
        Me.Sensor11Label1.Size = New System.Drawing.Size(90, 15)
        Me.Sensor11Label1.TabIndex = 55
        Me.Sensor11Label1.Text = "Sensor 11"
        '
        'Sensor11Use
        '
        Me.Sensor11Use.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Sensor11Use.Enabled = False
        Me.Sensor11Use.Items.AddRange(New Object() {"Other/Unknown", "VR", "Memory", "Motherboard", "Ambient", "CPU Inlet", "System Inlet", "System Outlet", "PSU Internal", "PSU Inlet", "PSU Outlet", "Hard Drive", "GPU", "IOH", "PCH"})
        Me.Sensor11Use.Location = New System.Drawing.Point(150, 394)
        Me.Sensor11Use.Name = "Sensor11Use"
        Me.Sensor11Use.Size = New System.Drawing.Size(150, 21)
        Me.Sensor11Use.TabIndex = 56
        '
        'Sensor11TempLimit
        '
        Me.Sensor11TempLimit.Enabled = False
        Me.Sensor11TempLimit.Location = New System.Drawing.Point(320, 394)
        Me.Sensor11TempLimit.Name = "Sensor11TempLimit"
        Me.Sensor11TempLimit.Size = New System.Drawing.Size(50, 20)
        Me.Sensor11TempLimit.TabIndex = 57
        '
        'Sensor11TempLabel
        '
        Me.Sensor11TempLabel.Enabled = False
        Me.Sensor11TempLabel.Location = New System.Drawing.Point(375, 397)
        Me.Sensor11TempLabel.Name = "Sensor11TempLabel"
        Me.Sensor11TempLabel.Size = New System.Drawing.Size(30, 15)
        Me.Sensor11TempLabel.TabIndex = 58
        Me.Sensor11TempLabel.Text = "°C"
        '
        'Sensor12Enable
        '
        Me.Sensor12Enable.Enabled = False
        Me.Sensor12Enable.Location = New System.Drawing.Point(20, 428)
        Me.Sensor12Enable.Name = "Sensor12Enable"
        Me.Sensor12Enable.Size = New System.Drawing.Size(15, 14)
        Me.Sensor12Enable.TabIndex = 59
        '
        'Sensor12Label1
        '
        Me.Sensor12Label1.Enabled = False
        Me.Sensor12Label1.Location = New System.Drawing.Point(40, 428)
        Me.Sensor12Label1.Name = "Sensor12Label1"
        Me.Sensor12Label1.Size = New System.Drawing.Size(90, 15)
        Me.Sensor12Label1.TabIndex = 60
        Me.Sensor12Label1.Text = "Sensor 12"
        '
        'Sensor12Use
        '
        Me.Sensor12Use.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Sensor12Use.Enabled = False
        Me.Sensor12Use.Items.AddRange(New Object() {"Other/Unknown", "VR", "Memory", "Motherboard", "Ambient", "CPU Inlet", "System Inlet", "System Outlet", "PSU Internal", "PSU Inlet", "PSU Outlet", "Hard Drive", "GPU", "IOH", "PCH"})
        Me.Sensor12Use.Location = New System.Drawing.Point(150, 425)
        Me.Sensor12Use.Name = "Sensor12Use"
        Me.Sensor12Use.Size = New System.Drawing.Size(150, 21)
        Me.Sensor12Use.TabIndex = 61
        '
        'Sensor12TempLimit
        '
        Me.Sensor12TempLimit.Enabled = False
        Me.Sensor12TempLimit.Location = New System.Drawing.Point(320, 425)
        Me.Sensor12TempLimit.Name = "Sensor12TempLimit"
        Me.Sensor12TempLimit.Size = New System.Drawing.Size(50, 20)
        Me.Sensor12TempLimit.TabIndex = 62
        '
        'Sensor12TempLabel
        '
        Me.Sensor12TempLabel.Enabled = False
        Me.Sensor12TempLabel.Location = New System.Drawing.Point(375, 428)
        Me.Sensor12TempLabel.Name = "Sensor12TempLabel"
        Me.Sensor12TempLabel.Size = New System.Drawing.Size(30, 15)
        Me.Sensor12TempLabel.TabIndex = 63
        Me.Sensor12TempLabel.Text = "°C"
        '
        'pnlFCSettings
        '
        Me.pnlFCSettings.Controls.Add(Me.Panel3)
        Me.pnlFCSettings.Controls.Add(Me.Label23)
        Me.pnlFCSettings.Controls.Add(Me.Label32)
        Me.pnlFCSettings.Controls.Add(Me.Label1)
        Me.pnlFCSettings.Controls.Add(Me.Label31)
        Me.pnlFCSettings.Controls.Add(Me.Label30)
        Me.pnlFCSettings.Controls.Add(Me.Label29)
        Me.pnlFCSettings.Controls.Add(Me.Label54)
        Me.pnlFCSettings.Controls.Add(Me.FC1Enable)
        Me.pnlFCSettings.Controls.Add(Me.FC1Label4)
        Me.pnlFCSettings.Controls.Add(Me.FC1Use)
        Me.pnlFCSettings.Controls.Add(Me.Fan1Mode)
        Me.pnlFCSettings.Controls.Add(Me.Fan1MinDC)
        Me.pnlFCSettings.Controls.Add(Me.FC1Label1)
        Me.pnlFCSettings.Controls.Add(Me.Fan1OnDC)
        Me.pnlFCSettings.Controls.Add(Me.FC1Label2)
        Me.pnlFCSettings.Controls.Add(Me.Fan1MaxDC)
        Me.pnlFCSettings.Controls.Add(Me.FC1Label3)
        Me.pnlFCSettings.Controls.Add(Me.Fan1SigFreq)
        Me.pnlFCSettings.Controls.Add(Me.FC2Enable)
        Me.pnlFCSettings.Controls.Add(Me.FC2Label4)
        Me.pnlFCSettings.Controls.Add(Me.FC2Use)
        Me.pnlFCSettings.Controls.Add(Me.Fan2Mode)
        Me.pnlFCSettings.Controls.Add(Me.Fan2MinDC)
        Me.pnlFCSettings.Controls.Add(Me.FC2Label1)
        Me.pnlFCSettings.Controls.Add(Me.Fan2OnDC)
        Me.pnlFCSettings.Controls.Add(Me.FC2Label2)
        Me.pnlFCSettings.Controls.Add(Me.Fan2MaxDC)
        Me.pnlFCSettings.Controls.Add(Me.FC2Label3)
        Me.pnlFCSettings.Controls.Add(Me.Fan2SigFreq)
        Me.pnlFCSettings.Controls.Add(Me.FC3Enable)
        Me.pnlFCSettings.Controls.Add(Me.FC3Label4)
        Me.pnlFCSettings.Controls.Add(Me.FC3Use)
        Me.pnlFCSettings.Controls.Add(Me.Fan3Mode)
        Me.pnlFCSettings.Controls.Add(Me.Fan3MinDC)
        Me.pnlFCSettings.Controls.Add(Me.FC3Label1)
        Me.pnlFCSettings.Controls.Add(Me.Fan3OnDC)
        Me.pnlFCSettings.Controls.Add(Me.FC3Label2)
        Me.pnlFCSettings.Controls.Add(Me.Fan3MaxDC)
        Me.pnlFCSettings.Controls.Add(Me.FC3Label3)
        Me.pnlFCSettings.Controls.Add(Me.Fan3SigFreq)
        Me.pnlFCSettings.Controls.Add(Me.FC4Enable)
        Me.pnlFCSettings.Controls.Add(Me.FC4Label4)
        Me.pnlFCSettings.Controls.Add(Me.FC4Use)
        Me.pnlFCSettings.Controls.Add(Me.Fan4Mode)
        Me.pnlFCSettings.Controls.Add(Me.Fan4MinDC)
        Me.pnlFCSettings.Controls.Add(Me.FC4Label1)
        Me.pnlFCSettings.Controls.Add(Me.Fan4OnDC)
        Me.pnlFCSettings.Controls.Add(Me.FC4Label2)
        Me.pnlFCSettings.Controls.Add(Me.Fan4MaxDC)
        Me.pnlFCSettings.Controls.Add(Me.FC4Label3)
        Me.pnlFCSettings.Controls.Add(Me.Fan4SigFreq)
        Me.pnlFCSettings.Controls.Add(Me.FC5Enable)
        Me.pnlFCSettings.Controls.Add(Me.FC5Label4)
        Me.pnlFCSettings.Controls.Add(Me.FC5Use)
        Me.pnlFCSettings.Controls.Add(Me.Fan5Mode)
        Me.pnlFCSettings.Controls.Add(Me.Fan5MinDC)
        Me.pnlFCSettings.Controls.Add(Me.FC5Label1)
        Me.pnlFCSettings.Controls.Add(Me.Fan5OnDC)
        Me.pnlFCSettings.Controls.Add(Me.FC5Label2)
        Me.pnlFCSettings.Controls.Add(Me.Fan5MaxDC)
        Me.pnlFCSettings.Controls.Add(Me.FC5Label3)
        Me.pnlFCSettings.Controls.Add(Me.Fan5SigFreq)
        Me.pnlFCSettings.Controls.Add(Me.FC6Enable)
        Me.pnlFCSettings.Controls.Add(Me.FC6Label4)
        Me.pnlFCSettings.Controls.Add(Me.FC6Use)
        Me.pnlFCSettings.Controls.Add(Me.Fan6Mode)
        Me.pnlFCSettings.Controls.Add(Me.Fan6MinDC)
        Me.pnlFCSettings.Controls.Add(Me.FC6Label1)
        Me.pnlFCSettings.Controls.Add(Me.Fan6OnDC)
        Me.pnlFCSettings.Controls.Add(Me.FC6Label2)
        Me.pnlFCSettings.Controls.Add(Me.Fan6MaxDC)
        Me.pnlFCSettings.Controls.Add(Me.FC6Label3)
        Me.pnlFCSettings.Controls.Add(Me.Fan6SigFreq)
        Me.pnlFCSettings.Controls.Add(Me.FC7Enable)
        Me.pnlFCSettings.Controls.Add(Me.FC7Label4)
        Me.pnlFCSettings.Controls.Add(Me.FC7Use)
        Me.pnlFCSettings.Controls.Add(Me.Fan7Mode)
        Me.pnlFCSettings.Controls.Add(Me.Fan7MinDC)
        Me.pnlFCSettings.Controls.Add(Me.FC7Label1)
        Me.pnlFCSettings.Controls.Add(Me.Fan7OnDC)
        Me.pnlFCSettings.Controls.Add(Me.FC7Label2)
        Me.pnlFCSettings.Controls.Add(Me.Fan7MaxDC)
        Me.pnlFCSettings.Controls.Add(Me.FC7Label3)
        Me.pnlFCSettings.Controls.Add(Me.Fan7SigFreq)
        Me.pnlFCSettings.Controls.Add(Me.FC8Enable)
        Me.pnlFCSettings.Controls.Add(Me.FC8Label4)
        Me.pnlFCSettings.Controls.Add(Me.FC8Use)
        Me.pnlFCSettings.Controls.Add(Me.Fan8Mode)
        Me.pnlFCSettings.Controls.Add(Me.Fan8MinDC)
        Me.pnlFCSettings.Controls.Add(Me.FC8Label1)
        Me.pnlFCSettings.Controls.Add(Me.Fan8OnDC)
        Me.pnlFCSettings.Controls.Add(Me.FC8Label2)
        Me.pnlFCSettings.Controls.Add(Me.Fan8MaxDC)
        Me.pnlFCSettings.Controls.Add(Me.FC8Label3)
        Me.pnlFCSettings.Controls.Add(Me.Fan8SigFreq)
        Me.pnlFCSettings.Controls.Add(Me.Label28)
        Me.pnlFCSettings.Location = New System.Drawing.Point(1, 1)
        Me.pnlFCSettings.Name = "pnlFCSettings"
        Me.pnlFCSettings.Size = New System.Drawing.Size(590, 464)
        Me.pnlFCSettings.TabIndex = 3
        Me.pnlFCSettings.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Controls.Add(Me.PictureBox4)
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(590, 58)
        Me.Panel3.TabIndex = 0
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(15, 8)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(500, 18)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Fan Controller Settings"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(30, 28)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(495, 28)
        Me.Label24.TabIndex = 1
        Me.Label24.Text = "Set each fan controller's usage, mode, duty cycles (0 to 100 %, Min <= On <= Max) and PWM frequency."
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(532, 5)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox4.TabIndex = 2
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(15, 66)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(105, 15)
        Me.Label23.TabIndex = 1
        Me.Label23.Text = "Fan Controller"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(125, 66)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(120, 15)
        Me.Label32.TabIndex = 2
        Me.Label32.Text = "Usage"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(252, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 15)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Mode"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(315, 66)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(55, 15)
        Me.Label31.TabIndex = 4
        Me.Label31.Text = "Min"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(372, 66)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(55, 15)
        Me.Label30.TabIndex = 5
        Me.Label30.Text = "On"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(429, 66)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(55, 15)
        Me.Label29.TabIndex = 6
        Me.Label29.Text = "Max"
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(488, 66)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(95, 15)
        Me.Label54.TabIndex = 7
        Me.Label54.Text = "Frequency (Hz)"
        '
        'FC1Enable
        '
        Me.FC1Enable.Enabled = False
        Me.FC1Enable.Location = New System.Drawing.Point(15, 89)
        Me.FC1Enable.Name = "FC1Enable"
        Me.FC1Enable.Size = New System.Drawing.Size(15, 14)
        Me.FC1Enable.TabIndex = 8
        '
        'FC1Label4
        '
        Me.FC1Label4.Enabled = False
        Me.FC1Label4.Location = New System.Drawing.Point(35, 89)
        Me.FC1Label4.Name = "FC1Label4"
        Me.FC1Label4.Size = New System.Drawing.Size(85, 15)
        Me.FC1Label4.TabIndex = 9
        Me.FC1Label4.Text = "Controller 1"
        '
        'FC1Use
        '
        Me.FC1Use.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FC1Use.Enabled = False
        Me.FC1Use.Items.AddRange(New Object() {"Other/Unknown", "CPU", "System", "MCH", "VR", "Chassis", "Chassis Inlet", "Chassis Outlet", "PSU", "PSU Inlet", "PSU Outlet", "Hard Drive", "GPU", "Aux", "IOH", "PCH"})
        Me.FC1Use.Location = New System.Drawing.Point(125, 86)
        Me.FC1Use.Name = "FC1Use"
        Me.FC1Use.Size = New System.Drawing.Size(120, 21)
        Me.FC1Use.TabIndex = 10
        '
        'Fan1Mode
        '
        Me.Fan1Mode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Fan1Mode.Enabled = False
        Me.Fan1Mode.Items.AddRange(New Object() {"Min", "Off"})
        Me.Fan1Mode.Location = New System.Drawing.Point(252, 86)
        Me.Fan1Mode.Name = "Fan1Mode"
        Me.Fan1Mode.Size = New System.Drawing.Size(55, 21)
        Me.Fan1Mode.TabIndex = 11
        '
        'Fan1MinDC
        '
        Me.Fan1MinDC.Enabled = False
        Me.Fan1MinDC.Location = New System.Drawing.Point(315, 86)
        Me.Fan1MinDC.Name = "Fan1MinDC"
        Me.Fan1MinDC.Size = New System.Drawing.Size(35, 20)
        Me.Fan1MinDC.TabIndex = 12
        '
        'FC1Label1
        '
        Me.FC1Label1.Enabled = False
        Me.FC1Label1.Location = New System.Drawing.Point(351, 89)
        Me.FC1Label1.Name = "FC1Label1"
        Me.FC1Label1.Size = New System.Drawing.Size(18, 15)
        Me.FC1Label1.TabIndex = 13
        Me.FC1Label1.Text = "%"
        '
        'Fan1OnDC
        '
        Me.Fan1OnDC.Enabled = False
        Me.Fan1OnDC.Location = New System.Drawing.Point(372, 86)
        Me.Fan1OnDC.Name = "Fan1OnDC"
        Me.Fan1OnDC.Size = New System.Drawing.Size(35, 20)
        Me.Fan1OnDC.TabIndex = 14
        '
        'FC1Label2
        '
        Me.FC1Label2.Enabled = False
        Me.FC1Label2.Location = New System.Drawing.Point(408, 89)
        Me.FC1Label2.Name = "FC1Label2"
        Me.FC1Label2.Size = New System.Drawing.Size(18, 15)
        Me.FC1Label2.TabIndex = 15
        Me.FC1Label2.Text = "%"
        '
        'Fan1MaxDC
        '
        Me.Fan1MaxDC.Enabled = False
        Me.Fan1MaxDC.Location = New System.Drawing.Point(429, 86)
        Me.Fan1MaxDC.Name = "Fan1MaxDC"
        Me.Fan1MaxDC.Size = New System.Drawing.Size(35, 20)
        Me.Fan1MaxDC.TabIndex = 16
        '
        'FC1Label3
        '
        Me.FC1Label3.Enabled = False
        Me.FC1Label3.Location = New System.Drawing.Point(465, 89)
        Me.FC1Label3.Name = "FC1Label3"
        Me.FC1Label3.Size = New System.Drawing.Size(18, 15)
        Me.FC1Label3.TabIndex = 17
        Me.FC1Label3.Text = "%"
        '
        'Fan1SigFreq
        '
        Me.Fan1SigFreq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Fan1SigFreq.Enabled = False
        Me.Fan1SigFreq.Items.AddRange(New Object() {"10", "23", "38", "62", "94"})
        Me.Fan1SigFreq.Location = New System.Drawing.Point(488, 86)
        Me.Fan1SigFreq.Name = "Fan1SigFreq"
        Me.Fan1SigFreq.Size = New System.Drawing.Size(70, 21)
        Me.Fan1SigFreq.TabIndex = 18
        '
        'FC2Enable
        '
        Me.FC2Enable.Enabled = False
        Me.FC2Enable.Location = New System.Drawing.Point(15, 121)
        Me.FC2Enable.Name = "FC2Enable"
        Me.FC2Enable.Size = New System.Drawing.Size(15, 14)
        Me.FC2Enable.TabIndex = 19
        '
        'FC2Label4
        '
        Me.FC2Label4.Enabled = False
        Me.FC2Label4.Location = New System.Drawing.Point(35, 121)
        Me.FC2Label4.Name = "FC2Label4"
        Me.FC2Label4.Size = New System.Drawing.Size(85, 15)
        Me.FC2Label4.TabIndex = 20
        Me.FC2Label4.Text = "Controller 2"
        '
        'FC2Use
        '
        Me.FC2Use.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FC2Use.Enabled = False
        Me.FC2Use.Items.AddRange(New Object() {"Other/Unknown", "CPU", "System", "MCH", "VR", "Chassis", "Chassis Inlet", "Chassis Outlet", "PSU", "PSU Inlet", "PSU Outlet", "Hard Drive", "GPU", "Aux", "IOH", "PCH"})
        Me.FC2Use.Location = New System.Drawing.Point(125, 118)
        Me.FC2Use.Name = "FC2Use"
        Me.FC2Use.Size = New System.Drawing.Size(120, 21)
        Me.FC2Use.TabIndex = 21
        '
        'Fan2Mode
        '
        Me.Fan2Mode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Fan2Mode.Enabled = False
        Me.Fan2Mode.Items.AddRange(New Object() {"Min", "Off"})
        Me.Fan2Mode.Location = New System.Drawing.Point(252, 118)
        Me.Fan2Mode.Name = "Fan2Mode"
        Me.Fan2Mode.Size = New System.Drawing.Size(55, 21)
        Me.Fan2Mode.TabIndex = 22
        '
        'Fan2MinDC
        '
        Me.Fan2MinDC.Enabled = False
        Me.Fan2MinDC.Location = New System.Drawing.Point(315, 118)
        Me.Fan2MinDC.Name = "Fan2MinDC"
        Me.Fan2MinDC.Size = New System.Drawing.Size(35, 20)
        Me.Fan2MinDC.TabIndex = 23
        '
        'FC2Label1
        '
        Me.FC2Label1.Enabled = False
        Me.FC2Label1.Location = New System.Drawing.Point(351, 121)
        Me.FC2Label1.Name = "FC2Label1"
        Me.FC2Label1.Size = New System.Drawing.Size(18, 15)
        Me.FC2Label1.TabIndex = 24
        Me.FC2Label1.Text = "%"
        '
        'Fan2OnDC
        '
        Me.Fan2OnDC.Enabled = False
        Me.Fan2OnDC.Location = New System.Drawing.Point(372, 118)
        Me.Fan2OnDC.Name = "Fan2OnDC"
        Me.Fan2OnDC.Size = New System.Drawing.Size(35, 20)
        Me.Fan2OnDC.TabIndex = 25
        '
        'FC2Label2
        '
        Me.FC2Label2.Enabled = False
        Me.FC2Label2.Location = New System.Drawing.Point(408, 121)
        Me.FC2Label2.Name = "FC2Label2"
        Me.FC2Label2.Size = New System.Drawing.Size(18, 15)
        Me.FC2Label2.TabIndex = 26
        Me.FC2Label2.Text = "%"
        '
        'Fan2MaxDC
        '
        Me.Fan2MaxDC.Enabled = False
        Me.Fan2MaxDC.Location = New System.Drawing.Point(429, 118)
        Me.Fan2MaxDC.Name = "Fan2MaxDC"
        Me.Fan2MaxDC.Size = New System.Drawing.Size(35, 20)
        Me.Fan2MaxDC.TabIndex = 27
        '
        'FC2Label3
        '
        Me.FC2Label3.Enabled = False
        Me.FC2Label3.Location = New System.Drawing.Point(465, 121)
        Me.FC2Label3.Name = "FC2Label3"
        Me.FC2Label3.Size = New System.Drawing.Size(18, 15)
        Me.FC2Label3.TabIndex = 28
        Me.FC2Label3.Text = "%"
        '
        'Fan2SigFreq
        '
        Me.Fan2SigFreq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Fan2SigFreq.Enabled = False
        Me.Fan2SigFreq.Items.AddRange(New Object() {"10", "23", "38", "62", "94"})
        Me.Fan2SigFreq.Location = New System.Drawing.Point(488, 118)
        Me.Fan2SigFreq.Name = "Fan2SigFreq"
        Me.Fan2SigFreq.Size = New System.Drawing.Size(70, 21)
        Me.Fan2SigFreq.TabIndex = 29
        '
        'FC3Enable
        '
        Me.FC3Enable.Enabled = False
        Me.FC3Enable.Location = New System.Drawing.Point(15, 153)
        Me.FC3Enable.Name = "FC3Enable"
        Me.FC3Enable.Size = New System.Drawing.Size(15, 14)
        Me.FC3Enable.TabIndex = 30
        '
        'FC3Label4
        '
        Me.FC3Label4.Enabled = False
        Me.FC3Label4.Location = New System.Drawing.Point(35, 153)
        Me.FC3Label4.Name = "FC3Label4"
        Me.FC3Label4.Size = New System.Drawing.Size(85, 15)
        Me.FC3Label4.TabIndex = 31
        Me.FC3Label4.Text = "Controller 3"
        '
        'FC3Use
        '
        Me.FC3Use.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FC3Use.Enabled = False
        Me.FC3Use.Items.AddRange(New Object() {"Other/Unknown", "CPU", "System", "MCH", "VR", "Chassis", "Chassis Inlet", "Chassis Outlet", "PSU", "PSU Inlet", "PSU Outlet", "Hard Drive", "GPU", "Aux", "IOH", "PCH"})
        Me.FC3Use.Location = New System.Drawing.Point(125, 150)
        Me.FC3Use.Name = "FC3Use"
        Me.FC3Use.Size = New System.Drawing.Size(120, 21)
        Me.FC3Use.TabIndex = 32
        '
        'Fan3Mode
        '
        Me.Fan3Mode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Fan3Mode.Enabled = False
        Me.Fan3Mode.Items.AddRange(New Object() {"Min", "Off"})
        Me.Fan3Mode.Location = New System.Drawing.Point(252, 150)
        Me.Fan3Mode.Name = "Fan3Mode"
        Me.Fan3Mode.Size = New System.Drawing.Size(55, 21)
        Me.Fan3Mode.TabIndex = 33
        '
        'Fan3MinDC
        '
        Me.Fan3MinDC.Enabled = False
        Me.Fan3MinDC.Location = New System.Drawing.Point(315, 150)
        Me.Fan3MinDC.Name = "Fan3MinDC"
        Me.Fan3MinDC.Size = New System.Drawing.Size(35, 20)
        Me.Fan3MinDC.TabIndex = 34
        '
        'FC3Label1
        '
        Me.FC3Label1.Enabled = False
        Me.FC3Label1.Location = New System.Drawing.Point(351, 153)
        Me.FC3Label1.Name = "FC3Label1"
        Me.FC3Label1.Size = New System.Drawing.Size(18, 15)
        Me.FC3Label1.TabIndex = 35
        Me.FC3Label1.Text = "%"
        '
        'Fan3OnDC
        '
        Me.Fan3OnDC.Enabled = False
        Me.Fan3OnDC.Location = New System.Drawing.Point(372, 150)
        Me.Fan3OnDC.Name = "Fan3OnDC"
        Me.Fan3OnDC.Size = New System.Drawing.Size(35, 20)
        Me.Fan3OnDC.TabIndex = 36
        '
        'FC3Label2
        '
        Me.FC3Label2.Enabled = False
        Me.FC3Label2.Location = New System.Drawing.Point(408, 153)
        Me.FC3Label2.Name = "FC3Label2"
        Me.FC3Label2.Size = New System.Drawing.Size(18, 15)
        Me.FC3Label2.TabIndex = 37
        Me.FC3Label2.Text = "%"
        '
        'Fan3MaxDC
        '
        Me.Fan3MaxDC.Enabled = False
        Me.Fan3MaxDC.Location = New System.Drawing.Point(429, 150)
        Me.Fan3MaxDC.Name = "Fan3MaxDC"
        Me.Fan3MaxDC.Size = New System.Drawing.Size(35, 20)
        Me.Fan3MaxDC.TabIndex = 38
        '
        'FC3Label3
        '
        Me.FC3Label3.Enabled = False
        Me.FC3Label3.Location = New System.Drawing.Point(465, 153)
        Me.FC3Label3.Name = "FC3Label3"
        Me.FC3Label3.Size = New System.Drawing.Size(18, 15)
        Me.FC3Label3.TabIndex = 39
        Me.FC3Label3.Text = "%"
        '
        'Fan3SigFreq
        '
        Me.Fan3SigFreq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Fan3SigFreq.Enabled = False
        Me.Fan3SigFreq.Items.AddRange(New Object() {"10", "23", "38", "62", "94"})
        Me.Fan3SigFreq.Location = New System.Drawing.Point(488, 150)
        Me.Fan3SigFreq.Name = "Fan3SigFreq"
        Me.Fan3SigFreq.Size = New System.Drawing.Size(70, 21)
        Me.Fan3SigFreq.TabIndex = 40
        '
        'FC4Enable
        '
        Me.FC4Enable.Enabled = False
        Me.FC4Enable.Location = New System.Drawing.Point(15, 185)
        Me.FC4Enable.Name = "FC4Enable"
        Me.FC4Enable.Size = New System.Drawing.Size(15, 14)
        Me.FC4Enable.TabIndex = 41
        '
        'FC4Label4
        '
        Me.FC4Label4.Enabled = False
        Me.FC4Label4.Location = New System.Drawing.Point(35, 185)
        Me.FC4Label4.Name = "FC4Label4"
        Me.FC4Label4.Size = New System.Drawing.Size(85, 15)
        Me.FC4Label4.TabIndex = 42
        Me.FC4Label4.Text = "Controller 4"
        '
        'FC4Use
        '
        Me.FC4Use.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FC4Use.Enabled = False
        Me.FC4Use.Items.AddRange(New Object() {"Other/Unknown", "CPU", "System", "MCH", "VR", "Chassis", "Chassis Inlet", "Chassis Outlet", "PSU", "PSU Inlet", "PSU Outlet", "Hard Drive", "GPU", "Aux", "IOH", "PCH"})
        Me.FC4Use.Location = New System.Drawing.Point(125, 182)
        Me.FC4Use.Name = "FC4Use"
        Me.FC4Use.Size = New System.Drawing.Size(120, 21)
        Me.FC4Use.TabIndex = 43
        '
        'Fan4Mode
        '
        Me.Fan4Mode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Fan4Mode.Enabled = False
        Me.Fan4Mode.Items.AddRange(New Object() {"Min", "Off"})
        Me.Fan4Mode.Location = New System.Drawing.Point(252, 182)
        Me.Fan4Mode.Name = "Fan4Mode"
        Me.Fan4Mode.Size = New System.Drawing.Size(55, 21)
        Me.Fan4Mode.TabIndex = 44
        '
        'Fan4MinDC
        '
        Me.Fan4MinDC.Enabled = False
        Me.Fan4MinDC.Location = New System.Drawing.Point(315, 182)
        Me.Fan4MinDC.Name = "Fan4MinDC"
        Me.Fan4MinDC.Size = New System.Drawing.Size(35, 20)
        Me.Fan4MinDC.TabIndex = 45
        '
        'FC4Label1
        '
        Me.FC4Label1.Enabled = False
        Me.FC4Label1.Location = New System.Drawing.Point(351, 185)
        Me.FC4Label1.Name = "FC4Label1"
        Me.FC4Label1.Size = New System.Drawing.Size(18, 15)
        Me.FC4Label1.TabIndex = 46
        Me.FC4Label1.Text = "%"
        '
        'Fan4OnDC
        '
        Me.Fan4OnDC.Enabled = False
        Me.Fan4OnDC.Location = New System.Drawing.Point(372, 182)
        Me.Fan4OnDC.Name = "Fan4OnDC"
        Me.Fan4OnDC.Size = New System.Drawing.Size(35, 20)
        Me.Fan4OnDC.TabIndex = 47
        '
        'FC4Label2
        '
        Me.FC4Label2.Enabled = False
        Me.FC4Label2.Location = New System.Drawing.Point(408, 185)
        Me.FC4Label2.Name = "FC4Label2"
        Me.FC4Label2.Size = New System.Drawing.Size(18, 15)
        Me.FC4Label2.TabIndex = 48
        Me.FC4Label2.Text = "%"
        '
        'Fan4MaxDC
        '
        Me.Fan4MaxDC.Enabled = False
        Me.Fan4MaxDC.Location = New System.Drawing.Point(429, 182)
        Me.Fan4MaxDC.Name = "Fan4MaxDC"
        Me.Fan4MaxDC.Size = New System.Drawing.Size(35, 20)
        Me.Fan4MaxDC.TabIndex = 49
        '
        'FC4Label3
        '
        Me.FC4Label3.Enabled = False
        Me.FC4Label3.Location = New System.Drawing.Point(465, 185)
        Me.FC4Label3.Name = "FC4Label3"
        Me.FC4Label3.Size = New System.Drawing.Size(18, 15)
        Me.FC4Label3.TabIndex = 50
        Me.FC4Label3.Text = "%"
        '
        'Fan4SigFreq
        '
        Me.Fan4SigFreq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Fan4SigFreq.Enabled = False
        Me.Fan4SigFreq.Items.AddRange(New Object() {"10", "23", "38", "62", "94"})
        Me.Fan4SigFreq.Location = New System.Drawing.Point(488, 182)
        Me.Fan4SigFreq.Name = "Fan4SigFreq"
        Me.Fan4SigFreq.Size = New System.Drawing.Size(70, 21)
        Me.Fan4SigFreq.TabIndex = 51
        '
        'FC5Enable
        '
        Me.FC5Enable.Enabled = False
        Me.FC5Enable.Location = New System.Drawing.Point(15, 217)
        Me.FC5Enable.Name = "FC5Enable"
        Me.FC5Enable.Size = New System.Drawing.Size(15, 14)
        Me.FC5Enable.TabIndex = 52
        '
        'FC5Label4
        '
        Me.FC5Label4.Enabled = False
        Me.FC5Label4.Location = New System.Drawing.Point(35, 217)
        Me.FC5Label4.Name = "FC5Label4"
        Me.FC5Label4.Size = New System.Drawing.Size(85, 15)
        Me.FC5Label4.TabIndex = 53
        Me.FC5Label4.Text = "Controller 5"
        '
        'FC5Use
        '
        Me.FC5Use.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FC5Use.Enabled = False
        Me.FC5Use.Items.AddRange(New Object() {"Other/Unknown", "CPU", "System", "MCH", "VR", "Chassis", "Chassis Inlet", "Chassis Outlet", "PSU", "PSU Inlet", "PSU Outlet", "Hard Drive", "GPU", "Aux", "IOH", "PCH"})
        Me.FC5Use.Location = New System.Drawing.Point(125, 214)
        Me.FC5Use.Name = "FC5Use"
        Me.FC5Use.Size = New System.Drawing.Size(120, 21)
        Me.FC5Use.TabIndex = 54
        '
        'Fan5Mode
        '
        Me.Fan5Mode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Fan5Mode.Enabled = False
        Me.Fan5Mode.Items.AddRange(New Object() {"Min", "Off"})
        Me.Fan5Mode.Location = New System.Drawing.Point(252, 214)
        Me.Fan5Mode.Name = "Fan5Mode"
        Me.Fan5Mode.Size = New System.Drawing.Size(55, 21)
        Me.Fan5Mode.TabIndex = 55
        '
        'Fan5MinDC
        '
        Me.Fan5MinDC.Enabled = False
        Me.Fan5MinDC.Location = New System.Drawing.Point(315, 214)
        Me.Fan5MinDC.Name = "Fan5MinDC"
        Me.Fan5MinDC.Size = New System.Drawing.Size(35, 20)
        Me.Fan5MinDC.TabIndex = 56
        '
        'FC5Label1
        '
        Me.FC5Label1.Enabled = False
        Me.FC5Label1.Location = New System.Drawing.Point(351, 217)
        Me.FC5Label1.Name = "FC5Label1"
        Me.FC5Label1.Size = New System.Drawing.Size(18, 15)
        Me.FC5Label1.TabIndex = 57
        Me.FC5Label1.Text = "%"
        '
        'Fan5OnDC
        '
        Me.Fan5OnDC.Enabled = False
        Me.Fan5OnDC.Location = New System.Drawing.Point(372, 214)
        Me.Fan5OnDC.Name = "Fan5OnDC"
        Me.Fan5OnDC.Size = New System.Drawing.Size(35, 20)
        Me.Fan5OnDC.TabIndex = 58
        '
        'FC5Label2
        '
        Me.FC5Label2.Enabled = False
        Me.FC5Label2.Location = New System.Drawing.Point(408, 217)
        Me.FC5Label2.Name = "FC5Label2"
        Me.FC5Label2.Size = New System.Drawing.Size(18, 15)
        Me.FC5Label2.TabIndex = 59
        Me.FC5Label2.Text = "%"
        '
        'Fan5MaxDC
        '
        Me.Fan5MaxDC.Enabled = False
        Me.Fan5MaxDC.Location = New System.Drawing.Point(429, 214)
        Me.Fan5MaxDC.Name = "Fan5MaxDC"
        Me.Fan5MaxDC.Size = New System.Drawing.Size(35, 20)
        Me.Fan5MaxDC.TabIndex = 60
        '
        'FC5Label3
        '
        Me.FC5Label3.Enabled = False
        Me.FC5Label3.Location = New System.Drawing.Point(465, 217)
        Me.FC5Label3.Name = "FC5Label3"
        Me.FC5Label3.Size = New System.Drawing.Size(18, 15)
        Me.FC5Label3.TabIndex = 61
        Me.FC5Label3.Text = "%"
        '
        'Fan5SigFreq
        '
        Me.Fan5SigFreq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Fan5SigFreq.Enabled = False
        Me.Fan5SigFreq.Items.AddRange(New Object() {"10", "23", "38", "62", "94"})
        Me.Fan5SigFreq.Location = New System.Drawing.Point(488, 214)
        Me.Fan5SigFreq.Name = "Fan5SigFreq"
        Me.Fan5SigFreq.Size = New System.Drawing.Size(70, 21)
        Me.Fan5SigFreq.TabIndex = 62
        '
        'FC6Enable
        '
        Me.FC6Enable.Enabled = False
        Me.FC6Enable.Location = New System.Drawing.Point(15, 249)
        Me.FC6Enable.Name = "FC6Enable"
        Me.FC6Enable.Size = New System.Drawing.Size(15, 14)
        Me.FC6Enable.TabIndex = 63
        '
        'FC6Label4
        '
        Me.FC6Label4.Enabled = False
        Me.FC6Label4.Location = New System.Drawing.Point(35, 249)
        Me.FC6Label4.Name = "FC6Label4"
        Me.FC6Label4.Size = New System.Drawing.Size(85, 15)
        Me.FC6Label4.TabIndex = 64
        Me.FC6Label4.Text = "Controller 6"
        '
        'FC6Use
        '
        Me.FC6Use.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FC6Use.Enabled = False
        Me.FC6Use.Items.AddRange(New Object() {"Other/Unknown", "CPU", "System", "MCH", "VR", "Chassis", "Chassis Inlet", "Chassis Outlet", "PSU", "PSU Inlet", "PSU Outlet", "Hard Drive", "GPU", "Aux", "IOH", "PCH"})
        Me.FC6Use.Location = New System.Drawing.Point(125, 246)
        Me.FC6Use.Name = "FC6Use"
        Me.FC6Use.Size = New System.Drawing.Size(120, 21)
        Me.FC6Use.TabIndex = 65
        '
        'Fan6Mode
        '
        Me.Fan6Mode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Fan6Mode.Enabled = False
        Me.Fan6Mode.Items.AddRange(New Object() {"Min", "Off"})
        Me.Fan6Mode.Location = New System.Drawing.Point(252, 246)
        Me.Fan6Mode.Name = "Fan6Mode"
        Me.Fan6Mode.Size = New System.Drawing.Size(55, 21)
        Me.Fan6Mode.TabIndex = 66
        '
        'Fan6MinDC
        '
        Me.Fan6MinDC.Enabled = False
        Me.Fan6MinDC.Location = New System.Drawing.Point(315, 246)
        Me.Fan6MinDC.Name = "Fan6MinDC"
        Me.Fan6MinDC.Size = New System.Drawing.Size(35, 20)
        Me.Fan6MinDC.TabIndex = 67
        '
        'FC6Label1
        '
        Me.FC6Label1.Enabled = False
        Me.FC6Label1.Location = New System.Drawing.Point(351, 249)
        Me.FC6Label1.Name = "FC6Label1"
        Me.FC6Label1.Size = New System.Drawing.Size(18, 15)
        Me.FC6Label1.TabIndex = 68
        Me.FC6Label1.Text = "%"
        '
        'Fan6OnDC
        '
        Me.Fan6OnDC.Enabled = False
        Me.Fan6OnDC.Location = New System.Drawing.Point(372, 246)
        Me.Fan6OnDC.Name = "Fan6OnDC"
        Me.Fan6OnDC.Size = New System.Drawing.Size(35, 20)
        Me.Fan6OnDC.TabIndex = 69
        '
        'FC6Label2
        '
        Me.FC6Label2.Enabled = False
        Me.FC6Label2.Location = New System.Drawing.Point(408, 249)
        Me.FC6Label2.Name = "FC6Label2"
        Me.FC6Label2.Size = New System.Drawing.Size(18, 15)
        Me.FC6Label2.TabIndex = 70
        Me.FC6Label2.Text = "%"
        '
        'Fan6MaxDC
        '
        Me.Fan6MaxDC.Enabled = False
        Me.Fan6MaxDC.Location = New System.Drawing.Point(429, 246)
        Me.Fan6MaxDC.Name = "Fan6MaxDC"
        Me.Fan6MaxDC.Size = New System.Drawing.Size(35, 20)
        Me.Fan6MaxDC.TabIndex = 71
        '
        'FC6Label3
        '
        Me.FC6Label3.Enabled = False
        Me.FC6Label3.Location = New System.Drawing.Point(465, 249)
        Me.FC6Label3.Name = "FC6Label3"
        Me.FC6Label3.Size = New System.Drawing.Size(18, 15)
        Me.FC6Label3.TabIndex = 72
        Me.FC6Label3.Text = "%"
        '
        'Fan6SigFreq
        '
        Me.Fan6SigFreq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Fan6SigFreq.Enabled = False
        Me.Fan6SigFreq.Items.AddRange(New Object() {"10", "23", "38", "62", "94"})
        Me.Fan6SigFreq.Location = New System.Drawing.Point(488, 246)
        Me.Fan6SigFreq.Name = "Fan6SigFreq"
        Me.Fan6SigFreq.Size = New System.Drawing.Size(70, 21)
        Me.Fan6SigFreq.TabIndex = 73
        '
        'FC7Enable
        '
        Me.FC7Enable.Enabled = False
        Me.FC7Enable.Location = New System.Drawing.Point(15, 281)
        Me.FC7Enable.Name = "FC7Enable"
        Me.FC7Enable.Size = New System.Drawing.Size(15, 14)
        Me.FC7Enable.TabIndex = 74
        '
        'FC7Label4
        '
        Me.FC7Label4.Enabled = False
        Me.FC7Label4.Location = New System.Drawing.Point(35, 281)
        Me.FC7Label4.Name = "FC7Label4"
        Me.FC7Label4.Size = New System.Drawing.Size(85, 15)
        Me.FC7Label4.TabIndex = 75
        Me.FC7Label4.Text = "Controller 7"
        '
        'FC7Use
        '
        Me.FC7Use.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FC7Use.Enabled = False
        Me.FC7Use.Items.AddRange(New Object() {"Other/Unknown", "CPU", "System", "MCH", "VR", "Chassis", "Chassis Inlet", "Chassis Outlet", "PSU", "PSU Inlet", "PSU Outlet", "Hard Drive", "GPU", "Aux", "IOH", "PCH"})
        Me.FC7Use.Location = New System.Drawing.Point(125, 278)
        Me.FC7Use.Name = "FC7Use"
        Me.FC7Use.Size = New System.Drawing.Size(120, 21)
        Me.FC7Use.TabIndex = 76
        '
        'Fan7Mode
        '
        Me.Fan7Mode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Fan7Mode.Enabled = False
        Me.Fan7Mode.Items.AddRange(New Object() {"Min", "Off"})
        Me.Fan7Mode.Location = New System.Drawing.Point(252, 278)
        Me.Fan7Mode.Name = "Fan7Mode"
        Me.Fan7Mode.Size = New System.Drawing.Size(55, 21)
        Me.Fan7Mode.TabIndex = 77
        '
        'Fan7MinDC
        '
        Me.Fan7MinDC.Enabled = False
        Me.Fan7MinDC.Location = New System.Drawing.Point(315, 278)
        Me.Fan7MinDC.Name = "Fan7MinDC"
        Me.Fan7MinDC.Size = New System.Drawing.Size(35, 20)
        Me.Fan7MinDC.TabIndex = 78
        '
        'FC7Label1
        '
        Me.FC7Label1.Enabled = False
        Me.FC7Label1.Location = New System.Drawing.Point(351, 281)
        Me.FC7Label1.Name = "FC7Label1"
        Me.FC7Label1.Size = New System.Drawing.Size(18, 15)
        Me.FC7Label1.TabIndex = 79
        Me.FC7Label1.Text = "%"
        '
        'Fan7OnDC
        '
        Me.Fan7OnDC.Enabled = False
        Me.Fan7OnDC.Location = New System.Drawing.Point(372, 278)
        Me.Fan7OnDC.Name = "Fan7OnDC"
        Me.Fan7OnDC.Size = New System.Drawing.Size(35, 20)
        Me.Fan7OnDC.TabIndex = 80
        '
        'FC7Label2
        '
        Me.FC7Label2.Enabled = False
        Me.FC7Label2.Location = New System.Drawing.Point(408, 281)
        Me.FC7Label2.Name = "FC7Label2"
        Me.FC7Label2.Size = New System.Drawing.Size(18, 15)
        Me.FC7Label2.TabIndex = 81
        Me.FC7Label2.Text = "%"
        '
        'Fan7MaxDC
        '
        Me.Fan7MaxDC.Enabled = False
        Me.Fan7MaxDC.Location = New System.Drawing.Point(429, 278)
        Me.Fan7MaxDC.Name = "Fan7MaxDC"
        Me.Fan7MaxDC.Size = New System.Drawing.Size(35, 20)
        Me.Fan7MaxDC.TabIndex = 82
        '
        'FC7Label3
        '
        Me.FC7Label3.Enabled = False
        Me.FC7Label3.Location = New System.Drawing.Point(465, 281)
        Me.FC7Label3.Name = "FC7Label3"
        Me.FC7Label3.Size = New System.Drawing.Size(18, 15)
        Me.FC7Label3.TabIndex = 83
        Me.FC7Label3.Text = "%"
        '
        'Fan7SigFreq
        '
        Me.Fan7SigFreq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Fan7SigFreq.Enabled = False
        Me.Fan7SigFreq.Items.AddRange(New Object() {"10", "23", "38", "62", "94"})
        Me.Fan7SigFreq.Location = New System.Drawing.Point(488, 278)
        Me.Fan7SigFreq.Name = "Fan7SigFreq"
        Me.Fan7SigFreq.Size = New System.Drawing.Size(70, 21)
        Me.Fan7SigFreq.TabIndex = 84
        '
        'FC8Enable
        '
        Me.FC8Enable.Enabled = False
        Me.FC8Enable.Location = New System.Drawing.Point(15, 313)
        Me.FC8Enable.Name = "FC8Enable"
        Me.FC8Enable.Size = New System.Drawing.Size(15, 14)
        Me.FC8Enable.TabIndex = 85
        '
        'FC8Label4
        '
        Me.FC8Label4.Enabled = False
        Me.FC8Label4.Location = New System.Drawing.Point(35, 313)
        Me.FC8Label4.Name = "FC8Label4"
        Me.FC8Label4.Size = New System.Drawing.Size(85, 15)
        Me.FC8Label4.TabIndex = 86
        Me.FC8Label4.Text = "Controller 8"
        '
        'FC8Use
        '
        Me.FC8Use.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FC8Use.Enabled = False
        Me.FC8Use.Items.AddRange(New Object() {"Other/Unknown", "CPU", "System", "MCH", "VR", "Chassis", "Chassis Inlet", "Chassis Outlet", "PSU", "PSU Inlet", "PSU Outlet", "Hard Drive", "GPU", "Aux", "IOH", "PCH"})
        Me.FC8Use.Location = New System.Drawing.Point(125, 310)
        Me.FC8Use.Name = "FC8Use"
        Me.FC8Use.Size = New System.Drawing.Size(120, 21)
        Me.FC8Use.TabIndex = 87
        '
        'Fan8Mode
        '
        Me.Fan8Mode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Fan8Mode.Enabled = False
        Me.Fan8Mode.Items.AddRange(New Object() {"Min", "Off"})
        Me.Fan8Mode.Location = New System.Drawing.Point(252, 310)
        Me.Fan8Mode.Name = "Fan8Mode"
        Me.Fan8Mode.Size = New System.Drawing.Size(55, 21)
        Me.Fan8Mode.TabIndex = 88
        '
        'Fan8MinDC
        '
        Me.Fan8MinDC.Enabled = False
        Me.Fan8MinDC.Location = New System.Drawing.Point(315, 310)
        Me.Fan8MinDC.Name = "Fan8MinDC"
        Me.Fan8MinDC.Size = New System.Drawing.Size(35, 20)
        Me.Fan8MinDC.TabIndex = 89
        '
        'FC8Label1
        '
        Me.FC8Label1.Enabled = False
        Me.FC8Label1.Location = New System.Drawing.Point(351, 313)
        Me.FC8Label1.Name = "FC8Label1"
        Me.FC8Label1.Size = New System.Drawing.Size(18, 15)
        Me.FC8Label1.TabIndex = 90
        Me.FC8Label1.Text = "%"
        '
        'Fan8OnDC
        '
        Me.Fan8OnDC.Enabled = False
        Me.Fan8OnDC.Location = New System.Drawing.Point(372, 310)
        Me.Fan8OnDC.Name = "Fan8OnDC"
        Me.Fan8OnDC.Size = New System.Drawing.Size(35, 20)
        Me.Fan8OnDC.TabIndex = 91
        '
        'FC8Label2
        '
        Me.FC8Label2.Enabled = False
        Me.FC8Label2.Location = New System.Drawing.Point(408, 313)
        Me.FC8Label2.Name = "FC8Label2"
        Me.FC8Label2.Size = New System.Drawing.Size(18, 15)
        Me.FC8Label2.TabIndex = 92
        Me.FC8Label2.Text = "%"
        '
        'Fan8MaxDC
        '
        Me.Fan8MaxDC.Enabled = False
        Me.Fan8MaxDC.Location = New System.Drawing.Point(429, 310)
        Me.Fan8MaxDC.Name = "Fan8MaxDC"
        Me.Fan8MaxDC.Size = New System.Drawing.Size(35, 20)
        Me.Fan8MaxDC.TabIndex = 93
        '
        'FC8Label3
        '
        Me.FC8Label3.Enabled = False
        Me.FC8Label3.Location = New System.Drawing.Point(465, 313)
        Me.FC8Label3.Name = "FC8Label3"
        Me.FC8Label3.Size = New System.Drawing.Size(18, 15)
        Me.FC8Label3.TabIndex = 94
        Me.FC8Label3.Text = "%"
        '
        'Fan8SigFreq
        '
        Me.Fan8SigFreq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Fan8SigFreq.Enabled = False
        Me.Fan8SigFreq.Items.AddRange(New Object() {"10", "23", "38", "62", "94"})
        Me.Fan8SigFreq.Location = New System.Drawing.Point(488, 310)
        Me.Fan8SigFreq.Name = "Fan8SigFreq"
        Me.Fan8SigFreq.Size = New System.Drawing.Size(70, 21)
        Me.Fan8SigFreq.TabIndex = 95
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(15, 350)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(560, 30)
        Me.Label28.TabIndex = 96
        Me.Label28.Text = "The On duty cycle is used only in mode Off. Fan controllers used for CPU or System stay in mode Min."
        '
        'pnlFanSettings
        '
        Me.pnlFanSettings.Controls.Add(Me.Panel4)
        Me.pnlFanSettings.Controls.Add(Me.Label26)
        Me.pnlFanSettings.Controls.Add(Me.Label27)
        Me.pnlFanSettings.Controls.Add(Me.Fan1Enable)
        Me.pnlFanSettings.Controls.Add(Me.Fan1Label1)
        Me.pnlFanSettings.Controls.Add(Me.Fan1Use)
        Me.pnlFanSettings.Controls.Add(Me.Fan2Enable)
        Me.pnlFanSettings.Controls.Add(Me.Fan2Label1)
        Me.pnlFanSettings.Controls.Add(Me.Fan2Use)
        Me.pnlFanSettings.Controls.Add(Me.Fan3Enable)
        Me.pnlFanSettings.Controls.Add(Me.Fan3Label1)
        Me.pnlFanSettings.Controls.Add(Me.Fan3Use)
        Me.pnlFanSettings.Controls.Add(Me.Fan4Enable)
        Me.pnlFanSettings.Controls.Add(Me.Fan4Label1)
        Me.pnlFanSettings.Controls.Add(Me.Fan4Use)
        Me.pnlFanSettings.Controls.Add(Me.Fan5Enable)
        Me.pnlFanSettings.Controls.Add(Me.Fan5Label1)
        Me.pnlFanSettings.Controls.Add(Me.Fan5Use)
        Me.pnlFanSettings.Controls.Add(Me.Fan6Enable)
        Me.pnlFanSettings.Controls.Add(Me.Fan6Label1)
        Me.pnlFanSettings.Controls.Add(Me.Fan6Use)
        Me.pnlFanSettings.Controls.Add(Me.Fan7Enable)
        Me.pnlFanSettings.Controls.Add(Me.Fan7Label1)
        Me.pnlFanSettings.Controls.Add(Me.Fan7Use)
        Me.pnlFanSettings.Controls.Add(Me.Fan8Enable)
        Me.pnlFanSettings.Controls.Add(Me.Fan8Label1)
        Me.pnlFanSettings.Controls.Add(Me.Fan8Use)
        Me.pnlFanSettings.Controls.Add(Me.Label45)
        Me.pnlFanSettings.Location = New System.Drawing.Point(1, 1)
        Me.pnlFanSettings.Name = "pnlFanSettings"
        Me.pnlFanSettings.Size = New System.Drawing.Size(590, 464)
        Me.pnlFanSettings.TabIndex = 4
        Me.pnlFanSettings.Visible = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.Label25)
        Me.Panel4.Controls.Add(Me.PictureBox5)
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(590, 58)
        Me.Panel4.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(15, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(500, 18)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Fan Settings"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(30, 28)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(495, 28)
        Me.Label25.TabIndex = 1
        Me.Label25.Text = "Choose the usage of each fan whose speed the board reads."
        '
        'PictureBox5
        '
        Me.PictureBox5.Location = New System.Drawing.Point(532, 5)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox5.TabIndex = 2
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(20, 66)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(110, 15)
        Me.Label26.TabIndex = 1
        Me.Label26.Text = "Fan"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(150, 66)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(150, 15)
        Me.Label27.TabIndex = 2
        Me.Label27.Text = "Usage"
        '
        'Fan1Enable
        '
        Me.Fan1Enable.Enabled = False
        Me.Fan1Enable.Location = New System.Drawing.Point(20, 89)
        Me.Fan1Enable.Name = "Fan1Enable"
        Me.Fan1Enable.Size = New System.Drawing.Size(15, 14)
        Me.Fan1Enable.TabIndex = 3
        '
        'Fan1Label1
        '
        Me.Fan1Label1.Enabled = False
        Me.Fan1Label1.Location = New System.Drawing.Point(40, 89)
        Me.Fan1Label1.Name = "Fan1Label1"
        Me.Fan1Label1.Size = New System.Drawing.Size(90, 15)
        Me.Fan1Label1.TabIndex = 4
        Me.Fan1Label1.Text = "Fan 1"
        '
        'Fan1Use
        '
        Me.Fan1Use.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Fan1Use.Enabled = False
        Me.Fan1Use.Items.AddRange(New Object() {"Other/Unknown", "CPU", "System", "MCH", "VR", "Chassis", "Chassis Inlet", "Chassis Outlet", "PSU", "PSU Inlet", "PSU Outlet", "Hard Drive", "GPU", "Aux", "IOH", "PCH"})
        Me.Fan1Use.Location = New System.Drawing.Point(150, 86)
        Me.Fan1Use.Name = "Fan1Use"
        Me.Fan1Use.Size = New System.Drawing.Size(150, 21)
        Me.Fan1Use.TabIndex = 5
        '
        'Fan2Enable
        '
        Me.Fan2Enable.Enabled = False
        Me.Fan2Enable.Location = New System.Drawing.Point(20, 121)
        Me.Fan2Enable.Name = "Fan2Enable"
        Me.Fan2Enable.Size = New System.Drawing.Size(15, 14)
        Me.Fan2Enable.TabIndex = 6
        '
        'Fan2Label1
        '
        Me.Fan2Label1.Enabled = False
        Me.Fan2Label1.Location = New System.Drawing.Point(40, 121)
        Me.Fan2Label1.Name = "Fan2Label1"
        Me.Fan2Label1.Size = New System.Drawing.Size(90, 15)
        Me.Fan2Label1.TabIndex = 7
        Me.Fan2Label1.Text = "Fan 2"
        '
        'Fan2Use
        '
        Me.Fan2Use.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Fan2Use.Enabled = False
        Me.Fan2Use.Items.AddRange(New Object() {"Other/Unknown", "CPU", "System", "MCH", "VR", "Chassis", "Chassis Inlet", "Chassis Outlet", "PSU", "PSU Inlet", "PSU Outlet", "Hard Drive", "GPU", "Aux", "IOH", "PCH"})
        Me.Fan2Use.Location = New System.Drawing.Point(150, 118)
        Me.Fan2Use.Name = "Fan2Use"
        Me.Fan2Use.Size = New System.Drawing.Size(150, 21)
        Me.Fan2Use.TabIndex = 8
        '
        'Fan3Enable
        '
        Me.Fan3Enable.Enabled = False
        Me.Fan3Enable.Location = New System.Drawing.Point(20, 153)
        Me.Fan3Enable.Name = "Fan3Enable"
        Me.Fan3Enable.Size = New System.Drawing.Size(15, 14)
        Me.Fan3Enable.TabIndex = 9
        '
        'Fan3Label1
        '
        Me.Fan3Label1.Enabled = False
        Me.Fan3Label1.Location = New System.Drawing.Point(40, 153)
        Me.Fan3Label1.Name = "Fan3Label1"
        Me.Fan3Label1.Size = New System.Drawing.Size(90, 15)
        Me.Fan3Label1.TabIndex = 10
        Me.Fan3Label1.Text = "Fan 3"
        '
        'Fan3Use
        '
        Me.Fan3Use.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Fan3Use.Enabled = False
        Me.Fan3Use.Items.AddRange(New Object() {"Other/Unknown", "CPU", "System", "MCH", "VR", "Chassis", "Chassis Inlet", "Chassis Outlet", "PSU", "PSU Inlet", "PSU Outlet", "Hard Drive", "GPU", "Aux", "IOH", "PCH"})
        Me.Fan3Use.Location = New System.Drawing.Point(150, 150)
        Me.Fan3Use.Name = "Fan3Use"
        Me.Fan3Use.Size = New System.Drawing.Size(150, 21)
        Me.Fan3Use.TabIndex = 11
        '
        'Fan4Enable
        '
        Me.Fan4Enable.Enabled = False
        Me.Fan4Enable.Location = New System.Drawing.Point(20, 185)
        Me.Fan4Enable.Name = "Fan4Enable"
        Me.Fan4Enable.Size = New System.Drawing.Size(15, 14)
        Me.Fan4Enable.TabIndex = 12
        '
        'Fan4Label1
        '
        Me.Fan4Label1.Enabled = False
        Me.Fan4Label1.Location = New System.Drawing.Point(40, 185)
        Me.Fan4Label1.Name = "Fan4Label1"
        Me.Fan4Label1.Size = New System.Drawing.Size(90, 15)
        Me.Fan4Label1.TabIndex = 13
        Me.Fan4Label1.Text = "Fan 4"
        '
        'Fan4Use
        '
        Me.Fan4Use.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Fan4Use.Enabled = False
        Me.Fan4Use.Items.AddRange(New Object() {"Other/Unknown", "CPU", "System", "MCH", "VR", "Chassis", "Chassis Inlet", "Chassis Outlet", "PSU", "PSU Inlet", "PSU Outlet", "Hard Drive", "GPU", "Aux", "IOH", "PCH"})
        Me.Fan4Use.Location = New System.Drawing.Point(150, 182)
        Me.Fan4Use.Name = "Fan4Use"
        Me.Fan4Use.Size = New System.Drawing.Size(150, 21)
        Me.Fan4Use.TabIndex = 14
        '
        'Fan5Enable
        '
        Me.Fan5Enable.Enabled = False
        Me.Fan5Enable.Location = New System.Drawing.Point(20, 217)
        Me.Fan5Enable.Name = "Fan5Enable"
        Me.Fan5Enable.Size = New System.Drawing.Size(15, 14)
        Me.Fan5Enable.TabIndex = 15
        '
        'Fan5Label1
        '
        Me.Fan5Label1.Enabled = False
        Me.Fan5Label1.Location = New System.Drawing.Point(40, 217)
        Me.Fan5Label1.Name = "Fan5Label1"
        Me.Fan5Label1.Size = New System.Drawing.Size(90, 15)
        Me.Fan5Label1.TabIndex = 16
        Me.Fan5Label1.Text = "Fan 5"
        '
        'Fan5Use
        '
        Me.Fan5Use.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Fan5Use.Enabled = False
        Me.Fan5Use.Items.AddRange(New Object() {"Other/Unknown", "CPU", "System", "MCH", "VR", "Chassis", "Chassis Inlet", "Chassis Outlet", "PSU", "PSU Inlet", "PSU Outlet", "Hard Drive", "GPU", "Aux", "IOH", "PCH"})
        Me.Fan5Use.Location = New System.Drawing.Point(150, 214)
        Me.Fan5Use.Name = "Fan5Use"
        Me.Fan5Use.Size = New System.Drawing.Size(150, 21)
        Me.Fan5Use.TabIndex = 17
        '
        'Fan6Enable
        '
        Me.Fan6Enable.Enabled = False
        Me.Fan6Enable.Location = New System.Drawing.Point(20, 249)
        Me.Fan6Enable.Name = "Fan6Enable"
        Me.Fan6Enable.Size = New System.Drawing.Size(15, 14)
        Me.Fan6Enable.TabIndex = 18
        '
        'Fan6Label1
        '
        Me.Fan6Label1.Enabled = False
        Me.Fan6Label1.Location = New System.Drawing.Point(40, 249)
        Me.Fan6Label1.Name = "Fan6Label1"
        Me.Fan6Label1.Size = New System.Drawing.Size(90, 15)
        Me.Fan6Label1.TabIndex = 19
        Me.Fan6Label1.Text = "Fan 6"
        '
        'Fan6Use
        '
        Me.Fan6Use.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Fan6Use.Enabled = False
        Me.Fan6Use.Items.AddRange(New Object() {"Other/Unknown", "CPU", "System", "MCH", "VR", "Chassis", "Chassis Inlet", "Chassis Outlet", "PSU", "PSU Inlet", "PSU Outlet", "Hard Drive", "GPU", "Aux", "IOH", "PCH"})
        Me.Fan6Use.Location = New System.Drawing.Point(150, 246)
        Me.Fan6Use.Name = "Fan6Use"
        Me.Fan6Use.Size = New System.Drawing.Size(150, 21)
        Me.Fan6Use.TabIndex = 20
        '
        'Fan7Enable
        '
        Me.Fan7Enable.Enabled = False
        Me.Fan7Enable.Location = New System.Drawing.Point(20, 281)
        Me.Fan7Enable.Name = "Fan7Enable"
        Me.Fan7Enable.Size = New System.Drawing.Size(15, 14)
        Me.Fan7Enable.TabIndex = 21
        '
        'Fan7Label1
        '
        Me.Fan7Label1.Enabled = False
        Me.Fan7Label1.Location = New System.Drawing.Point(40, 281)
        Me.Fan7Label1.Name = "Fan7Label1"
        Me.Fan7Label1.Size = New System.Drawing.Size(90, 15)
        Me.Fan7Label1.TabIndex = 22
        Me.Fan7Label1.Text = "Fan 7"
        '
        'Fan7Use
        '
        Me.Fan7Use.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Fan7Use.Enabled = False
        Me.Fan7Use.Items.AddRange(New Object() {"Other/Unknown", "CPU", "System", "MCH", "VR", "Chassis", "Chassis Inlet", "Chassis Outlet", "PSU", "PSU Inlet", "PSU Outlet", "Hard Drive", "GPU", "Aux", "IOH", "PCH"})
        Me.Fan7Use.Location = New System.Drawing.Point(150, 278)
        Me.Fan7Use.Name = "Fan7Use"
        Me.Fan7Use.Size = New System.Drawing.Size(150, 21)
        Me.Fan7Use.TabIndex = 23
        '
        'Fan8Enable
        '
        Me.Fan8Enable.Enabled = False
        Me.Fan8Enable.Location = New System.Drawing.Point(20, 313)
        Me.Fan8Enable.Name = "Fan8Enable"
        Me.Fan8Enable.Size = New System.Drawing.Size(15, 14)
        Me.Fan8Enable.TabIndex = 24
        '
        'Fan8Label1
        '
        Me.Fan8Label1.Enabled = False
        Me.Fan8Label1.Location = New System.Drawing.Point(40, 313)
        Me.Fan8Label1.Name = "Fan8Label1"
        Me.Fan8Label1.Size = New System.Drawing.Size(90, 15)
        Me.Fan8Label1.TabIndex = 25
        Me.Fan8Label1.Text = "Fan 8"
        '
        'Fan8Use
        '
        Me.Fan8Use.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Fan8Use.Enabled = False
        Me.Fan8Use.Items.AddRange(New Object() {"Other/Unknown", "CPU", "System", "MCH", "VR", "Chassis", "Chassis Inlet", "Chassis Outlet", "PSU", "PSU Inlet", "PSU Outlet", "Hard Drive", "GPU", "Aux", "IOH", "PCH"})
        Me.Fan8Use.Location = New System.Drawing.Point(150, 310)
        Me.Fan8Use.Name = "Fan8Use"
        Me.Fan8Use.Size = New System.Drawing.Size(150, 21)
        Me.Fan8Use.TabIndex = 26
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(20, 350)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(550, 30)
        Me.Label45.TabIndex = 27
        Me.Label45.Text = "Fans that the board does not report stay disabled."
        '
        'pnlWeighting
        '
        Me.pnlWeighting.Controls.Add(Me.Panel5)
        Me.pnlWeighting.Controls.Add(Me.Label74)
        Me.pnlWeighting.Controls.Add(Me.WeightingUnits)
        Me.pnlWeighting.Controls.Add(Me.Fan1Label2)
        Me.pnlWeighting.Controls.Add(Me.FanWeight1)
        Me.pnlWeighting.Controls.Add(Me.Units37)
        Me.pnlWeighting.Controls.Add(Me.Fan2Label2)
        Me.pnlWeighting.Controls.Add(Me.FanWeight2)
        Me.pnlWeighting.Controls.Add(Me.Units38)
        Me.pnlWeighting.Controls.Add(Me.Fan3Label2)
        Me.pnlWeighting.Controls.Add(Me.FanWeight3)
        Me.pnlWeighting.Controls.Add(Me.Units39)
        Me.pnlWeighting.Controls.Add(Me.Fan4Label2)
        Me.pnlWeighting.Controls.Add(Me.FanWeight4)
        Me.pnlWeighting.Controls.Add(Me.Units40)
        Me.pnlWeighting.Controls.Add(Me.Fan5Label2)
        Me.pnlWeighting.Controls.Add(Me.FanWeight5)
        Me.pnlWeighting.Controls.Add(Me.Units41)
        Me.pnlWeighting.Controls.Add(Me.Fan6Label2)
        Me.pnlWeighting.Controls.Add(Me.FanWeight6)
        Me.pnlWeighting.Controls.Add(Me.Units42)
        Me.pnlWeighting.Controls.Add(Me.Fan7Label2)
        Me.pnlWeighting.Controls.Add(Me.FanWeight7)
        Me.pnlWeighting.Controls.Add(Me.Units43)
        Me.pnlWeighting.Controls.Add(Me.Fan8Label2)
        Me.pnlWeighting.Controls.Add(Me.FanWeight8)
        Me.pnlWeighting.Controls.Add(Me.Units44)
        Me.pnlWeighting.Controls.Add(Me.Label58)
        Me.pnlWeighting.Controls.Add(Me.TAmbient)
        Me.pnlWeighting.Controls.Add(Me.Label59)
        Me.pnlWeighting.Location = New System.Drawing.Point(1, 1)
        Me.pnlWeighting.Name = "pnlWeighting"
        Me.pnlWeighting.Size = New System.Drawing.Size(590, 464)
        Me.pnlWeighting.TabIndex = 5
        Me.pnlWeighting.Visible = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label56)
        Me.Panel5.Controls.Add(Me.Label57)
        Me.Panel5.Controls.Add(Me.PictureBox6)
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(590, 58)
        Me.Panel5.TabIndex = 0
        '
        'Label56
        '
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(15, 8)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(500, 18)
        Me.Label56.TabIndex = 0
        Me.Label56.Text = "Acoustic Weighting"
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(30, 28)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(495, 28)
        Me.Label57.TabIndex = 1
        Me.Label57.Text = "Enter how loud the fans of each fan controller are, so that the weights favour the quieter fans, and the ambient temperature."
        '
        'PictureBox6
        '
        Me.PictureBox6.Location = New System.Drawing.Point(532, 5)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox6.TabIndex = 2
        '
        'Label74
        '
        Me.Label74.Location = New System.Drawing.Point(20, 73)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(150, 15)
        Me.Label74.TabIndex = 1
        Me.Label74.Text = "Acoustic data units:"
        '
        'WeightingUnits
        '
        Me.WeightingUnits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.WeightingUnits.Items.AddRange(New Object() {"Sound Power (BA)", "Sound Pressure (dB)", "Relative Loudness (%)", "No Acoustic Data"})
        Me.WeightingUnits.Location = New System.Drawing.Point(175, 70)
        Me.WeightingUnits.Name = "WeightingUnits"
        Me.WeightingUnits.Size = New System.Drawing.Size(180, 21)
        Me.WeightingUnits.TabIndex = 2
        '
        'Fan1Label2
        '
        Me.Fan1Label2.Enabled = False
        Me.Fan1Label2.Location = New System.Drawing.Point(40, 108)
        Me.Fan1Label2.Name = "Fan1Label2"
        Me.Fan1Label2.Size = New System.Drawing.Size(130, 15)
        Me.Fan1Label2.TabIndex = 3
        Me.Fan1Label2.Text = "Fan Controller 1"
        '
        'FanWeight1
        '
        Me.FanWeight1.Enabled = False
        Me.FanWeight1.Location = New System.Drawing.Point(175, 105)
        Me.FanWeight1.Name = "FanWeight1"
        Me.FanWeight1.Size = New System.Drawing.Size(50, 20)
        Me.FanWeight1.TabIndex = 4
        Me.FanWeight1.Text = "NA"
        '
        'Units37
        '
        Me.Units37.Enabled = False
        Me.Units37.Location = New System.Drawing.Point(230, 108)
        Me.Units37.Name = "Units37"
        Me.Units37.Size = New System.Drawing.Size(30, 15)
        Me.Units37.TabIndex = 5
        '
        'Fan2Label2
        '
        Me.Fan2Label2.Enabled = False
        Me.Fan2Label2.Location = New System.Drawing.Point(40, 138)
        Me.Fan2Label2.Name = "Fan2Label2"
        Me.Fan2Label2.Size = New System.Drawing.Size(130, 15)
        Me.Fan2Label2.TabIndex = 6
        Me.Fan2Label2.Text = "Fan Controller 2"
        '
        'FanWeight2
        '
        Me.FanWeight2.Enabled = False
        Me.FanWeight2.Location = New System.Drawing.Point(175, 135)
        Me.FanWeight2.Name = "FanWeight2"
        Me.FanWeight2.Size = New System.Drawing.Size(50, 20)
        Me.FanWeight2.TabIndex = 7
        Me.FanWeight2.Text = "NA"
        '
        'Units38
        '
        Me.Units38.Enabled = False
        Me.Units38.Location = New System.Drawing.Point(230, 138)
        Me.Units38.Name = "Units38"
        Me.Units38.Size = New System.Drawing.Size(30, 15)
        Me.Units38.TabIndex = 8
        '
        'Fan3Label2
        '
        Me.Fan3Label2.Enabled = False
        Me.Fan3Label2.Location = New System.Drawing.Point(40, 168)
        Me.Fan3Label2.Name = "Fan3Label2"
        Me.Fan3Label2.Size = New System.Drawing.Size(130, 15)
        Me.Fan3Label2.TabIndex = 9
        Me.Fan3Label2.Text = "Fan Controller 3"
        '
        'FanWeight3
        '
        Me.FanWeight3.Enabled = False
        Me.FanWeight3.Location = New System.Drawing.Point(175, 165)
        Me.FanWeight3.Name = "FanWeight3"
        Me.FanWeight3.Size = New System.Drawing.Size(50, 20)
        Me.FanWeight3.TabIndex = 10
        Me.FanWeight3.Text = "NA"
        '
        'Units39
        '
        Me.Units39.Enabled = False
        Me.Units39.Location = New System.Drawing.Point(230, 168)
        Me.Units39.Name = "Units39"
        Me.Units39.Size = New System.Drawing.Size(30, 15)
        Me.Units39.TabIndex = 11
        '
        'Fan4Label2
        '
        Me.Fan4Label2.Enabled = False
        Me.Fan4Label2.Location = New System.Drawing.Point(40, 198)
        Me.Fan4Label2.Name = "Fan4Label2"
        Me.Fan4Label2.Size = New System.Drawing.Size(130, 15)
        Me.Fan4Label2.TabIndex = 12
        Me.Fan4Label2.Text = "Fan Controller 4"
        '
        'FanWeight4
        '
        Me.FanWeight4.Enabled = False
        Me.FanWeight4.Location = New System.Drawing.Point(175, 195)
        Me.FanWeight4.Name = "FanWeight4"
        Me.FanWeight4.Size = New System.Drawing.Size(50, 20)
        Me.FanWeight4.TabIndex = 13
        Me.FanWeight4.Text = "NA"
        '
        'Units40
        '
        Me.Units40.Enabled = False
        Me.Units40.Location = New System.Drawing.Point(230, 198)
        Me.Units40.Name = "Units40"
        Me.Units40.Size = New System.Drawing.Size(30, 15)
        Me.Units40.TabIndex = 14
        '
        'Fan5Label2
        '
        Me.Fan5Label2.Enabled = False
        Me.Fan5Label2.Location = New System.Drawing.Point(40, 228)
        Me.Fan5Label2.Name = "Fan5Label2"
        Me.Fan5Label2.Size = New System.Drawing.Size(130, 15)
        Me.Fan5Label2.TabIndex = 15
        Me.Fan5Label2.Text = "Fan Controller 5"
        '
        'FanWeight5
        '
        Me.FanWeight5.Enabled = False
        Me.FanWeight5.Location = New System.Drawing.Point(175, 225)
        Me.FanWeight5.Name = "FanWeight5"
        Me.FanWeight5.Size = New System.Drawing.Size(50, 20)
        Me.FanWeight5.TabIndex = 16
        Me.FanWeight5.Text = "NA"
        '
        'Units41
        '
        Me.Units41.Enabled = False
        Me.Units41.Location = New System.Drawing.Point(230, 228)
        Me.Units41.Name = "Units41"
        Me.Units41.Size = New System.Drawing.Size(30, 15)
        Me.Units41.TabIndex = 17
        '
        'Fan6Label2
        '
        Me.Fan6Label2.Enabled = False
        Me.Fan6Label2.Location = New System.Drawing.Point(40, 258)
        Me.Fan6Label2.Name = "Fan6Label2"
        Me.Fan6Label2.Size = New System.Drawing.Size(130, 15)
        Me.Fan6Label2.TabIndex = 18
        Me.Fan6Label2.Text = "Fan Controller 6"
        '
        'FanWeight6
        '
        Me.FanWeight6.Enabled = False
        Me.FanWeight6.Location = New System.Drawing.Point(175, 255)
        Me.FanWeight6.Name = "FanWeight6"
        Me.FanWeight6.Size = New System.Drawing.Size(50, 20)
        Me.FanWeight6.TabIndex = 19
        Me.FanWeight6.Text = "NA"
        '
        'Units42
        '
        Me.Units42.Enabled = False
        Me.Units42.Location = New System.Drawing.Point(230, 258)
        Me.Units42.Name = "Units42"
        Me.Units42.Size = New System.Drawing.Size(30, 15)
        Me.Units42.TabIndex = 20
        '
        'Fan7Label2
        '
        Me.Fan7Label2.Enabled = False
        Me.Fan7Label2.Location = New System.Drawing.Point(40, 288)
        Me.Fan7Label2.Name = "Fan7Label2"
        Me.Fan7Label2.Size = New System.Drawing.Size(130, 15)
        Me.Fan7Label2.TabIndex = 21
        Me.Fan7Label2.Text = "Fan Controller 7"
        '
        'FanWeight7
        '
        Me.FanWeight7.Enabled = False
        Me.FanWeight7.Location = New System.Drawing.Point(175, 285)
        Me.FanWeight7.Name = "FanWeight7"
        Me.FanWeight7.Size = New System.Drawing.Size(50, 20)
        Me.FanWeight7.TabIndex = 22
        Me.FanWeight7.Text = "NA"
        '
        'Units43
        '
        Me.Units43.Enabled = False
        Me.Units43.Location = New System.Drawing.Point(230, 288)
        Me.Units43.Name = "Units43"
        Me.Units43.Size = New System.Drawing.Size(30, 15)
        Me.Units43.TabIndex = 23
        '
        'Fan8Label2
        '
        Me.Fan8Label2.Enabled = False
        Me.Fan8Label2.Location = New System.Drawing.Point(40, 318)
        Me.Fan8Label2.Name = "Fan8Label2"
        Me.Fan8Label2.Size = New System.Drawing.Size(130, 15)
        Me.Fan8Label2.TabIndex = 24
        Me.Fan8Label2.Text = "Fan Controller 8"
        '
        'FanWeight8
        '
        Me.FanWeight8.Enabled = False
        Me.FanWeight8.Location = New System.Drawing.Point(175, 315)
        Me.FanWeight8.Name = "FanWeight8"
        Me.FanWeight8.Size = New System.Drawing.Size(50, 20)
        Me.FanWeight8.TabIndex = 25
        Me.FanWeight8.Text = "NA"
        '
        'Units44
        '
        Me.Units44.Enabled = False
        Me.Units44.Location = New System.Drawing.Point(230, 318)
        Me.Units44.Name = "Units44"
        Me.Units44.Size = New System.Drawing.Size(30, 15)
        Me.Units44.TabIndex = 26
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(20, 365)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(150, 15)
        Me.Label58.TabIndex = 27
        Me.Label58.Text = "Ambient temperature:"
        '
        'TAmbient
        '
        Me.TAmbient.Location = New System.Drawing.Point(175, 362)
        Me.TAmbient.Name = "TAmbient"
        Me.TAmbient.Size = New System.Drawing.Size(50, 20)
        Me.TAmbient.TabIndex = 28
        Me.TAmbient.Text = "25"
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(230, 365)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(30, 15)
        Me.Label59.TabIndex = 29
        Me.Label59.Text = "°C"
        '
        'pnlWeightCalc
        '
        Me.pnlWeightCalc.Controls.Add(Me.Panel6)
        Me.pnlWeightCalc.Controls.Add(Me.Status1)
        Me.pnlWeightCalc.Controls.Add(Me.CalculateButton)
        Me.pnlWeightCalc.Controls.Add(Me.ProgressBar1)
        Me.pnlWeightCalc.Location = New System.Drawing.Point(1, 1)
        Me.pnlWeightCalc.Name = "pnlWeightCalc"
        Me.pnlWeightCalc.Size = New System.Drawing.Size(590, 464)
        Me.pnlWeightCalc.TabIndex = 6
        Me.pnlWeightCalc.Visible = False
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label60)
        Me.Panel6.Controls.Add(Me.Label61)
        Me.Panel6.Controls.Add(Me.PictureBox7)
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(590, 58)
        Me.Panel6.TabIndex = 0
        '
        'Label60
        '
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(15, 8)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(500, 18)
        Me.Label60.TabIndex = 0
        Me.Label60.Text = "Calculate Fan Weights"
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(30, 28)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(495, 28)
        Me.Label61.TabIndex = 1
        Me.Label61.Text = "The wizard puts the system under load and measures how much each fan controller cools each sensor."
        '
        'PictureBox7
        '
        Me.PictureBox7.Location = New System.Drawing.Point(532, 5)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox7.TabIndex = 2
        '
        'Status1
        '
        Me.Status1.Location = New System.Drawing.Point(20, 75)
        Me.Status1.Name = "Status1"
        Me.Status1.Size = New System.Drawing.Size(550, 75)
        Me.Status1.TabIndex = 1
        '
        'CalculateButton
        '
        Me.CalculateButton.ForeColor = System.Drawing.Color.Green
        Me.CalculateButton.Location = New System.Drawing.Point(20, 160)
        Me.CalculateButton.Name = "CalculateButton"
        Me.CalculateButton.Size = New System.Drawing.Size(150, 28)
        Me.CalculateButton.TabIndex = 2
        Me.CalculateButton.Text = "Calculate Weights"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(20, 200)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(550, 20)
        Me.ProgressBar1.TabIndex = 3
        '
        'pnlResults
        '
        Me.pnlResults.Controls.Add(Me.Panel7)
        Me.pnlResults.Controls.Add(Me.Fan1Label3)
        Me.pnlResults.Controls.Add(Me.Fan2Label3)
        Me.pnlResults.Controls.Add(Me.Fan3Label3)
        Me.pnlResults.Controls.Add(Me.Fan4Label3)
        Me.pnlResults.Controls.Add(Me.Fan5Label3)
        Me.pnlResults.Controls.Add(Me.Fan6Label3)
        Me.pnlResults.Controls.Add(Me.Fan7Label3)
        Me.pnlResults.Controls.Add(Me.Fan8Label3)
        Me.pnlResults.Controls.Add(Me.Sensor1Label2)
        Me.pnlResults.Controls.Add(Me.GridBoxA1)
        Me.pnlResults.Controls.Add(Me.GridBoxA2)
        Me.pnlResults.Controls.Add(Me.GridBoxA3)
        Me.pnlResults.Controls.Add(Me.GridBoxA4)
        Me.pnlResults.Controls.Add(Me.GridBoxA5)
        Me.pnlResults.Controls.Add(Me.GridBoxA6)
        Me.pnlResults.Controls.Add(Me.GridBoxA7)
        Me.pnlResults.Controls.Add(Me.GridBoxA8)
        Me.pnlResults.Controls.Add(Me.Sensor2Label2)
        Me.pnlResults.Controls.Add(Me.GridBoxB1)
        Me.pnlResults.Controls.Add(Me.GridBoxB2)
        Me.pnlResults.Controls.Add(Me.GridBoxB3)
        Me.pnlResults.Controls.Add(Me.GridBoxB4)
        Me.pnlResults.Controls.Add(Me.GridBoxB5)
        Me.pnlResults.Controls.Add(Me.GridBoxB6)
        Me.pnlResults.Controls.Add(Me.GridBoxB7)
        Me.pnlResults.Controls.Add(Me.GridBoxB8)
        Me.pnlResults.Controls.Add(Me.Sensor3Label2)
        Me.pnlResults.Controls.Add(Me.GridBoxC1)
        Me.pnlResults.Controls.Add(Me.GridBoxC2)
        Me.pnlResults.Controls.Add(Me.GridBoxC3)
        Me.pnlResults.Controls.Add(Me.GridBoxC4)
        Me.pnlResults.Controls.Add(Me.GridBoxC5)
        Me.pnlResults.Controls.Add(Me.GridBoxC6)
        Me.pnlResults.Controls.Add(Me.GridBoxC7)
        Me.pnlResults.Controls.Add(Me.GridBoxC8)
        Me.pnlResults.Controls.Add(Me.Sensor4Label2)
        Me.pnlResults.Controls.Add(Me.GridBoxD1)
        Me.pnlResults.Controls.Add(Me.GridBoxD2)
        Me.pnlResults.Controls.Add(Me.GridBoxD3)
        Me.pnlResults.Controls.Add(Me.GridBoxD4)
        Me.pnlResults.Controls.Add(Me.GridBoxD5)
        Me.pnlResults.Controls.Add(Me.GridBoxD6)
        Me.pnlResults.Controls.Add(Me.GridBoxD7)
        Me.pnlResults.Controls.Add(Me.GridBoxD8)
        Me.pnlResults.Controls.Add(Me.Sensor5Label2)
        Me.pnlResults.Controls.Add(Me.GridBoxE1)
        Me.pnlResults.Controls.Add(Me.GridBoxE2)
        Me.pnlResults.Controls.Add(Me.GridBoxE3)
        Me.pnlResults.Controls.Add(Me.GridBoxE4)
        Me.pnlResults.Controls.Add(Me.GridBoxE5)
        Me.pnlResults.Controls.Add(Me.GridBoxE6)
        Me.pnlResults.Controls.Add(Me.GridBoxE7)
        Me.pnlResults.Controls.Add(Me.GridBoxE8)
        Me.pnlResults.Controls.Add(Me.Sensor6Label2)
        Me.pnlResults.Controls.Add(Me.GridBoxF1)
        Me.pnlResults.Controls.Add(Me.GridBoxF2)
        Me.pnlResults.Controls.Add(Me.GridBoxF3)
        Me.pnlResults.Controls.Add(Me.GridBoxF4)
        Me.pnlResults.Controls.Add(Me.GridboxF5)
        Me.pnlResults.Controls.Add(Me.GridBoxF6)
        Me.pnlResults.Controls.Add(Me.GridBoxF7)
        Me.pnlResults.Controls.Add(Me.GridBoxF8)
        Me.pnlResults.Controls.Add(Me.Sensor7Label2)
        Me.pnlResults.Controls.Add(Me.GridBoxG1)
        Me.pnlResults.Controls.Add(Me.GridBoxG2)
        Me.pnlResults.Controls.Add(Me.GridBoxG3)
        Me.pnlResults.Controls.Add(Me.GridBoxG4)
        Me.pnlResults.Controls.Add(Me.GridBoxG5)
        Me.pnlResults.Controls.Add(Me.GridBoxG6)
        Me.pnlResults.Controls.Add(Me.GridBoxG7)
        Me.pnlResults.Controls.Add(Me.GridBoxG8)
        Me.pnlResults.Controls.Add(Me.Sensor8Label2)
        Me.pnlResults.Controls.Add(Me.GridBoxH1)
        Me.pnlResults.Controls.Add(Me.GridBoxH2)
        Me.pnlResults.Controls.Add(Me.GridBoxH3)
        Me.pnlResults.Controls.Add(Me.GridboxH4)
        Me.pnlResults.Controls.Add(Me.GridBoxH5)
        Me.pnlResults.Controls.Add(Me.GridBoxH6)
        Me.pnlResults.Controls.Add(Me.GridBoxH7)
        Me.pnlResults.Controls.Add(Me.GridBoxH8)
        Me.pnlResults.Controls.Add(Me.Sensor9Label2)
        Me.pnlResults.Controls.Add(Me.GridBoxI1)
        Me.pnlResults.Controls.Add(Me.GridBoxI2)
        Me.pnlResults.Controls.Add(Me.GridBoxI3)
        Me.pnlResults.Controls.Add(Me.GridBoxI4)
        Me.pnlResults.Controls.Add(Me.GridBoxI5)
        Me.pnlResults.Controls.Add(Me.GridBoxI6)
        Me.pnlResults.Controls.Add(Me.GridBoxI7)
        Me.pnlResults.Controls.Add(Me.GridBoxI8)
        Me.pnlResults.Controls.Add(Me.Sensor10Label2)
        Me.pnlResults.Controls.Add(Me.GridBoxJ1)
        Me.pnlResults.Controls.Add(Me.GridBoxJ2)
        Me.pnlResults.Controls.Add(Me.GridBoxJ3)
        Me.pnlResults.Controls.Add(Me.GridBoxJ4)
        Me.pnlResults.Controls.Add(Me.GridBoxJ5)
        Me.pnlResults.Controls.Add(Me.GridBoxJ6)
        Me.pnlResults.Controls.Add(Me.GridBoxJ7)
        Me.pnlResults.Controls.Add(Me.GridBoxJ8)
        Me.pnlResults.Controls.Add(Me.Sensor11Label2)
        Me.pnlResults.Controls.Add(Me.GridBoxK1)
        Me.pnlResults.Controls.Add(Me.GridBoxK2)
        Me.pnlResults.Controls.Add(Me.GridBoxK3)
        Me.pnlResults.Controls.Add(Me.GridBoxK4)
        Me.pnlResults.Controls.Add(Me.GridBoxK5)
        Me.pnlResults.Controls.Add(Me.GridBoxK6)
        Me.pnlResults.Controls.Add(Me.GridBoxK7)
        Me.pnlResults.Controls.Add(Me.GridBoxK8)
        Me.pnlResults.Controls.Add(Me.Sensor12Label2)
        Me.pnlResults.Controls.Add(Me.GridBoxL1)
        Me.pnlResults.Controls.Add(Me.GridBoxL2)
        Me.pnlResults.Controls.Add(Me.GridBoxL3)
        Me.pnlResults.Controls.Add(Me.GridBoxL4)
        Me.pnlResults.Controls.Add(Me.GridBoxL5)
        Me.pnlResults.Controls.Add(Me.GridBoxL6)
        Me.pnlResults.Controls.Add(Me.GridBoxL7)
        Me.pnlResults.Controls.Add(Me.GridBoxL8)
        Me.pnlResults.Location = New System.Drawing.Point(1, 1)
        Me.pnlResults.Name = "pnlResults"
        Me.pnlResults.Size = New System.Drawing.Size(590, 464)
        Me.pnlResults.TabIndex = 7
        Me.pnlResults.Visible = False
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label62)
        Me.Panel7.Controls.Add(Me.Label63)
        Me.Panel7.Controls.Add(Me.PictureBox8)
        Me.Panel7.BackColor = System.Drawing.Color.White
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(590, 58)
        Me.Panel7.TabIndex = 0
        '
        'Label62
        '
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(15, 8)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(500, 18)
        Me.Label62.TabIndex = 0
        Me.Label62.Text = "Weighting Results"
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(30, 28)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(495, 28)
        Me.Label63.TabIndex = 1
        Me.Label63.Text = "Each cell is the weight (0 to 100 %) that a fan controller gives a sensor. Every sensor needs one weight of 100 %; you can edit the cells."
        '
        'PictureBox8
        '
        Me.PictureBox8.Location = New System.Drawing.Point(532, 5)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox8.TabIndex = 2
        '
        'Fan1Label3
        '
        Me.Fan1Label3.Enabled = False
        Me.Fan1Label3.Location = New System.Drawing.Point(95, 64)
        Me.Fan1Label3.Name = "Fan1Label3"
        Me.Fan1Label3.Size = New System.Drawing.Size(55, 15)
        Me.Fan1Label3.TabIndex = 1
        Me.Fan1Label3.Text = "FC 1"
        Me.Fan1Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Fan2Label3
        '
        Me.Fan2Label3.Enabled = False
        Me.Fan2Label3.Location = New System.Drawing.Point(155, 64)
        Me.Fan2Label3.Name = "Fan2Label3"
        Me.Fan2Label3.Size = New System.Drawing.Size(55, 15)
        Me.Fan2Label3.TabIndex = 2
        Me.Fan2Label3.Text = "FC 2"
        Me.Fan2Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Fan3Label3
        '
        Me.Fan3Label3.Enabled = False
        Me.Fan3Label3.Location = New System.Drawing.Point(215, 64)
        Me.Fan3Label3.Name = "Fan3Label3"
        Me.Fan3Label3.Size = New System.Drawing.Size(55, 15)
        Me.Fan3Label3.TabIndex = 3
        Me.Fan3Label3.Text = "FC 3"
        Me.Fan3Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Fan4Label3
        '
        Me.Fan4Label3.Enabled = False
        Me.Fan4Label3.Location = New System.Drawing.Point(275, 64)
        Me.Fan4Label3.Name = "Fan4Label3"
        Me.Fan4Label3.Size = New System.Drawing.Size(55, 15)
        Me.Fan4Label3.TabIndex = 4
        Me.Fan4Label3.Text = "FC 4"
        Me.Fan4Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Fan5Label3
        '
        Me.Fan5Label3.Enabled = False
        Me.Fan5Label3.Location = New System.Drawing.Point(335, 64)
        Me.Fan5Label3.Name = "Fan5Label3"
        Me.Fan5Label3.Size = New System.Drawing.Size(55, 15)
        Me.Fan5Label3.TabIndex = 5
        Me.Fan5Label3.Text = "FC 5"
        Me.Fan5Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Fan6Label3
        '
        Me.Fan6Label3.Enabled = False
        Me.Fan6Label3.Location = New System.Drawing.Point(395, 64)
        Me.Fan6Label3.Name = "Fan6Label3"
        Me.Fan6Label3.Size = New System.Drawing.Size(55, 15)
        Me.Fan6Label3.TabIndex = 6
        Me.Fan6Label3.Text = "FC 6"
        Me.Fan6Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Fan7Label3
        '
        Me.Fan7Label3.Enabled = False
        Me.Fan7Label3.Location = New System.Drawing.Point(455, 64)
        Me.Fan7Label3.Name = "Fan7Label3"
        Me.Fan7Label3.Size = New System.Drawing.Size(55, 15)
        Me.Fan7Label3.TabIndex = 7
        Me.Fan7Label3.Text = "FC 7"
        Me.Fan7Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Fan8Label3
        '
        Me.Fan8Label3.Enabled = False
        Me.Fan8Label3.Location = New System.Drawing.Point(515, 64)
        Me.Fan8Label3.Name = "Fan8Label3"
        Me.Fan8Label3.Size = New System.Drawing.Size(55, 15)
        Me.Fan8Label3.TabIndex = 8
        Me.Fan8Label3.Text = "FC 8"
        Me.Fan8Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Sensor1Label2
        '
        Me.Sensor1Label2.Enabled = False
        Me.Sensor1Label2.Location = New System.Drawing.Point(15, 85)
        Me.Sensor1Label2.Name = "Sensor1Label2"
        Me.Sensor1Label2.Size = New System.Drawing.Size(75, 15)
        Me.Sensor1Label2.TabIndex = 9
        Me.Sensor1Label2.Text = "Sensor 1"
        '
        'GridBoxA1
        '
        Me.GridBoxA1.Enabled = False
        Me.GridBoxA1.Location = New System.Drawing.Point(95, 82)
        Me.GridBoxA1.Name = "GridBoxA1"
        Me.GridBoxA1.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxA1.TabIndex = 10
        Me.GridBoxA1.Text = "0 %"
        '
        'GridBoxA2
        '
        Me.GridBoxA2.Enabled = False
        Me.GridBoxA2.Location = New System.Drawing.Point(155, 82)
        Me.GridBoxA2.Name = "GridBoxA2"
        Me.GridBoxA2.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxA2.TabIndex = 11
        Me.GridBoxA2.Text = "0 %"
        '
        'GridBoxA3
        '
        Me.GridBoxA3.Enabled = False
        Me.GridBoxA3.Location = New System.Drawing.Point(215, 82)
        Me.GridBoxA3.Name = "GridBoxA3"
        Me.GridBoxA3.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxA3.TabIndex = 12
        Me.GridBoxA3.Text = "0 %"
        '
        'GridBoxA4
        '
        Me.GridBoxA4.Enabled = False
        Me.GridBoxA4.Location = New System.Drawing.Point(275, 82)
        Me.GridBoxA4.Name = "GridBoxA4"
        Me.GridBoxA4.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxA4.TabIndex = 13
        Me.GridBoxA4.Text = "0 %"
        '
        'GridBoxA5
        '
        Me.GridBoxA5.Enabled = False
        Me.GridBoxA5.Location = New System.Drawing.Point(335, 82)
        Me.GridBoxA5.Name = "GridBoxA5"
        Me.GridBoxA5.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxA5.TabIndex = 14
        Me.GridBoxA5.Text = "0 %"
        '
        'GridBoxA6
        '
        Me.GridBoxA6.Enabled = False
        Me.GridBoxA6.Location = New System.Drawing.Point(395, 82)
        Me.GridBoxA6.Name = "GridBoxA6"
        Me.GridBoxA6.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxA6.TabIndex = 15
        Me.GridBoxA6.Text = "0 %"
        '
        'GridBoxA7
        '
        Me.GridBoxA7.Enabled = False
        Me.GridBoxA7.Location = New System.Drawing.Point(455, 82)
        Me.GridBoxA7.Name = "GridBoxA7"
        Me.GridBoxA7.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxA7.TabIndex = 16
        Me.GridBoxA7.Text = "0 %"
        '
        'GridBoxA8
        '
        Me.GridBoxA8.Enabled = False
        Me.GridBoxA8.Location = New System.Drawing.Point(515, 82)
        Me.GridBoxA8.Name = "GridBoxA8"
        Me.GridBoxA8.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxA8.TabIndex = 17
        Me.GridBoxA8.Text = "0 %"
        '
        'Sensor2Label2
        '
        Me.Sensor2Label2.Enabled = False
        Me.Sensor2Label2.Location = New System.Drawing.Point(15, 115)
        Me.Sensor2Label2.Name = "Sensor2Label2"
        Me.Sensor2Label2.Size = New System.Drawing.Size(75, 15)
        Me.Sensor2Label2.TabIndex = 18
        Me.Sensor2Label2.Text = "Sensor 2"
        '
        'GridBoxB1
        '
        Me.GridBoxB1.Enabled = False
        Me.GridBoxB1.Location = New System.Drawing.Point(95, 112)
        Me.GridBoxB1.Name = "GridBoxB1"
        Me.GridBoxB1.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxB1.TabIndex = 19
        Me.GridBoxB1.Text = "0 %"
        '
        'GridBoxB2
        '
        Me.GridBoxB2.Enabled = False
        Me.GridBoxB2.Location = New System.Drawing.Point(155, 112)
        Me.GridBoxB2.Name = "GridBoxB2"
        Me.GridBoxB2.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxB2.TabIndex = 20
        Me.GridBoxB2.Text = "0 %"
        '
        'GridBoxB3
        '
        Me.GridBoxB3.Enabled = False
        Me.GridBoxB3.Location = New System.Drawing.Point(215, 112)
        Me.GridBoxB3.Name = "GridBoxB3"
        Me.GridBoxB3.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxB3.TabIndex = 21
        Me.GridBoxB3.Text = "0 %"
        '
        'GridBoxB4
        '
        Me.GridBoxB4.Enabled = False
        Me.GridBoxB4.Location = New System.Drawing.Point(275, 112)
        Me.GridBoxB4.Name = "GridBoxB4"
        Me.GridBoxB4.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxB4.TabIndex = 22
        Me.GridBoxB4.Text = "0 %"
        '
        'GridBoxB5
        '
        Me.GridBoxB5.Enabled = False
        Me.GridBoxB5.Location = New System.Drawing.Point(335, 112)
        Me.GridBoxB5.Name = "GridBoxB5"
        Me.GridBoxB5.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxB5.TabIndex = 23
        Me.GridBoxB5.Text = "0 %"
        '
        'GridBoxB6
        '
        Me.GridBoxB6.Enabled = False
        Me.GridBoxB6.Location = New System.Drawing.Point(395, 112)
        Me.GridBoxB6.Name = "GridBoxB6"
        Me.GridBoxB6.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxB6.TabIndex = 24
        Me.GridBoxB6.Text = "0 %"
        '
        'GridBoxB7
        '
        Me.GridBoxB7.Enabled = False
        Me.GridBoxB7.Location = New System.Drawing.Point(455, 112)
        Me.GridBoxB7.Name = "GridBoxB7"
        Me.GridBoxB7.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxB7.TabIndex = 25
        Me.GridBoxB7.Text = "0 %"
        '
        'GridBoxB8
        '
        Me.GridBoxB8.Enabled = False
        Me.GridBoxB8.Location = New System.Drawing.Point(515, 112)
        Me.GridBoxB8.Name = "GridBoxB8"
        Me.GridBoxB8.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxB8.TabIndex = 26
        Me.GridBoxB8.Text = "0 %"
        '
        'Sensor3Label2
        '
        Me.Sensor3Label2.Enabled = False
        Me.Sensor3Label2.Location = New System.Drawing.Point(15, 145)
        Me.Sensor3Label2.Name = "Sensor3Label2"
        Me.Sensor3Label2.Size = New System.Drawing.Size(75, 15)
        Me.Sensor3Label2.TabIndex = 27
        Me.Sensor3Label2.Text = "Sensor 3"
        '
        'GridBoxC1
        '
        Me.GridBoxC1.Enabled = False
        Me.GridBoxC1.Location = New System.Drawing.Point(95, 142)
        Me.GridBoxC1.Name = "GridBoxC1"
        Me.GridBoxC1.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxC1.TabIndex = 28
        Me.GridBoxC1.Text = "0 %"
        '
        'GridBoxC2
        '
        Me.GridBoxC2.Enabled = False
        Me.GridBoxC2.Location = New System.Drawing.Point(155, 142)
        Me.GridBoxC2.Name = "GridBoxC2"
        Me.GridBoxC2.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxC2.TabIndex = 29
        Me.GridBoxC2.Text = "0 %"
        '
        'GridBoxC3
        '
        Me.GridBoxC3.Enabled = False
        Me.GridBoxC3.Location = New System.Drawing.Point(215, 142)
        Me.GridBoxC3.Name = "GridBoxC3"
        Me.GridBoxC3.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxC3.TabIndex = 30
        Me.GridBoxC3.Text = "0 %"
        '
        'GridBoxC4
        '
        Me.GridBoxC4.Enabled = False
        Me.GridBoxC4.Location = New System.Drawing.Point(275, 142)
        Me.GridBoxC4.Name = "GridBoxC4"
        Me.GridBoxC4.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxC4.TabIndex = 31
        Me.GridBoxC4.Text = "0 %"
        '
        'GridBoxC5
        '
        Me.GridBoxC5.Enabled = False
        Me.GridBoxC5.Location = New System.Drawing.Point(335, 142)
        Me.GridBoxC5.Name = "GridBoxC5"
        Me.GridBoxC5.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxC5.TabIndex = 32
        Me.GridBoxC5.Text = "0 %"
        '
        'GridBoxC6
        '
        Me.GridBoxC6.Enabled = False
        Me.GridBoxC6.Location = New System.Drawing.Point(395, 142)
        Me.GridBoxC6.Name = "GridBoxC6"
        Me.GridBoxC6.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxC6.TabIndex = 33
        Me.GridBoxC6.Text = "0 %"
        '
        'GridBoxC7
        '
        Me.GridBoxC7.Enabled = False
        Me.GridBoxC7.Location = New System.Drawing.Point(455, 142)
        Me.GridBoxC7.Name = "GridBoxC7"
        Me.GridBoxC7.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxC7.TabIndex = 34
        Me.GridBoxC7.Text = "0 %"
        '
        'GridBoxC8
        '
        Me.GridBoxC8.Enabled = False
        Me.GridBoxC8.Location = New System.Drawing.Point(515, 142)
        Me.GridBoxC8.Name = "GridBoxC8"
        Me.GridBoxC8.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxC8.TabIndex = 35
        Me.GridBoxC8.Text = "0 %"
        '
        'Sensor4Label2
        '
        Me.Sensor4Label2.Enabled = False
        Me.Sensor4Label2.Location = New System.Drawing.Point(15, 175)
        Me.Sensor4Label2.Name = "Sensor4Label2"
        Me.Sensor4Label2.Size = New System.Drawing.Size(75, 15)
        Me.Sensor4Label2.TabIndex = 36
        Me.Sensor4Label2.Text = "Sensor 4"
        '
        'GridBoxD1
        '
        Me.GridBoxD1.Enabled = False
        Me.GridBoxD1.Location = New System.Drawing.Point(95, 172)
        Me.GridBoxD1.Name = "GridBoxD1"
        Me.GridBoxD1.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxD1.TabIndex = 37
        Me.GridBoxD1.Text = "0 %"
        '
        'GridBoxD2
        '
        Me.GridBoxD2.Enabled = False
        Me.GridBoxD2.Location = New System.Drawing.Point(155, 172)
        Me.GridBoxD2.Name = "GridBoxD2"
        Me.GridBoxD2.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxD2.TabIndex = 38
        Me.GridBoxD2.Text = "0 %"
        '
        'GridBoxD3
        '
        Me.GridBoxD3.Enabled = False
        Me.GridBoxD3.Location = New System.Drawing.Point(215, 172)
        Me.GridBoxD3.Name = "GridBoxD3"
        Me.GridBoxD3.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxD3.TabIndex = 39
        Me.GridBoxD3.Text = "0 %"
        '
        'GridBoxD4
        '
        Me.GridBoxD4.Enabled = False
        Me.GridBoxD4.Location = New System.Drawing.Point(275, 172)
        Me.GridBoxD4.Name = "GridBoxD4"
        Me.GridBoxD4.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxD4.TabIndex = 40
        Me.GridBoxD4.Text = "0 %"
        '
        'GridBoxD5
        '
        Me.GridBoxD5.Enabled = False
        Me.GridBoxD5.Location = New System.Drawing.Point(335, 172)
        Me.GridBoxD5.Name = "GridBoxD5"
        Me.GridBoxD5.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxD5.TabIndex = 41
        Me.GridBoxD5.Text = "0 %"
        '
        'GridBoxD6
        '
        Me.GridBoxD6.Enabled = False
        Me.GridBoxD6.Location = New System.Drawing.Point(395, 172)
        Me.GridBoxD6.Name = "GridBoxD6"
        Me.GridBoxD6.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxD6.TabIndex = 42
        Me.GridBoxD6.Text = "0 %"
        '
        'GridBoxD7
        '
        Me.GridBoxD7.Enabled = False
        Me.GridBoxD7.Location = New System.Drawing.Point(455, 172)
        Me.GridBoxD7.Name = "GridBoxD7"
        Me.GridBoxD7.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxD7.TabIndex = 43
        Me.GridBoxD7.Text = "0 %"
        '
        'GridBoxD8
        '
        Me.GridBoxD8.Enabled = False
        Me.GridBoxD8.Location = New System.Drawing.Point(515, 172)
        Me.GridBoxD8.Name = "GridBoxD8"
        Me.GridBoxD8.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxD8.TabIndex = 44
        Me.GridBoxD8.Text = "0 %"
        '
        'Sensor5Label2
        '
        Me.Sensor5Label2.Enabled = False
        Me.Sensor5Label2.Location = New System.Drawing.Point(15, 205)
        Me.Sensor5Label2.Name = "Sensor5Label2"
        Me.Sensor5Label2.Size = New System.Drawing.Size(75, 15)
        Me.Sensor5Label2.TabIndex = 45
        Me.Sensor5Label2.Text = "Sensor 5"
        '
        'GridBoxE1
        '
        Me.GridBoxE1.Enabled = False
        Me.GridBoxE1.Location = New System.Drawing.Point(95, 202)
        Me.GridBoxE1.Name = "GridBoxE1"
        Me.GridBoxE1.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxE1.TabIndex = 46
        Me.GridBoxE1.Text = "0 %"
        '
        'GridBoxE2
        '
        Me.GridBoxE2.Enabled = False
        Me.GridBoxE2.Location = New System.Drawing.Point(155, 202)
        Me.GridBoxE2.Name = "GridBoxE2"
        Me.GridBoxE2.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxE2.TabIndex = 47
        Me.GridBoxE2.Text = "0 %"
        '
        'GridBoxE3
        '
        Me.GridBoxE3.Enabled = False
        Me.GridBoxE3.Location = New System.Drawing.Point(215, 202)
        Me.GridBoxE3.Name = "GridBoxE3"
        Me.GridBoxE3.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxE3.TabIndex = 48
        Me.GridBoxE3.Text = "0 %"
        '
        'GridBoxE4
        '
        Me.GridBoxE4.Enabled = False
        Me.GridBoxE4.Location = New System.Drawing.Point(275, 202)
        Me.GridBoxE4.Name = "GridBoxE4"
        Me.GridBoxE4.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxE4.TabIndex = 49
        Me.GridBoxE4.Text = "0 %"
        '
        'GridBoxE5
        '
        Me.GridBoxE5.Enabled = False
        Me.GridBoxE5.Location = New System.Drawing.Point(335, 202)
        Me.GridBoxE5.Name = "GridBoxE5"
        Me.GridBoxE5.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxE5.TabIndex = 50
        Me.GridBoxE5.Text = "0 %"
        '
        'GridBoxE6
        '
        Me.GridBoxE6.Enabled = False
        Me.GridBoxE6.Location = New System.Drawing.Point(395, 202)
        Me.GridBoxE6.Name = "GridBoxE6"
        Me.GridBoxE6.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxE6.TabIndex = 51
        Me.GridBoxE6.Text = "0 %"
        '
        'GridBoxE7
        '
        Me.GridBoxE7.Enabled = False
        Me.GridBoxE7.Location = New System.Drawing.Point(455, 202)
        Me.GridBoxE7.Name = "GridBoxE7"
        Me.GridBoxE7.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxE7.TabIndex = 52
        Me.GridBoxE7.Text = "0 %"
        '
        'GridBoxE8
        '
        Me.GridBoxE8.Enabled = False
        Me.GridBoxE8.Location = New System.Drawing.Point(515, 202)
        Me.GridBoxE8.Name = "GridBoxE8"
        Me.GridBoxE8.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxE8.TabIndex = 53
        Me.GridBoxE8.Text = "0 %"
        '
        'Sensor6Label2
        '
        Me.Sensor6Label2.Enabled = False
        Me.Sensor6Label2.Location = New System.Drawing.Point(15, 235)
        Me.Sensor6Label2.Name = "Sensor6Label2"
        Me.Sensor6Label2.Size = New System.Drawing.Size(75, 15)
        Me.Sensor6Label2.TabIndex = 54
        Me.Sensor6Label2.Text = "Sensor 6"
        '
        'GridBoxF1
        '
        Me.GridBoxF1.Enabled = False
        Me.GridBoxF1.Location = New System.Drawing.Point(95, 232)
        Me.GridBoxF1.Name = "GridBoxF1"
        Me.GridBoxF1.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxF1.TabIndex = 55
        Me.GridBoxF1.Text = "0 %"
        '
        'GridBoxF2
        '
        Me.GridBoxF2.Enabled = False
        Me.GridBoxF2.Location = New System.Drawing.Point(155, 232)
        Me.GridBoxF2.Name = "GridBoxF2"
        Me.GridBoxF2.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxF2.TabIndex = 56
        Me.GridBoxF2.Text = "0 %"
        '
        'GridBoxF3
        '
        Me.GridBoxF3.Enabled = False
        Me.GridBoxF3.Location = New System.Drawing.Point(215, 232)
        Me.GridBoxF3.Name = "GridBoxF3"
        Me.GridBoxF3.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxF3.TabIndex = 57
        Me.GridBoxF3.Text = "0 %"
        '
        'GridBoxF4
        '
        Me.GridBoxF4.Enabled = False
        Me.GridBoxF4.Location = New System.Drawing.Point(275, 232)
        Me.GridBoxF4.Name = "GridBoxF4"
        Me.GridBoxF4.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxF4.TabIndex = 58
        Me.GridBoxF4.Text = "0 %"
        '
        'GridboxF5
        '
        Me.GridboxF5.Enabled = False
        Me.GridboxF5.Location = New System.Drawing.Point(335, 232)
        Me.GridboxF5.Name = "GridboxF5"
        Me.GridboxF5.Size = New System.Drawing.Size(55, 20)
        Me.GridboxF5.TabIndex = 59
        Me.GridboxF5.Text = "0 %"
        '
        'GridBoxF6
        '
        Me.GridBoxF6.Enabled = False
        Me.GridBoxF6.Location = New System.Drawing.Point(395, 232)
        Me.GridBoxF6.Name = "GridBoxF6"
        Me.GridBoxF6.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxF6.TabIndex = 60
        Me.GridBoxF6.Text = "0 %"
        '
        'GridBoxF7
        '
        Me.GridBoxF7.Enabled = False
        Me.GridBoxF7.Location = New System.Drawing.Point(455, 232)
        Me.GridBoxF7.Name = "GridBoxF7"
        Me.GridBoxF7.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxF7.TabIndex = 61
        Me.GridBoxF7.Text = "0 %"
        '
        'GridBoxF8
        '
        Me.GridBoxF8.Enabled = False
        Me.GridBoxF8.Location = New System.Drawing.Point(515, 232)
        Me.GridBoxF8.Name = "GridBoxF8"
        Me.GridBoxF8.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxF8.TabIndex = 62
        Me.GridBoxF8.Text = "0 %"
        '
        'Sensor7Label2
        '
        Me.Sensor7Label2.Enabled = False
        Me.Sensor7Label2.Location = New System.Drawing.Point(15, 265)
        Me.Sensor7Label2.Name = "Sensor7Label2"
        Me.Sensor7Label2.Size = New System.Drawing.Size(75, 15)
        Me.Sensor7Label2.TabIndex = 63
        Me.Sensor7Label2.Text = "Sensor 7"
        '
        'GridBoxG1
        '
        Me.GridBoxG1.Enabled = False
        Me.GridBoxG1.Location = New System.Drawing.Point(95, 262)
        Me.GridBoxG1.Name = "GridBoxG1"
        Me.GridBoxG1.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxG1.TabIndex = 64
        Me.GridBoxG1.Text = "0 %"
        '
        'GridBoxG2
        '
        Me.GridBoxG2.Enabled = False
        Me.GridBoxG2.Location = New System.Drawing.Point(155, 262)
        Me.GridBoxG2.Name = "GridBoxG2"
        Me.GridBoxG2.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxG2.TabIndex = 65
        Me.GridBoxG2.Text = "0 %"
        '
        'GridBoxG3
        '
        Me.GridBoxG3.Enabled = False
        Me.GridBoxG3.Location = New System.Drawing.Point(215, 262)
        Me.GridBoxG3.Name = "GridBoxG3"
        Me.GridBoxG3.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxG3.TabIndex = 66
        Me.GridBoxG3.Text = "0 %"
        '
        'GridBoxG4
        '
        Me.GridBoxG4.Enabled = False
        Me.GridBoxG4.Location = New System.Drawing.Point(275, 262)
        Me.GridBoxG4.Name = "GridBoxG4"
        Me.GridBoxG4.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxG4.TabIndex = 67
        Me.GridBoxG4.Text = "0 %"
        '
        'GridBoxG5
        '
        Me.GridBoxG5.Enabled = False
        Me.GridBoxG5.Location = New System.Drawing.Point(335, 262)
        Me.GridBoxG5.Name = "GridBoxG5"
        Me.GridBoxG5.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxG5.TabIndex = 68
        Me.GridBoxG5.Text = "0 %"
        '
        'GridBoxG6
        '
        Me.GridBoxG6.Enabled = False
        Me.GridBoxG6.Location = New System.Drawing.Point(395, 262)
        Me.GridBoxG6.Name = "GridBoxG6"
        Me.GridBoxG6.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxG6.TabIndex = 69
        Me.GridBoxG6.Text = "0 %"
        '
        'GridBoxG7
        '
        Me.GridBoxG7.Enabled = False
        Me.GridBoxG7.Location = New System.Drawing.Point(455, 262)
        Me.GridBoxG7.Name = "GridBoxG7"
        Me.GridBoxG7.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxG7.TabIndex = 70
        Me.GridBoxG7.Text = "0 %"
        '
        'GridBoxG8
        '
        Me.GridBoxG8.Enabled = False
        Me.GridBoxG8.Location = New System.Drawing.Point(515, 262)
        Me.GridBoxG8.Name = "GridBoxG8"
        Me.GridBoxG8.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxG8.TabIndex = 71
        Me.GridBoxG8.Text = "0 %"
        '
        'Sensor8Label2
        '
        Me.Sensor8Label2.Enabled = False
        Me.Sensor8Label2.Location = New System.Drawing.Point(15, 295)
        Me.Sensor8Label2.Name = "Sensor8Label2"
        Me.Sensor8Label2.Size = New System.Drawing.Size(75, 15)
        Me.Sensor8Label2.TabIndex = 72
        Me.Sensor8Label2.Text = "Sensor 8"
        '
        'GridBoxH1
        '
        Me.GridBoxH1.Enabled = False
        Me.GridBoxH1.Location = New System.Drawing.Point(95, 292)
        Me.GridBoxH1.Name = "GridBoxH1"
        Me.GridBoxH1.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxH1.TabIndex = 73
        Me.GridBoxH1.Text = "0 %"
        '
        'GridBoxH2
        '
        Me.GridBoxH2.Enabled = False
        Me.GridBoxH2.Location = New System.Drawing.Point(155, 292)
        Me.GridBoxH2.Name = "GridBoxH2"
        Me.GridBoxH2.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxH2.TabIndex = 74
        Me.GridBoxH2.Text = "0 %"
        '
        'GridBoxH3
        '
        Me.GridBoxH3.Enabled = False
        Me.GridBoxH3.Location = New System.Drawing.Point(215, 292)
        Me.GridBoxH3.Name = "GridBoxH3"
        Me.GridBoxH3.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxH3.TabIndex = 75
        Me.GridBoxH3.Text = "0 %"
        '
        'GridboxH4
        '
        Me.GridboxH4.Enabled = False
        Me.GridboxH4.Location = New System.Drawing.Point(275, 292)
        Me.GridboxH4.Name = "GridboxH4"
        Me.GridboxH4.Size = New System.Drawing.Size(55, 20)
        Me.GridboxH4.TabIndex = 76
        Me.GridboxH4.Text = "0 %"
        '
        'GridBoxH5
        '
        Me.GridBoxH5.Enabled = False
        Me.GridBoxH5.Location = New System.Drawing.Point(335, 292)
        Me.GridBoxH5.Name = "GridBoxH5"
        Me.GridBoxH5.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxH5.TabIndex = 77
        Me.GridBoxH5.Text = "0 %"
        '
        'GridBoxH6
        '
        Me.GridBoxH6.Enabled = False
        Me.GridBoxH6.Location = New System.Drawing.Point(395, 292)
        Me.GridBoxH6.Name = "GridBoxH6"
        Me.GridBoxH6.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxH6.TabIndex = 78
        Me.GridBoxH6.Text = "0 %"
        '
        'GridBoxH7
        '
        Me.GridBoxH7.Enabled = False
        Me.GridBoxH7.Location = New System.Drawing.Point(455, 292)
        Me.GridBoxH7.Name = "GridBoxH7"
        Me.GridBoxH7.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxH7.TabIndex = 79
        Me.GridBoxH7.Text = "0 %"
        '
        'GridBoxH8
        '
        Me.GridBoxH8.Enabled = False
        Me.GridBoxH8.Location = New System.Drawing.Point(515, 292)
        Me.GridBoxH8.Name = "GridBoxH8"
        Me.GridBoxH8.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxH8.TabIndex = 80
        Me.GridBoxH8.Text = "0 %"
        '
        'Sensor9Label2
        '
        Me.Sensor9Label2.Enabled = False
        Me.Sensor9Label2.Location = New System.Drawing.Point(15, 325)
        Me.Sensor9Label2.Name = "Sensor9Label2"
        Me.Sensor9Label2.Size = New System.Drawing.Size(75, 15)
        Me.Sensor9Label2.TabIndex = 81
        Me.Sensor9Label2.Text = "Sensor 9"
        '
        'GridBoxI1
        '
        Me.GridBoxI1.Enabled = False
        Me.GridBoxI1.Location = New System.Drawing.Point(95, 322)
        Me.GridBoxI1.Name = "GridBoxI1"
        Me.GridBoxI1.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxI1.TabIndex = 82
        Me.GridBoxI1.Text = "0 %"
        '
        'GridBoxI2
        '
        Me.GridBoxI2.Enabled = False
        Me.GridBoxI2.Location = New System.Drawing.Point(155, 322)
        Me.GridBoxI2.Name = "GridBoxI2"
        Me.GridBoxI2.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxI2.TabIndex = 83
        Me.GridBoxI2.Text = "0 %"
        '
        'GridBoxI3
        '
        Me.GridBoxI3.Enabled = False
        Me.GridBoxI3.Location = New System.Drawing.Point(215, 322)
        Me.GridBoxI3.Name = "GridBoxI3"
        Me.GridBoxI3.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxI3.TabIndex = 84
        Me.GridBoxI3.Text = "0 %"
        '
        'GridBoxI4
        '
        Me.GridBoxI4.Enabled = False
        Me.GridBoxI4.Location = New System.Drawing.Point(275, 322)
        Me.GridBoxI4.Name = "GridBoxI4"
        Me.GridBoxI4.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxI4.TabIndex = 85
        Me.GridBoxI4.Text = "0 %"
        '
        'GridBoxI5
        '
        Me.GridBoxI5.Enabled = False
        Me.GridBoxI5.Location = New System.Drawing.Point(335, 322)
        Me.GridBoxI5.Name = "GridBoxI5"
        Me.GridBoxI5.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxI5.TabIndex = 86
        Me.GridBoxI5.Text = "0 %"
        '
        'GridBoxI6
        '
        Me.GridBoxI6.Enabled = False
        Me.GridBoxI6.Location = New System.Drawing.Point(395, 322)
        Me.GridBoxI6.Name = "GridBoxI6"
        Me.GridBoxI6.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxI6.TabIndex = 87
        Me.GridBoxI6.Text = "0 %"
        '
        'GridBoxI7
        '
        Me.GridBoxI7.Enabled = False
        Me.GridBoxI7.Location = New System.Drawing.Point(455, 322)
        Me.GridBoxI7.Name = "GridBoxI7"
        Me.GridBoxI7.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxI7.TabIndex = 88
        Me.GridBoxI7.Text = "0 %"
        '
        'GridBoxI8
        '
        Me.GridBoxI8.Enabled = False
        Me.GridBoxI8.Location = New System.Drawing.Point(515, 322)
        Me.GridBoxI8.Name = "GridBoxI8"
        Me.GridBoxI8.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxI8.TabIndex = 89
        Me.GridBoxI8.Text = "0 %"
        '
        'Sensor10Label2
        '
        Me.Sensor10Label2.Enabled = False
        Me.Sensor10Label2.Location = New System.Drawing.Point(15, 355)
        Me.Sensor10Label2.Name = "Sensor10Label2"
        Me.Sensor10Label2.Size = New System.Drawing.Size(75, 15)
        Me.Sensor10Label2.TabIndex = 90
        Me.Sensor10Label2.Text = "Sensor 10"
        '
        'GridBoxJ1
        '
        Me.GridBoxJ1.Enabled = False
        Me.GridBoxJ1.Location = New System.Drawing.Point(95, 352)
        Me.GridBoxJ1.Name = "GridBoxJ1"
        Me.GridBoxJ1.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxJ1.TabIndex = 91
        Me.GridBoxJ1.Text = "0 %"
        '
        'GridBoxJ2
        '
        Me.GridBoxJ2.Enabled = False
        Me.GridBoxJ2.Location = New System.Drawing.Point(155, 352)
        Me.GridBoxJ2.Name = "GridBoxJ2"
        Me.GridBoxJ2.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxJ2.TabIndex = 92
        Me.GridBoxJ2.Text = "0 %"
        '
        'GridBoxJ3
        '
        Me.GridBoxJ3.Enabled = False
        Me.GridBoxJ3.Location = New System.Drawing.Point(215, 352)
        Me.GridBoxJ3.Name = "GridBoxJ3"
        Me.GridBoxJ3.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxJ3.TabIndex = 93
        Me.GridBoxJ3.Text = "0 %"
        '
        'GridBoxJ4
        '
        Me.GridBoxJ4.Enabled = False
        Me.GridBoxJ4.Location = New System.Drawing.Point(275, 352)
        Me.GridBoxJ4.Name = "GridBoxJ4"
        Me.GridBoxJ4.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxJ4.TabIndex = 94
        Me.GridBoxJ4.Text = "0 %"
        '
        'GridBoxJ5
        '
        Me.GridBoxJ5.Enabled = False
        Me.GridBoxJ5.Location = New System.Drawing.Point(335, 352)
        Me.GridBoxJ5.Name = "GridBoxJ5"
        Me.GridBoxJ5.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxJ5.TabIndex = 95
        Me.GridBoxJ5.Text = "0 %"
        '
        'GridBoxJ6
        '
        Me.GridBoxJ6.Enabled = False
        Me.GridBoxJ6.Location = New System.Drawing.Point(395, 352)
        Me.GridBoxJ6.Name = "GridBoxJ6"
        Me.GridBoxJ6.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxJ6.TabIndex = 96
        Me.GridBoxJ6.Text = "0 %"
        '
        'GridBoxJ7
        '
        Me.GridBoxJ7.Enabled = False
        Me.GridBoxJ7.Location = New System.Drawing.Point(455, 352)
        Me.GridBoxJ7.Name = "GridBoxJ7"
        Me.GridBoxJ7.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxJ7.TabIndex = 97
        Me.GridBoxJ7.Text = "0 %"
        '
        'GridBoxJ8
        '
        Me.GridBoxJ8.Enabled = False
        Me.GridBoxJ8.Location = New System.Drawing.Point(515, 352)
        Me.GridBoxJ8.Name = "GridBoxJ8"
        Me.GridBoxJ8.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxJ8.TabIndex = 98
        Me.GridBoxJ8.Text = "0 %"
        '
        'Sensor11Label2
        '
        Me.Sensor11Label2.Enabled = False
        Me.Sensor11Label2.Location = New System.Drawing.Point(15, 385)
        Me.Sensor11Label2.Name = "Sensor11Label2"
        Me.Sensor11Label2.Size = New System.Drawing.Size(75, 15)
        Me.Sensor11Label2.TabIndex = 99
        Me.Sensor11Label2.Text = "Sensor 11"
        '
        'GridBoxK1
        '
        Me.GridBoxK1.Enabled = False
        Me.GridBoxK1.Location = New System.Drawing.Point(95, 382)
        Me.GridBoxK1.Name = "GridBoxK1"
        Me.GridBoxK1.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxK1.TabIndex = 100
        Me.GridBoxK1.Text = "0 %"
        '
        'GridBoxK2
        '
        Me.GridBoxK2.Enabled = False
        Me.GridBoxK2.Location = New System.Drawing.Point(155, 382)
        Me.GridBoxK2.Name = "GridBoxK2"
        Me.GridBoxK2.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxK2.TabIndex = 101
        Me.GridBoxK2.Text = "0 %"
        '
        'GridBoxK3
        '
        Me.GridBoxK3.Enabled = False
        Me.GridBoxK3.Location = New System.Drawing.Point(215, 382)
        Me.GridBoxK3.Name = "GridBoxK3"
        Me.GridBoxK3.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxK3.TabIndex = 102
        Me.GridBoxK3.Text = "0 %"
        '
        'GridBoxK4
        '
        Me.GridBoxK4.Enabled = False
        Me.GridBoxK4.Location = New System.Drawing.Point(275, 382)
        Me.GridBoxK4.Name = "GridBoxK4"
        Me.GridBoxK4.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxK4.TabIndex = 103
        Me.GridBoxK4.Text = "0 %"
        '
        'GridBoxK5
        '
        Me.GridBoxK5.Enabled = False
        Me.GridBoxK5.Location = New System.Drawing.Point(335, 382)
        Me.GridBoxK5.Name = "GridBoxK5"
        Me.GridBoxK5.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxK5.TabIndex = 104
        Me.GridBoxK5.Text = "0 %"
        '
        'GridBoxK6
        '
        Me.GridBoxK6.Enabled = False
        Me.GridBoxK6.Location = New System.Drawing.Point(395, 382)
        Me.GridBoxK6.Name = "GridBoxK6"
        Me.GridBoxK6.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxK6.TabIndex = 105
        Me.GridBoxK6.Text = "0 %"
        '
        'GridBoxK7
        '
        Me.GridBoxK7.Enabled = False
        Me.GridBoxK7.Location = New System.Drawing.Point(455, 382)
        Me.GridBoxK7.Name = "GridBoxK7"
        Me.GridBoxK7.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxK7.TabIndex = 106
        Me.GridBoxK7.Text = "0 %"
        '
        'GridBoxK8
        '
        Me.GridBoxK8.Enabled = False
        Me.GridBoxK8.Location = New System.Drawing.Point(515, 382)
        Me.GridBoxK8.Name = "GridBoxK8"
        Me.GridBoxK8.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxK8.TabIndex = 107
        Me.GridBoxK8.Text = "0 %"
        '
        'Sensor12Label2
        '
        Me.Sensor12Label2.Enabled = False
        Me.Sensor12Label2.Location = New System.Drawing.Point(15, 415)
        Me.Sensor12Label2.Name = "Sensor12Label2"
        Me.Sensor12Label2.Size = New System.Drawing.Size(75, 15)
        Me.Sensor12Label2.TabIndex = 108
        Me.Sensor12Label2.Text = "Sensor 12"
        '
        'GridBoxL1
        '
        Me.GridBoxL1.Enabled = False
        Me.GridBoxL1.Location = New System.Drawing.Point(95, 412)
        Me.GridBoxL1.Name = "GridBoxL1"
        Me.GridBoxL1.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxL1.TabIndex = 109
        Me.GridBoxL1.Text = "0 %"
        '
        'GridBoxL2
        '
        Me.GridBoxL2.Enabled = False
        Me.GridBoxL2.Location = New System.Drawing.Point(155, 412)
        Me.GridBoxL2.Name = "GridBoxL2"
        Me.GridBoxL2.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxL2.TabIndex = 110
        Me.GridBoxL2.Text = "0 %"
        '
        'GridBoxL3
        '
        Me.GridBoxL3.Enabled = False
        Me.GridBoxL3.Location = New System.Drawing.Point(215, 412)
        Me.GridBoxL3.Name = "GridBoxL3"
        Me.GridBoxL3.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxL3.TabIndex = 111
        Me.GridBoxL3.Text = "0 %"
        '
        'GridBoxL4
        '
        Me.GridBoxL4.Enabled = False
        Me.GridBoxL4.Location = New System.Drawing.Point(275, 412)
        Me.GridBoxL4.Name = "GridBoxL4"
        Me.GridBoxL4.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxL4.TabIndex = 112
        Me.GridBoxL4.Text = "0 %"
        '
        'GridBoxL5
        '
        Me.GridBoxL5.Enabled = False
        Me.GridBoxL5.Location = New System.Drawing.Point(335, 412)
        Me.GridBoxL5.Name = "GridBoxL5"
        Me.GridBoxL5.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxL5.TabIndex = 113
        Me.GridBoxL5.Text = "0 %"
        '
        'GridBoxL6
        '
        Me.GridBoxL6.Enabled = False
        Me.GridBoxL6.Location = New System.Drawing.Point(395, 412)
        Me.GridBoxL6.Name = "GridBoxL6"
        Me.GridBoxL6.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxL6.TabIndex = 114
        Me.GridBoxL6.Text = "0 %"
        '
        'GridBoxL7
        '
        Me.GridBoxL7.Enabled = False
        Me.GridBoxL7.Location = New System.Drawing.Point(455, 412)
        Me.GridBoxL7.Name = "GridBoxL7"
        Me.GridBoxL7.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxL7.TabIndex = 115
        Me.GridBoxL7.Text = "0 %"
        '
        'GridBoxL8
        '
        Me.GridBoxL8.Enabled = False
        Me.GridBoxL8.Location = New System.Drawing.Point(515, 412)
        Me.GridBoxL8.Name = "GridBoxL8"
        Me.GridBoxL8.Size = New System.Drawing.Size(55, 20)
        Me.GridBoxL8.TabIndex = 116
        Me.GridBoxL8.Text = "0 %"
        '
        'pnlGainTune
        '
        Me.pnlGainTune.Controls.Add(Me.Panel8)
        Me.pnlGainTune.Controls.Add(Me.Label98)
        Me.pnlGainTune.Controls.Add(Me.TestGains)
        Me.pnlGainTune.Controls.Add(Me.ProgressBar2)
        Me.pnlGainTune.Controls.Add(Me.Label95)
        Me.pnlGainTune.Controls.Add(Me.TOverMax)
        Me.pnlGainTune.Controls.Add(Me.Label19)
        Me.pnlGainTune.Controls.Add(Me.Label96)
        Me.pnlGainTune.Controls.Add(Me.POverMax)
        Me.pnlGainTune.Controls.Add(Me.Label20)
        Me.pnlGainTune.Controls.Add(Me.Label18)
        Me.pnlGainTune.Controls.Add(Me.Gain11)
        Me.pnlGainTune.Controls.Add(Me.Gain12)
        Me.pnlGainTune.Controls.Add(Me.Gain13)
        Me.pnlGainTune.Controls.Add(Me.Gain14)
        Me.pnlGainTune.Controls.Add(Me.Gain21)
        Me.pnlGainTune.Controls.Add(Me.Gain22)
        Me.pnlGainTune.Controls.Add(Me.Gain23)
        Me.pnlGainTune.Controls.Add(Me.Gain24)
        Me.pnlGainTune.Controls.Add(Me.Gain31)
        Me.pnlGainTune.Controls.Add(Me.Gain32)
        Me.pnlGainTune.Controls.Add(Me.Gain33)
        Me.pnlGainTune.Controls.Add(Me.Gain34)
        Me.pnlGainTune.Controls.Add(Me.Gain41)
        Me.pnlGainTune.Controls.Add(Me.Gain42)
        Me.pnlGainTune.Controls.Add(Me.Gain43)
        Me.pnlGainTune.Controls.Add(Me.Gain44)
        Me.pnlGainTune.Controls.Add(Me.Label87)
        Me.pnlGainTune.Controls.Add(Me.Label88)
        Me.pnlGainTune.Controls.Add(Me.Label89)
        Me.pnlGainTune.Controls.Add(Me.Label90)
        Me.pnlGainTune.Controls.Add(Me.Label91)
        Me.pnlGainTune.Controls.Add(Me.Label92)
        Me.pnlGainTune.Controls.Add(Me.Label93)
        Me.pnlGainTune.Controls.Add(Me.Label94)
        Me.pnlGainTune.Controls.Add(Me.GroupBox1)
        Me.pnlGainTune.Location = New System.Drawing.Point(1, 1)
        Me.pnlGainTune.Name = "pnlGainTune"
        Me.pnlGainTune.Size = New System.Drawing.Size(590, 464)
        Me.pnlGainTune.TabIndex = 8
        Me.pnlGainTune.Visible = False
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Label85)
        Me.Panel8.Controls.Add(Me.Label86)
        Me.Panel8.Controls.Add(Me.PictureBox9)
        Me.Panel8.BackColor = System.Drawing.Color.White
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(590, 58)
        Me.Panel8.TabIndex = 0
        '
        'Label85
        '
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(15, 8)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(500, 18)
        Me.Label85.TabIndex = 0
        Me.Label85.Text = "Gain Tuning"
        '
        'Label86
        '
        Me.Label86.Location = New System.Drawing.Point(30, 28)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(495, 28)
        Me.Label86.TabIndex = 1
        Me.Label86.Text = "Pick the P, I and D gains of the CPU sensor from the presets or with the sliders, then test them; Next is enabled after a test."
        '
        'PictureBox9
        '
        Me.PictureBox9.Location = New System.Drawing.Point(532, 5)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox9.TabIndex = 2
        '
        'Label98
        '
        Me.Label98.Location = New System.Drawing.Point(10, 66)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(190, 30)
        Me.Label98.TabIndex = 1
        Me.Label98.Text = "Test the gains under full load:"
        '
        'TestGains
        '
        Me.TestGains.ForeColor = System.Drawing.Color.Green
        Me.TestGains.Location = New System.Drawing.Point(10, 98)
        Me.TestGains.Name = "TestGains"
        Me.TestGains.Size = New System.Drawing.Size(120, 26)
        Me.TestGains.TabIndex = 2
        Me.TestGains.Text = "Test Gains"
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(10, 132)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(190, 14)
        Me.ProgressBar2.TabIndex = 3
        '
        'Label95
        '
        Me.Label95.Location = New System.Drawing.Point(10, 155)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(190, 15)
        Me.Label95.TabIndex = 4
        Me.Label95.Text = "Temperature overshoot:"
        '
        'TOverMax
        '
        Me.TOverMax.Location = New System.Drawing.Point(10, 172)
        Me.TOverMax.Name = "TOverMax"
        Me.TOverMax.ReadOnly = True
        Me.TOverMax.Size = New System.Drawing.Size(50, 20)
        Me.TOverMax.TabIndex = 5
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(65, 175)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(25, 15)
        Me.Label19.TabIndex = 6
        Me.Label19.Text = "°C"
        '
        'Label96
        '
        Me.Label96.Location = New System.Drawing.Point(10, 200)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(190, 15)
        Me.Label96.TabIndex = 7
        Me.Label96.Text = "Duty cycle overshoot:"
        '
        'POverMax
        '
        Me.POverMax.Location = New System.Drawing.Point(10, 217)
        Me.POverMax.Name = "POverMax"
        Me.POverMax.ReadOnly = True
        Me.POverMax.Size = New System.Drawing.Size(50, 20)
        Me.POverMax.TabIndex = 8
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(65, 220)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(25, 15)
        Me.Label20.TabIndex = 9
        Me.Label20.Text = "%"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(245, 66)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(190, 15)
        Me.Label18.TabIndex = 10
        Me.Label18.Text = "Presets"
        '
        'Gain11
        '
        Me.Gain11.Location = New System.Drawing.Point(250, 92)
        Me.Gain11.Name = "Gain11"
        Me.Gain11.Size = New System.Drawing.Size(15, 14)
        Me.Gain11.TabIndex = 11
        '
        'Gain12
        '
        Me.Gain12.Location = New System.Drawing.Point(300, 92)
        Me.Gain12.Name = "Gain12"
        Me.Gain12.Size = New System.Drawing.Size(15, 14)
        Me.Gain12.TabIndex = 12
        '
        'Gain13
        '
        Me.Gain13.Location = New System.Drawing.Point(350, 92)
        Me.Gain13.Name = "Gain13"
        Me.Gain13.Size = New System.Drawing.Size(15, 14)
        Me.Gain13.TabIndex = 13
        '
        'Gain14
        '
        Me.Gain14.Location = New System.Drawing.Point(400, 92)
        Me.Gain14.Name = "Gain14"
        Me.Gain14.Size = New System.Drawing.Size(15, 14)
        Me.Gain14.TabIndex = 14
        '
        'Gain21
        '
        Me.Gain21.Location = New System.Drawing.Point(250, 132)
        Me.Gain21.Name = "Gain21"
        Me.Gain21.Size = New System.Drawing.Size(15, 14)
        Me.Gain21.TabIndex = 15
        '
        'Gain22
        '
        Me.Gain22.Location = New System.Drawing.Point(300, 132)
        Me.Gain22.Name = "Gain22"
        Me.Gain22.Size = New System.Drawing.Size(15, 14)
        Me.Gain22.TabIndex = 16
        '
        'Gain23
        '
        Me.Gain23.Location = New System.Drawing.Point(350, 132)
        Me.Gain23.Name = "Gain23"
        Me.Gain23.Size = New System.Drawing.Size(15, 14)
        Me.Gain23.TabIndex = 17
        '
        'Gain24
        '
        Me.Gain24.Location = New System.Drawing.Point(400, 132)
        Me.Gain24.Name = "Gain24"
        Me.Gain24.Size = New System.Drawing.Size(15, 14)
        Me.Gain24.TabIndex = 18
        '
        'Gain31
        '
        Me.Gain31.Location = New System.Drawing.Point(250, 172)
        Me.Gain31.Name = "Gain31"
        Me.Gain31.Size = New System.Drawing.Size(15, 14)
        Me.Gain31.TabIndex = 19
        '
        'Gain32
        '
        Me.Gain32.Location = New System.Drawing.Point(300, 172)
        Me.Gain32.Name = "Gain32"
        Me.Gain32.Size = New System.Drawing.Size(15, 14)
        Me.Gain32.TabIndex = 20
        '
        'Gain33
        '
        Me.Gain33.Location = New System.Drawing.Point(350, 172)
        Me.Gain33.Name = "Gain33"
        Me.Gain33.Size = New System.Drawing.Size(15, 14)
        Me.Gain33.TabIndex = 21
        '
        'Gain34
        '
        Me.Gain34.Location = New System.Drawing.Point(400, 172)
        Me.Gain34.Name = "Gain34"
        Me.Gain34.Size = New System.Drawing.Size(15, 14)
        Me.Gain34.TabIndex = 22
        '
        'Gain41
        '
        Me.Gain41.Location = New System.Drawing.Point(250, 212)
        Me.Gain41.Name = "Gain41"
        Me.Gain41.Size = New System.Drawing.Size(15, 14)
        Me.Gain41.TabIndex = 23
        '
        'Gain42
        '
        Me.Gain42.Location = New System.Drawing.Point(300, 212)
        Me.Gain42.Name = "Gain42"
        Me.Gain42.Size = New System.Drawing.Size(15, 14)
        Me.Gain42.TabIndex = 24
        '
        'Gain43
        '
        Me.Gain43.Location = New System.Drawing.Point(350, 212)
        Me.Gain43.Name = "Gain43"
        Me.Gain43.Size = New System.Drawing.Size(15, 14)
        Me.Gain43.TabIndex = 25
        '
        'Gain44
        '
        Me.Gain44.Location = New System.Drawing.Point(400, 212)
        Me.Gain44.Name = "Gain44"
        Me.Gain44.Size = New System.Drawing.Size(15, 14)
        Me.Gain44.TabIndex = 26
        '
        'Label87
        '
        Me.Label87.Location = New System.Drawing.Point(440, 92)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(140, 15)
        Me.Label87.TabIndex = 27
        Me.Label87.Text = "P 2.00, I 10.0"
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(440, 132)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(140, 15)
        Me.Label88.TabIndex = 28
        Me.Label88.Text = "P 1.50, I 7.50"
        '
        'Label89
        '
        Me.Label89.Location = New System.Drawing.Point(440, 172)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(140, 15)
        Me.Label89.TabIndex = 29
        Me.Label89.Text = "P 1.00, I 5.00"
        '
        'Label90
        '
        Me.Label90.Location = New System.Drawing.Point(440, 212)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(140, 15)
        Me.Label90.TabIndex = 30
        Me.Label90.Text = "P 0.67, I 3.33"
        '
        'Label91
        '
        Me.Label91.Location = New System.Drawing.Point(233, 248)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(50, 15)
        Me.Label91.TabIndex = 31
        Me.Label91.Text = "D/P 133"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label92
        '
        Me.Label92.Location = New System.Drawing.Point(283, 248)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(50, 15)
        Me.Label92.TabIndex = 32
        Me.Label92.Text = "D/P 200"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label93
        '
        Me.Label93.Location = New System.Drawing.Point(333, 248)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(50, 15)
        Me.Label93.TabIndex = 33
        Me.Label93.Text = "D/P 300"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label94
        '
        Me.Label94.Location = New System.Drawing.Point(383, 248)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(50, 15)
        Me.Label94.TabIndex = 34
        Me.Label94.Text = "D/P 400"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.AdvancedTuning)
        Me.GroupBox1.Controls.Add(Me.Label97)
        Me.GroupBox1.Controls.Add(Me.PLabel)
        Me.GroupBox1.Controls.Add(Me.PLabelLow)
        Me.GroupBox1.Controls.Add(Me.Proportional)
        Me.GroupBox1.Controls.Add(Me.PLabelHigh)
        Me.GroupBox1.Controls.Add(Me.PValue)
        Me.GroupBox1.Controls.Add(Me.ILabel)
        Me.GroupBox1.Controls.Add(Me.ILabelLow)
        Me.GroupBox1.Controls.Add(Me.Integral)
        Me.GroupBox1.Controls.Add(Me.ILabelHigh)
        Me.GroupBox1.Controls.Add(Me.IValue)
        Me.GroupBox1.Controls.Add(Me.DLabel)
        Me.GroupBox1.Controls.Add(Me.DLabelLow)
        Me.GroupBox1.Controls.Add(Me.Derivative)
        Me.GroupBox1.Controls.Add(Me.DLabelHigh)
        Me.GroupBox1.Controls.Add(Me.DValue)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 275)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(570, 182)
        Me.GroupBox1.TabIndex = 35
        Me.GroupBox1.Text = "Custom Gains"
        '
        'AdvancedTuning
        '
        Me.AdvancedTuning.Location = New System.Drawing.Point(12, 20)
        Me.AdvancedTuning.Name = "AdvancedTuning"
        Me.AdvancedTuning.Size = New System.Drawing.Size(260, 20)
        Me.AdvancedTuning.TabIndex = 0
        Me.AdvancedTuning.Text = "Advanced tuning with the sliders"
        '
        'Label97
        '
        Me.Label97.Location = New System.Drawing.Point(280, 23)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(280, 15)
        Me.Label97.TabIndex = 1
        Me.Label97.Text = "A preset is ticked when the gains match it."
        '
        'PLabel
        '
        Me.PLabel.ForeColor = System.Drawing.Color.Gray
        Me.PLabel.Location = New System.Drawing.Point(12, 53)
        Me.PLabel.Name = "PLabel"
        Me.PLabel.Size = New System.Drawing.Size(110, 15)
        Me.PLabel.TabIndex = 2
        Me.PLabel.Text = "Proportional (P)"
        '
        'PLabelLow
        '
        Me.PLabelLow.ForeColor = System.Drawing.Color.Gray
        Me.PLabelLow.Location = New System.Drawing.Point(125, 53)
        Me.PLabelLow.Name = "PLabelLow"
        Me.PLabelLow.Size = New System.Drawing.Size(45, 15)
        Me.PLabelLow.TabIndex = 3
        Me.PLabelLow.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Proportional
        '
        Me.Proportional.Enabled = False
        Me.Proportional.Location = New System.Drawing.Point(175, 45)
        Me.Proportional.Maximum = 300
        Me.Proportional.Minimum = 25
        Me.Proportional.Name = "Proportional"
        Me.Proportional.Size = New System.Drawing.Size(280, 45)
        Me.Proportional.TabIndex = 4
        Me.Proportional.Value = 25
        '
        'PLabelHigh
        '
        Me.PLabelHigh.ForeColor = System.Drawing.Color.Gray
        Me.PLabelHigh.Location = New System.Drawing.Point(460, 53)
        Me.PLabelHigh.Name = "PLabelHigh"
        Me.PLabelHigh.Size = New System.Drawing.Size(45, 15)
        Me.PLabelHigh.TabIndex = 5
        '
        'PValue
        '
        Me.PValue.Enabled = False
        Me.PValue.Location = New System.Drawing.Point(510, 50)
        Me.PValue.Name = "PValue"
        Me.PValue.Size = New System.Drawing.Size(48, 20)
        Me.PValue.TabIndex = 6
        '
        'ILabel
        '
        Me.ILabel.ForeColor = System.Drawing.Color.Gray
        Me.ILabel.Location = New System.Drawing.Point(12, 98)
        Me.ILabel.Name = "ILabel"
        Me.ILabel.Size = New System.Drawing.Size(110, 15)
        Me.ILabel.TabIndex = 7
        Me.ILabel.Text = "Integral (I)"
        '
        'ILabelLow
        '
        Me.ILabelLow.ForeColor = System.Drawing.Color.Gray
        Me.ILabelLow.Location = New System.Drawing.Point(125, 98)
        Me.ILabelLow.Name = "ILabelLow"
        Me.ILabelLow.Size = New System.Drawing.Size(45, 15)
        Me.ILabelLow.TabIndex = 8
        Me.ILabelLow.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Integral
        '
        Me.Integral.Enabled = False
        Me.Integral.Location = New System.Drawing.Point(175, 90)
        Me.Integral.Maximum = 1500
        Me.Integral.Minimum = 150
        Me.Integral.Name = "Integral"
        Me.Integral.Size = New System.Drawing.Size(280, 45)
        Me.Integral.TabIndex = 9
        Me.Integral.Value = 150
        '
        'ILabelHigh
        '
        Me.ILabelHigh.ForeColor = System.Drawing.Color.Gray
        Me.ILabelHigh.Location = New System.Drawing.Point(460, 98)
        Me.ILabelHigh.Name = "ILabelHigh"
        Me.ILabelHigh.Size = New System.Drawing.Size(45, 15)
        Me.ILabelHigh.TabIndex = 10
        '
        'IValue
        '
        Me.IValue.Enabled = False
        Me.IValue.Location = New System.Drawing.Point(510, 95)
        Me.IValue.Name = "IValue"
        Me.IValue.Size = New System.Drawing.Size(48, 20)
        Me.IValue.TabIndex = 11
        '
        'DLabel
        '
        Me.DLabel.ForeColor = System.Drawing.Color.Gray
        Me.DLabel.Location = New System.Drawing.Point(12, 143)
        Me.DLabel.Name = "DLabel"
        Me.DLabel.Size = New System.Drawing.Size(110, 15)
        Me.DLabel.TabIndex = 12
        Me.DLabel.Text = "Derivative (D)"
        '
        'DLabelLow
        '
        Me.DLabelLow.ForeColor = System.Drawing.Color.Gray
        Me.DLabelLow.Location = New System.Drawing.Point(125, 143)
        Me.DLabelLow.Name = "DLabelLow"
        Me.DLabelLow.Size = New System.Drawing.Size(45, 15)
        Me.DLabelLow.TabIndex = 13
        Me.DLabelLow.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Derivative
        '
        Me.Derivative.Enabled = False
        Me.Derivative.Location = New System.Drawing.Point(175, 135)
        Me.Derivative.Maximum = 12000
        Me.Derivative.Minimum = 500
        Me.Derivative.Name = "Derivative"
        Me.Derivative.Size = New System.Drawing.Size(280, 45)
        Me.Derivative.TabIndex = 14
        Me.Derivative.Value = 500
        '
        'DLabelHigh
        '
        Me.DLabelHigh.ForeColor = System.Drawing.Color.Gray
        Me.DLabelHigh.Location = New System.Drawing.Point(460, 143)
        Me.DLabelHigh.Name = "DLabelHigh"
        Me.DLabelHigh.Size = New System.Drawing.Size(45, 15)
        Me.DLabelHigh.TabIndex = 15
        '
        'DValue
        '
        Me.DValue.Enabled = False
        Me.DValue.Location = New System.Drawing.Point(510, 140)
        Me.DValue.Name = "DValue"
        Me.DValue.Size = New System.Drawing.Size(48, 20)
        Me.DValue.TabIndex = 16
        '
        'pnlFinished
        '
        Me.pnlFinished.Controls.Add(Me.PictureBox2)
        Me.pnlFinished.Controls.Add(Me.Label99)
        Me.pnlFinished.Controls.Add(Me.MEUpdate)
        Me.pnlFinished.Controls.Add(Me.INIUpdate)
        Me.pnlFinished.Controls.Add(Me.NewINI)
        Me.pnlFinished.Controls.Add(Me.FinishButton)
        Me.pnlFinished.Location = New System.Drawing.Point(1, 1)
        Me.pnlFinished.Name = "pnlFinished"
        Me.pnlFinished.Size = New System.Drawing.Size(590, 464)
        Me.pnlFinished.TabIndex = 9
        Me.pnlFinished.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(164, 464)
        Me.PictureBox2.TabIndex = 0
        '
        'Label99
        '
        Me.Label99.Location = New System.Drawing.Point(180, 20)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(395, 60)
        Me.Label99.TabIndex = 1
        Me.Label99.Text = "The wizard is complete. Choose where the settings are saved and press Finish; the fans return to automatic control."
        '
        'MEUpdate
        '
        Me.MEUpdate.Location = New System.Drawing.Point(180, 95)
        Me.MEUpdate.Name = "MEUpdate"
        Me.MEUpdate.Size = New System.Drawing.Size(395, 20)
        Me.MEUpdate.TabIndex = 2
        Me.MEUpdate.Text = "Save the settings to QST"
        '
        'INIUpdate
        '
        Me.INIUpdate.Location = New System.Drawing.Point(180, 125)
        Me.INIUpdate.Name = "INIUpdate"
        Me.INIUpdate.Size = New System.Drawing.Size(395, 20)
        Me.INIUpdate.TabIndex = 3
        Me.INIUpdate.Text = "Save the settings to the .ini file"
        '
        'NewINI
        '
        Me.NewINI.Location = New System.Drawing.Point(180, 155)
        Me.NewINI.Name = "NewINI"
        Me.NewINI.Size = New System.Drawing.Size(395, 20)
        Me.NewINI.TabIndex = 4
        Me.NewINI.Text = "Save the settings to a new .ini file"
        '
        'FinishButton
        '
        Me.FinishButton.Location = New System.Drawing.Point(180, 200)
        Me.FinishButton.Name = "FinishButton"
        Me.FinishButton.Size = New System.Drawing.Size(90, 26)
        Me.FinishButton.TabIndex = 5
        Me.FinishButton.Text = "Finish"
        '
        'LineBase
        '
        Me.LineBase.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineBase.Location = New System.Drawing.Point(0, 468)
        Me.LineBase.Name = "LineBase"
        Me.LineBase.Size = New System.Drawing.Size(594, 2)
        Me.LineBase.TabIndex = 10
        '
        'BackButton
        '
        Me.BackButton.Enabled = False
        Me.BackButton.Location = New System.Drawing.Point(400, 476)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Size = New System.Drawing.Size(85, 24)
        Me.BackButton.TabIndex = 11
        Me.BackButton.Text = "< Back"
        '
        'NextButton
        '
        Me.NextButton.Location = New System.Drawing.Point(495, 476)
        Me.NextButton.Name = "NextButton"
        Me.NextButton.Size = New System.Drawing.Size(85, 24)
        Me.NextButton.TabIndex = 12
        Me.NextButton.Text = "Next >"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "INI files (*.ini)|*.ini|All files (*.*)|*.*"
        '
        'frmWizard
        '
        Me.ClientSize = New System.Drawing.Size(594, 506)
        Me.Controls.Add(Me.pnlIntro)
        Me.Controls.Add(Me.pnlStartup)
        Me.Controls.Add(Me.pnlTempSettings)
        Me.Controls.Add(Me.pnlFCSettings)
        Me.Controls.Add(Me.pnlFanSettings)
        Me.Controls.Add(Me.pnlWeighting)
        Me.Controls.Add(Me.pnlWeightCalc)
        Me.Controls.Add(Me.pnlResults)
        Me.Controls.Add(Me.pnlGainTune)
        Me.Controls.Add(Me.pnlFinished)
        Me.Controls.Add(Me.LineBase)
        Me.Controls.Add(Me.BackButton)
        Me.Controls.Add(Me.NextButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmWizard"
        Me.Text = "Fan Tuning Wizard"
        Me.pnlFinished.ResumeLayout(False)
        Me.pnlFinished.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.pnlGainTune.ResumeLayout(False)
        Me.pnlGainTune.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.pnlResults.ResumeLayout(False)
        Me.pnlResults.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.pnlWeightCalc.ResumeLayout(False)
        Me.pnlWeightCalc.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.pnlWeighting.ResumeLayout(False)
        Me.pnlWeighting.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.pnlFanSettings.ResumeLayout(False)
        Me.pnlFanSettings.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.pnlFCSettings.ResumeLayout(False)
        Me.pnlFCSettings.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.pnlTempSettings.ResumeLayout(False)
        Me.pnlTempSettings.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlStartup.ResumeLayout(False)
        Me.pnlStartup.PerformLayout()
        Me.pnlIntro.ResumeLayout(False)
        Me.pnlIntro.PerformLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Proportional, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Integral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Derivative, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
