Partial Module DownloadLinks


    ''' <summary>
    ''' Appends 87 entries to the shared Direct_Link table, or 86 when DotNet20 is set at compile
    ''' time, because the 2877939 entry is then compiled out. Entries are in ascending Nr order, and
    ''' entries with the same Nr sit next to each other. Nothing here clears the table or checks for
    ''' an existing Nr, so a second call adds every entry again. Example: if AnzDirectLinks is 100
    ''' on entry, the first entry lands at index 101 and the last at 187.
    ''' </summary>
    Public Sub Get_Direct_Links_28()

        ' Every entry uses the same order: raise AnzDirectLinks first, then write to that index.
        ' The counter therefore always names the last filled slot, and the table must already have
        ' a slot at each new index. Fields that an entry does not set keep whatever the slot held
        ' before. These are cab, only_on_BRITENIX_server, allways_use_this_link, revision and
        ' VersionText.
        AnzDirectLinks += 1
        ' 2828230 is one of four entries with an x64 address and nothing for x86 or ARM; the
        ' others are 2869606, 2896496 and the first form of 2877939. It assigns neither
        ' only_on_BRITENIX_server nor allways_use_this_link. So unlike the all-empty entries
        ' further down, nothing in it marks the missing architectures as served elsewhere. Its x64
        ' address is a full https address on the general download host, not on the Windows Update
        ' host that most entries use.
        Direct_Link(AnzDirectLinks).Nr = 2828230
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "https://download.microsoft.com/download/4/8/9/4893BB18-B6A6-4CFA-BFC3-2D5D301E1B1D/WindowsBlue-KB2828230-x64.msu"
        Direct_Link(AnzDirectLinks).x86 = ""
        ' An empty ARM field and an ARM field holding "no download link" are both used in this
        ' method. The marker text appears in ARM only for 2839636, the Else form of 2877939,
        ' 2891300, 2897942 and the r1 entry of 2898785. Every other entry without an ARM file
        ' leaves the field empty.
        Direct_Link(AnzDirectLinks).arm = ""
        'Win81: No x86 Version
        'Win80: Removed

        AnzDirectLinks += 1
        ' If the table has no slot at the raised index, the write on this line fails after the
        ' counter has already moved. AnzDirectLinks then points one past the last filled slot, and
        ' every entry written earlier in this method stays in the table. The same holds for each
        ' entry below, because each one raises the counter before it writes anything.
        Direct_Link(AnzDirectLinks).Nr = 2835517
        Direct_Link(AnzDirectLinks).ver = ""
        ' x64 and x86 share one directory and differ only in the architecture part of the file
        ' name. In each address in this method, that part matches the field it is stored in: x64,
        ' x86 or arm, with amd64 for the x64 package cabs of 2887535 to 2887537. The only address
        ' without such a part is the .exe in the first form of 2877939.
        Direct_Link(AnzDirectLinks).x64 = "http://download.microsoft.com/download/D/F/9/DF92CB69-ABB8-4C81-9621-78A8E57531A3/Windows6.3-KB2835517-x64.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.microsoft.com/download/D/F/9/DF92CB69-ABB8-4C81-9621-78A8E57531A3/Windows6.3-KB2835517-x86.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        'Win81: No ARM Version x86 only

        'Win80: Removed missing on server
        AnzDirectLinks += 1
        ' 2839636 is the only entry whose three link fields all hold "no download link". It is
        ' also one of just two entries that assign allways_use_this_link; the other is the Else
        ' form of 2877939, where the value depends on Foundation_is_x64. Its ver is empty and cab
        ' is not assigned.
        Direct_Link(AnzDirectLinks).Nr = 2839636
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "no download link"
        Direct_Link(AnzDirectLinks).x86 = "no download link"
        Direct_Link(AnzDirectLinks).arm = "no download link"
        ' All three links hold the text "no download link" rather than being empty, and the entry
        ' is flagged to always use this link. The empty string and "no download link" are
        ' different values throughout this table, so don't swap one for the other.
        Direct_Link(AnzDirectLinks).allways_use_this_link = True

        'Win8: Info update
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2843630
        ' ver matches the -vN- part of the file name: "3" here, and "-v3-" in both addresses.
        ' Entries without such a part leave ver empty. "IE11" appears as ver on some entries whose
        ' file names carry no version at all.
        Direct_Link(AnzDirectLinks).ver = "3"
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2014/02/windows8.1-kb2843630-v3-x64_1ef84615b0ce45976f27e47acce245abdb0c0feb.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2014/02/windows8.1-kb2843630-v3-x86_4b39894424c0868f6a6aca8438d164c558d89d84.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        AnzDirectLinks += 1
        ' 2859675 is the first entry with a direct address for all three architectures. The three
        ' addresses share one directory, but the text after the underscore differs for each file.
        ' An address for one architecture therefore cannot be made by swapping the architecture
        ' part of another, and each must be copied in full.
        Direct_Link(AnzDirectLinks).Nr = 2859675
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2013/09/windows8.1-kb2859675-x64_244e6422143a226633779a782a1c79edec6f7ff4.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2013/09/windows8.1-kb2859675-x86_fd1b72a7b4bd717f807ac75caf258aae13a3dff9.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2013/09/windows8.1-kb2859675-arm_df602360aa3da40da3288250720145864e300da1.msu"

        'Win8: Date change
        'Win80: Removed (Old version)
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2862152
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2013/10/windows8.1-kb2862152-x64_ec8df98ae6d52a827266403a267f708a9cde9b38.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2013/10/windows8.1-kb2862152-x86_63d555f539c3d80af8c4ce23179a9de447810502.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2013/10/windows8.1-kb2862152-arm_e6fbe3bbc2bf61f0af58ddff8f86d21a32a98c5c.msu"

        'Win80: Removed (Old version)

        'Win8: Date change
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2868626
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2013/10/windows8.1-kb2868626-x64_673558f0b714df42ebb5c3bebc707a2f88f2cd1c.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2013/10/windows8.1-kb2868626-x86_a513ae22e12fd8b12707123f98cb3716c332351e.msu"
        ' The text after the underscore is upper case in this ARM address and lower case in the
        ' x64 and x86 ones. Case varies like this across the table and even within single entries.
        ' Nothing in this method changes it, so each address is stored exactly as written.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2013/10/windows8.1-kb2868626-arm_F395C547018BCEC2D19683AFEEE7808E1630F7E4.msu"

        'Win8: Date change
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2869606
        Direct_Link(AnzDirectLinks).ver = ""
        ' 2869606 is x64-only in the same shape as 2828230, with empty x86 and ARM and no flag
        ' assigned. The comment below it notes the missing x86 and ARM versions, and the code
        ' records that only through the two empty strings.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/htfx/2014/03/windows8.1-kb2869606-x64_9dd7d995426d29c8ba77c8c4f94a837571d8db17.msu"
        Direct_Link(AnzDirectLinks).x86 = ""
        Direct_Link(AnzDirectLinks).arm = ""
        'Win81: No x86 and no ARM Version

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2870705
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/htfx/2013/12/windows8.1-kb2870705-x64_a9e9b4107b41167f2160e696150590a29cf1bf04.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/htfx/2013/12/windows8.1-kb2870705-x86_a434d26f3f5e8943873deb7eee9616f867f303ce.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        'Win8: Date change
        AnzDirectLinks += 1
        ' 2876331 has the same shape as 2862152 and 2868626 above: ver empty, three full addresses
        ' in one directory, and no flag or cab assignment.
        Direct_Link(AnzDirectLinks).Nr = 2876331
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2013/10/windows8.1-kb2876331-x64_ea2a21e0996a018dc9ae9165c015b07d9689d65d.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2013/10/windows8.1-kb2876331-x86_849d150734bfab1f92ebd4c886865758af366206.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2013/10/windows8.1-kb2876331-arm_edcf22999b359246ab0347e78874a654462127b8.msu"

        AnzDirectLinks += 1
        ' 2877816 is the last entry before the compile-time block. With AnzDirectLinks at 100 on
        ' entry it lands at index 111. Index 112 then goes to 2877939 in a normal build, or to
        ' 2880289 when DotNet20 is set and the block is compiled out.
        Direct_Link(AnzDirectLinks).Nr = 2877816
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/htfx/2013/12/windows8.1-kb2877816-x64_6acd2c82ff1e63523ac1938b835bf2765856d9ee.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/htfx/2013/12/windows8.1-kb2877816-x86_152286a520b89213a7607a12d3c09a9f2499449b.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        'Win8: No Download links
        'Win81: ALL
        'Win80: Removed
#If DotNet20 = False Then
        ' Exactly one of these two branches adds 2877939, so the entry count is the same either
        ' way; readd_ALL only decides which form the entry takes. The value is read here while the
        ' table is filled, so a later change to readd_ALL has no effect until the table is filled
        ' again.
        If readd_ALL = False Then
            'Win81: Only 64-bit
            AnzDirectLinks += 1
            ' In this form x86 and ARM are empty strings rather than "no download link", and
            ' neither flag is assigned. The Else form reverses the pattern: it empties x64 and
            ' puts the marker text in x86 and ARM. The same Nr therefore carries quite different
            ' link fields depending on readd_ALL, while ver stays empty in both forms.
            Direct_Link(AnzDirectLinks).Nr = 2877939
            Direct_Link(AnzDirectLinks).ver = ""
            ' Unlike every other address here, this one is an .exe rather than an .msu or .cab,
            ' and cab is not set.
            Direct_Link(AnzDirectLinks).x64 = "https://download.microsoft.com/download/9/4/A/94A1CB24-0740-473D-839F-774B4A60C603/wsemp.exe"
            Direct_Link(AnzDirectLinks).x86 = ""
            Direct_Link(AnzDirectLinks).arm = ""
        Else
            'Win81: Only 64-bit
            AnzDirectLinks += 1
            ' Example of the Else form: with Foundation_is_x64 True, the entry ends with x64
            ' empty, x86 and ARM set to "no download link", only_on_BRITENIX_server True and
            ' allways_use_this_link False. With Foundation_is_x64 False, the two flags come out
            ' False and True, and the three link fields are unchanged.
            Direct_Link(AnzDirectLinks).Nr = 2877939
            Direct_Link(AnzDirectLinks).ver = ""
            ' x64 is an empty string here, not the marker text. That is what separates this form
            ' from 2839636, where all three fields hold "no download link". Both still assign
            ' allways_use_this_link, here through the Foundation_is_x64 expression below.
            Direct_Link(AnzDirectLinks).x64 = ""
            Direct_Link(AnzDirectLinks).x86 = "no download link"
            Direct_Link(AnzDirectLinks).arm = "no download link"
            ' These two flags are always opposite. On x64 the entry is marked as offered only by
            ' the tool's own server; on any other architecture it gets allways_use_this_link
            ' instead. Foundation_is_x64 is read once here, like readd_ALL above.
            Direct_Link(AnzDirectLinks).only_on_BRITENIX_server = Foundation_is_x64
            Direct_Link(AnzDirectLinks).allways_use_this_link = Not Foundation_is_x64
        End If
#End If

        'Win8: Date change
        AnzDirectLinks += 1
        ' With AnzDirectLinks at 100 on entry, 2880289 sits at index 113 in a normal build and at
        ' 112 under DotNet20. Every later position shifts down by one in the same way. Positions
        ' past this point therefore depend on the build, while Nr and the stored field values do
        ' not.
        Direct_Link(AnzDirectLinks).Nr = 2880289
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2013/09/windows8.1-kb2880289-x64_6BA875722826E072B9192E645B3B39D2B2402096.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2013/09/windows8.1-kb2880289-x86_F3DC74B5F193CB25F5B1E257E69D1387348B01CF.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2013/09/windows8.1-kb2880289-arm_b3f67f496e1d825ecacb4a94fd965c7b017d27d3.msu"

        'Win8: Second Link removed
        'Win81: Info update
        AnzDirectLinks += 1
        ' 2882342 is the first of 15 entries that assign cab. It is also the first of six .cab
        ' entries whose x64 and x86 addresses sit on two different hosts; the others are 2890139,
        ' 2891213, 2892082, 2895233 and 2898464. ARM is empty in all six.
        Direct_Link(AnzDirectLinks).Nr = 2882342
        Direct_Link(AnzDirectLinks).ver = ""
        ' The x64 and x86 files in this entry come from different hosts. Each address is stored in
        ' full for its architecture and is not built from another.
        Direct_Link(AnzDirectLinks).x64 = "http://fg.ds.download.windowsupdate.com/msdownload/update/software/updt/2013/10/windows8.1-kb2882342-x64_fb6da8235d3a2a3e51cf76c977bc27ad567bc4aa.cab"
        Direct_Link(AnzDirectLinks).x86 = "http://fg.v4.download.windowsupdate.com/msdownload/update/software/updt/2013/10/windows8.1-kb2882342-x86_d8728637d1a55e0c9fd08179a50f1a474a85de48.cab"
        Direct_Link(AnzDirectLinks).arm = ""
        ' cab is set on every entry here whose addresses end in .cab and on no other. Keep the
        ' flag in step with the file type whenever an address changes.
        Direct_Link(AnzDirectLinks).cab = True

        AnzDirectLinks += 1
        ' With evaluates Direct_Link(AnzDirectLinks) once, when the block starts, so the counter
        ' must be raised before the With. Raising it inside the block would leave the block
        ' writing to the old slot. The block sets the same fields as the indexed form used
        ' elsewhere.
        With Direct_Link(AnzDirectLinks)
            ' 2882351 is one of three entries written through With, along with 2883900 and
            ' 2891300. Unlike 2882342 just above, its x64 and x86 share one host and directory.
            ' Moving an entry between the With form and the indexed form leaves the table
            ' unchanged, as long as the With still follows the counter step and every field keeps
            ' its value.
            .Nr = 2882351
            .ver = ""
            .x64 = "http://download.windowsupdate.com/msdownload/update/software/crup/2013/10/windows8.1-kb2882351-x64_EC7FE11F56F6780AD7C86FA84BA926F060BBE477.cab"
            .x86 = "http://download.windowsupdate.com/msdownload/update/software/crup/2013/10/windows8.1-kb2882351-x86_C486BD60E90F3256FA86908B665923D484BC8080.cab"
            .arm = ""
            ' This .cab belongs to 2882351 because it sits inside the With. A line that starts
            ' with a dot does not compile outside a With block, so a field assignment cannot be
            ' left below End With by mistake.
            .cab = True
        End With

        'Win8
        'Win81: Removed
        AnzDirectLinks += 1
        ' 2883200 has full addresses for all three architectures on the Windows Update host, with
        ' ver empty and cab not assigned. It has the same shape as 2859675.
        Direct_Link(AnzDirectLinks).Nr = 2883200
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/crup/2013/09/windows8.1-kb2883200-x64_d5d279542962ec6ae5583180dbe5115ca847e9e4.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/crup/2013/09/windows8.1-kb2883200-x86_5685b7c2072960b53405a93f510911a69b14e06e.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/crup/2013/09/windows8.1-kb2883200-arm_6ac4344dd9ae2ffef29e44c8935d536a978cc468.msu"

        'Win81: Not availeble
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2883295
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = ""
        Direct_Link(AnzDirectLinks).x86 = ""
        Direct_Link(AnzDirectLinks).arm = ""
        ' This entry has no address for any architecture and relies only on
        ' only_on_BRITENIX_server. It is one of 22 entries here with that shape and the flag fixed
        ' at True.
        Direct_Link(AnzDirectLinks).only_on_BRITENIX_server = True

        'Win81: Not availeble
        AnzDirectLinks += 1
        ' 2883684 is the second of the fixed server-only entries: ver and the three link fields
        ' are empty, only_on_BRITENIX_server is True, and allways_use_this_link is not assigned.
        Direct_Link(AnzDirectLinks).Nr = 2883684
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = ""
        Direct_Link(AnzDirectLinks).x86 = ""
        Direct_Link(AnzDirectLinks).arm = ""
        Direct_Link(AnzDirectLinks).only_on_BRITENIX_server = True

        AnzDirectLinks += 1
        With Direct_Link(AnzDirectLinks)
            ' 2883900 has the same all-empty, server-only shape as 2883295 but is written through
            ' With. The blank line inside the block changes nothing, and .only_on_BRITENIX_server
            ' still writes to the slot that was selected when the With opened.
            .Nr = 2883900
            .ver = ""
            .x64 = ""
            .x86 = ""
            .arm = ""

            .only_on_BRITENIX_server = True
        End With
        'Win81: Not availeble

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2884097
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = ""
        Direct_Link(AnzDirectLinks).x86 = ""
        Direct_Link(AnzDirectLinks).arm = ""
        Direct_Link(AnzDirectLinks).only_on_BRITENIX_server = True

        'Win80+81
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2884101
        ' ver is "IE11" on five entries: this one, 2888505, 2898742 and both 2898785 entries. None
        ' of their file names carries a -vN- part, so ver here does not follow the rule used for
        ' the values "2" and "3". Those numbers mirror the file names, and "IE11" does not.
        Direct_Link(AnzDirectLinks).ver = "IE11"
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2013/10/windows8.1-kb2884101-x64_99f402970e69fdd471a7faa0bfc6af196eba6005.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2013/10/windows8.1-kb2884101-x86_e287fe8eb49f22f0bc82a227a683a54a2609cfeb.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2013/10/windows8.1-kb2884101-arm_3bc80eddafd86f16d3cd7f08f6e2710843d46043.msu"

        'Win81: Only on BRITENIX Server
        AnzDirectLinks += 1
        ' Field order within an entry does not matter, because each line writes a different field
        ' of the same slot; only the counter step has to come first. 2884778 assigns x86 before
        ' x64 and ends in the same state as the other fixed server-only entries.
        Direct_Link(AnzDirectLinks).Nr = 2884778
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x86 = ""
        Direct_Link(AnzDirectLinks).x64 = ""
        Direct_Link(AnzDirectLinks).arm = ""
        Direct_Link(AnzDirectLinks).only_on_BRITENIX_server = True


        'Win8: Info update
        'Win81: Removed
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2884846
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/crup/2013/10/windows8.1-kb2884846-x64_5ea64a3c1101be9e88f17e70de790d8949de5cb2.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/crup/2013/10/windows8.1-kb2884846-x86_a75dba500ab3b921a71e8a38d7bcb7170fd77030.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/crup/2013/10/windows8.1-kb2884846-arm_B4C0F9420153CE2661ACFD0211C2CFB06DC2AF51.msu"

        'Win81: Not availeble
        AnzDirectLinks += 1
        ' 2885592 and 2885706, like each of the 22 fixed server-only entries, assign
        ' only_on_BRITENIX_server and never cab or allways_use_this_link. Those two fields stay as
        ' the slot held them.
        Direct_Link(AnzDirectLinks).Nr = 2885592
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = ""
        Direct_Link(AnzDirectLinks).x86 = ""
        Direct_Link(AnzDirectLinks).arm = ""
        Direct_Link(AnzDirectLinks).only_on_BRITENIX_server = True

        'Win81: Not availeble
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2885706
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = ""
        Direct_Link(AnzDirectLinks).x86 = ""
        Direct_Link(AnzDirectLinks).arm = ""
        Direct_Link(AnzDirectLinks).only_on_BRITENIX_server = True

        'Win8: Date change
        AnzDirectLinks += 1
        ' All three addresses of 2886439 use the same path letter. Compare 2888505 and 2892074
        ' below, where the ARM address sits under a different letter from the x64 and x86 ones.
        Direct_Link(AnzDirectLinks).Nr = 2886439
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/crup/2013/10/windows8.1-kb2886439-x64_DE1D71ED067494F5C1FC7173AE56E5707ECADE29.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/crup/2013/10/windows8.1-kb2886439-x86_81D69ACC2F27FA774688EC1069684119B7376E58.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/crup/2013/10/windows8.1-kb2886439-arm_a73c5016ae7cf7febe60edeb7486c71dc3e8703c.msu"

        'Win81: Not availeble
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2887535
        Direct_Link(AnzDirectLinks).ver = ""
        ' ver stays empty even though these file names carry 6.3.1.11. Only the 2898785 entries
        ' record a version, and they do it in VersionText.
        Direct_Link(AnzDirectLinks).x64 = "http://ds.download.windowsupdate.com/v11/3/windowsupdate/selfupdate/WSUS3/x64/Blue/Package_for_KB2887535~31bf3856ad364e35~amd64~~6.3.1.11.cab"
        Direct_Link(AnzDirectLinks).x86 = "http://ds.download.windowsupdate.com/v11/3/windowsupdate/selfupdate/WSUS3/x86/Blue/Package_for_KB2887535~31bf3856ad364e35~x86~~6.3.1.11.cab"
        Direct_Link(AnzDirectLinks).arm = "http://ds.download.windowsupdate.com/v11/3/windowsupdate/selfupdate/WSUS3/arm/Blue/Package_for_KB2887535~31bf3856ad364e35~arm~~6.3.1.11.cab"
        Direct_Link(AnzDirectLinks).cab = True

        'Win81: Not availeble
        AnzDirectLinks += 1
        ' 2887535, 2887536 and 2887537 form a run with one address pattern. The architecture
        ' appears both as a directory (x64, x86, arm) and in the file name, where x64 is spelled
        ' amd64. They are the only .cab entries with an ARM address, and the version part of their
        ' file names differs from one entry to the next.
        Direct_Link(AnzDirectLinks).Nr = 2887536
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://ds.download.windowsupdate.com/v11/3/windowsupdate/selfupdate/WSUS3/x64/Blue/Package_for_KB2887536~31bf3856ad364e35~amd64~~6.3.1.5.cab"
        Direct_Link(AnzDirectLinks).x86 = "http://ds.download.windowsupdate.com/v11/3/windowsupdate/selfupdate/WSUS3/x86/Blue/Package_for_KB2887536~31bf3856ad364e35~x86~~6.3.1.5.cab"
        Direct_Link(AnzDirectLinks).arm = "http://ds.download.windowsupdate.com/v11/3/windowsupdate/selfupdate/WSUS3/arm/Blue/Package_for_KB2887536~31bf3856ad364e35~arm~~6.3.1.5.cab"
        Direct_Link(AnzDirectLinks).cab = True

        'Win81: Not availeble
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2887537
        Direct_Link(AnzDirectLinks).ver = ""
        ' Apart from the update number, the architecture and the version part, the three package
        ' cab addresses are laid out the same. Each address is still stored in full, so changing
        ' one of them means editing that field directly.
        Direct_Link(AnzDirectLinks).x64 = "http://ds.download.windowsupdate.com/v11/3/windowsupdate/selfupdate/WSUS3/x64/Blue/Package_for_KB2887537~31bf3856ad364e35~amd64~~6.3.1.4.cab"
        Direct_Link(AnzDirectLinks).x86 = "http://ds.download.windowsupdate.com/v11/3/windowsupdate/selfupdate/WSUS3/x86/Blue/Package_for_KB2887537~31bf3856ad364e35~x86~~6.3.1.4.cab"
        Direct_Link(AnzDirectLinks).arm = "http://ds.download.windowsupdate.com/v11/3/windowsupdate/selfupdate/WSUS3/arm/Blue/Package_for_KB2887537~31bf3856ad364e35~arm~~6.3.1.4.cab"
        Direct_Link(AnzDirectLinks).cab = True

        AnzDirectLinks += 1
        ' 2887595 follows the same ver rule as 2843630: each of its three file names carries -v2-,
        ' so ver is "2". No second entry shares its Nr, unlike the ver "2" entries of 2894852 and
        ' 2894856.
        Direct_Link(AnzDirectLinks).Nr = 2887595
        Direct_Link(AnzDirectLinks).ver = "2"
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/crup/2013/11/windows8.1-kb2887595-v2-x64_754dd2f36cfd0384befe19aa84b9dd317d871e10.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/crup/2013/11/windows8.1-kb2887595-v2-x86_d2f0c5a9c6043290c8bdaec1da9abf0da9dcc30f.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/crup/2013/11/windows8.1-kb2887595-v2-arm_c48be59ef4ed8ed0e28f99a0fe03e53b8c67c967.msu"
        'Win81: Not availeble
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2888028
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = ""
        Direct_Link(AnzDirectLinks).x86 = ""
        Direct_Link(AnzDirectLinks).arm = ""
        Direct_Link(AnzDirectLinks).only_on_BRITENIX_server = True

        'Win80+81
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2888505
        ' The ARM address here sits under a different path letter from the x64 and x86 ones.
        ' 2890142, 2892074, 2894853 and the r2 entry of 2898785 mix path letters in the same way,
        ' so no letter can be taken from another field of the same entry.
        Direct_Link(AnzDirectLinks).ver = "IE11"
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2013/10/windows8.1-kb2888505-x64_6006A86E1C269E09D596D30C45F5D72FA35A79F0.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2013/10/windows8.1-kb2888505-x86_E6083D6E43692DBEB7D9090F89E40F3CC030D736.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2013/10/windows8.1-kb2888505-arm_96646a00351d219ab369f28def4457606be9071b.msu"

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2888853
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/htfx/2013/12/windows8.1-kb2888853-x64_9c71ef4880971095842772fc0d76d44cfebc7ad5.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/htfx/2013/12/windows8.1-kb2888853-x86_61fac9e58d6b420bae4d299c6bb34e696ea36dad.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2888923
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = ""
        Direct_Link(AnzDirectLinks).x86 = ""
        Direct_Link(AnzDirectLinks).arm = ""
        Direct_Link(AnzDirectLinks).only_on_BRITENIX_server = True
        'Win81: Not availeble

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2889543
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/crup/2013/09/windows8.1-kb2889543-x64_6D49DA217391FEEE199E4B3FDC621ED0FB180D59.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/crup/2013/09/windows8.1-kb2889543-x86_DE9824FAC3DBDA858F2CEF3F6D9F80DBEE1898F3.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/crup/2013/09/windows8.1-kb2889543-arm_34e684b5a3835989990b5ed16be8723186cdc418.msu"
        'Win81: Not availeble
        AnzDirectLinks += 1
        ' 2889613, 2890049 and 2890084 are three fixed server-only entries in a row. With
        ' AnzDirectLinks at 100 on entry they fill indexes 136 to 138 in a normal build, or 135 to
        ' 137 under DotNet20.
        Direct_Link(AnzDirectLinks).Nr = 2889613
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = ""
        Direct_Link(AnzDirectLinks).x86 = ""
        Direct_Link(AnzDirectLinks).arm = ""
        Direct_Link(AnzDirectLinks).only_on_BRITENIX_server = True
        'Win81: Not availeble
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2890049
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = ""
        Direct_Link(AnzDirectLinks).x86 = ""
        Direct_Link(AnzDirectLinks).arm = ""
        Direct_Link(AnzDirectLinks).only_on_BRITENIX_server = True
        'Win81: Not availeble
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2890084
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = ""
        Direct_Link(AnzDirectLinks).x86 = ""
        Direct_Link(AnzDirectLinks).arm = ""
        Direct_Link(AnzDirectLinks).only_on_BRITENIX_server = True

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2890139
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://fg.ds.download.windowsupdate.com/msdownload/update/software/updt/2013/10/windows8.1-kb2890139-x64_021bce1ec6ed607e8ceaa065a6b9eb39dc868bdd.cab"
        Direct_Link(AnzDirectLinks).x86 = "http://fg.v4.download.windowsupdate.com/msdownload/update/software/updt/2013/10/windows8.1-kb2890139-x86_e30aad46624fde81f247bf127a4febef49593d5b.cab"
        Direct_Link(AnzDirectLinks).arm = ""
        Direct_Link(AnzDirectLinks).cab = True

        AnzDirectLinks += 1
        ' 2890140 sits among .cab entries but stores .msu addresses and does not assign cab, so
        ' its cab value is whatever the slot held. Its x64 and x86 addresses lie in different
        ' directories of the same host, and its file names carry an upper-case KB.
        Direct_Link(AnzDirectLinks).Nr = 2890140
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.microsoft.com/download/5/F/A/5FABDE16-D15A-4538-962F-F431AC71B964/Windows8.1-KB2890140-x64.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.microsoft.com/download/A/C/6/AC6D04DD-2133-40A0-87FB-A6888F394874/Windows8.1-KB2890140-x86.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        AnzDirectLinks += 1
        ' 2890141 and 2890142 keep their .cab files on the Windows Update host instead of
        ' splitting x64 and x86 across two hosts as 2890139 does. Both leave ARM empty and assign
        ' cab.
        Direct_Link(AnzDirectLinks).Nr = 2890141
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2013/11/windows8.1-kb2890141-x64_7cbaa5eb91ebbf4b7aaaee2115098505024e78b3.cab"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2013/11/windows8.1-kb2890141-x86_BDEE3534E148C8ECF873F4DEBD405B06D842C8FE.cab"
        Direct_Link(AnzDirectLinks).arm = ""
        Direct_Link(AnzDirectLinks).cab = True

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2890142
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2013/11/windows8.1-kb2890142-x64_cab89d6833094e3cb70a4ba736341fc47cc8eb1f.cab"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2013/11/windows8.1-kb2890142-x86_17e5de1e2aacdaf2afd4ff28f26ee87c5f42cf1f.cab"
        Direct_Link(AnzDirectLinks).arm = ""
        Direct_Link(AnzDirectLinks).cab = True

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2891213
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://fg.ds.download.windowsupdate.com/msdownload/update/software/crup/2013/10/windows8.1-kb2891213-x64_4c0d174ac78ba8a5bbd7bf2fcd24a2aac2f5dd0f.cab"
        Direct_Link(AnzDirectLinks).x86 = "http://fg.v4.download.windowsupdate.com/msdownload/update/software/crup/2013/10/windows8.1-kb2891213-x86_59609b6aa4bcac13706698f1c53feb3cd0449abc.cab"
        Direct_Link(AnzDirectLinks).arm = ""
        Direct_Link(AnzDirectLinks).cab = True

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2891214
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/crup/2013/10/windows8.1-kb2891214-x64_211af8dd246f682c819d10250d1436b6c60dd8ea.cab"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/crup/2013/10/windows8.1-kb2891214-x86_C7B84E11B8033EE1F763338554B7BD83B3A12EDA.cab"
        Direct_Link(AnzDirectLinks).arm = ""
        Direct_Link(AnzDirectLinks).cab = True

        AnzDirectLinks += 1
        ' 2891300 is written through With and keeps x64 and x86 on a single host, unlike the
        ' split-host .cab entries around it.
        With Direct_Link(AnzDirectLinks)
            .Nr = 2891300
            .ver = ""
            .x64 = "http://fg.ds.download.windowsupdate.com/msdownload/update/software/updt/2013/10/windows8.1-kb2891300-x64_ea8565f8828d7484c8234e2d7ebba6e13eaa87c3.cab"
            .x86 = "http://fg.ds.download.windowsupdate.com/msdownload/update/software/updt/2013/10/windows8.1-kb2891300-x86_39211E7A9DA31DABF7C6FE2D10C3F8D15B78FE62.cab"
            ' ARM holds "no download link" here, while most other .cab entries leave ARM empty.
            ' The two values differ, so keep each as written.
            .arm = "no download link"
            .cab = True
        End With

        'Win81: Not availeble in all langs / Needed Beta Version
        'Win80+81
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2892074
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2013/11/windows8.1-kb2892074-x64_b158279630f0b4bd4d7d9b70a90dc9c842cad756.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2013/11/windows8.1-kb2892074-x86_095aa2faf9e587843599d510ba4845398f7e842e.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2013/11/windows8.1-kb2892074-arm_27A00CFC1C10786B3A7CD007183D813426D3FFAB.msu"

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2892082
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://fg.ds.download.windowsupdate.com/msdownload/update/software/updt/2013/10/windows8.1-kb2892082-x64_873c24340c89d1e0e78e815b0ce5e4b711a9f35f.cab"
        Direct_Link(AnzDirectLinks).x86 = "http://fg.v4.download.windowsupdate.com/msdownload/update/software/updt/2013/10/windows8.1-kb2892082-x86_0558edf4ff8b8e04b7523bf9a7840f92f20daf70.cab"
        Direct_Link(AnzDirectLinks).arm = ""
        Direct_Link(AnzDirectLinks).cab = True

        'Win81: Not availeble
        AnzDirectLinks += 1
        ' 2892929 is a fixed server-only entry. With AnzDirectLinks at 100 on entry it lands at
        ' index 148 in a normal build, or at 147 under DotNet20.
        Direct_Link(AnzDirectLinks).Nr = 2892929
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = ""
        Direct_Link(AnzDirectLinks).x86 = ""
        Direct_Link(AnzDirectLinks).arm = ""
        Direct_Link(AnzDirectLinks).only_on_BRITENIX_server = True

        AnzDirectLinks += 1
        ' 2893294, 2893984 and 2894029 share the full three-address shape, with ver empty and no
        ' flags. Within each of these entries, all three addresses sit in one directory.
        Direct_Link(AnzDirectLinks).Nr = 2893294
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2013/10/windows8.1-kb2893294-x64_a9856309bdd0f8188c3faf06a53a48b3147ece8e.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2013/10/windows8.1-kb2893294-x86_3385ea0ea3dc297fa74f12cf304a3a490223a7ca.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2013/10/windows8.1-kb2893294-arm_405B1F60478EB2A2B40CCF7E230B2F9C88BF67C9.msu"


        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2893984
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2013/11/windows8.1-kb2893984-x64_ae807402b1a715f37a2d08532f36cd7ed74b1750.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2013/11/windows8.1-kb2893984-x86_aa6116b15c0cfdbd96ce4d13e3a8697b23c6a588.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2013/11/windows8.1-kb2893984-arm_E86BD267F335210DDD13AD2C0E5E46BC559F8149.msu"

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2894029
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/crup/2013/09/windows8.1-kb2894029-x64_62bbf011467b9c93b285628477ce141092854722.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/crup/2013/09/windows8.1-kb2894029-x86_7973339219bfa50045e30e9bd0b5225194d7589a.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/crup/2013/09/windows8.1-kb2894029-arm_451905F91B736E52B114FD4F5F79F70E85B8D638.msu"
        'Win81: Not availeble
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2894032
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = ""
        Direct_Link(AnzDirectLinks).x86 = ""
        Direct_Link(AnzDirectLinks).arm = ""
        Direct_Link(AnzDirectLinks).only_on_BRITENIX_server = True

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2894179
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/crup/2013/09/windows8.1-kb2894179-x64_5cdf164f8a1a8a36f997873bc636ceffcf82090f.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/crup/2013/09/windows8.1-kb2894179-x86_ab147f0ca78e341e733e7f7a1dde26ad1ac239d7.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/crup/2013/09/windows8.1-kb2894179-arm_5BFAB282FF1857C1C032DEC45C7A057701D31FF5.msu"
        'Win81: Not availeble
        AnzDirectLinks += 1
        ' With AnzDirectLinks at 100 on entry, the two 2894852 entries land at 154 and 155 in a
        ' normal build and at 153 and 154 under DotNet20. They stay next to each other either way,
        ' because nothing is compiled out between them.
        Direct_Link(AnzDirectLinks).Nr = 2894852
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = ""
        Direct_Link(AnzDirectLinks).x86 = ""
        Direct_Link(AnzDirectLinks).arm = ""
        ' On ARM this flag is False even though all three links are empty. On x64 and x86 the
        ' entry is marked server-only. The ver "2" entry that follows has x64 and x86 addresses
        ' but no ARM one.
        Direct_Link(AnzDirectLinks).only_on_BRITENIX_server = Not Foundation_is_arm

        ' Nr is not unique in this table. This is the second 2894852, and only ver ("" against
        ' "2") separates it from the first one.
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2894852
        Direct_Link(AnzDirectLinks).ver = "2"
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2014/08/windows8.1-kb2894852-v2-x64_cd898a5af78d71b6f514da958d00912a2ab6f041.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2014/08/windows8.1-kb2894852-v2-x86_b29dac10c4df7b8a9294af01e08bc922e348ffaf.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        'Win81: Not availeble
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2894853
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/uprl/2014/01/windows8.1-kb2894853-x64_2ce58df63311828beaeb43bdcec562ac50ce2cf0.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/uprl/2014/01/windows8.1-kb2894853-x86_08b287b252b3a986ccddd3eddb0644b9b2c5eed4.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/uprl/2013/12/windows8.1-kb2894853-arm_7c51cbfa96b6605b9eae20e7511866b82c767db5.msu"
        'Win81: Not availeble
        AnzDirectLinks += 1
        ' Unlike the first 2894852, the first 2894856 fixes only_on_BRITENIX_server at True. It is
        ' therefore server-only on every architecture, ARM included, even though its ver "2"
        ' partner below has an ARM address.
        Direct_Link(AnzDirectLinks).Nr = 2894856
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = ""
        Direct_Link(AnzDirectLinks).x86 = ""
        Direct_Link(AnzDirectLinks).arm = ""
        Direct_Link(AnzDirectLinks).only_on_BRITENIX_server = True

        ' This follows the same pattern as 2894852. The entry without ver is always server-only,
        ' and this ver "2" one has direct addresses for all three architectures.
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2894856
        Direct_Link(AnzDirectLinks).ver = "2"
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2014/08/windows8.1-kb2894856-v2-x64_929d16faacd7b226e8f06448bf3c9eeac8573967.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2014/08/Windows8.1-KB2894856-v2-x86_7D50FF456A249481F6B214E3C88BD51563583EBF.msu"
        ' This x86 file name begins in mixed case, with an upper-case KB and text after the
        ' underscore, while its x64 and ARM siblings are lower case. The stored text keeps that
        ' case.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2014/08/windows8.1-kb2894856-v2-arm_bcd32f417d418a8947cf4080ab854618ee00de16.msu"

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2894862
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/htfx/2014/03/windows8.1-kb2894862-x64_651493e8437011c53bcd4ed7a57c5e82de40b71e.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/htfx/2014/03/windows8.1-kb2894862-x86_5ebe9691b135019a85336c8735b11a485e777f3c.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2895219
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/crup/2013/10/windows8.1-kb2895219-x64_11daf94d194ecb6c0ccadf3c82f253494413b69a.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/crup/2013/10/windows8.1-kb2895219-x86_2c34c0629c0de368ddf46d35b9dde6635315e736.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/crup/2013/10/windows8.1-kb2895219-arm_31c641ea2ac92d2aefe253f8f3d4c771fe616f50.msu"

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2895233
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://fg.ds.download.windowsupdate.com/msdownload/update/software/updt/2013/10/windows8.1-kb2895233-x64_3216874d3b8ae914641e846450b2f0f8f8d4d42e.cab"
        Direct_Link(AnzDirectLinks).x86 = "http://fg.v4.download.windowsupdate.com/msdownload/update/software/updt/2013/10/windows8.1-kb2895233-x86_678c10b95f2027c6a3304d41f722f929b693d3a0.cab"
        Direct_Link(AnzDirectLinks).arm = ""
        Direct_Link(AnzDirectLinks).cab = True

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2895312
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = ""
        Direct_Link(AnzDirectLinks).x86 = ""
        Direct_Link(AnzDirectLinks).arm = ""
        Direct_Link(AnzDirectLinks).only_on_BRITENIX_server = True

        'Win81: Not availeble
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2895586
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = ""
        ' This entry has only an x86 address and, unlike 2895614, sets no flag. On x64 and ARM it
        ' therefore offers no address, and its flags are whatever the slot already held.
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/crup/2013/10/windows8.1-kb2895586-x86_75236C3AD648F9DCF27254C07EA98A3B7AB341E4.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        'Win81: Not availeble
        AnzDirectLinks += 1
        ' 2895592 has the same shape as 2895586: an x86 address, empty x64 and ARM, and no flag
        ' assigned. The three x86-only entries in a row differ only in whether
        ' only_on_BRITENIX_server is assigned, and 2895614 is the only one of them that assigns
        ' it.
        Direct_Link(AnzDirectLinks).Nr = 2895592
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = ""
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/crup/2013/10/windows8.1-kb2895592-x86_8CBB9ECA3D4DA6A9D73F9B2C63119DA07896F8B2.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        ' For 2895614 the flag is Not Foundation_is_x86. Example: with Foundation_is_x86 True, the
        ' flag is False and the x86 address is the entry's only link. With it False, the flag is
        ' True, which fits the empty x64 and ARM fields. 2894852 uses the same kind of expression
        ' with Foundation_is_arm.
        Direct_Link(AnzDirectLinks).Nr = 2895614
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = ""
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/crup/2013/10/windows8.1-kb2895614-x86_8ddc50bd176400b43bfa10ff709df291dc031266.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        'Win80+81
        Direct_Link(AnzDirectLinks).only_on_BRITENIX_server = Not Foundation_is_x86

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2896146
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/htfx/2014/01/windows8.1-kb2896146-x64_bddfb65a9a6ede6d34e33a5c25a42d46f63d57f8.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/htfx/2014/01/windows8.1-kb2896146-x86_ff282511c1252c85901573f3e49b446603636e07.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2896394
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = ""
        Direct_Link(AnzDirectLinks).x86 = ""
        Direct_Link(AnzDirectLinks).arm = ""
        Direct_Link(AnzDirectLinks).only_on_BRITENIX_server = True

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2896459
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = ""
        Direct_Link(AnzDirectLinks).x86 = ""
        Direct_Link(AnzDirectLinks).arm = ""
        Direct_Link(AnzDirectLinks).only_on_BRITENIX_server = True

        AnzDirectLinks += 1
        ' 2896496 is x64-only, like 2828230 and 2869606, and assigns no flag, so on x86 and ARM it
        ' holds only two empty fields.
        Direct_Link(AnzDirectLinks).Nr = 2896496
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2014/05/windows8.1-kb2896496-x64_810bf7f1411cf1db8cd15b72a397fa76d1f81692.msu"
        Direct_Link(AnzDirectLinks).x86 = ""
        Direct_Link(AnzDirectLinks).arm = ""

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2897066
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/htfx/2013/12/windows8.1-kb2897066-x64_c6fe9e404b4a9f7612aa8ed1bc7a3ddbe025b31b.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/htfx/2013/12/windows8.1-kb2897066-x86_76ae8ef4859d2b6c8f59e1bc54fff43fd375490e.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2897602
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/htfx/2013/12/windows8.1-kb2897602-x64_0dc4ee2170b9c16b31f252914930d575bc3adeba.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/htfx/2013/12/windows8.1-kb2897602-x86_7dffa90408933b8bb1036bd492bd731de1099f43.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2897917
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = ""
        Direct_Link(AnzDirectLinks).x86 = ""
        Direct_Link(AnzDirectLinks).arm = ""
        Direct_Link(AnzDirectLinks).only_on_BRITENIX_server = True

        AnzDirectLinks += 1
        ' After 2891300, 2897942 is the second .cab entry whose ARM field holds "no download
        ' link". Its x64 and x86 share one host and directory.
        Direct_Link(AnzDirectLinks).Nr = 2897942
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2013/11/windows8.1-kb2897942-x64_46e733694994d9b26fd3b15307aa0a1ceeb587f5.cab"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2013/11/windows8.1-kb2897942-x86_b6a4221bc3163a9d87cb7f7a4dca9f4a1c8cc09d.cab"
        Direct_Link(AnzDirectLinks).arm = "no download link"
        Direct_Link(AnzDirectLinks).cab = True

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2897955
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = ""
        Direct_Link(AnzDirectLinks).x86 = ""
        Direct_Link(AnzDirectLinks).arm = ""
        Direct_Link(AnzDirectLinks).only_on_BRITENIX_server = True

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2897983
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = ""
        Direct_Link(AnzDirectLinks).x86 = ""
        Direct_Link(AnzDirectLinks).arm = ""
        Direct_Link(AnzDirectLinks).only_on_BRITENIX_server = True

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2898108
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2013/11/windows8.1-kb2898108-x64_89A7784E1A0DDFE614C2879FEE90E84EFABD13D6.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2013/11/windows8.1-kb2898108-x86_C9005D7E8956E50B5FAB29A739BAAAB84BD70AE7.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2013/11/windows8.1-kb2898108-arm_0aea4a2260f41f76dffbe0c493377c34d1a57f56.msu"

        AnzDirectLinks += 1
        ' 2898464 is the last entry that assigns cab and the last of the six split-host ones. With
        ' AnzDirectLinks at 100 on entry it sits at index 177, or at 176 under DotNet20.
        Direct_Link(AnzDirectLinks).Nr = 2898464
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://fg.ds.download.windowsupdate.com/msdownload/update/software/crup/2013/10/windows8.1-kb2898464-x64_5529c82748c2a740d794a76effd37524cce318df.cab"
        Direct_Link(AnzDirectLinks).x86 = "http://fg.v4.download.windowsupdate.com/msdownload/update/software/crup/2013/10/windows8.1-kb2898464-x86_95ad685d2a761c30e848c6cc0e50509edaa048d9.cab"
        Direct_Link(AnzDirectLinks).arm = ""
        Direct_Link(AnzDirectLinks).cab = True

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2898514
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/crup/2013/11/windows8.1-kb2898514-x64_740291EC20EE1CDCDF7DFA0D48623DC5CAFE13E8.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/crup/2013/11/windows8.1-kb2898514-x86_BA155270A5B8A69E20D1786F3EE42449A373B684.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/crup/2013/11/windows8.1-kb2898514-arm_61c560f094d6cb4b8e64eec0da033156c1effb85.msu"

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2898742
        Direct_Link(AnzDirectLinks).ver = "IE11"

        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/crup/2013/10/windows8.1-kb2898742-x64_27071EF86AE40F2875DC563FC7F4B924173BA88F.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/crup/2013/10/windows8.1-kb2898742-x86_3784E83407A4249C1760EC89BC24A7B9D14B4E7C.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/crup/2013/10/windows8.1-kb2898742-arm_71d2e08a9d42118853973c7825f153f94f4b4660.msu"

        AnzDirectLinks += 1
        ' The two 2898785 entries share Nr and ver "IE11", so only revision ("r1" against "r2")
        ' and VersionText tell them apart. They are the only entries in this method that assign
        ' either of those fields. This r1 entry puts the marker text in x64 and ARM, leaves x86
        ' empty, and is fixed as server-only.
        Direct_Link(AnzDirectLinks).Nr = 2898785
        Direct_Link(AnzDirectLinks).ver = "IE11"
        Direct_Link(AnzDirectLinks).revision = "r1"
        Direct_Link(AnzDirectLinks).VersionText = "6.3.1.1"
        Direct_Link(AnzDirectLinks).x64 = "no download link"
        Direct_Link(AnzDirectLinks).x86 = ""
        Direct_Link(AnzDirectLinks).arm = "no download link"
        Direct_Link(AnzDirectLinks).only_on_BRITENIX_server = True

        AnzDirectLinks += 1
        ' r2 fills all three addresses and assigns neither flag. With AnzDirectLinks at 100 on
        ' entry, r1 and r2 land at 180 and 181, or at 179 and 180 under DotNet20.
        Direct_Link(AnzDirectLinks).Nr = 2898785
        Direct_Link(AnzDirectLinks).ver = "IE11"
        Direct_Link(AnzDirectLinks).revision = "r2"
        Direct_Link(AnzDirectLinks).VersionText = "6.3.1.5"
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2013/12/windows8.1-kb2898785-x64_4262ABFD185320046323C6C296585FEA93911B97.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2013/12/windows8.1-kb2898785-x86_73A765BBBA78529D63F534F6BEFDD9C814A135DF.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2013/12/windows8.1-kb2898785-arm_5d24489c47424ade22d65cec0a9e67cc1cebcc07.msu"

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2898847
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2014/04/windows8.1-kb2898847-x64_8e0232c90fc7c7fe06f319af2ea7ba3f59af77d0.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2014/04/windows8.1-kb2898847-x86_99232a522bf0585d757107571d7c2e56a943e3ac.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2898850
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2014/04/windows8.1-kb2898850-x64_9ffdfdeac9011569d1b14cf2dbf926257c50186d.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2014/04/windows8.1-kb2898850-x86_8f023b22dd2b9d9da9f6984979d8eca6018c14ca.msu"
        ' The ARM address comes from download.microsoft.com, while x64 and x86 come from the
        ' Windows Update host. The three fields are independent full addresses.
        Direct_Link(AnzDirectLinks).arm = "https://download.microsoft.com/download/C/6/9/C690CC33-18F7-405D-B18A-0A8E199E531C/Windows8.1-KB2898850-arm.msu"

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2898868
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2013/12/windows8.1-kb2898868-x64_5552473818955b427e7f719f2489290d5f873e7b.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2013/12/windows8.1-kb2898868-x86_361bb76e7d3148f8e1de13c1df65258a783616aa.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 2898871
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2013/12/windows8.1-kb2898871-x64_63ec4bf3697e4defd7296f52d1e0d19c2601788e.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2013/12/windows8.1-kb2898871-x86_27f94c63a80c3c26fa2a552bcf5b14721b88ce18.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2013/12/windows8.1-kb2898871-arm_388A56B0F8EE5C21AD3C5BAB7E45C4FA49438256.msu"

        AnzDirectLinks += 1
        ' 2898925 is the last of the 22 fixed server-only entries, each of which also sets ver to
        ' an empty string.
        Direct_Link(AnzDirectLinks).Nr = 2898925
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = ""
        Direct_Link(AnzDirectLinks).x86 = ""
        Direct_Link(AnzDirectLinks).arm = ""
        Direct_Link(AnzDirectLinks).only_on_BRITENIX_server = True

        AnzDirectLinks += 1
        ' 2899189 is the final entry. With AnzDirectLinks at 100 on entry, the method leaves the
        ' counter at 187, or at 186 under DotNet20, and the next append goes to the slot after
        ' that. Its ARM address sits in a different directory from its x64 and x86 ones.
        Direct_Link(AnzDirectLinks).Nr = 2899189
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2013/12/windows8.1-kb2899189-x64_718f4178e29d4d93d9aaea2e17603bcf532b041a.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2013/12/windows8.1-kb2899189-x86_09f2b9d64e1979a1b033e86ae066d28d1e05c01b.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2013/11/windows8.1-kb2899189-arm_e5b5d4f342c9671d8f212aef33047a2206b29479.msu"

    End Sub

End Module
