Partial Module DownloadLinks

    ''' <summary>
    ''' Looks up a language-pack update's download address in a fixed table, keyed by the file name
    ''' at the end of its Down_load_path1. Returns the table link, or "" when the update has no path
    ''' or no row matches. force_direct_link is only ever raised to True here, and only for a match
    ''' outside de-de.
    ''' </summary>
    Public Function Get_LP_Link(update As Package, ByRef force_direct_link As Boolean) As String
        ' Slots 0 to 200 exist, but slot 0 is never filled because the counter is raised before
        ' each store. The table therefore holds at most 200 rows; it now has 146. A row stored
        ' past slot 200 throws IndexOutOfRangeException.
        Dim urls(200) As String
        ' This always holds the index of the last filled slot, and it becomes the row count for
        ' the search loop.
        Dim ctr As Integer = 0
        ' With evaluates update once, so every member read below comes from the same Package. If
        ' update is Nothing, reading .Down_load_path1 throws NullReferenceException before any
        ' slot is filled, and the flag keeps its earlier value. The table is a local array that is
        ' rebuilt on each call, so nothing is kept between calls. The host rewrite further down
        ' changes only this call's copy of a row.
        With update
            ' Only the first download path is read; no other member of the Package is used.
            Dim down_load_link As String = .Down_load_path1
            ' In Visual Basic a Nothing string also compares equal to "", so a missing path ends
            ' here too. The caller gets "" and force_direct_link is left untouched.
            If down_load_link = "" Then
                ' Returning here also guards the key steps that follow. An empty path would give
                ' LastIndexOf -1 and Substring(0) an empty name. Mid would then get length 0 - 5 =
                ' -5 and throw ArgumentException. A Nothing path would throw
                ' NullReferenceException in Substring. The 146 rows are only stored after this
                ' point, so updates without a path never have the table filled.
                Return ""
            End If
            ' This takes the text after the last "/". If there is no "/" at all, LastIndexOf
            ' returns -1, the start becomes 0 and the whole path is used as the name.
            Dim filename As String = down_load_link.Substring(down_load_link.LastIndexOf("/") + 1)
            ' This keeps all but the last five characters and lower-cases the result, so the key
            ' is a leading fragment of the file name rather than the whole name. For example, a
            ' 20-character name gives a 15-character key. A name shorter than five characters
            ' gives Mid a negative length, and it throws ArgumentException. Exactly five
            ' characters gives an empty key, which String.Contains finds in every string, so the
            ' first row would be returned.
            filename = Mid(filename, 1, filename.Length - 5).ToLower
            ' The key is now fixed before any row is stored, so building the table cannot change
            ' it. This first increment takes ctr from 0 to 1, which places ar-sa x64 server in
            ' slot 1. With an empty key the search stops at this slot 1 row. Its link has no de-de
            ' in it, so the flag is raised too.
            ctr += 1
            ' Each language has four rows in this order: x64 server, x64 client, x86 client, arm
            ' client. Languages are listed by their tag in alphabetical order. Every row needs its
            ' own ctr += 1 above it, or it overwrites the slot of the row before.
            urls(ctr) = "http://fg.ds.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-ar-sa-server_fd09c8e6720afe5b81fac6bfe6c7f4f12025b6e5.cab"
            ' This is slot 2, the ar-sa x64 client. A slot number follows from the group layout:
            ' four times the number of languages listed before this one, plus the row's place in
            ' its group. Here that gives 4 × 0 + 2 = 2.
            ctr += 1
            urls(ctr) = "http://fg.ds.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-ar-sa-client_3e7da70d500a9511257a009a6b65ebe2b76af385.cab"
            ' This is slot 3. A key as short as the shared prefix up to "x86" first matches here,
            ' because slots 1 and 2 hold x64 links.
            ctr += 1
            urls(ctr) = "http://fg.ds.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-ar-sa-client_8d67e84dd9afd47df5752f313cbfc9c3584ac3f4.cab"
            ' This is slot 4, the first arm row. A key made only of the shared prefix up to "arm"
            ' stops here, before any other language's arm row.
            ctr += 1
            urls(ctr) = "http://fg.ds.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-arm-ar-sa-client_db04746366b851fe3eadc7beea66bdf07c4767eb.cab"
            ' bg-bg fills slots 5 to 8. For its x86 client the group rule gives 4 × 1 + 3 = 7. An
            ' update whose file name equals that row's file name loses ".cab" and one more
            ' character. The rest is a leading run of the row's name, which Contains finds in slot
            ' 7.
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-bg-bg-server_c1e36d8d193c9c72152e6ac248694488fcb9d4a6.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-bg-bg-client_ae74a5addf8d3c8b1b1df06c5cfbb487fb7ef23a.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-bg-bg-client_c70720347962c06a2e28ed5a97d5614c7d3d9d52.cab"
            ctr += 1
            urls(ctr) = "http://fg.ds.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-arm-bg-bg-client_1c94d104b21f8da2f9aa72ad5284d7a3b89cd3e2.cab"
            ' cs-cz fills slots 9 to 12. Its arm row in slot 12 already starts with the fg.ds
            ' prefix, so the Replace call after a match there leaves the link as stored.
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-cs-cz-server_aff42c3251f22c02e98bde7e9ec8a324c60b3ddb.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-cs-cz-client_a1be48cd0dd10065225c522d09114e1f03cd44e9.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-cs-cz-client_2d5d4c8ce13ed4c88d5429a5c155d109da7d7d93.cab"
            ctr += 1
            urls(ctr) = "http://fg.ds.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-arm-cs-cz-client_857d4d0e7c74fcbbfeccfe6e55f9a8a9bc6d21b2.cab"
            ' da-dk fills slots 13 to 16. It is the last group searched before the de-de rows, so
            ' any key that also occurred in a de-de row would stop here first.
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-da-dk-server_5da39539483673925542f548b21e7fb52e014174.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-da-dk-client_101bc1172a0d3d0678b4840bb03426d64fd63ca4.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-da-dk-client_3888bd782e1a32e3c8e8ed3edf1a49a7bddfd865.cab"
            ctr += 1
            urls(ctr) = "http://fg.ds.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-arm-da-dk-client_a283132b4bc88670bd87276a01cad770897eef57.cab"
            ' de-de fills slots 17 to 20. These are the only four of the 146 slots where a match
            ' returns without the assignment to force_direct_link. The de-de test reads the stored
            ' row, so renaming this tag in the links would change that.
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-de-de-server_eb912480d3a793f44aeaf27de98b873ab36c1c34.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-de-de-client_dee84541b4de632ce0bdea196effa848b08ec585.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-de-de-client_561247380f029040c1574a5ec976e34452060b76.cab"
            ctr += 1
            urls(ctr) = "http://fg.ds.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-arm-de-de-client_cc1eadf9d2031de774c7cb2749856f3ec873dcac.cab"
            ' el-gr fills slots 21 to 24. It is the first group after de-de, so a match anywhere
            ' from slot 21 on raises the flag again.
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-el-gr-server_09ddcf64ce194e8b8f3e02ad99c759714e223f49.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-el-gr-client_b64a8be5f7284260b7725b1c10114be557b6563d.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-el-gr-client_dd7addb825f3785acdb625996d9ee369eb8730b1.cab"
            ctr += 1
            urls(ctr) = "http://fg.ds.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-arm-el-gr-client_183a4e2e21cb0a41403d8fafc25283f0997b4e6f.cab"
            ' en-gb fills slots 25 to 28. Its key carries the whole tag "en-gb". Rows only match
            ' on a substring of the full link, so en-gb and en-us rows stay apart even though both
            ' start with "en-".
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-en-gb-server_84e11663ba9e7c50528d729de56ebb8e232bfaec.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-en-gb-client_4e73cb1a127bfaf20a27c09c58456f5715fd7a39.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-en-gb-client_1e236f8f2b8e24cb5aa4a1f9202ca2fd6225fac5.cab"
            ctr += 1
            urls(ctr) = "http://fg.ds.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-arm-en-gb-client_34b366355e5fc1e7ded892b646eb1fea2ca1e27d.cab"
            ' en-us fills slots 29 to 32. The x64 server link in slot 29 is stored with the fg.v4
            ' prefix. A match there returns it with fg.ds in its place, and force_direct_link is
            ' set to True.
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-en-us-server_f1c5505c26603c0e907dedd5a4b3a0e6511e4c65.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-en-us-client_a7c55879fa34baad8fef641f316488e3b45de9f6.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-en-us-client_d4c1f3ac02803ae50ef89988b685a05f2d0f2479.cab"
            ctr += 1
            urls(ctr) = "http://fg.ds.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-arm-en-us-client_ca5e0f573c2d54b44ce97665ce3aff30715cf362.cab"
            ' es-es fills slots 33 to 36. Here the x64 and x86 rows use the fg.v4 prefix and the
            ' arm row does too. So all four are rewritten on a match before they are returned.
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-es-es-server_3edd3a38938870662e0f91d0766be8be877d747c.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-es-es-client_f6f2d368b8cef9161a1fedc6bde1ed32bb4a353f.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-es-es-client_f80d44c869cec373f5022afc312a07f6d2db7521.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-arm-es-es-client_aa762e95f37384f8e3df47ab5132fa491fb6283a.cab"
            ' et-ee fills slots 37 to 40. The group rule gives 4 × 9 + 1 = 37 for its server row,
            ' because nine languages come before it.
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-et-ee-server_2e154955a1608586ae22bd1561930abbbb35dc3e.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-et-ee-client_337a5c1f9060fc2333c3d95085b7be793bbecbbe.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-et-ee-client_dff80b8516877a4c5419ae167972ccdcd1d25bae.cab"
            ctr += 1
            urls(ctr) = "http://fg.ds.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-arm-et-ee-client_e609c0f85204ad9d9c80681e9bd5862cb6bce8b4.cab"
            ' fi-fi fills slots 41 to 44. A matched row is always returned in full, with its hash
            ' part and ".cab" ending. The five characters dropped from the key affect only the
            ' matching, not the link that is returned.
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-fi-fi-server_79ef22981ee712706119715e09ff6622f92086ae.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-fi-fi-client_432c662f138346d072772f88e51db29bce2c4462.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-fi-fi-client_35e41ff0fa5b3dd81257ef5e0994fecd4d06e7b3.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-arm-fi-fi-client_5fcf3ea8034f42773016bc3b9819e61fcb75f717.cab"
            ' fr-fr fills slots 45 to 48. A file name that differs from one of these rows only in
            ' letter case still matches, because the key is lower-cased before the search.
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-fr-fr-server_f5e444a46e0b557f67a0df7fa28330f594e50ea7.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-fr-fr-client_134770b2c1e1abaab223d584d0de5f3b4d683697.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-fr-fr-client_fe7e43eeef4e946ee4adffb8491463eeb1f3c8cf.cab"
            ctr += 1
            urls(ctr) = "http://fg.ds.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-arm-fr-fr-client_d4cbaeaae5f1566c526795803bb31c7b4b482922.cab"
            ' he-il fills slots 49 to 52. A key matches anywhere in a row, not only at its file
            ' name. So a key made of text that every link shares, such as part of the host, would
            ' stop at slot 1 instead.
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-he-il-server_565b9545fe9bdc7d666c9e2cbd17e88ea9444336.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-he-il-client_7964df925ac57882b016f4dfbb17f748c38dabd6.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-he-il-client_b5c8237e516afd4ebc3fc9c462fa01a3522d9603.cab"
            ctr += 1
            urls(ctr) = "http://fg.ds.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-arm-he-il-client_10b4358afbc1c7ef6750fb124bfdc0da3b5fb78c.cab"
            ' hr-hr fills slots 53 to 56. Its arm row in slot 56 uses the fg.v4 prefix, unlike the
            ' fg.ds arm rows of several other groups, so a match there is rewritten.
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-hr-hr-server_ccd0f466231951a9ea6a5e0de28f5e3819bf1f3c.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-hr-hr-client_4866f636367d09dc94c1b3ec53bd84f5b5c8e93c.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-hr-hr-client_fa7999b04ea16c159cce5026c839bd457e4ec777.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-arm-hr-hr-client_6ea214e254c387179aefa428ccb97218feb8b524.cab"
            ' hu-hu fills slots 57 to 60. Adding or removing a whole group here moves every later
            ' slot by four, but nothing outside this function sees slot numbers.
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-hu-hu-server_15ddb73673102243fb0dbe12b6f08567dd372f9b.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-hu-hu-client_63ddae5a417f51cea18c2a82138eba84428e7428.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-hu-hu-client_2f67f71791980dc06bdcf769c90e27dd0e43601d.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-arm-hu-hu-client_cac4fe087ac65ba144b29a54c27cdb8c3ea2c39e.cab"
            ' it-it fills slots 61 to 64. Its arm row in slot 64 is stored with fg.v4 and comes
            ' back with fg.ds.
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-it-it-server_e0edf468c61132e084181587bcaec296f917b4d0.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-it-it-client_2aada2ee902555c73e3c80f06d8f688ff3f427bc.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-it-it-client_0876c2cdb7339cdb1cf5fbefc65f18d6f4ed9d1a.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-arm-it-it-client_712ab6bc71104c205cd5ff7bc98c61d05cd493dc.cab"
            ' ja-jp fills slots 65 to 68. For its x86 client the group rule gives 4 × 16 + 3 = 67.
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-ja-jp-server_b2eb77d3887eeb847ee2f27128e76ebeda852b26.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-ja-jp-client_015f05b5222e363add36e0588fc491d99b047b01.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-ja-jp-client_bd942470cf4c87e98770e80ae671ae1e9e44d1c2.cab"
            ctr += 1
            urls(ctr) = "http://fg.ds.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-arm-ja-jp-client_2b1a6feecedbd9e208a3bb128554e99ea225b6d2.cab"
            ' ko-kr fills slots 69 to 72. The search reaches these rows only after 68 failed
            ' Contains calls, and it returns on the first hit among them.
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-ko-kr-server_017ced5ebd52766d465948b3513f6fbeed563ae3.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-ko-kr-client_b3762fb18545927d20f34c0751c01ba2b786ca0f.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-ko-kr-client_cedd687f6cfd6a7244a8a646f5b3a871198c9305.cab"
            ctr += 1
            urls(ctr) = "http://fg.ds.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-arm-ko-kr-client_47b791f3c56d66c5d20253eedfa4c9acfefaaef0.cab"
            ' lt-lt fills slots 73 to 76. The key is a leading part of a file name and never
            ' includes the last five characters, so a row is matched by its tag and most of its
            ' hash part.
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-lt-lt-server_2f33f90cbbf4aba0865425d61774fcf69995bd49.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-lt-lt-client_47bab1317a2b345b2e7ef03ced47f02022d55a78.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-lt-lt-client_4f2e2b5f3798aa927fe9225a5acdb4a31c960e05.cab"
            ctr += 1
            urls(ctr) = "http://fg.ds.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-arm-lt-lt-client_4bfc4e0bf0af732598f29a76bdc0c1dc86f25775.cab"
            ' lv-lv fills slots 77 to 80. lv-lv follows lt-lt in alphabetical order, which keeps
            ' the groups in the order by tag that the table uses.
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-lv-lv-server_edaeb0f9906f372ecfd13c4a95f337282d0af98b.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-lv-lv-client_92d44fc2a8c54e44c9265a4f7c3d4d486ec8b4cc.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-lv-lv-client_9c53e75020ed1b8ec437a5466d96f21aec508608.cab"
            ctr += 1
            urls(ctr) = "http://fg.ds.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-arm-lv-lv-client_86101889e1d34ef702ac383d99d38918161129b7.cab"
            ' nb-no fills slots 81 to 84. Its server row takes slot 4 × 20 + 1 = 81.
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-nb-no-server_3339fa185892c8f2b3354677813779c706a18bcf.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-nb-no-client_93f76ff4cdc22f4fa4e25f374ee37d0200076089.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-nb-no-client_d2cb2cbaa11de0d7a4f67a6caf90bfab602b8645.cab"
            ctr += 1
            urls(ctr) = "http://fg.ds.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-arm-nb-no-client_0513e1772356304e8d37303e34c51c9a7da4b34c.cab"
            ' nl-nl fills slots 85 to 88. Rows here follow the same server, x64 client, x86 client
            ' and arm order, so the arm client is slot 88.
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-nl-nl-server_b30994ef72f96a03159d877565aca2060fb2ab3c.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-nl-nl-client_601bf2290f1ed205c82fe5537651bcb151a067a5.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-nl-nl-client_43efa0695a6bc0952ce5022869dc222864214806.cab"
            ctr += 1
            urls(ctr) = "http://fg.ds.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-arm-nl-nl-client_961fefc80223b0009ee3e2b7b97ec1c6c389ab53.cab"
            ' pl-pl fills slots 89 to 92. All four rows use the fg.v4 prefix, so a match in any of
            ' them returns a rewritten link.
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-pl-pl-server_9787760d3b993e08a2842782bdad0fafab8a3862.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-pl-pl-client_4824af56e24fbae186a278014549c85fb93b7218.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-pl-pl-client_dec425abccfe8cd7b98243c16b90fe0fd9214ebc.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-arm-pl-pl-client_daf1733ab70b63a1f286501c179bfac08acb8370.cab"
            ' pt-br fills slots 93 to 96, ahead of pt-pt. A key cut short just after "pt-" would
            ' stop in this group first.
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-pt-br-server_a18983e03f2e862d7bec48e57d772e37ebee9a8b.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-pt-br-client_01cb1a515d99cad911ba81fead439a5a64514a5d.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-pt-br-client_9aa0b02d4af44e95cf7295c4b8785f6e84354320.cab"
            ctr += 1
            urls(ctr) = "http://fg.ds.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-arm-pt-br-client_83104534bbc00c0e7abbb47608dcc7ab1dd6ec88.cab"
            ' pt-pt fills slots 97 to 100. A key holding the full "pt-pt" tag cannot occur in a
            ' pt-br row, so it only matches here.
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-pt-pt-server_8758f13cf7777d5c51152d195a4c39259e9332a8.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-pt-pt-client_e8085482f6aa0d13c4f972035aa7cb6e4812ed04.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-pt-pt-client_d12b518f0cf4226f03b80e93512fbefb54029d3b.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-arm-pt-pt-client_d581ec68497d3f88a399bb893444b0a9d8e3da6f.cab"
            ' ro-ro fills slots 101 to 104. Past this point ctr is above 100, still well inside
            ' the 200 usable slots.
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-ro-ro-server_b596bf49fe6d4764a8dec3892b31bc744aa080f3.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-ro-ro-client_aedbdf1a526c891683fa18be32fa407ebdb52305.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-ro-ro-client_7dc1e96b9a5060b3f4696b41c8c0e3b131c9d03a.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-arm-ro-ro-client_83b203f16fee0e339ef5ec0ceee12f120104f5c8.cab"
            ' ru-ru fills slots 105 to 108. For its arm client the group rule gives 4 × 26 + 4 =
            ' 108.
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-ru-ru-server_66b8418281fe621e005cbafec5790863ef4aa092.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-ru-ru-client_402e43ccf0bedaf01783a6ab43bf9d195dfc94c1.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-ru-ru-client_272ee7c6055fcd61f0ee6d27ade05e9540dc3982.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-arm-ru-ru-client_c4c511f86e5f2a93d52d10c625d267d1d942bc13.cab"
            ' sk-sk fills slots 109 to 112. Its arm row in slot 112 already uses fg.ds and is
            ' returned unchanged.
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-sk-sk-server_90dd50c6f9614ffc712804ea1bb1c9679a42ed23.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-sk-sk-client_de7ae38a3729faae85d9cdb1484c67a2adcd6032.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-sk-sk-client_39b8e9f56b0a974649324b225bde85cfcb61a776.cab"
            ctr += 1
            urls(ctr) = "http://fg.ds.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-arm-sk-sk-client_138eb79f9eee1ca2b55159a335af1f42ca325d64.cab"
            ' sl-si fills slots 113 to 116. The search and the flag test treat it like any other
            ' non-de-de group, so a match sets force_direct_link to True.
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-sl-si-server_57af82a24d1ee533848e1ea04e9525b1a485221d.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-sl-si-client_e695453b23b97827414b8ce769a373aca885a4fe.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-sl-si-client_3fc0f04db15bc58b56a08d4dac64497ee9b3828d.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-arm-sl-si-client_4558a8400bdfa5afff1673eccbfddbf9e0aab033.cab"
            ' sr-latn-rs fills slots 117 to 120. Its tag is longer than the others, but matching
            ' is by substring, so no fixed offset depends on the tag length.
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-sr-latn-rs-server_c3753938690b4f7c5e895e149c10ed06b6df2839.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-sr-latn-rs-client_a9665eb291007f5031e97e7c86c5017402b916f4.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-sr-latn-rs-client_183286f7d80ef48e45df256baf714ab040e24418.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-arm-sr-latn-rs-client_1a9e3647bc64d43cf36a68283a911d10f76beacd.cab"
            ' sv-se fills slots 121 to 124. The server row takes 4 × 30 + 1 = 121.
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-sv-se-server_587ceabcb08760daf547c2fb3bac2b13236ff48c.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-sv-se-client_7dab22f002d69d88c36ba9398461105d2d1d5dca.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-sv-se-client_8e2bf7db607ba24c23068cfa08b718c949b5ffcf.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-arm-sv-se-client_872f20ab267cffdf1fd20f5d78389111da98a25f.cab"
            ' th-th fills slots 125 to 128. A key that ends in the middle of the hash part still
            ' matches here, because Contains accepts any leading part of a row's name.
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-th-th-server_e1a9cd845e49e232505a661d7ccf1bc2f742a5b9.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-th-th-client_679d20e231a08eade0864c72d39234c3253ed1c7.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-th-th-client_5f13359f05cbdf92b11d4566917008fd8fdd5596.cab"
            ctr += 1
            urls(ctr) = "http://fg.ds.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-arm-th-th-client_e8dfed2f6c06635eff0fcd6aeebdb706ed5cd24b.cab"
            ' tr-tr fills slots 129 to 132. Every link in this group is lower case, as the
            ' case-sensitive search needs.
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-tr-tr-server_1f7eaa3041aa897c4075f3d2e126ce4330c055bb.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-tr-tr-client_29a7f18bd7bfa610cf92a887e0bb60a0952d0341.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-tr-tr-client_d68e0513e789377a09969f5764fa96bed2c27e7a.cab"
            ctr += 1
            urls(ctr) = "http://fg.ds.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-arm-tr-tr-client_3c78d67eb845604352ebc7fc4a64632cbee808b3.cab"
            ' uk-ua fills slots 133 to 136. It is the last full four-row group before the Chinese
            ' tags.
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-uk-ua-server_dd8449609de9ef85857f3099ff2a310a3ca9683f.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-uk-ua-client_49dd7a8816a55f6c63a89007d3362360ca0577e6.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-uk-ua-client_633c476dfaaece86127d262f913d9591f02f9c22.cab"
            ctr += 1
            urls(ctr) = "http://fg.ds.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-arm-uk-ua-client_e8971ba6a91159b95bb73d08e4d395613dfbf33d.cab"
            ' zh-cn fills slots 137 to 140. Its x64 server row in slot 137 is stored with fg.v4
            ' and is returned with fg.ds.
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-zh-cn-server_e473f1a419e31e8354f8a3ede91d1e80b80c12c5.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-zh-cn-client_e90502ffad2cd573686a92d9e0fa2c2414633fb4.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-zh-cn-client_2cc63aa264e6d69c72e94d5881e8454dd8743e83.cab"
            ctr += 1
            urls(ctr) = "http://fg.ds.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-arm-zh-cn-client_a491c051f760e01f42133ff76ebe3268b56ffaa4.cab"
            ' zh-hk fills slots 141 to 144, the last group that has a server and an arm row.
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-zh-hk-server_63e62f333ae77bbbbdcab265de51919c63f81392.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-zh-hk-client_69b538d71a82b42131a3d750f98eb2b5a13a1ec7.cab"
            ctr += 1
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-zh-hk-client_5182fc68e7bec7f9741cf7d57a5d42a03e34d67f.cab"
            ctr += 1
            urls(ctr) = "http://fg.ds.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-arm-zh-hk-client_d5fa0fae31f437f42f79309513b77ecc32a23b5e.cab"
            ' This increment moves ctr to 145 for the zh-tw x64 client.
            ctr += 1
            ' This language has only two rows, x64 client and x86 client, so no server or arm
            ' package for it can match.
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/c/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x64-zh-tw-client_2af02ae47bb6bc84c169dc6fc7045b41fe6834b1.cab"
            ' ctr becomes 146 here. Without this step the x86 link would overwrite slot 145, and
            ' the search would stop at 145.
            ctr += 1
            ' Slot 146 is the last row stored. A row added after it needs its own increment before
            ' it. max is taken from ctr, so the search then covers the new row without any other
            ' change.
            urls(ctr) = "http://fg.v4.download.windowsupdate.com/d/msdownload/update/software/updt/2014/11/windows8.1-kb3012997-x86-zh-tw-client_0dee0342fad0e3e1ee00fc6802157b0c69c22b39.cab"

            ' The search must stop at the last filled slot. Slot 0 and every slot above ctr hold
            ' Nothing, and calling Contains on Nothing throws NullReferenceException.
            Dim max As Integer = ctr
            ' With the current table, max is 146. A miss therefore costs 146 Contains calls before
            ' the final return, while a match stops early. The For bound is read once, on entry to
            ' the loop.
            For i As Integer = 1 To max
                ' This is a case-sensitive substring test against the lower-case key. Every table
                ' row is lower case, and must stay so for matches to happen. The first row that
                ' contains the key wins, so if a key can occur inside more than one row,
                ' reordering rows changes which link comes back.
                If urls(i).Contains(filename) Then
                    ' This tests the matched table row, not the update's own link, so all four
                    ' de-de rows leave the flag alone and every other matched row sets it to True.
                    ' Nothing in this function ever sets the flag to False, so the caller has to
                    ' initialise it. Its earlier value survives a de-de match, a miss and an empty
                    ' path.
                    If Not urls(i).Contains("de-de") Then
                        ' force_direct_link is ByRef, so this writes straight into the caller's
                        ' variable. For example, a match in slot 2 leaves it True. A later call
                        ' that matches a de-de row does not set it back, because no branch here
                        ' assigns False.
                        force_direct_link = True
                    End If
                    ' The table mixes the fg.v4 and fg.ds host prefixes, but every match is
                    ' rewritten to fg.ds before it is returned, so callers only ever get fg.ds
                    ' links from here. Rows already on fg.ds pass through unchanged. The rewrite
                    ' happens after the match, so the host never affects which row is chosen.
                    urls(i) = urls(i).Replace("http://fg.v4", "http://fg.ds")
                    ' The function returns on the first hit, so later rows that also contain the
                    ' key are never checked.
                    Return urls(i)
                End If
            Next
            ' No row contains the key. The caller gets "" exactly as for an update with no
            ' download path, and force_direct_link keeps its earlier value.
            Return ""
        End With
    End Function

End Module
