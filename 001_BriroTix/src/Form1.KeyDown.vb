Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Handles every key on the simulated setup screen. The handler is a series of separate blocks
    ''' run in order on each press: the Escape chain (with Space as its ElseIf), the non-Space
    ''' dismissal block, then F2, F3, F4, F10, the stop-prompt keys and Enter. One press can act in
    ''' several blocks, and each block sees the visibility already changed by the blocks before it.
    ''' </summary>
    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown

        ' Only the first matching branch runs, so a nested popup's test must stay above its
        ' parent's test. For example, the RAID, Units, DWC and RA lists of the F10 dialog are
        ' tested before the branch that closes the whole dialog, which would otherwise match while
        ' any of them is open.
        If e.KeyCode = Keys.Escape Then
            ' Nested popups of the array menu are tested first. pnlChild is opened by F2 from the
            ' span panel (pnlSelConfigArray). Closing it gives focus back to btnSpan on that panel
            ' and brings back Panel3 and the description panel, which F2 hid.
            If pnlEasyConfig.Visible = True And pnlChild.Visible = True Then
                pnlChild.Visible = False
                Panel3.Visible = True
                pnlMgtDescription.Visible = True
                btnSpan.Focus()
                ' Child labels are hidden on close, so the next F2 shows only the ports still
                ' selected.
                lblChild0.Visible = False
                lblChild1.Visible = False
                lblChild2.Visible = False
                lblChild3.Visible = False
            ElseIf pnlEasyConfig.Visible = True And pnlSlot.Visible = True Then
                ' pnlSlot is the F3 counterpart of pnlChild over the span panel. Escape shows
                ' Panel3 and pnlMgtDescription again and returns focus to btnSpan.
                pnlSlot.Visible = False
                Panel3.Visible = True
                pnlMgtDescription.Visible = True
                btnSpan.Focus()
            ElseIf pnlEasyConfig.Visible = True And pnlInitialize.Visible = True And pnlF10VD.Visible = True And pnlf10raidselect.Visible = True Then
                ' The four F10-dialog lists follow one pattern. Each clears the list's selection
                ' flag, sets the dialog frame back to yellow, restores the field's white-on-blue
                ' look, and moves focus one field down the form. Closing the RAID list lands on
                ' Units, Units lands on Size, DWC lands on RA, and RA lands on Accept.
                f10raidselect = 0
                pnlF10VDColor.BackColor = Color.Yellow
                lblF10VDColor.ForeColor = Color.Yellow
                pnlf10raidselect.Visible = False
                btnf10Raid.ForeColor = Color.White
                btnf10Raid.BackColor = Color.MediumBlue
                btnf10units.Focus()
            ElseIf pnlEasyConfig.Visible = True And pnlInitialize.Visible = True And pnlF10VD.Visible = True And pnlUnits.Visible = True Then
                ' Only the order of the field assignments differs from the RAID branch above; the
                ' frame colours and the flag reset are the same.
                pnlF10VDColor.BackColor = Color.Yellow
                lblF10VDColor.ForeColor = Color.Yellow
                pnlUnits.Visible = False
                btnf10units.ForeColor = Color.White
                btnf10units.BackColor = Color.MediumBlue
                btnf10size.Focus()
                f10unitsselect = 0
            ElseIf pnlEasyConfig.Visible = True And pnlInitialize.Visible = True And pnlF10VD.Visible = True And pnlf10DWC.Visible = True Then
                pnlF10VDColor.BackColor = Color.Yellow
                lblF10VDColor.ForeColor = Color.Yellow
                pnlf10DWC.Visible = False
                btnf10dwc.ForeColor = Color.White
                btnf10dwc.BackColor = Color.MediumBlue
                btnf10ra.Focus()
                f10dwcselect = 0
            ElseIf pnlEasyConfig.Visible = True And pnlInitialize.Visible = True And pnlF10VD.Visible = True And pnlf10ra.Visible = True Then
                pnlF10VDColor.BackColor = Color.Yellow
                lblF10VDColor.ForeColor = Color.Yellow
                pnlf10ra.Visible = False
                btnf10ra.ForeColor = Color.White
                btnf10ra.BackColor = Color.MediumBlue
                btnf10accept.Focus()
                f10raselect = 0
            ElseIf pnlEasyConfig.Visible = True And pnlInitialize.Visible = True And pnlF10VD.Visible = True And pnlf10raidselect.Visible = False Then
                ' The four list branches above are checked first, so pnlf10raidselect is already
                ' known to be hidden when this test runs. This branch therefore fires for an open
                ' F10 dialog with no list open. It closes the dialog and the VD list behind it and
                ' reopens the span panel with its key guide, the same text F10 shows when it first
                ' opens that panel.
                pnlF10VD.Visible = False
                pnlInitialize.Visible = False
                pnlSelConfigArray.Visible = True
                btnSpan.Focus()
                lblGuide.Text = "Cursor Keys, SPACE-(De)Select F2-ChildInfo F3-SlotInfo F10-Configure Esc-Quit"
            ElseIf pnlEasyConfig.Visible = True And pnlHotSpare.Visible = True Then
                ' Focus returns to the port whose F4 opened the prompt, and that port's marker is
                ' cleared.
                pnlHotSpare.Visible = False
                ' The chain refocuses and clears one port per press, checked from port 2 upward. A
                ' marker further down the chain stays set if an earlier one matched.
                If port2hsp = 1 Then
                    btnPort2.Focus()
                    port2hsp = 0
                ElseIf port3hsp = 1 Then
                    btnPort3.Focus()
                    port3hsp = 0
                ElseIf port4hsp = 1 Then
                    btnPort4.Focus()
                    port4hsp = 0
                ElseIf port5hsp = 1 Then
                    btnPort5.Focus()
                    port5hsp = 0
                End If
                ' Yellow restores the array-menu frame that F4 turned white when it raised the
                ' hot-spare prompt.
                pnlColor.BackColor = Color.Yellow
                lblConfigure.ForeColor = Color.Yellow

            ElseIf pnlEasyConfig.Visible = True And pnlSelConfigArray.Visible = True Then
                ' Escape from the span panel backs out one level to the drive list. Focus goes to
                ' port 2 whichever port was used last, the description panel stays hidden, and the
                ' guide returns to the drive-list keys.
                pnlSelConfigArray.Visible = False
                btnPort2.Focus()
                pnlColor.BackColor = Color.Yellow
                lblConfigure.ForeColor = Color.Yellow
                pnlMgtDescription.Visible = False
                lblGuide.Text = "SPACE-Sel, ENTER-EndArray, F10-Configure, F2-Drive Info, F3-Virtual Drives, F4-HSP"
            ElseIf pnlEasyConfig.Visible = True And pnlInitialize.Visible = True And pnlFooter.Visible = True Then
                ' This is the VD list that F3 opens from a port, together with pnlFooter. The
                ' portNFocus flag set by F3 names the port to refocus. The chain takes the first
                ' set flag from port 2 upward and clears it, so the next F3 starts from a clean
                ' flag.
                pnlInitialize.Visible = False
                pnlFooter.Visible = False
                pnlMgtDescription.Visible = True
                Panel3.Visible = True
                If port2Focus = 1 Then
                    btnPort2.Focus()
                    port2Focus = 0
                ElseIf port3Focus = 1 Then
                    btnPort3.Focus()
                    port3Focus = 0
                ElseIf port4Focus = 1 Then
                    btnPort4.Focus()
                    port4Focus = 0
                ElseIf port5Focus = 1 Then
                    btnPort5.Focus()
                    port5Focus = 0
                End If
                pnlColor.BackColor = Color.Yellow
                lblConfigure.ForeColor = Color.Yellow

            ElseIf pnlPort2Info.Visible = True Then
                ' Each port info panel was opened by F2 on its own port. That hid Panel3 and
                ' pnlMgtDescription and whitened the frame, and Escape reverses all three before
                ' refocusing that port.
                pnlPort2Info.Visible = False
                Panel3.Visible = True
                pnlMgtDescription.Visible = True
                btnPort2.Focus()
                pnlColor.BackColor = Color.Yellow
                lblConfigure.ForeColor = Color.Yellow
            ElseIf pnlPort3Info.Visible = True Then
                pnlPort3Info.Visible = False
                Panel3.Visible = True
                pnlMgtDescription.Visible = True
                btnPort3.Focus()
                pnlColor.BackColor = Color.Yellow
                lblConfigure.ForeColor = Color.Yellow
            ElseIf pnlPort4Info.Visible = True Then
                pnlPort4Info.Visible = False
                Panel3.Visible = True
                pnlMgtDescription.Visible = True
                btnPort4.Focus()
                pnlColor.BackColor = Color.Yellow
                lblConfigure.ForeColor = Color.Yellow
            ElseIf pnlPort5Info.Visible = True Then
                pnlPort5Info.Visible = False
                Panel3.Visible = True
                pnlMgtDescription.Visible = True
                btnPort5.Focus()
                pnlColor.BackColor = Color.Yellow
                lblConfigure.ForeColor = Color.Yellow
            ElseIf pnlBootableFooter.Visible = True Then
                ' Escape also closes the boot-drive chooser behind the footer and clears
                ' selectBootD, so it goes back two levels to btnSelectBootD. The bootable-drive
                ' labels and the configuration-menu frame are all set yellow again.
                pnlBootableFooter.Visible = False
                pnlMgtDescription.Visible = True
                Panel3.Visible = True
                lblBootable.ForeColor = Color.Yellow
                pnlColorSelectBootable.BackColor = Color.Yellow
                lblBootableNumber.ForeColor = Color.Yellow
                lblBootableNumber2.ForeColor = Color.Yellow
                pnlSelectBootD.Visible = False
                btnSelectBootD.Focus()
                selectBootD = 0
                lblConfig.ForeColor = Color.Yellow
                pnlColor2.BackColor = Color.Yellow
            ElseIf pnlNothing.Visible = True Then
                ' Escape closes pnlNothing and pnlRebuild here. The dismissal block after this
                ' chain closes them for every other non-Space key, so by the time that block runs
                ' on an Escape press they are already hidden.
                pnlNothing.Visible = False
                pnlMgtDescription.Visible = True
                Panel3.Visible = True
            ElseIf pnlRebuild.Visible = True Then
                pnlRebuild.Visible = False
                pnlMgtDescription.Visible = True
                Panel3.Visible = True
            ElseIf pnlEasyConfig.Visible = True And lblConfigure.Text = "Easy Configuration - ARRAY SELECTION MENU" Then
                lblGuide.Text = "Use Cursor Keys To Navigate Between Items And Press Enter To Select An Option "
                pnlEasyConfig.Visible = False
                ' Drives chosen and not accepted into an array are dropped on leaving.
                selected = 0
                ' selected and the four portNSelect flags are zeroed together. Space raises and
                ' lowers them in step, so the count stays equal to the number of set flags.
                port2Select = 0
                port3Select = 0
                port4Select = 0
                port5Select = 0
                ' Pending hot-spare or VD changes turn Escape into a save prompt instead of
                ' leaving the menu, with No focused. The VD0 row is shown only when vd0 is
                ' nonzero.
                If hspChanges >= 1 Or vdPendingChange = 1 Then
                    ' LoadInitialize runs once pnlInitialize is visible. The save prompt is
                    ' brought to the front after pnlInitialize, so it ends up on top of the VD
                    ' list.
                    pnlInitialize.Visible = True
                    LoadInitialize()
                    pnlInitialize.BringToFront()
                    pnlSaveConfig.Visible = True
                    pnlSaveConfig.BringToFront()
                    If vd0 = 0 Then
                        pnlInitVD0.Visible = False
                    Else
                        pnlInitVD0.Visible = True
                    End If
                    ' Starting on No means a plain Enter does not save the pending changes.
                    btnSaveConfigNo.Focus()
                ElseIf hspChanges <= 0 Then
                    ' This branch is reached when hspChanges is zero or below and vdPendingChange
                    ' is not 1, so there is nothing waiting to be saved.
                    lblConfig.ForeColor = Color.Yellow
                    pnlColor2.BackColor = Color.Yellow
                    ' Leaving without changes clears the parity flags.
                    easySelectBoolean2 = 0
                    easySelectBoolean3 = 0
                    easySelectBoolean4 = 0
                    easySelectBoolean5 = 0
                    ' The flag that opened the menu decides which top-level button gets focus.
                    ' easyConfig is tested first, and if neither flag is 1, focus stays where it
                    ' was.
                    If easyConfig = 1 Then
                        easyConfig = 0
                        btnEasyConfig.Focus()
                    ElseIf newConfig = 1 Then
                        newConfig = 0
                        btnNewConfig.Focus()
                    End If

                End If
            ElseIf pnlEasyConfig.Visible = True And lblConfigure.Text = "View/Add Configuration - ARRAY SELECTION MENU" Then
                ' This exit clears only viewAddConfig. Unlike the Easy Configuration exit, it
                ' leaves selected, the port flags and the parity counters as they were.
                viewAddConfig = 0
                pnlEasyConfig.Visible = False
                btnViewConfig.Focus()
                lblConfig.ForeColor = Color.Yellow
                pnlColor2.BackColor = Color.Yellow
            ElseIf pnlEasyConfig.Visible = True And lblConfigure.Text = "New Configuration - ARRAY SELECTION MENU" Then
                pnlEasyConfig.Visible = False
                btnNewConfig.Focus()
                lblConfig.ForeColor = Color.Yellow
                pnlColor2.BackColor = Color.Yellow
                ' selected is zeroed before CheckChanges runs, so any use CheckChanges makes of
                ' the count sees zero.
                selected = 0
                CheckChanges()
            ElseIf pnlNewConfig.Visible = True Then
                ' Clearing newConfig here means a later Escape from the Easy Configuration menu
                ' will not choose btnNewConfig through that flag.
                pnlNewConfig.Visible = False
                newConfig = 0
                btnNewConfig.Focus()
                lblConfig.ForeColor = Color.Yellow
                pnlColor2.BackColor = Color.Yellow
            ElseIf pnlClearConfig.Visible = True Then
                ' Each configuration-menu prompt clears its own flag, refocuses its own button and
                ' sets the configuration frame yellow.
                clearConfig = 0
                pnlClearConfig.Visible = False
                btnClearConfig.Focus()
                lblConfig.ForeColor = Color.Yellow
                pnlColor2.BackColor = Color.Yellow
            ElseIf pnlSelectBootD.Visible = True Then
                selectBootD = 0
                pnlSelectBootD.Visible = False
                btnSelectBootD.Focus()
                lblConfig.ForeColor = Color.Yellow
                pnlColor2.BackColor = Color.Yellow
                ' Closing the boot-drive chooser also clears objectDriveCounter, so it starts
                ' again from zero the next time the chooser is used.
                objectDriveCounter = 0
            ElseIf pnlConfigure.Visible = True And pnlSaveConfig.Visible = True Then
                ' This is the save prompt raised by the Easy Configuration exit above. Escape
                ' discards it, closes both the VD list under it and the array menu, and zeroes
                ' hspChanges so the next exit does not ask again.
                pnlSaveConfig.Visible = False
                pnlInitialize.Visible = False
                pnlEasyConfig.Visible = False
                btnEasyConfig.Focus()
                lblConfig.ForeColor = Color.Yellow
                pnlColor2.BackColor = Color.Yellow
                easyConfig = 0
                hspChanges = 0
                ' A hot spare that is locked but was never saved is undone here. Its marker, lock
                ' and save flag go back to 0, which lets Space and F4 act on that port again. The
                ' chain undoes one port per press, checked from port 2 upward.
                If port2hspSave = 0 And port2hspLock = 1 Then
                    port2hsp = 0
                    port2hspLock = 0
                    port2hspSave = 0
                ElseIf port3hspSave = 0 And port3hspLock = 1 Then
                    port3hsp = 0
                    port3hspLock = 0
                    port3hspSave = 0
                ElseIf port4hspSave = 0 And port4hspLock = 1 Then
                    port4hsp = 0
                    port4hspLock = 0
                    port4hspSave = 0
                ElseIf port5hspSave = 0 And port5hspLock = 1 Then
                    port5hsp = 0
                    port5hspLock = 0
                    port5hspSave = 0
                End If
            ElseIf pnlConfigure.Visible = True Then
                ' With no popup above it, Escape from the configure menu returns to the management
                ' menu. config is cleared, btnConifgure gets focus, and the management frame turns
                ' yellow.
                pnlConfigure.Visible = False
                config = 0
                btnConifgure.Focus()
                lblMgt.ForeColor = Color.Yellow
                pnlColor1.BackColor = Color.Yellow
            ElseIf pnlInitialize.Visible = True And pnlInitializeQ.Visible = True Then
                pnlInitializeQ.Visible = False
                ' This is the question F10 raised for a chosen VD row. The chosen row gets a
                ' MediumBlue ForeColor and focus. Both row flags are then cleared, so F10 will not
                ' raise the question again until a row is chosen.
                If initVD0select = 1 Then
                    btnInitVD0.ForeColor = Color.MediumBlue
                    btnInitVD0.Focus()
                ElseIf initVD1select = 1 Then
                    btnInitVD1.ForeColor = Color.MediumBlue
                    btnInitVD1.Focus()
                End If
                initVD0select = 0
                initVD1select = 0
                pnlInitQColor.BackColor = Color.Yellow
                lblInitQ.ForeColor = Color.Yellow
            ElseIf pnlInitialize.Visible = True And pnlCCEscape.Visible = True Then
                ' This closes the message shown after S or A on the stop prompt, together with its
                ' shadow panel so no outline stays behind.
                pnlCCEscape.Visible = False
                pnlCCEscapeShadow.Visible = False
                ' A yellow ForeColor marks the VD row that was current, so focus goes back to it.
                ' If neither row is yellow, focus stays where it was.
                If btnInitVD0.ForeColor = Color.Yellow Then
                    btnInitVD0.Focus()
                ElseIf btnInitVD1.ForeColor = Color.Yellow Then
                    btnInitVD1.Focus()
                End If
            ElseIf pnlInitialize.Visible = True And pnlInitializeQ.Visible = False And pnlInitializeCC.Visible = True Then
                ' This branch leaves pnlInitializeCC open. On the same press the dismissal block
                ' below finds it visible and closes it. The row flags are already 0 by then, so
                ' that block refocuses btnObjectInitialize only if pnlObjectVDs is open; otherwise
                ' it keeps the focus set here.
                pnlInitializeQ.Visible = False
                If initVD0select = 1 Then
                    btnInitVD0.Focus()
                ElseIf initVD1select = 1 Then
                    btnInitVD1.Focus()
                End If
                initVD0select = 0
                initVD1select = 0
                pnlInitQColor.BackColor = Color.Yellow
                lblInitQ.ForeColor = Color.Yellow
            ElseIf pnlInitialize.Visible = True And pnlInitializeQ.Visible = False And pnlCC.Visible = False Then

                ' The flag that opened this screen decides which management button regains focus.
                ' If neither initialize nor consistency is 1, Escape does nothing here.
                If initialize = 1 Then
                    ' Both paths undo the same screen. They hide both initialize panels, clear the
                    ' row flags and the rows' ForeColors, restore the main guide text and put
                    ' lblGuide back at x = 202 on its current row. They differ only in the flag
                    ' they clear and the button they refocus.
                    pnlInitialize.Visible = False
                    pnlInitialize2.Visible = False
                    initVD0select = 0
                    initVD1select = 0
                    btnInitVD0.ForeColor = Color.White
                    btnInitVD1.ForeColor = Color.White
                    lblGuide.Text = "Use Cursor Keys To Navigate Between Items And Press Enter To Select An Option"
                    lblGuide.Location = New Point(202, lblGuide.Location.Y)
                    initialize = 0
                    btnInitialize.Focus()
                    lblMgt.ForeColor = Color.Yellow
                    pnlColor1.BackColor = Color.Yellow
                ElseIf consistency = 1 Then
                    pnlInitialize.Visible = False
                    pnlInitialize2.Visible = False
                    initVD0select = 0
                    initVD1select = 0
                    btnInitVD0.ForeColor = Color.White
                    btnInitVD1.ForeColor = Color.White
                    lblGuide.Text = "Use Cursor Keys To Navigate Between Items And Press Enter To Select An Option"
                    lblGuide.Location = New Point(202, lblGuide.Location.Y)
                    consistency = 0
                    btnConsistency.Focus()
                    lblMgt.ForeColor = Color.Yellow
                    pnlColor1.BackColor = Color.Yellow
                End If

            ElseIf pnlInitialize.Visible = True And pnlInitializeQ.Visible = False And pnlCC.Visible = True Then

                ' While a consistency check is running, Escape does not close the progress panel.
                ' Instead it raises the stop prompt and its shadow, which the S, C and A block
                ' near the end answers. For an initialize, Escape simply closes the progress panel
                ' and refocuses the row shown in yellow.
                If consistency = 1 Then
                    pnlCCStopShadow.Visible = True
                    pnlCCStopShadow.BringToFront()
                    pnlCCStop.Visible = True
                    pnlCCStop.BringToFront()
                ElseIf initialize = 1 Then
                    pnlCC.Visible = False
                    pnlCCShadow.Visible = False
                    If btnInitVD0.ForeColor = Color.Yellow Then
                        btnInitVD0.Focus()
                    ElseIf btnInitVD1.ForeColor = Color.Yellow Then
                        btnInitVD1.Focus()
                    End If
                End If

            ElseIf pnlAdapter0RebuildRate.Visible = True Then
                ' Escape leaves rebuildRateValue unchanged, discarding whatever was typed; only
                ' the Enter block below stores it. The other rate panels follow the same rule.
                pnlAdapter0RebuildRate.Visible = False
                ' Each adapter rate popup follows one pattern: hide it, refocus the button that
                ' opened it, clear its select flag, and set the adapter frame back to yellow.
                btnAdapter0RebuildRate.Focus()
                rebuildRateSelect = 0
                pnlColorAdapter0.BackColor = Color.Yellow
                lblAdapter0.ForeColor = Color.Yellow
            ElseIf pnlAdapter0CheckConstRate.Visible = True Then
                pnlAdapter0CheckConstRate.Visible = False
                btnAdapter0ChkConst.Focus()
                chkConstSelect = 0
                pnlColorAdapter0.BackColor = Color.Yellow
                lblAdapter0.ForeColor = Color.Yellow
            ElseIf pnlAdapter0FGIRate.Visible = True Then
                pnlAdapter0FGIRate.Visible = False
                btnAdapter0FGI.Focus()
                fgiSelect = 0
                pnlColorAdapter0.BackColor = Color.Yellow
                lblAdapter0.ForeColor = Color.Yellow
            ElseIf pnlAdapter0BGIRate.Visible = True Then
                pnlAdapter0BGIRate.Visible = False
                btnAdapter0BGI.Focus()
                bgiSelect = 0
                pnlColorAdapter0.BackColor = Color.Yellow
                lblAdapter0.ForeColor = Color.Yellow
            ElseIf pnlAdapter0DWC.Visible = True Then
                pnlAdapter0DWC.Visible = False
                ' pnlAdapter0DWC is shared by the adapter screen and the VD parameter screen. The
                ' flag set by whichever screen opened it picks the button to refocus. Both frames
                ' are reset to yellow whichever path opened the popup.
                If diskWCSelect = 1 Then
                    btnAdapter0DiskWC.Focus()
                    diskWCSelect = 0
                ElseIf objectDiskWCSelect = 1 Then
                    btnVUPDiskWC.Focus()
                    objectDiskWCSelect = 0
                End If
                pnlColorAdapter0.BackColor = Color.Yellow
                lblAdapter0.ForeColor = Color.Yellow
                pnlColorViewUpdateParam.BackColor = Color.Yellow
                lblViewUpdateParam.ForeColor = Color.Yellow
            ElseIf pnlAdapter0ReadAhead.Visible = True Then
                pnlAdapter0ReadAhead.Visible = False
                ' Read-ahead uses the same two-owner rule as disk write cache, with
                ' readAheadSelect for the adapter button and objectReadAheadSelect for the VD
                ' parameter button.
                If readAheadSelect = 1 Then
                    btnAdapter0ReadAhead.Focus()
                    readAheadSelect = 0
                ElseIf objectReadAheadSelect = 1 Then
                    btnVUPReadAhead.Focus()
                    objectReadAheadSelect = 0
                End If
                pnlColorAdapter0.BackColor = Color.Yellow
                lblAdapter0.ForeColor = Color.Yellow
                pnlColorViewUpdateParam.BackColor = Color.Yellow
                lblViewUpdateParam.ForeColor = Color.Yellow
            ElseIf pnlAdapter0BiosState.Visible = True Then
                pnlAdapter0BiosState.Visible = False
                btnAdapter0BiosState.Focus()
                biosStateSelect = 0
                pnlColorAdapter0.BackColor = Color.Yellow
                lblAdapter0.ForeColor = Color.Yellow
            ElseIf pnlAdapter0ContOnError.Visible = True Then
                pnlAdapter0ContOnError.Visible = False
                btnAdapter0ContOnError.Focus()
                contOnErrorSelect = 0
                pnlColorAdapter0.BackColor = Color.Yellow
                lblAdapter0.ForeColor = Color.Yellow
            ElseIf pnlAdapter0FastInit.Visible = True Then
                pnlAdapter0FastInit.Visible = False
                btnAdapter0FastInit.Focus()
                fastInitSelect = 0
                pnlColorAdapter0.BackColor = Color.Yellow
                lblAdapter0.ForeColor = Color.Yellow
            ElseIf pnlAdapter0AutoRebuild.Visible = True Then
                pnlAdapter0AutoRebuild.Visible = False
                btnAdapter0AutoRebuild.Focus()
                autoRebuildSelect = 0
                pnlColorAdapter0.BackColor = Color.Yellow
                lblAdapter0.ForeColor = Color.Yellow
            ElseIf pnlAdapter0AutoResume.Visible = True Then
                pnlAdapter0AutoResume.Visible = False
                btnAdapter0AutoResume.Focus()
                autoResumeSelect = 0
                pnlColorAdapter0.BackColor = Color.Yellow
                lblAdapter0.ForeColor = Color.Yellow
            ElseIf pnlAdapter0.Visible = True Then
                pnlAdapter0.Visible = False
                ' Leaving the adapter settings screen clears adapter0 and returns to the adapter
                ' list, whose frame turns yellow again.
                adapter0 = 0
                btnAdapter0.Focus()
                lblSelAdapter.ForeColor = Color.Yellow
                pnlColorSelAdapter.BackColor = Color.Yellow
            ElseIf pnlSelAdapter.Visible = True Then
                pnlSelAdapter.Visible = False
                ' Leaving the adapter list returns to the objects menu, where btnAdapter regains
                ' focus.
                adapter = 0
                btnAdapter.Focus()
                lblObject.ForeColor = Color.Yellow
                pnlColorObject.BackColor = Color.Yellow
            ElseIf pnlObjectVDs.Visible = True And pnlInitializeCC.Visible = True Then
                ' This branch only restores focus and colours and leaves pnlInitializeCC visible.
                ' Later on the same press the dismissal block hides pnlInitializeCC, brings back
                ' Panel3 and the description, and refocuses btnObjectInitialize again if no VD row
                ' flag is set.
                btnObjectInitialize.Focus()
                objectInitializeSelect = 0
                pnlColorObjectVDs.BackColor = Color.Yellow
                lblObjectVDs.ForeColor = Color.Yellow
                lblObjectVDsNumber.ForeColor = Color.Yellow
            ElseIf pnlObjectVDs.Visible = True And pnlCCEscape.Visible = True Then
                ' This branch also clears consistency, so the objects VD screen's check state is
                ' reset when the message closes.
                pnlCCEscape.Visible = False
                pnlCCEscapeShadow.Visible = False
                btnObjectCheckCon.Focus()
                objectCheckConsistencySelect = 0
                pnlColorObjectVDs.BackColor = Color.Yellow
                lblObjectVDs.ForeColor = Color.Yellow
                lblObjectVDsNumber.ForeColor = Color.Yellow
                consistency = 0
            ElseIf pnlObjects.Visible = True And pnlObjectCheckConQ.Visible = False And pnlCC.Visible = True Then

                ' This is the same running-check rule as on the initialize screen, reached from
                ' the objects screen while the check question is hidden.
                If consistency = 1 Then
                    pnlCCStopShadow.Visible = True
                    pnlCCStopShadow.BringToFront()
                    pnlCCStop.Visible = True
                    pnlCCStop.BringToFront()
                ElseIf initialize = 1 Then
                    pnlCC.Visible = False
                    pnlCCShadow.Visible = False
                    btnObjectInitialize.Focus()
                    objectInitializeSelect = 0
                    pnlColorObjectVDs.BackColor = Color.Yellow
                    lblObjectVDs.ForeColor = Color.Yellow
                    lblObjectVDsNumber.ForeColor = Color.Yellow
                End If

            ElseIf pnlObjectVDs.Visible = True And pnlViewUpdateParam.Visible = True Then
                pnlViewUpdateParam.Visible = False
                ' Closing the VD parameter screen returns to the per-VD action list, with its
                ' frame and both labels set yellow.
                btnObjectViewUpdateParam.Focus()
                objectViewUpdateParameterSelect = 0
                lblObjectVDs.ForeColor = Color.Yellow
                lblObjectVDsNumber.ForeColor = Color.Yellow
                pnlColorObjectVDs.BackColor = Color.Yellow
            ElseIf pnlObjectVDs.Visible = True And pnlObjectCheckConQ.Visible = True Then
                pnlObjectCheckConQ.Visible = False
                btnObjectCheckCon.Focus()
                objectCheckConsistencySelect = 0
                pnlColorObjectVDs.BackColor = Color.Yellow
                lblObjectVDs.ForeColor = Color.Yellow
                lblObjectVDsNumber.ForeColor = Color.Yellow
            ElseIf pnlObjectVDs.Visible = True And pnlInitializeQ.Visible = True Then
                pnlInitializeQ.Visible = False
                ' Focus returns to btnObjectInitialize only when the question came from it.
                ' Otherwise focus stays where it was, although the flag and colours are still
                ' reset.
                If objectInitializeSelect = 1 Then
                    btnObjectInitialize.Focus()
                End If
                objectInitializeSelect = 0
                pnlColorObjectVDs.BackColor = Color.Yellow
                lblObjectVDs.ForeColor = Color.Yellow
                lblObjectVDsNumber.ForeColor = Color.Yellow
            ElseIf pnlObjectVDs.Visible = True And pnlCC.Visible = True Then

                If consistency = 1 Then
                    pnlCCStopShadow.Visible = True
                    pnlCCStopShadow.BringToFront()
                    pnlCCStop.Visible = True
                    pnlCCStop.BringToFront()
                ElseIf initialize = 1 Then
                    pnlCC.Visible = False
                    pnlCCShadow.Visible = False
                    btnObjectInitialize.Focus()
                    objectInitializeSelect = 0
                    pnlColorObjectVDs.BackColor = Color.Yellow
                    lblObjectVDs.ForeColor = Color.Yellow
                    lblObjectVDsNumber.ForeColor = Color.Yellow
                End If
            ElseIf pnlObjectVD.Visible = True And pnlObjectVDs.Visible = True Then
                ' Leaving one VD's action menu clears initialize and returns to the VD list. The
                ' row whose flag is set regains focus, with VD0 tested first.
                pnlObjectVDs.Visible = False
                initialize = 0
                lblObjectVD.ForeColor = Color.Yellow
                lblObjectVDNumber.ForeColor = Color.Yellow
                pnlColorObjectVD.BackColor = Color.Yellow
                If objectVD0Select = 1 Then
                    btnObjectVD0.Focus()
                    objectVD0Select = 0
                ElseIf objectVD1Select = 1 Then
                    btnObjectVD1.Focus()
                    objectVD1Select = 0
                End If
            ElseIf pnlObjects.Visible = True And pnlObjectVD.Visible = True Then
                ' Closing the VD list clears virtualDrive and virtualDriveCounter, so reopening it
                ' starts from the first row.
                pnlObjectVD.Visible = False
                pnlColorObject.BackColor = Color.Yellow
                lblObject.ForeColor = Color.Yellow
                btnVirtualDrives.Focus()
                virtualDrive = 0
                virtualDriveCounter = 0
            ElseIf pnlObjects.Visible = True Then
                ' At the objects menu itself, Escape clears objects and initialize and returns to
                ' the management menu.
                pnlObjects.Visible = False
                initialize = 0
                btnObjects.Focus()
                objects = 0
                lblMgt.ForeColor = Color.Yellow
                pnlColor1.BackColor = Color.Yellow
            ElseIf pnlConfigure.Visible = False Then
                ' This is the last branch. Only when nothing above matched and the configure menu
                ' is hidden does Escape raise the exit prompt, with btnExitYes focused.
                pnlExit.Visible = True
                btnExitYes.Focus()
                btnConifgure.BackColor = Color.MediumBlue
            End If
        ElseIf e.KeyCode = Keys.Space Then
            ' Space toggles the focused port in or out of the new array. It does nothing while
            ' pnlNothing is shown, and nothing on a port without focus.
            If btnPort2.Focused = True And pnlNothing.Visible = False Then
                ' Ports with port2hspLock or port2Lock set ignore Space, and every port ignores it
                ' while pnlNothing is shown.
                If port2hspLock = 0 Then
                    If port2Lock = 0 Then
                        ' The parity of this per-port counter decides select or deselect. At 0 a
                        ' press selects and makes it 1, the next press deselects and makes it 2,
                        ' and so on. Escape from the array menu resets all four counters to 0.
                        If easySelectBoolean2 Mod 2 = 0 Then
                            ' The suffix is the drive's position in the new array. With vd0 = 0,
                            ' selecting port 3 and then port 5 labels them "ONLIN A00-00" and
                            ' "ONLIN A00-01". Deselecting frees that number, and the next
                            ' selection takes the lowest number not in use.
                            If vd0 = 0 Then
                                btnPort2.Text = "ONLIN A00-0" & FreeArrayPosition("ONLIN A00-0")
                            ElseIf vd1 = 0 Then
                                btnPort2.Text = "ONLIN A01-0" & FreeArrayPosition("ONLIN A01-0")
                            End If
                            ' The counter, flag and count change even when vd0 and vd1 are both
                            ' nonzero and neither branch above renamed the button.
                            easySelectBoolean2 += 1
                            port2Select = 1
                            ' selected counts the chosen drives. F10 needs at least two, and the
                            ' RAID level and size chosen on F10 both depend on this count.
                            selected += 1
                        Else
                            ' Deselecting writes READY, which frees this port's position number
                            ' for FreeArrayPosition to hand out again.
                            btnPort2.Text = "READY"
                            easySelectBoolean2 += 1
                            port2Select = 0
                            selected -= 1

                        End If
                    Else

                    End If
                Else

                End If
            ElseIf btnPort3.Focused = True And pnlNothing.Visible = False Then
                ' Ports 3 to 5 repeat port 2's toggle, each with its own parity counter, select
                ' flag, lock and hot-spare lock.
                If port3hspLock = 0 Then
                    If port3Lock = 0 Then
                        If easySelectBoolean3 Mod 2 = 0 Then
                            If vd0 = 0 Then
                                btnPort3.Text = "ONLIN A00-0" & FreeArrayPosition("ONLIN A00-0")
                            ElseIf vd1 = 0 Then
                                btnPort3.Text = "ONLIN A01-0" & FreeArrayPosition("ONLIN A01-0")
                            End If
                            easySelectBoolean3 += 1
                            port3Select = 1
                            selected += 1
                        Else
                            btnPort3.Text = "READY"
                            easySelectBoolean3 += 1
                            port3Select = 0
                            selected -= 1
                        End If
                    Else

                    End If
                Else

                End If
            ElseIf btnPort4.Focused = True And pnlNothing.Visible = False Then
                If port4hspLock = 0 Then
                    If port4Lock = 0 Then
                        If easySelectBoolean4 Mod 2 = 0 Then
                            If vd0 = 0 Then
                                btnPort4.Text = "ONLIN A00-0" & FreeArrayPosition("ONLIN A00-0")
                            ElseIf vd1 = 0 Then
                                btnPort4.Text = "ONLIN A01-0" & FreeArrayPosition("ONLIN A01-0")
                            End If
                            easySelectBoolean4 += 1
                            port4Select = 1
                            selected += 1
                        Else
                            btnPort4.Text = "READY"
                            easySelectBoolean4 += 1
                            port4Select = 0
                            selected -= 1
                        End If
                    Else

                    End If
                Else

                End If
            ElseIf btnPort5.Focused = True And pnlNothing.Visible = False Then
                If port5hspLock = 0 Then
                    If port5Lock = 0 Then
                        If easySelectBoolean5 Mod 2 = 0 Then
                            If vd0 = 0 Then
                                btnPort5.Text = "ONLIN A00-0" & FreeArrayPosition("ONLIN A00-0")
                            ElseIf vd1 = 0 Then
                                btnPort5.Text = "ONLIN A01-0" & FreeArrayPosition("ONLIN A01-0")
                            End If
                            easySelectBoolean5 += 1
                            port5Select = 1
                            selected += 1
                        Else
                            btnPort5.Text = "READY"
                            easySelectBoolean5 += 1
                            port5Select = 0
                            selected -= 1
                        End If
                    Else

                    End If
                Else

                End If
            End If
        End If
        ' Any key except Space closes these message and info panels; Space never does. By now the
        ' Escape chain has already acted on this press. So for Escape this block only reaches
        ' panels the chain left open, such as pnlWarning, pnlInitializeCC, disk coercion and
        ' factory default.
        If pnlNothing.Visible = True And e.KeyCode <> Keys.Space Then
            ' Once the Escape chain has hidden pnlNothing or pnlRebuild, these two tests match
            ' only for other non-Space keys.
            pnlNothing.Visible = False
            pnlMgtDescription.Visible = True
            Panel3.Visible = True
        ElseIf pnlRebuild.Visible = True And e.KeyCode <> Keys.Space Then
            pnlRebuild.Visible = False
            pnlMgtDescription.Visible = True
            Panel3.Visible = True
        ElseIf pnlWarning.Visible = True And e.KeyCode <> Keys.Space Then
            pnlWarning.Visible = False
            pnlMgtDescription.Visible = True
            Panel3.Visible = True
            ' The flag set by whichever screen raised the warning decides which disk write cache
            ' button is refocused, with the adapter button tested first.
            If diskWCSelect = 1 Then
                btnAdapter0DiskWC.Focus()
                diskWCSelect = 0
            ElseIf objectDiskWCSelect = 1 Then
                objectDiskWCSelect = 0
                btnVUPDiskWC.Focus()
            End If
        ElseIf pnlChild.Visible = True And e.KeyCode <> Keys.Space Then
            ' pnlChild and pnlSlot close on any non-Space key exactly as they do on Escape,
            ' including hiding the child labels.
            pnlChild.Visible = False
            Panel3.Visible = True
            pnlMgtDescription.Visible = True
            btnSpan.Focus()
            lblChild0.Visible = False
            lblChild1.Visible = False
            lblChild2.Visible = False
            lblChild3.Visible = False
        ElseIf pnlSlot.Visible = True And e.KeyCode <> Keys.Space Then
            pnlSlot.Visible = False
            Panel3.Visible = True
            pnlMgtDescription.Visible = True
            btnSpan.Focus()
        ElseIf pnlAdapter0DiskCoercion.Visible = True And e.KeyCode <> Keys.Space Then
            ' Disk coercion and factory default have no branch in the Escape chain, so Escape and
            ' every other non-Space key close them here.
            pnlAdapter0DiskCoercion.Visible = False
            pnlMgtDescription.Visible = True
            Panel3.Visible = True
            btnAdapter0DiskCoercion.Focus()
            diskCoercionSelect = 0
            pnlColorAdapter0.BackColor = Color.Yellow
            lblAdapter0.ForeColor = Color.Yellow
        ElseIf pnlAdapter0FactoryDefault.Visible = True And e.KeyCode <> Keys.Space Then
            pnlAdapter0FactoryDefault.Visible = False
            pnlMgtDescription.Visible = True
            Panel3.Visible = True
            btnAdapter0FactoryDefault.Focus()
            factoryDefaultSelect = 0
            pnlColorAdapter0.BackColor = Color.Yellow
            lblAdapter0.ForeColor = Color.Yellow
        ElseIf pnlInitializeCC.Visible = True And e.KeyCode <> Keys.Space Then
            pnlInitializeCC.Visible = False
            pnlMgtDescription.Visible = True
            Panel3.Visible = True
            ' A chosen VD row regains focus in MediumBlue, as it does when the question is closed.
            ' Failing that, the objects VD screen's initialize button is refocused if that screen
            ' is open.
            If initVD0select = 1 Then
                btnInitVD0.Focus()
                btnInitVD0.ForeColor = Color.MediumBlue
            ElseIf initVD1select = 1 Then
                btnInitVD1.Focus()
                btnInitVD1.ForeColor = Color.MediumBlue
            ElseIf pnlObjectVDs.Visible = True Then
                btnObjectInitialize.Focus()
                objectInitializeSelect = 0
                pnlColorObjectVDs.BackColor = Color.Yellow
                lblObjectVDs.ForeColor = Color.Yellow
                lblObjectVDsNumber.ForeColor = Color.Yellow
            End If
            ' Both row flags are cleared whichever path above ran, so F10 will not reopen a
            ' question until a row is chosen again.
            initVD0select = 0
            initVD1select = 0
        ElseIf pnlPort2Info.Visible = True And e.KeyCode <> Keys.Space Then
            pnlPort2Info.Visible = False
            Panel3.Visible = True
            pnlMgtDescription.Visible = True
            btnPort2.Focus()
            pnlColor.BackColor = Color.Yellow
            lblConfigure.ForeColor = Color.Yellow
        ElseIf pnlPort3Info.Visible = True And e.KeyCode <> Keys.Space Then
            pnlPort3Info.Visible = False
            Panel3.Visible = True
            pnlMgtDescription.Visible = True
            btnPort3.Focus()
            pnlColor.BackColor = Color.Yellow
            lblConfigure.ForeColor = Color.Yellow
        ElseIf pnlPort4Info.Visible = True And e.KeyCode <> Keys.Space Then
            pnlPort4Info.Visible = False
            Panel3.Visible = True
            pnlMgtDescription.Visible = True
            btnPort4.Focus()
            pnlColor.BackColor = Color.Yellow
            lblConfigure.ForeColor = Color.Yellow
        ElseIf pnlPort5Info.Visible = True And e.KeyCode <> Keys.Space Then
            pnlPort5Info.Visible = False
            Panel3.Visible = True
            pnlMgtDescription.Visible = True
            btnPort5.Focus()
            pnlColor.BackColor = Color.Yellow
            lblConfigure.ForeColor = Color.Yellow

        ElseIf pnlInitialize.Visible = True And pnlFooter.Visible = True And e.KeyCode <> Keys.Space Then
            ' The VD list opened by F3 closes on any non-Space key, using the same portNFocus rule
            ' as the Escape branch to pick which port regains focus.
            pnlInitialize.Visible = False
            pnlFooter.Visible = False
            pnlMgtDescription.Visible = True
            Panel3.Visible = True
            If port2Focus = 1 Then
                btnPort2.Focus()
                port2Focus = 0
            ElseIf port3Focus = 1 Then
                btnPort3.Focus()
                port3Focus = 0
            ElseIf port4Focus = 1 Then
                btnPort4.Focus()
                port4Focus = 0
            ElseIf port5Focus = 1 Then
                btnPort5.Focus()
                port5Focus = 0
            End If
            pnlColor.BackColor = Color.Yellow
            lblConfigure.ForeColor = Color.Yellow
        ElseIf pnlBootableFooter.Visible = True And e.KeyCode <> Keys.Space Then
            ' Closing the footer also closes the boot-drive chooser behind it and clears
            ' selectBootD, so focus goes back to btnSelectBootD.
            pnlBootableFooter.Visible = False
            pnlMgtDescription.Visible = True
            Panel3.Visible = True
            lblBootable.ForeColor = Color.Yellow
            pnlColorSelectBootable.BackColor = Color.Yellow
            pnlSelectBootD.Visible = False
            btnSelectBootD.Focus()
            selectBootD = 0
            lblConfig.ForeColor = Color.Yellow
            pnlColor2.BackColor = Color.Yellow
        End If
        ' The F2, F3 and F4 blocks must stay after the dismissal block. If they ran before it, the
        ' panel they just opened would be visible when that block checks, and the same key press
        ' would close it again.
        If e.KeyCode = Keys.F2 And btnPort2.Focused = True Then
            ' F2 on a port shows that port's info panel on top, hides Panel3 and the description,
            ' and whitens the array-menu frame. Each closing path undoes all of this.
            pnlPort2Info.Visible = True
            pnlPort2Info.BringToFront()
            pnlPort2Info.Focus()
            Panel3.Visible = False
            pnlMgtDescription.Visible = False
            ' Opening a popup turns the frame behind it white. Each matching close path in this
            ' handler sets that frame back to yellow.
            pnlColor.BackColor = Color.White
            lblConfigure.ForeColor = Color.White
        ElseIf e.KeyCode = Keys.F2 And btnPort3.Focused = True Then
            pnlPort3Info.Visible = True
            pnlPort3Info.BringToFront()
            pnlPort3Info.Focus()
            Panel3.Visible = False
            pnlMgtDescription.Visible = False
            pnlColor.BackColor = Color.White
            lblConfigure.ForeColor = Color.White
        ElseIf e.KeyCode = Keys.F2 And btnPort4.Focused = True Then
            pnlPort4Info.Visible = True
            pnlPort4Info.BringToFront()
            pnlPort4Info.Focus()
            Panel3.Visible = False
            pnlMgtDescription.Visible = False
            pnlColor.BackColor = Color.White
            lblConfigure.ForeColor = Color.White
        ElseIf e.KeyCode = Keys.F2 And btnPort5.Focused = True Then
            pnlPort5Info.Visible = True
            pnlPort5Info.BringToFront()
            pnlPort5Info.Focus()
            Panel3.Visible = False
            pnlMgtDescription.Visible = False
            pnlColor.BackColor = Color.White
            lblConfigure.ForeColor = Color.White
        ElseIf e.KeyCode = Keys.F2 And pnlSelConfigArray.Visible = True Then
            ' On the span panel, F2 shows the child list instead of a port panel. The port tests
            ' come first in this chain, so a focused port takes priority.
            pnlChild.Visible = True
            pnlChild.BringToFront()
            pnlChild.Focus()
            ' One child label per selected port: port 2 maps to lblChild0, and so on up to port 5
            ' and lblChild3.
            If port2Select = 1 Then
                lblChild0.Visible = True
            End If
            If port3Select = 1 Then
                lblChild1.Visible = True
            End If
            If port4Select = 1 Then
                lblChild2.Visible = True
            End If
            If port5Select = 1 Then
                lblChild3.Visible = True
            End If
            Panel3.Visible = False
            pnlMgtDescription.Visible = False
        End If
        ' F3 opens the VD list over the drive menu at a fixed position, together with its footer.
        ' port2Focus records which port gets focus back when the list closes.
        If e.KeyCode = Keys.F3 And btnPort2.Focused = True Then
            ' F3 makes pnlInitialize visible before calling LoadInitialize and then loadVDs,
            ' raises it at (315, 200) and shows pnlFooter with it. This differs from F10, which
            ' places the same panel without moving it.
            pnlInitialize.Visible = True
            LoadInitialize()
            loadVDs()
            pnlInitialize.BringToFront()
            pnlInitialize.Location = New Point(315, 200)
            pnlInitialize.Focus()
            Panel3.Visible = False
            pnlMgtDescription.Visible = False
            pnlFooter.Visible = True
            port2Focus = 1
            pnlColor.BackColor = Color.White
            lblConfigure.ForeColor = Color.White
        ElseIf e.KeyCode = Keys.F3 And btnPort3.Focused = True Then
            pnlInitialize.Visible = True
            LoadInitialize()
            loadVDs()
            pnlInitialize.BringToFront()
            pnlInitialize.Location = New Point(315, 200)
            pnlInitialize.Focus()
            Panel3.Visible = False
            pnlMgtDescription.Visible = False
            pnlFooter.Visible = True
            port3Focus = 1
            pnlColor.BackColor = Color.White
            lblConfigure.ForeColor = Color.White
        ElseIf e.KeyCode = Keys.F3 And btnPort4.Focused = True Then
            pnlInitialize.Visible = True
            LoadInitialize()
            loadVDs()
            pnlInitialize.BringToFront()
            pnlInitialize.Location = New Point(315, 200)
            pnlInitialize.Focus()
            Panel3.Visible = False
            pnlMgtDescription.Visible = False
            pnlFooter.Visible = True
            port4Focus = 1
            pnlColor.BackColor = Color.White
            lblConfigure.ForeColor = Color.White
        ElseIf e.KeyCode = Keys.F3 And btnPort5.Focused = True Then
            pnlInitialize.Visible = True
            LoadInitialize()
            loadVDs()
            pnlInitialize.BringToFront()
            pnlInitialize.Location = New Point(315, 200)
            pnlInitialize.Focus()
            Panel3.Visible = False
            pnlMgtDescription.Visible = False
            pnlFooter.Visible = True
            port5Focus = 1
            pnlColor.BackColor = Color.White
            lblConfigure.ForeColor = Color.White
        ElseIf e.KeyCode = Keys.F3 And pnlSelConfigArray.Visible = True Then
            pnlSlot.Visible = True
            pnlSlot.BringToFront()
            pnlSlot.Focus()
            ' lblSlotNumber shows how many drives are currently selected.
            lblSlotNumber.Text = selected.ToString
            ' 237464 is half of 474928 and 475883 is half of 951766, the two-drive figures used by
            ' F10. If no port is selected, neither branch runs and the previous size text stays.
            If port2Select = 1 Or port3Select = 1 Then
                lblSlotSize.Text = "237464"
            ElseIf (port2Select = 0 Or port3Select = 0) And port4Select = 1 Or port5Select = 1 Then
                lblSlotSize.Text = "475883"
            End If
            Panel3.Visible = False
            pnlMgtDescription.Visible = False
        End If
        ' A hot spare can only be set on a port that is neither selected for the new array nor
        ' already locked as a spare. port2hsp records the port so Escape can refocus it.
        If e.KeyCode = Keys.F4 And btnPort2.Focused = True Then
            ' Both checks must pass before the prompt opens. A selected port or an already locked
            ' spare ignores F4, and port2hsp stays 0.
            If port2Select = 0 Then
                If port2hspLock = 0 Then
                    port2hsp = 1
                    pnlHotSpare.Visible = True
                    pnlHotSpare.BringToFront()
                    btnHotSpareNo.Focus()
                    pnlColor.BackColor = Color.White
                    lblConfigure.ForeColor = Color.White
                Else

                End If
            Else

            End If
        ElseIf e.KeyCode = Keys.F4 And btnPort3.Focused = True Then
            If port3Select = 0 Then
                If port3hspLock = 0 Then
                    port3hsp = 1
                    pnlHotSpare.Visible = True
                    pnlHotSpare.BringToFront()
                    btnHotSpareNo.Focus()
                    pnlColor.BackColor = Color.White
                    lblConfigure.ForeColor = Color.White
                Else

                End If
            Else

            End If
        ElseIf e.KeyCode = Keys.F4 And btnPort4.Focused = True Then
            If port4Select = 0 Then
                If port4hspLock = 0 Then
                    port4hsp = 1
                    pnlHotSpare.Visible = True
                    pnlHotSpare.BringToFront()
                    btnHotSpareNo.Focus()
                    pnlColor.BackColor = Color.White
                    lblConfigure.ForeColor = Color.White
                Else

                End If
            Else

            End If
        ElseIf e.KeyCode = Keys.F4 And btnPort5.Focused = True Then
            If port5Select = 0 Then
                If port5hspLock = 0 Then
                    port5hsp = 1
                    pnlHotSpare.Visible = True
                    pnlHotSpare.BringToFront()
                    btnHotSpareNo.Focus()
                    pnlColor.BackColor = Color.White
                    lblConfigure.ForeColor = Color.White
                Else

                End If
            Else

            End If
        End If
        ' A chosen VD row turns F10 into the initialize or consistency confirmation, and this test
        ' wins over the array-menu F10 below. Focus starts on No, so Enter alone does not confirm.
        If e.KeyCode = Keys.F10 And (initVD0select = 1 Or initVD1select = 1) Then
            If initialize = 1 Then
                pnlInitializeQ.Visible = True
                pnlInitializeQ.BringToFront()
                btnInitQNo.Focus()
                ' Only the initialize path changes the description text; the consistency path
                ' leaves it as it was.
                lblMgtDescription.Text = "Init Will Destroy Data On Selected VD(s)"
                ' Only the initialize path moves pnlMgtDescription to x = 400. Label28's x depends
                ' on its text: 89 for "Initialize?" and 65 for "Consistency Check?".
                pnlMgtDescription.Location = New Point(400, pnlMgtDescription.Location.Y)
                Label28.Text = "Initialize?"
                Label28.Location = New Point(89, Label28.Location.Y)
            ElseIf consistency = 1 Then
                pnlInitializeQ.Visible = True
                pnlInitializeQ.BringToFront()
                btnInitQNo.Focus()
                Label28.Text = "Consistency Check?"
                Label28.Location = New Point(65, Label28.Location.Y)
            End If
        ElseIf e.KeyCode = Keys.F10 And pnlEasyConfig.Visible = True And pnlSelConfigArray.Visible = False Then
            ' With fewer than two drives chosen, F10 does nothing. It also does nothing while
            ' pnlInitialize is open.
            If selected = 0 Then

            ElseIf selected = 1 Then

            ElseIf selected >= 2 Then
                ' The F10 that opens the span panel and the F10 that configures share one
                ' If/ElseIf chain, so a single press cannot do both.
                If pnlInitialize.Visible = False Then
                    pnlSelConfigArray.Visible = True
                    pnlSelConfigArray.BringToFront()
                    btnSpan.Focus()
                    pnlColor.BackColor = Color.White
                    lblConfigure.ForeColor = Color.White
                    lblGuide.Text = "Cursor Keys, SPACE-(De)Select F2-ChildInfo F3-SlotInfo F10-Configure Esc-Quit"
                Else

                End If
            Else

            End If
        ElseIf e.KeyCode = Keys.F10 And pnlEasyConfig.Visible = True And pnlSelConfigArray.Visible = True Then
            ' Configuration goes ahead only when the span button reads exactly "SPAN-1". Any other
            ' text, empty included, makes F10 a no-op here.
            If Not btnSpan.Text = "SPAN-1" Then

            Else
                ' Opening the F10 dialog resets the span flags and empties btnSpan. After that,
                ' F10 on the span panel does nothing until the button reads "SPAN-1" again.
                lblGuide.Text = "Use Cursor Keys To Navigate Between Items And Press Enter To Select An Option "
                spanSelected = 0
                spanSelect = 0
                btnSpan.Text = ""
                pnlSelConfigArray.Visible = False
                pnlInitialize.Visible = True
                pnlInitVD0.Visible = True
                pnlInitialize.BringToFront()
                pnlF10VD.Visible = True
                pnlF10VD.BringToFront()
                ' Focus starts on the RAID field. Escape from each list then moves down the fields
                ' in order, as in the Escape chain.
                btnf10Raid.Focus()
                ' Two drives give RAID 1; three or four give RAID 0. With no VD yet, the result
                ' goes to the VD0 row labels. When vd0 is 1, it goes to the VD1 row, which is made
                ' visible.
                If vd0 = 0 And vd1 = 0 Then
                    If selected = 2 Then
                        btnf10Raid.Text = "RAID    = 1"
                        lblRaidNumber.Text = "1"
                        ' vd0Raid is written in both branches, including when the result goes to
                        ' the VD1 row. If vd1 is already 1, neither branch runs, and the RAID
                        ' field and row labels keep their previous text.
                        vd0Raid = 1
                    ElseIf selected >= 3 Then
                        btnf10Raid.Text = "RAID    = 0"
                        lblRaidNumber.Text = "0"
                        vd0Raid = 0
                    End If
                    ' lblRaidSize first receives vd0SizeMeta. On this same press the size step
                    ' below overwrites it with a GB figure, because that step tests the same vd0
                    ' and vd1 condition. lblStripeSize receives the drive count.
                    lblRaidSize.Text = vd0SizeMeta.ToString
                    lblStripeSize.Text = selected.ToString
                ElseIf vd0 = 1 And vd1 = 0 Then
                    pnlInitVD1.Visible = True
                    If selected = 2 Then
                        btnf10Raid.Text = "RAID    = 1"
                        lblRaidnumber1.Text = "1"
                        vd0Raid = 1
                    ElseIf selected >= 3 Then
                        btnf10Raid.Text = "RAID    = 0"
                        lblRaidnumber1.Text = "0"
                        vd0Raid = 0
                    End If
                    ' The VD1 row gets the same treatment, and its size label is likewise replaced
                    ' further down.
                    lblRaidSize1.Text = vd0SizeMeta.ToString
                    lblStripeSize1.Text = selected.ToString
                End If
                ' All eleven combinations of two to four ports are listed, and selected >= 2 was
                ' checked before, so f10size is always assigned on this path. f10size and
                ' f10sizeOriginal start equal.
                If port2Select = 1 And port3Select = 1 And port4Select = 0 And port5Select = 0 Then
                    f10size = 474928
                    f10sizeOriginal = 474928
                ElseIf port2Select = 1 And port3Select = 0 And port4Select = 1 And port5Select = 0 Then
                    f10size = 474928
                    f10sizeOriginal = 474928
                ElseIf port2Select = 1 And port3Select = 0 And port4Select = 0 And port5Select = 1 Then
                    f10size = 474928
                    f10sizeOriginal = 474928
                ElseIf port2Select = 0 And port3Select = 1 And port4Select = 1 And port5Select = 0 Then
                    f10size = 474928
                    f10sizeOriginal = 474928
                ElseIf port2Select = 0 And port3Select = 1 And port4Select = 0 And port5Select = 1 Then
                    f10size = 474928
                    f10sizeOriginal = 474928
                ElseIf port2Select = 0 And port3Select = 0 And port4Select = 1 And port5Select = 1 Then
                    ' Ports 4 and 5 are the only pair given 951766; every other pair gets 474928.
                    ' Any three ports give 712392, and all four give 949856.
                    f10size = 951766
                    f10sizeOriginal = 951766
                ElseIf port2Select = 1 And port3Select = 1 And port4Select = 1 And port5Select = 0 Then
                    f10size = 712392
                    f10sizeOriginal = 712392
                ElseIf port2Select = 1 And port3Select = 1 And port4Select = 0 And port5Select = 1 Then
                    f10size = 712392
                    f10sizeOriginal = 712392
                ElseIf port2Select = 0 And port3Select = 1 And port4Select = 1 And port5Select = 1 Then
                    f10size = 712392
                    f10sizeOriginal = 712392
                ElseIf port2Select = 1 And port3Select = 0 And port4Select = 1 And port5Select = 1 Then
                    f10size = 712392
                    f10sizeOriginal = 712392
                ElseIf port2Select = 1 And port3Select = 1 And port4Select = 1 And port5Select = 1 Then
                    f10size = 949856
                    f10sizeOriginal = 949856
                End If
                ' Two drives mean RAID 1, so usable size is half the raw figure. Ports 2 and 3
                ' give 474928, shown as "Size    = 237464MB", and 474928 / 1024 / 2 = 231.8984375
                ' GB. "/" is floating-point division, so fractions appear in the text, and
                ' ToString uses the current culture's decimal separator.
                If selected = 2 Then

                    ' All three two-drive figures are even, so halving gives a whole number. Ports
                    ' 4 and 5 show "Size    = 475883MB".
                    btnf10size.Text = "Size    = " & (f10size / 2).ToString & "MB"
                    If vd0 = 0 And vd1 = 0 Then
                        ' For ports 4 and 5 this is 951766 / 1024 / 2 = 464.7294921875, shown with
                        ' "GB" appended.
                        lblRaidSize.Text = ((f10size / 1024) / 2).ToString & "GB"
                    ElseIf vd0 = 1 And vd1 = 0 Then
                        lblRaidSize1.Text = ((f10size / 1024) / 2).ToString & "GB"
                    End If
                    ' Only the field matching the RAID level is written: f10raid1 holds the halved
                    ' size, f10raid0 the full size.
                    f10raid1 = f10size / 2

                Else
                    ' RAID 0 keeps the full figure: ports 2, 3 and 4 give 712392 MB, which is
                    ' 712392 / 1024 = 695.6953125 GB.
                    btnf10size.Text = "Size    = " & f10size.ToString & "MB"
                    If vd0 = 0 And vd1 = 0 Then
                        ' With all four ports, 949856 / 1024 = 927.59375, so the label reads
                        ' "927.59375GB" under an invariant culture.
                        lblRaidSize.Text = (f10size / 1024).ToString & "GB"
                    ElseIf vd0 = 1 And vd1 = 0 Then
                        lblRaidSize1.Text = (f10size / 1024).ToString & "GB"
                    End If
                    ' f10raid0 holds the whole figure, while f10raid1 keeps whatever it held
                    ' before.
                    f10raid0 = f10size
                End If
                ' The remaining three fields are reset to their defaults each time the dialog
                ' opens, whatever was chosen in an earlier pass.
                btnf10units.Text = "Units   = MB"
                btnf10dwc.Text = "DWC     = Off"
                btnf10ra.Text = "RA      = On"
            End If
        End If
        ' Keys for the stop prompt. S and A both close the progress panel and show pnlCCEscape,
        ' differing only in initializeYes: 1 for S, 0 for A. C closes the prompt and leaves the
        ' progress panel open.
        If e.KeyCode = Keys.S And pnlCCStop.Visible = True Then
            ' S and A also close the progress panel and its shadow, so the running check
            ' disappears before pnlCCEscape is raised over everything else.
            pnlCCStop.Visible = False
            pnlCCStopShadow.Visible = False
            pnlCC.Visible = False
            pnlCCShadow.Visible = False
            pnlCCEscapeShadow.Visible = True
            pnlCCEscapeShadow.BringToFront()
            pnlCCEscape.Visible = True
            pnlCCEscape.BringToFront()
            initializeYes = 1
        ElseIf e.KeyCode = Keys.C And pnlCCStop.Visible = True Then
            ' C hides only the prompt and its shadow. pnlCC stays open, so a later Escape raises
            ' the stop prompt again while consistency is still 1.
            pnlCCStop.Visible = False
            pnlCCStopShadow.Visible = False
        ElseIf e.KeyCode = Keys.A And pnlCCStop.Visible = True Then
            pnlCCStop.Visible = False
            pnlCCStopShadow.Visible = False
            pnlCC.Visible = False
            pnlCCShadow.Visible = False
            pnlCCEscapeShadow.Visible = True
            pnlCCEscapeShadow.BringToFront()
            pnlCCEscape.Visible = True
            pnlCCEscape.BringToFront()
            ' A shows the same message as S, and initializeYes = 0 is the only trace left of which
            ' key was pressed.
            initializeYes = 0
        End If
        ' Enter commits the typed text into the value field of whichever rate panel is open.
        ' Escape in the chain above closes the same panels without storing anything.
        If e.KeyCode = Keys.Enter And pnlAdapter0RebuildRate.Visible = True Then
            pnlAdapter0RebuildRate.Visible = False
            ' The stored value is the raw text of the box. Nothing here parses or range-checks it,
            ' so an empty or non-numeric entry is stored as typed.
            rebuildRateValue = txtRebuild.Text
            rebuildRateSelect = 0
            ' LoadAdapter0Values runs after the new text is stored, so anything it reads from
            ' rebuildRateValue is already the new value.
            LoadAdapter0Values()
            btnAdapter0RebuildRate.Focus()
            pnlColorAdapter0.BackColor = Color.Yellow
            lblAdapter0.ForeColor = Color.Yellow
        ElseIf e.KeyCode = Keys.Enter And pnlAdapter0CheckConstRate.Visible = True Then
            pnlAdapter0CheckConstRate.Visible = False
            ' The consistency, FGI and BGI rate panels repeat the rebuild-rate steps, each with
            ' its own text box, value field, select flag and button.
            chkConstValue = txtCheckConst.Text
            chkConstSelect = 0
            LoadAdapter0Values()
            btnAdapter0ChkConst.Focus()
            pnlColorAdapter0.BackColor = Color.Yellow
            lblAdapter0.ForeColor = Color.Yellow
        ElseIf e.KeyCode = Keys.Enter And pnlAdapter0FGIRate.Visible = True Then
            pnlAdapter0FGIRate.Visible = False
            fgiValue = txtFGI.Text
            fgiSelect = 0
            LoadAdapter0Values()
            btnAdapter0FGI.Focus()
            pnlColorAdapter0.BackColor = Color.Yellow
            lblAdapter0.ForeColor = Color.Yellow
        ElseIf e.KeyCode = Keys.Enter And pnlAdapter0BGIRate.Visible = True Then
            pnlAdapter0BGIRate.Visible = False
            bgiValue = txtBGI.Text
            bgiSelect = 0
            LoadAdapter0Values()
            btnAdapter0BGI.Focus()
            pnlColorAdapter0.BackColor = Color.Yellow
            lblAdapter0.ForeColor = Color.Yellow
        End If
    End Sub

    ''' <summary>
    ''' This returns the lowest position, counting up from 0, that no port button shows as prefix
    ''' followed by that number. At most four buttons can match, so the loop stops at 4 at the
    ''' latest. For example, if port 2 reads "ONLIN A00-00" and port 4 reads "ONLIN A00-01", then 0
    ''' and 1 are taken and "2" is returned.
    ''' </summary>
    Private Function FreeArrayPosition(ByVal prefix As String) As String
        Dim position As Integer = 0
        ' Or evaluates all four comparisons on every pass, and any one button matching the
        ' candidate is enough to move on to the next number.
        While btnPort2.Text = prefix & position.ToString Or btnPort3.Text = prefix & position.ToString Or btnPort4.Text = prefix & position.ToString Or btnPort5.Text = prefix & position.ToString
            position += 1
        End While
        Return position.ToString
    End Function

End Class
