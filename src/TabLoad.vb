''' <summary>
''' Switches keyboard Tab navigation between the device pages of frmMain. Each model has a pair of
''' routines: the _Active one sets TabStop to True on a fixed list of that page's controls, and the
''' _InActive one sets it to False on the same list. The routines read no state and return nothing,
''' so a page switch has to call the InActive routine for the page being left and the Active routine
''' for the page being shown. Calling either routine twice changes nothing. Only TabStop changes:
''' the controls keep their Enabled and Visible settings, and the order in which Tab visits them
''' still comes from their TabIndex values.
''' </summary>
Module TabLoad

    ''' <summary>
    ''' Adds the OBRIDEX10 page's controls to the Tab sequence. The list must match OBRIDEX10_InActive
    ''' control for control, or a control keeps or loses its tab stop after the user switches pages.
    ''' </summary>
    Public Sub OBRIDEX10_Active()
        ' The order of these assignments has no effect on Tab order, because each line sets
        ' TabStop alone and leaves TabIndex untouched. Only which controls are in the list
        ' matters.
        frmMain.optProfile1OBRIDEX10.TabStop = True
        frmMain.optProfile2OBRIDEX10.TabStop = True
        frmMain.optProfile3OBRIDEX10.TabStop = True
        frmMain.optProfile4OBRIDEX10.TabStop = True
        frmMain.cmdSendAccelOBRIDEX10.TabStop = True
        frmMain.cmdSendBaseOBRIDEX10.TabStop = True
        frmMain.cmdSendMaxOBRIDEX10.TabStop = True
        frmMain.cmdSendIndexOBRIDEX10.TabStop = True
        frmMain.cmdGoOBRIDEX10.TabStop = True
        frmMain.cmdStopSoftOBRIDEX10.TabStop = True
        frmMain.cmdStopAllOBRIDEX10.TabStop = True
        ' The direction options carry the SMSI10 suffix rather than OBRIDEX10, so a search for the
        ' page's own suffix misses them when the list is edited.
        frmMain.optCWSMSI10.TabStop = True
        frmMain.optCCWSMSI10.TabStop = True
        frmMain.optRCYesOBRIDEX10.TabStop = True
        frmMain.optRCNoOBRIDEX10.TabStop = True
        ' This page has four resolution options and four profile options. OBRIDEX20 has no
        ' resolution options and only two profiles.
        frmMain.optRes1OBRIDEX10.TabStop = True
        frmMain.optRes2OBRIDEX10.TabStop = True
        frmMain.optRes4OBRIDEX10.TabStop = True
        frmMain.optRes8OBRIDEX10.TabStop = True
        frmMain.cmdVerifyParametersOBRIDEX10.TabStop = True

    End Sub

    ''' <summary>
    ''' Mirror of OBRIDEX10_Active. It keeps OBRIDEX10 controls out of the Tab sequence while another
    ''' device page is in use.
    ''' </summary>
    Public Sub OBRIDEX10_InActive()
        ' Clearing TabStop does not disable or hide these controls. This routine only takes them
        ' out of the keyboard Tab sequence.
        frmMain.optProfile1OBRIDEX10.TabStop = False
        frmMain.optProfile2OBRIDEX10.TabStop = False
        frmMain.optProfile3OBRIDEX10.TabStop = False
        frmMain.optProfile4OBRIDEX10.TabStop = False
        frmMain.cmdSendAccelOBRIDEX10.TabStop = False
        frmMain.cmdSendBaseOBRIDEX10.TabStop = False
        frmMain.cmdSendMaxOBRIDEX10.TabStop = False
        frmMain.cmdSendIndexOBRIDEX10.TabStop = False
        frmMain.cmdGoOBRIDEX10.TabStop = False
        frmMain.cmdStopSoftOBRIDEX10.TabStop = False
        frmMain.cmdStopAllOBRIDEX10.TabStop = False
        frmMain.optCWSMSI10.TabStop = False
        frmMain.optCCWSMSI10.TabStop = False
        frmMain.optRCYesOBRIDEX10.TabStop = False
        frmMain.optRCNoOBRIDEX10.TabStop = False
        frmMain.optRes1OBRIDEX10.TabStop = False
        frmMain.optRes2OBRIDEX10.TabStop = False
        frmMain.optRes4OBRIDEX10.TabStop = False
        frmMain.optRes8OBRIDEX10.TabStop = False
        frmMain.cmdVerifyParametersOBRIDEX10.TabStop = False

    End Sub

    ''' <summary>
    ''' Adds the OBRIDEX20 page's controls to the Tab sequence. Keep the list in step with
    ''' OBRIDEX20_InActive.
    ''' </summary>
    Public Sub OBRIDEX20_Active()
        ' Unlike OBRIDEX10, this page lists only two profile options, adds cmdSendComplete, and
        ' has no resolution options.
        frmMain.optProfile1OBRIDEX20.TabStop = True
        frmMain.optProfile2OBRIDEX20.TabStop = True
        frmMain.cmdSendAccelOBRIDEX20.TabStop = True
        frmMain.cmdSendBaseOBRIDEX20.TabStop = True
        frmMain.cmdSendMaxOBRIDEX20.TabStop = True
        frmMain.cmdSendIndexOBRIDEX20.TabStop = True
        frmMain.cmdSendCompleteOBRIDEX20.TabStop = True
        frmMain.cmdGoOBRIDEX20.TabStop = True
        frmMain.cmdStopSoftOBRIDEX20.TabStop = True
        frmMain.cmdStopAllOBRIDEX20.TabStop = True
        ' As on OBRIDEX10, the direction pair is named with the SMSI20 suffix, not OBRIDEX20.
        frmMain.optCWSMSI20.TabStop = True
        frmMain.optCCWSMSI20.TabStop = True
        frmMain.optRCYesOBRIDEX20.TabStop = True
        frmMain.optRCNoOBRIDEX20.TabStop = True
        frmMain.cmdVerifyParametersOBRIDEX20.TabStop = True

    End Sub

    ''' <summary>
    ''' Mirror of OBRIDEX20_Active. It removes OBRIDEX20 controls from the Tab sequence while another page
    ''' is in use.
    ''' </summary>
    Public Sub OBRIDEX20_InActive()
        ' This is the same 15 controls as OBRIDEX20_Active, in the same order, so the two lists
        ' can be compared line by line.
        frmMain.optProfile1OBRIDEX20.TabStop = False
        frmMain.optProfile2OBRIDEX20.TabStop = False
        frmMain.cmdSendAccelOBRIDEX20.TabStop = False
        frmMain.cmdSendBaseOBRIDEX20.TabStop = False
        frmMain.cmdSendMaxOBRIDEX20.TabStop = False
        frmMain.cmdSendIndexOBRIDEX20.TabStop = False
        frmMain.cmdSendCompleteOBRIDEX20.TabStop = False
        frmMain.cmdGoOBRIDEX20.TabStop = False
        frmMain.cmdStopSoftOBRIDEX20.TabStop = False
        frmMain.cmdStopAllOBRIDEX20.TabStop = False
        frmMain.optCWSMSI20.TabStop = False
        frmMain.optCCWSMSI20.TabStop = False
        frmMain.optRCYesOBRIDEX20.TabStop = False
        frmMain.optRCNoOBRIDEX20.TabStop = False
        frmMain.cmdVerifyParametersOBRIDEX20.TabStop = False

    End Sub

    ''' <summary>
    ''' Adds the OBRIDEX30 page's controls to the Tab sequence, including the two shared axis buttons.
    ''' Keep the list in step with OBRIDEX30_InActive.
    ''' </summary>
    Public Sub OBRIDEX30_Active()
        ' This page has resolution options but no RC Yes/No pair, unlike the other two OBRIDEX
        ' pages.
        frmMain.optProfile1OBRIDEX30.TabStop = True
        frmMain.optProfile2OBRIDEX30.TabStop = True
        frmMain.cmdSendAccelOBRIDEX30.TabStop = True
        frmMain.cmdSendBaseOBRIDEX30.TabStop = True
        frmMain.cmdSendMaxOBRIDEX30.TabStop = True
        frmMain.cmdSendIndexOBRIDEX30.TabStop = True
        frmMain.cmdSendCompleteOBRIDEX30.TabStop = True
        frmMain.cmdGoOBRIDEX30.TabStop = True
        frmMain.cmdStopSoftOBRIDEX30.TabStop = True
        frmMain.cmdStopAllOBRIDEX30.TabStop = True
        frmMain.optCWSMSI30.TabStop = True
        frmMain.optCCWSMSI30.TabStop = True
        frmMain.optRes1OBRIDEX30.TabStop = True
        frmMain.optRes2OBRIDEX30.TabStop = True
        frmMain.optRes4OBRIDEX30.TabStop = True
        frmMain.optRes8OBRIDEX30.TabStop = True
        ' cmdAxisSelect and cmdAxisDefine have no model suffix. In this module only the two OBRIDEX30
        ' routines set their tab stops, so any change to these two must be made in both routines.
        frmMain.cmdAxisSelect.TabStop = True
        frmMain.cmdAxisDefine.TabStop = True
        frmMain.cmdVerifyParametersOBRIDEX30.TabStop = True

    End Sub

    ''' <summary>
    ''' Removes OBRIDEX30 controls and the two axis buttons from the Tab sequence while another page is
    ''' in use.
    ''' </summary>
    Public Sub OBRIDEX30_InActive()
        frmMain.optProfile1OBRIDEX30.TabStop = False
        frmMain.optProfile2OBRIDEX30.TabStop = False
        frmMain.cmdSendAccelOBRIDEX30.TabStop = False
        frmMain.cmdSendBaseOBRIDEX30.TabStop = False
        frmMain.cmdSendMaxOBRIDEX30.TabStop = False
        frmMain.cmdSendIndexOBRIDEX30.TabStop = False
        frmMain.cmdSendCompleteOBRIDEX30.TabStop = False
        frmMain.cmdGoOBRIDEX30.TabStop = False
        frmMain.cmdStopSoftOBRIDEX30.TabStop = False
        frmMain.cmdStopAllOBRIDEX30.TabStop = False
        frmMain.optCWSMSI30.TabStop = False
        frmMain.optCCWSMSI30.TabStop = False
        frmMain.optRes1OBRIDEX30.TabStop = False
        frmMain.optRes2OBRIDEX30.TabStop = False
        frmMain.optRes4OBRIDEX30.TabStop = False
        frmMain.optRes8OBRIDEX30.TabStop = False
        ' OBRIDEX30_Active is the only routine here that sets the axis buttons to True. After this
        ' runs, they stay out of the Tab sequence until OBRIDEX30_Active is called again,
        ' whichever page is shown.
        frmMain.cmdAxisSelect.TabStop = False
        frmMain.cmdAxisDefine.TabStop = False
        frmMain.cmdVerifyParametersOBRIDEX30.TabStop = False

    End Sub

    ''' <summary>
    ''' Adds the SMPG10 page's 21 controls to the Tab sequence. The list must match SMPG10_InActive
    ''' control for control, or a control keeps or loses its tab stop across page switches.
    ''' </summary>
    Public Sub SMPG10_Active()
        frmMain.optProfile1SMPG10.TabStop = True
        frmMain.optProfile2SMPG10.TabStop = True
        frmMain.optProfile3SMPG10.TabStop = True
        frmMain.optProfile4SMPG10.TabStop = True
        frmMain.cmdSendAccelSMPG10.TabStop = True
        frmMain.cmdSendBaseSMPG10.TabStop = True
        frmMain.cmdSendMaxSMPG10.TabStop = True
        ' Unlike OBRIDEX10, there is no index send button on this page, so Go follows the Max
        ' button in the list.
        frmMain.cmdGoSMPG10.TabStop = True
        frmMain.cmdStopSoftSMPG10.TabStop = True
        frmMain.cmdStopAllSMPG10.TabStop = True
        frmMain.optCWSMPG10.TabStop = True
        frmMain.optCCWSMPG10.TabStop = True
        frmMain.optRCYesSMPG10.TabStop = True
        frmMain.optRCNoSMPG10.TabStop = True
        frmMain.optRes1SMPG10.TabStop = True
        frmMain.optRes2SMPG10.TabStop = True
        frmMain.optRes4SMPG10.TabStop = True
        frmMain.optRes8SMPG10.TabStop = True
        ' The ramp-down Yes/No pair appears only on the SMPG pages, so none of the OBRIDEX
        ' routines touch such controls.
        frmMain.optRampDownYesSMPG10.TabStop = True
        frmMain.optRampDownNoSMPG10.TabStop = True
        frmMain.cmdVerifyParametersSMPG10.TabStop = True

    End Sub

    ''' <summary>
    ''' Clears TabStop on the same 21 controls that SMPG10_Active sets, in the same order.
    ''' </summary>
    Public Sub SMPG10_InActive()
        frmMain.optProfile1SMPG10.TabStop = False
        frmMain.optProfile2SMPG10.TabStop = False
        frmMain.optProfile3SMPG10.TabStop = False
        frmMain.optProfile4SMPG10.TabStop = False
        frmMain.cmdSendAccelSMPG10.TabStop = False
        frmMain.cmdSendBaseSMPG10.TabStop = False
        frmMain.cmdSendMaxSMPG10.TabStop = False
        frmMain.cmdGoSMPG10.TabStop = False
        frmMain.cmdStopSoftSMPG10.TabStop = False
        frmMain.cmdStopAllSMPG10.TabStop = False
        frmMain.optCWSMPG10.TabStop = False
        frmMain.optCCWSMPG10.TabStop = False
        frmMain.optRCYesSMPG10.TabStop = False
        frmMain.optRCNoSMPG10.TabStop = False
        frmMain.optRes1SMPG10.TabStop = False
        frmMain.optRes2SMPG10.TabStop = False
        frmMain.optRes4SMPG10.TabStop = False
        frmMain.optRes8SMPG10.TabStop = False
        frmMain.optRampDownYesSMPG10.TabStop = False
        frmMain.optRampDownNoSMPG10.TabStop = False
        frmMain.cmdVerifyParametersSMPG10.TabStop = False

    End Sub

    ''' <summary>
    ''' Adds the SMPG20 page's 21 controls to the Tab sequence. Keep the list in step with
    ''' SMPG20_InActive.
    ''' </summary>
    Public Sub SMPG20_Active()
        frmMain.optProfile1SMPG20.TabStop = True
        frmMain.optProfile2SMPG20.TabStop = True
        frmMain.cmdSendAccelSMPG20.TabStop = True
        frmMain.cmdSendBaseSMPG20.TabStop = True
        frmMain.cmdSendMaxSMPG20.TabStop = True
        ' The Lower and Upper send buttons exist only on this page among those handled in this
        ' module.
        frmMain.cmdSendLowerSMPG20.TabStop = True
        frmMain.cmdSendUpperSMPG20.TabStop = True
        frmMain.cmdGoSMPG20.TabStop = True
        frmMain.cmdStopSoftSMPG20.TabStop = True
        frmMain.cmdStopAllSMPG20.TabStop = True
        ' In place of the CW/CCW direction options that the other pages list, this page has an
        ' analog on/off pair.
        frmMain.optAnalogOnSMPG20.TabStop = True
        frmMain.optAnalogOffSMPG20.TabStop = True
        frmMain.optRCYesSMPG20.TabStop = True
        frmMain.optRCNoSMPG20.TabStop = True
        frmMain.optRes1SMPG20.TabStop = True
        frmMain.optRes2SMPG20.TabStop = True
        frmMain.optRes4SMPG20.TabStop = True
        frmMain.optRes8SMPG20.TabStop = True
        frmMain.optRampDownYesSMPG20.TabStop = True
        frmMain.optRampDownNoSMPG20.TabStop = True
        frmMain.cmdVerifyParametersSMPG20.TabStop = True

    End Sub

    ''' <summary>
    ''' Clears TabStop on the same 21 controls as SMPG20_Active, including the Lower/Upper buttons
    ''' and the analog pair.
    ''' </summary>
    Public Sub SMPG20_InActive()
        frmMain.optProfile1SMPG20.TabStop = False
        frmMain.optProfile2SMPG20.TabStop = False
        frmMain.cmdSendAccelSMPG20.TabStop = False
        frmMain.cmdSendBaseSMPG20.TabStop = False
        frmMain.cmdSendMaxSMPG20.TabStop = False
        frmMain.cmdSendLowerSMPG20.TabStop = False
        frmMain.cmdSendUpperSMPG20.TabStop = False
        frmMain.cmdGoSMPG20.TabStop = False
        frmMain.cmdStopSoftSMPG20.TabStop = False
        frmMain.cmdStopAllSMPG20.TabStop = False
        frmMain.optAnalogOnSMPG20.TabStop = False
        frmMain.optAnalogOffSMPG20.TabStop = False
        frmMain.optRCYesSMPG20.TabStop = False
        frmMain.optRCNoSMPG20.TabStop = False
        frmMain.optRes1SMPG20.TabStop = False
        frmMain.optRes2SMPG20.TabStop = False
        frmMain.optRes4SMPG20.TabStop = False
        frmMain.optRes8SMPG20.TabStop = False
        frmMain.optRampDownYesSMPG20.TabStop = False
        frmMain.optRampDownNoSMPG20.TabStop = False
        frmMain.cmdVerifyParametersSMPG20.TabStop = False

    End Sub

    ''' <summary>
    ''' Adds the SMPG30 page's 15 controls to the Tab sequence. Unlike SMPG10 and SMPG20, this page
    ''' has no resolution options, and it has only two profile options.
    ''' </summary>
    Public Sub SMPG30_Active()
        frmMain.optProfile1SMPG30.TabStop = True
        frmMain.optProfile2SMPG30.TabStop = True
        frmMain.cmdSendAccelSMPG30.TabStop = True
        frmMain.cmdSendBaseSMPG30.TabStop = True
        frmMain.cmdSendMaxSMPG30.TabStop = True
        frmMain.cmdGoSMPG30.TabStop = True
        frmMain.cmdStopSoftSMPG30.TabStop = True
        frmMain.cmdStopAllSMPG30.TabStop = True
        frmMain.optCWSMPG30.TabStop = True
        frmMain.optCCWSMPG30.TabStop = True
        frmMain.optRCYesSMPG30.TabStop = True
        frmMain.optRCNoSMPG30.TabStop = True
        frmMain.optRampDownYesSMPG30.TabStop = True
        frmMain.optRampDownNoSMPG30.TabStop = True
        frmMain.cmdVerifyParametersSMPG30.TabStop = True

    End Sub

    ''' <summary>
    ''' This is the mirror of SMPG30_Active. If a control is added to one list but not the other,
    ''' its tab stop stays at whatever value the last routine to touch it set.
    ''' </summary>
    Public Sub SMPG30_InActive()
        frmMain.optProfile1SMPG30.TabStop = False
        frmMain.optProfile2SMPG30.TabStop = False
        frmMain.cmdSendAccelSMPG30.TabStop = False
        frmMain.cmdSendBaseSMPG30.TabStop = False
        frmMain.cmdSendMaxSMPG30.TabStop = False
        frmMain.cmdGoSMPG30.TabStop = False
        frmMain.cmdStopSoftSMPG30.TabStop = False
        frmMain.cmdStopAllSMPG30.TabStop = False
        frmMain.optCWSMPG30.TabStop = False
        frmMain.optCCWSMPG30.TabStop = False
        frmMain.optRCYesSMPG30.TabStop = False
        frmMain.optRCNoSMPG30.TabStop = False
        frmMain.optRampDownYesSMPG30.TabStop = False
        frmMain.optRampDownNoSMPG30.TabStop = False
        frmMain.cmdVerifyParametersSMPG30.TabStop = False

    End Sub

End Module
