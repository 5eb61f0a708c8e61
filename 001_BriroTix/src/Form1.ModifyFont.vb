' Switches a fixed set of this form's buttons and labels to GDI+ text drawing by setting
' UseCompatibleTextRendering to True on each one by name. All of the work sits in the single
' method Modifyfont, which reads nothing and returns nothing. Every statement is an independent
' assignment to a different control, so the statements can run in any order, and calling the
' method again changes nothing further. The only shared state is the control fields of Form1
' themselves, which must already hold created controls when the method runs.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each assignment makes that control draw and measure its text through Graphics.DrawString
    ''' (GDI+) rather than TextRenderer (GDI), which gives different glyph spacing and string
    ''' widths; an AutoSize control therefore takes its size from the GDI+ measurement, and text
    ''' close to a control's edge can wrap or clip differently than before. Because the fields are
    ''' dereferenced directly, a field that is still Nothing when this runs throws
    ''' NullReferenceException and every later line is skipped. Controls not named here keep
    ''' whatever value they already have, so a new button or label needs its own line to match its
    ''' neighbours.
    ''' </summary>
    Public Sub Modifyfont()
        ' The btnAdapter buttons come first, but their position in the list has no effect because
        ' no line reads a value that another line writes.
        btnAdapter.UseCompatibleTextRendering = True
        btnAdapter0.UseCompatibleTextRendering = True
        btnAdapter0AutoRebuild.UseCompatibleTextRendering = True
        btnAdapter0AutoResume.UseCompatibleTextRendering = True
        btnAdapter0BGI.UseCompatibleTextRendering = True
        btnAdapter0BiosState.UseCompatibleTextRendering = True
        btnAdapter0ChkConst.UseCompatibleTextRendering = True
        btnAdapter0ContOnError.UseCompatibleTextRendering = True
        btnAdapter0DiskCoercion.UseCompatibleTextRendering = True
        btnAdapter0DiskWC.UseCompatibleTextRendering = True
        btnAdapter0FactoryDefault.UseCompatibleTextRendering = True
        btnAdapter0FastInit.UseCompatibleTextRendering = True
        btnAdapter0FGI.UseCompatibleTextRendering = True
        btnAdapter0ReadAhead.UseCompatibleTextRendering = True
        btnAdapter0RebuildRate.UseCompatibleTextRendering = True
        ' Opposite choices such as On and Off or Enable and Disable are set as pairs, so both
        ' buttons of a pair measure their captions the same way.
        btnAutoRebuildOff.UseCompatibleTextRendering = True
        btnAutoRebuildOn.UseCompatibleTextRendering = True
        btnAutoResumeDisable.UseCompatibleTextRendering = True
        btnAutoResumeEnable.UseCompatibleTextRendering = True
        btnBiosStateDisable.UseCompatibleTextRendering = True
        btnBiosStateEnable.UseCompatibleTextRendering = True
        btnBootable0.UseCompatibleTextRendering = True
        btnBootable1.UseCompatibleTextRendering = True
        ' btnClearConfig is followed by its Yes and No buttons; leaving one button of such a pair
        ' out would draw it with a different renderer than its partner.
        btnClearConfig.UseCompatibleTextRendering = True
        btnClearNo.UseCompatibleTextRendering = True
        btnClearYes.UseCompatibleTextRendering = True
        btnConfigureNo.UseCompatibleTextRendering = True
        btnConfigureYes.UseCompatibleTextRendering = True
        btnConifgure.UseCompatibleTextRendering = True
        btnConsistency.UseCompatibleTextRendering = True
        btnContOnErrorNo.UseCompatibleTextRendering = True
        btnContOnErrorYes.UseCompatibleTextRendering = True
        btnDWCOff.UseCompatibleTextRendering = True
        btnDWCOn.UseCompatibleTextRendering = True
        btnEasyConfig.UseCompatibleTextRendering = True
        btnExitNo.UseCompatibleTextRendering = True
        btnExitYes.UseCompatibleTextRendering = True
        ' The btnf10 buttons are set as one run, including the btnf10raOn and btnf10raOff and the
        ' btnf10dwcYes and btnf10dwcNo pairs, so every caption in that group is measured by GDI+.
        btnf10accept.UseCompatibleTextRendering = True
        btnf10dwc.UseCompatibleTextRendering = True
        btnf10ra.UseCompatibleTextRendering = True
        btnf10raOff.UseCompatibleTextRendering = True
        btnf10raOn.UseCompatibleTextRendering = True
        btnf10dwcYes.UseCompatibleTextRendering = True
        btnf10dwcNo.UseCompatibleTextRendering = True
        btnf10Raid.UseCompatibleTextRendering = True
        btnf10size.UseCompatibleTextRendering = True
        btnf10span.UseCompatibleTextRendering = True
        btnf10units.UseCompatibleTextRendering = True
        btnFastInitDisable.UseCompatibleTextRendering = True
        btnFastInitEnable.UseCompatibleTextRendering = True
        ' btnGB, btnMB and btnTB are set together so all three captions share one measurement
        ' rule.
        btnGB.UseCompatibleTextRendering = True
        btnHotSpareNo.UseCompatibleTextRendering = True
        btnHotSpareYes.UseCompatibleTextRendering = True
        btnInitialize.UseCompatibleTextRendering = True
        btnInitQNo.UseCompatibleTextRendering = True
        btnInitQYes.UseCompatibleTextRendering = True
        ' btnInitVD0 and btnInitVD1, like btnObjectVD0 and btnObjectVD1 further on, are individual
        ' fields rather than an indexed collection, so the method has to name each one explicitly
        ' instead of looping.
        btnInitVD0.UseCompatibleTextRendering = True
        btnInitVD1.UseCompatibleTextRendering = True
        btnMB.UseCompatibleTextRendering = True
        btnNewConfig.UseCompatibleTextRendering = True
        btnObjectCheckCon.UseCompatibleTextRendering = True
        btnObjectCheckConQNo.UseCompatibleTextRendering = True
        btnObjectCheckConQYes.UseCompatibleTextRendering = True
        btnObjectInitialize.UseCompatibleTextRendering = True
        btnObjects.UseCompatibleTextRendering = True
        btnObjectVD0.UseCompatibleTextRendering = True
        btnObjectVD1.UseCompatibleTextRendering = True
        btnObjectViewUpdateParam.UseCompatibleTextRendering = True
        btnPhysicalDrives.UseCompatibleTextRendering = True
        ' btnPort2 to btnPort5 are the only btnPort fields this method touches; any other port
        ' button keeps its current rendering mode.
        btnPort2.UseCompatibleTextRendering = True
        btnPort3.UseCompatibleTextRendering = True
        btnPort4.UseCompatibleTextRendering = True
        btnPort5.UseCompatibleTextRendering = True
        ' btnRAID5 differs in capitalisation from btnRaid0, btnRaid1 and btnRaid10, which Visual
        ' Basic ignores when it binds a name, so each line still reaches the declared field.
        btnRaid0.UseCompatibleTextRendering = True
        btnRaid1.UseCompatibleTextRendering = True
        btnRaid10.UseCompatibleTextRendering = True
        btnRAID5.UseCompatibleTextRendering = True
        btnReadAheadOff.UseCompatibleTextRendering = True
        btnReadAheadOn.UseCompatibleTextRendering = True
        btnRebuild.UseCompatibleTextRendering = True
        btnSaveConfigNo.UseCompatibleTextRendering = True
        btnSaveConfigYes.UseCompatibleTextRendering = True
        btnSelectBootD.UseCompatibleTextRendering = True
        btnSpan.UseCompatibleTextRendering = True
        btnTB.UseCompatibleTextRendering = True
        btnViewConfig.UseCompatibleTextRendering = True
        btnVirtualDrives.UseCompatibleTextRendering = True
        ' The eight btnVUP buttons are set as a block, just before the four btnRebuild0 buttons
        ' that end the button section of the method.
        btnVUPRaid.UseCompatibleTextRendering = True
        btnVUPDiskWC.UseCompatibleTextRendering = True
        btnVUPReadAhead.UseCompatibleTextRendering = True
        btnVUPSize.UseCompatibleTextRendering = True
        btnVUPSpans.UseCompatibleTextRendering = True
        btnVUPState.UseCompatibleTextRendering = True
        btnVUPStripes.UseCompatibleTextRendering = True
        btnVUPStripeSize.UseCompatibleTextRendering = True
        ' btnRebuild01 to btnRebuild04 are distinct fields from btnRebuild above, so each needs
        ' its own assignment.
        btnRebuild01.UseCompatibleTextRendering = True
        btnRebuild02.UseCompatibleTextRendering = True
        btnRebuild03.UseCompatibleTextRendering = True
        btnRebuild04.UseCompatibleTextRendering = True
        ' From here on only labels are set. Their numbered names appear in text order (Label100
        ' before Label10, Label2 before Label20), which is harmless because each assignment is
        ' independent of the others.
        Label100.UseCompatibleTextRendering = True
        Label101.UseCompatibleTextRendering = True
        Label102.UseCompatibleTextRendering = True
        Label103.UseCompatibleTextRendering = True
        Label104.UseCompatibleTextRendering = True
        Label105.UseCompatibleTextRendering = True
        Label106.UseCompatibleTextRendering = True
        Label10.UseCompatibleTextRendering = True
        Label11.UseCompatibleTextRendering = True
        Label12.UseCompatibleTextRendering = True
        Label13.UseCompatibleTextRendering = True
        Label14.UseCompatibleTextRendering = True
        Label15.UseCompatibleTextRendering = True
        Label16.UseCompatibleTextRendering = True
        Label17.UseCompatibleTextRendering = True
        Label18.UseCompatibleTextRendering = True
        Label19.UseCompatibleTextRendering = True
        Label2.UseCompatibleTextRendering = True
        Label20.UseCompatibleTextRendering = True
        Label21.UseCompatibleTextRendering = True
        Label28.UseCompatibleTextRendering = True
        Label29.UseCompatibleTextRendering = True
        Label3.UseCompatibleTextRendering = True
        Label30.UseCompatibleTextRendering = True
        Label31.UseCompatibleTextRendering = True
        Label32.UseCompatibleTextRendering = True
        Label33.UseCompatibleTextRendering = True
        Label34.UseCompatibleTextRendering = True
        Label35.UseCompatibleTextRendering = True
        Label36.UseCompatibleTextRendering = True
        Label37.UseCompatibleTextRendering = True
        Label38.UseCompatibleTextRendering = True
        Label39.UseCompatibleTextRendering = True
        Label4.UseCompatibleTextRendering = True
        Label40.UseCompatibleTextRendering = True
        Label41.UseCompatibleTextRendering = True
        Label42.UseCompatibleTextRendering = True
        Label43.UseCompatibleTextRendering = True
        Label44.UseCompatibleTextRendering = True
        Label45.UseCompatibleTextRendering = True
        Label46.UseCompatibleTextRendering = True
        Label47.UseCompatibleTextRendering = True
        Label48.UseCompatibleTextRendering = True
        Label5.UseCompatibleTextRendering = True
        ' lblVDNumber sits among the numbered labels but is a separate field from lblVDNumber1
        ' further down; both are set.
        lblVDNumber.UseCompatibleTextRendering = True
        Label53.UseCompatibleTextRendering = True
        Label54.UseCompatibleTextRendering = True
        Label55.UseCompatibleTextRendering = True
        Label56.UseCompatibleTextRendering = True
        Label57.UseCompatibleTextRendering = True
        Label58.UseCompatibleTextRendering = True
        Label59.UseCompatibleTextRendering = True
        Label6.UseCompatibleTextRendering = True
        Label60.UseCompatibleTextRendering = True
        Label61.UseCompatibleTextRendering = True
        Label62.UseCompatibleTextRendering = True
        Label63.UseCompatibleTextRendering = True
        Label64.UseCompatibleTextRendering = True
        Label65.UseCompatibleTextRendering = True
        Label66.UseCompatibleTextRendering = True
        Label67.UseCompatibleTextRendering = True
        Label68.UseCompatibleTextRendering = True
        Label69.UseCompatibleTextRendering = True
        Label7.UseCompatibleTextRendering = True
        Label70.UseCompatibleTextRendering = True
        Label71.UseCompatibleTextRendering = True
        Label72.UseCompatibleTextRendering = True
        Label73.UseCompatibleTextRendering = True
        Label74.UseCompatibleTextRendering = True
        Label75.UseCompatibleTextRendering = True
        Label76.UseCompatibleTextRendering = True
        Label77.UseCompatibleTextRendering = True
        Label78.UseCompatibleTextRendering = True
        Label79.UseCompatibleTextRendering = True
        Label8.UseCompatibleTextRendering = True
        Label80.UseCompatibleTextRendering = True
        Label81.UseCompatibleTextRendering = True
        Label82.UseCompatibleTextRendering = True
        Label83.UseCompatibleTextRendering = True
        Label84.UseCompatibleTextRendering = True
        Label85.UseCompatibleTextRendering = True
        Label86.UseCompatibleTextRendering = True
        Label87.UseCompatibleTextRendering = True
        Label88.UseCompatibleTextRendering = True
        Label89.UseCompatibleTextRendering = True
        Label9.UseCompatibleTextRendering = True
        Label90.UseCompatibleTextRendering = True
        Label91.UseCompatibleTextRendering = True
        Label92.UseCompatibleTextRendering = True
        Label93.UseCompatibleTextRendering = True
        Label94.UseCompatibleTextRendering = True
        Label95.UseCompatibleTextRendering = True
        Label96.UseCompatibleTextRendering = True
        Label97.UseCompatibleTextRendering = True
        Label98.UseCompatibleTextRendering = True
        ' lblF10VDColor and Label1 close the run of numbered labels before the lbl-prefixed fields
        ' start.
        lblF10VDColor.UseCompatibleTextRendering = True
        Label1.UseCompatibleTextRendering = True
        lbl01.UseCompatibleTextRendering = True
        lbl02.UseCompatibleTextRendering = True
        lbl03.UseCompatibleTextRendering = True
        lbl04.UseCompatibleTextRendering = True
        lbl05.UseCompatibleTextRendering = True
        lbl06.UseCompatibleTextRendering = True
        lblAdapter0.UseCompatibleTextRendering = True
        lblBootable.UseCompatibleTextRendering = True
        lblBootableNumber.UseCompatibleTextRendering = True
        lblBootableNumber2.UseCompatibleTextRendering = True
        lblCC.UseCompatibleTextRendering = True
        ' lblCCPercent, and lblInitPercent below, keep GDI+ measurement for any text assigned to
        ' them after this call, because the setting stays on the control until something changes
        ' it.
        lblCCPercent.UseCompatibleTextRendering = True
        lblCCVD.UseCompatibleTextRendering = True
        lblChild0.UseCompatibleTextRendering = True
        lblChild1.UseCompatibleTextRendering = True
        lblChild2.UseCompatibleTextRendering = True
        lblChild3.UseCompatibleTextRendering = True
        lblChildInfo.UseCompatibleTextRendering = True
        lblConfig.UseCompatibleTextRendering = True
        lblConfigure.UseCompatibleTextRendering = True
        lblGuide.UseCompatibleTextRendering = True
        lblInit.UseCompatibleTextRendering = True
        lblInitPercent.UseCompatibleTextRendering = True
        lblInitQ.UseCompatibleTextRendering = True
        lblMgt.UseCompatibleTextRendering = True
        lblMgtDescription.UseCompatibleTextRendering = True
        lblObject.UseCompatibleTextRendering = True
        lblObjectCheckConQ.UseCompatibleTextRendering = True
        lblObjectVD.UseCompatibleTextRendering = True
        lblObjectVDNumber.UseCompatibleTextRendering = True
        lblObjectVDs.UseCompatibleTextRendering = True
        lblObjectVDsNumber.UseCompatibleTextRendering = True
        lblRaidNumber.UseCompatibleTextRendering = True
        lblRaidSize.UseCompatibleTextRendering = True
        lblRaidnumber1.UseCompatibleTextRendering = True
        lblRaidSize1.UseCompatibleTextRendering = True
        lblVDNumber1.UseCompatibleTextRendering = True
        lblSaveConfiguration.UseCompatibleTextRendering = True
        lblSelAdapter.UseCompatibleTextRendering = True
        lblSlotNumber.UseCompatibleTextRendering = True
        lblSlotSize.UseCompatibleTextRendering = True
        lblStripeSize1.UseCompatibleTextRendering = True
        ' Label24 and Label25 are set here between lblStripeSize1 and lblStripeSize rather than
        ' with the other numbered labels; their place in the list makes no difference to the
        ' result.
        Label24.UseCompatibleTextRendering = True
        Label25.UseCompatibleTextRendering = True
        lblStripeSize.UseCompatibleTextRendering = True
        lblVDCCNumber.UseCompatibleTextRendering = True
        lblVDInit.UseCompatibleTextRendering = True
        lblVDInitNumber.UseCompatibleTextRendering = True
        ' lblViewUpdateParam is the last control set; once this line runs, every control named in
        ' the method uses GDI+ text rendering.
        lblViewUpdateParam.UseCompatibleTextRendering = True
    End Sub
End Class
