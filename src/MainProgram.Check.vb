Partial Module MainProgram

    ''' <summary>
    ''' The reference listing of the input's foundation, used from index 1 with DataLinesRef as its
    ''' count. The PackSpezi rows that apply are appended after the listing's own rows.
    ''' </summary>
    Public PackRef(3000) As Package
    ''' <summary>
    ''' Prepare_Check raises this by one for each PackSpezi row it appends. After that it counts the
    ''' listing's own rows plus the special rows that were kept.
    ''' </summary>
    Public DataLinesRef As Integer = 0
    ''' <summary>
    ''' Zeroed before each read of the reference listing, and shown next to EditionRef on both
    ''' option forms.
    ''' </summary>
    Public FoundationTypeRef As Integer = 0

    ''' <summary>
    ''' The check run after the listing is read: foundation, reference and KB tables, then the two
    ''' option forms, side by side and modeless, until Continue or Exit, then the comparison with
    ''' the choices made. Exit, or closing a form, ends the program.
    ''' </summary>
    Sub Run_Check(ByVal FileIn As String)
        ' An empty result means success. Any other text is shown in a modal DisplayError, and End
        ' then stops the program before either option form is shown.
        Dim ErrorText As String = Prepare_Check(FileIn)
        If ErrorText <> "" Then
            Dim Error_mess As New DisplayError
            Error_mess.Label1.Text = ErrorText
            Error_mess.ShowDialog()
            End
        End If

        ' getop2's Load shows getop1 too; getop1 then goes on its left. The counters are filled once
        ' both have loaded.
        getop2.Show()
        ' Centres the pair of forms across the working area, clamped at 0. For example, a width of
        ' 1920 with forms 800 and 700 wide gives (1920 - 1500) \ 2 = 210. Pairs wider than the
        ' screen start at 0.
        getop1.Location = New Point(Math.Max(0, (Screen.PrimaryScreen.WorkingArea.Width - getop1.Width - getop2.Width) \ 2), getop2.Top)
        ' getop2 sits directly to the right of getop1, on the same top edge.
        getop2.Left = getop1.Right
        Cal_counters(PackInput, DataLines)
        ' Waits on modeless forms by polling. DoEvents keeps both forms responsive to clicks, and
        ' the 20 ms sleep keeps the loop from spinning the processor.
        Do Until JaClicked Or NeinClicked Or getop1.IsDisposed Or getop2.IsDisposed
            Application.DoEvents()
            System.Threading.Thread.Sleep(20)
        Loop
        If Not JaClicked Then End

        ' Reads the boxes on both forms exactly as they stand when the wait ends.
        Apply_Check_Options()
    End Sub

    ''' <summary>
    ''' Sets the foundation and input state, reads the reference listing, fills the KB tables and
    ''' gives every package its status before any choice is made. Returns "" or the error to show.
    ''' </summary>
    Function Prepare_Check(ByVal FileIn As String) As String
        Dim ErrorText As String = ""
        ' The parser leaves -7 for a server whose edition only its first line names.
        If FoundationTypeInp = W2012R2FoundationTest Then
            ' Any edition name not listed falls to W2012R2Foundation, so an unrecognised server
            ' edition is checked against the Foundation listing.
            Select Case InputEditionName
                Case "ServerStorageStandard" : FoundationTypeInp = W2012R2StorageStd
                Case "ServerStorageWorkgroup" : FoundationTypeInp = W2012R2StorageWG
                ' Datacenter and Standard share one type here. The listing choice below separates
                ' them again by name.
                Case "ServerDatacenter", "ServerStandard" : FoundationTypeInp = W2012R2core
                Case Else : FoundationTypeInp = W2012R2Foundation
            End Select
        End If

        Dim RefText As String
        ' Each foundation type selects one reference listing from the program's resources. A type
        ' with no listing returns an error, which makes Run_Check end the program.
        Select Case FoundationTypeInp
            Case W81x64 : RefText = My.Resources.w81_x64_Ref
            Case W81x86 : RefText = My.Resources.w81_x86_Ref
            Case W81arm : RefText = My.Resources.w81_arm_Ref
            ' Under W2012R2core, only "ServerDatacenter" uses the DataCenter listing. Every other
            ' edition of this type uses the Core listing.
            Case W2012R2core : RefText = If(InputEditionName = "ServerDatacenter", My.Resources.w2012R2_DataCenter_Ref, My.Resources.w2012R2_Core_Ref)
            Case W2012R2server, W2012R2MPS : RefText = My.Resources.w2012R2_DataCenter_Ref
            Case W2012R2HyperV : RefText = My.Resources.w2012R2_HyperV_Ref
            Case W2012R2Foundation : RefText = My.Resources.w2012R2_Foundation_Ref
            Case W2012R2StorageStd : RefText = My.Resources.w2012R2_StorageStd_Ref
            Case W2012R2StorageWG : RefText = My.Resources.w2012R2_StorageWG_Ref
            Case W2012R2EssentialsSBS : RefText = My.Resources.w2012R2_Essentials_Ref
            Case W81PE_x64_WINRE : RefText = My.Resources.w81_x64_WinRe_Ref
            Case W81PE_x86_WINRE : RefText = My.Resources.w81_x86_WinRe_Ref
            Case W81PE_arm_WINRE : RefText = My.Resources.w81_arm_WinRE_Ref
            Case W81PE_x64_BOOT1 : RefText = My.Resources.w81_x64_boot_1_Ref
            Case W81PE_x86_BOOT1 : RefText = My.Resources.w81_x86_boot_1_Ref
            Case W81PE_arm_BOOT1 : RefText = My.Resources.w81_arm_boot_1_Ref
            Case W81PE_x64_BOOT2 : RefText = My.Resources.w81_x64_boot_2_Ref
            Case W81PE_x86_BOOT2 : RefText = My.Resources.w81_x86_boot_2_Ref
            Case W81PE_arm_BOOT2 : RefText = My.Resources.w81_arm_boot_2_Ref
            Case W81PE_W2012R2_BOOT2 : RefText = My.Resources.w2012R2_boot_2_Ref
            Case Else
                Return "No reference listing for foundation type " & FoundationTypeInp & " of """ & FileIn & """!"
        End Select
        Dim Language As String = ""
        ' Language and line11words are passed to the parser here but are not read again in this
        ' function.
        Dim line11words(4) As String
        Dim EditionRef As String = ""
        FoundationTypeRef = 0
        ' Split on vbCr alone leaves a leading line feed on each line after the first when the
        ' text uses CR LF endings.
        Get_Data_From_File("reference listing", DataLinesRef, PackRef, FoundationTypeRef, Language, line11words,
                           English_LP_installedRef, "ReferenceFile ", ErrorText, EditionRef, RefText.Split(vbCr))
        ' A parser error returns before any label on the forms is filled.
        If ErrorText <> "" Then Return ErrorText

        ' Both forms show the foundation type number followed by the edition name.
        getop1.FoundationIn.Text = FoundationTypeInp & " " & InputEditionName
        getop1.FoundationRef.Text = FoundationTypeRef & " " & EditionRef
        getop1.DataLines.Text = DataLines
        getop1.DataLinesRef.Text = DataLinesRef
        getop2.FoundationIn.Text = getop1.FoundationIn.Text
        getop2.FoundationRef.Text = getop1.FoundationRef.Text
        getop2.DataLines.Text = DataLines
        getop2.DataLinesRef.Text = DataLinesRef
        getop2.Action_Text.Text = "Checking the package listing:"
        getop2.Outputfilename.Text = FileIn

        ' Set after the reference is read: the parser also sets the client and arm flags there.
        Foundation_is_Client = FoundationTypeInp <= W81arm
        ' These tests rely on the numeric order of the foundation constants. Client types must be
        ' at or below W81arm, and image types must be at or above W81PE_x64_WINRE.
        Foundation_is_PE = FoundationTypeInp = W81PE_arm Or FoundationTypeInp >= W81PE_x64_WINRE
        Foundation_is_Server = Not Foundation_is_Client And Not Foundation_is_PE
        Foundation_is_arm = Array.IndexOf(New Integer() {W81arm, W81PE_arm, W81PE_arm_WINRE, W81PE_arm_BOOT1, W81PE_arm_BOOT2}, FoundationTypeInp) >= 0
        Foundation_is_x86 = Array.IndexOf(New Integer() {W81x86, W81PE_x86_WINRE, W81PE_x86_BOOT1, W81PE_x86_BOOT2}, FoundationTypeInp) >= 0
        ' x64 is whatever is neither arm nor x86, so every server type counts as x64.
        Foundation_is_x64 = Not Foundation_is_arm And Not Foundation_is_x86
        ' Embedded matches the word anywhere in the edition name. Core needs the whole name to be
        ' exactly "Core".
        Foundation_is_Embedded = InputEditionName.Contains("Embedded")
        Foundation_is_Core = InputEditionName = "Core"
        Foundation_is_Cluster_Server_Possible = Foundation_is_Server
        Foundation_is_HyperV_Possible = Foundation_is_x64 And Not Foundation_is_PE
        Foundation_is_VMDriver_Possible = Not Foundation_is_arm And Not Foundation_is_PE
        ' Boot and recovery images are never the running system, and a listing never asks to add
        ' all its updates again.
        DVD_Image = Foundation_is_PE
        readd_ALL = False
        Pending_updates_exists = Check_for_pending_updates(PackInput, DataLines)
        ' PackInput is used from index 1. Skip(1) drops slot 0 and Take limits the count to the
        ' rows in use: with DataLines = 3, only slots 1 to 3 are counted.
        Number_of_BAD_input_Packages = PackInput.Skip(1).Take(DataLines).Count(Function(P) P.StatusOfPack = "BAD")

        ' Every KB table is loaded here, before the RTM test, Set_Update_Flags and In_Table read
        ' them below.
        Get_Language_Codes()
        Get_NET_Updates()
        Get_NET35_Updates()
        Get_RollupFix_Updates()
        Get_SSU_Updates()
        Get_Flash_Updates()
        Get_Beta_Updates()
        Get_RSAT_Updates()
        Get_ADLDS_Updates()
        Get_WIF_Updates()
        Get_WUC_Updates()
        Get_Embedded_Updates()
        Get_Cluster_Updates()
        Get_Essentials_Updates()
        Get_DesktopExerience_Updates()
        Get_MediaPackServer_Updates()
        Get_remoteFx_Updates()
        Get_wmp_Network_sharing_Updates()
        Get_HyperV_Updates()
        Get_HybridCloud_Updates()
        Get_BPA_Updates()
        Get_Driver_Updates()
        Get_IIS_Updates()
        Get_NFS_Updates()
        Get_MSMQ_Updates()
        Get_SNMP_Updates()
        Get_SUA_Updates()
        Get_GroupP_Updates()
        Get_VMdriver_Updates()
        Get_DVD_Prohibition_Updates()
        Get_Permanent_Updates()
        Get_Resources_Updates()
        Get_LDR_Updates_to_keep()
        Get_SpecialUpdates_ThatMayBeMissing_in_Reference(FoundationTypeInp)
        ' True when any input row's KB, sign ignored, is in the beta table.
        RTM_FILES_FOUND = PackInput.Skip(1).Take(DataLines).Any(Function(P) In_Table(Beta_Updates, NumberOfBeta_updates, P.KB))

        ' Rows flagged ignore_this are skipped. PackRef has slots 0 to 3000, so the listing rows
        ' plus the kept special rows must stay at or below 3000, or the assignment throws.
        For i As Integer = 1 To NumberOfSpezi
            If Not PackSpezi(i).ignore_this Then
                DataLinesRef += 1
                PackRef(DataLinesRef) = PackSpezi(i)
            End If
        Next

        ' FindFirst needs both lists sorted.
        SortPack(DataLinesRef, PackRef)
        ' Check_version_status_of_pack runs before any reference row is appended, so it sees only
        ' the listing's own rows.
        SortPack(DataLines, PackInput)
        Check_version_status_of_pack(PackRef, DataLinesRef, DataLines)

        ' A reference package missing from the listing, or there only in an older version, is
        ' added. The PackSpezi rows are added only when they are always to be added.
        Dim k, LastFound, NumFound As Long
        ' DataLinesIn fixes the search range at the original rows, so rows appended during this
        ' loop are never matched. It also gives the number added afterwards.
        Dim DataLinesIn As Integer = DataLines
        For j As Integer = 1 To DataLinesRef
            With PackRef(j)
                ' Flags are set on the reference row before it is copied, so an appended row
                ' carries them into PackInput.
                Set_Update_Flags(PackRef(j))
                ' Matches on KB, sign dropped, and name only, with "nocheck" passed for the other
                ' two keys. A result of 0 means no match.
                k = FindFirst(Math.Abs(.KB), .Name, "nocheck", "nocheck", PackInput, 1, DataLinesIn, LastFound, NumFound)
                ' AndAlso and OrElse keep PackInput(0) from being read when nothing was found. For
                ' example, an input row at 6.3.9600.17000 against a reference at 6.3.9600.17100
                ' gives CompVersion = -1, so the newer reference row is appended.
                If (Not .Is_added_from_Ref Or .allways_add) AndAlso (k = 0 OrElse CompVersion(PackInput(k).Version, .Version) < 0) Then
                    DataLines += 1
                    PackInput(DataLines) = PackRef(j)
                    ' Marked rows count as referenced in Cal_counters and get no remove message in
                    ' Check_XX_State.
                    PackInput(DataLines).Is_added_from_Ref = True
                    PackInput(DataLines).State = ""
                    PackInput(DataLines).StatusOfPack = "ADD"
                End If
            End With
        Next
        ' Re-sorts so the appended rows fall into place. Pair_GDR_LDR searches PackInput with
        ' FindFirst, which needs the sorted order.
        SortPack(DataLines, PackInput)
        Pair_GDR_LDR()

        ' The difference is exactly the number of rows appended by the loop above.
        getop1.MissingPackages.Text = DataLines - DataLinesIn
        getop2.MissingPackages.Text = DataLines - DataLinesIn
        ' A count of zero shows as an empty label.
        getop1.Num_of_Bad_Found.Text = If(Number_of_BAD_input_Packages > 0, Number_of_BAD_input_Packages.ToString, "")
        getop2.Num_of_Bad_Found.Text = getop1.Num_of_Bad_Found.Text
        For Each Shown As Label In New Label() {getop1.Label8, getop1.MissingPackages, getop2.Label8, getop2.MissingPackages,
                                                getop2.Superseded_Text, getop2.Superseded_NUM, getop2.Output_Text, getop2.DataLinesOut}
            ' These labels are only made visible once the missing count is known.
            Shown.Visible = True
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Gives the GDR package of an LDR ("BF_") package of the same KB and version its /GDR form,
    ''' and the LDR package its /LDR form. PackInput must be sorted.
    ''' </summary>
    Sub Pair_GDR_LDR()
        Dim j, LastFound, NumFound As Long
        For k As Integer = 1 To DataLines
            With PackInput(k)
                If .LDR_Pack And .StatusOfPack <> "BAD" Then
                    ' Mid(.Name, 4) drops the first three characters, so "BF_Foo" looks for "Foo"
                    ' with the same KB, version text and release type anywhere in 1 to DataLines.
                    j = FindFirst(.KB, Mid(.Name, Len("BF_") + 1), .VersionText, .ReleaseType, PackInput, 1, DataLines, LastFound, NumFound)
                    If j > 0 Then
                        ' Only the plain "OK" and "ADD" statuses are rewritten. A second run
                        ' therefore leaves "OK/LDR", "ADD/GDR" and "REMOVE" as they are.
                        If .StatusOfPack = "OK" Then .StatusOfPack = "OK/LDR"
                        If PackInput(j).StatusOfPack = "OK" Then PackInput(j).StatusOfPack = "OK/GDR"
                        If PackInput(j).StatusOfPack = "ADD" Then PackInput(j).StatusOfPack = "ADD/GDR"
                    End If
                End If
            End With
        Next
    End Sub

    ''' <summary>
    ''' Applies the choices on both option forms to the statuses, then fills the counters, super_ADD
    ''' and Updates_to_Add.
    ''' </summary>
    Sub Apply_Check_Options()
        ' Either form's Continue ends the wait, so the cleanup boxes are read here.
        Check_for_superseded = getop2.CheckBox_superseded.Checked
        Check_for_GDR_if_LDR_present = getop2.Check_GDR_LDR.Checked
        ' The SatisfyWU table is only loaded here, after the choices are made, and before the loop
        ' below reads is_SatisfyWU_update.
        Get_SatisfyWU_Updates()
        Set_SatisfyWU_update_flag(PackRef, DataLinesRef)
        For k As Integer = 1 To DataLines
            With PackInput(k)
                ' Cleanup off: the row reverts to "OK". Cleanup on with the SatisfyWU box clear
                ' gives Not (True And Not False) = False, so it stays "REMOVE". Cleanup on with a
                ' SatisfyWU update and its box checked gives Not (True And Not True) = True, so it
                ' reverts to "OK".
                If .Is_Superseded And .StatusOfPack = "REMOVE" And
                   Not (Check_for_superseded And Not (.is_SatisfyWU_update And getop2.CheckBox_SatisfyWU.Checked)) Then .StatusOfPack = "OK"
                ' An LDR package that was only to be added is dropped to "XXX" unless the BF box
                ' is checked.
                If .StatusOfPack = "ADD" And .LDR_Pack And Not getop2.CheckBox_BF.Checked Then .StatusOfPack = "XXX"
                If .StatusOfPack = "ADD/GDR" And Check_for_GDR_if_LDR_present Then .StatusOfPack = "XXX"
                ' On an image, a DVD-prohibited package that was to be added is dropped.
                If .StatusOfPack = "ADD" And .Is_DVD_Prohibition_update And DVD_Image Then .StatusOfPack = "XXX"
            End With
        Next

        ' RSAT counts as installed on any server, so no RSAT updates are re-added there.
        ' HybridCloud and MediaPackServer pass a separate name for ADD_Partial_Updates.
        With getop1
            Apply_Addition("IE11", .Check_for_IE11, IE11_is_installed)
            Apply_Addition("IE12", .Check_for_IE12, IE12_is_installed)
            Apply_Addition(RSAT, .Check_for_RSAT, RSAT_is_installed Or Foundation_is_Server)
            Apply_Addition("ADLDS", .Check_for_ADLDS, ADLDS_is_installed)
            Apply_Addition("VPC", .Check_for_VPC, VPC_is_installed)
            Apply_Addition("WIF", .Check_for_WIF, WIF_is_installed)
            Apply_Addition("WUC", .Check_for_WUC, WUC_is_installed)
            Apply_Addition("HybridCloudStorage", .Check_for_HybridCloud, HybridCloud_is_installed, HybirdCloudStorage)
            Apply_Addition("MediaPackServer", .Check_for_MediaPackServer, MediaPackServer_is_installed, MediaPackServer)
            Apply_Addition(ServerBPA, .Check_for_ServerBPA, ServerBPA_is_installed)
            Apply_Addition(SystemReadiness, .Check_for_SystemReadiness, SystemReadiness_is_installed)
            Apply_Addition(WinHelp, .Check_for_WinHelp, WinHelp_is_installed)
            Apply_Addition(LockDownManager, .Check_for_LockDownManager, LockDownManager_is_installed)
            Apply_Addition(EssConnector, .Check_for_EssConnector, EssConnector_is_installed)
            Apply_Addition(NTBackup, .Check_for_NTBackup, NTBackup_is_installed)
            Apply_Addition(BrowserChoice, .Check_for_BrowserChoice, BrowserChoice_is_installed)
            Apply_Addition(CameraCodec, .Check_for_CameraCodec, CameraCodec_is_installed)
            Apply_Addition(Telemetry, .Check_for_Telemetry, Telemetry_is_installed)
            Apply_Addition(WindowsActivation, .Check_for_WindowsActivation, WindowsActivation_is_installed)
            Apply_Addition(GetWindowsX, .Check_for_GetWindowsX, GetWindowsX_is_installed)
            Apply_Addition(WinMan, .Check_for_WinMan, WinMan_is_installed)
        End With
        ' These calls pass no installed flag, so it defaults to True. Only Check_XX_State runs,
        ' and no partial updates are added.
        With getop2
            Apply_Addition("IIS", .USE_IIS)
            Apply_Addition("MSMQ", .USE_MSMQ)
            Apply_Addition("NFS", .USE_NFS)
            Apply_Addition("SNMP", .USE_SNMP)
            Apply_Addition("SUA", .USE_SUA)
            Apply_Addition("NET35", .USE_NET35)
            Apply_Addition("GroupP", .USE_GroupP)
            Apply_Addition("VMdriver", .USE_VMdriver)
            Apply_Addition("Cluster", .USE_Cluster)
            Apply_Addition("Hyper-V", .USE_HyperV)
            Apply_Addition("remoteFX", .USE_remoteFX)
            Apply_Addition("WMP", .USE_WMP)
            Apply_Addition("Embedded", .USE_Embedded)
            Apply_Addition("Driver", .USE_Driver)
        End With

        ' super_ADD is used from index 1 and holds PackInput indexes. For example, if rows 2 and 5
        ' are "ADD/GDR" and "BAD", then Updates_to_Add = 2, super_ADD(1) = 2 and super_ADD(2) = 5.
        ReDim super_ADD(DataLines + 1)
        Updates_to_Add = 0
        For k As Integer = 1 To DataLines
            ' Contains matches "ADD", "ADD/GDR", "OK/ADD" and "REMOVE/ADD". BAD rows are listed
            ' too.
            If PackInput(k).StatusOfPack.Contains("ADD") Or PackInput(k).StatusOfPack = "BAD" Then
                Updates_to_Add += 1
                super_ADD(Updates_to_Add) = k
            End If
        Next
        ' Final counters after every status change above.
        Cal_counters(PackInput, DataLines)
    End Sub

    ''' <summary>
    ''' An addition that is checked but was not found is to be installed, so the updates it needs
    ''' again are added.
    ''' </summary>
    Private Sub Apply_Addition(ByVal XX As String, ByVal Box As CheckBox, Optional ByVal Installed As Boolean = True,
                               Optional ByVal PartialType As String = "")
        ' Runs for every box, checked or not, so unchecked features still mark their packages.
        Check_XX_State(XX, Box.Checked, PackInput, DataLines, getop2, getop1)
        ' A disabled box never adds updates, even when checked. PartialType replaces XX as the
        ' name given to ADD_Partial_Updates.
        If Box.Checked And Box.Enabled And Not Installed Then ADD_Partial_Updates(If(PartialType = "", XX, PartialType))
    End Sub

    ''' <summary>
    ''' Sets the package's Is_…_update flags from the KB tables; True when any table holds its KB.
    ''' </summary>
    Function Set_Update_Flags(ByRef Pack As Package) As Boolean
        ' Known starts True for packages already flagged as IE11, IE12, other addition or RSAT. Of
        ' these flags, only RSAT is touched below, and it keeps a True value through Or.
        Dim Known As Boolean = Pack.Is_IE11_update Or Pack.Is_IE12_update Or Pack.Is_Other_Addition_update Or Pack.Is_RSAT_update
        With Pack
            .Is_RSAT_update = In_Table(RSAT_Updates, NumberOfRSAT_updates, .KB, Known) Or .Is_RSAT_update
            ' The remaining flags are overwritten, so an earlier True is cleared when the KB is
            ' not in that table.
            .Is_ADLDS_update = In_Table(ADLDS_Updates, NumberOfADLDS_updates, .KB, Known)
            .Is_WIF_update = In_Table(WIF_Updates, NumberOfWIF_updates, .KB, Known)
            .Is_WUC_update = In_Table(WUC_Updates, NumberOfWUC_updates, .KB, Known)
            .Is_Embedded_update = In_Table(Embedded_Updates, NumberOfEmbedded_updates, .KB, Known)
            .Is_Cluster_update = In_Table(Cluster_Updates, NumberOfCluster_updates, .KB, Known)
            .Is_Essentials_update = In_Table(Essentials_Updates, NumberOfEssentials_updates, .KB, Known)
            .Is_DesktopExperience_update = In_Table(DesktopExperience_Updates, NumberOfDesktopExperience_updates, .KB, Known)
            .Is_MediaPackServer_update = In_Table(MediaPackServer_Updates, NumberOfMediaPackServer_updates, .KB, Known)
            .Is_RemoteFx_update = In_Table(remoteFX_Updates, NumberOfremoteFX_updates, .KB, Known)
            .Is_wmp_Network_sharing_update = In_Table(wmp_Network_sharing_Updates, NumberOfwmp_Network_sharing_updates, .KB, Known)
            .Is_HyperV_update = In_Table(HyperV_Updates, NumberOfHyperV_updates, .KB, Known)
            .Is_HybridCloud_update = In_Table(HybridCloud_Updates, NumberOfHybridCloud_updates, .KB, Known)
            .Is_Driver_update = In_Table(Driver_Updates, NumberOfDriver_updates, .KB, Known)
            .Is_IIS_update = In_Table(IIS_Updates, NumberOfIIS_updates, .KB, Known)
            .Is_NFS_update = In_Table(NFS_Updates, NumberOfNFS_updates, .KB, Known)
            .Is_MSMQ_update = In_Table(MSMQ_Updates, NumberOfMSMQ_updates, .KB, Known)
            .Is_SNMP_update = In_Table(SNMP_Updates, NumberOfSNMP_updates, .KB, Known)
            .Is_SUA_update = In_Table(SUA_Updates, NumberOfSUA_updates, .KB, Known)
            .Is_NET35_update = In_Table(NET35_Updates, NumberOfNET35_updates, .KB, Known)
            .Is_NET451_update = In_Table(NET451_Updates, NumberOfNET451_updates, .KB, Known)
            .Is_NET452_update = In_Table(NET452_Updates, NumberOfNET452_updates, .KB, Known)
            .Is_NET460_update = In_Table(NET460_Updates, NumberOfNET460_updates, .KB, Known)
            .Is_NET461_update = In_Table(NET461_Updates, NumberOfNET461_updates, .KB, Known)
            .Is_NET462_update = In_Table(NET462_Updates, NumberOfNET462_updates, .KB, Known)
            .Is_NET470_update = In_Table(NET470_Updates, NumberOfNET470_updates, .KB, Known)
            .Is_NET471_update = In_Table(NET471_Updates, NumberOfNET471_updates, .KB, Known)
            .Is_NET472_update = In_Table(NET472_Updates, NumberOfNET472_updates, .KB, Known)
            .Is_NET480_update = In_Table(NET480_Updates, NumberOfNET480_updates, .KB, Known)
            .Is_flash_update = In_Table(Flash_Updates, NumberOfFlash_updates, .KB, Known)
            .Is_RollupFix_update = In_Table(RollupFix_Updates, NumberOfRollupFix_updates, .KB, Known)
            .Is_SSU_update = In_Table(SSU_Updates, NumberOfSSU_updates, .KB, Known)
            .Is_GroupP_update = In_Table(GroupP_Updates, NumberOfGroupP_updates, .KB, Known)
            .Is_VMDriver_update = In_Table(VMdriver_Updates, NumberOfVMdriver_updates, .KB, Known)
            .Is_DVD_Prohibition_update = In_Table(DVD_Prohibition_updates, Number_Of_DVD_Prohibition_updates, .KB, Known)
            .Is_RTM_Beta_or_SP1included_update = In_Table(Beta_Updates, NumberOfBeta_updates, .KB, Known)
            .Is_GM_update = In_Table(GM_UPDATES, NumberOfGM_Updates, .KB, Known)
            ' A linear scan in which a later matching row overwrites the name. Is_BPA_update is
            ' only ever set True here, never cleared.
            For i As Integer = 1 To NumberOfBPA_updates
                If BPA_Updates(i).kb = Math.Abs(.KB) Then .Is_BPA_update = True : .Is_BPA_Name = BPA_Updates(i).name : Known = True
            Next
        End With
        Return Known
    End Function

    ''' <summary>
    ''' True when Table(1 to Count) holds the KB, sign ignored; a hit also sets Known.
    ''' </summary>
    Private Function In_Table(ByVal Table() As Long, ByVal Count As Integer, ByVal KB As Long, Optional ByRef Known As Boolean = False) As Boolean
        ' Searches slots 1 to Count only, so slot 0 is never matched and any hit index is above 0.
        ' Count must not exceed the table's length minus one, or IndexOf throws. For example,
        ' Table = {0, 3000, 4500}, Count = 2 and KB = -4500 gives index 2, so the result is True.
        In_Table = Array.IndexOf(Table, Math.Abs(KB), 1, Count) > 0
        ' Known can only turn True here; a miss never clears it.
        Known = Known Or In_Table
    End Function
End Module
