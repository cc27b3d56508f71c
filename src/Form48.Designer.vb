Partial Class Form48
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form48))
        Me.MainTabControl = New System.Windows.Forms.TabControl
        Me.SystemTabPage = New System.Windows.Forms.TabPage
        Me.OTextBox = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.FpfdLabel = New System.Windows.Forms.Label
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.AUTORSTBox = New System.Windows.Forms.CheckBox
        Me.RSTFNBox = New System.Windows.Forms.CheckBox
        Me.DITHENBox = New System.Windows.Forms.CheckBox
        Me.INTNBox = New System.Windows.Forms.CheckBox
        Me.SeedTextBox = New System.Windows.Forms.TextBox
        Me.Label81 = New System.Windows.Forms.Label
        Me.FpfdTextBox = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.FvcoLabel = New System.Windows.Forms.Label
        Me.ABSGroupBox = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.BDBox = New System.Windows.Forms.ComboBox
        Me.Label148 = New System.Windows.Forms.Label
        Me.FabsLabel = New System.Windows.Forms.Label
        Me.Label147 = New System.Windows.Forms.Label
        Me.FabsLabel2 = New System.Windows.Forms.Label
        Me.AUTOCALBox = New System.Windows.Forms.CheckBox
        Me.CALBox = New System.Windows.Forms.CheckBox
        Me.TabsTextBox = New System.Windows.Forms.TextBox
        Me.FabsTextBox = New System.Windows.Forms.TextBox
        Me.ALCGroupBox = New System.Windows.Forms.GroupBox
        Me.ALCULOKBox = New System.Windows.Forms.CheckBox
        Me.ALCABSBox = New System.Windows.Forms.CheckBox
        Me.ALCMONBox = New System.Windows.Forms.CheckBox
        Me.ALCENBox = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.RFTextBox = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.StatBox = New System.Windows.Forms.TextBox
        Me.RefreshStatButton = New System.Windows.Forms.Button
        Me.WrAllSysButton = New System.Windows.Forms.Button
        Me.RdAllSysButton = New System.Windows.Forms.Button
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.LDOVTextBox = New System.Windows.Forms.ComboBox
        Me.LDOENBox = New System.Windows.Forms.CheckBox
        Me.RFGroupBox = New System.Windows.Forms.GroupBox
        Me.MABSBox = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.RFOBox = New System.Windows.Forms.ComboBox
        Me.OMUTEBox = New System.Windows.Forms.CheckBox
        Me.LockDetGroupBox = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.LKCTBox = New System.Windows.Forms.ComboBox
        Me.LKWINBox = New System.Windows.Forms.ComboBox
        Me.CPFuncsGroupBox = New System.Windows.Forms.GroupBox
        Me.CPUPBox = New System.Windows.Forms.CheckBox
        Me.CPDNBox = New System.Windows.Forms.CheckBox
        Me.CPGroupBox = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.CPLEBox = New System.Windows.Forms.CheckBox
        Me.CPMIDBox = New System.Windows.Forms.CheckBox
        Me.CPCLOBox = New System.Windows.Forms.CheckBox
        Me.CPCHIBox = New System.Windows.Forms.CheckBox
        Me.CPBox = New System.Windows.Forms.ComboBox
        Me.PowerGroupBox = New System.Windows.Forms.GroupBox
        Me.PORBox = New System.Windows.Forms.CheckBox
        Me.PDFNBox = New System.Windows.Forms.CheckBox
        Me.PDOUTBox = New System.Windows.Forms.CheckBox
        Me.PDVCOBox = New System.Windows.Forms.CheckBox
        Me.PDPLLBox = New System.Windows.Forms.CheckBox
        Me.PDALLBox = New System.Windows.Forms.CheckBox
        Me.StatusGroupBox = New System.Windows.Forms.GroupBox
        Me.x3Box = New System.Windows.Forms.CheckBox
        Me.ALCLOBox = New System.Windows.Forms.CheckBox
        Me.x4Box = New System.Windows.Forms.CheckBox
        Me.ALCHIBox = New System.Windows.Forms.CheckBox
        Me.x0Box = New System.Windows.Forms.CheckBox
        Me.TLOBox = New System.Windows.Forms.CheckBox
        Me.x1Box = New System.Windows.Forms.CheckBox
        Me.THIBox = New System.Windows.Forms.CheckBox
        Me.x2Box = New System.Windows.Forms.CheckBox
        Me.x5Box = New System.Windows.Forms.CheckBox
        Me.LOCKBox = New System.Windows.Forms.CheckBox
        Me.UNLOCKBox = New System.Windows.Forms.CheckBox
        Me.RTextBox = New System.Windows.Forms.TextBox
        Me.NCalcTextBox = New System.Windows.Forms.TextBox
        Me.NUMTextBox = New System.Windows.Forms.TextBox
        Me.NTextBox = New System.Windows.Forms.TextBox
        Me.VCOTextBox = New System.Windows.Forms.TextBox
        Me.RefTextBox = New System.Windows.Forms.TextBox
        Me.PFDGroupBox = New System.Windows.Forms.GroupBox
        Me.CPRSTBox = New System.Windows.Forms.CheckBox
        Me.CPWIDEBox = New System.Windows.Forms.CheckBox
        Me.CPINVBox = New System.Windows.Forms.CheckBox
        Me.RefGroupBox = New System.Windows.Forms.GroupBox
        Me.FILTBox = New System.Windows.Forms.ComboBox
        Me.BSTBox = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.LoopTabPage = New System.Windows.Forms.TabPage
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.FiltValsTextBox = New System.Windows.Forms.RichTextBox
        Me.FilterType4Button = New System.Windows.Forms.RadioButton
        Me.FilterType3Button = New System.Windows.Forms.RadioButton
        Me.FilterType1Button = New System.Windows.Forms.RadioButton
        Me.FilterType2Button = New System.Windows.Forms.RadioButton
        Me.LoopDesignSimTab = New System.Windows.Forms.TabControl
        Me.DesignTabPage = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label106 = New System.Windows.Forms.Label
        Me.FvcoCalcBox = New System.Windows.Forms.TextBox
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.CalcFreqUpdateButton = New System.Windows.Forms.Button
        Me.OSRCalcBox = New System.Windows.Forms.TextBox
        Me.TcalCalcLabel = New System.Windows.Forms.Label
        Me.FcalCalcLabel = New System.Windows.Forms.Label
        Me.TcalCalcUnitsLabel = New System.Windows.Forms.Label
        Me.FcalCalcUnitsLabel = New System.Windows.Forms.Label
        Me.TcalCalcBox = New System.Windows.Forms.TextBox
        Me.FcalCalcBox = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.FpfdCalcBox = New System.Windows.Forms.TextBox
        Me.FstepErrppmDsgnLabel = New System.Windows.Forms.Label
        Me.FstepErrDsgnLabel = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.FstepDsgnLabel = New System.Windows.Forms.Label
        Me.FpfdDsgnLabel = New System.Windows.Forms.Label
        Me.BWDsgnLabel = New System.Windows.Forms.Label
        Me.FstepErrppmCalcBox = New System.Windows.Forms.TextBox
        Me.FstepErrCalcBox = New System.Windows.Forms.TextBox
        Me.NUMstepCalcBox = New System.Windows.Forms.TextBox
        Me.FstepCalcBox = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.BWCalcBox = New System.Windows.Forms.TextBox
        Me.FrfCalcBox = New System.Windows.Forms.TextBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.DesignTabControl = New System.Windows.Forms.TabControl
        Me.FreqTabPage = New System.Windows.Forms.TabPage
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.BWfracnListView = New System.Windows.Forms.ListView
        Me.ColumnHeader0 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Label135 = New System.Windows.Forms.Label
        Me.BWNoiseDsgnBox = New System.Windows.Forms.TextBox
        Me.Label136 = New System.Windows.Forms.Label
        Me.Label134 = New System.Windows.Forms.Label
        Me.DesignAllFiltsButton = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.BWDsgnBox = New System.Windows.Forms.TextBox
        Me.FrfDsgnBox = New System.Windows.Forms.TextBox
        Me.OSRDsgnBox = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.FstepDsgnBox = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.FrefDsgnBox = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.RefTabPage = New System.Windows.Forms.TabPage
        Me.RefNoiseCheckBox = New System.Windows.Forms.CheckBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.RefFoffsetBox = New System.Windows.Forms.TextBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.RefPnBox = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Ref1fBox = New System.Windows.Forms.TextBox
        Me.Reff0Box = New System.Windows.Forms.TextBox
        Me.Label149 = New System.Windows.Forms.Label
        Me.Label150 = New System.Windows.Forms.Label
        Me.RefNoiseFloorBox = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.VCOParamsTabPage = New System.Windows.Forms.TabPage
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label44 = New System.Windows.Forms.Label
        Me.KvcoMinLabel = New System.Windows.Forms.Label
        Me.KvcoMinDsgnBox = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.KvcoMaxLabel = New System.Windows.Forms.Label
        Me.KvcoMaxDsgnBox = New System.Windows.Forms.TextBox
        Me.FvcoMaxDsgnBox = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.FvcoMinDsgnBox = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.VCOLmTabPage = New System.Windows.Forms.TabPage
        Me.VCONoiseCheckBox = New System.Windows.Forms.CheckBox
        Me.VCOf0Box = New System.Windows.Forms.TextBox
        Me.Label138 = New System.Windows.Forms.Label
        Me.Label139 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.VCOFoffsetBox = New System.Windows.Forms.TextBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.VCOPnBox = New System.Windows.Forms.TextBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.VCONoiseFloorBox = New System.Windows.Forms.TextBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.VCO1fBox = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ComputePlotButton = New System.Windows.Forms.Button
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.SeedDsgnLockBox = New System.Windows.Forms.CheckBox
        Me.LDOVDsgnLockBox = New System.Windows.Forms.CheckBox
        Me.DITHENDsgnLockBox = New System.Windows.Forms.CheckBox
        Me.CPLEDsgnLockBox = New System.Windows.Forms.CheckBox
        Me.INTNDsgnLockBox = New System.Windows.Forms.CheckBox
        Me.LDOVDsgnBox = New System.Windows.Forms.ComboBox
        Me.DITHENDsgnBox = New System.Windows.Forms.ComboBox
        Me.CPLEDsgnBox = New System.Windows.Forms.ComboBox
        Me.INTNDsgnBox = New System.Windows.Forms.ComboBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label133 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.SeedDsgnBox = New System.Windows.Forms.TextBox
        Me.NUMDsgnLockBox = New System.Windows.Forms.CheckBox
        Me.RDsgnLockBox = New System.Windows.Forms.CheckBox
        Me.NDsgnLockBox = New System.Windows.Forms.CheckBox
        Me.LKWINDsgnLockBox = New System.Windows.Forms.CheckBox
        Me.BDsgnLockBox = New System.Windows.Forms.CheckBox
        Me.FILTDsgnLockBox = New System.Windows.Forms.CheckBox
        Me.ODsgnLockBox = New System.Windows.Forms.CheckBox
        Me.LKWINDsgnBox = New System.Windows.Forms.ComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.ODsgnBox = New System.Windows.Forms.ComboBox
        Me.SuggestButton = New System.Windows.Forms.Button
        Me.FILTDsgnBox = New System.Windows.Forms.ComboBox
        Me.BDsgnBox = New System.Windows.Forms.ComboBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.BDsgnLabel = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.NDsgnBox = New System.Windows.Forms.TextBox
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.NUMDsgnBox = New System.Windows.Forms.TextBox
        Me.RDsgnBox = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.DesignPlotButton = New System.Windows.Forms.Button
        Me.LoopDesignButton = New System.Windows.Forms.Button
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label144 = New System.Windows.Forms.Label
        Me.Label145 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.L1DsgnLockBox = New System.Windows.Forms.CheckBox
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label143 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.C3DsgnBox = New System.Windows.Forms.TextBox
        Me.L1DsgnBox = New System.Windows.Forms.TextBox
        Me.CpDsgnBox = New System.Windows.Forms.TextBox
        Me.Label142 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.R2DsgnBox = New System.Windows.Forms.TextBox
        Me.C2DsgnBox = New System.Windows.Forms.TextBox
        Me.CiDsgnBox = New System.Windows.Forms.TextBox
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.R1DsgnBox = New System.Windows.Forms.TextBox
        Me.RzDsgnBox = New System.Windows.Forms.TextBox
        Me.KvcoCalcBox = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.IcpDsgnBox = New System.Windows.Forms.ComboBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.SimTabPage = New System.Windows.Forms.TabPage
        Me.plotChart1 = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.DivisionsGraphBox = New System.Windows.Forms.TextBox
        Me.YScaleGraphBox = New System.Windows.Forms.ComboBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.YMinGraphBox = New System.Windows.Forms.TextBox
        Me.Label82 = New System.Windows.Forms.Label
        Me.YMaxGraphBox = New System.Windows.Forms.TextBox
        Me.PlotButton = New System.Windows.Forms.Button
        Me.OutputGroupBox = New System.Windows.Forms.GroupBox
        Me.TotalNoiseButton = New System.Windows.Forms.RadioButton
        Me.FracNNoiseButton = New System.Windows.Forms.RadioButton
        Me.VCONoiseButton = New System.Windows.Forms.RadioButton
        Me.RefNoiseButton = New System.Windows.Forms.RadioButton
        Me.ClosedLoopButton = New System.Windows.Forms.RadioButton
        Me.OpenLoopButton = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.XscaleGraphBox = New System.Windows.Forms.ComboBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.PointsGraphBox = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.StopGraphBox = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.StartGraphBox = New System.Windows.Forms.TextBox
        Me.RegisterTabPage = New System.Windows.Forms.TabPage
        Me.Label14 = New System.Windows.Forms.Label
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.PartBox = New System.Windows.Forms.TextBox
        Me.BB0E1 = New System.Windows.Forms.TextBox
        Me.BB0D1 = New System.Windows.Forms.TextBox
        Me.BB0C1 = New System.Windows.Forms.TextBox
        Me.BB0B1 = New System.Windows.Forms.TextBox
        Me.BB0E3 = New System.Windows.Forms.TextBox
        Me.BB0D3 = New System.Windows.Forms.TextBox
        Me.BB0C3 = New System.Windows.Forms.TextBox
        Me.BB0B3 = New System.Windows.Forms.TextBox
        Me.BB0E2 = New System.Windows.Forms.TextBox
        Me.BB0D2 = New System.Windows.Forms.TextBox
        Me.BB0C2 = New System.Windows.Forms.TextBox
        Me.BB0B2 = New System.Windows.Forms.TextBox
        Me.BB0E0 = New System.Windows.Forms.TextBox
        Me.BB0D0 = New System.Windows.Forms.TextBox
        Me.BB0C0 = New System.Windows.Forms.TextBox
        Me.BB0B0 = New System.Windows.Forms.TextBox
        Me.BB077 = New System.Windows.Forms.TextBox
        Me.BB076 = New System.Windows.Forms.TextBox
        Me.BB075 = New System.Windows.Forms.TextBox
        Me.BB074 = New System.Windows.Forms.TextBox
        Me.BB073 = New System.Windows.Forms.TextBox
        Me.BB072 = New System.Windows.Forms.TextBox
        Me.BB071 = New System.Windows.Forms.TextBox
        Me.BB067 = New System.Windows.Forms.TextBox
        Me.BB066 = New System.Windows.Forms.TextBox
        Me.BB065 = New System.Windows.Forms.TextBox
        Me.BB064 = New System.Windows.Forms.TextBox
        Me.BB063 = New System.Windows.Forms.TextBox
        Me.BB062 = New System.Windows.Forms.TextBox
        Me.BB061 = New System.Windows.Forms.TextBox
        Me.BB060 = New System.Windows.Forms.TextBox
        Me.BB057 = New System.Windows.Forms.TextBox
        Me.BB056 = New System.Windows.Forms.TextBox
        Me.BB055 = New System.Windows.Forms.TextBox
        Me.BB054 = New System.Windows.Forms.TextBox
        Me.BB053 = New System.Windows.Forms.TextBox
        Me.BB052 = New System.Windows.Forms.TextBox
        Me.BB051 = New System.Windows.Forms.TextBox
        Me.BB040 = New System.Windows.Forms.TextBox
        Me.BB041 = New System.Windows.Forms.TextBox
        Me.BB042 = New System.Windows.Forms.TextBox
        Me.BB043 = New System.Windows.Forms.TextBox
        Me.BB044 = New System.Windows.Forms.TextBox
        Me.BB045 = New System.Windows.Forms.TextBox
        Me.BB046 = New System.Windows.Forms.TextBox
        Me.BB047 = New System.Windows.Forms.TextBox
        Me.BB037 = New System.Windows.Forms.TextBox
        Me.BB036 = New System.Windows.Forms.TextBox
        Me.BB035 = New System.Windows.Forms.TextBox
        Me.BB034 = New System.Windows.Forms.TextBox
        Me.BB033 = New System.Windows.Forms.TextBox
        Me.BB032 = New System.Windows.Forms.TextBox
        Me.BB0E6 = New System.Windows.Forms.TextBox
        Me.BB0D6 = New System.Windows.Forms.TextBox
        Me.BB0C6 = New System.Windows.Forms.TextBox
        Me.BB0B6 = New System.Windows.Forms.TextBox
        Me.BB0E7 = New System.Windows.Forms.TextBox
        Me.BB0E4 = New System.Windows.Forms.TextBox
        Me.BB0D7 = New System.Windows.Forms.TextBox
        Me.BB0D4 = New System.Windows.Forms.TextBox
        Me.BB0C7 = New System.Windows.Forms.TextBox
        Me.BB0E5 = New System.Windows.Forms.TextBox
        Me.BB0C4 = New System.Windows.Forms.TextBox
        Me.BB0D5 = New System.Windows.Forms.TextBox
        Me.BB0B7 = New System.Windows.Forms.TextBox
        Me.BB0C5 = New System.Windows.Forms.TextBox
        Me.BB0B4 = New System.Windows.Forms.TextBox
        Me.BB0B5 = New System.Windows.Forms.TextBox
        Me.BB0A6 = New System.Windows.Forms.TextBox
        Me.BB0A7 = New System.Windows.Forms.TextBox
        Me.BB0A4 = New System.Windows.Forms.TextBox
        Me.BB0A5 = New System.Windows.Forms.TextBox
        Me.BB0A2 = New System.Windows.Forms.TextBox
        Me.BB0A3 = New System.Windows.Forms.TextBox
        Me.BB0A0 = New System.Windows.Forms.TextBox
        Me.BB0A1 = New System.Windows.Forms.TextBox
        Me.BB096 = New System.Windows.Forms.TextBox
        Me.BB097 = New System.Windows.Forms.TextBox
        Me.BB094 = New System.Windows.Forms.TextBox
        Me.BB095 = New System.Windows.Forms.TextBox
        Me.BB092 = New System.Windows.Forms.TextBox
        Me.BB093 = New System.Windows.Forms.TextBox
        Me.BB090 = New System.Windows.Forms.TextBox
        Me.BB091 = New System.Windows.Forms.TextBox
        Me.BB086 = New System.Windows.Forms.TextBox
        Me.BB087 = New System.Windows.Forms.TextBox
        Me.BB084 = New System.Windows.Forms.TextBox
        Me.BB085 = New System.Windows.Forms.TextBox
        Me.BB082 = New System.Windows.Forms.TextBox
        Me.BB083 = New System.Windows.Forms.TextBox
        Me.BB080 = New System.Windows.Forms.TextBox
        Me.BB081 = New System.Windows.Forms.TextBox
        Me.BB070 = New System.Windows.Forms.TextBox
        Me.BB050 = New System.Windows.Forms.TextBox
        Me.BB030 = New System.Windows.Forms.TextBox
        Me.BB031 = New System.Windows.Forms.TextBox
        Me.BB016 = New System.Windows.Forms.TextBox
        Me.BB017 = New System.Windows.Forms.TextBox
        Me.BB014 = New System.Windows.Forms.TextBox
        Me.BB015 = New System.Windows.Forms.TextBox
        Me.BB012 = New System.Windows.Forms.TextBox
        Me.BB013 = New System.Windows.Forms.TextBox
        Me.BB010 = New System.Windows.Forms.TextBox
        Me.BB011 = New System.Windows.Forms.TextBox
        Me.BB006 = New System.Windows.Forms.TextBox
        Me.BB007 = New System.Windows.Forms.TextBox
        Me.BB004 = New System.Windows.Forms.TextBox
        Me.BB005 = New System.Windows.Forms.TextBox
        Me.BB002 = New System.Windows.Forms.TextBox
        Me.BB003 = New System.Windows.Forms.TextBox
        Me.BB000 = New System.Windows.Forms.TextBox
        Me.BB001 = New System.Windows.Forms.TextBox
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.TextBox24 = New System.Windows.Forms.TextBox
        Me.TextBox26 = New System.Windows.Forms.TextBox
        Me.BB026 = New System.Windows.Forms.TextBox
        Me.BB027 = New System.Windows.Forms.TextBox
        Me.BB024 = New System.Windows.Forms.TextBox
        Me.BB025 = New System.Windows.Forms.TextBox
        Me.BB022 = New System.Windows.Forms.TextBox
        Me.BB023 = New System.Windows.Forms.TextBox
        Me.BB020 = New System.Windows.Forms.TextBox
        Me.BB021 = New System.Windows.Forms.TextBox
        Me.WrAllButton = New System.Windows.Forms.Button
        Me.RdAllButton = New System.Windows.Forms.Button
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.Rd0EButton = New System.Windows.Forms.Button
        Me.TBRE = New System.Windows.Forms.TextBox
        Me.ValBox = New System.Windows.Forms.TextBox
        Me.HexDecGroupBox = New System.Windows.Forms.GroupBox
        Me.DecButton = New System.Windows.Forms.RadioButton
        Me.HexButton = New System.Windows.Forms.RadioButton
        Me.REGBox = New System.Windows.Forms.TextBox
        Me.Rd0BButton = New System.Windows.Forms.Button
        Me.h0BBox = New System.Windows.Forms.TextBox
        Me.TBRB = New System.Windows.Forms.TextBox
        Me.Wr0DButton = New System.Windows.Forms.Button
        Me.Wr0CButton = New System.Windows.Forms.Button
        Me.Wr0BButton = New System.Windows.Forms.Button
        Me.Wr0AButton = New System.Windows.Forms.Button
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Rd0DButton = New System.Windows.Forms.Button
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Rd0CButton = New System.Windows.Forms.Button
        Me.TBRD = New System.Windows.Forms.TextBox
        Me.h0ABox = New System.Windows.Forms.TextBox
        Me.TBRC = New System.Windows.Forms.TextBox
        Me.Rd0AButton = New System.Windows.Forms.Button
        Me.TBRA = New System.Windows.Forms.TextBox
        Me.Wr09Button = New System.Windows.Forms.Button
        Me.h09Box = New System.Windows.Forms.TextBox
        Me.Rd09Button = New System.Windows.Forms.Button
        Me.TBR9 = New System.Windows.Forms.TextBox
        Me.Wr08Button = New System.Windows.Forms.Button
        Me.h08Box = New System.Windows.Forms.TextBox
        Me.Rd08Button = New System.Windows.Forms.Button
        Me.TBR8 = New System.Windows.Forms.TextBox
        Me.Wr07Button = New System.Windows.Forms.Button
        Me.h07Box = New System.Windows.Forms.TextBox
        Me.Rd07Button = New System.Windows.Forms.Button
        Me.TBR7 = New System.Windows.Forms.TextBox
        Me.Wr06Button = New System.Windows.Forms.Button
        Me.h06Box = New System.Windows.Forms.TextBox
        Me.Rd06Button = New System.Windows.Forms.Button
        Me.TBR6 = New System.Windows.Forms.TextBox
        Me.Wr05Button = New System.Windows.Forms.Button
        Me.h05Box = New System.Windows.Forms.TextBox
        Me.Rd05Button = New System.Windows.Forms.Button
        Me.TBR5 = New System.Windows.Forms.TextBox
        Me.Wr04Button = New System.Windows.Forms.Button
        Me.h04Box = New System.Windows.Forms.TextBox
        Me.Rd04Button = New System.Windows.Forms.Button
        Me.TBR4 = New System.Windows.Forms.TextBox
        Me.Wr03Button = New System.Windows.Forms.Button
        Me.h03Box = New System.Windows.Forms.TextBox
        Me.Rd03Button = New System.Windows.Forms.Button
        Me.TBR3 = New System.Windows.Forms.TextBox
        Me.Wr02Button = New System.Windows.Forms.Button
        Me.h02Box = New System.Windows.Forms.TextBox
        Me.Rd02Button = New System.Windows.Forms.Button
        Me.TBR2 = New System.Windows.Forms.TextBox
        Me.Wr01Button = New System.Windows.Forms.Button
        Me.h01Box = New System.Windows.Forms.TextBox
        Me.Rd01Button = New System.Windows.Forms.Button
        Me.TBR1 = New System.Windows.Forms.TextBox
        Me.Rd00Button = New System.Windows.Forms.Button
        Me.h00Box = New System.Windows.Forms.TextBox
        Me.TBR0 = New System.Windows.Forms.TextBox
        Me.HiddenTabPage = New System.Windows.Forms.TabPage
        Me.setFileMsgSaveButton = New System.Windows.Forms.Button
        Me.Label151 = New System.Windows.Forms.Label
        Me.setFileMsgTextBox = New System.Windows.Forms.TextBox
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.ClockTstButton = New System.Windows.Forms.Button
        Me.AgainTstButton = New System.Windows.Forms.Button
        Me.WriteTstButton = New System.Windows.Forms.Button
        Me.ShiftIOTstButton = New System.Windows.Forms.Button
        Me.UnlockTstButton = New System.Windows.Forms.Button
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label120 = New System.Windows.Forms.Label
        Me.Label119 = New System.Windows.Forms.Label
        Me.Label118 = New System.Windows.Forms.Label
        Me.Label117 = New System.Windows.Forms.Label
        Me.Label116 = New System.Windows.Forms.Label
        Me.Label115 = New System.Windows.Forms.Label
        Me.Label114 = New System.Windows.Forms.Label
        Me.Label113 = New System.Windows.Forms.Label
        Me.Label112 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.PORFNBox = New System.Windows.Forms.CheckBox
        Me.TstClkByteBox = New System.Windows.Forms.TextBox
        Me.lfsrTstBox = New System.Windows.Forms.TextBox
        Me.kiTstBox = New System.Windows.Forms.TextBox
        Me.x1TstBox = New System.Windows.Forms.TextBox
        Me.x2TstBox = New System.Windows.Forms.TextBox
        Me.x3TstBox = New System.Windows.Forms.TextBox
        Me.yTstBox = New System.Windows.Forms.TextBox
        Me.TstClkCountBox = New System.Windows.Forms.TextBox
        Me.SDMscanTstBox = New System.Windows.Forms.TextBox
        Me.TextBox23 = New System.Windows.Forms.TextBox
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.NTstBox = New System.Windows.Forms.TextBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.HALTFNBox = New System.Windows.Forms.CheckBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.LmNormFracBox = New System.Windows.Forms.TextBox
        Me.Label140 = New System.Windows.Forms.Label
        Me.OD6Box = New System.Windows.Forms.TextBox
        Me.Label141 = New System.Windows.Forms.Label
        Me.OD5Box = New System.Windows.Forms.TextBox
        Me.OD4Box = New System.Windows.Forms.TextBox
        Me.OD3Box = New System.Windows.Forms.TextBox
        Me.OD2Box = New System.Windows.Forms.TextBox
        Me.Label121 = New System.Windows.Forms.Label
        Me.OD1Box = New System.Windows.Forms.TextBox
        Me.Label122 = New System.Windows.Forms.Label
        Me.Label123 = New System.Windows.Forms.Label
        Me.Label124 = New System.Windows.Forms.Label
        Me.Label125 = New System.Windows.Forms.Label
        Me.Label126 = New System.Windows.Forms.Label
        Me.Label127 = New System.Windows.Forms.Label
        Me.Label128 = New System.Windows.Forms.Label
        Me.Label129 = New System.Windows.Forms.Label
        Me.Label130 = New System.Windows.Forms.Label
        Me.Label131 = New System.Windows.Forms.Label
        Me.Label132 = New System.Windows.Forms.Label
        Me.LmNorm1fBox = New System.Windows.Forms.TextBox
        Me.LmNormBox = New System.Windows.Forms.TextBox
        Me.Label146 = New System.Windows.Forms.Label
        Me.Qfilt4Box = New System.Windows.Forms.TextBox
        Me.Label137 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label111 = New System.Windows.Forms.Label
        Me.R1factExpertBox = New System.Windows.Forms.TextBox
        Me.Label110 = New System.Windows.Forms.Label
        Me.P2factExpertBox = New System.Windows.Forms.TextBox
        Me.Label109 = New System.Windows.Forms.Label
        Me.P1factExpertBox = New System.Windows.Forms.TextBox
        Me.Label108 = New System.Windows.Forms.Label
        Me.Z1factExpertBox = New System.Windows.Forms.TextBox
        Me.Label107 = New System.Windows.Forms.Label
        Me.FiltTypeExpertBox = New System.Windows.Forms.ComboBox
        Me.Label102 = New System.Windows.Forms.Label
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.BB257 = New System.Windows.Forms.TextBox
        Me.BB256 = New System.Windows.Forms.TextBox
        Me.BB255 = New System.Windows.Forms.TextBox
        Me.BB254 = New System.Windows.Forms.TextBox
        Me.BB253 = New System.Windows.Forms.TextBox
        Me.BB252 = New System.Windows.Forms.TextBox
        Me.BB251 = New System.Windows.Forms.TextBox
        Me.BB240 = New System.Windows.Forms.TextBox
        Me.BB241 = New System.Windows.Forms.TextBox
        Me.BB242 = New System.Windows.Forms.TextBox
        Me.BB243 = New System.Windows.Forms.TextBox
        Me.BB244 = New System.Windows.Forms.TextBox
        Me.BB245 = New System.Windows.Forms.TextBox
        Me.BB246 = New System.Windows.Forms.TextBox
        Me.BB247 = New System.Windows.Forms.TextBox
        Me.BB237 = New System.Windows.Forms.TextBox
        Me.BB236 = New System.Windows.Forms.TextBox
        Me.BB235 = New System.Windows.Forms.TextBox
        Me.BB234 = New System.Windows.Forms.TextBox
        Me.BB233 = New System.Windows.Forms.TextBox
        Me.BB232 = New System.Windows.Forms.TextBox
        Me.BB250 = New System.Windows.Forms.TextBox
        Me.BB230 = New System.Windows.Forms.TextBox
        Me.BB231 = New System.Windows.Forms.TextBox
        Me.BB216 = New System.Windows.Forms.TextBox
        Me.BB217 = New System.Windows.Forms.TextBox
        Me.BB214 = New System.Windows.Forms.TextBox
        Me.BB215 = New System.Windows.Forms.TextBox
        Me.BB212 = New System.Windows.Forms.TextBox
        Me.BB213 = New System.Windows.Forms.TextBox
        Me.BB210 = New System.Windows.Forms.TextBox
        Me.BB211 = New System.Windows.Forms.TextBox
        Me.BB206 = New System.Windows.Forms.TextBox
        Me.BB207 = New System.Windows.Forms.TextBox
        Me.BB204 = New System.Windows.Forms.TextBox
        Me.BB205 = New System.Windows.Forms.TextBox
        Me.BB202 = New System.Windows.Forms.TextBox
        Me.BB203 = New System.Windows.Forms.TextBox
        Me.BB200 = New System.Windows.Forms.TextBox
        Me.BB201 = New System.Windows.Forms.TextBox
        Me.TextBox100 = New System.Windows.Forms.TextBox
        Me.TextBox101 = New System.Windows.Forms.TextBox
        Me.TextBox102 = New System.Windows.Forms.TextBox
        Me.TextBox103 = New System.Windows.Forms.TextBox
        Me.TextBox104 = New System.Windows.Forms.TextBox
        Me.TextBox105 = New System.Windows.Forms.TextBox
        Me.TextBox106 = New System.Windows.Forms.TextBox
        Me.TextBox107 = New System.Windows.Forms.TextBox
        Me.BB226 = New System.Windows.Forms.TextBox
        Me.BB227 = New System.Windows.Forms.TextBox
        Me.BB224 = New System.Windows.Forms.TextBox
        Me.BB225 = New System.Windows.Forms.TextBox
        Me.BB222 = New System.Windows.Forms.TextBox
        Me.BB223 = New System.Windows.Forms.TextBox
        Me.BB220 = New System.Windows.Forms.TextBox
        Me.BB221 = New System.Windows.Forms.TextBox
        Me.WrAllHiddenButton = New System.Windows.Forms.Button
        Me.RdAllHiddenButton = New System.Windows.Forms.Button
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Wr20Button = New System.Windows.Forms.Button
        Me.Rd20Button = New System.Windows.Forms.Button
        Me.TBR20 = New System.Windows.Forms.TextBox
        Me.TextBox116 = New System.Windows.Forms.TextBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.HiddenDecButton = New System.Windows.Forms.RadioButton
        Me.HiddenHexButton = New System.Windows.Forms.RadioButton
        Me.TextBox117 = New System.Windows.Forms.TextBox
        Me.Wr25Button = New System.Windows.Forms.Button
        Me.TextBox130 = New System.Windows.Forms.TextBox
        Me.Rd25Button = New System.Windows.Forms.Button
        Me.TBR25 = New System.Windows.Forms.TextBox
        Me.Wr24Button = New System.Windows.Forms.Button
        Me.TextBox132 = New System.Windows.Forms.TextBox
        Me.Rd24Button = New System.Windows.Forms.Button
        Me.TBR24 = New System.Windows.Forms.TextBox
        Me.Wr23Button = New System.Windows.Forms.Button
        Me.TextBox134 = New System.Windows.Forms.TextBox
        Me.Rd23Button = New System.Windows.Forms.Button
        Me.TBR23 = New System.Windows.Forms.TextBox
        Me.Wr22Button = New System.Windows.Forms.Button
        Me.TextBox136 = New System.Windows.Forms.TextBox
        Me.Rd22Button = New System.Windows.Forms.Button
        Me.TBR22 = New System.Windows.Forms.TextBox
        Me.Wr21Button = New System.Windows.Forms.Button
        Me.TextBox138 = New System.Windows.Forms.TextBox
        Me.Rd21Button = New System.Windows.Forms.Button
        Me.TBR21 = New System.Windows.Forms.TextBox
        Me.TextBox140 = New System.Windows.Forms.TextBox
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripPartLabel = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripPart484 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripPart483 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripPart482 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripPart481 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripPart47 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripCommLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStrip590DropDown = New System.Windows.Forms.ToolStripDropDownButton
        Me.DC590MenuItem0 = New System.Windows.Forms.ToolStripMenuItem
        Me.DC590MenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.DC590MenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.DC590MenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripStatusText = New System.Windows.Forms.ToolStripStatusLabel
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LoadSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImportRefNoiseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImportVCONoiseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportRefNoiseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportVCONoiseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportTotalNoiseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportRegsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintOptionsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintPreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintFormToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CommunicationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EnableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DisableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyLoopToSysMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopySysToLoopMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyPlotMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AutoCALToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AutoRSTFNToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RecommendBWToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EnableAlertsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TroubleshootMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OBDEREN6947QSGMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DRARETRAQSGMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.ToolTipCP = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTipCPActive = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog
        Me.SaveFileDialog3 = New System.Windows.Forms.SaveFileDialog
        Me.MainTabControl.SuspendLayout()
        Me.SystemTabPage.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.ABSGroupBox.SuspendLayout()
        Me.ALCGroupBox.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.RFGroupBox.SuspendLayout()
        Me.LockDetGroupBox.SuspendLayout()
        Me.CPFuncsGroupBox.SuspendLayout()
        Me.CPGroupBox.SuspendLayout()
        Me.PowerGroupBox.SuspendLayout()
        Me.StatusGroupBox.SuspendLayout()
        Me.PFDGroupBox.SuspendLayout()
        Me.RefGroupBox.SuspendLayout()
        Me.LoopTabPage.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.LoopDesignSimTab.SuspendLayout()
        Me.DesignTabPage.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.DesignTabControl.SuspendLayout()
        Me.FreqTabPage.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.RefTabPage.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.VCOParamsTabPage.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.VCOLmTabPage.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.SimTabPage.SuspendLayout()
        CType(Me.plotChart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.OutputGroupBox.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.RegisterTabPage.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.HexDecGroupBox.SuspendLayout()
        Me.HiddenTabPage.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainTabControl
        '
        Me.MainTabControl.Controls.Add(Me.SystemTabPage)
        Me.MainTabControl.Controls.Add(Me.LoopTabPage)
        Me.MainTabControl.Controls.Add(Me.RegisterTabPage)
        Me.MainTabControl.Controls.Add(Me.HiddenTabPage)
        Me.MainTabControl.HotTrack = True
        resources.ApplyResources(Me.MainTabControl, "MainTabControl")
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.MainTabControl.TabStop = False
        '
        'SystemTabPage
        '
        Me.SystemTabPage.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.SystemTabPage, "SystemTabPage")
        Me.SystemTabPage.Controls.Add(Me.OTextBox)
        Me.SystemTabPage.Controls.Add(Me.Label13)
        Me.SystemTabPage.Controls.Add(Me.FpfdLabel)
        Me.SystemTabPage.Controls.Add(Me.GroupBox14)
        Me.SystemTabPage.Controls.Add(Me.FpfdTextBox)
        Me.SystemTabPage.Controls.Add(Me.Label12)
        Me.SystemTabPage.Controls.Add(Me.Label11)
        Me.SystemTabPage.Controls.Add(Me.FvcoLabel)
        Me.SystemTabPage.Controls.Add(Me.ABSGroupBox)
        Me.SystemTabPage.Controls.Add(Me.ALCGroupBox)
        Me.SystemTabPage.Controls.Add(Me.Label1)
        Me.SystemTabPage.Controls.Add(Me.RFTextBox)
        Me.SystemTabPage.Controls.Add(Me.Label9)
        Me.SystemTabPage.Controls.Add(Me.Label8)
        Me.SystemTabPage.Controls.Add(Me.StatBox)
        Me.SystemTabPage.Controls.Add(Me.RefreshStatButton)
        Me.SystemTabPage.Controls.Add(Me.WrAllSysButton)
        Me.SystemTabPage.Controls.Add(Me.RdAllSysButton)
        Me.SystemTabPage.Controls.Add(Me.GroupBox13)
        Me.SystemTabPage.Controls.Add(Me.RFGroupBox)
        Me.SystemTabPage.Controls.Add(Me.LockDetGroupBox)
        Me.SystemTabPage.Controls.Add(Me.CPFuncsGroupBox)
        Me.SystemTabPage.Controls.Add(Me.CPGroupBox)
        Me.SystemTabPage.Controls.Add(Me.PowerGroupBox)
        Me.SystemTabPage.Controls.Add(Me.StatusGroupBox)
        Me.SystemTabPage.Controls.Add(Me.RTextBox)
        Me.SystemTabPage.Controls.Add(Me.NCalcTextBox)
        Me.SystemTabPage.Controls.Add(Me.NUMTextBox)
        Me.SystemTabPage.Controls.Add(Me.NTextBox)
        Me.SystemTabPage.Controls.Add(Me.VCOTextBox)
        Me.SystemTabPage.Controls.Add(Me.RefTextBox)
        Me.SystemTabPage.Controls.Add(Me.PFDGroupBox)
        Me.SystemTabPage.Controls.Add(Me.RefGroupBox)
        Me.SystemTabPage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SystemTabPage.Name = "SystemTabPage"
        Me.SystemTabPage.UseVisualStyleBackColor = True
        '
        'OTextBox
        '
        Me.OTextBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.OTextBox.FormattingEnabled = True
        Me.OTextBox.Items.AddRange(New Object() {resources.GetString("OTextBox.Items"), resources.GetString("OTextBox.Items1"), resources.GetString("OTextBox.Items2"), resources.GetString("OTextBox.Items3"), resources.GetString("OTextBox.Items4"), resources.GetString("OTextBox.Items5")})
        resources.ApplyResources(Me.OTextBox, "OTextBox")
        Me.OTextBox.Name = "OTextBox"
        Me.ToolTip1.SetToolTip(Me.OTextBox, resources.GetString("OTextBox.ToolTip"))
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'FpfdLabel
        '
        Me.FpfdLabel.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.FpfdLabel, "FpfdLabel")
        Me.FpfdLabel.Name = "FpfdLabel"
        '
        'GroupBox14
        '
        Me.GroupBox14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox14.Controls.Add(Me.AUTORSTBox)
        Me.GroupBox14.Controls.Add(Me.RSTFNBox)
        Me.GroupBox14.Controls.Add(Me.DITHENBox)
        Me.GroupBox14.Controls.Add(Me.INTNBox)
        Me.GroupBox14.Controls.Add(Me.SeedTextBox)
        Me.GroupBox14.Controls.Add(Me.Label81)
        resources.ApplyResources(Me.GroupBox14, "GroupBox14")
        Me.GroupBox14.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.TabStop = False
        '
        'AUTORSTBox
        '
        resources.ApplyResources(Me.AUTORSTBox, "AUTORSTBox")
        Me.AUTORSTBox.BackColor = System.Drawing.Color.Transparent
        Me.AUTORSTBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AUTORSTBox.Name = "AUTORSTBox"
        Me.ToolTip1.SetToolTip(Me.AUTORSTBox, resources.GetString("AUTORSTBox.ToolTip"))
        Me.AUTORSTBox.UseVisualStyleBackColor = False
        '
        'RSTFNBox
        '
        resources.ApplyResources(Me.RSTFNBox, "RSTFNBox")
        Me.RSTFNBox.BackColor = System.Drawing.Color.Transparent
        Me.RSTFNBox.ForeColor = System.Drawing.Color.Red
        Me.RSTFNBox.Name = "RSTFNBox"
        Me.ToolTip1.SetToolTip(Me.RSTFNBox, resources.GetString("RSTFNBox.ToolTip"))
        Me.RSTFNBox.UseVisualStyleBackColor = False
        '
        'DITHENBox
        '
        resources.ApplyResources(Me.DITHENBox, "DITHENBox")
        Me.DITHENBox.BackColor = System.Drawing.Color.Transparent
        Me.DITHENBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DITHENBox.Name = "DITHENBox"
        Me.ToolTip1.SetToolTip(Me.DITHENBox, resources.GetString("DITHENBox.ToolTip"))
        Me.DITHENBox.UseVisualStyleBackColor = False
        '
        'INTNBox
        '
        resources.ApplyResources(Me.INTNBox, "INTNBox")
        Me.INTNBox.BackColor = System.Drawing.Color.Transparent
        Me.INTNBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.INTNBox.Name = "INTNBox"
        Me.ToolTip1.SetToolTip(Me.INTNBox, resources.GetString("INTNBox.ToolTip"))
        Me.INTNBox.UseVisualStyleBackColor = False
        '
        'SeedTextBox
        '
        resources.ApplyResources(Me.SeedTextBox, "SeedTextBox")
        Me.SeedTextBox.Name = "SeedTextBox"
        Me.ToolTip1.SetToolTip(Me.SeedTextBox, resources.GetString("SeedTextBox.ToolTip"))
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label81, "Label81")
        Me.Label81.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label81.Name = "Label81"
        '
        'FpfdTextBox
        '
        Me.FpfdTextBox.BackColor = System.Drawing.SystemColors.Control
        Me.FpfdTextBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.FpfdTextBox, "FpfdTextBox")
        Me.FpfdTextBox.Name = "FpfdTextBox"
        Me.FpfdTextBox.ReadOnly = True
        Me.FpfdTextBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.FpfdTextBox, resources.GetString("FpfdTextBox.ToolTip"))
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        Me.ToolTip1.SetToolTip(Me.Label12, resources.GetString("Label12.ToolTip"))
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        Me.ToolTip1.SetToolTip(Me.Label11, resources.GetString("Label11.ToolTip"))
        '
        'FvcoLabel
        '
        Me.FvcoLabel.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.FvcoLabel, "FvcoLabel")
        Me.FvcoLabel.Name = "FvcoLabel"
        '
        'ABSGroupBox
        '
        Me.ABSGroupBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ABSGroupBox.Controls.Add(Me.Label10)
        Me.ABSGroupBox.Controls.Add(Me.BDBox)
        Me.ABSGroupBox.Controls.Add(Me.Label148)
        Me.ABSGroupBox.Controls.Add(Me.FabsLabel)
        Me.ABSGroupBox.Controls.Add(Me.Label147)
        Me.ABSGroupBox.Controls.Add(Me.FabsLabel2)
        Me.ABSGroupBox.Controls.Add(Me.AUTOCALBox)
        Me.ABSGroupBox.Controls.Add(Me.CALBox)
        Me.ABSGroupBox.Controls.Add(Me.TabsTextBox)
        Me.ABSGroupBox.Controls.Add(Me.FabsTextBox)
        resources.ApplyResources(Me.ABSGroupBox, "ABSGroupBox")
        Me.ABSGroupBox.ForeColor = System.Drawing.Color.Maroon
        Me.ABSGroupBox.Name = "ABSGroupBox"
        Me.ABSGroupBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ABSGroupBox, resources.GetString("ABSGroupBox.ToolTip"))
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Name = "Label10"
        '
        'BDBox
        '
        Me.BDBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.BDBox, "BDBox")
        Me.BDBox.FormattingEnabled = True
        Me.BDBox.Items.AddRange(New Object() {resources.GetString("BDBox.Items"), resources.GetString("BDBox.Items1"), resources.GetString("BDBox.Items2"), resources.GetString("BDBox.Items3"), resources.GetString("BDBox.Items4"), resources.GetString("BDBox.Items5"), resources.GetString("BDBox.Items6"), resources.GetString("BDBox.Items7"), resources.GetString("BDBox.Items8"), resources.GetString("BDBox.Items9"), resources.GetString("BDBox.Items10"), resources.GetString("BDBox.Items11")})
        Me.BDBox.Name = "BDBox"
        Me.ToolTip1.SetToolTip(Me.BDBox, resources.GetString("BDBox.ToolTip"))
        '
        'Label148
        '
        Me.Label148.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label148, "Label148")
        Me.Label148.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label148.Name = "Label148"
        '
        'FabsLabel
        '
        Me.FabsLabel.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.FabsLabel, "FabsLabel")
        Me.FabsLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FabsLabel.Name = "FabsLabel"
        '
        'Label147
        '
        Me.Label147.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label147, "Label147")
        Me.Label147.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label147.Name = "Label147"
        '
        'FabsLabel2
        '
        Me.FabsLabel2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.FabsLabel2, "FabsLabel2")
        Me.FabsLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FabsLabel2.Name = "FabsLabel2"
        '
        'AUTOCALBox
        '
        resources.ApplyResources(Me.AUTOCALBox, "AUTOCALBox")
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
    End Sub
End Class
