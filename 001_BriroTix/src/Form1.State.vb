' Holds the form's working state as a long list of fields, plus a font collection and the
' constructor. Every state field is declared As Object, so it can hold a number at one moment and
' text at another, and reads from it are resolved at run time. Most fields start at 0. A few start
' at 50, 1, or a word such as "OPTIMAL", "On", "Enable" or "Yes". The constructor only builds the
' designer controls, and the field values are already in place by the time it does.
Partial Public Class Form1
    ''' <summary>
    ''' Declared Public, unlike the Dim fields below, so code outside Form1 can reach this font
    ''' collection; it is created along with each Form1 instance.
    ''' </summary>
    Public privateFontCollection As New System.Drawing.Text.PrivateFontCollection

    ''' <summary>
    ''' A Dim at class level is Private, so only code inside Form1's partial parts can read or
    ''' change these fields; a 0 stored in an Object field is a boxed Integer.
    ''' </summary>
    Dim config As Object = 0
    Dim initialize As Object = 0
    Dim objects As Object = 0
    Dim consistency As Object = 0
    Dim rebuild As Object = 0
    Dim initializeYes As Object = 0
    Dim initializeNo As Object = 0
    Dim easyConfig As Object = 0
    Dim newConfig As Object = 0
    Dim viewAddConfig As Object = 0
    Dim clearConfig As Object = 0
    Dim selectBootD As Object = 0
    Dim adapter As Object = 0
    Dim adapter0 As Object = 0
    Dim vd0Raid As Object = 0
    Dim vd0Size As Object = 0
    Dim vd0StripeSize As Object = 0
    Dim vd0Stripes As Object = 0
    ''' <summary>
    ''' In the vd0 group, State, DiskWC and ReadAhead start as text, while the other vd0 fields
    ''' start as the number 0.
    ''' </summary>
    Dim vd0State As Object = "OPTIMAL"
    Dim vd0Spans As Object = 0
    Dim vd0DiskWC As Object = "On"
    Dim vd0ReadAhead As Object = "On"
    ''' <summary>
    ''' Most settings come as a Select field starting at 0 and a Value field; the Values start at 50
    ''' for the four rate-style pairs, at a word such as "On" or "Enable" for the text pairs, at 1
    ''' for diskCoercionValue and at 0 for factoryDefaultValue.
    ''' </summary>
    Dim rebuildRateSelect As Object = 0
    Dim rebuildRateValue As Object = 50
    Dim chkConstSelect As Object = 0
    Dim chkConstValue As Object = 50
    Dim fgiSelect As Object = 0
    Dim fgiValue As Object = 50
    Dim bgiSelect As Object = 0
    Dim bgiValue As Object = 50
    Dim vgiValue As Object = 0
    Dim diskWCSelect As Object = 0
    Dim diskWCValue As Object = "On"
    Dim readAheadSelect As Object = 0
    Dim readAheadValue As Object = "On"
    Dim biosStateSelect As Object = 0
    Dim biosStateValue As Object = "Enable"
    Dim contOnErrorSelect As Object = 0
    Dim contOnErrorValue As Object = "Yes"
    Dim fastInitSelect As Object = 0
    Dim fastInitValue As Object = "Enable"
    Dim autoRebuildSelect As Object = 0
    Dim autoRebuildValue As Object = "On"
    Dim autoResumeSelect As Object = 0
    Dim autoResumeValue As Object = "Enable"
    Dim diskCoercionSelect As Object = 0
    Dim diskCoercionValue As Object = 1
    Dim factoryDefaultSelect As Object = 0
    Dim factoryDefaultValue As Object = 0
    Dim objectVD0Select As Object = 0
    Dim objectVD1Select As Object = 0
    ''' <summary>
    ''' The unsuffixed Object group and the group with suffix 1 start with identical values; their
    ''' DiskWC starts as "Off", while vd0DiskWC and diskWCValue start as "On".
    ''' </summary>
    Dim ObjectRaid As Object = 0
    Dim ObjectSize As Object = 0
    Dim ObjectStripeSize As Object = 0
    Dim ObjectStripes As Object = 0
    Dim ObjectState As Object = "OPTIMAL"
    Dim ObjectSpans As Object = 0
    Dim objectDiskWCSelect As Object = 0
    Dim ObjectDiskWC As Object = "Off"
    Dim objectReadAheadSelect As Object = 0
    Dim ObjectReadAhead As Object = "On"
    Dim ObjectRaid1 As Object = 0
    Dim ObjectSize1 As Object = 0
    Dim ObjectStripeSize1 As Object = 0
    Dim ObjectStripes1 As Object = 0
    Dim ObjectState1 As Object = "OPTIMAL"
    Dim ObjectSpans1 As Object = 0
    Dim ObjectDiskWC1 As Object = "Off"
    Dim ObjectReadAhead1 As Object = "On"
    Dim objectDriveCounter As Object = 0
    Dim objectInitializeSelect As Object = 0
    Dim objectCheckConsistencySelect As Object = 0
    Dim objectViewUpdateParameterSelect As Object = 0
    Dim objectCheckConQYesSelect As Object = 0
    Dim objectCheckConQNoSelect As Object = 0
    Dim virtualDrive As Object = 0
    Dim virtualDriveCounter As Object = 0
    Dim physicalDrive As Object = 0
    Dim vdPendingChange As Object = 0
    Dim vdCount As Object = 0
    Dim vd0 As Object = 0
    Dim vd1 As Object = 0
    Dim vd0Lock As Object = 0
    Dim vd1Lock As Object = 0
    Dim vd0RaidMeta As Object = 0
    Dim vd0SizeMeta As Object = 0
    Dim vd0StripeMeta As Object = 0
    Dim vd0StripeSizeMeta As Object = 0
    Dim vd0StatusMeta As Object = 0
    Dim vd1RaidMeta As Object = 0
    Dim vd1SizeMeta As Object = 0
    Dim vd1StripeMeta As Object = 0
    Dim vd1StripeSizeMeta As Object = 0
    Dim vd1StatusMeta As Object = 0
    Dim port2Lock As Object = 0
    Dim port3Lock As Object = 0
    Dim port4Lock As Object = 0
    Dim port5Lock As Object = 0
    Dim easySelectBoolean2 As Object = 0
    Dim easySelectBoolean3 As Object = 0
    Dim easySelectBoolean4 As Object = 0
    Dim easySelectBoolean5 As Object = 0
    Dim spanSelect As Object = 0
    Dim spanSelected As Object = 0
    ''' <summary>
    ''' Ports 2 through 5 each get five fields with the same suffixes (none, Select, hsp, hspLock,
    ''' hspSave), all starting at 0.
    ''' </summary>
    Dim port2 As Object = 0
    Dim port2Select As Object = 0
    Dim port2hsp As Object = 0
    Dim port2hspLock As Object = 0
    Dim port2hspSave As Object = 0
    Dim port3 As Object = 0
    Dim port3Select As Object = 0
    Dim port3hsp As Object = 0
    Dim port3hspLock As Object = 0
    Dim port3hspSave As Object = 0
    Dim port4 As Object = 0
    Dim port4Select As Object = 0
    Dim port4hsp As Object = 0
    Dim port4hspLock As Object = 0
    Dim port4hspSave As Object = 0
    Dim port5 As Object = 0
    Dim port5Select As Object = 0
    Dim port5hsp As Object = 0
    Dim port5hspLock As Object = 0
    Dim port5hspSave As Object = 0
    Dim hspChanges As Object = 0
    Dim selected As Object = 0
    Dim vd0Selected As Object = 0
    Dim vd1Selected As Object = 0
    Dim f10size As Object = 0
    Dim f10sizeOriginal As Object = 0
    Dim f10sizeNet As Object = 0
    Dim f10raidselect As Object = 0
    Dim f10unitsselect As Object = 0
    Dim f10sizeselect As Object = 0
    Dim f10dwcselect As Object = 0
    Dim f10raselect As Object = 0
    Dim f10accepterselect As Object = 0
    Dim f10spanselect As Object = 0
    Dim f10raid0 As Object = 0
    Dim f10raid1 As Object = 0
    Dim f10raid5 As Object = 0
    Dim f10raid10 As Object = 0
    Dim port2Focus As Object = 0
    Dim port3Focus As Object = 0
    Dim port4Focus As Object = 0
    Dim port5Focus As Object = 0
    ''' <summary>
    ''' The only Focus field that starts at 1; every other Focus field starts at 0.
    ''' </summary>
    Dim bootable0Focus As Object = 1
    Dim bootable1Focus As Object = 0
    Dim initVD0select As Object = 0
    Dim initVD1select As Object = 0
    ''' <summary>
    ''' A second set mirrors the port fields by name with a temp suffix: four Locktemp fields, then
    ''' five fields per port, all starting at 0.
    ''' </summary>
    Dim port2Locktemp As Object = 0
    Dim port3Locktemp As Object = 0
    Dim port4Locktemp As Object = 0
    Dim port5Locktemp As Object = 0
    Dim port2temp As Object = 0
    Dim port2Selecttemp As Object = 0
    Dim port2hsptemp As Object = 0
    Dim port2hspLocktemp As Object = 0
    Dim port2hspSavetemp As Object = 0
    Dim port3temp As Object = 0
    Dim port3Selecttemp As Object = 0
    Dim port3hsptemp As Object = 0
    Dim port3hspLocktemp As Object = 0
    Dim port3hspSavetemp As Object = 0
    Dim port4temp As Object = 0
    Dim port4Selecttemp As Object = 0
    Dim port4hsptemp As Object = 0
    Dim port4hspLocktemp As Object = 0
    Dim port4hspSavetemp As Object = 0
    Dim port5temp As Object = 0
    Dim port5Selecttemp As Object = 0
    Dim port5hsptemp As Object = 0
    Dim port5hspLocktemp As Object = 0
    Dim port5hspSavetemp As Object = 0

    ''' <summary>
    ''' The implicit base constructor call runs first, then all field initializers above, and only
    ''' then this body, so InitializeComponent already sees the starting values.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
