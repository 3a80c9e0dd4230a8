' Fills shared module arrays with fixed lists of update numbers, one routine per list, plus a list
' of BPA records that pair a kb number with a display name. Each routine resets its counter to
' zero, writes 1 into slot 0, and appends every number by incrementing the counter and then
' storing at the new index. All the numeric lists then sort only slots 1 through the counter, so
' slot 0 stays in place; the BPA list is not sorted. When a routine returns, its counter equals
' both the number of real entries and the highest filled index. Two routines read
' Foundation_is_x86 or Foundation_is_Embedded, so those flags must be set before they run, and
' every array must already be allocated large enough for the highest index written.
#Region "Imports"

Imports System.Security.Cryptography
Imports System.ComponentModel
Imports System.Net.Dns

#End Region

Partial Module MainProgram

#Region "Global Variables"


    ' BPA arrays

    ' Driver arrays


#End Region

#Region "Component Updates"

    ''' <summary>
    ''' Rebuilds NET35_Updates from scratch on each call. Because the counter restarts at zero, a
    ''' second call yields the same 97 entries rather than appending a second copy. Slots above the
    ''' final counter are never cleared, so a reader must stop at NumberOfNET35_updates rather than
    ''' at the array's upper bound.
    ''' </summary>
    Public Sub Get_NET35_Updates()
        NumberOfNET35_updates = 0

        ' Slot 0 lies outside the range sorted at the end, so the 1 stored here stays at index 0
        ' and real entries start at index 1. This is what lets the counter double as the last
        ' filled index.
        NET35_Updates(NumberOfNET35_updates) = 1 ' To make the array non-empty

        ' Each entry is added by incrementing first and assigning second. Reversing the two lines
        ' would overwrite the previous entry and leave the last counted slot unfilled. The first
        ' increment moves the counter from 0 to 1, so 2908381 lands at index 1.
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 2908381
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 2894852
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 2898868
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 2901125
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 2926995
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 2937671
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 2898847

        ' Entries need not be written in numeric order, because the closing sort reorders them.
        ' For example, 2898847 above is smaller than several values written before it.
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 2931358
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 2966781
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 2966826
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 2966828
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 2977297
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 2972213
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 2973114
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 2968296
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 2972103
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 2978122
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 2979573
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 3000059
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 3013375
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 3031989
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 3037576
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 3048797
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 3048803
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 3023219
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 3035487
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 3048072
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 3072307
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 3074545
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 3088946
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 3092386
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 3096438
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 3106993
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 3099864
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 3122651
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 3127222
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 3097992
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 3135985
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 3135991

        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 3142026
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 3142045
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 3154520
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 3163247
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 3188732
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 3188743
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 3195792
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 3210132
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 3217126


        ' This block is the largest run of appends. Its 49 entries, together with the earlier
        ' groups of 7, 32 and 9, bring the counter to 97. NET35_Updates therefore needs at least
        ' 98 slots, or the assignment at the highest index raises IndexOutOfRangeException.
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4020514
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4014598
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4033997
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4040981
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4040967
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4054999
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4054177
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4095875
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4095515
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4338613
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4338424
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4346745
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4344153
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4344178
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4342310
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4457056
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4457045
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4457009
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4459935
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4470602
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4470630
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4480064
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4480086
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4483459
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4483484
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4488663
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4495615
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4495608
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4507005
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4506977
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4514350
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4514371
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4532946
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4532961
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4537503
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4552982
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4552966
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4565580
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4565613
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4569737
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4569768
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4578981
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 4578953
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 5008891
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 5008868
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 5012152
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 5012139
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 5013638
        NumberOfNET35_updates += 1
        NET35_Updates(NumberOfNET35_updates) = 5013621


        ' Array.Sort with start 1 and length equal to the counter orders exactly slots 1 through
        ' 97 ascending and leaves the slot 0 value untouched. If the counter ever exceeded Length
        ' - 1, this call would raise ArgumentException, because start plus length would run past
        ' the end of the array.
        Array.Sort(NET35_Updates, 1, NumberOfNET35_updates)

    End Sub

    ''' <summary>
    ''' Builds a one-entry list, so the counter ends at 1 and the sort below covers a single element
    ''' and leaves it unchanged. The sort still runs, so any entries appended here later are ordered
    ''' without further changes.
    ''' </summary>
    Public Sub Get_GroupP_Updates()
        NumberOfGroupP_updates = 0

        GroupP_Updates(NumberOfGroupP_updates) = 1 ' To make the array non-empty

        NumberOfGroupP_updates += 1
        GroupP_Updates(NumberOfGroupP_updates) = 3087288

        Array.Sort(GroupP_Updates, 1, NumberOfGroupP_updates)
    End Sub

    ''' <summary>
    ''' The list length depends on Foundation_is_x86: 32 entries when it is False and 34 when it is
    ''' True. The flag must therefore hold its final value before this routine runs, and
    ''' VMdriver_Updates must have room for index 34.
    ''' </summary>
    Public Sub Get_VMdriver_Updates()
        NumberOfVMdriver_updates = 0

        VMdriver_Updates(NumberOfVMdriver_updates) = 1 ' To make the array non-empty

        NumberOfVMdriver_updates += 1
        VMdriver_Updates(NumberOfVMdriver_updates) = 2761936
        NumberOfVMdriver_updates += 1
        VMdriver_Updates(NumberOfVMdriver_updates) = 2908810
        NumberOfVMdriver_updates += 1
        VMdriver_Updates(NumberOfVMdriver_updates) = 3004908

        ' The two conditional entries sit in the middle of the sequence. When they are added,
        ' every later append lands two indexes higher. The final sort is driven by the counter, so
        ' it absorbs the shift either way.
        If Foundation_is_x86 Then
            NumberOfVMdriver_updates += 1
            VMdriver_Updates(NumberOfVMdriver_updates) = 3046826
            NumberOfVMdriver_updates += 1
            VMdriver_Updates(NumberOfVMdriver_updates) = 3063109
        End If

        ' These appends run whatever the flag holds. They continue from the counter's current
        ' value, which is 3 or 5 at this point.
        NumberOfVMdriver_updates += 1
        VMdriver_Updates(NumberOfVMdriver_updates) = 3024995
        NumberOfVMdriver_updates += 1
        VMdriver_Updates(NumberOfVMdriver_updates) = 3063284
        NumberOfVMdriver_updates += 1
        VMdriver_Updates(NumberOfVMdriver_updates) = 3071740
        NumberOfVMdriver_updates += 1
        VMdriver_Updates(NumberOfVMdriver_updates) = 3063110
        NumberOfVMdriver_updates += 1
        VMdriver_Updates(NumberOfVMdriver_updates) = 3158626
        NumberOfVMdriver_updates += 1
        VMdriver_Updates(NumberOfVMdriver_updates) = 3133690
        NumberOfVMdriver_updates += 1
        VMdriver_Updates(NumberOfVMdriver_updates) = 3135456
        NumberOfVMdriver_updates += 1
        VMdriver_Updates(NumberOfVMdriver_updates) = 3014795
        NumberOfVMdriver_updates += 1
        VMdriver_Updates(NumberOfVMdriver_updates) = 3092604
        NumberOfVMdriver_updates += 1
        VMdriver_Updates(NumberOfVMdriver_updates) = 2883200
        NumberOfVMdriver_updates += 1
        VMdriver_Updates(NumberOfVMdriver_updates) = 2887595
        NumberOfVMdriver_updates += 1
        VMdriver_Updates(NumberOfVMdriver_updates) = 2902821
        NumberOfVMdriver_updates += 1
        VMdriver_Updates(NumberOfVMdriver_updates) = 2913659
        NumberOfVMdriver_updates += 1
        VMdriver_Updates(NumberOfVMdriver_updates) = 2956241
        NumberOfVMdriver_updates += 1
        VMdriver_Updates(NumberOfVMdriver_updates) = 2965733
        NumberOfVMdriver_updates += 1
        VMdriver_Updates(NumberOfVMdriver_updates) = 2965735
        NumberOfVMdriver_updates += 1
        VMdriver_Updates(NumberOfVMdriver_updates) = 2967917
        NumberOfVMdriver_updates += 1
        VMdriver_Updates(NumberOfVMdriver_updates) = 2973047
        NumberOfVMdriver_updates += 1
        VMdriver_Updates(NumberOfVMdriver_updates) = 2975719
        NumberOfVMdriver_updates += 1
        VMdriver_Updates(NumberOfVMdriver_updates) = 2982439
        NumberOfVMdriver_updates += 1
        VMdriver_Updates(NumberOfVMdriver_updates) = 2995388
        NumberOfVMdriver_updates += 1
        VMdriver_Updates(NumberOfVMdriver_updates) = 3022776
        NumberOfVMdriver_updates += 1
        VMdriver_Updates(NumberOfVMdriver_updates) = 3031598
        NumberOfVMdriver_updates += 1
        VMdriver_Updates(NumberOfVMdriver_updates) = 3087088
        NumberOfVMdriver_updates += 1
        VMdriver_Updates(NumberOfVMdriver_updates) = 4021918
        NumberOfVMdriver_updates += 1
        VMdriver_Updates(NumberOfVMdriver_updates) = 4036479
        NumberOfVMdriver_updates += 1
        VMdriver_Updates(NumberOfVMdriver_updates) = 4057903
        NumberOfVMdriver_updates += 1
        VMdriver_Updates(NumberOfVMdriver_updates) = 4072650
        NumberOfVMdriver_updates += 1
        VMdriver_Updates(NumberOfVMdriver_updates) = 5001088

        ' Sorting by the counter rather than a fixed length keeps both variants correct, covering
        ' slots 1 to 32 or 1 to 34. After a call with the flag True followed by one with it False,
        ' indexes 33 and 34 keep the earlier values, outside the counted range.
        Array.Sort(VMdriver_Updates, 1, NumberOfVMdriver_updates)
    End Sub

    ''' <summary>
    ''' Produces an empty list. The counter stays 0 and only the slot 0 value is written, so readers
    ''' see no entries.
    ''' </summary>
    Public Sub Get_SNMP_Updates()
        NumberOfSNMP_updates = 0

        SNMP_Updates(NumberOfSNMP_updates) = 1 ' To make the array non-empty


        ' A length of 0 makes this sort do nothing. It still requires the array to have at least
        ' one slot, which the slot 0 assignment above already needs.
        Array.Sort(SNMP_Updates, 1, NumberOfSNMP_updates)
    End Sub

    ''' <summary>
    ''' Same empty-list shape as the SNMP routine. The counter is 0 after the call, and the
    ''' zero-length sort leaves MSMQ_Updates unchanged apart from slot 0.
    ''' </summary>
    Public Sub Get_MSMQ_Updates()
        NumberOfMSMQ_updates = 0

        MSMQ_Updates(NumberOfMSMQ_updates) = 1 ' To make the array non-empty


        Array.Sort(MSMQ_Updates, 1, NumberOfMSMQ_updates)
    End Sub

    ''' <summary>
    ''' Builds four entries at indexes 1 to 4, and the counter ends at 4. The values are already
    ''' written in ascending order, so the sort leaves them where they are.
    ''' </summary>
    Public Sub Get_NFS_Updates()
        NumberOfNFS_updates = 0

        NFS_Updates(NumberOfNFS_updates) = 1 ' To make the array non-empty

        NumberOfNFS_updates += 1
        NFS_Updates(NumberOfNFS_updates) = 2934249
        NumberOfNFS_updates += 1
        NFS_Updates(NumberOfNFS_updates) = 3025097
        NumberOfNFS_updates += 1
        NFS_Updates(NumberOfNFS_updates) = 3056053
        NumberOfNFS_updates += 1
        NFS_Updates(NumberOfNFS_updates) = 3094202


        Array.Sort(NFS_Updates, 1, NumberOfNFS_updates)
    End Sub

    ''' <summary>
    ''' Single-entry list with the counter ending at 1. The sort over one element changes nothing.
    ''' </summary>
    Public Sub Get_HybridCloud_Updates()
        NumberOfHybridCloud_updates = 0

        HybridCloud_Updates(NumberOfHybridCloud_updates) = 1 ' To make the array non-empty

        NumberOfHybridCloud_updates += 1
        HybridCloud_Updates(NumberOfHybridCloud_updates) = 2828230

        Array.Sort(HybridCloud_Updates, 1, NumberOfHybridCloud_updates)
    End Sub

#End Region

#Region "BPA"

    ''' <summary>
    ''' Here each slot is a record with kb and name fields, and the list is never sorted. Entries
    ''' stay in write order, so 2928193 sits at index 1 and 2896496 at index 2 even though the
    ''' second is smaller. Any search over this array must not assume ascending order.
    ''' </summary>
    Public Sub Get_BPA_Updates()
        NumberOfBPA_updates = 0

        ' Only the kb field of slot 0 is set, so its name keeps whatever the array held before.
        ' Readers should skip index 0, as with the numeric lists.
        BPA_Updates(NumberOfBPA_updates).kb = 1 ' To make the array non-empty

        NumberOfBPA_updates += 1
        BPA_Updates(NumberOfBPA_updates).kb = 2928193
        ' The name is assigned after the increment and after its kb, so both fields land in the
        ' same slot. Setting the name before the increment would attach it to the previous record
        ' instead.
        BPA_Updates(NumberOfBPA_updates).name = "BPA for Routing and Remote Access Service (RRAS) (update)"
        NumberOfBPA_updates += 1
        BPA_Updates(NumberOfBPA_updates).kb = 2896496
        BPA_Updates(NumberOfBPA_updates).name = "BPA for Routing and Remote Access Service (RRAS) (update)"


    End Sub

#End Region

#Region "Drivers"


    ''' <summary>
    ''' Fills Driver_Updates with 83 entries at indexes 1 to 83, so the array needs at least 84
    ''' slots. The counter ends at 83 and bounds both the sort and any reader.
    ''' </summary>
    Public Sub Get_Driver_Updates()
        NumberOfDriver_updates = 0

        Driver_Updates(NumberOfDriver_updates) = 1 ' To make the array non-empty

        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 2869606
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 2897955
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 2902816
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 2905407
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 2906890
        NumberOfDriver_updates += 1
        ' 2908810 also appears in VMdriver_Updates. The lists are separate arrays, so each holds
        ' its own copy, and rebuilding one does not touch the other.
        Driver_Updates(NumberOfDriver_updates) = 2908810
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 2911204
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 2917488
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 2919907
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 2931789
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 2926991
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 2927008
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 2931129
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 2932648
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 2957560
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 2959148
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 2961132
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 2974325
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 2976920
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 2977283
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 2978137
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 2977285
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 2914743
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 2979583
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 2996502
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 2996534
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 2996807
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 2996808
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 2999802
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3000123
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3007054
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3022289
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3027115
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3036614
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3037317
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3038002
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3018454
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3029606
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3036173
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3040017
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3046465
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3046795
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3033446
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3038701
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3047254
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3047255
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3049605
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3029603
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3024391
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3046101
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3060678
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3061460
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3029606
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3020785
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3013791
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3060793
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3067900
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3070746
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3061493
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3072019
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3075872
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3078919
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3079318
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3049591
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3084983
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3086795
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3091342
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3095711
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3040017
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3102242
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3103693
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3102997
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3133924
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3139398
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3137061
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3140219
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3140250
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3141074
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3133690
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3145384
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3155784
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3210063
        NumberOfDriver_updates += 1
        Driver_Updates(NumberOfDriver_updates) = 3210083


        ' Duplicates are not removed: 3029606 and 3040017 are each written twice above. After this
        ' sort each occupies two adjacent slots, and both copies count toward
        ' NumberOfDriver_updates.
        Array.Sort(Driver_Updates, 1, NumberOfDriver_updates)
    End Sub


#End Region

#Region "Embedded"

    ''' <summary>
    ''' Always stores the slot 0 value but adds entries only when Foundation_is_Embedded is True.
    ''' Otherwise the counter stays 0 and the list reads as empty.
    ''' </summary>
    Public Sub Get_Embedded_Updates()
        NumberOfEmbedded_updates = 0

        Embedded_Updates(NumberOfEmbedded_updates) = 1 ' To make the array non-empty
        ' The flag is read once here, so it must be set before the call. When it is True, the
        ' counter ends at 5, covering indexes 1 to 5.
        If Foundation_is_Embedded Then

            NumberOfEmbedded_updates += 1
            Embedded_Updates(NumberOfEmbedded_updates) = 2932074

            NumberOfEmbedded_updates += 1
            Embedded_Updates(NumberOfEmbedded_updates) = 2996822

            NumberOfEmbedded_updates += 1
            Embedded_Updates(NumberOfEmbedded_updates) = 3008582


            NumberOfEmbedded_updates += 1
            Embedded_Updates(NumberOfEmbedded_updates) = 3036202


            NumberOfEmbedded_updates += 1
            Embedded_Updates(NumberOfEmbedded_updates) = 3107088


            ' The sort sits inside the If, so it runs only when entries were added; in the False
            ' case the counted range is empty and nothing needs ordering. Slots 1 to 5 filled by
            ' an earlier True call are not cleared by a later False call, but they fall outside
            ' the counter.
            Array.Sort(Embedded_Updates, 1, NumberOfEmbedded_updates)
        End If



    End Sub


#End Region

End Module
