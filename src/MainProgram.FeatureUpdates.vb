' Builds fixed lists of update KB numbers, one per feature, into module-level arrays and counters
' that the rest of MainProgram reads. Each Get_ routine resets its counter to zero, puts 1 in slot
' 0, and then adds entries one at a time by raising the counter and writing at that index. Most
' routines then sort slots 1 through the counter in ascending order. Some entries are included or
' left out depending on the Foundation_is_x64, Foundation_is_Server, Foundation_is_PE and
' Foundation_is_Client flags, so those flags must be set before any routine runs. The DVD
' prohibition routine also calls the SUA and NFS routines and copies their entries into its own
' list.
Imports Microsoft.Win32

Partial Module MainProgram

    ''' <summary>
    ''' Fills the record array with a kb number and a name identifier for each entry, so several KBs
    ''' can share one identifier. It leaves 24 entries in slots 1..24, and
    ''' NumberOfOther_Addition_updates ends at 24. No sort is applied, so entries stay in the order
    ''' written, and KBs with the same name are not always next to each other. For example,
    ''' CameraCodec is at slots 1-3 and again at 11-12.
    ''' </summary>
    Public Sub Get_Other_Addition_Updates()
        NumberOfOther_Addition_updates = 0
        ' Slot 0 gets the placeholder kb 1 while the counter is still 0. Its name is not assigned
        ' here, so it keeps whatever value the array already held.
        Other_Addition_Updates(NumberOfOther_Addition_updates).kb = 1
        ' Raising the counter before each write means the counter always equals the index of the
        ' last entry written. Because slot 0 holds the placeholder, this is also the number of
        ' real entries.
        NumberOfOther_Addition_updates = NumberOfOther_Addition_updates + 1
        Other_Addition_Updates(NumberOfOther_Addition_updates).kb = 2859675
        Other_Addition_Updates(NumberOfOther_Addition_updates).name = CameraCodec
        NumberOfOther_Addition_updates = NumberOfOther_Addition_updates + 1
        Other_Addition_Updates(NumberOfOther_Addition_updates).kb = 2895614
        Other_Addition_Updates(NumberOfOther_Addition_updates).name = CameraCodec
        NumberOfOther_Addition_updates = NumberOfOther_Addition_updates + 1
        Other_Addition_Updates(NumberOfOther_Addition_updates).kb = 2899189
        Other_Addition_Updates(NumberOfOther_Addition_updates).name = CameraCodec
        NumberOfOther_Addition_updates = NumberOfOther_Addition_updates + 1
        Other_Addition_Updates(NumberOfOther_Addition_updates).kb = 976002
        Other_Addition_Updates(NumberOfOther_Addition_updates).name = BrowserChoice
        NumberOfOther_Addition_updates = NumberOfOther_Addition_updates + 1
        Other_Addition_Updates(NumberOfOther_Addition_updates).kb = 917607
        Other_Addition_Updates(NumberOfOther_Addition_updates).name = WinHelp
        NumberOfOther_Addition_updates = NumberOfOther_Addition_updates + 1
        Other_Addition_Updates(NumberOfOther_Addition_updates).kb = 2790621
        Other_Addition_Updates(NumberOfOther_Addition_updates).name = EssConnector
        NumberOfOther_Addition_updates = NumberOfOther_Addition_updates + 1
        Other_Addition_Updates(NumberOfOther_Addition_updates).kb = 3045682
        Other_Addition_Updates(NumberOfOther_Addition_updates).name = EssConnector
        NumberOfOther_Addition_updates = NumberOfOther_Addition_updates + 1
        Other_Addition_Updates(NumberOfOther_Addition_updates).kb = 3038256
        Other_Addition_Updates(NumberOfOther_Addition_updates).name = LockDownManager
        NumberOfOther_Addition_updates = NumberOfOther_Addition_updates + 1
        Other_Addition_Updates(NumberOfOther_Addition_updates).kb = 2959936
        Other_Addition_Updates(NumberOfOther_Addition_updates).name = LockDownManager
        NumberOfOther_Addition_updates = NumberOfOther_Addition_updates + 1
        Other_Addition_Updates(NumberOfOther_Addition_updates).kb = 2932354
        Other_Addition_Updates(NumberOfOther_Addition_updates).name = LockDownManager
        NumberOfOther_Addition_updates = NumberOfOther_Addition_updates + 1
        Other_Addition_Updates(NumberOfOther_Addition_updates).kb = 2979500
        Other_Addition_Updates(NumberOfOther_Addition_updates).name = CameraCodec
        NumberOfOther_Addition_updates = NumberOfOther_Addition_updates + 1
        Other_Addition_Updates(NumberOfOther_Addition_updates).kb = 3003667
        Other_Addition_Updates(NumberOfOther_Addition_updates).name = CameraCodec
        NumberOfOther_Addition_updates = NumberOfOther_Addition_updates + 1
        Other_Addition_Updates(NumberOfOther_Addition_updates).kb = 3031044
        ' LockDownManagerDisabler is a different identifier from LockDownManager, so entry 13 does
        ' not join the group in slots 8-10.
        Other_Addition_Updates(NumberOfOther_Addition_updates).name = LockDownManagerDisabler
        NumberOfOther_Addition_updates = NumberOfOther_Addition_updates + 1
        Other_Addition_Updates(NumberOfOther_Addition_updates).kb = 3035583
        Other_Addition_Updates(NumberOfOther_Addition_updates).name = GetWindowsX
        NumberOfOther_Addition_updates = NumberOfOther_Addition_updates + 1
        Other_Addition_Updates(NumberOfOther_Addition_updates).kb = 3072318
        Other_Addition_Updates(NumberOfOther_Addition_updates).name = GetWindowsX
        NumberOfOther_Addition_updates = NumberOfOther_Addition_updates + 1
        Other_Addition_Updates(NumberOfOther_Addition_updates).kb = 3064683
        Other_Addition_Updates(NumberOfOther_Addition_updates).name = GetWindowsX
        NumberOfOther_Addition_updates = NumberOfOther_Addition_updates + 1
        Other_Addition_Updates(NumberOfOther_Addition_updates).kb = 3173040
        Other_Addition_Updates(NumberOfOther_Addition_updates).name = GetWindowsX
        NumberOfOther_Addition_updates = NumberOfOther_Addition_updates + 1
        Other_Addition_Updates(NumberOfOther_Addition_updates).kb = 3090045
        Other_Addition_Updates(NumberOfOther_Addition_updates).name = GetWindowsX
        NumberOfOther_Addition_updates = NumberOfOther_Addition_updates + 1
        Other_Addition_Updates(NumberOfOther_Addition_updates).kb = 2976978
        Other_Addition_Updates(NumberOfOther_Addition_updates).name = Telemetry
        NumberOfOther_Addition_updates = NumberOfOther_Addition_updates + 1
        Other_Addition_Updates(NumberOfOther_Addition_updates).kb = 3150513
        Other_Addition_Updates(NumberOfOther_Addition_updates).name = Telemetry
        NumberOfOther_Addition_updates = NumberOfOther_Addition_updates + 1
        Other_Addition_Updates(NumberOfOther_Addition_updates).kb = 3094174
        Other_Addition_Updates(NumberOfOther_Addition_updates).name = WinMan
        NumberOfOther_Addition_updates = NumberOfOther_Addition_updates + 1
        Other_Addition_Updates(NumberOfOther_Addition_updates).kb = 3134758
        Other_Addition_Updates(NumberOfOther_Addition_updates).name = WinMan
        NumberOfOther_Addition_updates = NumberOfOther_Addition_updates + 1
        Other_Addition_Updates(NumberOfOther_Addition_updates).kb = 3156422
        Other_Addition_Updates(NumberOfOther_Addition_updates).name = WinMan
        NumberOfOther_Addition_updates = NumberOfOther_Addition_updates + 1
        Other_Addition_Updates(NumberOfOther_Addition_updates).kb = 3191564
        Other_Addition_Updates(NumberOfOther_Addition_updates).name = WinMan
    End Sub

    ''' <summary>
    ''' Builds the cluster KB list in slots 1..count and sorts it. The count is 37, or 38 when
    ''' Foundation_is_x64 is True. The array must be large enough for index 38, or the writes past
    ''' its end throw.
    ''' </summary>
    Public Sub Get_Cluster_Updates()
        NumberOfCluster_updates = 0
        ' The placeholder is written at literal index 0. This is the same slot as the counter's
        ' value at this point, because the counter was just reset.
        Cluster_Updates(0) = 1
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        Cluster_Updates(NumberOfCluster_updates) = 2911804
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        Cluster_Updates(NumberOfCluster_updates) = 2912578
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        Cluster_Updates(NumberOfCluster_updates) = 2972254
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        Cluster_Updates(NumberOfCluster_updates) = 2973057
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        Cluster_Updates(NumberOfCluster_updates) = 2973061
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        Cluster_Updates(NumberOfCluster_updates) = 2976884
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        Cluster_Updates(NumberOfCluster_updates) = 2991246
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        Cluster_Updates(NumberOfCluster_updates) = 2995055
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        Cluster_Updates(NumberOfCluster_updates) = 3022333
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        Cluster_Updates(NumberOfCluster_updates) = 3023894
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        Cluster_Updates(NumberOfCluster_updates) = 3031420
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        Cluster_Updates(NumberOfCluster_updates) = 3016407
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        Cluster_Updates(NumberOfCluster_updates) = 3033918
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        Cluster_Updates(NumberOfCluster_updates) = 3044457
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        Cluster_Updates(NumberOfCluster_updates) = 3058201
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        Cluster_Updates(NumberOfCluster_updates) = 3068444
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        Cluster_Updates(NumberOfCluster_updates) = 3068445
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        ' 2970653 is written 19th, after larger numbers. The sort at the end moves it to slot 3,
        ' just before 2972254.
        Cluster_Updates(NumberOfCluster_updates) = 2970653
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        Cluster_Updates(NumberOfCluster_updates) = 3073922
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        Cluster_Updates(NumberOfCluster_updates) = 3076946
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        Cluster_Updates(NumberOfCluster_updates) = 3090343
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        Cluster_Updates(NumberOfCluster_updates) = 3076953
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        Cluster_Updates(NumberOfCluster_updates) = 3091057
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        Cluster_Updates(NumberOfCluster_updates) = 3091061
        ' Only x64 foundations get this entry. On x86 the counter is not raised here, so the
        ' entries that follow each move down one slot and the final count is 37 instead of 38.
        If Foundation_is_x64 = True Then
            NumberOfCluster_updates = NumberOfCluster_updates + 1
            Cluster_Updates(NumberOfCluster_updates) = 3093571
        End If
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        Cluster_Updates(NumberOfCluster_updates) = 3093899
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        Cluster_Updates(NumberOfCluster_updates) = 3094209
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        Cluster_Updates(NumberOfCluster_updates) = 3025091
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        Cluster_Updates(NumberOfCluster_updates) = 3080141
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        Cluster_Updates(NumberOfCluster_updates) = 3109600
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        Cluster_Updates(NumberOfCluster_updates) = 3109973
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        Cluster_Updates(NumberOfCluster_updates) = 3123538
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        Cluster_Updates(NumberOfCluster_updates) = 3123593
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        Cluster_Updates(NumberOfCluster_updates) = 3123595
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        Cluster_Updates(NumberOfCluster_updates) = 3130939
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        Cluster_Updates(NumberOfCluster_updates) = 3130944
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        Cluster_Updates(NumberOfCluster_updates) = 3143777
        NumberOfCluster_updates = NumberOfCluster_updates + 1
        Cluster_Updates(NumberOfCluster_updates) = 3216763
        ' Array.Sort(array, index, length) sorts length elements starting at index 1, which means
        ' slots 1..count. The placeholder in slot 0 never moves, and slots past the count are not
        ' touched.
        Array.Sort(Cluster_Updates, 1, NumberOfCluster_updates)
    End Sub

    ''' <summary>
    ''' Writes six Desktop Experience KBs into slots 1..6 and sets the counter to 6. No sort is
    ''' applied, so slot 1 holds 3109560 and slot 3 holds 3012235, in the order they are written.
    ''' </summary>
    Public Sub Get_DesktopExerience_Updates()
        NumberOfDesktopExperience_updates = 0
        DesktopExperience_Updates(0) = 1
        NumberOfDesktopExperience_updates = NumberOfDesktopExperience_updates + 1
        DesktopExperience_Updates(NumberOfDesktopExperience_updates) = 3109560
        NumberOfDesktopExperience_updates = NumberOfDesktopExperience_updates + 1
        DesktopExperience_Updates(NumberOfDesktopExperience_updates) = 3076949
        NumberOfDesktopExperience_updates = NumberOfDesktopExperience_updates + 1
        DesktopExperience_Updates(NumberOfDesktopExperience_updates) = 3012235
        NumberOfDesktopExperience_updates = NumberOfDesktopExperience_updates + 1
        DesktopExperience_Updates(NumberOfDesktopExperience_updates) = 3015696
        NumberOfDesktopExperience_updates = NumberOfDesktopExperience_updates + 1
        DesktopExperience_Updates(NumberOfDesktopExperience_updates) = 3018133
        NumberOfDesktopExperience_updates = NumberOfDesktopExperience_updates + 1
        DesktopExperience_Updates(NumberOfDesktopExperience_updates) = 3036155
    End Sub

    ''' <summary>
    ''' Writes six Essentials KBs and then sorts them. After the sort the slots hold 3013531,
    ''' 3019270, 3055778, 3082808, 3138910, 3138962, so 3138962 (written fourth) ends up last.
    ''' </summary>
    Public Sub Get_Essentials_Updates()
        NumberOfEssentials_updates = 0
        Essentials_Updates(0) = 1
        NumberOfEssentials_updates = NumberOfEssentials_updates + 1
        Essentials_Updates(NumberOfEssentials_updates) = 3019270
        NumberOfEssentials_updates = NumberOfEssentials_updates + 1
        Essentials_Updates(NumberOfEssentials_updates) = 3055778
        NumberOfEssentials_updates = NumberOfEssentials_updates + 1
        Essentials_Updates(NumberOfEssentials_updates) = 3013531
        NumberOfEssentials_updates = NumberOfEssentials_updates + 1
        Essentials_Updates(NumberOfEssentials_updates) = 3138962
        NumberOfEssentials_updates = NumberOfEssentials_updates + 1
        Essentials_Updates(NumberOfEssentials_updates) = 3082808
        NumberOfEssentials_updates = NumberOfEssentials_updates + 1
        Essentials_Updates(NumberOfEssentials_updates) = 3138910
        Array.Sort(Essentials_Updates, 1, NumberOfEssentials_updates)
    End Sub

    ''' <summary>
    ''' Holds a single entry, so the count is 1 and the sort over one element leaves the array
    ''' unchanged. The same KB, 2877939, is also added to the DVD prohibition list.
    ''' </summary>
    Public Sub Get_MediaPackServer_Updates()
        NumberOfMediaPackServer_updates = 0
        MediaPackServer_Updates(0) = 1
        NumberOfMediaPackServer_updates = NumberOfMediaPackServer_updates + 1
        MediaPackServer_Updates(NumberOfMediaPackServer_updates) = 2877939
        Array.Sort(MediaPackServer_Updates, 1, NumberOfMediaPackServer_updates)
    End Sub

    ''' <summary>
    ''' Only the placeholder is written, so NumberOfremoteFX_updates stays 0. A loop from 1 To 0 in
    ''' a caller runs zero times. The sort with length 0 does nothing as long as the array has at
    ''' least one slot.
    ''' </summary>
    Public Sub Get_remoteFx_Updates()
        NumberOfremoteFX_updates = 0
        remoteFX_Updates(0) = 1
        Array.Sort(remoteFX_Updates, 1, NumberOfremoteFX_updates)
    End Sub

    ''' <summary>
    ''' Like the remoteFX routine, this leaves an empty list: the counter is 0 and slot 0 holds 1.
    ''' </summary>
    Public Sub Get_wmp_Network_sharing_Updates()
        NumberOfwmp_Network_sharing_updates = 0
        wmp_Network_sharing_Updates(NumberOfwmp_Network_sharing_updates) = 1
        Array.Sort(wmp_Network_sharing_Updates, 1, NumberOfwmp_Network_sharing_updates)
    End Sub

    ''' <summary>
    ''' Builds the Hyper-V KB list, but only when Foundation_is_Server is False. A server foundation
    ''' gets just the placeholder and a count of 0.
    ''' </summary>
    Public Sub Get_HyperV_Updates()
        NumberOfHyperV_updates = 0
        HyperV_Updates(NumberOfHyperV_updates) = 1
        ' On a non-server foundation the list grows to 39 entries, or 41 on x64. The array must
        ' have room for index 41 in the largest case.
        If Foundation_is_Server = False Then
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            ' Entries are written in no particular order: 2894082 comes after 2913659, and 3012714
            ' comes near the end. The final sort is what puts them in ascending order.
            HyperV_Updates(NumberOfHyperV_updates) = 2894032
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 2902821
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 2913659
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 2894082
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 2905249
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 2922827
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 2940518
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 2942507
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 2956241
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 2966407
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 2965506
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 2965733
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 2965735
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 2973047
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 2982439
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 3004907
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 3014069
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 3020717
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 3023869
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 2995392
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 3014795
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 3046359
            ' This x64-only block adds two entries in the middle of the sequence. On x86 the later
            ' entries start two slots earlier and the count ends at 39.
            If Foundation_is_x64 = True Then
                NumberOfHyperV_updates = NumberOfHyperV_updates + 1
                HyperV_Updates(NumberOfHyperV_updates) = 3046826
                NumberOfHyperV_updates = NumberOfHyperV_updates + 1
                HyperV_Updates(NumberOfHyperV_updates) = 3063109
            End If
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 3047234
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 3055292
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 3037313
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 3063283
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 3072380
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 3046339
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 3087856
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 3087088
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 3012714
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 3095308
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 3092604
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 3102354
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 3108604
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 3139896
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 3135456
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 3146978
            NumberOfHyperV_updates = NumberOfHyperV_updates + 1
            HyperV_Updates(NumberOfHyperV_updates) = 3164294
        End If
        ' Sorts slots 1..count. When the server branch was skipped, the count is 0 and nothing is
        ' sorted.
        Array.Sort(HyperV_Updates, 1, NumberOfHyperV_updates)
    End Sub

    ''' <summary>
    ''' Writes 19 IIS KBs into slots 1..19 and sorts them. The count is the same on every foundation
    ''' because there are no conditions.
    ''' </summary>
    Public Sub Get_IIS_Updates()
        NumberOfIIS_updates = 0
        IIS_Updates(NumberOfIIS_updates) = 1
        NumberOfIIS_updates = NumberOfIIS_updates + 1
        IIS_Updates(NumberOfIIS_updates) = 2870705
        NumberOfIIS_updates = NumberOfIIS_updates + 1
        IIS_Updates(NumberOfIIS_updates) = 2877816
        NumberOfIIS_updates = NumberOfIIS_updates + 1
        IIS_Updates(NumberOfIIS_updates) = 2888853
        NumberOfIIS_updates = NumberOfIIS_updates + 1
        IIS_Updates(NumberOfIIS_updates) = 2897066
        NumberOfIIS_updates = NumberOfIIS_updates + 1
        IIS_Updates(NumberOfIIS_updates) = 2895312
        NumberOfIIS_updates = NumberOfIIS_updates + 1
        IIS_Updates(NumberOfIIS_updates) = 2917011
        NumberOfIIS_updates = NumberOfIIS_updates + 1
        IIS_Updates(NumberOfIIS_updates) = 2957390
        NumberOfIIS_updates = NumberOfIIS_updates + 1
        IIS_Updates(NumberOfIIS_updates) = 2953176
        NumberOfIIS_updates = NumberOfIIS_updates + 1
        IIS_Updates(NumberOfIIS_updates) = 2982006
        NumberOfIIS_updates = NumberOfIIS_updates + 1
        IIS_Updates(NumberOfIIS_updates) = 2982169
        NumberOfIIS_updates = NumberOfIIS_updates + 1
        IIS_Updates(NumberOfIIS_updates) = 2982998
        NumberOfIIS_updates = NumberOfIIS_updates + 1
        IIS_Updates(NumberOfIIS_updates) = 3007507
        NumberOfIIS_updates = NumberOfIIS_updates + 1
        IIS_Updates(NumberOfIIS_updates) = 3030736
        NumberOfIIS_updates = NumberOfIIS_updates + 1
        IIS_Updates(NumberOfIIS_updates) = 3041832
        NumberOfIIS_updates = NumberOfIIS_updates + 1
        ' 2672277 is written 16th but is the smallest value, so after the sort it sits in slot 1.
        ' Likewise 2895312, written after 2897066, ends up in front of it.
        IIS_Updates(NumberOfIIS_updates) = 2672277
        NumberOfIIS_updates = NumberOfIIS_updates + 1
        IIS_Updates(NumberOfIIS_updates) = 3048824
        NumberOfIIS_updates = NumberOfIIS_updates + 1
        IIS_Updates(NumberOfIIS_updates) = 3052480
        NumberOfIIS_updates = NumberOfIIS_updates + 1
        IIS_Updates(NumberOfIIS_updates) = 3093271
        NumberOfIIS_updates = NumberOfIIS_updates + 1
        IIS_Updates(NumberOfIIS_updates) = 3201021
        Array.Sort(IIS_Updates, 1, NumberOfIIS_updates)
    End Sub

    ''' <summary>
    ''' Builds the DVD prohibition list from 8 fixed KBs plus two conditional ones, then adds the
    ''' SUA and NFS lists on client foundations, and sorts everything. Some KBs here also appear
    ''' elsewhere: 3035583 and 3072318 are in the Other_Addition list and 2877939 is in the
    ''' MediaPackServer list. Repeated values are kept, and after sorting equal values sit in
    ''' adjacent slots.
    ''' </summary>
    Public Sub Get_DVD_Prohibition_Updates()
        Number_Of_DVD_Prohibition_updates = 0
        DVD_Prohibition_updates(Number_Of_DVD_Prohibition_updates) = 1
        Number_Of_DVD_Prohibition_updates = Number_Of_DVD_Prohibition_updates + 1
        DVD_Prohibition_updates(Number_Of_DVD_Prohibition_updates) = 2990967
        Number_Of_DVD_Prohibition_updates = Number_Of_DVD_Prohibition_updates + 1
        DVD_Prohibition_updates(Number_Of_DVD_Prohibition_updates) = 3021128
        Number_Of_DVD_Prohibition_updates = Number_Of_DVD_Prohibition_updates + 1
        DVD_Prohibition_updates(Number_Of_DVD_Prohibition_updates) = 3035583
        ' 3063843 is added only when Foundation_is_PE is False. Leaving it out shifts every later
        ' entry down one slot before the sort.
        If Foundation_is_PE = False Then
            Number_Of_DVD_Prohibition_updates = Number_Of_DVD_Prohibition_updates + 1
            DVD_Prohibition_updates(Number_Of_DVD_Prohibition_updates) = 3063843
        End If
        ' 3072318 is added only for non-server foundations. On a non-PE, non-server foundation the
        ' fixed part ends at a count of 10; on a PE server it ends at 8.
        If Foundation_is_Server = False Then
            Number_Of_DVD_Prohibition_updates = Number_Of_DVD_Prohibition_updates + 1
            DVD_Prohibition_updates(Number_Of_DVD_Prohibition_updates) = 3072318
        End If
        Number_Of_DVD_Prohibition_updates = Number_Of_DVD_Prohibition_updates + 1
        DVD_Prohibition_updates(Number_Of_DVD_Prohibition_updates) = 3083669
        Number_Of_DVD_Prohibition_updates = Number_Of_DVD_Prohibition_updates + 1
        DVD_Prohibition_updates(Number_Of_DVD_Prohibition_updates) = 3158626
        Number_Of_DVD_Prohibition_updates = Number_Of_DVD_Prohibition_updates + 1
        DVD_Prohibition_updates(Number_Of_DVD_Prohibition_updates) = 2877939
        Number_Of_DVD_Prohibition_updates = Number_Of_DVD_Prohibition_updates + 1
        DVD_Prohibition_updates(Number_Of_DVD_Prohibition_updates) = 4016754
        Number_Of_DVD_Prohibition_updates = Number_Of_DVD_Prohibition_updates + 1
        DVD_Prohibition_updates(Number_Of_DVD_Prohibition_updates) = 4036479

        ' On client foundations, other lists are appended after the fixed entries. Because the
        ' sort at the end covers the whole range, these entries end up mixed in among the fixed
        ' ones.
        If Foundation_is_Client = True Then
            ' Calling this rebuilds the SUA list and resets NumberOfSUA_updates to 0, which
            ' changes that shared state for any other code that reads it.
            Get_SUA_Updates()
            ' The copy starts at index 1, so the SUA placeholder in slot 0 is not copied. With the
            ' SUA list as it is built here, the range 1 To 0 is empty and nothing is added.
            For j As Integer = 1 To NumberOfSUA_updates
                Number_Of_DVD_Prohibition_updates = Number_Of_DVD_Prohibition_updates + 1
                DVD_Prohibition_updates(Number_Of_DVD_Prohibition_updates) = SUA_Updates(j)
            Next

            ' Rebuilds the NFS list before copying it, so the copy reflects its current contents
            ' rather than an earlier call.
            Get_NFS_Updates()
            ' Each NFS entry from slot 1 up to its count is appended. Duplicates of KBs already in
            ' the list are not filtered out. The DVD array needs room for the fixed count plus
            ' NumberOfNFS_updates.
            For j As Integer = 1 To NumberOfNFS_updates
                Number_Of_DVD_Prohibition_updates = Number_Of_DVD_Prohibition_updates + 1
                DVD_Prohibition_updates(Number_Of_DVD_Prohibition_updates) = NFS_Updates(j)
            Next
        End If

        ' Sorts slots 1..count after all the appending, so the fixed, SUA and NFS entries come out
        ' in one ascending sequence. Slot 0 keeps its placeholder.
        Array.Sort(DVD_Prohibition_updates, 1, Number_Of_DVD_Prohibition_updates)
    End Sub

    ''' <summary>
    ''' Leaves an empty SUA list: the counter is 0 and slot 0 holds 1. The sort with length 0
    ''' changes nothing. Get_DVD_Prohibition_Updates calls this routine, so the count it produces
    ''' decides how many entries that routine copies.
    ''' </summary>
    Public Sub Get_SUA_Updates()
        NumberOfSUA_updates = 0
        SUA_Updates(NumberOfSUA_updates) = 1
        Array.Sort(SUA_Updates, 1, NumberOfSUA_updates)
    End Sub

End Module
