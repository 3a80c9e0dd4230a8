''' <summary>
''' Options dialog that decides which cleanup choices and feature package groups the user may keep,
''' then hands the result back through shared variables such as JaClicked, NeinClicked,
''' Check_for_superseded and Check_for_GDR_if_LDR_present. On load, unless Testlauf's text starts
''' with "Overview", each feature the current foundation cannot use gets a red count label and a
''' disabled, unchecked box, and unchecking fires that box's CheckedChanged handler, which rewrites
''' its tooltip through Set_Tooltip_text. Check_GDR_LDR stays usable only while both
''' CheckBox_superseded and CheckBox_BF are checked, and Old_Check_GDR_LDR_Checked remembers its
''' value while it is forced off. Two timers make warning labels blink for as long as their
''' condition holds. The load handler also shows getop1 and getop2 together and briefly puts getop2
''' on top.
''' </summary>
Public Class Get_Check_Options2

    Dim blick As String

    ''' <summary>
    ''' Holds the user's choice for Check_GDR_LDR while that box is forced off, so it can be
    ''' restored once both prerequisites are checked again.
    ''' </summary>
    Dim Old_Check_GDR_LDR_Checked As Boolean
    Dim Old_remoteFX_Checked As Boolean

    ''' <summary>
    ''' Copies the two cleanup choices into shared variables before anything else. On a click while
    ''' the progress bar is hidden, it locks the three cleanup boxes so they cannot change after
    ''' confirming. On a click while the progress bar is visible, it only hides the progress
    ''' controls.
    ''' </summary>
    Private Sub YES_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.DialogResult = DialogResult.OK
        JaClicked = True
        NeinClicked = False

        Check_for_superseded = CheckBox_superseded.Checked
        Check_for_GDR_if_LDR_present = Check_GDR_LDR.Checked


        If ProgressBar1.Visible = True Then
            ProgressBar1.Visible = False
            Action_Text.Visible = False
            Outputfilename.Visible = False
        Else
            CheckBox_superseded.Enabled = False
            CheckBox_BF.Enabled = False
            Check_GDR_LDR.Enabled = False
        End If


    End Sub

    ''' <summary>
    ''' Sets the flags the other way round and closes the form without copying any checkbox values
    ''' into the shared variables.
    ''' </summary>
    Private Sub No_Button_Click(sender As Object, e As EventArgs) Handles CANCEL_Button.Click
        JaClicked = False
        NeinClicked = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Hands the download address to the operating system shell, which opens it with the default
    ''' handler.
    ''' </summary>
    Private Sub Linklabel_click(sender As Object, e As EventArgs) Handles Update_Link.Click
        System.Diagnostics.Process.Start("http://software.example/download")
    End Sub

    ''' <summary>
    ''' Check_GDR_LDR is usable only while both "superseded" and "forced LDR" are checked.
    ''' USE_BF_CheckedChanged repeats this rule, so keep the two in step.
    ''' </summary>
    Private Sub Superseded_click(sender As Object, e As EventArgs) Handles CheckBox_superseded.CheckedChanged

        ' Worked case: with both prerequisites and Check_GDR_LDR checked, unchecking superseded
        ' stores True and forces the box off; checking superseded again re-enables the box and
        ' restores True.
        If CheckBox_superseded.Checked = True And CheckBox_BF.Checked Then
            Check_GDR_LDR.Enabled = True
            Check_GDR_LDR.Checked = Old_Check_GDR_LDR_Checked
        Else
            Check_GDR_LDR.Enabled = False
            ' The value is saved only while BF is still checked. If BF is off, the box is already
            ' forced to False, and saving would overwrite the remembered choice.
            If CheckBox_BF.Checked Then Old_Check_GDR_LDR_Checked = Check_GDR_LDR.Checked
            Check_GDR_LDR.Checked = False
        End If

    End Sub

    Private Sub Get_Options_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Static keeps the scroll size from being computed again on later loads of the same form.
        Static done As Boolean
        If Not done Then
            Dim Scroll_Size = Me.Size
            Scroll_Size.Width = Scroll_Size.Width - 18
            ' Example: a 600-pixel-high form with an autoscale height of 13 gets 600 - (3.25 + 18)
            ' = 578.75, which becomes 579 when stored in the Integer Height.
            Scroll_Size.Height = Scroll_Size.Height - (0.25 * Me.CurrentAutoScaleDimensions.Height + 18)

            Me.AutoScrollMinSize = Scroll_Size

            done = True
        End If

        Update_Tooltips()


        ' Mid takes the first eight characters, so all of the restriction setup below is skipped
        ' while Testlauf's text begins with "Overview".
        If Mid(Testlauf.Text, 1, 8) <> "Overview" Then

            ' This only ever turns the box on; a False flag leaves whatever state the box already
            ' has.
            If Remove_Preview_SatisfyWU_updates Then CheckBox_Remove_preview_SatisfyWU.Checked = True

            ' These controls are changed on the getop1 form, which need not be the instance this
            ' code runs in.
            With getop1
                .ProgressBar1.Visible = False
                .Action_Text.Visible = False
                .Outputfilename.Visible = False
                .Update_Link.Visible = False
            End With

            ' Each feature block below follows the same pattern: red count label, disabled box,
            ' unchecked box. Unchecking fires the matching CheckedChanged handler, which refreshes
            ' that box's tooltip.
            If Foundation_is_arm Then
                IIS_NUM.ForeColor = System.Drawing.Color.Red
                USE_IIS.Enabled = False
                USE_IIS.Checked = False
            End If

            If FoundationTypeInp = W2012R2HyperV Then
                MSMQ_NUM.ForeColor = System.Drawing.Color.Red
                USE_MSMQ.Enabled = False
                USE_MSMQ.Checked = False
            End If

            ' NFS is locked off for every foundation type.
            USE_NFS.Enabled = False
            USE_NFS.Checked = False

            If Foundation_is_PE Then
                NET35_NUM.ForeColor = System.Drawing.Color.Red
                USE_NET35.Enabled = False
                USE_NET35.Checked = False
            End If

            ' WMP stays available only for the two storage foundations or a client foundation.
            If Not (FoundationTypeInp = W2012R2StorageStd Or FoundationTypeInp = W2012R2StorageWG Or Foundation_is_Client) Then
                WMP_NUM.ForeColor = System.Drawing.Color.Red
                USE_WMP.Enabled = False
                USE_WMP.Checked = False
            End If

            If Not Foundation_is_Embedded Then
                Embedded_NUM.ForeColor = System.Drawing.Color.Red
                USE_Embedded.Enabled = False
                USE_Embedded.Checked = False
            End If

            ' Group policy is locked on for every foundation type.
            USE_GroupP.Enabled = False
            USE_GroupP.Checked = True

            If Not Foundation_is_VMDriver_Possible Then
                VMdriver_NUM.ForeColor = System.Drawing.Color.Red
                USE_VMdriver.Enabled = False
                USE_VMdriver.Checked = False
            End If


            If Not Foundation_is_Cluster_Server_Possible Then
                Cluster_NUM.ForeColor = System.Drawing.Color.Red
                USE_Cluster.Enabled = False
                USE_Cluster.Checked = False
            End If

            If Not Foundation_is_HyperV_Possible Then
                HyperV_NUM.ForeColor = System.Drawing.Color.Red
                USE_HyperV.Enabled = False
                USE_HyperV.Checked = False
            End If

            ' This runs after the Hyper-V possibility check, so a Hyper-V foundation always ends
            ' with the box checked and locked.
            If FoundationTypeInp = W2012R2HyperV Then
                USE_HyperV.Enabled = False
                USE_HyperV.Checked = True
            End If

            ' RemoteFX stays available only for W2012R2server.
            If FoundationTypeInp <> W2012R2server Then
                remoteFX_NUM.ForeColor = System.Drawing.Color.Red
                USE_remoteFX.Enabled = False
                USE_remoteFX.Checked = False
            End If

            ' Setting this can fire Superseded_click, which may already change Check_GDR_LDR.
            CheckBox_superseded.Checked = Check_for_superseded

            ' This uses the shared Check_for_superseded rather than the box itself, and it
            ' overrides whatever the event handler left enabled.
            Check_GDR_LDR.Enabled = Check_for_superseded And
                                        CheckBox_BF.Checked

            ' A locked prerequisite also locks Check_GDR_LDR, even if it is checked.
            If Not CheckBox_superseded.Enabled Or Not CheckBox_BF.Enabled Then
                Check_GDR_LDR.Enabled = False
            End If

            ToolTip1.SetToolTip(CheckBox_superseded, "If this box is checked all superseded updates will be removed.")

            ' The warning label is shown only when RTM files were found; Timer2 then makes it
            ' blink.
            spsuperseded_NOT_RUN.Visible = RTM_FILES_FOUND

            Select Case FoundationTypeInp
                Case W2012R2core
                Case W2012R2server, W2012R2MPS
                Case W2012R2EssentialsSBS
                Case W81x64
                Case W81x86
                Case W81arm
            End Select

            ' Server foundations lock VMdriver, leaving it checked exactly when a VM driver is
            ' possible.
            If Foundation_is_Server Then
                USE_VMdriver.Enabled = False
                USE_VMdriver.Checked = Foundation_is_VMDriver_Possible
            End If

        End If


        ' Both answers are cleared on every load, so a choice from an earlier showing is not read
        ' as a new one.
        JaClicked = False
        NeinClicked = False


        ' Both forms are shown with getop2 topmost, and DoEvents lets them appear. Topmost is then
        ' dropped, so getop2 ends in front of getop1 without staying above other windows.
        If getop1.Visible = False Then
            getop2.TopMost = True
            getop1.Show()
            getop2.Show()

            Application.DoEvents()

            getop2.TopMost = False

        End If


    End Sub

    ''' <summary>
    ''' Any non-empty count starts the blinking at a 1-second interval; an empty text stops the
    ''' timer and hides the label.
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

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        If Not Num_of_Bad_Found.Text = "" Then

            ' The interval is set before the toggle. A visible label therefore stays hidden for
            ' 100 ms, and a hidden label then stays visible for 1000 ms, giving a short blink off
            ' each second.
            If Num_of_Bad_Found.Visible Then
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
    ''' Any text change re-evaluates RTM_FILES_FOUND, starting or stopping the blink for this label.
    ''' </summary>
    Private Sub Timer2_Change(sender As Object, e As EventArgs) Handles spsuperseded_NOT_RUN.TextChanged

        If RTM_FILES_FOUND Then
            Timer2.Start()
            Timer2.Interval = 1000
            spsuperseded_NOT_RUN.Visible = True
        Else
            spsuperseded_NOT_RUN.Visible = False
            Timer2.Stop()
        End If

    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick

        If RTM_FILES_FOUND Then

            ' This uses the same timing as Timer1: the label stays visible for 1000 ms and hidden
            ' for 100 ms.
            If spsuperseded_NOT_RUN.Visible Then
                Timer2.Interval = 100
            Else
                Timer2.Interval = 1000
            End If

            spsuperseded_NOT_RUN.Visible = Not spsuperseded_NOT_RUN.Visible

        End If

    End Sub

    ''' <summary>
    ''' CheckBox_BF is passed as both label and checkbox, so the second SetToolTip call replaces the
    ''' first. The box ends up showing the checked/unchecked hint.
    ''' </summary>
    Private Sub USE_BF_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_BF.CheckedChanged
        Set_Tooltip_text("forced LDR", CheckBox_BF, CheckBox_BF.Checked, CheckBox_BF)


        If CheckBox_superseded.Checked = True And CheckBox_BF.Checked Then
            Check_GDR_LDR.Enabled = True
            Check_GDR_LDR.Checked = Old_Check_GDR_LDR_Checked
        Else
            Check_GDR_LDR.Enabled = False
            ' This mirrors Superseded_click: the choice is saved only while the other
            ' prerequisite, superseded, is still checked.
            If CheckBox_superseded.Checked Then Old_Check_GDR_LDR_Checked = Check_GDR_LDR.Checked
            Check_GDR_LDR.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Each feature handler below only rewrites the tooltips of its count label and box, so the
    ''' hint always matches the current checked state.
    ''' </summary>
    Private Sub USE_IIS_CheckedChanged(sender As Object, e As EventArgs) Handles USE_IIS.CheckedChanged
        Set_Tooltip_text("IIS", IIS_NUM, USE_IIS.Checked, USE_IIS)
    End Sub

    Private Sub USE_MSMQ_CheckedChanged(sender As Object, e As EventArgs) Handles USE_MSMQ.CheckedChanged
        Set_Tooltip_text("MSMQ", MSMQ_NUM, USE_MSMQ.Checked, USE_MSMQ)
    End Sub

    Private Sub USE_NFS_CheckedChanged(sender As Object, e As EventArgs) Handles USE_NFS.CheckedChanged
        Set_Tooltip_text("NFS", NFS_NUM, USE_NFS.Checked, USE_NFS)
    End Sub

    Private Sub USE_SNMP_CheckedChanged(sender As Object, e As EventArgs) Handles USE_SNMP.CheckedChanged
        Set_Tooltip_text("SNMP", SNMP_NUM, USE_SNMP.Checked, USE_SNMP)
    End Sub

    Private Sub USE_SUA_CheckedChanged(sender As Object, e As EventArgs) Handles USE_SUA.CheckedChanged
        Set_Tooltip_text("SUA", SUA_NUM, USE_SUA.Checked, USE_SUA)
    End Sub

    Private Sub USE_NET35_CheckedChanged(sender As Object, e As EventArgs) Handles USE_NET35.CheckedChanged
        Set_Tooltip_text("NET35", NET35_NUM, USE_NET35.Checked, USE_NET35)
    End Sub

    Private Sub USE_GroupP_CheckedChanged(sender As Object, e As EventArgs) Handles USE_GroupP.CheckedChanged
        Set_Tooltip_text("GroupPolicy", GroupP_NUM, USE_GroupP.Checked, USE_GroupP)
    End Sub

    Private Sub USE_VMdriver_CheckedChanged(sender As Object, e As EventArgs) Handles USE_VMdriver.CheckedChanged
        Set_Tooltip_text("VMdriver", VMdriver_NUM, USE_VMdriver.Checked, USE_VMdriver)
    End Sub

    Private Sub USE_Cluster_CheckedChanged(sender As Object, e As EventArgs) Handles USE_Cluster.CheckedChanged
        Set_Tooltip_text("Cluster", Cluster_NUM, USE_Cluster.Checked, USE_Cluster)
    End Sub

    Private Sub USE_HyperV_CheckedChanged(sender As Object, e As EventArgs) Handles USE_HyperV.CheckedChanged
        Set_Tooltip_text("Hyper-V", HyperV_NUM, USE_HyperV.Checked, USE_HyperV)

        If USE_HyperV.Checked Then


        End If

    End Sub

    Private Sub USE_remoteFX_CheckedChanged(sender As Object, e As EventArgs) Handles USE_remoteFX.CheckedChanged
        Set_Tooltip_text("remoteFX", remoteFX_NUM, USE_remoteFX.Checked, USE_remoteFX)
    End Sub

    Private Sub USE_WMP_CheckedChanged(sender As Object, e As EventArgs) Handles USE_WMP.CheckedChanged
        Set_Tooltip_text("WMPNetworkShare / MediaCenter", WMP_NUM, USE_WMP.Checked, USE_WMP)
    End Sub

    Private Sub USE_Embedded_CheckedChanged(sender As Object, e As EventArgs) Handles USE_Embedded.CheckedChanged
        Set_Tooltip_text("Embedded", Embedded_NUM, USE_Embedded.Checked, USE_Embedded)
    End Sub

    Private Sub USE_Driver_CheckedChanged(sender As Object, e As EventArgs) Handles USE_Driver.CheckedChanged
        Set_Tooltip_text("Driver", Driver_NUM, USE_Driver.Checked, USE_Driver)
    End Sub

    Private Sub USE_NoCat_CheckedChanged(sender As Object, e As EventArgs) Handles USE_NoCat.CheckedChanged
        Set_Tooltip_text("'No Category'", NoCat_NUM, USE_NoCat.Checked, USE_NoCat)
    End Sub


    ''' <summary>
    ''' The label's wording follows ShowTotal's current text, so callers must run again after that
    ''' text changes. With no checkbox, only the label is updated. The label is taken as Object and
    ''' passed through late binding, so it must be a control.
    ''' </summary>
    Private Sub Set_Tooltip_text(text As String, ByRef label As Object, Optional ByVal checked As Boolean = False, Optional ByRef checkbox As CheckBox = Nothing)

        If ShowTotal.Text = "Show Details" Then
            ToolTip1.SetToolTip(label, text & " packages remaining after cleanup")

        Else
            ToolTip1.SetToolTip(label, text & " packages found in InputFile  +added -removed")

        End If

        If checkbox Is Nothing Then Exit Sub


        Dim ckd, unckd As String
        ' Example for IIS while checked: "This box is checked, BRITENIX will install IIS packages!"
        ' followed by the hint for unchecking.
        If checked Then
            unckd = "If you uncheck this box, all " + text + " packages will be removed."
            ckd = "This box is checked, BRITENIX will install " + text + " packages!"
        Else
            ckd = "This box is unchecked, all " + text + " packages will be marked as removable."
            unckd = "If you check this box, BRITENIX will install " + text + " packages!"
        End If
        ' The two sentences are separated by a blank line, so the tooltip shows the current effect
        ' and then the effect of toggling.
        ToolTip1.SetToolTip(checkbox, ckd + vbNewLine + vbNewLine + unckd)

    End Sub '//Set_Tooltip_text


    ''' <summary>
    ''' Rewrites every tooltip from the current box states and ShowTotal mode. Superseded and
    ''' GDR/LDR get only their label tooltips here; the superseded box's own tooltip is set in the
    ''' load handler.
    ''' </summary>
    Private Sub Update_Tooltips()

        Set_Tooltip_text("superseded", Superseded_NUM)
        Set_Tooltip_text("forced LDR", BF_NUM, CheckBox_BF.Checked, CheckBox_BF)
        Set_Tooltip_text("GDR/LDR", GDRLDR_NUM)

        Set_Tooltip_text("IIS", IIS_NUM, USE_IIS.Checked, USE_IIS)
        Set_Tooltip_text("MSMQ", MSMQ_NUM, USE_MSMQ.Checked, USE_MSMQ)
        Set_Tooltip_text("NFS", NFS_NUM, USE_NFS.Checked, USE_NFS)
        Set_Tooltip_text("SNMP", SNMP_NUM, USE_SNMP.Checked, USE_SNMP)
        Set_Tooltip_text("SUA", SUA_NUM, USE_SUA.Checked, USE_SUA)
        Set_Tooltip_text("NET35", NET35_NUM, USE_NET35.Checked, USE_NET35)

        Set_Tooltip_text("GroupPolicy", GroupP_NUM, USE_GroupP.Checked, USE_GroupP)
        Set_Tooltip_text("WMPNetworkShare / MediaCenter", WMP_NUM, USE_WMP.Checked, USE_WMP)
        Set_Tooltip_text("Embedded", Embedded_NUM, USE_Embedded.Checked, USE_Embedded)
        Set_Tooltip_text("Cluster", Cluster_NUM, USE_Cluster.Checked, USE_Cluster)
        Set_Tooltip_text("Hyper-V", HyperV_NUM, USE_HyperV.Checked, USE_HyperV)
        Set_Tooltip_text("remoteFX", remoteFX_NUM, USE_remoteFX.Checked, USE_remoteFX)
        Set_Tooltip_text("VMdriver", VMdriver_NUM, USE_VMdriver.Checked, USE_VMdriver)
        Set_Tooltip_text("Driver", Driver_NUM, USE_Driver.Checked, USE_Driver)
        Set_Tooltip_text("'No Category'", NoCat_NUM, USE_NoCat.Checked, USE_NoCat)

    End Sub

    ''' <summary>
    ''' This only hides or shows the preview box; hiding it leaves its checked state unchanged.
    ''' </summary>
    Private Sub SatisfyWU_Click(sender As Object, e As EventArgs) Handles CheckBox_SatisfyWU.CheckedChanged

        If CheckBox_SatisfyWU.Checked Then
            CheckBox_Remove_preview_SatisfyWU.Visible = True
        Else
            CheckBox_Remove_preview_SatisfyWU.Visible = False
        End If

    End Sub


    Private Sub ShowTotal_Click(sender As Object, e As EventArgs) Handles ShowTotal.Click
        ' Any text other than "Show Totals" becomes "Show Totals", so the button alternates
        ' between the two texts.
        If ShowTotal.Text = "Show Totals" Then
            ShowTotal.Text = "Show Details"
        Else
            ShowTotal.Text = "Show Totals"
        End If

        ' Tooltips are refreshed before the counters, because their label wording depends on the
        ' new button text.
        Update_Tooltips()
        show_counters()
    End Sub

    ''' <summary>
    ''' Hides both getop1 and this form, then resets getout's button text so it offers to show the
    ''' overview again.
    ''' </summary>
    Private Sub HideOverview_Click(sender As Object, e As EventArgs) Handles HideOverview.Click
        getop1.Hide()
        Me.Hide()
        getout.ShowOverview.Text = "Show Overview"
    End Sub

    Private Sub Scrolling(sender As Object, e As EventArgs) Handles Me.Scroll
        ' Repaints the whole form after each scroll step.
        Me.Refresh()
    End Sub
End Class
