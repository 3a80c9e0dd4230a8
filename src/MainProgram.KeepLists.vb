' Builds the module-level lists of update numbers that the rest of the program reads. These are
' Resources_update, Permanent_update, SatisfyWU_Updates and LDR_Updates_to_keep, each paired with
' its own count variable, and the module also appends records to Superseded. Each Get_ method
' resets its count to 0, stores 1 in slot 0 outside the count, then writes entries from slot 1
' upward, so afterwards the count is both the number of entries and the index of the last one. The
' Permanent and SatisfyWU lists are sorted ascending over slots 1 to count before returning, while
' Resources_update keeps the order in which it was written. Which entries go into the Permanent
' and SatisfyWU lists depends on module flags and on checkbox state in getop1 and getop2, so those
' must be set before the calls, and every array must already be large enough because nothing here
' resizes one.
Partial Module MainProgram

    ''' <summary>
    ''' Written as the final Resources_update entry, in slot 151; changing this value changes only
    ''' that slot, not the count.
    ''' </summary>
    Private Const Last_RollupFix_KB As Long = 5014011




    ''' <summary>
    ''' Rebuilds Resources_update with 151 entries in slots 1 to 151 plus the 1 in slot 0, so the
    ''' array needs at least 152 slots or the first out-of-range write throws
    ''' IndexOutOfRangeException. Unlike the Permanent and SatisfyWU lists this one is not sorted,
    ''' so its order is exactly the order written here; for example slot 98 holds 3187754 and slot
    ''' 99 holds 3185319.
    ''' </summary>
    Public Sub Get_Resources_Updates()

        ' Starting from 0 on every call makes the method repeatable: a second call writes the same
        ' 151 values into the same slots instead of appending after the first run.
        NumberOfResources_updates = 0
        ' Slot 0 receives 1 and is never counted; every real entry starts at slot 1, which is why
        ' the count can double as the last filled index.
        Resources_update(NumberOfResources_updates) = 1
        ' Every entry follows the same two steps, increment first and then write, so the trailing
        ' number on an increment is the slot the next line fills; here the count becomes 1 and
        ' 917607 goes to slot 1.
        NumberOfResources_updates += 1 '1
        Resources_update(NumberOfResources_updates) = 917607
        NumberOfResources_updates += 1 '2
        Resources_update(NumberOfResources_updates) = 2693643
        NumberOfResources_updates += 1 '3
        Resources_update(NumberOfResources_updates) = 2790621
        NumberOfResources_updates += 1 '4
        Resources_update(NumberOfResources_updates) = 2828230
        NumberOfResources_updates += 1 '5
        Resources_update(NumberOfResources_updates) = 2877939
        NumberOfResources_updates += 1 '6
        Resources_update(NumberOfResources_updates) = 2898850
        NumberOfResources_updates += 1 '7
        Resources_update(NumberOfResources_updates) = 2919355
        NumberOfResources_updates += 1 '8
        Resources_update(NumberOfResources_updates) = 2934018
        NumberOfResources_updates += 1 '9
        Resources_update(NumberOfResources_updates) = 2938258
        NumberOfResources_updates += 1 '10
        Resources_update(NumberOfResources_updates) = 2938296
        NumberOfResources_updates += 1 '11
        Resources_update(NumberOfResources_updates) = 2938298
        NumberOfResources_updates += 1 '12
        Resources_update(NumberOfResources_updates) = 2938301
        NumberOfResources_updates += 1 '13
        Resources_update(NumberOfResources_updates) = 2938304
        NumberOfResources_updates += 1 '14
        Resources_update(NumberOfResources_updates) = 2938306
        NumberOfResources_updates += 1 '15
        Resources_update(NumberOfResources_updates) = 2938307
        NumberOfResources_updates += 1 '16
        Resources_update(NumberOfResources_updates) = 2938308
        NumberOfResources_updates += 1 '17
        Resources_update(NumberOfResources_updates) = 2938311
        NumberOfResources_updates += 1 '18
        Resources_update(NumberOfResources_updates) = 2938312
        NumberOfResources_updates += 1 '19
        Resources_update(NumberOfResources_updates) = 2938313
        NumberOfResources_updates += 1 '20
        Resources_update(NumberOfResources_updates) = 2938315
        NumberOfResources_updates += 1 '21
        Resources_update(NumberOfResources_updates) = 2938317
        NumberOfResources_updates += 1 '22
        Resources_update(NumberOfResources_updates) = 2938318
        NumberOfResources_updates += 1 '23
        Resources_update(NumberOfResources_updates) = 2938320
        NumberOfResources_updates += 1 '24
        Resources_update(NumberOfResources_updates) = 2938321
        NumberOfResources_updates += 1 '25
        Resources_update(NumberOfResources_updates) = 2938322
        NumberOfResources_updates += 1 '26
        Resources_update(NumberOfResources_updates) = 2938323
        ' The markers stop for a few lines but the sequence does not: this increment makes the
        ' count 27, and slots 27 to 31 are filled before marker 32 resumes.
        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 2938324
        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 2938325
        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 2938326
        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 2938327
        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 2938328
        NumberOfResources_updates += 1 '32
        Resources_update(NumberOfResources_updates) = 2938329
        NumberOfResources_updates += 1 '33
        Resources_update(NumberOfResources_updates) = 2938330
        NumberOfResources_updates += 1 '34
        Resources_update(NumberOfResources_updates) = 2938332
        NumberOfResources_updates += 1 '35
        Resources_update(NumberOfResources_updates) = 2938333
        NumberOfResources_updates += 1 '36
        Resources_update(NumberOfResources_updates) = 2938334
        NumberOfResources_updates += 1 '37
        Resources_update(NumberOfResources_updates) = 2938335

        NumberOfResources_updates += 1 '38
        Resources_update(NumberOfResources_updates) = 2938336
        NumberOfResources_updates += 1 '39
        Resources_update(NumberOfResources_updates) = 2938339

        NumberOfResources_updates += 1 '40
        Resources_update(NumberOfResources_updates) = 2938340

        NumberOfResources_updates += 1 '41
        Resources_update(NumberOfResources_updates) = 2938341

        NumberOfResources_updates += 1 '42
        Resources_update(NumberOfResources_updates) = 2938344

        NumberOfResources_updates += 1 '43
        Resources_update(NumberOfResources_updates) = 2938345

        NumberOfResources_updates += 1 '44
        Resources_update(NumberOfResources_updates) = 2938347
        NumberOfResources_updates += 1 '45
        Resources_update(NumberOfResources_updates) = 2938348
        ' From here on the increments carry no markers; 2966826 goes to slot 46 and each following
        ' pair moves one slot further.
        NumberOfResources_updates += 1

        Resources_update(NumberOfResources_updates) = 2966826
        NumberOfResources_updates += 1

        Resources_update(NumberOfResources_updates) = 2966828
        NumberOfResources_updates += 1

        Resources_update(NumberOfResources_updates) = 2967917
        NumberOfResources_updates += 1

        Resources_update(NumberOfResources_updates) = 2973114
        NumberOfResources_updates += 1

        ' 2978122 is also written on every run of Get_SatisfyWU_Updates, as are 3023219, 3037576,
        ' 3074545, 3097992, 3127222 and 4054999 further down, so these numbers sit in both lists.
        Resources_update(NumberOfResources_updates) = 2978122
        NumberOfResources_updates += 1

        Resources_update(NumberOfResources_updates) = 2994290
        NumberOfResources_updates += 1

        Resources_update(NumberOfResources_updates) = 2995518
        NumberOfResources_updates += 1

        Resources_update(NumberOfResources_updates) = 3000483
        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 3000850
        NumberOfResources_updates += 1

        Resources_update(NumberOfResources_updates) = 3012235
        NumberOfResources_updates += 1

        Resources_update(NumberOfResources_updates) = 3012702
        NumberOfResources_updates += 1

        Resources_update(NumberOfResources_updates) = 3012997
        NumberOfResources_updates += 1

        Resources_update(NumberOfResources_updates) = 3013040
        NumberOfResources_updates += 1

        Resources_update(NumberOfResources_updates) = 3013769
        NumberOfResources_updates += 1

        Resources_update(NumberOfResources_updates) = 3013816
        NumberOfResources_updates += 1

        Resources_update(NumberOfResources_updates) = 3014136
        NumberOfResources_updates += 1

        Resources_update(NumberOfResources_updates) = 3023219
        NumberOfResources_updates += 1

        Resources_update(NumberOfResources_updates) = 3023894
        NumberOfResources_updates += 1

        Resources_update(NumberOfResources_updates) = 3024260
        NumberOfResources_updates += 1

        Resources_update(NumberOfResources_updates) = 3036612
        NumberOfResources_updates += 1

        Resources_update(NumberOfResources_updates) = 3037576
        NumberOfResources_updates += 1

        Resources_update(NumberOfResources_updates) = 3038256
        NumberOfResources_updates += 1


        ' 3038936, here in slot 68, is one of the four numbers Get_SatisfyWU_Updates writes while
        ' its preview checkbox is unchecked; 3185319 and 3162835 further down are two of the
        ' others.
        Resources_update(NumberOfResources_updates) = 3038936
        NumberOfResources_updates += 1

        Resources_update(NumberOfResources_updates) = 3039095
        NumberOfResources_updates += 1

        Resources_update(NumberOfResources_updates) = 3042121

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 3042127
        NumberOfResources_updates += 1

        Resources_update(NumberOfResources_updates) = 3046737
        NumberOfResources_updates += 1

        Resources_update(NumberOfResources_updates) = 3047234
        NumberOfResources_updates += 1

        Resources_update(NumberOfResources_updates) = 3047280
        NumberOfResources_updates += 1

        Resources_update(NumberOfResources_updates) = 3054256

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 3062567
        NumberOfResources_updates += 1

        Resources_update(NumberOfResources_updates) = 3071756

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 3074545
        NumberOfResources_updates += 1

        Resources_update(NumberOfResources_updates) = 3075610

        NumberOfResources_updates += 1
        ' 3091402, in slot 80, is also written unconditionally by Get_Permanent_Updates, as is
        ' 3161102 in slot 93; each list keeps its own copy.
        Resources_update(NumberOfResources_updates) = 3091402

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 3096438

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 3097992

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 3121261

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 3122651

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 3123245

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 3127222

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 3134179

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 3134758

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 3135985

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 3137725

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 3142026

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 3149157

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 3161102

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 3162835

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 3163247

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 3172614

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 3179574

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 3187754

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 3185319

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 3182203

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 3185279

        'Oktober

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 3192404

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 3197874

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 3210135

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 3195792

        'NoveRollup
        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 3195387

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 3191564

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 3216975

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 3217126

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4020514

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 3186539

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 3186549

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4014505

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4033428

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4040981


        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4040972

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4043763

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4056898

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4073576

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4054999

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4054980

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4338424

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4345424


        NumberOfResources_updates += 1
        ' The 24 consecutive numbers 4486105 to 4486128 fill slots 124 to 147 in ascending order.
        Resources_update(NumberOfResources_updates) = 4486105


        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4486106


        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4486107


        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4486108


        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4486109


        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4486110


        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4486111


        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4486112


        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4486113


        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4486114


        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4486115


        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4486116


        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4486117


        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4486118


        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4486119


        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4486120


        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4486121


        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4486122


        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4486123


        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4486124


        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4486125


        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4486126


        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4486127


        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4486128


        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4505050


        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 4578953

        NumberOfResources_updates += 1
        Resources_update(NumberOfResources_updates) = 5008868

        NumberOfResources_updates += 1
        ' The last write puts Last_RollupFix_KB in slot 151, leaving NumberOfResources_updates at
        ' 151.
        Resources_update(NumberOfResources_updates) = Last_RollupFix_KB

    End Sub

    ''' <summary>
    ''' Rebuilds the list from scratch. The count ends at 29, or at 55 when Foundation_is_arm and
    ''' Dorteto_version are both True, so the array needs at least 30 or 56 slots. Both flags must
    ''' be set before this runs.
    ''' </summary>
    Public Sub Get_Permanent_Updates()

        ' Same reset-and-refill layout as Resources_update: count back to 0, then entries written
        ' from slot 1 with an increment before each write.
        NumberOfPermanent_updates = 0
        ' Slot 0 keeps 1 because the final Array.Sort starts at index 1 and never moves it.
        Permanent_update(NumberOfPermanent_updates) = 1
        NumberOfPermanent_updates += 1 '1
        ' Entries need not be written in order, since the sort at the end reorders slots 1 to
        ' count; 976002, the smallest value, ends up in slot 1 either way.
        Permanent_update(NumberOfPermanent_updates) = 976002 ' MSFT_InternetExplorer-AddOn-BrowserChoice-Update~31bf3856ad364e35~amd64~~6.3.1.pssf
        NumberOfPermanent_updates += 1 '2
        Permanent_update(NumberOfPermanent_updates) = 2835517 ' KB Resourcen
        NumberOfPermanent_updates += 1 '3
        Permanent_update(NumberOfPermanent_updates) = 2929699 ' W10 Adobe oem Farbprofi
        NumberOfPermanent_updates += 1 '4
        Permanent_update(NumberOfPermanent_updates) = 2889543 '"MetadataRemediationPass2Server-KB2889543.mum" Lizenz seitz Adobe Foundation  Server
        NumberOfPermanent_updates += 1 '5
        Permanent_update(NumberOfPermanent_updates) = 2904440 '"KB2904440.mum" Lizenz seitz Adobe Foundation  Server

        NumberOfPermanent_updates += 1 '6
        Permanent_update(NumberOfPermanent_updates) = 2919442 ' Lizenz seitz Adobe Foundation  Server

        NumberOfPermanent_updates += 1 '7
        Permanent_update(NumberOfPermanent_updates) = 2969339 '  "KB2969339.mum"

        NumberOfPermanent_updates += 1 '8
        Permanent_update(NumberOfPermanent_updates) = 2975061 ' "KB2975061.mum"

        NumberOfPermanent_updates += 1 '9
        Permanent_update(NumberOfPermanent_updates) = 2961908 ' "KB2961908.mum"

        NumberOfPermanent_updates += 1 '10
        Permanent_update(NumberOfPermanent_updates) = 2920189 '"KB2920189.mum"

        NumberOfPermanent_updates += 1 '11
        Permanent_update(NumberOfPermanent_updates) = 2887536 '  "KB2887536~31bf3856ad364e35~amd64~~6.3.1.0.cat"
        NumberOfPermanent_updates += 1 '12
        ' 2887536 and 2887537 stay adjacent after the sort, in slots 3 and 4 without the ARM block
        ' and in slots 8 and 9 with it, because five of the ARM values are smaller.
        Permanent_update(NumberOfPermanent_updates) = 2887537

        NumberOfPermanent_updates += 1 '13
        Permanent_update(NumberOfPermanent_updates) = 2989647 '   "KB2989647.mum"
        NumberOfPermanent_updates += 1 '14
        Permanent_update(NumberOfPermanent_updates) = 3012199 ' "3012199"	"KB3012199.manifest"
        NumberOfPermanent_updates += 1 '15
        Permanent_update(NumberOfPermanent_updates) = 3021910 ' "KB3021910.mum"
        NumberOfPermanent_updates += 1 '16
        Permanent_update(NumberOfPermanent_updates) = 3173424 ' ?KB3173424.mum"
        'Juni Rollup
        NumberOfPermanent_updates += 1 '17
        Permanent_update(NumberOfPermanent_updates) = 4504418 ' "KB4504418.mum"
        NumberOfPermanent_updates += 1 '18
        Permanent_update(NumberOfPermanent_updates) = 4512938 '"KB4512938-IE11.CAB"
        'Juli Rollup
        NumberOfPermanent_updates += 1 '19
        Permanent_update(NumberOfPermanent_updates) = 4521864
        NumberOfPermanent_updates += 1 '20
        Permanent_update(NumberOfPermanent_updates) = 4524445 '''KB4524445-IE11.CAB"
        'August Rollup
        NumberOfPermanent_updates += 1 '21
        Permanent_update(NumberOfPermanent_updates) = 4540725 '/ 4540725_servicing_component_0c0e3470_2c99_45c7_b184_4e1cdae54c71.cat
        NumberOfPermanent_updates += 1 '22
        Permanent_update(NumberOfPermanent_updates) = 4562253
        'Sep Rollup
        NumberOfPermanent_updates += 1 '23
        Permanent_update(NumberOfPermanent_updates) = 4566425
        'Okt Rollup
        NumberOfPermanent_updates += 1 '24
        Permanent_update(NumberOfPermanent_updates) = 5001403 '5001403

        'Nov Rollup
        NumberOfPermanent_updates += 1 '25
        Permanent_update(NumberOfPermanent_updates) = 5012672 '5012672

        'Dez Rollup
        NumberOfPermanent_updates += 1 '26
        Permanent_update(NumberOfPermanent_updates) = 5014025  '"KB5014025.manifest"
        NumberOfPermanent_updates += 1 '27
        ' These last three are written after larger numbers, so the sort must move them: without
        ' the ARM block 4577586 goes from slot 27 to 26, 3091402 from 28 to 16, and 3161102 from
        ' 29 to 17.
        Permanent_update(NumberOfPermanent_updates) = 4577586
        NumberOfPermanent_updates += 1 '28
        Permanent_update(NumberOfPermanent_updates) = 3091402
        NumberOfPermanent_updates += 1
        Permanent_update(NumberOfPermanent_updates) = 3161102 ' Update-LanguageFeatureGroup-Installationsmedien~31bf3856ad364e35~amd64~de-de~6.3.1.pssf
        ' AndAlso stops at Foundation_is_arm when it is False, so Dorteto_version is only read on
        ' ARM; the block appends 26 entries, taking the count from 29 to 55.
        If Foundation_is_arm = True AndAlso Dorteto_version = True Then
            NumberOfPermanent_updates += 1
            ' All 26 values here lie between 2835517 and 2929699, so after sorting they land among
            ' the earlier entries rather than at the end; 2862152, for example, moves from slot 30
            ' to slot 3.
            Permanent_update(NumberOfPermanent_updates) = 2862152

            NumberOfPermanent_updates += 1
            Permanent_update(NumberOfPermanent_updates) = 2868626


            NumberOfPermanent_updates += 1
            Permanent_update(NumberOfPermanent_updates) = 2876331

            NumberOfPermanent_updates += 1
            Permanent_update(NumberOfPermanent_updates) = 2883200

            NumberOfPermanent_updates += 1
            Permanent_update(NumberOfPermanent_updates) = 2884846


            NumberOfPermanent_updates += 1
            Permanent_update(NumberOfPermanent_updates) = 2887595


            NumberOfPermanent_updates += 1
            Permanent_update(NumberOfPermanent_updates) = 2892074


            NumberOfPermanent_updates += 1
            Permanent_update(NumberOfPermanent_updates) = 2893294


            NumberOfPermanent_updates += 1
            Permanent_update(NumberOfPermanent_updates) = 2893984


            NumberOfPermanent_updates += 1
            Permanent_update(NumberOfPermanent_updates) = 2894029


            NumberOfPermanent_updates += 1
            Permanent_update(NumberOfPermanent_updates) = 2894179


            NumberOfPermanent_updates += 1
            Permanent_update(NumberOfPermanent_updates) = 2898514


            NumberOfPermanent_updates += 1
            Permanent_update(NumberOfPermanent_updates) = 2898785


            NumberOfPermanent_updates += 1
            Permanent_update(NumberOfPermanent_updates) = 2900986


            NumberOfPermanent_updates += 1
            Permanent_update(NumberOfPermanent_updates) = 2901101


            NumberOfPermanent_updates += 1
            Permanent_update(NumberOfPermanent_updates) = 2902816


            NumberOfPermanent_updates += 1
            Permanent_update(NumberOfPermanent_updates) = 2902892


            NumberOfPermanent_updates += 1
            Permanent_update(NumberOfPermanent_updates) = 2903939

            NumberOfPermanent_updates += 1
            Permanent_update(NumberOfPermanent_updates) = 2904266


            NumberOfPermanent_updates += 1
            Permanent_update(NumberOfPermanent_updates) = 2907997


            NumberOfPermanent_updates += 1
            Permanent_update(NumberOfPermanent_updates) = 2908174


            NumberOfPermanent_updates += 1
            Permanent_update(NumberOfPermanent_updates) = 2909530


            NumberOfPermanent_updates += 1
            Permanent_update(NumberOfPermanent_updates) = 2911134


            NumberOfPermanent_updates += 1
            Permanent_update(NumberOfPermanent_updates) = 2913152


            NumberOfPermanent_updates += 1
            Permanent_update(NumberOfPermanent_updates) = 2913320


            NumberOfPermanent_updates += 1
            Permanent_update(NumberOfPermanent_updates) = 2921482

        End If

        ' Array.Sort(array, index, length) sorts length elements starting at index, here slots 1
        ' to NumberOfPermanent_updates; slot 0 and anything above the count are untouched. Without
        ' the ARM block the result runs from 976002 in slot 1 to 5014025 in slot 29.
        Array.Sort(Permanent_update, 1, NumberOfPermanent_updates)
    End Sub
    ''' <summary>
    ''' Rebuilds SatisfyWU_Updates from module flags and from checkboxes on getop1 and getop2.
    ''' Fifteen entries are always written and the conditions can add at most fifteen more, because
    ''' the ARM block and the non-server non-ARM entry exclude each other, so the count ends between
    ''' 15 and 30 and the array needs at least 31 slots.
    ''' </summary>
    Public Sub Get_SatisfyWU_Updates()

        NumberOfSatisfyWU_Updates = 0
        ' As in the other lists, slot 0 holds 1 and lies outside both the count and the sort.
        SatisfyWU_Updates(NumberOfSatisfyWU_Updates) = 1

        ' 976002 is written here only when BrowserChoice_is_installed is True, whereas
        ' Get_Permanent_Updates always includes it.
        If BrowserChoice_is_installed = True Then
            NumberOfSatisfyWU_Updates += 1
            SatisfyWU_Updates(NumberOfSatisfyWU_Updates) = 976002
        End If
        NumberOfSatisfyWU_Updates += 1
        SatisfyWU_Updates(NumberOfSatisfyWU_Updates) = 2899189

        NumberOfSatisfyWU_Updates += 1
        SatisfyWU_Updates(NumberOfSatisfyWU_Updates) = 2937592

        NumberOfSatisfyWU_Updates += 1
        SatisfyWU_Updates(NumberOfSatisfyWU_Updates) = 2938439


        ' 2973201 is also written by the ARM block below, so with MediaCenter_is_Installed and
        ' Foundation_is_arm both True it appears twice; nothing removes duplicates, and after
        ' sorting the two copies sit in adjacent slots.
        If MediaCenter_is_Installed = True Then
            NumberOfSatisfyWU_Updates += 1
            SatisfyWU_Updates(NumberOfSatisfyWU_Updates) = 2978742

            NumberOfSatisfyWU_Updates += 1
            SatisfyWU_Updates(NumberOfSatisfyWU_Updates) = 2973201

        End If
        ' The Then branch is empty, so 3014442 is added for every FoundationTypeInp other than
        ' W2012R2core and W2012R2HyperV.
        If FoundationTypeInp = W2012R2core Or FoundationTypeInp = W2012R2HyperV Then

        Else
            NumberOfSatisfyWU_Updates += 1
            SatisfyWU_Updates(NumberOfSatisfyWU_Updates) = 3014442

        End If
        ' The Server branch adds nothing; 2968599 is written only when Foundation_is_Server and
        ' Foundation_is_arm are both False.
        If Foundation_is_Server = True Then
        Else
            If Foundation_is_arm = False Then
                NumberOfSatisfyWU_Updates += 1
                SatisfyWU_Updates(NumberOfSatisfyWU_Updates) = 2968599
            End If
        End If
        ' Reads the USE_IIS checkbox on getop2 at call time, so the list reflects whatever state
        ' that control has when this method runs.
        If getop2.USE_IIS.Checked = True Then
            NumberOfSatisfyWU_Updates += 1
            SatisfyWU_Updates(NumberOfSatisfyWU_Updates) = 2982998
        End If
        ' From here through 3030947, ten entries are written on every run, whatever the flags.
        NumberOfSatisfyWU_Updates += 1
        SatisfyWU_Updates(NumberOfSatisfyWU_Updates) = 2894852

        NumberOfSatisfyWU_Updates += 1
        SatisfyWU_Updates(NumberOfSatisfyWU_Updates) = 2978122
        NumberOfSatisfyWU_Updates += 1
        SatisfyWU_Updates(NumberOfSatisfyWU_Updates) = 3023219
        NumberOfSatisfyWU_Updates += 1
        SatisfyWU_Updates(NumberOfSatisfyWU_Updates) = 3037576
        NumberOfSatisfyWU_Updates += 1
        SatisfyWU_Updates(NumberOfSatisfyWU_Updates) = 3074545
        NumberOfSatisfyWU_Updates += 1
        SatisfyWU_Updates(NumberOfSatisfyWU_Updates) = 3097992
        NumberOfSatisfyWU_Updates += 1
        SatisfyWU_Updates(NumberOfSatisfyWU_Updates) = 3127222
        NumberOfSatisfyWU_Updates += 1
        SatisfyWU_Updates(NumberOfSatisfyWU_Updates) = 4054999 'IE11
        NumberOfSatisfyWU_Updates += 1
        SatisfyWU_Updates(NumberOfSatisfyWU_Updates) = 3004545 'Telemetry
        NumberOfSatisfyWU_Updates += 1
        SatisfyWU_Updates(NumberOfSatisfyWU_Updates) = 3030947 'Telemetry
        ' With the ARM test above, a non-server ARM system gets these four entries instead of
        ' 2968599.
        If Foundation_is_arm Then
            NumberOfSatisfyWU_Updates += 1
            SatisfyWU_Updates(NumberOfSatisfyWU_Updates) = 2973201
            NumberOfSatisfyWU_Updates += 1
            SatisfyWU_Updates(NumberOfSatisfyWU_Updates) = 2977292
            NumberOfSatisfyWU_Updates += 1
            SatisfyWU_Updates(NumberOfSatisfyWU_Updates) = 3033446
            NumberOfSatisfyWU_Updates += 1
            SatisfyWU_Updates(NumberOfSatisfyWU_Updates) = 3033055
        End If

        ' Or and And evaluate both sides, so the checkbox on getop1 is read even when
        ' Telemetry_is_installed is True; 3150513 goes in when telemetry is installed, or when the
        ' checkbox is checked and Foundation_is_Client is True.
        If Telemetry_is_installed = True Or (getop1.Check_for_Telemetry.Checked = True And Foundation_is_Client = True) Then
            NumberOfSatisfyWU_Updates += 1
            SatisfyWU_Updates(NumberOfSatisfyWU_Updates) = 3150513
        End If
        'Rollup
        NumberOfSatisfyWU_Updates += 1
        SatisfyWU_Updates(NumberOfSatisfyWU_Updates) = 4532946 'Jul
        NumberOfSatisfyWU_Updates += 1
        SatisfyWU_Updates(NumberOfSatisfyWU_Updates) = 4578976 'Nov
        'Some Updates are superseded
        If getop2.CheckBox_Remove_preview_SatisfyWU.Checked = False Then
            NumberOfSatisfyWU_Updates += 1
            SatisfyWU_Updates(NumberOfSatisfyWU_Updates) = 3038936  'LastUpdate 15109046 SatisfyWU    KB3038936    nicht installieren. 
            NumberOfSatisfyWU_Updates += 1
            SatisfyWU_Updates(NumberOfSatisfyWU_Updates) = 3185319 ' Last superseded Update
            'LastUpdate 15110995 SatisfyWU    KB3185319    nicht installieren.      
            NumberOfSatisfyWU_Updates += 1
            SatisfyWU_Updates(NumberOfSatisfyWU_Updates) = 3118401 ' Last superseded Update
            NumberOfSatisfyWU_Updates += 1
            SatisfyWU_Updates(NumberOfSatisfyWU_Updates) = 3162835 ' Last superseded Update

        End If
        If Foundation_is_x86 = True Then


        End If
        ' And, unlike AndAlso, does not short-circuit, so Exchange_is_running() is called on every
        ' run even when the two flags are False; 2999226 is added only when all three are True.
        If BRITENIX_updates_for_current_System = True And Foundation_is_Server = True And Exchange_is_running() = True Then
            NumberOfSatisfyWU_Updates += 1
            SatisfyWU_Updates(NumberOfSatisfyWU_Updates) = 2999226
        End If

        ' Sorts slots 1 to the count ascending. Example: with Foundation_is_Server and
        ' Foundation_is_arm False, no BrowserChoice, MediaCenter, IIS or telemetry, a
        ' FoundationTypeInp outside the two excluded types and the preview checkbox unchecked, the
        ' count is 15 + 1 + 1 + 4 = 21, with 2894852 sorted into slot 1 and 4578976 into slot 21.
        Array.Sort(SatisfyWU_Updates, 1, NumberOfSatisfyWU_Updates)

    End Sub

    ''' <summary>
    ''' Leaves LDR_Updates_to_keep with no entries: the count is 0 and only the 1 in slot 0 is
    ''' written, so any loop from slot 1 to the count does nothing.
    ''' </summary>
    Public Sub Get_LDR_Updates_to_keep()

        NumberOfLDR_Updates_to_Keep = 0
        LDR_Updates_to_Keep(NumberOfLDR_Updates_to_Keep) = 1

        ' With a length of 0 the sort changes nothing; it still requires index plus length, here
        ' 1, to be no more than the array length, which the write to slot 0 has already shown to
        ' hold.
        Array.Sort(LDR_Updates_to_Keep, 1, NumberOfLDR_Updates_to_Keep)
    End Sub

    ''' <summary>
    ''' Appends one record to Superseded, storing KB in Nr, the Newest text, and Version when one is
    ''' given. KB and Newest are passed ByRef but only read, so the caller's variables keep their
    ''' values.
    ''' </summary>
    Public Sub Set_Superseded(ByRef KB As Long, ByRef Newest As String, Optional ByRef Version As Object = Nothing)
        ' The count is raised before the write, so with AnzSuperseded at 0 the first call fills
        ' slot 1 and slot 0 is not written here; if the new count passes the array's upper bound
        ' the access throws IndexOutOfRangeException after the count has already moved.
        AnzSuperseded += 1
        With Superseded(AnzSuperseded)
            .Nr = KB
            .Newest = Newest
            ' When Version is omitted it stays Nothing, and the slot's Version keeps whatever
            ' value it already held.
            If Not Version Is Nothing Then
                ' CInt rounds fractions to the nearest even integer, so 2.5 becomes 2 and 3.5
                ' becomes 4; it throws InvalidCastException for text that is not numeric and
                ' OverflowException for values outside the Integer range.
                .Version = CInt(Version)
            End If

        End With
    End Sub


End Module
