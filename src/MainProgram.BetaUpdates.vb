Imports System.IO.Compression

Partial Module MainProgram

    ''' <summary>
    ''' Rebuilds the list from the start on every call. Slots past the last index written are
    ''' neither touched nor sorted.
    ''' </summary>
    Public Sub Get_Beta_Updates()
        ' Resetting the count makes a repeat call overwrite slots 1 to 47 instead of appending
        ' past them.
        NumberOfBeta_updates = 0
        ' Slot 0 holds 1. It sits outside the count and the sort, so it stays at index 0.
        Beta_Updates(0) = 1                                 'W8.1 Start in build: 9400 Announced as Windows 8.1, but called Windows 8.0
        ' Each entry bumps the count first and then writes to that index, so the count always
        ' equals the last filled index.
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2728973        'KB2803727
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2857645        'KB2893809	expires on Aug 18, 2013
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2862783        'KB2803727
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2863204        'KB2852495
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2863221        'KB2830922
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2863312        'KB2830916
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2863532        'KB2830922
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2863721        'KB2852495
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2863723        'KB2803755
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2863846        'KB2844287
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2864247        'KB2859537
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2864806        'KB2858302
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2864808        'KB2830916
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2865946        'KB2863242
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2866512        'KB2855989
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2866518        'KB2874518
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2866537        'KB2835266
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2866763        'KB2840927
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2867624        'KB2844289
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2868208        'KB2863725
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2871055        'KB2871055
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2876919        'KB2876919
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2879017        'KB2879017 'KB2847311
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2847311        'KB2847311
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2883150        'Update Rollup 3
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2870699        'Windows Technical Preview (update v6.3.9201.16455) "Blue" update version 6.3.9200.16384 for client and server

        ' To add an entry, keep the increment-then-write pair. Input order does not matter because
        ' of the sort below, but the array size must grow by one per entry.
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2894850        '2900573 KB2894850 Update improves compatibility with a certain program for users who run Windows 8
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2901550        'Update for Windows 8.1 and Windows Server 2012 R2 (KB2901550)
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2895209        'KB2895209 Windows Performance Diagnostic installer, Revision 400
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2863147        'Update for Windows 8.1 and Windows Server 2012 R2 (KB2863147)
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2870257        'Update for Windows 8.1 and Windows Server 2012 R2 (KB2870257)
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2871052        'Update for Windows 8.1 and Windows Server 2012 R2 (KB2871052)
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2875636        'Update for Windows 8.1 and Windows Server 2012 R2 (KB2875636)
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2880312        'Update for Windows 8.1 and Windows Server 2012 R2 (KB2880312)
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2885695        'Update for Windows 8.1 and Windows Server 2012 R2 (KB2885695)
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2969357        'Update for Windows 8.1 and Windows Server 2012 R2 (KB2969357)
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2908075        'Update for Windows 8.1 and Windows Server 2012 R2 (KB2908075)
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 3055377        'Update for Windows 8.1 and Windows Server 2012 R2 (KB3055377)  = 2953324
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 3055381        'Update for Windows 8.1 and Windows Server 2012 R2 (KB3055381)
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 3066437        'Update for Windows 8.1 and Windows Server 2012 R2 (3066437)
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 3037315        'Update for Windows 8.1 and Windows Server 2012 R2 (KB3037315)
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 3006193        'Update for Windows 8.1 and Windows Server 2012 R2 (3006193)
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2894868        'Update for Windows 8.1 and Windows Server 2012 R2 (KB2894868)
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2969050        'Update for Windows 8.1 and Windows Server 2012 R2 (KB2969050)
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 2969357        'Update for Windows 8.1 and Windows Server 2012 R2 (2969357)
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 3006601        'Update for Windows 8.1 and Windows Server 2012 R2 (KB3006601)
        NumberOfBeta_updates += 1
        Beta_Updates(NumberOfBeta_updates) = 3156422        '3156422 Update for Windows Server 2012 R2 for preinstallation and post-setup
        ' Sorts ascending from index 1 with length equal to the count. Start 1 with length 47
        ' covers indices 1 to 47 and leaves slot 0 alone.
        Array.Sort(Beta_Updates, 1, NumberOfBeta_updates)

    End Sub

End Module
