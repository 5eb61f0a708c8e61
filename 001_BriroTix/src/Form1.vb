<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents btnBiosStateEnable As System.Windows.Forms.Button
    ''' <summary>
    ''' Each control field is Friend WithEvents, so any code in this assembly can reach it. Because
    ''' WithEvents wraps the field, assigning a different control to it moves every Handles-bound
    ''' event handler from the old instance to the new one. Until it is assigned, it holds Nothing
    ''' and raises no events. This group declares a panel, a label, two plain panels and then a pair
    ''' of buttons.
    ''' </summary>
    Friend WithEvents pnlAdapter0ContOnError As System.Windows.Forms.Panel
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Panel39 As System.Windows.Forms.Panel
    Friend WithEvents Panel40 As System.Windows.Forms.Panel
    Friend WithEvents btnContOnErrorNo As System.Windows.Forms.Button
    Friend WithEvents btnContOnErrorYes As System.Windows.Forms.Button
    ''' <summary>
    ''' Uses the same six-field order as the ContOnError group: a panel, a label, two plain panels,
    ''' then two buttons for the two choices.
    ''' </summary>
    Friend WithEvents pnlAdapter0FastInit As System.Windows.Forms.Panel
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Panel41 As System.Windows.Forms.Panel
    Friend WithEvents Panel42 As System.Windows.Forms.Panel
    ''' <summary>
    ''' In Windows Forms, field declaration order does not set layout, z-order or tab order. So the
    ''' Enable-before-Disable order here, set against the No-before-Yes order above, means nothing
    ''' at run time.
    ''' </summary>
    Friend WithEvents btnFastInitEnable As System.Windows.Forms.Button
    Friend WithEvents btnFastInitDisable As System.Windows.Forms.Button
    ''' <summary>
    ''' AutoRebuild, and AutoResume after it, repeat the six-field shape again, with each pair of
    ''' buttons named for its two states.
    ''' </summary>
    Friend WithEvents pnlAdapter0AutoRebuild As System.Windows.Forms.Panel
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Panel43 As System.Windows.Forms.Panel
    Friend WithEvents Panel44 As System.Windows.Forms.Panel
    Friend WithEvents btnAutoRebuildOn As System.Windows.Forms.Button
    Friend WithEvents btnAutoRebuildOff As System.Windows.Forms.Button
    Friend WithEvents pnlAdapter0AutoResume As System.Windows.Forms.Panel
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Panel45 As System.Windows.Forms.Panel
    Friend WithEvents Panel46 As System.Windows.Forms.Panel
    Friend WithEvents btnAutoResumeEnable As System.Windows.Forms.Button
    Friend WithEvents btnAutoResumeDisable As System.Windows.Forms.Button
    ''' <summary>
    ''' Unlike the setting groups above, DiskCoercion, FactoryDefault, InitializeCC and InitVD0 each
    ''' declare only a panel and two labels, with no buttons.
    ''' </summary>
    Friend WithEvents pnlAdapter0DiskCoercion As System.Windows.Forms.Panel
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents pnlAdapter0FactoryDefault As System.Windows.Forms.Panel
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents pnlInitializeCC As System.Windows.Forms.Panel
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents pnlInitVD0 As System.Windows.Forms.Panel
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    ''' <summary>
    ''' These four labels come after pnlInitVD0. They match lblStripeSize1, lblRaidSize1,
    ''' lblRaidnumber1 and lblVDNumber1, which come after pnlInitVD1, so the two VD slots hold the
    ''' same set of value labels.
    ''' </summary>
    Friend WithEvents lblStripeSize As System.Windows.Forms.Label
    Friend WithEvents lblRaidSize As System.Windows.Forms.Label
    Friend WithEvents lblRaidNumber As System.Windows.Forms.Label
    Friend WithEvents lblVDNumber As System.Windows.Forms.Label
    ''' <summary>
    ''' Panel48 is declared under pnlPort2Info, not here between Panel47 and Panel49. The numbers in
    ''' the Panel names follow no grouping, so they cannot be used to find which controls belong
    ''' together.
    ''' </summary>
    Friend WithEvents pnlCC As System.Windows.Forms.Panel
    Friend WithEvents lblCC As System.Windows.Forms.Label
    Friend WithEvents Panel47 As System.Windows.Forms.Panel
    Friend WithEvents Panel49 As System.Windows.Forms.Panel
    Friend WithEvents lblCCPercent As System.Windows.Forms.Label
    ''' <summary>
    ''' pnlLoading is declared alone, with no label or button next to it.
    ''' </summary>
    Friend WithEvents pnlLoading As System.Windows.Forms.Panel
    ''' <summary>
    ''' Each Shadow panel is declared next to the panel it is named for: pnlCCShadow after the pnlCC
    ''' fields, pnlCCStopShadow after pnlCCStop's, and pnlCCEscapeShadow after pnlCCEscape's.
    ''' </summary>
    Friend WithEvents pnlCCShadow As System.Windows.Forms.Panel
    ''' <summary>
    ''' pnlCCStop declares four plain panels and one label, and then its shadow panel.
    ''' </summary>
    Friend WithEvents pnlCCStop As System.Windows.Forms.Panel
    Friend WithEvents Panel50 As System.Windows.Forms.Panel
    Friend WithEvents Panel51 As System.Windows.Forms.Panel
    Friend WithEvents Panel52 As System.Windows.Forms.Panel
    Friend WithEvents Panel53 As System.Windows.Forms.Panel
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents pnlCCStopShadow As System.Windows.Forms.Panel
    ''' <summary>
    ''' pnlCCEscape has the same five-field body as pnlCCStop, using Panel54 to Panel57 and Label57.
    ''' </summary>
    Friend WithEvents pnlCCEscape As System.Windows.Forms.Panel
    Friend WithEvents Panel54 As System.Windows.Forms.Panel
    Friend WithEvents Panel55 As System.Windows.Forms.Panel
    Friend WithEvents Panel56 As System.Windows.Forms.Panel
    Friend WithEvents Panel57 As System.Windows.Forms.Panel
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents pnlCCEscapeShadow As System.Windows.Forms.Panel
    ''' <summary>
    ''' lblInit, lblVDInit and lblInitPercent match lblCC, lblCCVD and lblCCPercent. Each VD number
    ''' label is declared right after its own panel, pnlInitVD or pnlCCVD.
    ''' </summary>
    Friend WithEvents lblInit As System.Windows.Forms.Label
    Friend WithEvents lblVDInit As System.Windows.Forms.Label
    Friend WithEvents lblInitPercent As System.Windows.Forms.Label
    Friend WithEvents pnlInitVD As System.Windows.Forms.Panel
    Friend WithEvents lblVDInitNumber As System.Windows.Forms.Label
    Friend WithEvents pnlCCVD As System.Windows.Forms.Panel
    Friend WithEvents lblVDCCNumber As System.Windows.Forms.Label
    Friend WithEvents lblCCVD As System.Windows.Forms.Label
    ''' <summary>
    ''' pnlPort2Info, pnlPort3Info, pnlPort4Info and pnlPort5Info are each followed by eight labels
    ''' and four plain panels. This matches the four port texttemp fields, which run from 2 to 5.
    ''' </summary>
    Friend WithEvents pnlPort2Info As System.Windows.Forms.Panel
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Panel48 As System.Windows.Forms.Panel
    Friend WithEvents Panel58 As System.Windows.Forms.Panel
    Friend WithEvents Panel59 As System.Windows.Forms.Panel
    Friend WithEvents Panel60 As System.Windows.Forms.Panel
    Friend WithEvents Label55 As System.Windows.Forms.Label
    ''' <summary>
    ''' In the port 2 group, Label62 down to Label58 are declared in falling order. Their numbers
    ''' overlap the Panel58 to Panel60 names, but labels and panels are separate fields.
    ''' </summary>
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents pnlPort3Info As System.Windows.Forms.Panel
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Panel61 As System.Windows.Forms.Panel
    Friend WithEvents Panel62 As System.Windows.Forms.Panel
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Panel63 As System.Windows.Forms.Panel
    Friend WithEvents Panel64 As System.Windows.Forms.Panel
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents pnlPort4Info As System.Windows.Forms.Panel
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Panel65 As System.Windows.Forms.Panel
    Friend WithEvents Panel66 As System.Windows.Forms.Panel
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Panel67 As System.Windows.Forms.Panel
    Friend WithEvents Panel68 As System.Windows.Forms.Panel
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents pnlPort5Info As System.Windows.Forms.Panel
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Panel69 As System.Windows.Forms.Panel
    Friend WithEvents Panel70 As System.Windows.Forms.Panel
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Panel71 As System.Windows.Forms.Panel
    Friend WithEvents Panel72 As System.Windows.Forms.Panel
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    ''' <summary>
    ''' pnlFooter is declared with one label.
    ''' </summary>
    Friend WithEvents pnlFooter As System.Windows.Forms.Panel
    Friend WithEvents Label87 As System.Windows.Forms.Label
    ''' <summary>
    ''' btnBootable1 is declared before btnBootable0. pnlBootableFooter and lblBootableNumber follow
    ''' it, while lblBootableNumber2 is declared further down among the Object fields.
    ''' </summary>
    Friend WithEvents btnBootable1 As System.Windows.Forms.Button
    Friend WithEvents btnBootable0 As System.Windows.Forms.Button
    Friend WithEvents pnlBootableFooter As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents lblBootableNumber As System.Windows.Forms.Label
    ''' <summary>
    ''' pnlObjectVD and pnlObjectVDs have the same shape: a number label, a title label, a color
    ''' panel and one plain panel, then buttons. There are two buttons for the single VD and three
    ''' for the VDs panel.
    ''' </summary>
    Friend WithEvents pnlObjectVD As System.Windows.Forms.Panel
    Friend WithEvents lblObjectVDNumber As System.Windows.Forms.Label
    Friend WithEvents lblObjectVD As System.Windows.Forms.Label
    Friend WithEvents pnlColorObjectVD As System.Windows.Forms.Panel
    Friend WithEvents Panel74 As System.Windows.Forms.Panel
    Friend WithEvents btnObjectVD1 As System.Windows.Forms.Button
    Friend WithEvents btnObjectVD0 As System.Windows.Forms.Button
    Friend WithEvents pnlObjectVDs As System.Windows.Forms.Panel
    Friend WithEvents lblObjectVDsNumber As System.Windows.Forms.Label
    Friend WithEvents lblObjectVDs As System.Windows.Forms.Label
    Friend WithEvents pnlColorObjectVDs As System.Windows.Forms.Panel
    Friend WithEvents Panel75 As System.Windows.Forms.Panel
    ''' <summary>
    ''' btnObjectViewUpdateParam, btnObjectCheckCon and btnObjectInitialize close the pnlObjectVDs
    ''' group. The names of the first two match pnlViewUpdateParam and pnlObjectCheckConQ, declared
    ''' below.
    ''' </summary>
    Friend WithEvents btnObjectViewUpdateParam As System.Windows.Forms.Button
    Friend WithEvents btnObjectCheckCon As System.Windows.Forms.Button
    Friend WithEvents btnObjectInitialize As System.Windows.Forms.Button
    Friend WithEvents lblBootableNumber2 As System.Windows.Forms.Label
    ''' <summary>
    ''' The check-consistency prompt declares its label, then No before Yes, then a color panel and
    ''' Panel76. This is the same color-panel pattern as the Object groups.
    ''' </summary>
    Friend WithEvents pnlObjectCheckConQ As System.Windows.Forms.Panel
    Friend WithEvents lblObjectCheckConQ As System.Windows.Forms.Label
    Friend WithEvents btnObjectCheckConQNo As System.Windows.Forms.Button
    Friend WithEvents btnObjectCheckConQYes As System.Windows.Forms.Button
    Friend WithEvents pnlColorObjectCheckCon As System.Windows.Forms.Panel
    Friend WithEvents Panel76 As System.Windows.Forms.Panel
    ''' <summary>
    ''' pnlViewUpdateParam has a label, a color panel and Panel77, followed by eight btnVUP buttons
    ''' running from State to Size.
    ''' </summary>
    Friend WithEvents pnlViewUpdateParam As System.Windows.Forms.Panel
    Friend WithEvents lblViewUpdateParam As System.Windows.Forms.Label
    Friend WithEvents pnlColorViewUpdateParam As System.Windows.Forms.Panel
    Friend WithEvents Panel77 As System.Windows.Forms.Panel
    Friend WithEvents btnVUPState As System.Windows.Forms.Button
    Friend WithEvents btnVUPSpans As System.Windows.Forms.Button
    Friend WithEvents btnVUPReadAhead As System.Windows.Forms.Button
    Friend WithEvents btnVUPStripes As System.Windows.Forms.Button
    Friend WithEvents btnVUPDiskWC As System.Windows.Forms.Button
    Friend WithEvents btnVUPStripeSize As System.Windows.Forms.Button
    Friend WithEvents btnVUPRaid As System.Windows.Forms.Button
    Friend WithEvents btnVUPSize As System.Windows.Forms.Button
    ''' <summary>
    ''' pnlSelConfigArray declares two labels and four plain panels but only one button, btnSpan.
    ''' </summary>
    Friend WithEvents pnlSelConfigArray As System.Windows.Forms.Panel
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Panel78 As System.Windows.Forms.Panel
    Friend WithEvents Panel79 As System.Windows.Forms.Panel
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Panel80 As System.Windows.Forms.Panel
    Friend WithEvents Panel81 As System.Windows.Forms.Panel
    Friend WithEvents btnSpan As System.Windows.Forms.Button
    ''' <summary>
    ''' Panel73 is in the HotSpare group, while Panel74 and Panel75 belong to the Object groups
    ''' declared earlier. This is another case of Panel numbers giving no order.
    ''' </summary>
    Friend WithEvents pnlHotSpare As System.Windows.Forms.Panel
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Panel73 As System.Windows.Forms.Panel
    Friend WithEvents Panel82 As System.Windows.Forms.Panel
    Friend WithEvents btnHotSpareNo As System.Windows.Forms.Button
    Friend WithEvents btnHotSpareYes As System.Windows.Forms.Button
    ''' <summary>
    ''' pnlSaveConfig has the same shape as pnlHotSpare: a panel, a label, two plain panels, then No
    ''' before Yes.
    ''' </summary>
    Friend WithEvents pnlSaveConfig As System.Windows.Forms.Panel
    Friend WithEvents lblSaveConfiguration As System.Windows.Forms.Label
    Friend WithEvents Panel83 As System.Windows.Forms.Panel
    Friend WithEvents Panel84 As System.Windows.Forms.Panel
    Friend WithEvents btnSaveConfigNo As System.Windows.Forms.Button
    Friend WithEvents btnSaveConfigYes As System.Windows.Forms.Button
    ''' <summary>
    ''' lblChild3 down to lblChild0 are declared in falling order, between lblChildInfo and Label93.
    ''' </summary>
    Friend WithEvents pnlChild As System.Windows.Forms.Panel
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents lblChildInfo As System.Windows.Forms.Label
    Friend WithEvents Panel85 As System.Windows.Forms.Panel
    Friend WithEvents Panel86 As System.Windows.Forms.Panel
    Friend WithEvents lblChild3 As System.Windows.Forms.Label
    Friend WithEvents lblChild2 As System.Windows.Forms.Label
    Friend WithEvents lblChild1 As System.Windows.Forms.Label
    Friend WithEvents lblChild0 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    ''' <summary>
    ''' pnlSlot mixes generic labels with two named ones, lblSlotSize and lblSlotNumber, plus two
    ''' plain panels.
    ''' </summary>
    Friend WithEvents pnlSlot As System.Windows.Forms.Panel
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Panel87 As System.Windows.Forms.Panel
    Friend WithEvents Panel88 As System.Windows.Forms.Panel
    Friend WithEvents lblSlotSize As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents lblSlotNumber As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    ''' <summary>
    ''' The F10 group pairs a color-named label and panel with Panel90 and seven btnf10 buttons. VB
    ''' matches names without regard to case, so btnf10 and btnF10 refer to the same field.
    ''' </summary>
    Friend WithEvents pnlF10VD As System.Windows.Forms.Panel
    Friend WithEvents lblF10VDColor As System.Windows.Forms.Label
    Friend WithEvents pnlF10VDColor As System.Windows.Forms.Panel
    Friend WithEvents Panel90 As System.Windows.Forms.Panel
    Friend WithEvents btnf10ra As System.Windows.Forms.Button
    Friend WithEvents btnf10accept As System.Windows.Forms.Button
    Friend WithEvents btnf10dwc As System.Windows.Forms.Button
    Friend WithEvents btnf10span As System.Windows.Forms.Button
    Friend WithEvents btnf10size As System.Windows.Forms.Button
    Friend WithEvents btnf10Raid As System.Windows.Forms.Button
    Friend WithEvents btnf10units As System.Windows.Forms.Button
    ''' <summary>
    ''' pnlf10raidselect declares btnRaid10, btnRaid0 and btnRaid1 after its label and two plain
    ''' panels.
    ''' </summary>
    Friend WithEvents pnlf10raidselect As System.Windows.Forms.Panel
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Panel92 As System.Windows.Forms.Panel
    Friend WithEvents Panel93 As System.Windows.Forms.Panel
    Friend WithEvents btnRaid10 As System.Windows.Forms.Button
    Friend WithEvents btnRaid0 As System.Windows.Forms.Button
    Friend WithEvents btnRaid1 As System.Windows.Forms.Button
    Friend WithEvents pnlUnits As System.Windows.Forms.Panel
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Panel91 As System.Windows.Forms.Panel
    Friend WithEvents Panel94 As System.Windows.Forms.Panel
    Friend WithEvents btnTB As System.Windows.Forms.Button
    Friend WithEvents btnMB As System.Windows.Forms.Button
    Friend WithEvents btnGB As System.Windows.Forms.Button
    ''' <summary>
    ''' btnRAID5 is declared after btnGB in the units group, although its name matches the Raid
    ''' buttons above. A control's parent is set by adding it to a container's Controls collection,
    ''' not by where its field is declared.
    ''' </summary>
    Friend WithEvents btnRAID5 As System.Windows.Forms.Button
    ''' <summary>
    ''' pnlf10DWC and pnlf10ra each have the two-button shape. DWC declares No before Yes, and ra
    ''' declares On before Off.
    ''' </summary>
    Friend WithEvents pnlf10DWC As System.Windows.Forms.Panel
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Panel95 As System.Windows.Forms.Panel
    Friend WithEvents Panel96 As System.Windows.Forms.Panel
    Friend WithEvents btnf10dwcNo As System.Windows.Forms.Button
    Friend WithEvents btnf10dwcYes As System.Windows.Forms.Button
    Friend WithEvents pnlf10ra As System.Windows.Forms.Panel
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Panel97 As System.Windows.Forms.Panel
    Friend WithEvents Panel98 As System.Windows.Forms.Panel
    Friend WithEvents btnf10raOn As System.Windows.Forms.Button
    Friend WithEvents btnf10raOff As System.Windows.Forms.Button
    ''' <summary>
    ''' pnlRebuild declares four labels whose names come from two number ranges, 105 to 106 and 22
    ''' to 23.
    ''' </summary>
    Friend WithEvents pnlRebuild As System.Windows.Forms.Panel
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    ''' <summary>
    ''' pnlInitVD1 matches pnlInitVD0 in its two generic labels followed by four named value labels.
    ''' Its RaidNumber label is spelled lblRaidnumber1, which VB still resolves with any
    ''' capitalization.
    ''' </summary>
    Friend WithEvents pnlInitVD1 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents lblStripeSize1 As System.Windows.Forms.Label
    Friend WithEvents lblRaidSize1 As System.Windows.Forms.Label
    Friend WithEvents lblRaidnumber1 As System.Windows.Forms.Label
    Friend WithEvents lblVDNumber1 As System.Windows.Forms.Label
    ''' <summary>
    ''' pnlRebuildMenu declares lbl06 down to lbl03 and btnRebuild04 down to btnRebuild01 in falling
    ''' order, then lbl02, a picture box, two plain panels and lbl01.
    ''' </summary>
    Friend WithEvents pnlRebuildMenu As System.Windows.Forms.Panel
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents lbl06 As System.Windows.Forms.Label
    Friend WithEvents lbl05 As System.Windows.Forms.Label
    Friend WithEvents lbl04 As System.Windows.Forms.Label
    Friend WithEvents lbl03 As System.Windows.Forms.Label
    Friend WithEvents btnRebuild04 As System.Windows.Forms.Button
    Friend WithEvents btnRebuild03 As System.Windows.Forms.Button
    Friend WithEvents btnRebuild02 As System.Windows.Forms.Button
    Friend WithEvents btnRebuild01 As System.Windows.Forms.Button
    Friend WithEvents lbl02 As System.Windows.Forms.Label
    ''' <summary>
    ''' PictureBox2 is the only PictureBox field in this class.
    ''' </summary>
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents lbl01 As System.Windows.Forms.Label

    ''' <summary>
    ''' Starts as Nothing until something assigns it, so reading a member of it first throws a
    ''' NullReferenceException.
    ''' </summary>
    Public FamilyName As String

#Region "MENU INITIALIZE"

#End Region

#Region "ADAPTER INITIALIZE"

#End Region

#Region "OBJECTS INITIALIZE"

#End Region

    ''' <summary>
    ''' This is the only field in this group with a declared type. It starts as Nothing, not as a
    ''' string with content. The &amp; operator accepts Nothing, but calling a String method on it
    ''' before assignment throws.
    ''' </summary>
    Dim raidSizeString As String

    'These are variables when in the objects part

    ''' <summary>
    ''' The texttemp fields have no non-temp partner declared in this class. They follow the same
    ''' port numbering, 2 to 5.
    ''' </summary>
    Dim port2texttemp
    ''' <summary>
    ''' Like port2texttemp, this field has no As clause, so it is typed Object. That compiles only
    ''' with Option Strict Off, and it holds Nothing until assigned. Member access and operators on
    ''' it are resolved at run time from the type of the value it holds.
    ''' </summary>
    Dim port3texttemp
    Dim port4texttemp
    Dim port5texttemp

    ''' <summary>
    ''' Only the Raid, Size and StripeSize metadata have Temp forms. vd0StripeMeta and
    ''' vd0StatusMeta, and their vd1 forms, have no Temp partner here.
    ''' </summary>
    Dim vd0RaidMetaTemp
    ''' <summary>
    ''' As Object fields, the metadata Temp values follow late-bound rules. For example, if one
    ''' holds the string "4" and is added to 1, the string is converted and the result is 5 as a
    ''' Double, not "41".
    ''' </summary>
    Dim vd0SizeMetaTemp
    Dim vd0StripeSizeMetaTemp
    Dim vd1RaidMetaTemp
    Dim vd1SizeMetaTemp
    Dim vd1StripeSizeMetaTemp

    ''' <summary>
    ''' vdcountTemp differs from vdCount above only in case, which is allowed because the suffix
    ''' makes the names distinct. Referring to either name in another case still binds to the same
    ''' field, since VB ignores case.
    ''' </summary>
    Dim vdcountTemp
    ''' <summary>
    ''' vd0temp and vd1temp are Object and start as Nothing. A late-bound comparison of Nothing with
    ''' 0 gives True, so a never-assigned vd0temp tests equal to 0, exactly like one set to 0.
    ''' </summary>
    Dim vd0temp
    ''' <summary>
    ''' vd1temp follows the same late-bound rules as vd0temp. Code that needs to tell "unset" from
    ''' zero should test it with Is Nothing before comparing it to a number.
    ''' </summary>
    Dim vd1temp

End Class
