' Appends a fixed batch of download entries to the shared Direct_Link table, one entry per update
' number. Each entry is added by raising the shared counter AnzDirectLinks and then filling the
' slot the counter now points at. An entry carries a number (Nr), a ver tag, and up to three
' package URLs keyed by architecture (x64, x86, arm), with an empty string where no URL is given.
' The module is Partial, so the table, the counter and the entry's type are declared outside this
' procedure and must be set up before it runs. Because the counter is shared, the order in which
' every writer to it runs decides which slot numbers these entries land in.
Partial Module DownloadLinks
    ''' <summary>
    ''' Adds exactly thirty entries in ascending Nr order, from 4338415 to 4346745, and every Nr
    ''' here starts with 43. The procedure never checks the counter against the table's size, so the
    ''' caller must provide room for at least AnzDirectLinks + 30 slots. For example, entering with
    ''' AnzDirectLinks = 120 fills slots 121 through 150 and leaves the counter at 150. Calling it
    ''' twice appends the same thirty entries again, because nothing here looks for an Nr that is
    ''' already in the table.
    ''' </summary>
    Sub Get_Direct_Links_43()

        ' The counter is raised before the slot is written, so AnzDirectLinks always equals the
        ' index of the last filled entry. Starting from 0, the first entry goes to slot 1, and
        ' slot 0 is never written by this procedure.
        AnzDirectLinks += 1
        ' Every field of the slot is assigned, including empty strings, so a value left in a
        ' reused slot by an earlier fill is overwritten rather than carried over. ver stays empty
        ' for every entry in this batch except the two tagged "IE11".
        Direct_Link(AnzDirectLinks).ver = ""
        ' Nr is the same number that appears after "kb" in each of this entry's URLs. The two are
        ' not derived from each other, so both must be changed together when an entry is edited.
        Direct_Link(AnzDirectLinks).Nr = 4338415
        ' URLs are stored as complete literals. The host prefix and folder segments vary from
        ' entry to entry, and nothing in this procedure builds, checks or rewrites them, so a
        ' replacement link has to be pasted whole.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/07/windows8.1-kb4338415-x64_cc34d1c48e0cc2a92f3c340ad9a0c927eb3ec2d1.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/07/windows8.1-kb4338415-x86_c99060fc0e4bba5994e8967882e791a69b6837cf.msu"
        ' This entry has a URL for all three architectures. Twelve of the thirty entries do; the
        ' other eighteen leave arm empty.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/07/windows8.1-kb4338415-arm_F680A70A77A92DBC9647D3A9A4FB4BDA1FB67C1C.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4338419
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/07/windows8.1-kb4338419-x64_4d257a38e38b6b8e3d9e4763dba2ae7506b2754d.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/07/windows8.1-kb4338419-x86_65daa8e1ee3543ad29351062ab54cf6f6a665913.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/07/windows8.1-kb4338419-arm_da7a22793b4a37f83f473c99edb0dff6fa7690ee.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4338424
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/07/windows8.1-kb4338424-x64_e3d28f90c6b9dd7e80217b6fb0869e7b6dfe6738.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/07/windows8.1-kb4338424-x86_0fd741c009eebf8dd694d7685d27ace0424d4ba8.msu"
        ' An empty arm string is the only marker for an entry with no arm package in this table.
        ' x64 and x86 are non-empty for every entry here, so among the URL fields an empty value
        ' only ever appears in arm.
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4338600
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/07/windows8.1-kb4338600-x64_aa94e3c6cb45018150482630bc9c4a87acd7e950.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/07/windows8.1-kb4338600-x86_61f3b8d2362d7ff44e9071f4a9577572a89f4dc8.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        ' Each block repeats the same six statements. If the increment were dropped from one
        ' block, that block would overwrite the fields of the entry above it, and the counter
        ' would end one lower than the number of entries written.
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4338605
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/07/windows8.1-kb4338605-x64_9520bbe616c3111523ef2bc53028d269b022ff65.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/07/windows8.1-kb4338605-x86_f8339e8997acd18a42f98f864e79f76ce74fe299.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4338613
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/07/windows8.1-kb4338613-x64_00314249888de91f5efe47a6580753168587deff.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/07/windows8.1-kb4338613-x86_5f234b18626bbb776ee48ed603b51e4b28cef760.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4338815
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/07/windows8.1-kb4338815-x64_9d87e0119193e0d35d0f3a1952e0ce4e15ae6113.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/07/windows8.1-kb4338815-x86_333deac35593d7fa0cfb3a2004ca3c672c1205e6.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/07/windows8.1-kb4338815-arm_720337c7e61ae035e1e993082199bc6f704cf23b.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4338824
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/07/windows8.1-kb4338824-x64_2718920716ec19174fcfa4a43ab5bbe40a27a732.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/07/windows8.1-kb4338824-x86_cf4f9e25151dc17a9e56bec3ca5a753d4c48dd7e.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4338831
        ' The folder segment of these URLs is updt rather than secu. The field layout is
        ' identical, so the segment has no effect on how the entry is stored or indexed.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/07/windows8.1-kb4338831-x64_c5f105fa1349fa534f19035aa8a0796985c6be58.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/07/windows8.1-kb4338831-x86_7c98cf2043475579f714369858028397c62c6575.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/07/windows8.1-kb4338831-arm_0aebddff7b0f0cbea40420ed95d93755b58df44f.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' This is the tenth entry of the batch, so the counter stands at N + 10 here, where N is
        ' its value on entry.
        Direct_Link(AnzDirectLinks).Nr = 4338832
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/06/windows8.1-kb4338832-x64_d79d852a6d071a90851021d636c1f765e3c3c77f.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/06/windows8.1-kb4338832-x86_0720f718d57123d49609559ec30c456c731c2bed.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/06/windows8.1-kb4338832-arm_d613a8e76206e39ccffc85040ecf9b68acb9d8d7.msu"
        AnzDirectLinks += 1
        ' ver is "IE11" here instead of empty. The URL fields keep the same shape as in the
        ' untagged entries, so this tag is the only field that sets the entry apart in structure.
        Direct_Link(AnzDirectLinks).ver = "IE11"
        Direct_Link(AnzDirectLinks).Nr = 4339093
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/07/windows8.1-kb4339093-x64_943100ce100aea908aa1996aa9bf508b88d8a3f3.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/07/windows8.1-kb4339093-x86_a2648148013f75be786d9de8cc27482509c27d40.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4339284
        ' The uprl folder segment appears only in this entry. Like the other segments, it is
        ' simply part of the literal URL.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/uprl/2018/07/windows8.1-kb4339284-x64_2e5f4693298059d09860d1c1dee9737445f1a328.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/uprl/2018/07/windows8.1-kb4339284-x86_15fa768847b1c4c083a95d1ae8996425c3dfcf6b.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' Nr jumps from 4339284 to 4342310 here, so Nr values are not consecutive. The counter,
        ' not Nr, decides each entry's slot, so finding an entry by Nr means searching the table
        ' rather than indexing it with the number.
        Direct_Link(AnzDirectLinks).Nr = 4342310
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/08/windows8.1-kb4342310-x64_cd242b0eb392af795d560aa8a4e8af09c4894d99.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/08/windows8.1-kb4342310-x86_9f0a2c94c8a76624b8b544005b66642cf08f731f.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4342315
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/08/windows8.1-kb4342315-x64_488fa8e703f93474487ead6f3d5cf97fadb73b70.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/08/windows8.1-kb4342315-x86_4aaac775e1c720e4e7497f303759eff8791a0082.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/08/windows8.1-kb4342315-arm_2d1e445cb9d15e38af02b753dc6aaf59c37f9d06.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4342317
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/08/windows8.1-kb4342317-x64_f357e3ca009fd71de75e830ad045c19241692ec0.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/08/windows8.1-kb4342317-x86_ee69c212bb73874d08bbadfee8d558c99473844c.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/08/windows8.1-kb4342317-arm_4a36bc2500109331bf4144d6602d3920d6fe937c.msu"
        AnzDirectLinks += 1
        ' This is the second and last "IE11" entry in the batch, so the procedure adds exactly two
        ' tagged entries.
        Direct_Link(AnzDirectLinks).ver = "IE11"
        Direct_Link(AnzDirectLinks).Nr = 4343205
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/08/windows8.1-kb4343205-x64_79c8cc1b7816fe6538b7a07f2d91fb4ef3e03151.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/08/windows8.1-kb4343205-x86_272963ac6b592b1763793c6dcfe500f156e033d4.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4343888
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/08/windows8.1-kb4343888-x64_6d9960ab6fd784fe8dfe0e76a907b3b29146421b.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/08/windows8.1-kb4343888-x86_de90a58046b2082f7c4ce3777359644ba90228a0.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4343891
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/08/windows8.1-kb4343891-x64_321667fbb7c9a5c89b44401c4a5dcf2620eb12b4.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/08/windows8.1-kb4343891-x86_91b926607292fc1f0cec44bf4e07845018158a57.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/08/windows8.1-kb4343891-arm_bd585cba3231aee680e8a1530e7d8736894d2517.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' Entering with AnzDirectLinks = 0, this entry lands in slot 19: the fourth of the five
        ' entries whose Nr begins with 4343.
        Direct_Link(AnzDirectLinks).Nr = 4343898
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/08/windows8.1-kb4343898-x64_8f81f13e3e111d81e2f965e73ec7f0cc38c54dad.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/08/windows8.1-kb4343898-x86_7dbb33e8145f40477d75980c015ef8bc6483239c.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/08/windows8.1-kb4343898-arm_8c9714871c025810034448806d188f1e7ca56e6b.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4343902
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/08/windows8.1-kb4343902-x64_e4c37ac5a5971615b67c18d4702752060e55fe39.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/08/windows8.1-kb4343902-x86_5ecef8663ea6da78e3ac2d33981529bb77b86926.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/08/windows8.1-kb4343902-arm_9030e808f1cd5c2feb0f5121f98912f9f19afafa.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4344145
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/08/windows8.1-kb4344145-x64_a8ab9af74e4ff58bb942494ac0d442b9fa2138ca.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/08/windows8.1-kb4344145-x86_5615cf59ca0bd7a4a382352f678b7a8dcc8a7bc6.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/08/windows8.1-kb4344145-arm_206fd3a14fd22c93871c10199d59610fb530cb05.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4344147
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/08/windows8.1-kb4344147-x64_776ef21945d613cf0eb93a7b3f5e3af61fef83b0.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/08/windows8.1-kb4344147-x86_87fe514ccd50e23d4c43015caa44c8a9047679b0.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/08/windows8.1-kb4344147-arm_3a0a842fedc4006cefdda885d5f0d6e15931943d.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4344153
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/08/windows8.1-kb4344153-x64_be2840f79f50b30e571b229863d5993dfcda0e0d.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/08/windows8.1-kb4344153-x86_de4685dd06ac23d190194e434df4a0dce5be94f8.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4344166
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/08/windows8.1-kb4344166-x64_e58a03426cc10f633a95fc49f2ef7e121db674b3.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/08/windows8.1-kb4344166-x86_25819b160e190dd42211ff9c50429462b5c1550c.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4344171
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/08/windows8.1-kb4344171-x64_09d8f42f5cd522e04ed17edbcb65be101f00577a.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/08/windows8.1-kb4344171-x86_992b183c68b90abfc32338d64d1876de0adeafcb.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4344178
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/08/windows8.1-kb4344178-x64_5242d857de04426465d8ac4dccb030a42b896aa3.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/08/windows8.1-kb4344178-x86_8b8a0af5ecb33bba9299586a8fb46080ee28082a.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 4345424 follows 4344178, so the batch stays in ascending order. The code itself does not
        ' depend on this order, but keeping new entries sorted makes a missing or repeated number
        ' easy to spot when the list is edited.
        Direct_Link(AnzDirectLinks).Nr = 4345424
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/07/windows8.1-kb4345424-x64_5e9e057b130d4cadea5f719d795fc8d8f4cf4310.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/07/windows8.1-kb4345424-x86_2aa56140d049af322a5693a6ff28be6f5e6d1210.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4346406
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/07/windows8.1-kb4346406-x64_03d960444b42b5838683d4791c9f782b2c242593.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/07/windows8.1-kb4346406-x86_da7e3e168584879fecd6669c483a16bade364741.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4346408
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/07/windows8.1-kb4346408-x64_f87e5f1b8f0950879ad3799c18fd1fc94d553458.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/07/windows8.1-kb4346408-x86_d37da79b4341485b74ad7f40d0fc5152b68fd60f.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' This is the last entry of the batch. After its fields are written, the procedure returns
        ' with AnzDirectLinks pointing at this slot, and the next writer's first increment starts
        ' from there.
        Direct_Link(AnzDirectLinks).Nr = 4346745
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/07/windows8.1-kb4346745-x64_9af1174a8b65cc32413ce9663888ab6add0227a1.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/07/windows8.1-kb4346745-x86_955eef1ad732cf86766de399b37679bc1ebdfca4.msu"
        ' Writing arm completes the final slot, so a caller that reads Direct_Link(AnzDirectLinks)
        ' right after the call sees a fully filled entry. An entry added below must repeat the
        ' increment-then-fill pattern, or it will overwrite this one.
        Direct_Link(AnzDirectLinks).arm = ""

    End Sub
End Module
