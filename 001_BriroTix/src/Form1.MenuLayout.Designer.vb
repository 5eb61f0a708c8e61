Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlManagement = New System.Windows.Forms.Panel()
        Me.btnConsistency = New System.Windows.Forms.Button()
        Me.btnRebuild = New System.Windows.Forms.Button()
        Me.btnObjects = New System.Windows.Forms.Button()
        Me.btnInitialize = New System.Windows.Forms.Button()
        Me.btnConifgure = New System.Windows.Forms.Button()
        Me.lblMgt = New System.Windows.Forms.Label()
        Me.pnlColor1 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblGuide = New System.Windows.Forms.Label()
        Me.pnlConfigure = New System.Windows.Forms.Panel()
        Me.btnSelectBootD = New System.Windows.Forms.Button()
        Me.btnClearConfig = New System.Windows.Forms.Button()
        Me.btnViewConfig = New System.Windows.Forms.Button()
        Me.btnNewConfig = New System.Windows.Forms.Button()
        Me.btnEasyConfig = New System.Windows.Forms.Button()
        Me.lblConfig = New System.Windows.Forms.Label()
        Me.pnlColor2 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.pnlMgtDescription = New System.Windows.Forms.Panel()
        Me.lblMgtDescription = New System.Windows.Forms.Label()
        Me.pnlEasyConfig = New System.Windows.Forms.Panel()
        Me.lblConfigure = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.btnPort5 = New System.Windows.Forms.Button()
        Me.btnPort4 = New System.Windows.Forms.Button()
        Me.btnPort3 = New System.Windows.Forms.Button()
        Me.btnPort2 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pnlColor = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.pnlExit = New System.Windows.Forms.Panel()
        Me.btnExitNo = New System.Windows.Forms.Button()
        Me.btnExitYes = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.pnlExitColor = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.pnlNewConfig = New System.Windows.Forms.Panel()
        Me.btnConfigureNo = New System.Windows.Forms.Button()
        Me.btnConfigureYes = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pnlNewConfigColor = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.pnlClearConfig = New System.Windows.Forms.Panel()
        Me.btnClearNo = New System.Windows.Forms.Button()
        Me.btnClearYes = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.pnlClearColor = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.pnlNothing = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pnlSelectBootD = New System.Windows.Forms.Panel()
        Me.lblBootableNumber2 = New System.Windows.Forms.Label()
        Me.lblBootableNumber = New System.Windows.Forms.Label()
        Me.lblBootable = New System.Windows.Forms.Label()
        Me.pnlColorSelectBootable = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.btnBootable1 = New System.Windows.Forms.Button()
        Me.btnBootable0 = New System.Windows.Forms.Button()
        Me.pnlInitialize = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.pnlInitVD0 = New System.Windows.Forms.Panel()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.lblStripeSize = New System.Windows.Forms.Label()
        Me.lblRaidSize = New System.Windows.Forms.Label()
        Me.lblRaidNumber = New System.Windows.Forms.Label()
        Me.lblVDNumber = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.pnlInitVD1 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lblStripeSize1 = New System.Windows.Forms.Label()
        Me.lblRaidSize1 = New System.Windows.Forms.Label()
        Me.lblRaidnumber1 = New System.Windows.Forms.Label()
        Me.lblVDNumber1 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.pnlInitializeQ = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.btnInitQNo = New System.Windows.Forms.Button()
        Me.btnInitQYes = New System.Windows.Forms.Button()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.pnlInitialize2 = New System.Windows.Forms.Panel()
        Me.lblInitQ = New System.Windows.Forms.Label()
        Me.pnlInitQColor = New System.Windows.Forms.Panel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.btnInitVD1 = New System.Windows.Forms.Button()
        Me.btnInitVD0 = New System.Windows.Forms.Button()
        Me.pnlObjects = New System.Windows.Forms.Panel()
        Me.lblObject = New System.Windows.Forms.Label()
        Me.pnlColorObject = New System.Windows.Forms.Panel()
        Me.pnlObj = New System.Windows.Forms.Panel()
        Me.btnPhysicalDrives = New System.Windows.Forms.Button()
        Me.btnAdapter = New System.Windows.Forms.Button()
        Me.btnVirtualDrives = New System.Windows.Forms.Button()
        Me.pnlSelAdapter = New System.Windows.Forms.Panel()
        Me.lblSelAdapter = New System.Windows.Forms.Label()
        Me.pnlColorSelAdapter = New System.Windows.Forms.Panel()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.btnAdapter0 = New System.Windows.Forms.Button()
        Me.pnlAdapter0 = New System.Windows.Forms.Panel()
        Me.lblAdapter0 = New System.Windows.Forms.Label()
        Me.pnlColorAdapter0 = New System.Windows.Forms.Panel()
        Me.pnlAdaptBlue = New System.Windows.Forms.Panel()
        Me.btnAdapter0FactoryDefault = New System.Windows.Forms.Button()
        Me.btnAdapter0DiskCoercion = New System.Windows.Forms.Button()
        Me.btnAdapter0AutoRebuild = New System.Windows.Forms.Button()
        Me.btnAdapter0AutoResume = New System.Windows.Forms.Button()
        Me.btnAdapter0FastInit = New System.Windows.Forms.Button()
        Me.btnAdapter0BiosState = New System.Windows.Forms.Button()
        Me.btnAdapter0ContOnError = New System.Windows.Forms.Button()
        Me.btnAdapter0ReadAhead = New System.Windows.Forms.Button()
        Me.btnAdapter0BGI = New System.Windows.Forms.Button()
        Me.btnAdapter0DiskWC = New System.Windows.Forms.Button()
        Me.btnAdapter0FGI = New System.Windows.Forms.Button()
        Me.btnAdapter0RebuildRate = New System.Windows.Forms.Button()
        Me.btnAdapter0ChkConst = New System.Windows.Forms.Button()
        Me.pnlAdapter0RebuildRate = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.txtRebuild = New System.Windows.Forms.TextBox()
        Me.pnlAdapter0CheckConstRate = New System.Windows.Forms.Panel()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.txtCheckConst = New System.Windows.Forms.TextBox()
        Me.pnlAdapter0FGIRate = New System.Windows.Forms.Panel()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.txtFGI = New System.Windows.Forms.TextBox()
        Me.pnlAdapter0BGIRate = New System.Windows.Forms.Panel()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.txtBGI = New System.Windows.Forms.TextBox()
        Me.pnlAdapter0DWC = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.btnDWCOn = New System.Windows.Forms.Button()
        Me.btnDWCOff = New System.Windows.Forms.Button()
        Me.pnlWarning = New System.Windows.Forms.Panel()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.pnlAdapter0ReadAhead = New System.Windows.Forms.Panel()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.btnReadAheadOn = New System.Windows.Forms.Button()
        Me.btnReadAheadOff = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.pnlAdapter0BiosState = New System.Windows.Forms.Panel()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.Panel38 = New System.Windows.Forms.Panel()
        Me.btnBiosStateDisable = New System.Windows.Forms.Button()
        Me.btnBiosStateEnable = New System.Windows.Forms.Button()
        Me.pnlAdapter0ContOnError = New System.Windows.Forms.Panel()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Panel39 = New System.Windows.Forms.Panel()
        Me.Panel40 = New System.Windows.Forms.Panel()
        Me.btnContOnErrorNo = New System.Windows.Forms.Button()
        Me.btnContOnErrorYes = New System.Windows.Forms.Button()
        Me.pnlAdapter0FastInit = New System.Windows.Forms.Panel()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Panel41 = New System.Windows.Forms.Panel()
        Me.Panel42 = New System.Windows.Forms.Panel()
        Me.btnFastInitEnable = New System.Windows.Forms.Button()
        Me.btnFastInitDisable = New System.Windows.Forms.Button()
        Me.pnlAdapter0AutoRebuild = New System.Windows.Forms.Panel()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Panel43 = New System.Windows.Forms.Panel()
        Me.Panel44 = New System.Windows.Forms.Panel()
        Me.btnAutoRebuildOn = New System.Windows.Forms.Button()
        Me.btnAutoRebuildOff = New System.Windows.Forms.Button()
        Me.pnlAdapter0AutoResume = New System.Windows.Forms.Panel()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Panel45 = New System.Windows.Forms.Panel()
        Me.Panel46 = New System.Windows.Forms.Panel()
        Me.btnAutoResumeEnable = New System.Windows.Forms.Button()
        Me.btnAutoResumeDisable = New System.Windows.Forms.Button()
        Me.pnlAdapter0DiskCoercion = New System.Windows.Forms.Panel()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.pnlAdapter0FactoryDefault = New System.Windows.Forms.Panel()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.pnlInitializeCC = New System.Windows.Forms.Panel()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.pnlCC = New System.Windows.Forms.Panel()
        Me.lblInit = New System.Windows.Forms.Label()
        Me.lblCC = New System.Windows.Forms.Label()
        Me.Panel47 = New System.Windows.Forms.Panel()
        Me.Panel49 = New System.Windows.Forms.Panel()
        Me.pnlCCVD = New System.Windows.Forms.Panel()
        Me.lblVDCCNumber = New System.Windows.Forms.Label()
        Me.lblCCVD = New System.Windows.Forms.Label()
        Me.pnlInitVD = New System.Windows.Forms.Panel()
        Me.lblVDInitNumber = New System.Windows.Forms.Label()
        Me.lblVDInit = New System.Windows.Forms.Label()
        Me.lblInitPercent = New System.Windows.Forms.Label()
        Me.lblCCPercent = New System.Windows.Forms.Label()
        Me.pnlLoading = New System.Windows.Forms.Panel()
        Me.pnlCCShadow = New System.Windows.Forms.Panel()
        Me.pnlCCStop = New System.Windows.Forms.Panel()
        Me.Panel50 = New System.Windows.Forms.Panel()
        Me.Panel51 = New System.Windows.Forms.Panel()
        Me.Panel52 = New System.Windows.Forms.Panel()
        Me.Panel53 = New System.Windows.Forms.Panel()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.pnlCCStopShadow = New System.Windows.Forms.Panel()
        Me.pnlCCEscape = New System.Windows.Forms.Panel()
        Me.Panel54 = New System.Windows.Forms.Panel()
        Me.Panel55 = New System.Windows.Forms.Panel()
        Me.Panel56 = New System.Windows.Forms.Panel()
        Me.Panel57 = New System.Windows.Forms.Panel()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.pnlCCEscapeShadow = New System.Windows.Forms.Panel()
        Me.pnlPort2Info = New System.Windows.Forms.Panel()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Panel48 = New System.Windows.Forms.Panel()
        Me.Panel58 = New System.Windows.Forms.Panel()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Panel59 = New System.Windows.Forms.Panel()
        Me.Panel60 = New System.Windows.Forms.Panel()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.pnlPort3Info = New System.Windows.Forms.Panel()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Panel61 = New System.Windows.Forms.Panel()
        Me.Panel62 = New System.Windows.Forms.Panel()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Panel63 = New System.Windows.Forms.Panel()
        Me.Panel64 = New System.Windows.Forms.Panel()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.pnlPort4Info = New System.Windows.Forms.Panel()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Panel65 = New System.Windows.Forms.Panel()
        Me.Panel66 = New System.Windows.Forms.Panel()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Panel67 = New System.Windows.Forms.Panel()
        Me.Panel68 = New System.Windows.Forms.Panel()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.pnlPort5Info = New System.Windows.Forms.Panel()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Panel69 = New System.Windows.Forms.Panel()
        Me.Panel70 = New System.Windows.Forms.Panel()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Panel71 = New System.Windows.Forms.Panel()
        Me.Panel72 = New System.Windows.Forms.Panel()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.pnlFooter = New System.Windows.Forms.Panel()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.pnlBootableFooter = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.pnlObjectVD = New System.Windows.Forms.Panel()
        Me.lblObjectVDNumber = New System.Windows.Forms.Label()
        Me.lblObjectVD = New System.Windows.Forms.Label()
        Me.pnlColorObjectVD = New System.Windows.Forms.Panel()
        Me.Panel74 = New System.Windows.Forms.Panel()
        Me.btnObjectVD1 = New System.Windows.Forms.Button()
        Me.btnObjectVD0 = New System.Windows.Forms.Button()
        Me.pnlObjectVDs = New System.Windows.Forms.Panel()
        Me.lblObjectVDsNumber = New System.Windows.Forms.Label()
        Me.lblObjectVDs = New System.Windows.Forms.Label()
        Me.pnlColorObjectVDs = New System.Windows.Forms.Panel()
        Me.Panel75 = New System.Windows.Forms.Panel()
        Me.btnObjectViewUpdateParam = New System.Windows.Forms.Button()
        Me.btnObjectCheckCon = New System.Windows.Forms.Button()
        Me.btnObjectInitialize = New System.Windows.Forms.Button()
        Me.pnlObjectCheckConQ = New System.Windows.Forms.Panel()
        Me.lblObjectCheckConQ = New System.Windows.Forms.Label()
        Me.btnObjectCheckConQNo = New System.Windows.Forms.Button()
        Me.btnObjectCheckConQYes = New System.Windows.Forms.Button()
        Me.pnlColorObjectCheckCon = New System.Windows.Forms.Panel()
        Me.Panel76 = New System.Windows.Forms.Panel()
        Me.pnlViewUpdateParam = New System.Windows.Forms.Panel()
        Me.lblViewUpdateParam = New System.Windows.Forms.Label()
        Me.pnlColorViewUpdateParam = New System.Windows.Forms.Panel()
        Me.Panel77 = New System.Windows.Forms.Panel()
        Me.btnVUPState = New System.Windows.Forms.Button()
        Me.btnVUPSpans = New System.Windows.Forms.Button()
        Me.btnVUPReadAhead = New System.Windows.Forms.Button()
        Me.btnVUPStripes = New System.Windows.Forms.Button()
        Me.btnVUPDiskWC = New System.Windows.Forms.Button()
        Me.btnVUPStripeSize = New System.Windows.Forms.Button()
        Me.btnVUPRaid = New System.Windows.Forms.Button()
        Me.btnVUPSize = New System.Windows.Forms.Button()
        Me.pnlSelConfigArray = New System.Windows.Forms.Panel()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Panel78 = New System.Windows.Forms.Panel()
        Me.Panel79 = New System.Windows.Forms.Panel()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Panel80 = New System.Windows.Forms.Panel()
        Me.Panel81 = New System.Windows.Forms.Panel()
        Me.btnSpan = New System.Windows.Forms.Button()
        Me.pnlHotSpare = New System.Windows.Forms.Panel()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Panel73 = New System.Windows.Forms.Panel()
        Me.Panel82 = New System.Windows.Forms.Panel()
        Me.btnHotSpareNo = New System.Windows.Forms.Button()
        Me.btnHotSpareYes = New System.Windows.Forms.Button()
        Me.pnlSaveConfig = New System.Windows.Forms.Panel()
        Me.lblSaveConfiguration = New System.Windows.Forms.Label()
        Me.Panel83 = New System.Windows.Forms.Panel()
        Me.Panel84 = New System.Windows.Forms.Panel()
        Me.btnSaveConfigNo = New System.Windows.Forms.Button()
        Me.btnSaveConfigYes = New System.Windows.Forms.Button()
        Me.pnlChild = New System.Windows.Forms.Panel()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.lblChildInfo = New System.Windows.Forms.Label()
        Me.Panel85 = New System.Windows.Forms.Panel()
        Me.Panel86 = New System.Windows.Forms.Panel()
        Me.lblChild3 = New System.Windows.Forms.Label()
        Me.lblChild2 = New System.Windows.Forms.Label()
        Me.lblChild1 = New System.Windows.Forms.Label()
        Me.lblChild0 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.pnlSlot = New System.Windows.Forms.Panel()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Panel87 = New System.Windows.Forms.Panel()
        Me.Panel88 = New System.Windows.Forms.Panel()
        Me.lblSlotSize = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.lblSlotNumber = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.pnlF10VD = New System.Windows.Forms.Panel()
        Me.lblF10VDColor = New System.Windows.Forms.Label()
        Me.pnlF10VDColor = New System.Windows.Forms.Panel()
        Me.Panel90 = New System.Windows.Forms.Panel()
        Me.btnf10ra = New System.Windows.Forms.Button()
        Me.btnf10accept = New System.Windows.Forms.Button()
        Me.btnf10dwc = New System.Windows.Forms.Button()
        Me.btnf10span = New System.Windows.Forms.Button()
        Me.btnf10size = New System.Windows.Forms.Button()
        Me.btnf10Raid = New System.Windows.Forms.Button()
        Me.btnf10units = New System.Windows.Forms.Button()
        Me.pnlf10raidselect = New System.Windows.Forms.Panel()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Panel92 = New System.Windows.Forms.Panel()
        Me.Panel93 = New System.Windows.Forms.Panel()
        Me.btnRAID5 = New System.Windows.Forms.Button()
        Me.btnRaid10 = New System.Windows.Forms.Button()
        Me.btnRaid0 = New System.Windows.Forms.Button()
        Me.btnRaid1 = New System.Windows.Forms.Button()
        Me.pnlUnits = New System.Windows.Forms.Panel()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Panel91 = New System.Windows.Forms.Panel()
        Me.Panel94 = New System.Windows.Forms.Panel()
        Me.btnTB = New System.Windows.Forms.Button()
        Me.btnMB = New System.Windows.Forms.Button()
        Me.btnGB = New System.Windows.Forms.Button()
        Me.pnlf10DWC = New System.Windows.Forms.Panel()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Panel95 = New System.Windows.Forms.Panel()
        Me.Panel96 = New System.Windows.Forms.Panel()
        Me.btnf10dwcNo = New System.Windows.Forms.Button()
        Me.btnf10dwcYes = New System.Windows.Forms.Button()
        Me.pnlf10ra = New System.Windows.Forms.Panel()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Panel97 = New System.Windows.Forms.Panel()
        Me.Panel98 = New System.Windows.Forms.Panel()
        Me.btnf10raOn = New System.Windows.Forms.Button()
        Me.btnf10raOff = New System.Windows.Forms.Button()
        Me.pnlRebuild = New System.Windows.Forms.Panel()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.pnlRebuildMenu = New System.Windows.Forms.Panel()
        Me.lbl01 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.lbl06 = New System.Windows.Forms.Label()
        Me.lbl05 = New System.Windows.Forms.Label()
        Me.lbl04 = New System.Windows.Forms.Label()
        Me.lbl03 = New System.Windows.Forms.Label()
        Me.btnRebuild04 = New System.Windows.Forms.Button()
        Me.btnRebuild03 = New System.Windows.Forms.Button()
        Me.btnRebuild02 = New System.Windows.Forms.Button()
        Me.btnRebuild01 = New System.Windows.Forms.Button()
        Me.lbl02 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.pnlManagement.SuspendLayout()
        Me.pnlColor1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnlConfigure.SuspendLayout()
        Me.pnlColor2.SuspendLayout()
        Me.pnlMgtDescription.SuspendLayout()
        Me.pnlEasyConfig.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlColor.SuspendLayout()
        Me.pnlExit.SuspendLayout()
        Me.pnlExitColor.SuspendLayout()
        Me.pnlNewConfig.SuspendLayout()
        Me.pnlNewConfigColor.SuspendLayout()
        Me.pnlClearConfig.SuspendLayout()
        Me.pnlClearColor.SuspendLayout()
        Me.pnlNothing.SuspendLayout()
        Me.pnlSelectBootD.SuspendLayout()
        Me.pnlColorSelectBootable.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.pnlInitialize.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.pnlInitVD0.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.pnlInitVD1.SuspendLayout()
        Me.pnlInitializeQ.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.pnlInitialize2.SuspendLayout()
        Me.pnlInitQColor.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.pnlObjects.SuspendLayout()
        Me.pnlColorObject.SuspendLayout()
        Me.pnlObj.SuspendLayout()
        Me.pnlSelAdapter.SuspendLayout()
        Me.pnlColorSelAdapter.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.pnlAdapter0.SuspendLayout()
        Me.pnlColorAdapter0.SuspendLayout()
        Me.pnlAdaptBlue.SuspendLayout()
        Me.pnlAdapter0RebuildRate.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.pnlAdapter0CheckConstRate.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.pnlAdapter0FGIRate.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.pnlAdapter0BGIRate.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.pnlAdapter0DWC.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.pnlWarning.SuspendLayout()
        Me.pnlAdapter0ReadAhead.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlAdapter0BiosState.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.pnlAdapter0ContOnError.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.Panel40.SuspendLayout()
        Me.pnlAdapter0FastInit.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.Panel42.SuspendLayout()
        Me.pnlAdapter0AutoRebuild.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.Panel44.SuspendLayout()
        Me.pnlAdapter0AutoResume.SuspendLayout()
        Me.Panel45.SuspendLayout()
        Me.Panel46.SuspendLayout()
        Me.pnlAdapter0DiskCoercion.SuspendLayout()
        Me.pnlAdapter0FactoryDefault.SuspendLayout()
        Me.pnlInitializeCC.SuspendLayout()
        Me.pnlCC.SuspendLayout()
        Me.Panel47.SuspendLayout()
        Me.Panel49.SuspendLayout()
        Me.pnlCCVD.SuspendLayout()
        Me.pnlInitVD.SuspendLayout()
        Me.pnlCCStop.SuspendLayout()
        Me.Panel50.SuspendLayout()
        Me.Panel51.SuspendLayout()
        Me.Panel52.SuspendLayout()
        Me.Panel53.SuspendLayout()
        Me.pnlCCEscape.SuspendLayout()
        Me.Panel54.SuspendLayout()
        Me.Panel55.SuspendLayout()
        Me.Panel56.SuspendLayout()
        Me.Panel57.SuspendLayout()
        Me.pnlPort2Info.SuspendLayout()
        Me.Panel48.SuspendLayout()
        Me.Panel58.SuspendLayout()
        Me.Panel59.SuspendLayout()
        Me.Panel60.SuspendLayout()
        Me.pnlPort3Info.SuspendLayout()
        Me.Panel61.SuspendLayout()
        Me.Panel62.SuspendLayout()
        Me.Panel63.SuspendLayout()
        Me.Panel64.SuspendLayout()
        Me.pnlPort4Info.SuspendLayout()
        Me.Panel65.SuspendLayout()
        Me.Panel66.SuspendLayout()
        Me.Panel67.SuspendLayout()
        Me.Panel68.SuspendLayout()
        Me.pnlPort5Info.SuspendLayout()
        Me.Panel69.SuspendLayout()
        Me.Panel70.SuspendLayout()
        Me.Panel71.SuspendLayout()
        Me.Panel72.SuspendLayout()
        Me.pnlFooter.SuspendLayout()
        Me.pnlBootableFooter.SuspendLayout()
        Me.pnlObjectVD.SuspendLayout()
        Me.pnlColorObjectVD.SuspendLayout()
        Me.Panel74.SuspendLayout()
        Me.pnlObjectVDs.SuspendLayout()
        Me.pnlColorObjectVDs.SuspendLayout()
        Me.Panel75.SuspendLayout()
        Me.pnlObjectCheckConQ.SuspendLayout()
        Me.pnlColorObjectCheckCon.SuspendLayout()
        Me.pnlViewUpdateParam.SuspendLayout()
        Me.pnlColorViewUpdateParam.SuspendLayout()
        Me.Panel77.SuspendLayout()
        Me.pnlSelConfigArray.SuspendLayout()
        Me.Panel78.SuspendLayout()
        Me.Panel79.SuspendLayout()
        Me.Panel80.SuspendLayout()
        Me.Panel81.SuspendLayout()
        Me.pnlHotSpare.SuspendLayout()
        Me.Panel73.SuspendLayout()
        Me.Panel82.SuspendLayout()
        Me.pnlSaveConfig.SuspendLayout()
        Me.Panel83.SuspendLayout()
        Me.Panel84.SuspendLayout()
        Me.pnlChild.SuspendLayout()
        Me.Panel85.SuspendLayout()
        Me.Panel86.SuspendLayout()
        Me.pnlSlot.SuspendLayout()
        Me.Panel87.SuspendLayout()
        Me.Panel88.SuspendLayout()
        Me.pnlF10VD.SuspendLayout()
        Me.pnlF10VDColor.SuspendLayout()
        Me.Panel90.SuspendLayout()
        Me.pnlf10raidselect.SuspendLayout()
        Me.Panel92.SuspendLayout()
        Me.Panel93.SuspendLayout()
        Me.pnlUnits.SuspendLayout()
        Me.Panel91.SuspendLayout()
        Me.Panel94.SuspendLayout()
        Me.pnlf10DWC.SuspendLayout()
        Me.Panel95.SuspendLayout()
        Me.Panel96.SuspendLayout()
        Me.pnlf10ra.SuspendLayout()
        Me.Panel97.SuspendLayout()
        Me.Panel98.SuspendLayout()
        Me.pnlRebuild.SuspendLayout()
        Me.pnlRebuildMenu.SuspendLayout()
        Me.Panel16.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel17.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlManagement
        '
        Me.pnlManagement.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlManagement.Controls.Add(Me.btnConsistency)
        Me.pnlManagement.Controls.Add(Me.btnRebuild)
        Me.pnlManagement.Controls.Add(Me.btnObjects)
        Me.pnlManagement.Controls.Add(Me.btnInitialize)
        Me.pnlManagement.Controls.Add(Me.btnConifgure)
        Me.pnlManagement.Controls.Add(Me.lblMgt)
        Me.pnlManagement.Controls.Add(Me.pnlColor1)
        Me.pnlManagement.Location = New System.Drawing.Point(22, 175)
        Me.pnlManagement.Name = "pnlManagement"
        Me.pnlManagement.Size = New System.Drawing.Size(320, 261)
        Me.pnlManagement.TabIndex = 1
        '
        'btnConsistency
        '
        Me.btnConsistency.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnConsistency.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnConsistency.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnConsistency.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConsistency.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConsistency.ForeColor = System.Drawing.Color.White
        Me.btnConsistency.Location = New System.Drawing.Point(13, 203)
        Me.btnConsistency.Name = "btnConsistency"
        Me.btnConsistency.Size = New System.Drawing.Size(294, 34)
        Me.btnConsistency.TabIndex = 5
        Me.btnConsistency.Text = "Check Consistency"
        Me.btnConsistency.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConsistency.UseVisualStyleBackColor = True
        '
        'btnRebuild
        '
        Me.btnRebuild.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnRebuild.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnRebuild.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnRebuild.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRebuild.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRebuild.ForeColor = System.Drawing.Color.White
        Me.btnRebuild.Location = New System.Drawing.Point(13, 163)
        Me.btnRebuild.Name = "btnRebuild"
        Me.btnRebuild.Size = New System.Drawing.Size(294, 34)
        Me.btnRebuild.TabIndex = 4
        Me.btnRebuild.Text = "Rebuild"
        Me.btnRebuild.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRebuild.UseVisualStyleBackColor = True
        '
        'btnObjects
        '
        Me.btnObjects.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnObjects.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnObjects.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnObjects.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnObjects.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnObjects.ForeColor = System.Drawing.Color.White
        Me.btnObjects.Location = New System.Drawing.Point(13, 123)
        Me.btnObjects.Name = "btnObjects"
        Me.btnObjects.Size = New System.Drawing.Size(294, 34)
        Me.btnObjects.TabIndex = 3
        Me.btnObjects.Text = "Objects"
        Me.btnObjects.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnObjects.UseVisualStyleBackColor = True
        '
        'btnInitialize
        '
        Me.btnInitialize.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnInitialize.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnInitialize.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnInitialize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInitialize.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInitialize.ForeColor = System.Drawing.Color.White
        Me.btnInitialize.Location = New System.Drawing.Point(13, 83)
        Me.btnInitialize.Name = "btnInitialize"
        Me.btnInitialize.Size = New System.Drawing.Size(294, 34)
        Me.btnInitialize.TabIndex = 2
        Me.btnInitialize.Text = "Initialize"
        Me.btnInitialize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInitialize.UseVisualStyleBackColor = True
        '
        'btnConifgure
        '
        Me.btnConifgure.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnConifgure.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnConifgure.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnConifgure.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConifgure.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConifgure.ForeColor = System.Drawing.Color.White
        Me.btnConifgure.Location = New System.Drawing.Point(13, 43)
        Me.btnConifgure.Name = "btnConifgure"
        Me.btnConifgure.Size = New System.Drawing.Size(294, 34)
        Me.btnConifgure.TabIndex = 1
        Me.btnConifgure.Text = "Configure"
        Me.btnConifgure.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConifgure.UseVisualStyleBackColor = True
        '
        'lblMgt
        '
        Me.lblMgt.AutoSize = True
        Me.lblMgt.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMgt.ForeColor = System.Drawing.Color.Yellow
        Me.lblMgt.Location = New System.Drawing.Point(79, 10)
        Me.lblMgt.Name = "lblMgt"
        Me.lblMgt.Size = New System.Drawing.Size(219, 29)
        Me.lblMgt.TabIndex = 3
        Me.lblMgt.Text = "Management Menu"
        '
        'pnlColor1
        '
        Me.pnlColor1.BackColor = System.Drawing.Color.Yellow
        Me.pnlColor1.Controls.Add(Me.Panel6)
        Me.pnlColor1.Location = New System.Drawing.Point(9, 20)
        Me.pnlColor1.Name = "pnlColor1"
        Me.pnlColor1.Size = New System.Drawing.Size(302, 229)
        Me.pnlColor1.TabIndex = 15
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel6.Location = New System.Drawing.Point(4, 4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(294, 221)
        Me.Panel6.TabIndex = 15
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel3.Controls.Add(Me.lblGuide)
        Me.Panel3.Location = New System.Drawing.Point(-2, 645)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1269, 39)
        Me.Panel3.TabIndex = 3
        '
        'lblGuide
        '
        Me.lblGuide.AutoSize = True
        Me.lblGuide.BackColor = System.Drawing.Color.Transparent
        Me.lblGuide.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGuide.ForeColor = System.Drawing.Color.Cyan
        Me.lblGuide.Location = New System.Drawing.Point(227, 11)
        Me.lblGuide.Name = "lblGuide"
        Me.lblGuide.Size = New System.Drawing.Size(802, 25)
        Me.lblGuide.TabIndex = 1
        Me.lblGuide.Text = "Use Cursor Keys To Navigate Between Items And Press Enter To Select An Option"
        '
        'pnlConfigure
        '
        Me.pnlConfigure.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlConfigure.Controls.Add(Me.btnSelectBootD)
        Me.pnlConfigure.Controls.Add(Me.btnClearConfig)
        Me.pnlConfigure.Controls.Add(Me.btnViewConfig)
        Me.pnlConfigure.Controls.Add(Me.btnNewConfig)
        Me.pnlConfigure.Controls.Add(Me.btnEasyConfig)
        Me.pnlConfigure.Controls.Add(Me.lblConfig)
        Me.pnlConfigure.Controls.Add(Me.pnlColor2)
        Me.pnlConfigure.Location = New System.Drawing.Point(227, 108)
        Me.pnlConfigure.Name = "pnlConfigure"
        Me.pnlConfigure.Size = New System.Drawing.Size(320, 262)
        Me.pnlConfigure.TabIndex = 9
        Me.pnlConfigure.Visible = False
        '
        'btnSelectBootD
        '
        Me.btnSelectBootD.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnSelectBootD.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnSelectBootD.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnSelectBootD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelectBootD.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectBootD.ForeColor = System.Drawing.Color.White
        Me.btnSelectBootD.Location = New System.Drawing.Point(13, 203)
        Me.btnSelectBootD.Name = "btnSelectBootD"
        Me.btnSelectBootD.Size = New System.Drawing.Size(294, 34)
        Me.btnSelectBootD.TabIndex = 10
        Me.btnSelectBootD.Text = "Select Boot Drive"
        Me.btnSelectBootD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSelectBootD.UseVisualStyleBackColor = True
        '
        'btnClearConfig
        '
        Me.btnClearConfig.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnClearConfig.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnClearConfig.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnClearConfig.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClearConfig.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearConfig.ForeColor = System.Drawing.Color.White
        Me.btnClearConfig.Location = New System.Drawing.Point(13, 163)
        Me.btnClearConfig.Name = "btnClearConfig"
        Me.btnClearConfig.Size = New System.Drawing.Size(294, 34)
        Me.btnClearConfig.TabIndex = 9
        Me.btnClearConfig.Text = "Clear Configuration"
        Me.btnClearConfig.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClearConfig.UseVisualStyleBackColor = True
        '
        'btnViewConfig
        '
        Me.btnViewConfig.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnViewConfig.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnViewConfig.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnViewConfig.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnViewConfig.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnViewConfig.ForeColor = System.Drawing.Color.White
        Me.btnViewConfig.Location = New System.Drawing.Point(13, 123)
        Me.btnViewConfig.Name = "btnViewConfig"
        Me.btnViewConfig.Size = New System.Drawing.Size(294, 34)
        Me.btnViewConfig.TabIndex = 8
        Me.btnViewConfig.Text = "View/Add Configuration"
        Me.btnViewConfig.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnViewConfig.UseVisualStyleBackColor = True
        '
        'btnNewConfig
        '
        Me.btnNewConfig.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnNewConfig.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnNewConfig.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnNewConfig.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNewConfig.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewConfig.ForeColor = System.Drawing.Color.White
        Me.btnNewConfig.Location = New System.Drawing.Point(13, 83)
        Me.btnNewConfig.Name = "btnNewConfig"
        Me.btnNewConfig.Size = New System.Drawing.Size(294, 34)
        Me.btnNewConfig.TabIndex = 7
        Me.btnNewConfig.Text = "New Configuration"
        Me.btnNewConfig.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNewConfig.UseVisualStyleBackColor = True
        '
        'btnEasyConfig
        '
        Me.btnEasyConfig.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnEasyConfig.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnEasyConfig.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnEasyConfig.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEasyConfig.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEasyConfig.ForeColor = System.Drawing.Color.White
        Me.btnEasyConfig.Location = New System.Drawing.Point(13, 43)
        Me.btnEasyConfig.Name = "btnEasyConfig"
        Me.btnEasyConfig.Size = New System.Drawing.Size(294, 34)
        Me.btnEasyConfig.TabIndex = 6
        Me.btnEasyConfig.Text = "Easy Configuration"
        Me.btnEasyConfig.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEasyConfig.UseVisualStyleBackColor = True
        '
        'lblConfig
        '
        Me.lblConfig.AutoSize = True
        Me.lblConfig.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfig.ForeColor = System.Drawing.Color.Yellow
        Me.lblConfig.Location = New System.Drawing.Point(63, 9)
        Me.lblConfig.Name = "lblConfig"
        Me.lblConfig.Size = New System.Drawing.Size(222, 29)
        Me.lblConfig.TabIndex = 3
        Me.lblConfig.Text = "Configuration Menu"
        '
        'pnlColor2
        '
        Me.pnlColor2.BackColor = System.Drawing.Color.Yellow
        Me.pnlColor2.Controls.Add(Me.Panel7)
        Me.pnlColor2.Location = New System.Drawing.Point(9, 18)
        Me.pnlColor2.Name = "pnlColor2"
        Me.pnlColor2.Size = New System.Drawing.Size(302, 229)
        Me.pnlColor2.TabIndex = 17
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel7.Location = New System.Drawing.Point(4, 4)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(294, 221)
        Me.Panel7.TabIndex = 15
        '
        'pnlMgtDescription
        '
        Me.pnlMgtDescription.AutoSize = True
        Me.pnlMgtDescription.BackColor = System.Drawing.Color.LightSeaGreen
        Me.pnlMgtDescription.Controls.Add(Me.lblMgtDescription)
        Me.pnlMgtDescription.Location = New System.Drawing.Point(500, 558)
        Me.pnlMgtDescription.Name = "pnlMgtDescription"
        Me.pnlMgtDescription.Size = New System.Drawing.Size(193, 86)
        Me.pnlMgtDescription.TabIndex = 10
        Me.pnlMgtDescription.Visible = False
        '
        'lblMgtDescription
        '
        Me.lblMgtDescription.AutoSize = True
        Me.lblMgtDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMgtDescription.ForeColor = System.Drawing.Color.White
        Me.lblMgtDescription.Location = New System.Drawing.Point(10, 36)
        Me.lblMgtDescription.Name = "lblMgtDescription"
        Me.lblMgtDescription.Size = New System.Drawing.Size(165, 25)
        Me.lblMgtDescription.TabIndex = 3
        Me.lblMgtDescription.Text = "Configure VD(s)"
        Me.lblMgtDescription.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlEasyConfig
        '
        Me.pnlEasyConfig.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlEasyConfig.Controls.Add(Me.lblConfigure)
        Me.pnlEasyConfig.Controls.Add(Me.Panel4)
        Me.pnlEasyConfig.Controls.Add(Me.pnlColor)
        Me.pnlEasyConfig.Location = New System.Drawing.Point(294, 89)
        Me.pnlEasyConfig.Name = "pnlEasyConfig"
        Me.pnlEasyConfig.Size = New System.Drawing.Size(773, 461)
        Me.pnlEasyConfig.TabIndex = 11
        Me.pnlEasyConfig.Visible = False
        '
        'lblConfigure
        '
        Me.lblConfigure.AutoSize = True
        Me.lblConfigure.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfigure.ForeColor = System.Drawing.Color.Yellow
        Me.lblConfigure.Location = New System.Drawing.Point(188, 12)
        Me.lblConfigure.Name = "lblConfigure"
        Me.lblConfigure.Size = New System.Drawing.Size(534, 29)
        Me.lblConfigure.TabIndex = 13
        Me.lblConfigure.Text = "Easy Configuration - ARRAY SELECTION MENU"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.LightSeaGreen
        Me.Panel4.Controls.Add(Me.Label21)
        Me.Panel4.Controls.Add(Me.Label20)
        Me.Panel4.Controls.Add(Me.Label19)
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Controls.Add(Me.btnPort5)
        Me.Panel4.Controls.Add(Me.btnPort4)
        Me.Panel4.Controls.Add(Me.btnPort3)
        Me.Panel4.Controls.Add(Me.btnPort2)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.PictureBox1)
        Me.Panel4.Location = New System.Drawing.Point(224, 63)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(325, 366)
        Me.Panel4.TabIndex = 12
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label21.Location = New System.Drawing.Point(13, 190)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(24, 25)
        Me.Label21.TabIndex = 22
        Me.Label21.Text = "5"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label20.Location = New System.Drawing.Point(12, 141)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(24, 25)
        Me.Label20.TabIndex = 21
        Me.Label20.Text = "4"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label19.Location = New System.Drawing.Point(12, 97)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(24, 25)
        Me.Label19.TabIndex = 20
        Me.Label19.Text = "3"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label18.Location = New System.Drawing.Point(12, 53)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(24, 25)
        Me.Label18.TabIndex = 19
        Me.Label18.Text = "2"
        '
        'btnPort5
        '
        Me.btnPort5.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnPort5.FlatAppearance.BorderSize = 0
        Me.btnPort5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkOrange
        Me.btnPort5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkOrange
        Me.btnPort5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPort5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPort5.ForeColor = System.Drawing.Color.Lime
        Me.btnPort5.Location = New System.Drawing.Point(46, 186)
        Me.btnPort5.Name = "btnPort5"
        Me.btnPort5.Size = New System.Drawing.Size(230, 34)
        Me.btnPort5.TabIndex = 17
        Me.btnPort5.Text = "READY"
        Me.btnPort5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPort5.UseVisualStyleBackColor = True
        '
        'btnPort4
        '
        Me.btnPort4.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnPort4.FlatAppearance.BorderSize = 0
        Me.btnPort4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkOrange
        Me.btnPort4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkOrange
        Me.btnPort4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPort4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPort4.ForeColor = System.Drawing.Color.Lime
        Me.btnPort4.Location = New System.Drawing.Point(46, 139)
        Me.btnPort4.Name = "btnPort4"
        Me.btnPort4.Size = New System.Drawing.Size(230, 34)
        Me.btnPort4.TabIndex = 16
        Me.btnPort4.Text = "READY"
        Me.btnPort4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPort4.UseVisualStyleBackColor = True
        '
        'btnPort3
        '
        Me.btnPort3.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnPort3.FlatAppearance.BorderSize = 0
        Me.btnPort3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkOrange
        Me.btnPort3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkOrange
        Me.btnPort3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPort3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPort3.ForeColor = System.Drawing.Color.Lime
        Me.btnPort3.Location = New System.Drawing.Point(46, 92)
        Me.btnPort3.Name = "btnPort3"
        Me.btnPort3.Size = New System.Drawing.Size(230, 34)
        Me.btnPort3.TabIndex = 15
        Me.btnPort3.Text = "READY"
        Me.btnPort3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPort3.UseVisualStyleBackColor = True
        '
        'btnPort2
        '
        Me.btnPort2.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnPort2.FlatAppearance.BorderSize = 0
        Me.btnPort2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkOrange
        Me.btnPort2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkOrange
        Me.btnPort2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPort2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPort2.ForeColor = System.Drawing.Color.Lime
        Me.btnPort2.Location = New System.Drawing.Point(46, 45)
        Me.btnPort2.Name = "btnPort2"
        Me.btnPort2.Size = New System.Drawing.Size(230, 34)
        Me.btnPort2.TabIndex = 14
        Me.btnPort2.Text = "READY"
        Me.btnPort2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPort2.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label7.Location = New System.Drawing.Point(125, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 29)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "PORT #"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.lines1
        Me.PictureBox1.Location = New System.Drawing.Point(40, 36)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(246, 290)
        Me.PictureBox1.TabIndex = 18
        Me.PictureBox1.TabStop = False
        '
        'pnlColor
        '
        Me.pnlColor.BackColor = System.Drawing.Color.Yellow
        Me.pnlColor.Controls.Add(Me.Panel5)
        Me.pnlColor.Location = New System.Drawing.Point(11, 21)
        Me.pnlColor.Name = "pnlColor"
        Me.pnlColor.Size = New System.Drawing.Size(751, 424)
        Me.pnlColor.TabIndex = 14
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel5.Location = New System.Drawing.Point(3, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(745, 418)
        Me.Panel5.TabIndex = 15
        '
        'pnlExit
        '
        Me.pnlExit.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlExit.Controls.Add(Me.btnExitNo)
        Me.pnlExit.Controls.Add(Me.btnExitYes)
        Me.pnlExit.Controls.Add(Me.Label9)
        Me.pnlExit.Controls.Add(Me.pnlExitColor)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub
End Class
