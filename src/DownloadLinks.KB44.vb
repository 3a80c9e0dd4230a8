Partial Module DownloadLinks
    ''' <summary>
    ''' Appends this block of update entries to the shared Direct_Link table. Each entry first
    ''' raises AnzDirectLinks by one and then writes into that slot, so AnzDirectLinks always names
    ''' the last filled slot. The sub writes 124 entries. For example, with AnzDirectLinks at 500 on
    ''' entry, 4457009 lands in slot 501 and 4499182 in slot 624. Direct_Link must already have room
    ''' up to AnzDirectLinks + 124. Otherwise the first write past its upper bound throws
    ''' IndexOutOfRangeException and leaves the table partly filled. Nothing here checks for entries
    ''' already present, so a second call appends all 124 again.
    ''' </summary>
    Public Sub Get_Direct_Links_44()
        '-----------------------------      C8, C81    --------------------------------
        AnzDirectLinks += 1
        ' ver is written as an empty string rather than skipped, so no earlier value survives in
        ' this slot. Only the entries tagged "IE11" further down have a non-empty ver here.
        Direct_Link(AnzDirectLinks).ver = ""
        ' Nr is the kb number without its prefix. In every entry here it matches the kb number
        ' inside each URL and in the trailing comment, so change all of them together.
        Direct_Link(AnzDirectLinks).Nr = 4457009
        ' Each architecture field holds the package whose file name carries that same architecture
        ' (-x64, -x86, -arm). Keep field and file name suffix in step when adding or editing an
        ' entry.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/09/windows8.1-kb4457009-x64_1e44b69785cc812786bd64d47a3fe959a0789f1d.msu"
        ' The two URLs of this entry share one folder path and differ only in the architecture tag
        ' and in the text after the underscore. Nothing in this sub builds that text from Nr. A
        ' new entry therefore has to carry each URL copied whole, because a URL put together from
        ' the kb number alone would not match the published file name.
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/09/windows8.1-kb4457009-x86_4c7a30a54d2f18d4338d00eba6d829d8a84c954d.msu"
        ' An empty arm string means this entry has no ARM URL; only x64 and x86 carry one.
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4457009
        '----------------------------------------------------------------------------
        AnzDirectLinks += 1
        ' The increment above must come before the field writes of every entry. Without it, this
        ' entry would overwrite the previous entry's slot field by field and the count would be
        ' one short.
        Direct_Link(AnzDirectLinks).ver = ""
        ' Every slot number follows from the entry's position. With AnzDirectLinks at 500 on entry
        ' to the sub, 4457015 is the second entry and lands in slot 502, 4457017 in 503 and
        ' 4457026 in 504. Inserting an entry anywhere shifts every later entry one slot up and
        ' raises the room the sub needs by one.
        Direct_Link(AnzDirectLinks).Nr = 4457015
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/09/windows8.1-kb4457015-x64_5a10203e3864b86465bdc5f7d09520f02c7ada00.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/09/windows8.1-kb4457015-x86_78ace952d07a579248aec5f022b2ce646508b483.msu"
        ' All three architectures have a URL here, so arm is a full link like x64 and x86.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/09/windows8.1-kb4457015-arm_9beb60f5aa8d6962cdcec378b095820afb2ad2ed.msu"     ' kb4457015
        '----------------------------------------------------------------------------
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4457017
        ' The three file names of one entry carry the same kb number but different text after each
        ' underscore, so each field is an independent literal. When one architecture's package is
        ' replaced, only that field's string is edited; the slot is the only thing that ties the
        ' three fields together.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/09/windows8.1-kb4457017-x64_ccad8a119cf4ece598ba6d35b051d0247d999f7f.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/09/windows8.1-kb4457017-x86_849dcd3e2efb4670f6e59a1602ccc985cebca6f3.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/09/windows8.1-kb4457017-arm_cc57581127c82b3cb50ae1488b63669e58ccc0ca.msu"     ' kb4457017
        '----------------------------------------------------------------------------
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4457026
        ' The path segment after software reads secu here, where the entries before it read updt.
        ' It exists only inside the literal string and no field records it, so code that wants to
        ' tell such packages apart has to read it out of the URL.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/09/windows8.1-kb4457026-x64_718b5942bd69d2809c5bcca96c2d2f384ef7864e.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/09/windows8.1-kb4457026-x86_e196ffc353647c09c4e88d3df1f29d5e57437d31.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4457026

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4457028
        ' This entry has the same layout as 4457026: two .msu links under the d segment and an
        ' empty arm. Entries further down mix c and d within one entry, so no rule about that
        ' letter can be drawn from this table, and each URL has to be kept exactly as published.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/09/windows8.1-kb4457028-x64_06b82d33cab1fc30c7c58fc7128ba9c6dd937ee4.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/09/windows8.1-kb4457028-x86_9f51ac05761e18015953ca0017ddf4158cf4b98e.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4457028

        ' The dashed lines and month headers are plain comments and group nothing. An entry's
        ' position in the table comes only from the order in which it is appended.
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4457034
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/09/windows8.1-kb4457034-x64_e048a14c3227675202ef18396e4a8ace4e73ccd1.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/09/windows8.1-kb4457034-x86_0d1c5d13bf23180083009dfbd82502b6767833e6.msu"
        ' This ARM file name is in upper case, while the x64 and x86 names are lower case. Any
        ' match of file names against a lower-case kb pattern has to ignore case. The same holds
        ' for several later arm links.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/09/Windows8.1-KB4457034-arm_BCDA32B27813540C47D4D69FA0E79734264D9B2A.msu"          ' kb4457034
        '----------------------------------------------------------------------------
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4457036
        ' This entry has the same shape as 4457034: lower-case x64 and x86 names, and an arm name
        ' whose kb prefix and trailing text are both upper case. 4457146 and 4470622 show a third
        ' pattern, where only the text after the underscore is upper case.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/09/windows8.1-kb4457036-x64_b7e14e14a5365411d31f0789eade9bbc1a9d6d56.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/09/windows8.1-kb4457036-x86_181beb507c75a786561ab2f56f948da8dc495332.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/09/Windows8.1-KB4457036-arm_EAB52ADF206E21F46856170DD241D808004E8441.msu"      ' kb4457036
        '----------------------------------------------------------------------------
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4457045
        ' Entries with an empty arm are appended exactly like full ones and take a slot of their
        ' own. A count of ARM packages therefore cannot be taken from AnzDirectLinks and has to
        ' test each arm field.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/09/windows8.1-kb4457045-x64_3bf25e0eb158fd0a2afc4179e34d356eab936ec1.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/09/windows8.1-kb4457045-x86_2c5574d3eeafe76cb407ec02cd601938f9c4ae66.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4457045

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4457056
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/09/windows8.1-kb4457056-x64_b8840809d4890369cc0002b95ebcd6746466cb7b.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/09/windows8.1-kb4457056-x86_04abbcc751dae38c8a5e67a98b20cd44425d9364.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4457056
        '----------------------------------------------------------------------------
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4457129
        ' Here x64 and x86 sit under the d segment, while arm sits under c. Each URL is stored as
        ' its own literal, so the three fields need not agree on that segment. The language pack
        ' entries further down are the only place where this sub derives one URL field from
        ' another.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/09/windows8.1-kb4457129-x64_fa7dfbcd18cd312fb6dc450fb2ea0dd8e345bdb3.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/09/windows8.1-kb4457129-x86_692d096543a8c09f31009177b8ea29637534b32e.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/09/windows8.1-kb4457129-arm_3c0cff73a9f22ee73f5c9fef446cb57c0b25b235.msu"     ' kb4457129
        '----------------------------------------------------------------------------
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4457133
        ' x64 is under c, while x86 and arm are under d, the reverse of 4457129 just above. This
        ' shows again that the segment varies freely from URL to URL and cannot be filled in from
        ' a neighbouring field.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/09/windows8.1-kb4457133-x64_e278cfb44c5e4f14b8c1c428243f1293052fb81a.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/09/windows8.1-kb4457133-x86_4486fe1b813ee5dbec5ca9cc76b15ed0724c048d.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/09/windows8.1-kb4457133-arm_690cac9242756fa94d8723f63b28523296fa33c0.msu"        ' kb4457133
        '----------------------------------------------------------------------------
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4457143
        ' With the base of 500 this twelfth entry lands in slot 512. x64 sits under c and x86
        ' under d. With arm empty, only these two fields hold a URL for this kb number.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/09/windows8.1-kb4457143-x64_119a0910867f6368fa4f3096411b792729935430.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/09/windows8.1-kb4457143-x86_66939d031dd039c2b674199e946d45999fc6a0f6.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4457143

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4457146
        ' All three links sit under c. The arm file name keeps a lower-case kb prefix but has
        ' upper-case text after the underscore. That is a third casing pattern, beside the fully
        ' lower-case names and the fully upper-case ones of 4457034 and 4457036.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/09/windows8.1-kb4457146-x64_5fb897b1ff5c155e32f9761cc584fcdbcf8929f8.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/09/windows8.1-kb4457146-x86_b726106952544ba32c1a150b573d661958c9973e.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/09/windows8.1-kb4457146-arm_B89737367181D224D832E797764E02E628E810A0.msu"          ' kb4457146
        '----------------------------------------------------------------------------
        AnzDirectLinks += 1
        ' No entry tagged ver = "IE11" in this sub has an ARM URL. Their arm field is either empty
        ' or, for 4483187, the text "no download link".
        Direct_Link(AnzDirectLinks).ver = "IE11"
        ' This IE11 entry's URLs sit in an earlier month folder than those of the entries around
        ' it. It is still appended in kb order, not in folder order. The folder inside a URL has
        ' no bearing on the slot, which comes only from where these lines are written.
        Direct_Link(AnzDirectLinks).Nr = 4457426
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/08/windows8.1-kb4457426-x64_5a29a493d563ced0019fde058f1a5340ad78b0ec.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/08/windows8.1-kb4457426-x86_b2e90b932b07059e475352520ea7662d74baef97.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4457426

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' With the base of 500 this entry is slot 515. It is the first entry whose URLs sit in the
        ' following month folder. Both links are updt under d, and arm is empty.
        Direct_Link(AnzDirectLinks).Nr = 4459935
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/10/windows8.1-kb4459935-x64_bba3433f2d43b5cc8824efd648639e19c08ff449.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/10/windows8.1-kb4459935-x86_c336931ebbdd5aaf19dfaf0415ce88fd211fe6f6.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4459935
        '----------------------------------------------------------------------------
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' This is the first entry in that month folder with an arm link. All three links share the
        ' d segment and the updt category, so they differ from one another only in the
        ' architecture tag and in the text after the underscore.
        Direct_Link(AnzDirectLinks).Nr = 4459941
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/10/windows8.1-kb4459941-x64_8ab76aec3dbb348267a966cd3497d716c6b62397.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/10/windows8.1-kb4459941-x86_123d8b5840bbf78c8acd65afcef1674584ab8200.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/10/windows8.1-kb4459941-arm_3ee888016e9e215c7de139abe6ec619c3691daf5.msu"     ' kb4459941

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' Nr 4459943 follows 4459941 with a gap of two. Gaps between kb numbers carry no meaning
        ' here, since nothing in the sub computes one Nr from another or checks them for
        ' continuity. The language pack numbers further down are the only run without gaps.
        Direct_Link(AnzDirectLinks).Nr = 4459943
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/10/windows8.1-kb4459943-x64_aa38779cac11fc419b7125d78657a387b20bd6c5.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/10/windows8.1-kb4459943-x86_689fdf58f82493f616ba591bdabe7736d83b6d84.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/10/windows8.1-kb4459943-arm_9e08913ac0ba806e7f9ead1b55f93d336cfa3751.msu"        ' kb4459943

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' The category segment here is uprl, a third value beside updt and secu. It appears in
        ' four entries: 4462901, 4468323, 4486459 and 4490128. In each of those four, arm is the
        ' empty string.
        Direct_Link(AnzDirectLinks).Nr = 4462901
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/uprl/2018/10/windows8.1-kb4462901-x64_88ef2e88e9e20753931c9de918e7db24a4386821.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/uprl/2018/10/windows8.1-kb4462901-x86_fefbc3bf69b2056cba19c58584c946f1b87f8e56.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4462901

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' x64 and x86 are under d, and arm is under c. The kb number appears in three URLs, in Nr
        ' and in the trailing comment, so changing the number of this entry means updating five
        ' places in it.
        Direct_Link(AnzDirectLinks).Nr = 4462921
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/10/windows8.1-kb4462921-x64_ac21d4ad649316b496483d21ddd89721cf0814d9.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/10/windows8.1-kb4462921-x86_f0287a7f2ebbdaa73b76251ad23a45c351c0b4b7.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/10/windows8.1-kb4462921-arm_4ccf934722d751a7a82833d66a6f3248b6f5a7ad.msu"         ' kb4462921

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' x64 sits under d, x86 and arm under c, and all three are in the secu category. Because
        ' each URL carries its own segment, none of the three can be checked against the others
        ' for that part of the path.
        Direct_Link(AnzDirectLinks).Nr = 4462926
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/10/windows8.1-kb4462926-x64_74188bb9c592fcd70c5fc644dcf88ac4e77c8fb0.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/10/windows8.1-kb4462926-x86_1261ecfce8294de2574e7c6d7d91ead7f7ccf7a8.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/10/windows8.1-kb4462926-arm_4778e6fdb572f43a4fefae9615be0ca936dfea30.msu"     ' kb4462926

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4462930
        ' With the base of 500 this entry sits in slot 521. Its x64 and x86 fields are ordinary
        ' URLs, so a lookup by Nr 4462930 still finds real links for those two architectures; only
        ' arm holds the marker text.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/10/windows8.1-kb4462930-x64_bbaadf6e2537a54b7b277ab8349dfd1b7aa354c8.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/10/windows8.1-kb4462930-x86_7762ebdf20fb0b1fb64cbc92ddba4582bc3fac0a.msu"
        ' Here the arm field holds the text "no download link" instead of an empty string. A test
        ' for an empty arm value therefore does not treat this entry as lacking an ARM package.
        ' 4483187 uses the same text.
        Direct_Link(AnzDirectLinks).arm = "no download link"

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4462941
        ' x64 is under c and x86 under d, both in the secu category. The trailing kb comment is
        ' ignored at run time, so a mismatch between it and Nr would go unnoticed by the program
        ' and only misleads a reader.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/10/windows8.1-kb4462941-x64_81ecc4a83ebc7cb54ee93dad7c3aacaccb219069.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/10/windows8.1-kb4462941-x86_4914a13537955ddb76580b86f3f5e9e42e59aca4.msu"
        ' Unlike 4462930 just above, this entry uses the empty string for a missing ARM link. Both
        ' forms occur in this table.
        Direct_Link(AnzDirectLinks).arm = "" ' kb4462941
        '----------------------------------------------------------------------------
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = "IE11"
        ' This IE11 entry and the two after it are tagged in ver but otherwise fill the same five
        ' fields as an untagged entry. ver is the only field that sets them apart, so Nr alone
        ' does not tell an IE11 package from any other.
        Direct_Link(AnzDirectLinks).Nr = 4462949
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/09/windows8.1-kb4462949-x64_c38dec7a0fc5a8973c4f4c47493dcee927924d1f.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/09/windows8.1-kb4462949-x86_ba76caf636d117043c449a661de8d4a867734dab.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4462949
        '----------------------------------------------------------------------------
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = "IE11"
        ' Its category segment is updt, while the IE11 entries on either side are secu. 4491113
        ' further down is the only other IE11 entry with updt. No field records the category, so
        ' IE11 entries cannot be grouped by it without parsing the URL.
        Direct_Link(AnzDirectLinks).Nr = 4463376
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/09/windows8.1-kb4463376-x64_ef807c5fcce2510d2c31c45c519e3d3715cb5159.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/09/windows8.1-kb4463376-x86_029aa4c161889fb4cbdc2e7a2763f01e21a97080.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4463376

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = "IE11"
        ' This is the last of three IE11 entries in a row, with x64 under d and x86 under c. With
        ' the base of 500 the three occupy slots 523 to 525.
        Direct_Link(AnzDirectLinks).Nr = 4466536
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/10/windows8.1-kb4466536-x64_4a888ca79a1568bcfeba556e93d8fb9b26842953.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/10/windows8.1-kb4466536-x86_f8101dca4bbc15df9ec7bb8fc1dd7900d7ccf1de.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4466536
        '----------------------------------------------------------------------------
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' All three links here are updt under c, the same segment in every field. That is not the
        ' rule elsewhere in the table, so it cannot serve as a template for the segment of other
        ' entries.
        Direct_Link(AnzDirectLinks).Nr = 4467087
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/11/windows8.1-kb4467087-x64_b58dfe27ef4c396acc486c0879bb82453232bf91.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/11/windows8.1-kb4467087-x86_5e812d56f2736326f1e71e00447a83cd61d1addf.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/11/windows8.1-kb4467087-arm_61e01fbac4629cc0aa20eb3ffc1421b0dc9be7a5.msu"          ' kb4467087
        '----------------------------------------------------------------------------
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 4467694, 4467695 and 4467697 follow one another with small gaps, and each carries all
        ' three architectures. The first is secu, the second updt and the third secu again, so the
        ' category does not follow Nr.
        Direct_Link(AnzDirectLinks).Nr = 4467694
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/11/windows8.1-kb4467694-x64_1fc14cd9fd0489992500d5f58ffad367b8aed276.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/11/windows8.1-kb4467694-x86_59f2c1035fa7c6f6e0d20748383f9ed1a633ce3f.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/11/windows8.1-kb4467694-arm_854b9f7a6a38cc315d32e43da2bc46082ad934a7.msu"          ' kb4467694

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' x64 is under c, and x86 and arm are under d. With the base of 500 the three full entries
        ' 4467694, 4467695 and 4467697 take slots 527 to 529.
        Direct_Link(AnzDirectLinks).Nr = 4467695
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/11/windows8.1-kb4467695-x64_0dccec9bf1f33fc2b6b1b140ce0890adcb1cb7a6.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/11/windows8.1-kb4467695-x86_fae9392c18a1a491f443655edc6d73586bab3038.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/11/windows8.1-kb4467695-arm_abf1f582ba026de0a0fd73292c3e78d81c6ecb24.msu"         ' kb4467695

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' The x64 link sits in a later month folder than the x86 and arm links of the same entry.
        ' Each folder is taken as it stands. Code that sorted or filtered the table by the folder
        ' in a URL would split this one entry across two groups.
        Direct_Link(AnzDirectLinks).Nr = 4467697
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/11/windows8.1-kb4467697-x64_f588e695da8b44efda3fb0201aff8f0b0cfcf5bc.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/10/windows8.1-kb4467697-x86_d99f6a6c6af3383d78c13cb53af4fe74a1fcffe8.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/10/windows8.1-kb4467697-arm_cffe7f27e947442104c82078a9fd6bcf149bebd5.msu"          ' kb4467697

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' The month folder in x64 and x86 is the earlier one again, although Nr is higher than
        ' 4467697. The sub never compares folders with Nr, so such crossings change nothing in how
        ' the entry is stored.
        Direct_Link(AnzDirectLinks).Nr = 4467703
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/10/windows8.1-kb4467703-x64_61a1985243fe783a4095916160736a5cf8811a88.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/10/windows8.1-kb4467703-x86_51fcc75339265f9fafb0c680c7d2e62978cee2db.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4467703
        '----------------------------------------------------------------------------

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' This is an uprl entry with arm empty. Its trailing comment puts extra spaces before the
        ' kb number. Text after the apostrophe is a plain comment and has no effect on the stored
        ' values.
        Direct_Link(AnzDirectLinks).Nr = 4468323
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/uprl/2018/11/windows8.1-kb4468323-x64_7b530ecbcde50f2af894baf9a79102945ffdc4b7.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/uprl/2018/11/windows8.1-kb4468323-x86_a7ef87d877d2e20e7f80029c14ae3320abfa5fda.msu"
        Direct_Link(AnzDirectLinks).arm = ""       '  kb4468323

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = "IE11"
        ' This IE11 entry has both links in the secu category under c. With the base of 500 it
        ' sits in slot 532, between the uprl entry 4468323 and 4470491.
        Direct_Link(AnzDirectLinks).Nr = 4470199
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/11/windows8.1-kb4470199-x64_8e126ba175c7d291f08b82b59e5a135ca7103e97.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/11/windows8.1-kb4470199-x86_f34ec731b5ac143d576ee3d6fcf5cb194274db81.msu"
        Direct_Link(AnzDirectLinks).arm = ""            ' kb4470199
        '----------------------------------------------------------------------------
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' This starts a run of secu entries, 4470491 to 4471331, with no separator lines between
        ' them. Within the run arm is filled only for 4470622, 4470639, 4471320 and 4471331. The
        ' other five entries keep the empty string.
        Direct_Link(AnzDirectLinks).Nr = 4470491
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/12/windows8.1-kb4470491-x64_59516c1b07b4c9cae2b38943d96375315c13b9ce.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/12/windows8.1-kb4470491-x86_295e7f6b3cdaf88cd4de7eaff2a198f52dd4f6f4.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4470491

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' Both links sit under d. With an empty arm, this entry looks like 4470491 apart from Nr
        ' and the text after each underscore, so copying one as a template means replacing every
        ' URL whole.
        Direct_Link(AnzDirectLinks).Nr = 4470499
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/12/windows8.1-kb4470499-x64_79650f1a6a9772e20e7d5867707576c994a6d36f.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/12/windows8.1-kb4470499-x86_39d6b02196096dd235202f0e7dc9cf9c4276d75d.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4470499

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' Both links are under d and arm is empty. With the base of 500 this entry is slot 535.
        ' Nothing in the sub refers to a slot by number, so the value matters only to code that
        ' reads the table afterwards.
        Direct_Link(AnzDirectLinks).Nr = 4470602
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/12/windows8.1-kb4470602-x64_654816ac517f5ff12686d4b5a5a16efae8aac31f.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/12/windows8.1-kb4470602-x86_bab64bd4a87dbfae37c89cb6a0ad0bee15268359.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4470602

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' x86 is under c and the other two under d. The arm name keeps a lower-case kb prefix with
        ' upper-case text after the underscore, the same casing as 4457146.
        Direct_Link(AnzDirectLinks).Nr = 4470622
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/12/windows8.1-kb4470622-x64_55a795981850becf41c7ff6d585cdcfbbfab2d2f.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/12/windows8.1-kb4470622-x86_da79300064b18fbfacdf717a1c3ca3d5c27226cb.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/12/windows8.1-kb4470622-arm_C7BFCAB5C1155E6566E25E0006747409DEF230C0.msu"         ' kb4470622

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' x64 is under d, x86 under c, and arm is empty. Each URL is entered independently, so the
        ' segment pattern of one entry says nothing about the next.
        Direct_Link(AnzDirectLinks).Nr = 4470630
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/12/windows8.1-kb4470630-x64_ddf411bcafb92dd50ff8dc2b90701c61d880115e.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/12/windows8.1-kb4470630-x86_51d01762e649ee5a2519b34cb0b3df5cf0d5b837.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4470630

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' The arm file name here is fully upper case, in its kb prefix and in the text after the
        ' underscore, like 4457034, while x64 and x86 stay lower case.
        Direct_Link(AnzDirectLinks).Nr = 4470639
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/12/windows8.1-kb4470639-x64_ffaf254e72977ce9c4195008bd62751a9fc9f78c.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/12/windows8.1-kb4470639-x86_3911cd88dfdb54c3be927735f95e3ddc8e60e781.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/12/Windows8.1-KB4470639-arm_83D0B99FC6929F36DFC4A2E9610BA1C4A7B79744.msu"          ' kb4470639

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' Nr is higher than 4470639, but all three URLs sit in the earlier month folder. Nr order
        ' and folder order disagree here, which changes nothing in how the entry is stored, since
        ' the sub reads neither.
        Direct_Link(AnzDirectLinks).Nr = 4471320
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/11/windows8.1-kb4471320-x64_8b2a4e2e542d3bf5e0e6150020676c288fc43dac.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/11/windows8.1-kb4471320-x86_59a247061f29dbb8859cd4c8d3e3ecee0ccf1d31.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/11/windows8.1-kb4471320-arm_ad0ae36f5054e91ae2a30e17362d9e67517ec8e5.msu"          ' kb4471320

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' Both links are under d and in the same earlier month folder as 4471320, and arm is
        ' empty. It is the only entry between two entries that carry arm links.
        Direct_Link(AnzDirectLinks).Nr = 4471322
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/11/windows8.1-kb4471322-x64_ab60b543993455e6e7eec97df4aeef49f27f06ac.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/11/windows8.1-kb4471322-x86_1fb2a8f83a0cab8c8149c91df61c66582649016d.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4471322

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' x64 is under c, x86 and arm under d, and the arm name is fully upper case. With the base
        ' of 500 this is slot 541, and 4477029 after it is slot 542.
        Direct_Link(AnzDirectLinks).Nr = 4471331
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/12/windows8.1-kb4471331-x64_9cde17312f6c348894fda55da76741d5a4ee4805.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/12/windows8.1-kb4471331-x86_f83b59b9f3d5fbfcceab60ce82d3addb0d6af874.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/12/Windows8.1-KB4471331-arm_921A37980BF58F327B326AFE49A2C7D949393CAE.msu"         ' kb4471331
        '----------------------------------------------------------------------------
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' All three architectures are present, with x64 and x86 under c and arm under d. The part
        ' 2 comment after this entry does not end anything: every later entry is appended by the
        ' same call of this sub, in the same run of increments.
        Direct_Link(AnzDirectLinks).Nr = 4477029
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/11/windows8.1-kb4477029-x64_1493b676ecd959642e14d63f0d1663b0ae9899b1.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/11/windows8.1-kb4477029-x86_3584f74326956edfdf9593b37cd969da82f554f5.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/11/windows8.1-kb4477029-arm_63b25852f54904b490fd393e212e82b80eb88e3a.msu"           ' kb4477029

        'next Update part 2

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' This entry sits between the part 2 comment and the month banner. Banners are only
        ' comments, so it belongs to the table exactly like the entries after it. x64 and arm are
        ' under c, x86 under d.
        Direct_Link(AnzDirectLinks).Nr = 4480054
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/01/windows8.1-kb4480054-x64_106490f184a86a302a88d80b902abda4288bd724.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/01/windows8.1-kb4480054-x86_97af28d983f514aef7f3a7258106604fd3992b63.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/01/windows8.1-kb4480054-arm_e18fb0a9eeea2a8ccaca620b25e40be6a0063014.msu"         ' kb4480054
        '===============================================================================================================================
        '		full - january - 2019
        '==============================================================================================================================

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' The trailing comment starts with SysAu before the kb number. Like all trailing text it
        ' is never read, so the stored entry is of the same kind as its neighbours. Its arm file
        ' name is fully upper case.
        Direct_Link(AnzDirectLinks).Nr = 4480057
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/01/windows8.1-kb4480057-x64_62c3c615fe4091083018fda2d6243c4bf8ba1904.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/01/windows8.1-kb4480057-x86_77cec9f1e8c64ea6d7f53d6fbf5a4b7246a85012.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/01/Windows8.1-KB4480057-arm_92DDF3A11F44CCDBDE91AC0322641E768B6B9427.msu"    ' SysAu: kb4480057

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' This starts four entries, 4480064 to 4480086, whose x64 links are all under c and whose
        ' arm is empty. Each of them still sets ver, Nr and all three link fields, so no value
        ' carries over from the slot's earlier contents.
        Direct_Link(AnzDirectLinks).Nr = 4480064
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/01/windows8.1-kb4480064-x64_4b301e278213dd0eb24ee2aedb468cf1cc412661.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/01/windows8.1-kb4480064-x86_ab9e5f2c36a2ba06545917b8c41116833ba52a16.msu"
        Direct_Link(AnzDirectLinks).arm = ""        ' kb4480064

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4480071
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/01/windows8.1-kb4480071-x64_b8f3ce97a470dbecbb754544043d3bda1ee771b9.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/01/windows8.1-kb4480071-x86_b2e2adf09b06d202cb558c1b7329fa75a3876521.msu"
        Direct_Link(AnzDirectLinks).arm = ""        ' kb4480071

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' With the base of 500 this is slot 547. 4480071 before it is slot 546 and 4480086 after
        ' it is slot 548.
        Direct_Link(AnzDirectLinks).Nr = 4480074
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/01/windows8.1-kb4480074-x64_4006bce8186d347c6ef045cbf15294b7d3d6d896.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/01/windows8.1-kb4480074-x86_8ae589530034e419e30c2443da3f75424e3aa24e.msu"
        Direct_Link(AnzDirectLinks).arm = ""        ' kb4480074

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4480086
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/01/windows8.1-kb4480086-x64_977b2fe56fc2ee8d04d7d313dea0dad944449479.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/01/windows8.1-kb4480086-x86_8add0029eda627f700b2c20e386c28be9610ec05.msu"
        Direct_Link(AnzDirectLinks).arm = ""        ' kb4480086

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' All three links are updt under d. The month banner after this entry repeats the one
        ' before 4480057, and neither affects the table.
        Direct_Link(AnzDirectLinks).Nr = 4480095
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2019/01/windows8.1-kb4480095-x64_1c0b5e3e61ae0291223cd1a4a712c28ffcd27c58.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2019/01/windows8.1-kb4480095-x86_e1ca0e4a46e3f0efdb8969cab40a3cc48f2a4c60.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2019/01/windows8.1-kb4480095-arm_b2329b15d8ad4452668e1eb4c77da9759ad2af7a.msu"       ' kb4480095
        '===============================================================================================================================
        '		full - January - 2019
        '==============================================================================================================================

        'The following update will be provided to all clients through automatic updating. 
        'If there is a specific need, it is also available as a standalone offline update package.

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' The note above this entry is a plain comment. No field records it, and the entry is
        ' stored the same way as its neighbours. All three links are secu under c.
        Direct_Link(AnzDirectLinks).Nr = 4480963
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/12/windows8.1-kb4480963-x64_e603973094e2c31c82847884396d1f0f2a30cdaf.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/12/windows8.1-kb4480963-x86_0d6b9b864f6eb297739da589a9a52e1ee900b8cd.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/12/windows8.1-kb4480963-arm_41bfd85688bed6a7b9553b9c543886ccca1e67d3.msu"          ' kb4480963

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' x64 and x86 are under d, and arm is empty. 4480963, 4480964 and 4480965 run without gaps
        ' but are independent entries with their own URLs. The third is tagged IE11 and the first
        ' two are not.
        Direct_Link(AnzDirectLinks).Nr = 4480964
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/12/windows8.1-kb4480964-x64_8a3797170121c661ab056fe86b1e5341e3be1807.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/12/windows8.1-kb4480964-x86_c947367ac94aa4e391182ad4a537cd58ac90e896.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4480964

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = "IE11"
        ' With the base of 500 this IE11 entry is slot 552, inside a run of untagged entries. Only
        ' its ver field sets it apart from them.
        Direct_Link(AnzDirectLinks).Nr = 4480965
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/12/windows8.1-kb4480965-x64_89b70f540e93c40f04067d3e3a660d373e349f31.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/12/windows8.1-kb4480965-x86_0dcc4221ad5997af24c42ab32eda917ae1ff42b8.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4480965

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' Both links and arm are updt under d. Nr jumps from 4480965 to 4480969, and the sub
        ' accepts any gap, since it never checks the numbers for continuity or duplicates.
        Direct_Link(AnzDirectLinks).Nr = 4480969
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2019/01/windows8.1-kb4480969-x64_1ff5bb323be4313cc8284c400b166f843d02c201.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2019/01/windows8.1-kb4480969-x86_aaf93cc92d9ebd3fda84bfe893d81bd87d75a94b.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2019/01/windows8.1-kb4480969-arm_106b8404922a9b50bdece61dc411556f706c28d1.msu"           ' kb4480969

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' x64 is under d, and x86 and arm under c. With the base of 500, 4480979 is slot 554, and
        ' 4483187 right after it is slot 555.
        Direct_Link(AnzDirectLinks).Nr = 4480979
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/01/windows8.1-kb4480979-x64_f4abb904b55db12ea6ebe76a7a3d3f491435008c.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/01/windows8.1-kb4480979-x86_f4e7a2f2038c9703898f50ee4e49ea3c18679b84.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/01/windows8.1-kb4480979-arm_61f6d7012bd8c206f7d5fb953a6aa8f587ce2084.msu"          ' kb4480979
        '==============================================================================================================================
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = "IE11"
        Direct_Link(AnzDirectLinks).Nr = 4483187
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/12/windows8.1-kb4483187-x64_0d12c5bd8526b4034020e6d297668fd472dfff9c.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/12/windows8.1-kb4483187-x86_d656e3f74d87aec03c72aef6ac39e4d4ee9e60bc.msu"
        ' This is the same marker text as for 4462930: the field is non-empty but holds no URL. A
        ' check that only tests arm for being non-empty would take it as a link.
        Direct_Link(AnzDirectLinks).arm = "no download link"      ' kb4483187
        '----------------------------------------------------------------------------

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' All three links are secu under c. From here to 4483484 the entries sit in the same month
        ' folder, and arm is filled only for this entry and 4483453.
        Direct_Link(AnzDirectLinks).Nr = 4483450
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/02/windows8.1-kb4483450-x64_ba644d122862db9e2e6012e54cef4e1659a1e5fc.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/02/windows8.1-kb4483450-x86_667ac8e64a198f901e565de3ccac3ffd33570983.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/02/windows8.1-kb4483450-arm_299d22164af386f99f7dba65ee5b93bd1a6fed44.msu"     ' kb4483450

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' The trailing comment adds ROLLUP, only, but no field stores that remark, so code reading
        ' the table cannot learn it from the entry. The arm name is fully upper case, and all
        ' three links are under c.
        Direct_Link(AnzDirectLinks).Nr = 4483453
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/02/windows8.1-kb4483453-x64_22610d553f2ee8831563289252c05d9135a79093.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/02/windows8.1-kb4483453-x86_19166073a48ee2bd047646af33d3f2d8185d70ed.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/02/Windows8.1-KB4483453-arm_86FB95241938CB74FD5E6F1EB7C0958A4BC04956.msu"     ' kb4483453 ROLLUP, only

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' Both links are under c, and arm is empty. This starts four entries in a row, 4483459 to
        ' 4483484, each with an empty arm.
        Direct_Link(AnzDirectLinks).Nr = 4483459
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/02/windows8.1-kb4483459-x64_e56635f1ef3b838307d6baccb927a112051c27a4.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/02/windows8.1-kb4483459-x86_f1f029f670ec49b034976040f2f1600a7ac2691c.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4483459

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4483469
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/02/windows8.1-kb4483469-x64_157321157612b45546b586b7bd75b1deaaee6b1d.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/02/windows8.1-kb4483469-x86_5c70cf2802f7bea4c2d7b1a10827daf73afa3203.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4483469

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' This entry and its two neighbours 4483469 and 4483484 have both links under d, unlike
        ' the c of the three entries before them. Each is filled independently of the others.
        Direct_Link(AnzDirectLinks).Nr = 4483472
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/02/windows8.1-kb4483472-x64_f643e558c853d77372486646cc333d44e19cbf6b.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/02/windows8.1-kb4483472-x86_34bedce348f3b28fe32092cf945af1020b491027.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4483472

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4483484
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/02/windows8.1-kb4483484-x64_e9a7bcbc9f7011e45a8461a3eee353f3d8fd4c0d.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/02/windows8.1-kb4483484-x86_def3f76a782382630d39b282ba66f2531bc2f873.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4483484

        'March 

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' The month comment above marks nothing in the data. This is an uprl entry with both links
        ' under c and an empty arm. It is one of the last two entries before the 4486105 group
        ' breaks the ascending order.
        Direct_Link(AnzDirectLinks).Nr = 4486459
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/uprl/2019/02/windows8.1-kb4486459-x64_75af7edd56133850e72c61b69669b77551d932e7.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/uprl/2019/02/windows8.1-kb4486459-x86_5faa470ab9bd35424f33d2e2116d5860eda0348a.msu"
        Direct_Link(AnzDirectLinks).arm = ""        ' kb4486459

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = "IE11"
        ' This IE11 entry has x64 under d and x86 under c. The first 4486105 entry is appended
        ' right after it, so it has the higher Nr but the lower slot: 563 against 564 with the
        ' base of 500.
        Direct_Link(AnzDirectLinks).Nr = 4486474
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/01/windows8.1-kb4486474-x64_4a636e782baa208c5c6da349f45ff5ebeac9cf3a.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/01/windows8.1-kb4486474-x86_33396d33bfefbb88f15ea6de421fbaac02158311.msu"
        Direct_Link(AnzDirectLinks).arm = ""        ' kb4486474

        'C8.1 .NET    4.8 framework    cab orginal Name: windows8.1-kb4486105-x86.cab
        AnzDirectLinks += 1
        ' This is the first of three entries for 4486105. From here on Nr is not unique: only
        ' VersionText and revision tell the three apart, so a lookup by Nr alone finds more than
        ' one entry. Nr is also not in ascending order at this point, since 4486105 to 4486128 are
        ' appended after 4486474.
        Direct_Link(AnzDirectLinks).ver = ""
        ' cab is not written for this entry, unlike the r2 and r3 entries. Its cab field therefore
        ' keeps whatever value the slot already held when the sub ran.
        Direct_Link(AnzDirectLinks).Nr = 4486105
        ' In this sub, VersionText is set only on the 4486105 entries: 6.3.1.2825 here, 6.3.1.2992
        ' for r2 and 6.3.1.3179 for r3.
        Direct_Link(AnzDirectLinks).VersionText = "6.3.1.2825"
        ' Unlike the language packs below, x64 and x86 here point to two separate .cab files, and
        ' only arm is an .msu.
        Direct_Link(AnzDirectLinks).x64 = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/16d6d38c2ca9586b5e211b5e85d4518a/windows8.1-kb4486105-x64.cab"
        ' x86 is a .cab under the same path prefix as x64; only the segment before the file name
        ' differs. These links use https, while the earlier links use http, so both schemes occur
        ' in the table.
        Direct_Link(AnzDirectLinks).x86 = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/f0fe62c7cc3b4e4b6b0c682313d85323/windows8.1-kb4486105-x86.cab"
        ' The arm file name carries only the kb number and the arm tag, with no text after an
        ' underscore. This differs from the packages on the update download host, whose names all
        ' carry such text.
        Direct_Link(AnzDirectLinks).arm = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/9ab533fa87b55acca5fd2f47cc0834e8/windows8.1-kb4486105-arm.msu"
        ' Only this first 4486105 entry sets allways_use_this_link. The r2 and r3 entries, and
        ' every other entry in this sub, leave it untouched.
        Direct_Link(AnzDirectLinks).allways_use_this_link = True

        '8.1
        AnzDirectLinks += 1
        ' This is the second 4486105 entry. It keeps the split of the first one: .cab for x64 and
        ' x86, .msu for arm.
        Direct_Link(AnzDirectLinks).ver = ""
        ' With the base of 500 this is slot 565, between the first 4486105 entry in 564 and r3 in
        ' 566. A search through the slots in order that stops at the first match on Nr 4486105
        ' reaches the entry without a revision first.
        Direct_Link(AnzDirectLinks).Nr = 4486105
        ' The three VersionText strings have equal length, so plain string comparison ranks
        ' 6.3.1.2825 below 6.3.1.2992 below 6.3.1.3179, the same order a numeric comparison of the
        ' last part gives.
        Direct_Link(AnzDirectLinks).VersionText = "6.3.1.2992"
        ' revision is written only for r2 and r3. The first 4486105 entry sets none, so apart from
        ' VersionText, the missing revision is what marks it.
        Direct_Link(AnzDirectLinks).revision = "r2"
        ' The r2 links move to the update download host and the ftpk category. x64 and x86 are
        ' .cab files with text after the underscore, while arm is .msu. x64 and arm sit under d,
        ' and x86 under c.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2019/08/windows8.1-kb4486105-x64_0902f46d40e0c3fe4d61a846372dc26427fcc660.cab"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/ftpk/2019/08/windows8.1-kb4486105-x86_87af0080eef8627c33a8d327f46c0b097abad8cb.cab"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2019/08/windows8.1-kb4486105-arm_e7d5fa4524416969962dd82b4212de8b36f47026.msu"

        ' If(Foundation_is_arm, False, True) is the same as Not Foundation_is_arm. It is read
        ' once, when this line runs, so Foundation_is_arm must be set before this sub is called;
        ' changing it later does not update the stored flag. On an ARM machine the value is False,
        ' matching the .msu arm link. On x86 or x64 it is True, matching the .cab links of this
        ' entry.
        Direct_Link(AnzDirectLinks).cab = If(Foundation_is_arm, False, True)

        ' This is the third 4486105 entry, revision "r3". All three of its links are .msu files.
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' With the base of 500, r3 is slot 566, the last of the three 4486105 entries. The first
        ' language pack follows in slot 567.
        Direct_Link(AnzDirectLinks).Nr = 4486105
        ' 6.3.1.3179 is the highest of the three VersionText values, by string and by number
        ' alike.
        Direct_Link(AnzDirectLinks).VersionText = "6.3.1.3179"
        Direct_Link(AnzDirectLinks).revision = "r3"

        '  https://www.microsoft.com/en-us/download/confirmation.aspx?id=100488

        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2019/12/windows8.1-kb4486105-x64_1cba02a8aec5034da82cb2dca744648bc4a4eaef.msu"
        ' x64 and x86 are under d in the same month folder, while arm sits under c in a later
        ' folder. Only the literal strings record this, and no field of the entry holds a date.
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2019/12/windows8.1-kb4486105-x86_67476f577630df0d7231edbb5d239dd25ecbf6d2.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/ftpk/2020/01/windows8.1-kb4486105-arm_1db142f91643fc8d721063b73c01c52c67f5f2ac.msu"

        ' Every link of r3 is an .msu, so cab is a plain False here and does not depend on
        ' Foundation_is_arm.
        Direct_Link(AnzDirectLinks).cab = False

        ' The language pack entries 4486106 to 4486128 follow, one Nr per language. The
        ' three-letter code before .exe in the x64 file name is the only part of that name that
        ' differs between them.
        AnzDirectLinks += 1
        ' These entries set Nr before ver, the reverse of the others. The two fields are
        ' independent, so the order of these two lines does not matter.
        Direct_Link(AnzDirectLinks).Nr = 4486106
        Direct_Link(AnzDirectLinks).ver = ""
        ' The x64 URL sits under the same path prefix as the first 4486105 entry. Besides the
        ' language code, only the path segment before the file name changes from pack to pack.
        Direct_Link(AnzDirectLinks).x64 = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/26064ac7e45aa4f47d6860b56411611a/ndp48-x86-x64-allos-ara.exe"
        ' x86 is copied from x64 because a single ndp48-x86-x64 installer serves both
        ' architectures. This line must stay after the x64 assignment. Moved above it, it would
        ' copy whatever x64 the slot held before.
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        ' ARM gets its own .msu per language, with the kb number in the name, instead of the
        ' shared .exe used for x86 and x64.
        Direct_Link(AnzDirectLinks).arm = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/6693f8e14cc6152b9abe16d93a0c510b/windows8.1-kb4486106-arm.msu"
        ' This is the same flag as on the r2 entry: True on x86 and x64, False on ARM. It is fixed
        ' to the value Foundation_is_arm has when this sub runs.
        Direct_Link(AnzDirectLinks).cab = If(Foundation_is_arm, False, True)

        ' From here to 4486128 each block repeats the layout of 4486106: Nr, ver, x64, x86 copied
        ' from x64, a per-language arm .msu, and cab. Adding a language means copying a whole
        ' block, and Direct_Link then needs room for one more slot.
        AnzDirectLinks += 1
        ' With the base of 500 this is slot 568. Each pack lands in slot 567 + (Nr − 4486106), so
        ' 4486107 gives 568 and 4486128 gives 589.
        Direct_Link(AnzDirectLinks).Nr = 4486107
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/00751a26db33223ca3f9a8b20a7be95c/ndp48-x86-x64-allos-chs.exe"
        ' After this line x86 and x64 hold the same string. Reassigning x64 later in the sub would
        ' not change x86, because the assignment takes the value x64 has at this moment.
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        ' The arm file name carries this pack's own kb number, which keeps it in step with Nr. The
        ' x64 name carries no kb number at all, only the language code.
        Direct_Link(AnzDirectLinks).arm = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/50dd6781381e2ccf530f79fda59c4320/windows8.1-kb4486107-arm.msu"
        Direct_Link(AnzDirectLinks).cab = If(Foundation_is_arm, False, True)

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 4486108
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/7676d67ad615dcfd9a649eaed5645a05/ndp48-x86-x64-allos-cht.exe"
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/80f9f3e47052c8657069e605eb8b11c8/windows8.1-kb4486108-arm.msu"
        Direct_Link(AnzDirectLinks).cab = If(Foundation_is_arm, False, True)

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 4486109
        Direct_Link(AnzDirectLinks).ver = ""
        ' With the base of 500 this pack is slot 570, the fourth of the 23 language packs.
        Direct_Link(AnzDirectLinks).x64 = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/7106c4c18b27315687c26caceeea3543/ndp48-x86-x64-allos-csy.exe"
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/a9cc4b1bde441fb0fd24a390fe8b2131/windows8.1-kb4486109-arm.msu"
        Direct_Link(AnzDirectLinks).cab = If(Foundation_is_arm, False, True)

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 4486110
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/605b0279eec53f378dab97cdc368cfb9/ndp48-x86-x64-allos-dan.exe"
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/535d262175c66301490340110785a744/windows8.1-kb4486110-arm.msu"
        Direct_Link(AnzDirectLinks).cab = If(Foundation_is_arm, False, True)

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 4486111
        Direct_Link(AnzDirectLinks).ver = ""
        ' The language packs leave VersionText and revision unwritten, so separating entries by
        ' revision does not apply to them. Each of their Nr values occurs only once in the table.
        Direct_Link(AnzDirectLinks).x64 = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/65592cace88fcfb3e14a5c4a54833794/ndp48-x86-x64-allos-deu.exe"
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/b09948003ec3f3d3b1b4e8a6908b116d/windows8.1-kb4486111-arm.msu"
        Direct_Link(AnzDirectLinks).cab = If(Foundation_is_arm, False, True)

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 4486112
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/ec3f8c7989b67342d7507bd8d6a71ada/ndp48-x86-x64-allos-ell.exe"
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/124b0e336347a75a05223ac0a93b79f3/windows8.1-kb4486112-arm.msu"
        Direct_Link(AnzDirectLinks).cab = If(Foundation_is_arm, False, True)

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 4486113
        Direct_Link(AnzDirectLinks).ver = ""
        ' The path segment before the file name differs between x64 and arm even within one pack.
        ' Neither URL can be derived from the other, and both have to be copied from the published
        ' list.
        Direct_Link(AnzDirectLinks).x64 = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/fcd16fc8c8c9da914cfee0e50a6fc468/ndp48-x86-x64-allos-esn.exe"
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/6afb00c00caca766a9ef22f0313acd35/windows8.1-kb4486113-arm.msu"
        Direct_Link(AnzDirectLinks).cab = If(Foundation_is_arm, False, True)

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 4486114
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/99312b14271fce7ac35c6b0d5da0c440/ndp48-x86-x64-allos-fin.exe"
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/17e469846210600a31e01c83bcfca1e1/windows8.1-kb4486114-arm.msu"
        Direct_Link(AnzDirectLinks).cab = If(Foundation_is_arm, False, True)

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 4486115
        Direct_Link(AnzDirectLinks).ver = ""
        ' With the base of 500 this is slot 576, the tenth language pack.
        Direct_Link(AnzDirectLinks).x64 = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/4806c4e6dc10643278ac0b8a7d7d6b28/ndp48-x86-x64-allos-fra.exe"
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/0aabf799b835ecaf2a7288686ff60a71/windows8.1-kb4486115-arm.msu"
        Direct_Link(AnzDirectLinks).cab = If(Foundation_is_arm, False, True)

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 4486116
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/db06337271690ebac860c0e8690c279d/ndp48-x86-x64-allos-heb.exe"
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/ba39e05cd74131eb5562cc565981ad21/windows8.1-kb4486116-arm.msu"
        Direct_Link(AnzDirectLinks).cab = If(Foundation_is_arm, False, True)

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 4486117
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/84295631217e65cf2ce576b42e7c715c/ndp48-x86-x64-allos-hun.exe"
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/5fbb489a6e32867833704fa632e0b603/windows8.1-kb4486117-arm.msu"
        Direct_Link(AnzDirectLinks).cab = If(Foundation_is_arm, False, True)

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 4486118
        Direct_Link(AnzDirectLinks).ver = ""
        ' x86 is set from x64 on the next line, so editing this URL changes both architectures at
        ' once for this pack. arm is a separate literal and has to be edited on its own.
        Direct_Link(AnzDirectLinks).x64 = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/623a9d227bd9a153fa4dc579fdde0c91/ndp48-x86-x64-allos-ita.exe"
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/8c3c149c3948459226a87170aedff9f6/windows8.1-kb4486118-arm.msu"
        Direct_Link(AnzDirectLinks).cab = If(Foundation_is_arm, False, True)

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 4486119
        Direct_Link(AnzDirectLinks).ver = ""
        ' With the base of 500 this pack is slot 580.
        Direct_Link(AnzDirectLinks).x64 = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/7629a0c2eb175ef8fa014016cdadfa93/ndp48-x86-x64-allos-jpn.exe"
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/9d812917a989c7efceeb2435bb62c827/windows8.1-kb4486119-arm.msu"
        Direct_Link(AnzDirectLinks).cab = If(Foundation_is_arm, False, True)

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 4486120
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/9d1856530a5ddf727b92522c373c9ab4/ndp48-x86-x64-allos-kor.exe"
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/4af2ab4e399974e5cf9d047493dd0955/windows8.1-kb4486120-arm.msu"
        Direct_Link(AnzDirectLinks).cab = If(Foundation_is_arm, False, True)

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 4486121
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/d411529d8d7e2a0b469e018764af0dd8/ndp48-x86-x64-allos-nld.exe"
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/a7e2054d04aa7b0c4ac2906c89b7f81e/windows8.1-kb4486121-arm.msu"
        Direct_Link(AnzDirectLinks).cab = If(Foundation_is_arm, False, True)

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 4486122
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/5f4eab0f2b79c7474f5acf52d153de51/ndp48-x86-x64-allos-nor.exe"
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/32b4a310d6fb870cda2494dd6cc2992c/windows8.1-kb4486122-arm.msu"
        Direct_Link(AnzDirectLinks).cab = If(Foundation_is_arm, False, True)

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 4486123
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/1c01173f1c67027f3760dfa9adb80b12/ndp48-x86-x64-allos-plk.exe"
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/f51899b2586c7e15e6ed2f8ae6929b2b/windows8.1-kb4486123-arm.msu"
        Direct_Link(AnzDirectLinks).cab = If(Foundation_is_arm, False, True)

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 4486124
        Direct_Link(AnzDirectLinks).ver = ""
        ' 4486124 and 4486125 carry the ptb and ptg codes. They are separate entries with separate
        ' URLs and arm files, and nothing in the sub merges them.
        Direct_Link(AnzDirectLinks).x64 = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/1eca58815ccde3af6663329a2dd92643/ndp48-x86-x64-allos-ptb.exe"
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/d589027865eb05a42581562872052218/windows8.1-kb4486124-arm.msu"
        Direct_Link(AnzDirectLinks).cab = If(Foundation_is_arm, False, True)

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 4486125
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/6f5a86061349e0aa52261f63a392f3b9/ndp48-x86-x64-allos-ptg.exe"
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/0ad0c5c50e8116cb5c6eef3ccab3c422/windows8.1-kb4486125-arm.msu"
        Direct_Link(AnzDirectLinks).cab = If(Foundation_is_arm, False, True)

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 4486126
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/d117d224faa480ffdf7623c72edfa317/ndp48-x86-x64-allos-rus.exe"
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/ccb2328aaa2d96896e92999b82248f4d/windows8.1-kb4486126-arm.msu"
        Direct_Link(AnzDirectLinks).cab = If(Foundation_is_arm, False, True)

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 4486127
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/86e30d0c9a2c7ea7a0de8912a9a06407/ndp48-x86-x64-allos-sve.exe"
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/0be0fc234e671abab8e40c02f4e91ba3/windows8.1-kb4486127-arm.msu"
        Direct_Link(AnzDirectLinks).cab = If(Foundation_is_arm, False, True)

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).Nr = 4486128
        Direct_Link(AnzDirectLinks).ver = ""
        ' With the base of 500 this last pack sits in slot 589. At this point the sub has used 89
        ' of its 124 slots.
        Direct_Link(AnzDirectLinks).x64 = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/d433e17eb7b7162e4e96e28797bde94c/ndp48-x86-x64-allos-trk.exe"
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "https://download.visualstudio.microsoft.com/download/pr/7afca223-55d2-470a-8edc-6a1739ae3252/b5714885e176f19aa92268f543baeda2/windows8.1-kb4486128-arm.msu"
        ' This is the last language pack. 4486106 to 4486128 are 23 consecutive numbers, each used
        ' once.
        Direct_Link(AnzDirectLinks).cab = If(Foundation_is_arm, False, True)

        ' Entries return to the plain pattern from here. None of the remaining entries sets
        ' VersionText, revision, cab or allways_use_this_link.
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' With the base of 500 this is slot 590. All three links are updt under d, and Nr rises
        ' above every earlier value again, including the 4486105 group.
        Direct_Link(AnzDirectLinks).Nr = 4486545
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2019/02/windows8.1-kb4486545-x64_2ebc3b5f00fb94866c70563c7e22613a02f2f46c.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2019/02/windows8.1-kb4486545-x86_6fc968624afaa10c4e81b23dba89cd2620dc1778.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2019/02/windows8.1-kb4486545-arm_46d3699c2131cd7c0a4f42ba3c687dad7b8bee57.msu"          ' kb4486545

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' This is a secu entry with all three links under d. Its trailing comment has no space
        ' after the apostrophe, which makes no difference to the compiler.
        Direct_Link(AnzDirectLinks).Nr = 4487000
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/02/windows8.1-kb4487000-x64_b8b8a17129c3ca3a6a711cbb30c6bea0e54d9c2f.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/02/windows8.1-kb4487000-x86_6618323ec6e7d9bc6f8cdcf31316a122374fe1cd.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/02/windows8.1-kb4487000-arm_8c6bcaeca0ddbde3253fb301b6f74ba37b82362c.msu"                   'kb4487000

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4487016
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2019/02/windows8.1-kb4487016-x64_7d0e6e0c675399f2985c9bb85b8f54d30a62b3bc.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2019/02/windows8.1-kb4487016-x86_6b31aab572a8c2d323f0abf4b977069e03579c5c.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2019/02/windows8.1-kb4487016-arm_08724709fdf150680ac22a63077133131dba9ee2.msu"                   'kb4487016

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' Both links are under c. This is the only entry between 4487016 and 4487038 without an
        ' arm link.
        Direct_Link(AnzDirectLinks).Nr = 4487028
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/02/windows8.1-kb4487028-x64_5d7c77eb2a14640a2d9c963e1248eeb918c47dba.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/02/windows8.1-kb4487028-x86_ddb055308a4bd64ea7495b923b76405d5e4d1ca1.msu"
        Direct_Link(AnzDirectLinks).arm = ""       ' kb4487028

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' x64 and x86 are under d, and arm is under c.
        Direct_Link(AnzDirectLinks).Nr = 4487038
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/02/windows8.1-kb4487038-x64_50bbfcf2cfab4dd64dedbef2bd52e323cc408089.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/02/windows8.1-kb4487038-x86_a5e69da0d3bfba89f0cad95a4935e88c2ebf90e3.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/02/windows8.1-kb4487038-arm_d5f7300b44ab23469c66d5ece63d5207c93ac4ff.msu"         ' kb4487038

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' This starts three updt entries, 4488663, 4488665 and 4488667. Each has both links under
        ' c and an empty arm.
        Direct_Link(AnzDirectLinks).Nr = 4488663
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2019/03/windows8.1-kb4488663-x64_dfdaabddb415590ef75ee74f20a13e65220d0fdc.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2019/03/windows8.1-kb4488663-x86_1172e2efba60b8cffb213f440145cbd0da42ac99.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4488663

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4488665
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2019/03/windows8.1-kb4488665-x64_c1692617a2c763e38507c65fc3adc65bac6269a7.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2019/03/windows8.1-kb4488665-x86_919bc39ca94c6481c4574ae89c897fe6e62efb7c.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4488665

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4488667
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2019/03/windows8.1-kb4488667-x64_d05297c2796025834da08b95ae8107ececcc23e1.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2019/03/windows8.1-kb4488667-x86_a7403abce1c62de88337ce28056e64350adc069f.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4488667

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = "IE11"
        ' This IE11 entry has x64 under c and x86 under d. With the base of 500 it is slot 598.
        Direct_Link(AnzDirectLinks).Nr = 4489873
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/02/windows8.1-kb4489873-x64_c07a2532b08a4b8341099fee7a10bd19b0e3c881.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/02/windows8.1-kb4489873-x86_a05196fe2d1931587e4e13b47e44a60d2aefe721.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4489873
        '----------------------------------------------------------------------------------------------------------------------
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' All three links are secu, with x64 and arm under c and x86 under d.
        Direct_Link(AnzDirectLinks).Nr = 4489881
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/03/windows8.1-kb4489881-x64_266cae96af29dbee65bb1126a756673e092d6177.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/03/windows8.1-kb4489881-x86_c1ed2ae1c141ccd0a19466f920198fd049328b6f.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/03/windows8.1-kb4489881-arm_bf6ba585f6a82516f740b5c5c17f7ff92975f290.msu" ' kb4489881

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4489883
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/03/windows8.1-kb4489883-x64_71710d2a782e9b4ad4542d7f495818cc5859564d.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/03/windows8.1-kb4489883-x86_b5abcf3e8bf0f9ecffc2e08e962748523cc5643c.msu"
        Direct_Link(AnzDirectLinks).arm = ""           ' kb4489883

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' All three links are updt under c.
        Direct_Link(AnzDirectLinks).Nr = 4489893
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2019/03/windows8.1-kb4489893-x64_9b0039e08e57f2e7248865ba299b18094f0dfa04.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2019/03/windows8.1-kb4489893-x86_17459c360cd05a28f687012c6196b34f8159f6fb.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2019/03/windows8.1-kb4489893-arm_a60473465260d160ccdb7061b42b5bd1d114e9ff.msu"    'kb4489893

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' This is the last entry before the March rollup banner, and it is slot 602 with the base
        ' of 500. x64 is under c, and x86 and arm under d.
        Direct_Link(AnzDirectLinks).Nr = 4489907
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/03/windows8.1-kb4489907-x64_bc823ca7ffdc20f1b9ad7cfdf37fc08aa2914d0d.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/03/windows8.1-kb4489907-x86_769f5e423300096975e256cf2cf02ebcd7116f84.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/03/windows8.1-kb4489907-arm_d129550b5ef1b28f17cbe99b194c581823c848cf.msu" 'kb4489907
        '==============================================================================================================================
        '		rollup - March - 2019
        '==============================================================================================================================

        'April

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' This uprl entry has both links under d and an empty arm. It is the last of the four uprl
        ' entries in this sub.
        Direct_Link(AnzDirectLinks).Nr = 4490128
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/uprl/2019/03/windows8.1-kb4490128-x64_63539120427e2aeb0aa49a054cccf0f2d7942e35.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/uprl/2019/03/windows8.1-kb4490128-x86_44b18440db571b680351d31675ac3784b3a59cdf.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4490128


        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' Its URLs sit in an earlier month folder than those of 4490128, although its Nr is
        ' higher. As elsewhere, the folder has no bearing on the slot.
        Direct_Link(AnzDirectLinks).Nr = 4490512
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2019/02/windows8.1-kb4490512-x64_e26460f73e0d5e59e31090c4f1a00a0699154bd0.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2019/02/windows8.1-kb4490512-x86_c12bd598d2046857ddd5aa527dcb006164c1109c.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4490512
        '----------------------------------------------------------------------------------------------------------------------
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = "IE11"
        ' This IE11 entry is in the updt category, which it shares among IE11 entries only with
        ' 4463376. Both links are under d.
        Direct_Link(AnzDirectLinks).Nr = 4491113
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2019/02/windows8.1-kb4491113-x64_fc144bb844b66ec5641718a6f9e6d122fdaaeeeb.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2019/02/windows8.1-kb4491113-x86_d9b3e2445ce3d9ce8626f613c2d568fce8a2ad53.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4491113
        '----------------------------------------------------------------------------------------------------------------------
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = "IE11"
        ' This IE11 entry is secu, with both links under c. With the base of 500 it is slot 606,
        ' so the IE11 entries 4491113 and 4493435 sit in the consecutive slots 605 and 606.
        Direct_Link(AnzDirectLinks).Nr = 4493435
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/03/windows8.1-kb4493435-x64_f33056d7eb1013e23c7243b5d6bf01db3afc11b2.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/03/windows8.1-kb4493435-x86_72f4c819a5e4fb79aad44780c9587cb347dc2df4.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4493435
        '----------------------------------------------------------------------------------------------------------------------
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4493443
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2019/04/windows8.1-kb4493443-x64_a5c122b8882f0e6c73e32056e1703c0ac9f08c5b.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2019/04/windows8.1-kb4493443-x86_cf06b80b3e6fff7d7e94ae703f91b03c73d4188f.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2019/04/windows8.1-kb4493443-arm_bee4bef1db8b4c1729343e6021530bd04a58ec01.msu"          ' kb4493443

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' This entry has an arm link but no trailing kb comment. The kb number still appears in Nr
        ' and in all three URLs.
        Direct_Link(AnzDirectLinks).Nr = 4493446
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/04/windows8.1-kb4493446-x64_24069fa688e368ae183a332bcfb0176c35150598.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/04/windows8.1-kb4493446-x86_53c2058e3f74d0a38841a5ce6dc9189267728d16.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/04/windows8.1-kb4493446-arm_6d9eaad715e4f94cd8ad28ba9ce536b42d833048.msu"
        '======================================================================================================================
        ' 		April  -               Rollup
        '======================================================================================================================
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' It comes after the rollup banner but is an ordinary entry, with both links under c and
        ' an empty arm.
        Direct_Link(AnzDirectLinks).Nr = 4493467
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/04/windows8.1-kb4493467-x64_82aff53bb6ef1d4531d4431b8cc69e701cea4a17.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/04/windows8.1-kb4493467-x86_27483b2684a1eccc2cbb47ad742cd67f4e2d869d.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4493467

        'April

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' All three links are under d. With the base of 500 it is slot 610, the last entry before
        ' the May comments.
        Direct_Link(AnzDirectLinks).Nr = 4493478
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/04/windows8.1-kb4493478-x64_af8494f5985065b3c9fa736d92f4418759ba8dcd.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/04/windows8.1-kb4493478-x86_1c73824f51af966c939d24c28ed993040329d2ed.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/04/windows8.1-kb4493478-arm_1ab550f48fffb23afc3746c72015c32641623cf0.msu"               ' kb4493478
        '==============================================================================================================================

        'May 2019

        ' Windows 8.1 (x64 A) KB4495585 DVD ISO [SysAu Full]
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' The comment above is a plain note, and no field marks this entry differently. The arm
        ' name is fully upper case, and all three links are under c.
        Direct_Link(AnzDirectLinks).Nr = 4495585
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/05/windows8.1-kb4495585-x64_4d6d44a72e579587bd240920f4efc26372adc120.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/05/windows8.1-kb4495585-x86_14b43821fa547611902f85baac67e8f013c40613.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/05/Windows8.1-KB4495585-arm_BEF2216DC53C111381B82959A592DC8B18B546CA.msu" ' kb4495585
        '----------------------------------------------------------------------------------------------------------------------
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 4495585 and 4495586 have consecutive numbers but different link sets: the first has an
        ' arm link and the second does not.
        Direct_Link(AnzDirectLinks).Nr = 4495586
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/05/windows8.1-kb4495586-x64_713dcd51d77c8f609a3becd40393121c3203065c.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/05/windows8.1-kb4495586-x86_49c75229e1e500c23c0e4181da6d47843e84081b.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4495586

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4495589
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/05/windows8.1-kb4495589-x64_af4b3f4051dca2b765be11db8a1a64eb96bfffac.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/05/windows8.1-kb4495589-x86_958412987cb0a991d0ed19620a2dd7821215ec21.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4495589
        '----------------------------------------------------------------------------------------------------------------------
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4495592
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/05/windows8.1-kb4495592-x64_6df0aaaef91127e494b436be1b773efe7fca1ad2.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/05/windows8.1-kb4495592-x86_819a67eb8b8e649c036974feb2c61e207e983f52.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/05/Windows8.1-KB4495592-arm_1227E9AB24C34F63965DEB40A01ABA544F521D40.msu" ' kb4495592
        '----------------------------------------------------------------------------------------------------------------------
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' The trailing comment calls this package revoked, but the entry is appended and filled
        ' like any other, and no field carries that word. Code reading the table sees an ordinary
        ' entry with two links.
        Direct_Link(AnzDirectLinks).Nr = 4495608
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/05/windows8.1-kb4495608-x64_4ab9980c231e5f410cef05bacf9790945bbdf1c3.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/05/windows8.1-kb4495608-x86_fa161cbd35302ac9777c3d222f87a00513b6023f.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' revoked kb4495608
        '----------------------------------------------------------------------------------------------------------------------
        'May 0p2 updates
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' The 0p2 comment above labels nothing in the data. This entry follows the usual two-link
        ' pattern under d.
        Direct_Link(AnzDirectLinks).Nr = 4495615
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/05/windows8.1-kb4495615-x64_391abfc2c951d2eef1de240f64d17fdab88116ed.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/05/windows8.1-kb4495615-x86_d15dcd875e0e12fd39892798a2b7efa4ca8e1399.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4495615
        '----------------------------------------------------------------------------------------------------------------------
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' With the base of 500 this is slot 617. The arm name is fully upper case, and all three
        ' links are under c.
        Direct_Link(AnzDirectLinks).Nr = 4495624
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/05/windows8.1-kb4495624-x64_fe8dbb4cbe783fea427f0132969e9670802952a5.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/05/windows8.1-kb4495624-x86_fe2c34b4357cab479e7336c6165eca4d9f9e3df2.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/05/Windows8.1-KB4495624-arm_A67A1F3DB8C4529951E05998177F1B6FA8F719F6.msu" ' kb4495624
        '----------------------------------------------------------------------------------------------------------------------
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4495625
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/05/windows8.1-kb4495625-x64_306740ae28185722292fab0acfa8b37a9b93e706.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/05/windows8.1-kb4495625-x86_7e079aea517e58a52326d56e1d0e3875d2eaec0d.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4495625
        '----------------------------------------------------------------------------------------------------------------------
        'May 
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' x64 is under d and x86 under c. Both are updt and sit in an earlier month folder than
        ' the secu entries around them.
        Direct_Link(AnzDirectLinks).Nr = 4496878
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2019/04/windows8.1-kb4496878-x64_5a06e308361c83b7aa2c771634176cbaf88f1861.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2019/04/windows8.1-kb4496878-x86_9cf94355b84f0fce2c99eaa253108140c3ebb32c.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4496878
        '----------------------------------------------------------------------------------------------------------------------
        'May    
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' This entry has no trailing kb comment, so Nr and the URLs are the only places its number
        ' appears. x64 and x86 are under d, and arm is under c.
        Direct_Link(AnzDirectLinks).Nr = 4497932
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/05/windows8.1-kb4497932-x64_f415c68ef8dd33f49d9e087368396812b72523b0.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/05/windows8.1-kb4497932-x86_1996a5f9a2278220fff7de7f9d8fd0cbab9f08aa.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/05/windows8.1-kb4497932-arm_706edf014651e0f4e1c8047b358cba00241ce38c.msu"
        '----------------------------------------------------------------------------------------------------------------------
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = "IE11"
        ' This is the last IE11 entry in this sub. With the base of 500 it is slot 621.
        Direct_Link(AnzDirectLinks).Nr = 4498206
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/05/windows8.1-kb4498206-x64_616d71107b9040e5e7ebc950ae10086908622a5d.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/05/windows8.1-kb4498206-x86_bd355b798eedcba9bc73abdd45a05efeed022298.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4498206
        '----------------------------------------------------------------------------------------------------------------------
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' All three links are under d, and no trailing comment follows the arm line.
        Direct_Link(AnzDirectLinks).Nr = 4499151
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/05/windows8.1-kb4499151-x64_254432cdd26527f8661cfd58c6f5edec00cdd93f.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/05/windows8.1-kb4499151-x86_c43de68ce02d9fe445bf9be94344d88e61a8d48f.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/05/windows8.1-kb4499151-arm_664be995f356da36f2fe8231985c512370aa6eb2.msu"
        '----------------------------------------------------------------------------------------------------------------------
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' x64 is under c, x86 under d, and arm is empty. With the base of 500 this is slot 623.
        Direct_Link(AnzDirectLinks).Nr = 4499165
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2019/05/windows8.1-kb4499165-x64_9324ba93ee212a0449a69c9ae3a9d993045c4aad.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2019/05/windows8.1-kb4499165-x86_fd557c88552bc25eb78e0c3cca8f13f71c5b2887.msu"
        Direct_Link(AnzDirectLinks).arm = ""          ' kb4499165

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""

        ' The blank line between ver and Nr has no effect, and the fields are filled in the usual
        ' order.
        Direct_Link(AnzDirectLinks).Nr = 4499182
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2019/05/windows8.1-kb4499182-x64_afa90b9cc03213d5c94f2e6e6be681c4fd1589d9.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2019/05/windows8.1-kb4499182-x86_11ddaaa7ce15315aab98e0e94df849bfb8c3fb77.msu"
        ' This is the final entry. Of the 124 entries, 70 carry an arm URL, 52 have an empty arm
        ' and 2 hold the marker text. After this line AnzDirectLinks stands exactly 124 above its
        ' value on entry.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2019/05/windows8.1-kb4499182-arm_fc9cc36ffae4e30cd331c7563fb1306ebeb6b3f1.msu" ' kb4499182

    End Sub
End Module
