''' <summary>
''' Windows Forms dialog that lets the user pick which optional components count as wanted and which
''' as removable, using detection results and foundation type held in shared MainProgram fields.
''' Get_Options_Load first derives the *_change_possible flags, then Set_Standard_Values and its
''' Other/Server variants set each checkbox, status label and tooltip from those flags and the
''' *_is_installed values. Three group checkboxes save their children into OLD_* fields, force every
''' changeable child on and locked, and on uncheck redo the defaults and restore the saved values.
''' OK and Cancel report back through MainProgram.JaClicked and NeinClicked, and two timers blink
''' warning labels.
''' </summary>
Public Class Get_Check_Options1

    Dim blick As String 'Scroll test

    ''' <summary>
    ''' Saved Checked states of child boxes, written when a group box (Do_not_ignore_any,
    ''' Check_for_Other_Addition or Check_for_ServerAddition) is ticked and read back when it is
    ''' unticked, so the user's earlier picks come back instead of the detected defaults.
    ''' </summary>
    Dim OLD_Check_for_IE11_Checked As Boolean
    Dim OLD_Check_for_IE11_Enabled As Boolean
    Dim OLD_Check_for_IE12_Checked As Boolean
    Dim OLD_Check_for_RSAT_Checked As Boolean
    Dim OLD_Check_for_ADLDS_Checked As Boolean
    Dim OLD_Check_for_VPC_Checked As Boolean
    Dim OLD_Check_for_WIF_Checked As Boolean
    Dim OLD_Check_for_WUC_Checked As Boolean
    Dim OLD_Check_for_Other_Addition_Checked As Boolean
    Dim OLD_Check_for_SystemReadiness_Checked As Boolean
    Dim OLD_Check_for_WinHelp_Checked As Boolean
    Dim OLD_Check_for_LockDownManager_Checked As Boolean
    Dim OLD_Check_for_EssConnector_Checked As Boolean
    Dim OLD_Check_for_NTBackup_Checked As Boolean
    Dim OLD_Check_for_BrowserChoice_Checked As Boolean
    Dim OLD_Check_for_CameraCodec_Checked As Boolean
    Dim OLD_Check_for_Telemetry_Checked As Boolean
    Dim OLD_Check_for_WindowsActivation_Checked As Boolean
    Dim OLD_Check_for_GetWindowsX_Checked As Boolean
    Dim OLD_Check_for_WinMan_Checked As Boolean
    Dim OLD_Check_for_Server_Addition_Checked As Boolean
    Dim OLD_Check_for_Server_Addition_Enabled As Boolean
    Dim OLD_Check_for_HybridCloud_Checked As Boolean
    Dim OLD_Check_for_MediaPackServer_Checked As Boolean
    Dim OLD_Check_for_ServerBPA_Checked As Boolean

    ''' <summary>
    ''' Per-component flags, False until Get_Options_Load sets them from the foundation. True lets a
    ''' group box force that child checked and later restore it, and several default routines use
    ''' the flag to decide whether an absent component's box can be enabled.
    ''' Set_Standard_Values_Other_Additions also clears SystemReadiness_change_possible for DVD
    ''' images.
    ''' </summary>
    Dim IE12_change_possible As Boolean = False
    Dim RSAT_change_possible As Boolean = False
    Dim ADLDS_change_possible As Boolean = False
    Dim VPC_change_possible As Boolean = False
    Dim WIF_change_possible As Boolean = False
    Dim WUC_change_possible As Boolean = False
    Dim Other_Addition_change_possible As Boolean = False
    Dim SystemReadiness_change_possible As Boolean = False
    Dim WinHelp_change_possible As Boolean = False
    Dim LockDownManager_change_possible As Boolean = False
    Dim EssConnector_change_possible As Boolean = False
    Dim NTBackup_change_possible As Boolean = False
    Dim BrowserChoice_change_possible As Boolean = False
    Dim CameraCodec_change_possible As Boolean = False
    Dim Telemetry_change_possible As Boolean = False
    Dim WindowsActivation_change_possible As Boolean = False
    Dim GetWindowsX_change_possible As Boolean = False
    Dim WinMan_change_possible As Boolean = False
    Dim Server_Addition_change_possible As Boolean = False
    Dim HybridCloud_change_possible As Boolean = False
    Dim MediaPackServer_change_possible As Boolean = False
    Dim ServerBPA_change_possible As Boolean = False
    ''' <summary>
    ''' Set only by Check_for_IE12_CheckedChanged on a DVD image without IE12, True when the user
    ''' ticks IE12 there; YES_Button_Click reads it to record IE12 as installed.
    ''' </summary>
    Dim install_IE12 As Boolean = False
    ''' <summary>
    ''' When the form was opened with ShowDialog, assigning DialogResult.OK closes it after this
    ''' handler returns. The visibility of ProgressBar1 picks the branch: if it is hidden it is only
    ''' shown. If it is already visible, IE12 was chosen on a DVD image (install_IE12) and IE11 is
    ''' left unchecked, MainProgram.IE12_is_installed is set to True for the steps that follow.
    ''' </summary>
    Private Sub YES_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.DialogResult = DialogResult.OK
        MainProgram.JaClicked = True
        MainProgram.NeinClicked = False
        If Me.ProgressBar1.Visible Then
            If install_IE12 = True And Check_for_IE11.Checked = False Then
                MainProgram.IE12_is_installed = True
            End If
        Else
            Me.ProgressBar1.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Sets the two shared answer flags the other way round from the OK handler, so a caller finds
    ''' exactly one of them True after either button; Get_Options_Load clears both so neither is set
    ''' before a press.
    ''' </summary>
    Private Sub No_Button_Click(sender As Object, e As EventArgs) Handles CANCEL_Button.Click
        MainProgram.JaClicked = False
        MainProgram.NeinClicked = True
        Me.Close()
    End Sub

    Private Sub Linklabel_click(sender As Object, e As EventArgs) Handles Update_Link.Click
        System.Diagnostics.Process.Start("http://toolsite.example/download")
    End Sub

    ''' <summary>
    ''' Master switch. Ticking it saves the current top-level choices, resets everything to detected
    ''' defaults, then checks and locks every box whose component can change. Unticking resets to
    ''' defaults and puts back the saved values. Because it writes Check_for_Other_Addition and
    ''' Check_for_ServerAddition, their own CheckedChanged handlers run in the middle of this one
    ''' and apply the same scheme to their sub-items.
    ''' </summary>
    Private Sub Do_not_ignore_any_click(sender As Object, e As EventArgs) Handles Do_not_ignore_any.CheckedChanged
        If Do_not_ignore_any.Checked = True Then

            ' The saving must come before Set_Standard_Values, which overwrites these boxes. Only
            ' top-level boxes are saved here; the sub-items of the two addition groups are saved
            ' by their own handlers when those group boxes become checked.
            OLD_Check_for_IE11_Checked = Check_for_IE11.Checked
            OLD_Check_for_IE12_Checked = Check_for_IE12.Checked
            OLD_Check_for_RSAT_Checked = Check_for_RSAT.Checked
            OLD_Check_for_ADLDS_Checked = Check_for_ADLDS.Checked
            OLD_Check_for_VPC_Checked = Check_for_VPC.Checked
            OLD_Check_for_WIF_Checked = Check_for_WIF.Checked
            OLD_Check_for_WUC_Checked = Check_for_WUC.Checked
            OLD_Check_for_Other_Addition_Checked = Check_for_Other_Addition.Checked
            OLD_Check_for_Server_Addition_Checked = Check_for_ServerAddition.Checked

            ' Starts from the detected defaults, so boxes of components that cannot change keep
            ' their detected state and text. Set_Standard_Values sets Check_for_Other_Addition to
            ' False, and if it was checked that runs Other_Addition_click's restore branch first.
            Set_Standard_Values()
            ' IE11 is forced on and locked whatever the flags say, unlike every other box below,
            ' which is touched only when its *_change_possible flag is True.
            Check_for_IE11.Enabled = False
            Check_for_IE11.Checked = True
            If IE12_change_possible = True Then
                Check_for_IE12.Enabled = False
                Check_for_IE12.Checked = True
            End If
            If RSAT_change_possible = True Then
                Check_for_RSAT.Enabled = False
                Check_for_RSAT.Checked = True
            End If
            If ADLDS_change_possible = True Then
                Check_for_ADLDS.Enabled = False
                Check_for_ADLDS.Checked = True
            End If
            If VPC_change_possible = True Then
                Check_for_VPC.Enabled = False
                Check_for_VPC.Checked = True
            End If
            If WIF_change_possible = True Then
                Check_for_WIF.Enabled = False
                Check_for_WIF.Checked = True
            End If
            If WUC_change_possible = True Then
                Check_for_WUC.Enabled = False
                Check_for_WUC.Checked = True
            End If

            ' Set_Standard_Values has just left this box False, so setting True here is a real
            ' change. It raises CheckedChanged and runs Other_Addition_click's checked branch,
            ' which saves the sub-items and forces the changeable ones on as well.
            If Other_Addition_change_possible = True Then
                Check_for_Other_Addition.Enabled = False
                Check_for_Other_Addition.Checked = True
            End If
            ' Same chain as the other additions: this change from False to True runs
            ' Server_Addition_click, which locks HybridCloud, ServerBPA and, when allowed, the
            ' media pack box.
            If Server_Addition_change_possible = True Then
                Check_for_ServerAddition.Enabled = False
                Check_for_ServerAddition.Checked = True
            End If
        Else

            ' Set_Standard_Values assigns Enabled again for most boxes it handles, which lifts the
            ' locks set in the checked branch. Only changeable components then get their saved
            ' value back; the rest keep the default just assigned.
            Set_Standard_Values()
            ' IE11 is restored without a flag check because it was forced without one; its Enabled
            ' state comes from Set_Standard_Values above.
            Check_for_IE11.Checked = OLD_Check_for_IE11_Checked
            If IE12_change_possible = True Then
                Check_for_IE12.Checked = OLD_Check_for_IE12_Checked
            End If
            If RSAT_change_possible = True Then
                Check_for_RSAT.Checked = OLD_Check_for_RSAT_Checked
            End If
            If ADLDS_change_possible = True Then
                Check_for_ADLDS.Checked = OLD_Check_for_ADLDS_Checked
            End If
            If VPC_change_possible = True Then
                Check_for_VPC.Checked = OLD_Check_for_VPC_Checked
            End If
            If WIF_change_possible = True Then
                Check_for_WIF.Checked = OLD_Check_for_WIF_Checked
            End If
            If WUC_change_possible = True Then
                Check_for_WUC.Checked = OLD_Check_for_WUC_Checked
            End If

            ' If the saved value is True, setting it after the reset to False fires
            ' Other_Addition_click again. That call saves the sub-items afresh and forces them, so
            ' the group comes back fully applied rather than just ticked.
            If Other_Addition_change_possible = True Then
                Check_for_Other_Addition.Checked = OLD_Check_for_Other_Addition_Checked
            End If

            ' As with the other additions, restoring True runs Server_Addition_click's checked
            ' branch again and re-forces the server sub-items.
            If Server_Addition_change_possible = True Then
                Check_for_ServerAddition.Checked = OLD_Check_for_Server_Addition_Checked
            End If

        End If

    End Sub

    ''' <summary>
    ''' Same save, force and restore scheme as Do_not_ignore_any, applied to the eleven sub-items of
    ''' the other additions group. It runs on user clicks and also whenever Set_Standard_Values or
    ''' Do_not_ignore_any_click change Check_for_Other_Addition, so it can be entered in the middle
    ''' of those routines.
    ''' </summary>
    Private Sub Other_Addition_click(sender As Object, e As EventArgs) Handles Check_for_Other_Addition.CheckedChanged

        If Check_for_Other_Addition.Checked = True Then
            ' Saved before Set_Standard_Values_Other_Additions resets the sub-items; restoring
            ' below reads these same fields.
            OLD_Check_for_SystemReadiness_Checked = Check_for_SystemReadiness.Checked
            OLD_Check_for_WinHelp_Checked = Check_for_WinHelp.Checked
            OLD_Check_for_LockDownManager_Checked = Check_for_LockDownManager.Checked
            OLD_Check_for_EssConnector_Checked = Check_for_EssConnector.Checked
            OLD_Check_for_NTBackup_Checked = Check_for_NTBackup.Checked
            OLD_Check_for_BrowserChoice_Checked = Check_for_BrowserChoice.Checked
            OLD_Check_for_CameraCodec_Checked = Check_for_CameraCodec.Checked
            OLD_Check_for_Telemetry_Checked = Check_for_Telemetry.Checked
            OLD_Check_for_WindowsActivation_Checked = Check_for_WindowsActivation.Checked
            OLD_Check_for_GetWindowsX_Checked = Check_for_GetWindowsX.Checked
            OLD_Check_for_WinMan_Checked = Check_for_WinMan.Checked

            ' Called before the flag checks because, on a DVD image, it clears
            ' SystemReadiness_change_possible. As a result SystemReadiness is never forced there
            ' and stays unchecked and disabled.
            Set_Standard_Values_Other_Additions()
            If SystemReadiness_change_possible = True Then
                Check_for_SystemReadiness.Enabled = False
                Check_for_SystemReadiness.Checked = True
            End If
            If WinHelp_change_possible = True Then
                Check_for_WinHelp.Enabled = False
                Check_for_WinHelp.Checked = True
            End If
            If LockDownManager_change_possible = True Then
                Check_for_LockDownManager.Enabled = False
                Check_for_LockDownManager.Checked = True
            End If
            If EssConnector_change_possible = True Then
                Check_for_EssConnector.Enabled = False
                Check_for_EssConnector.Checked = True
            End If
            If NTBackup_change_possible = True Then
                Check_for_NTBackup.Enabled = False
                Check_for_NTBackup.Checked = True
            End If
            ' BrowserChoice_change_possible is True only for the W81 x64 and x86 foundations, so
            ' this can check the box even though the defaults left it disabled as expired.
            If BrowserChoice_change_possible = True Then
                Check_for_BrowserChoice.Enabled = False
                Check_for_BrowserChoice.Checked = True
            End If

            If CameraCodec_change_possible = True Then
                Check_for_CameraCodec.Enabled = False
                Check_for_CameraCodec.Checked = True
            End If

            If Telemetry_change_possible = True Then
                Check_for_Telemetry.Enabled = False
                Check_for_Telemetry.Checked = True
            End If

            If WindowsActivation_change_possible = True Then
                Check_for_WindowsActivation.Enabled = False
                Check_for_WindowsActivation.Checked = True
            End If

            If GetWindowsX_change_possible = True Then
                Check_for_GetWindowsX.Enabled = False
                Check_for_GetWindowsX.Checked = True
            End If

            If WinMan_change_possible = True Then
                Check_for_WinMan.Enabled = False
                Check_for_WinMan.Checked = True
            End If
        Else

            ' Defaults first, then saved values only where the component can change; Enabled
            ' states come from the defaults routine, not from saved values.
            Set_Standard_Values_Other_Additions()
            If SystemReadiness_change_possible = True Then
                Check_for_SystemReadiness.Checked = OLD_Check_for_SystemReadiness_Checked
            End If
            If WinHelp_change_possible = True Then
                Check_for_WinHelp.Checked = OLD_Check_for_WinHelp_Checked
            End If
            If LockDownManager_change_possible = True Then
                Check_for_LockDownManager.Checked = OLD_Check_for_LockDownManager_Checked
            End If
            If EssConnector_change_possible = True Then
                Check_for_EssConnector.Checked = OLD_Check_for_EssConnector_Checked
            End If

            If NTBackup_change_possible = True Then
                Check_for_NTBackup.Checked = OLD_Check_for_NTBackup_Checked
            End If
            If BrowserChoice_change_possible = True Then
                Check_for_BrowserChoice.Checked = OLD_Check_for_BrowserChoice_Checked
            End If
            If CameraCodec_change_possible = True Then
                Check_for_CameraCodec.Checked = OLD_Check_for_CameraCodec_Checked
            End If
            If Telemetry_change_possible = True Then
                Check_for_Telemetry.Checked = OLD_Check_for_Telemetry_Checked
            End If
            If WindowsActivation_change_possible = True Then
                Check_for_WindowsActivation.Checked = OLD_Check_for_WindowsActivation_Checked
            End If
            If GetWindowsX_change_possible = True Then
                Check_for_GetWindowsX.Checked = OLD_Check_for_GetWindowsX_Checked
            End If
            If WinMan_change_possible = True Then
                Check_for_WinMan.Checked = OLD_Check_for_WinMan_Checked
            End If
        End If
    End Sub

    ''' <summary>
    ''' Server additions version of the group scheme, covering HybridCloud, the media pack and
    ''' ServerBPA. It is also run by Set_Standard_Values and Do_not_ignore_any_click whenever they
    ''' change Check_for_ServerAddition.
    ''' </summary>
    Private Sub Server_Addition_click(sender As Object, e As EventArgs) Handles Check_for_ServerAddition.CheckedChanged

        If Check_for_ServerAddition.Checked = True Then

            OLD_Check_for_HybridCloud_Checked = Check_for_HybridCloud.Checked
            OLD_Check_for_MediaPackServer_Checked = Check_for_MediaPackServer.Checked
            OLD_Check_for_ServerBPA_Checked = Check_for_ServerBPA.Checked

            ' Reset after saving, so the forced values below start from detection and the saved
            ' values stay intact for the restore branch.
            Set_Standard_Values_ServerAdditions()
            If HybridCloud_change_possible = True Then
                Check_for_HybridCloud.Enabled = False
                Check_for_HybridCloud.Checked = True
            End If
            ' The media pack is forced only when MainProgram.DVD_Image and MainProgram.readd_ALL
            ' are both False. For example, DVD_Image True with readd_ALL True leaves the box
            ' enabled by Set_Standard_Values_ServerAdditions but not ticked here.
            If MediaPackServer_change_possible = True And MainProgram.DVD_Image = False And MainProgram.readd_ALL = False Then
                Check_for_MediaPackServer.Enabled = False
                Check_for_MediaPackServer.Checked = True
            End If
            If ServerBPA_change_possible = True Then
                Check_for_ServerBPA.Enabled = False
                Check_for_ServerBPA.Checked = True
            End If
        Else

            Set_Standard_Values_ServerAdditions()
            If HybridCloud_change_possible = True Then
                Check_for_HybridCloud.Checked = OLD_Check_for_HybridCloud_Checked
            End If
            ' The restore checks only the flag, not the DVD or readd conditions used when forcing.
            ' A value saved while the box was free is put back as it was.
            If MediaPackServer_change_possible = True Then
                Check_for_MediaPackServer.Checked = OLD_Check_for_MediaPackServer_Checked
            End If
            If ServerBPA_change_possible = True Then
                Check_for_ServerBPA.Checked = OLD_Check_for_ServerBPA_Checked
            End If

        End If
    End Sub

    ''' <summary>
    ''' Sets checkbox, status label and tooltip for HybridCloud, the media pack and ServerBPA. A
    ''' detected component is checked and locked with "found". A missing one is unchecked, its label
    ''' turns red with "not found", and its box is enabled only when the matching *_change_possible
    ''' flag is True. The media pack has one extra condition.
    ''' </summary>
    Private Sub Set_Standard_Values_ServerAdditions()

        'HybridCloudStorage
        If MainProgram.HybridCloud_is_installed = True Then
            Check_for_HybridCloud.Checked = True
            Check_for_HybridCloud.Enabled = False
            HybridCloud_TEXT.Text = "found"
            ToolTip1.SetToolTip(Check_for_HybridCloud, "HybridCloudStorage found!" + vbNewLine + "You cannot uncheck this box!")
        Else
            HybridCloud_TEXT.ForeColor = Color.Red
            Check_for_HybridCloud.Checked = False
            HybridCloud_TEXT.Text = "not found"
            If HybridCloud_change_possible = False Then
                Check_for_HybridCloud.Enabled = False
                ToolTip1.SetToolTip(Check_for_HybridCloud, "Doesn't apply!" + vbNewLine + "Foundation does not support HybridCloudStorage. You cannot check this box!")
            Else
                Check_for_HybridCloud.Enabled = True
                ToolTip1.SetToolTip(Check_for_HybridCloud, "HybridCloudStorage not found!" + vbNewLine + "If this box is unchecked, HybridCloudStorage updates will be treated as removable!" + vbNewLine + "If you check this box, BRITENIX will search for missing HybridCloudStorage updates!")
            End If
        End If
        ' The label gets the same tooltip as its checkbox, copied after the branch so it shows
        ' whichever text the branch chose; every component below repeats this step.
        ToolTip1.SetToolTip(HybridCloud_TEXT, ToolTip1.GetToolTip(Check_for_HybridCloud))
        HybridCloud_TEXT.Visible = True

        'Media Pack
        If MainProgram.MediaPackServer_is_installed = True Then
            Check_for_MediaPackServer.Checked = True
            Check_for_MediaPackServer.Enabled = False
            MediaPackServer_TEXT.Text = "found"
        Else
            MediaPackServer_TEXT.ForeColor = Color.Red
            Check_for_MediaPackServer.Checked = False
            MediaPackServer_TEXT.Text = "not found"
            ' Case table for a missing media pack: flag False gives disabled, "Doesn't apply".
            ' Flag True with DVD_Image False, or with readd_ALL True, gives enabled. Flag True
            ' with DVD_Image True and readd_ALL False gives disabled, "cannot check now".
            If MediaPackServer_change_possible = False Then
                Check_for_MediaPackServer.Enabled = False
                ToolTip1.SetToolTip(Check_for_MediaPackServer, "Doesn't apply!" + vbNewLine + "Foundation does not support Media Pack. You cannot check this box!")
            ElseIf MainProgram.DVD_Image = False Or MainProgram.readd_ALL = True Then
                Check_for_MediaPackServer.Enabled = True
                ToolTip1.SetToolTip(Check_for_MediaPackServer, "Media Server not found!" + vbNewLine + "If this box is unchecked, Media Pack updates will be treated as removable!" + vbNewLine + "If you check this box, BRITENIX will search for missing Media Pack updates!")
            Else
                Check_for_MediaPackServer.Enabled = False
                ToolTip1.SetToolTip(Check_for_MediaPackServer, "Media Server not found!" + vbNewLine + "You cann't check this now!" + vbNewLine)
            End If

        End If
        ToolTip1.SetToolTip(MediaPackServer_TEXT, ToolTip1.GetToolTip(Check_for_MediaPackServer))
        MediaPackServer_TEXT.Visible = True

        'ServerBPA
        If MainProgram.ServerBPA_is_installed = True Then
            Check_for_ServerBPA.Checked = True
            Check_for_ServerBPA.Enabled = False
            ServerBPA_TEXT.Text = "found"
            Dim spaceResult As String = "ServerBPA found! "
            ' Extra details from MainProgram.ServerBPA_Txt are added after a blank line only when
            ' non-empty; otherwise the tooltip is just the short found message.
            If Not MainProgram.ServerBPA_Txt = "" Then
                spaceResult += Environment.NewLine + Environment.NewLine + MainProgram.ServerBPA_Txt
            End If

            ToolTip1.SetToolTip(Check_for_ServerBPA, spaceResult)

        Else
            ServerBPA_TEXT.ForeColor = Color.Red
            Check_for_ServerBPA.Checked = False
            ServerBPA_TEXT.Text = "not found"

            If ServerBPA_change_possible = False Then
                Check_for_ServerBPA.Enabled = False
                ToolTip1.SetToolTip(Check_for_ServerBPA, "Doesn't apply!" + vbNewLine + "Foundation does not support ServerBPA. You cannot check this box!")
            Else
                Check_for_ServerBPA.Enabled = True
                ToolTip1.SetToolTip(Check_for_ServerBPA, "ServerBPA not found!" + vbNewLine + "If this box is unchecked, ServerBPA updates will be treated as removable!" + vbNewLine + "If you check this box, BRITENIX will search for missing ServerBPA updates!")
            End If
        End If
        ToolTip1.SetToolTip(ServerBPA_TEXT, ToolTip1.GetToolTip(Check_for_ServerBPA))

    End Sub

    ''' <summary>
    ''' Sets the eleven other-addition sub-items from detection and foundation. Each found component
    ''' is checked, with "found", locked for most, while missing ones are unchecked with a red label
    ''' and enabled only where the foundation allows. Two are always shown as expired, and some
    ''' checks use the *_change_possible flags while others test foundation flags directly, so both
    ''' must agree with Get_Options_Load.
    ''' </summary>
    Private Sub Set_Standard_Values_Other_Additions()

        'SystemReadiness
        If MainProgram.SystemReadiness_is_installed = True Then
            Check_for_SystemReadiness.Checked = True
            Check_for_SystemReadiness.Enabled = False
            SystemReadiness_TEXT.Text = "found"
            ToolTip1.SetToolTip(Check_for_SystemReadiness, "SystemReadiness found!" + vbNewLine + "You can not uncheck this box!")

        Else
            SystemReadiness_TEXT.ForeColor = Color.Red
            SystemReadiness_TEXT.Text = "not found"
            Check_for_SystemReadiness.Checked = False
            Check_for_SystemReadiness.Enabled = True
            ToolTip1.SetToolTip(Check_for_SystemReadiness, "SystemReadiness not found!" + vbNewLine + "If this box is unchecked, SystemReadiness updates will be treated as removable!" + vbNewLine + "If you check this box, BRITENIX will search for missing SystemReadiness updates!")
        End If
        ' DVD image overrides the found or not-found result above: the box ends unchecked,
        ' disabled and "prohibited" even when SystemReadiness is installed, and only the tooltip
        ' still tells which case applied.
        If MainProgram.DVD_Image = True Then
            ' Clearing the flag here is what stops Other_Addition_click and Do_not_ignore_any from
            ' forcing SystemReadiness on DVD images; Get_Options_Load sets it True for every
            ' non-PE foundation before calling this.
            SystemReadiness_change_possible = False
            Check_for_SystemReadiness.Enabled = False
            Check_for_SystemReadiness.Checked = False
            SystemReadiness_TEXT.Text = "prohibited"
            SystemReadiness_TEXT.ForeColor = Color.Red
            If MainProgram.SystemReadiness_is_installed = True Then
                ToolTip1.SetToolTip(Check_for_SystemReadiness, "SystemReadiness found!" + vbNewLine + "But prohibited for DVD image!")
            Else
                ToolTip1.SetToolTip(Check_for_SystemReadiness, "SystemReadiness not found!" + vbNewLine + "And prohibited for DVD image!")
            End If

        End If
        ToolTip1.SetToolTip(SystemReadiness_TEXT, ToolTip1.GetToolTip(Check_for_SystemReadiness))

        'WinHelp
        If MainProgram.WinHelp_is_installed = True Then
            Check_for_WinHelp.Checked = True
            Check_for_WinHelp.Enabled = False
            WinHelp_TEXT.Text = "found"
            ToolTip1.SetToolTip(Check_for_WinHelp, "WinHelp found!" + vbNewLine + "You can not uncheck this box!")
        Else

            WinHelp_TEXT.ForeColor = Color.Red
            Check_for_WinHelp.Checked = False
            WinHelp_TEXT.Text = "not found"
            ' WinHelp can be checked only when the foundation is none of Embedded, PE, ARM or
            ' Server, the same set Get_Options_Load uses for WinHelp_change_possible.
            If MainProgram.Foundation_is_Embedded = True Or MainProgram.Foundation_is_PE = True Or MainProgram.Foundation_is_arm = True Or MainProgram.Foundation_is_Server = True Then
                Check_for_WinHelp.Enabled = False
                ToolTip1.SetToolTip(Check_for_WinHelp, "Doesn't apply!" + vbNewLine + "You cannot check this box!")
            Else
                Check_for_WinHelp.Enabled = True
                ToolTip1.SetToolTip(Check_for_WinHelp, "WinHelp not found!" + vbNewLine + "If this box is unchecked, WinHelp updates will be treated as removable!" + vbNewLine + "If you check this box, BRITENIX will search for missing WinHelp updates!")
            End If
        End If
        ToolTip1.SetToolTip(WinHelp_TEXT, ToolTip1.GetToolTip(Check_for_WinHelp))
        ' The label is shown only if its checkbox is visible; a hidden option keeps its label as
        ' it was.
        If Check_for_WinHelp.Visible = True Then WinHelp_TEXT.Visible = True

        'LockDownManager
        If MainProgram.LockDownManager_is_installed = True Then
            Check_for_LockDownManager.Checked = True
            ' A found LockDownManager stays checked but, unlike most found components, can be
            ' unchecked. It is locked only on a client foundation when KB3038256 is not installed
            ' or the source is a DVD image; on other paths Enabled is not assigned here.
            If MainProgram.Foundation_is_Client = True Then
                If (MainProgram.KB3038256_is_Installed = False) Or (MainProgram.DVD_Image = True) Then
                    Check_for_LockDownManager.Enabled = False
                End If
            End If
            LockDownManager_TEXT.Text = "found"
            ToolTip1.SetToolTip(Check_for_LockDownManager, "LockDownManager found!" + vbNewLine + "If this box is unchecked, LockDownManager will be treated as removable!")
        Else
            LockDownManager_TEXT.ForeColor = Color.Red
            Check_for_LockDownManager.Checked = False
            If MainProgram.Foundation_is_PE = True Or MainProgram.Foundation_is_arm = True Then
                Check_for_LockDownManager.Enabled = False
                LockDownManager_TEXT.Text = "not found"
                ToolTip1.SetToolTip(Check_for_LockDownManager, "Doesn't apply!" + vbNewLine + "You cannot check this box!")
            Else
                Check_for_LockDownManager.Enabled = True
                LockDownManager_TEXT.Text = "not found"
                ToolTip1.SetToolTip(Check_for_LockDownManager, "LockDownManager not found!" + vbNewLine + "If this box is unchecked, LockDownManager updates will be treated as removable!" + vbNewLine + "If you check this box, BRITENIX will search for missing LockDownManager updates!")
            End If
        End If
        ToolTip1.SetToolTip(LockDownManager_TEXT, ToolTip1.GetToolTip(Check_for_LockDownManager))
        If Check_for_LockDownManager.Visible = True Then LockDownManager_TEXT.Visible = True

        'EssConnector
        If MainProgram.EssConnector_is_installed = True Then
            Check_for_EssConnector.Checked = True
            Check_for_EssConnector.Enabled = False
            EssConnector_TEXT.Text = "found"
            ToolTip1.SetToolTip(Check_for_EssConnector, "2012R2 Esssentials Connector found!" + vbNewLine + "You can not uncheck this box!")
        Else
            EssConnector_TEXT.ForeColor = Color.Red
            Check_for_EssConnector.Checked = False
            EssConnector_TEXT.Text = "not found"
            ' Besides the Embedded, PE and ARM flags, this tests FoundationTypeInp against
            ' W2012R2HyperV, matching the rule for EssConnector_change_possible in
            ' Get_Options_Load.
            If MainProgram.Foundation_is_Embedded = True Or MainProgram.Foundation_is_PE = True Or MainProgram.FoundationTypeInp = MainProgram.W2012R2HyperV Or MainProgram.Foundation_is_arm = True Then
                Check_for_EssConnector.Enabled = False
                ToolTip1.SetToolTip(Check_for_EssConnector, "Doesn't apply!" + vbNewLine + "You cannot check this box!")
            Else
                Check_for_EssConnector.Enabled = True
                ToolTip1.SetToolTip(Check_for_EssConnector, "2012R2 Esssentials Connector not found!" + vbNewLine + "If this box is unchecked, 2012R2 Esssentials Connector updates will be treated as removable!" + vbNewLine + "If you check this box, BRITENIX will search for missing 2012R2 Esssentials Connector updates!")
            End If
        End If
        ToolTip1.SetToolTip(EssConnector_TEXT, ToolTip1.GetToolTip(Check_for_EssConnector))
        If Check_for_EssConnector.Visible = True Then EssConnector_TEXT.Visible = True

        'NTBackup
        If MainProgram.NTBackup_is_installed = True Then
            Check_for_NTBackup.Checked = True
            Check_for_NTBackup.Enabled = False
            NTBackup_TEXT.Text = "found"
            ToolTip1.SetToolTip(Check_for_NTBackup, "NTBackup found!" + vbNewLine + "You can not uncheck this box!")
        Else
            NTBackup_TEXT.ForeColor = Color.Red
            Check_for_NTBackup.Checked = False
            NTBackup_TEXT.Text = "not found"
            If MainProgram.Foundation_is_Embedded = True Or MainProgram.Foundation_is_PE = True Then
                Check_for_NTBackup.Enabled = False
                ToolTip1.SetToolTip(Check_for_NTBackup, "Doesn't apply!" + vbNewLine + "You cannot check this box!")
            Else
                Check_for_NTBackup.Enabled = True
                ToolTip1.SetToolTip(Check_for_NTBackup, "NTBackup not found!" + vbNewLine + "If this box is unchecked, NTBackupupdates will be treated as removable!" + vbNewLine + "If you check this box, BRITENIX will search for missing NTBackup updates!")
            End If
        End If
        ToolTip1.SetToolTip(NTBackup_TEXT, ToolTip1.GetToolTip(Check_for_NTBackup))
        If Check_for_NTBackup.Visible = True Then NTBackup_TEXT.Visible = True

        'BrowserChoice
        If MainProgram.BrowserChoice_is_installed = True Then
            Check_for_BrowserChoice.Checked = True
            Check_for_BrowserChoice.Enabled = False
            BrowserChoice_TEXT.Text = "expired"
            ToolTip1.SetToolTip(Check_for_BrowserChoice, "BrowserChoice found!" + vbNewLine + "You can not uncheck this box!")
        Else
            BrowserChoice_TEXT.ForeColor = Color.Red
            Check_for_BrowserChoice.Checked = False
            Check_for_BrowserChoice.Enabled = False
            BrowserChoice_TEXT.Text = "expired"
        End If
        ToolTip1.SetToolTip(BrowserChoice_TEXT, ToolTip1.GetToolTip(Check_for_BrowserChoice))
        If Check_for_BrowserChoice.Visible = True Then BrowserChoice_TEXT.Visible = True

        'WindowsActivation
        If MainProgram.WindowsActivation_is_installed = True Then
            Check_for_WindowsActivation.Checked = True
            Check_for_WindowsActivation.Enabled = False
            WindowsActivation_TEXT.Text = "found"
            ToolTip1.SetToolTip(Check_for_WindowsActivation, "WindowsActivation found!" + vbNewLine + "You can not uncheck this box!")
        Else
            WindowsActivation_TEXT.ForeColor = Color.Red
            Check_for_WindowsActivation.Checked = False
            WindowsActivation_TEXT.Text = "not found"
            If MainProgram.Foundation_is_Embedded = True Or MainProgram.FoundationTypeInp = MainProgram.W2012R2core Or MainProgram.Foundation_is_PE = True Then
                Check_for_WindowsActivation.Enabled = False
                ToolTip1.SetToolTip(Check_for_WindowsActivation, "Doesn't apply!" + vbNewLine + "You cannot check this box!")
            Else
                Check_for_WindowsActivation.Enabled = True
                ToolTip1.SetToolTip(Check_for_WindowsActivation, "WindowsActivationnot found!" + vbNewLine + "If this box is unchecked, WindowsActivation updates will be treated as removable!" + vbNewLine + "If you check this box, BRITENIX will search for missing WindowsActivation updates!")
            End If
        End If
        ToolTip1.SetToolTip(WindowsActivation_TEXT, ToolTip1.GetToolTip(Check_for_WindowsActivation))
        If Check_for_WindowsActivation.Visible = True Then WindowsActivation_TEXT.Visible = True

        'GetWindowsX
        Check_for_GetWindowsX.Checked = False
        Check_for_GetWindowsX.Enabled = False
        GetWindowsX_TEXT.ForeColor = Color.Red
        GetWindowsX_TEXT.Text = "expired"
        If MainProgram.GetWindowsX_is_installed = True Then
            ToolTip1.SetToolTip(Check_for_GetWindowsX, "Get Windows X found." + vbCrLf + "Will be uninstalled!")
        Else
            ToolTip1.SetToolTip(Check_for_GetWindowsX, "Get Windows X not found.")
        End If
        ToolTip1.SetToolTip(GetWindowsX_TEXT, ToolTip1.GetToolTip(Check_for_GetWindowsX))
        If Check_for_GetWindowsX.Visible = True Then GetWindowsX_TEXT.Visible = True

        'WinMan
        If MainProgram.WinMan_is_installed = True Then
            Check_for_WinMan.Checked = True
            Check_for_WinMan.Enabled = False
            WinMan_TEXT.Text = "found"
            ToolTip1.SetToolTip(Check_for_WinMan, "Management Framework 5.x found!" + vbNewLine + "You can not uncheck this box!")
        Else
            WinMan_TEXT.ForeColor = Color.Red
            Check_for_WinMan.Checked = False
            ' On ARM or PE the box is disabled with "Doesn't apply"; WinMan_TEXT.Text is set to
            ' "not found" only in the enabled branch.
            If MainProgram.Foundation_is_arm = True Or MainProgram.Foundation_is_PE = True Then
                Check_for_WinMan.Enabled = False
                ToolTip1.SetToolTip(Check_for_WinMan, "Doesn't apply!" + vbNewLine + "You cannot check this box!")

            Else
                Check_for_WinMan.Enabled = True
                WinMan_TEXT.Text = "not found"
                ToolTip1.SetToolTip(Check_for_WinMan, "Management Framework 5.x not found!" + vbNewLine + "If this box is unchecked, Management Framework 5.x updates will be treated as removable!" + vbNewLine + "If you check this box, BRITENIX will search for missing Management Framework 5.x updates!")
            End If
        End If
        ToolTip1.SetToolTip(WinMan_TEXT, ToolTip1.GetToolTip(Check_for_WinMan))
        If Check_for_WinMan.Visible = True Then WinMan_TEXT.Visible = True

        'CameraCodec
        If MainProgram.CameraCodec_is_installed = True Then
            Check_for_CameraCodec.Checked = True
            Check_for_CameraCodec.Enabled = False
            CameraCodec_TEXT.Text = "found"
            ToolTip1.SetToolTip(Check_for_CameraCodec, "Microsoft Camera Codec found!" + vbNewLine + "You can not uncheck this box!")
        Else
            CameraCodec_TEXT.ForeColor = Color.Red
            Check_for_CameraCodec.Checked = False

            CameraCodec_TEXT.Text = "not found"
            ' Only the three W81 foundation types can add the camera codec; Get_Options_Load sets
            ' CameraCodec_change_possible from the same three values.
            If MainProgram.FoundationTypeInp = MainProgram.W81x64 Or MainProgram.FoundationTypeInp = MainProgram.W81x86 Or MainProgram.FoundationTypeInp = MainProgram.W81arm Then
                Check_for_CameraCodec.Enabled = True
                ToolTip1.SetToolTip(Check_for_CameraCodec, "Microsoft Camera Codec not found!" + vbNewLine + "If this box is unchecked, Microsoft Camera Codec updates will be treated as removable!" + vbNewLine + "If you check this box, BRITENIX will search for missing Microsoft Camera Codec updates!")
            Else
                Check_for_CameraCodec.Enabled = False
                ToolTip1.SetToolTip(Check_for_CameraCodec, "Doesn't apply!" + vbNewLine + "You cannot check this box!")
            End If
        End If
        ToolTip1.SetToolTip(CameraCodec_TEXT, ToolTip1.GetToolTip(Check_for_CameraCodec))
        If Check_for_CameraCodec.Visible = True Then CameraCodec_TEXT.Visible = True

        'Telemetry
        If MainProgram.Telemetry_is_installed = True Then
            ' A found Telemetry box stays enabled so unchecking it marks Telemetry for removal, as
            ' its tooltip says. On a client foundation it is locked when the higher KB2976978
            ' version is missing or the source is a DVD image.
            Check_for_Telemetry.Checked = True
            Check_for_Telemetry.Enabled = True
            If MainProgram.Foundation_is_Client = True Then
                If (MainProgram.KB2976978_higher_version_is_Installed = False) Or (MainProgram.DVD_Image = True) Then
                    Check_for_Telemetry.Enabled = False
                End If
            End If
            Telemetry_TEXT.Text = "found"
            ToolTip1.SetToolTip(Check_for_Telemetry, "Telemetry found!" + vbNewLine + "To uninstall Telemetry uncheck this box.")
        Else
            Telemetry_TEXT.ForeColor = Color.Red
            Check_for_Telemetry.Checked = False
            Telemetry_TEXT.Text = "not found"
            If Telemetry_change_possible = True Then
                Check_for_Telemetry.Enabled = True
                ToolTip1.SetToolTip(Check_for_Telemetry, "Telemetry not found!" + vbNewLine + "If this box is unchecked, Telemetry updates will be treated as removable!" + vbNewLine + "If you check this box, BRITENIX will search for missing Telemetry updates!")
            Else
                Check_for_Telemetry.Enabled = False
                ToolTip1.SetToolTip(Check_for_Telemetry, "Doesn't apply!" + vbNewLine + "You cannot check this box!")
            End If

        End If
        ToolTip1.SetToolTip(Telemetry_TEXT, ToolTip1.GetToolTip(Check_for_Telemetry))
        If Check_for_Telemetry.Visible = True Then Telemetry_TEXT.Visible = True

    End Sub
    ''' <summary>
    ''' Sets the top-level boxes: IE11, IE12, RSAT, AD LDS, WIF, WUC and the two group boxes.
    ''' Writing Check_for_IE12.Checked can run Check_for_IE12_CheckedChanged, and writing the group
    ''' boxes can run Other_Addition_click or Server_Addition_click, so calling this can change
    ''' sub-items and install_IE12 as well.
    ''' </summary>
    Private Sub Set_Standard_Values()

        'IE12
        If MainProgram.IE12_is_installed = True Then
            ToolTip1.SetToolTip(Check_for_IE11, "IE12 found!" + vbNewLine + "If this box is unchecked, IE11 updates will be treated as removable!" + vbNewLine + "If you check this box, BRITENIX will search for missing IE12 updates!")
            Check_for_IE11.Checked = False
            Check_for_IE11.Enabled = True
            If MainProgram.IE11_is_installed = True Then
                IE11_TEXT.Text = "IE11 packs found"
            Else
                IE11_TEXT.Text = "no IE11 packs found"
                IE11_TEXT.ForeColor = Color.Red
            End If
        Else
            ToolTip1.SetToolTip(Check_for_IE11, "IE12 not found. You cannot uncheck this.")
            Check_for_IE11.Checked = True
            Check_for_IE11.Enabled = False
            IE11_TEXT.Text = "IE12 not found"
        End If
        ToolTip1.SetToolTip(IE11_TEXT, ToolTip1.GetToolTip(Check_for_IE11))
        IE11_TEXT.Visible = True

        If MainProgram.IE12_is_installed = True Then
            Check_for_IE12.Checked = True
            Check_for_IE12.Enabled = False
            IE12_TEXT.Text = "IE12 found"
            ToolTip1.SetToolTip(Check_for_IE12, IE12_TEXT.Text + ". " + "You cannot uncheck this box!")
        Else
            IE12_TEXT.ForeColor = Color.Red
            IE12_TEXT.Text = "IE12 not found"
            ' The IE12 box's Enabled state follows FoundationTypeInp and Foundation_is_PE here,
            ' not IE12_change_possible, though the group boxes use that flag. W2012R2core or PE
            ' disables it; any other foundation without IE12 enables it.
            If MainProgram.FoundationTypeInp = MainProgram.W2012R2core Or MainProgram.Foundation_is_PE = True Then
                ToolTip1.SetToolTip(Check_for_IE12, "IE12 cannot be installed!" + vbNewLine + "You cannot check this box!")
                Check_for_IE12.Checked = False
                Check_for_IE12.Enabled = False
            Else
                ToolTip1.SetToolTip(Check_for_IE12, "IE12 not found!" + vbNewLine + "If this box is unchecked, IE12 updates will be treated as removable!" + vbNewLine + "If you check this box, BRITENIX will install IE12 and search for missing IE12 updates!")
                Check_for_IE12.Checked = False
                Check_for_IE12.Enabled = True
            End If
        End If
        ToolTip1.SetToolTip(IE12_TEXT, ToolTip1.GetToolTip(Check_for_IE12))
        'RSAT
        If MainProgram.RSAT_is_installed = True Or MainProgram.Foundation_is_Server = True Then 'here is a primary setting for rsat

            ' On a server foundation RSAT is treated as always present: checked, locked and
            ' labelled as server, even when RSAT_is_installed is False.
            Check_for_RSAT.Checked = True
            Check_for_RSAT.Enabled = False
            If MainProgram.Foundation_is_Server = True Then
                RSAT_TEXT.Text = "Foundation is Server"
                ToolTip1.SetToolTip(Check_for_RSAT, "RSAT packages are also normal server packages!" + vbNewLine + "You cannot uncheck this box!")
            Else
                RSAT_TEXT.Text = "found"
                ToolTip1.SetToolTip(Check_for_RSAT, "RSAT found. You cannot uncheck this box!")
            End If
        Else
            RSAT_TEXT.ForeColor = Color.Red
            RSAT_TEXT.Text = "not found"
            If MainProgram.Foundation_is_Embedded = True Or MainProgram.Foundation_is_PE = True Or MainProgram.Foundation_is_arm = True Then
                ToolTip1.SetToolTip(Check_for_RSAT, "RSAT cannot be installed on this foundation!" + vbNewLine + "You cannot check this box!")
                Check_for_RSAT.Checked = False
                Check_for_RSAT.Enabled = False
            Else
                ToolTip1.SetToolTip(Check_for_RSAT, "RSAT not found!" + vbNewLine + "If this box is unchecked, RSAT updates will be treated as removable!" + vbNewLine + "If you check this box, BRITENIX will install RSAT and search for missing RSAT updates!")
                Check_for_RSAT.Checked = False
                Check_for_RSAT.Enabled = True
            End If
        End If
        ToolTip1.SetToolTip(RSAT_TEXT, ToolTip1.GetToolTip(Check_for_RSAT))
        If Check_for_RSAT.Visible = True Then RSAT_TEXT.Visible = True

        'ADLDS
        If MainProgram.ADLDS_is_installed = True Then
            Check_for_ADLDS.Checked = True
            Check_for_ADLDS.Enabled = False
            ADLDS_TEXT.Text = "found"
            ToolTip1.SetToolTip(Check_for_ADLDS, "AD LDS found. You cannot uncheck this box!")
        Else
            ADLDS_TEXT.ForeColor = Color.Red
            ADLDS_TEXT.Text = "not found"
            ' AD LDS, WIF and WUC all follow one rule: found means checked and locked; missing
            ' means unchecked, enabled only when the matching *_change_possible flag is True.
            If ADLDS_change_possible = False Then
                ToolTip1.SetToolTip(Check_for_ADLDS, "AD LDS cannot be installed on this foundation!" + vbNewLine + "You cannot check this box!")
                Check_for_ADLDS.Checked = False
                Check_for_ADLDS.Enabled = False
            Else
                ToolTip1.SetToolTip(Check_for_ADLDS, "AD LDS not found!" + vbNewLine + "If this box is unchecked, AD LDS updates will be treated as removable!" + vbNewLine + "If you check this box, BRITENIX will install AD LDS and search for missing AD LDS updates!")
                Check_for_ADLDS.Checked = False
                Check_for_ADLDS.Enabled = True
            End If
        End If
        ToolTip1.SetToolTip(ADLDS_TEXT, ToolTip1.GetToolTip(Check_for_ADLDS))


        'WIF
        If MainProgram.WIF_is_installed = True Then
            Check_for_WIF.Enabled = False
            Check_for_WIF.Checked = True
            WIF_TEXT.Text = "found"
            ToolTip1.SetToolTip(Check_for_WIF, "WIF found. You cannot uncheck this box!")
        Else
            WIF_TEXT.ForeColor = Color.Red
            WIF_TEXT.Text = "not found"
            If WIF_change_possible = False Then
                ToolTip1.SetToolTip(Check_for_WIF, "WIF cannot be installed on this foundation!" + vbNewLine + "You cannot check this box!")
                Check_for_WIF.Checked = False
                Check_for_WIF.Enabled = False
            Else
                ToolTip1.SetToolTip(Check_for_WIF, "WIF not found!" + vbNewLine + "If this box is unchecked, WIF updates will be treated as removable!" + vbNewLine + "If you check this box, BRITENIX will install WIF and search for missing WIF updates!")
                Check_for_WIF.Checked = False
                Check_for_WIF.Enabled = True
            End If
        End If
        ToolTip1.SetToolTip(WIF_TEXT, ToolTip1.GetToolTip(Check_for_WIF))
        'WUC
        If MainProgram.WUC_is_installed = True Then
            Check_for_WUC.Enabled = False
            Check_for_WUC.Checked = True
            WUC_TEXT.Text = "found"
            ToolTip1.SetToolTip(Check_for_WUC, "WUC found. You cannot uncheck this box!")
        Else
            WUC_TEXT.ForeColor = Color.Red
            WUC_TEXT.Text = "not found"
            If WUC_change_possible = False Then

                ToolTip1.SetToolTip(Check_for_WUC, "WUC cannot be installed on this foundation!" + vbNewLine + "You cannot check this box!")
                Check_for_WUC.Checked = False
                Check_for_WUC.Enabled = False
            Else
                ToolTip1.SetToolTip(Check_for_WUC, "WUC not found!" + vbNewLine + "If this box is unchecked, WUC updates will be treated as removable!" + vbNewLine + "If you check this box, BRITENIX will install WUC and search for missing WUC updates!")
                Check_for_WUC.Checked = False
                Check_for_WUC.Enabled = True
            End If
        End If
        ToolTip1.SetToolTip(WUC_TEXT, ToolTip1.GetToolTip(Check_for_WUC))

        ' The group box is always reset to enabled and unchecked, whatever was detected. If it was
        ' checked, this runs Other_Addition_click's restore branch during this routine.
        Check_for_Other_Addition.Enabled = True
        Check_for_Other_Addition.Checked = False
        'Other_Addition
        If MainProgram.Other_Addition_is_installed = True Then
            Other_Addition_TEXT.Text = "Other Additions found"
            Dim spaceResult As String = Other_Addition_TEXT.Text + "! "
            ' Extra detail from MainProgram.Other_Addition_Txt is added after a blank line only
            ' when non-empty.
            If Not MainProgram.Other_Addition_Txt = "" Then spaceResult += Environment.NewLine + Environment.NewLine + MainProgram.Other_Addition_Txt
            ToolTip1.SetToolTip(Check_for_Other_Addition, spaceResult)
        Else
            Other_Addition_TEXT.ForeColor = Color.Red
            Other_Addition_TEXT.Text = "No Other Additions found"
            ToolTip1.SetToolTip(Check_for_Other_Addition, "No Other Additions found!" + vbNewLine + "If you check this box, BRITENIX will search for ALL missing Other Additions updates!")
        End If
        ToolTip1.SetToolTip(Other_Addition_TEXT, ToolTip1.GetToolTip(Check_for_Other_Addition))
        Other_Addition_TEXT.Visible = True

        'ServerAddition
        If MainProgram.ServerAddition_is_installed = True Then
            ' Found server additions still leave the group box unchecked and enabled. This branch
            ' assigns no tooltip, so the box keeps any tooltip it had before.
            Check_for_ServerAddition.Checked = False
            Check_for_ServerAddition.Enabled = True
            ServerAddition_TEXT.Text = "ServerAdditions found"
        Else
            ServerAddition_TEXT.ForeColor = Color.Red
            ServerAddition_TEXT.Text = " not found"
            ' Missing server additions: the group box can be ticked only when
            ' Server_Addition_change_possible is True, and then ticking it forces the server
            ' sub-items through Server_Addition_click.
            If Server_Addition_change_possible = False Then
                ToolTip1.SetToolTip(Check_for_ServerAddition, "ServerAdditions cannot be installed on this foundation!" + vbNewLine + "You cannot check this box!")
                Check_for_ServerAddition.Enabled = False
                Check_for_ServerAddition.Checked = False
            Else
                ToolTip1.SetToolTip(Check_for_ServerAddition, "No ServerAdditions found!" + vbNewLine + "If you check this box, BRITENIX will install ALL ServerAdditions and search for missing ServerAdditions updates!")
                Check_for_ServerAddition.Checked = False
                Check_for_ServerAddition.Enabled = True
            End If
        End If
        ToolTip1.SetToolTip(ServerAddition_TEXT, ToolTip1.GetToolTip(Check_for_ServerAddition))
    End Sub

    ''' <summary>
    ''' Builds the dialog state in order: a one-time scroll area, then the *_change_possible flags
    ''' from the foundation flags and FoundationTypeInp, then the three default routines, and last
    ''' the answer flags reset. The default routines must run after the flags, because their enable
    ''' rules and the group handlers they fire read those flags.
    ''' </summary>
    Private Sub Get_Options_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A Static local in an instance method lives for the life of this form instance, so the
        ' scroll sizing below runs only on the first Load.
        Static Initialized As Boolean = False
        If Not Initialized Then

            Dim scrSize As New Size

            scrSize = Size
            scrSize.Width -= 18
            ' Leaves room for the scrollbars. For example, with a form of 800 by 600 and an
            ' auto-scale height of 13, width becomes 782 and height 600 - (3.25 + 18) = 578.75,
            ' which CInt rounds to 579.
            scrSize.Height = CInt(scrSize.Height - (CurrentAutoScaleDimensions.Height * 0.25 + 18))
            AutoScrollMinSize = scrSize
            Initialized = True
        End If

        ' Only the visibility is set here; the blinking through Timer2 starts when the label's
        ' text changes.
        spsuperseded_NOT_RUN.Visible = MainProgram.RTM_FILES_FOUND

        ' When this early pass runs, the flags still hold their defaults or earlier values; the
        ' calls at the end of Load repeat the work with the new flags, so their result is what the
        ' user sees.
        If Me.Do_not_ignore_any.Enabled = True Then
            Set_Standard_Values()
            Set_Standard_Values_Other_Additions()
            Set_Standard_Values_ServerAdditions()
        End If

        ' Other additions and SystemReadiness are allowed on every non-PE foundation; on PE they
        ' keep their earlier value, False on first load.
        If MainProgram.Foundation_is_PE = False Then
            Other_Addition_change_possible = True
            SystemReadiness_change_possible = True
        End If

        If MainProgram.Foundation_is_PE = True Or MainProgram.Foundation_is_arm = True Then
            LockDownManager_change_possible = False
            WindowsActivation_change_possible = False
        Else
            LockDownManager_change_possible = True
            WindowsActivation_change_possible = True
        End If
        If MainProgram.Foundation_is_arm = True Or MainProgram.Foundation_is_PE = True Then
            WinMan_change_possible = False
        Else
            WinMan_change_possible = True
        End If

        ' Foundation_is_PE is tested without "= True" here, which means the same for a Boolean.
        If MainProgram.Foundation_is_arm = True Or MainProgram.Foundation_is_Server = True Or MainProgram.Foundation_is_PE Or MainProgram.Foundation_is_Embedded = True Then
            WinHelp_change_possible = False
            NTBackup_change_possible = False
        Else
            WinHelp_change_possible = True
            NTBackup_change_possible = True
        End If
        If MainProgram.Foundation_is_Embedded = True Or MainProgram.Foundation_is_PE = True Or MainProgram.Foundation_is_arm = True Or MainProgram.FoundationTypeInp = MainProgram.W2012R2HyperV Then
            EssConnector_change_possible = False
        Else
            EssConnector_change_possible = True
        End If
        ' Get Windows X is expired and stays unchecked (Set_Standard_Values_Other_Additions), so the
        ' other additions box never forces it.
        GetWindowsX_change_possible = False

        If MainProgram.FoundationTypeInp = MainProgram.W81x64 Or MainProgram.FoundationTypeInp = MainProgram.W81x86 Or MainProgram.FoundationTypeInp = MainProgram.W81arm Then
            CameraCodec_change_possible = True
        Else
            CameraCodec_change_possible = False
        End If
        If MainProgram.Foundation_is_Embedded = True Or MainProgram.Foundation_is_Server = True Or MainProgram.Foundation_is_arm = True Or MainProgram.Foundation_is_PE = True Then
            Telemetry_change_possible = False
        Else
            Telemetry_change_possible = True
        End If
        ' Default before the Select Case. For a FoundationTypeInp that matches no case, the flags
        ' not assigned above keep their earlier values, which is False on first load.
        MediaPackServer_change_possible = False
        Select Case MainProgram.FoundationTypeInp
            Case MainProgram.W2012R2Foundation
                Server_Addition_change_possible = True
                HybridCloud_change_possible = True
                MediaPackServer_change_possible = False
                ServerBPA_change_possible = True
                RSAT_change_possible = False
                IE12_change_possible = False
                ADLDS_change_possible = False
                VPC_change_possible = False
                WIF_change_possible = False
                WUC_change_possible = True
                BrowserChoice_change_possible = False
                MediaPackServer_change_possible = False
            ' On W2012R2core the media pack flag is first set False and then True at the end of
            ' the case, and the later assignment wins; the same applies in the server, MPS and
            ' Essentials cases.
            Case MainProgram.W2012R2core
                Server_Addition_change_possible = True
                HybridCloud_change_possible = True
                MediaPackServer_change_possible = False
                ServerBPA_change_possible = True
                RSAT_change_possible = False
                IE12_change_possible = False
                ADLDS_change_possible = False
                VPC_change_possible = False
                WIF_change_possible = False
                WUC_change_possible = True
                BrowserChoice_change_possible = False
                MediaPackServer_change_possible = True
            Case MainProgram.W2012R2server
                Server_Addition_change_possible = True
                HybridCloud_change_possible = True
                MediaPackServer_change_possible = True
                ServerBPA_change_possible = True
                RSAT_change_possible = False
                IE12_change_possible = True
                ADLDS_change_possible = True
                VPC_change_possible = False
                WIF_change_possible = True
                WUC_change_possible = True
                BrowserChoice_change_possible = False
                MediaPackServer_change_possible = True
            Case MainProgram.W2012R2MPS
                Server_Addition_change_possible = True
                HybridCloud_change_possible = True
                MediaPackServer_change_possible = False
                ServerBPA_change_possible = True
                RSAT_change_possible = False
                IE12_change_possible = True
                ADLDS_change_possible = True
                VPC_change_possible = False
                WIF_change_possible = True
                WUC_change_possible = True
                BrowserChoice_change_possible = False
                MediaPackServer_change_possible = True
            Case MainProgram.W2012R2EssentialsSBS
                Server_Addition_change_possible = True
                HybridCloud_change_possible = True
                MediaPackServer_change_possible = False
                ServerBPA_change_possible = True
                RSAT_change_possible = False
                IE12_change_possible = True
                ADLDS_change_possible = True
                VPC_change_possible = False
                WIF_change_possible = True
                WUC_change_possible = True
                BrowserChoice_change_possible = False
                MediaPackServer_change_possible = True

            ' The storage cases end without a second media pack assignment, so
            ' MediaPackServer_change_possible stays False for them.
            Case MainProgram.W2012R2StorageStd, MainProgram.W2012R2StorageWG
                Server_Addition_change_possible = True
                HybridCloud_change_possible = True
                MediaPackServer_change_possible = False
                ServerBPA_change_possible = True
                RSAT_change_possible = False
                IE12_change_possible = True
                ADLDS_change_possible = False
                VPC_change_possible = False
                WIF_change_possible = True
                WUC_change_possible = True
                BrowserChoice_change_possible = False
            ' On W81 x64 and x86 only AD LDS also depends on Foundation_is_Core; a Core install
            ' cannot add it.
            Case MainProgram.W81x64, MainProgram.W81x86
                'ServerAddition
                Server_Addition_change_possible = False
                'HybridCloud
                HybridCloud_change_possible = False
                'MediaPackServer
                MediaPackServer_change_possible = False
                'ServerBPA
                ServerBPA_change_possible = False
                'RSAT
                RSAT_change_possible = True
                'IE12
                IE12_change_possible = True
                'ADLDS
                If MainProgram.Foundation_is_Core = False Then
                    ADLDS_change_possible = True
                Else
                    ADLDS_change_possible = False
                End If
                'VPC
                VPC_change_possible = True
                'WIF
                WIF_change_possible = True
                'WUC
                WUC_change_possible = True
                'BrowserChoice
                BrowserChoice_change_possible = True
            Case MainProgram.W81arm
                Server_Addition_change_possible = False
                HybridCloud_change_possible = False
                MediaPackServer_change_possible = False
                ServerBPA_change_possible = False
                RSAT_change_possible = False
                IE12_change_possible = True
                ADLDS_change_possible = False
                VPC_change_possible = False
                WIF_change_possible = False
                WUC_change_possible = True
                BrowserChoice_change_possible = False
            ' A range case: any FoundationTypeInp value from W81PE_x64_WINRE through
            ' W81PE_W2012R2_BOOT2, compared as values, takes this branch.
            Case MainProgram.W81PE_x64_WINRE To MainProgram.W81PE_W2012R2_BOOT2
                Server_Addition_change_possible = False
                HybridCloud_change_possible = False
                MediaPackServer_change_possible = False
                ServerBPA_change_possible = False
                RSAT_change_possible = False
                IE12_change_possible = False
                ' Set_Standard_Values assigns Check_for_IE12.Enabled again in every branch, so its
                ' own foundation rule decides the final state.
                Check_for_IE12.Enabled = False
                ADLDS_change_possible = False
                VPC_change_possible = False
                WIF_change_possible = False
                WUC_change_possible = False
                BrowserChoice_change_possible = False
        End Select

        ' The final pass, run with the flags just computed. It sets the visible state of every box
        ' and may run the IE12 and group handlers.
        Set_Standard_Values()
        Set_Standard_Values_Other_Additions()
        Set_Standard_Values_ServerAdditions()

        ' Both cleared so a caller can tell whether the user has pressed OK or Cancel since the
        ' dialog loaded.
        MainProgram.JaClicked = False
        MainProgram.NeinClicked = False
    End Sub

    Private Sub Browse_Button_Click(sender As Object, e As EventArgs)
        Dim BrowseForm As New OpenFileDialog
        With BrowseForm
            .Filter = "packages files|*.txt"
            .Title = "select package file"
            .Multiselect = False

            If .ShowDialog() = DialogResult.OK Then
                Dim file As String = .FileName
                If Not file = "" Then
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Starts blinking Num_of_Bad_Found and its caption when the count gets text, and stops and
    ''' hides both when the text becomes empty.
    ''' </summary>
    Private Sub Timer1_Change(sender As Object, e As EventArgs) Handles Num_of_Bad_Found.TextChanged
        If Not Num_of_Bad_Found.Text = "" Then
            Timer1.Interval = 1000
            Timer1.Start()
            Label14.Visible = True
            Num_of_Bad_Found.Visible = True
        Else
            Timer1.Stop()
            Label14.Visible = False
            Num_of_Bad_Found.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Uneven blink: on a tick while visible, the interval becomes 100 and the label hides; on the
    ''' next tick it is hidden, so the interval becomes 1000 and it shows again. The count is on
    ''' screen about 1 s and off about 0.1 s.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        If Not Num_of_Bad_Found.Text = "" Then
            If Num_of_Bad_Found.Visible = True Then
                Timer1.Interval = 100
            Else
                Timer1.Interval = 1000
            End If
            If Not Num_of_Bad_Found.Text = "" Then
                Num_of_Bad_Found.Visible = Not Num_of_Bad_Found.Visible
            End If
        End If
    End Sub

    ''' <summary>
    ''' Starts or stops the spsuperseded_NOT_RUN blink depending on MainProgram.RTM_FILES_FOUND,
    ''' checked on each text change of that label.
    ''' </summary>
    Private Sub Timer2_Change(sender As Object, e As EventArgs) Handles spsuperseded_NOT_RUN.TextChanged
        If MainProgram.RTM_FILES_FOUND = True Then
            Timer2.Start()
            Timer2.Interval = 1000
            spsuperseded_NOT_RUN.Visible = True
        Else
            spsuperseded_NOT_RUN.Visible = False
            Timer2.Stop()
        End If
    End Sub
    ''' <summary>
    ''' Same uneven blink as Timer1_Tick, gated on RTM_FILES_FOUND instead of the label text: about
    ''' 1 s shown, 0.1 s hidden.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        If MainProgram.RTM_FILES_FOUND = True Then
            If spsuperseded_NOT_RUN.Visible = True Then
                Timer2.Interval = 100
            Else
                Timer2.Interval = 1000
            End If
            spsuperseded_NOT_RUN.Visible = Not spsuperseded_NOT_RUN.Visible
        End If
    End Sub


    ''' <summary>
    ''' Runs on user clicks and whenever Set_Standard_Values or Do_not_ignore_any_click write
    ''' Check_for_IE12.Checked.
    ''' </summary>
    Private Sub Check_for_IE12_CheckedChanged(sender As Object, e As EventArgs) Handles Check_for_IE12.CheckedChanged
        ' The ADD_LP list and its caption show only when IE12 is ticked and the list has items; an
        ' empty list stays hidden whatever the box says.
        If Not ADD_LP.Items.Count = 0 Then
            ADD_LP.Visible = Check_for_IE12.Checked
            Label2.Visible = Check_for_IE12.Checked
        Else
            Me.ADD_LP.Visible = False
            Label2.Visible = False
        End If

        ' On a DVD image without IE12, and only while Do_not_ignore_any is off, IE12 and IE11
        ' exclude each other. Ticking IE12 frees and clears IE11 and sets install_IE12; unticking
        ' locks IE11 on and clears install_IE12, which YES_Button_Click reads later.
        If MainProgram.DVD_Image = True Then
            If Not MainProgram.IE12_is_installed = True Then
                If Not Me.Do_not_ignore_any.Checked Then
                    If Check_for_IE12.Checked = False Then
                        Me.Check_for_IE11.Enabled = False
                        Me.Check_for_IE11.Checked = True
                        install_IE12 = False

                    Else
                        Me.Check_for_IE11.Enabled = True
                        Me.Check_for_IE11.Checked = False
                        install_IE12 = True
                    End If
                End If

            End If
        End If

    End Sub


    ''' <summary>
    ''' Repaints the whole form on each scroll so the scrolled controls are drawn again.
    ''' </summary>
    Private Sub Scrolled(sender As Object, e As EventArgs) Handles MyBase.Scroll
        Refresh()
    End Sub


    ''' <summary>
    ''' Ticking asks for confirmation. A No answer sets Checked back to False, which runs this
    ''' handler again, but that pass does not prompt. A Yes answer sets the same value again, so no
    ''' new event follows.
    ''' </summary>
    Private Sub ReAdd_LP_Updates_CheckedChanged(sender As Object, e As EventArgs) Handles ReAdd_LP_Updates.CheckedChanged

        If ReAdd_LP_Updates.Checked = True Then
            Dim answerYes As Boolean = MsgBox("Did you add a new Language Pack?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes
            Me.ReAdd_LP_Updates.Checked = answerYes
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Call SatisfyWU_UpdateInfo.Display_SatisfyWU_UpdateInfo(False)
    End Sub
End Class
