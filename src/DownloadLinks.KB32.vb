' Appends a fixed list of update packages to a shared table, one record per package. Each record
' holds a label, the update number and a download address for each of the x64, x86 and arm builds.
' The module is partial, so the counter AnzDirectLinks and the Direct_Link records are shared with
' its other parts. This method writes into them by advancing the counter before filling the slot
' it now points at. One run adds 23 records and raises AnzDirectLinks by 23, so the counter must
' be set before the call and the storage must reach that far; a second call appends another copy
' of every record instead of replacing the first.
Partial Module DownloadLinks

    ''' <summary>
    ''' Every record follows the same pattern: increment AnzDirectLinks, then set ver, Nr, x64, x86
    ''' and arm on Direct_Link at the new index. Because the increment comes first, a counter of 0
    ''' on entry puts the records at indexes 1 through 23 and never writes index 0; a counter of 10
    ''' puts them at 11 through 33. On return AnzDirectLinks is the index of the last record
    ''' written, not one past it.
    ''' </summary>
    Sub Get_Direct_Links_32()
        '------
        '  KB's
        '------

        'https://support.microsoft.com/en-us/kb/3200006
        AnzDirectLinks += 1
        ' The index is the counter after the increment above, so this line and the next four all
        ' address the same new record. ver is a free-text label, set to "IE11" here, while most
        ' records below leave it empty.
        Direct_Link(AnzDirectLinks).ver = "IE11"
        ' Nr is the numeric update identifier, which also appears in the comment above each block
        ' and inside the file names; this method does not check the three against each other, so
        ' they have to be kept in step by hand.
        Direct_Link(AnzDirectLinks).Nr = 3200006
        ' x64 and x86 take complete .msu download addresses. Each file name carries the update
        ' number followed by the architecture, so the two addresses of one record differ in that
        ' architecture text and in the suffix after the underscore.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2016/10/windows8.1-kb3200006-x64_c699272ce136f853353d4c6804126b8a6025d76a.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2016/10/windows8.1-kb3200006-x86_9acb69453747e84e7dababfad8d338d2fbc05933.msu"
        ' arm is assigned the empty string rather than skipped, as in every record without an arm
        ' package. Writing all five fields each time means a slot that already held data keeps
        ' nothing from its previous contents.
        Direct_Link(AnzDirectLinks).arm = ""

        'https://support.microsoft.com/en-us/kb/3201021
        AnzDirectLinks += 1
        ' ver is empty from here on, except for the two 3210694 records further down, so code
        ' reading the table cannot use ver alone to identify a record.
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 3201021
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2016/11/windows8.1-kb3201021-x64_11a7b4cb46d7671dfae29e7a2a53c7346732230f.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2016/11/windows8.1-kb3201021-x86_fb590818fa2962e9aade983605abd635bc20fa14.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        'https://support.microsoft.com/en-us/kb/3201860
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 3201860
        ' The paths in this list sit under "updt", "secu" or "uprl" folders; these segments are
        ' copied verbatim into each string and are not derived from any field of the record.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2016/10/windows8.1-kb3201860-x64_823ec9582775862b589842f7c01ca0d8865521c3.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2016/10/windows8.1-kb3201860-x86_17e08924f3a46543e8f66c711b99b5a572159b45.msu"
        ' One of the records that fill all three architectures; nine records in this list give an
        ' arm address, and the rest store the empty string there.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2016/10/windows8.1-kb3201860-arm_03598bb67e1c91ac00863175e97f569ae425ab6d.msu"

        'https://support.microsoft.com/en-us/kb/3202790
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 3202790
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2016/11/windows8.1-kb3202790-x64_7b1b81fb443fcc4ed5e06b8e66bb383ce0dca3fd.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2016/11/windows8.1-kb3202790-x86_a159243ad26d50af51e92486e800429cab8333cf.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2016/11/windows8.1-kb3202790-arm_b5f0f49687eb0f606bb3dc51a2a8e0a407b5e237.msu"

        'https://support.microsoft.com/en-us/kb/3203884
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 3203884
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/uprl/2016/11/windows8.1-kb3203884-x64_c519d6d4b00fb106f043e7d88ec2ea0b8f84b233.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/uprl/2016/11/windows8.1-kb3203884-x86_3b71351abe4b88779ac53667f64ed19101d13621.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        'https://support.microsoft.com/en-us/kb/3204474
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 3204474
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2016/11/windows8.1-kb3204474-x64_1f87543a07be0e752aa633e93a81ee675c832b80.msu"
        ' Only the x64 address is given for this update, and both x86 and arm are empty. The same
        ' pattern appears for 3210063 and 3216763, so these records yield only the empty string
        ' for an x86 or arm build.
        Direct_Link(AnzDirectLinks).x86 = ""
        Direct_Link(AnzDirectLinks).arm = ""

        'https://support.microsoft.com/en-us/kb/3204802
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 3204802
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2016/12/windows8.1-kb3204802-x64_4b55750207db255011795e08ab9327543c61b186.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2016/12/windows8.1-kb3204802-x86_2406312a8e1c67d0ca172d7a6ef28b52415a30b8.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2016/12/windows8.1-kb3204802-arm_1828f732108e7290a4e519ceb905fa2db7784e79.msu"

        'https://support.microsoft.com/en-us/kb/3205378
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 3205378
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2016/12/windows8.1-kb3205378-x64_30390c422203c74bdb41cc16fa796f2b643ae1f1.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2016/12/windows8.1-kb3205378-x86_5480b94da2521d3b8e88b23b47992b03138fdab1.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2016/12/windows8.1-kb3205378-arm_bd7f40cced1a0de8a29bf689f4cf69d017d86e41.msu"

        'https://support.microsoft.com/en-us/kb/3205400
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 3205400
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2016/11/windows8.1-kb3205400-x64_ad92909c51b52a6890932a8c5bd32059a102ec65.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2016/11/windows8.1-kb3205400-x86_4529e446e7e929ee665579bdd5c23aa091ab862e.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        'https://support.microsoft.com/en-us/kb/3205401
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 3205401
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2016/12/windows8.1-kb3205401-x64_90deeb4a6a70f1bb72a229bf8337f058ad0071a0.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2016/12/windows8.1-kb3205401-x86_d5c630d02f0637aed32bf84d9086d2c21f40974f.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2016/12/windows8.1-kb3205401-arm_e69a844c7bfb5e3e9de8de29ab25c2d8aa33237c.msu"

        'https://support.microsoft.com/en-us/kb/3209498
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 3209498
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2016/12/windows8.1-kb3209498-x64_0f111bc1b57f18e45dcce01a73d4e209e17b817f.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2016/12/windows8.1-kb3209498-x86_0e3b1a4f9aac4378fb7e7ff3d0a8aff1d14631cc.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2016/12/windows8.1-kb3209498-arm_d8166ec9ff20cd29ca85c27bc26b0dbb77e0c4e3.msu"

        'https://support.microsoft.com/en-us/kb/3210132
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 3210132
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2016/12/windows8.1-kb3210132-x64_0779132bda3eb60e10aec47647ee86770ddc4f95.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2016/12/windows8.1-kb3210132-x86_77fde7e765393307306f8dfe41e6abed0ac77471.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        'https://support.microsoft.com/en-us/kb/3210135
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 3210135
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2016/12/windows8.1-kb3210135-x64_c30336e451b9c87437060653ad42706f528c88b0.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2016/12/windows8.1-kb3210135-x86_7c8dab6748063871797704f87b871d556e2d411a.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2016/12/windows8.1-kb3210135-arm_FA6A561661540D1DC1DEE81183D38F29EA28FC5E.msu"

        'https://support.microsoft.com/en-us/kb/3210137
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 3210137
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2016/12/windows8.1-kb3210137-x64_0c14af1d2e32174e6c138d63630fdb95339c046e.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2016/12/windows8.1-kb3210137-x86_194ef828b8e86ceeb2d8539e5b817cfc1406a8d9.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2016/12/windows8.1-kb3210137-arm_23BB16F27BA47A7D17E05247EA3BA9AC84213946.msu"

        'https://support.microsoft.com/en-us/kb/3210063
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' Records are kept in statement order, not numeric order: 3210063 and 3210083 come after
        ' 3210137. Code that needs Nr to rise with the index has to sort the records itself.
        Direct_Link(AnzDirectLinks).Nr = 3210063
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2016/12/windows8.1-kb3210063-x64_ca6f2205d2be18928ab42577d31a6ed108a809f0.msu"
        Direct_Link(AnzDirectLinks).x86 = ""
        Direct_Link(AnzDirectLinks).arm = ""

        'https://support.microsoft.com/en-us/kb/3210083
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 3210083
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2016/12/windows8.1-kb3210083-x64_ecddda58f3febc5a9ebf6e584416819a9abb0c63.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2016/12/windows8.1-kb3210083-x86_2dcd0995768792d9a0b3fc1a437ae2dc7c1eecf3.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        'https://support.microsoft.com/en-us/kb/3210694
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = "IE11"
        ' First of two records that share Nr 3210694; this one carries the label "IE11" and file
        ' names without a revision suffix.
        Direct_Link(AnzDirectLinks).Nr = 3210694
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2016/12/windows8.1-kb3210694-x64_ad289ccc8546f2d1190d91947f832b0098b0a126.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2016/12/windows8.1-kb3210694-x86_8c9e6c1f41f205502bc7561f496748b79693a439.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        'Special update 1/2017
        'https://support.microsoft.com/en-us/kb/3210694
        AnzDirectLinks += 1
        ' A second record for 3210694 whose x64 and x86 file names add "-v2". Apart from the
        ' addresses, ver ("IE11 v2") is the only field that differs from the record before it, so
        ' code that must tell the two apart has to compare ver or the URLs, not Nr. A scan upward
        ' from lower indexes meets the "IE11" record first.
        Direct_Link(AnzDirectLinks).ver = "IE11 v2"
        Direct_Link(AnzDirectLinks).Nr = 3210694
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/01/windows8.1-kb3210694-v2-x64_201106af4a092a33525fcdbf77234ddf46bf002d.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/01/windows8.1-kb3210694-v2-x86_ff646d2b2770c8602902107a2691ec455f1c2331.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        'https://support.microsoft.com/en-us/kb/3214628
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 3214628
        ' Another record with addresses for all three architectures, stored under the "secu"
        ' folder like the other records that fill arm.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/01/windows8.1-kb3214628-x64_9eb19b7a328b476da6728573ed03f8a40e718871.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/01/windows8.1-kb3214628-x86_6e457b5ce641bc6d5c9467077622f7a569d57940.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/01/windows8.1-kb3214628-arm_933a91de8f1831e12710b5312b7b7a0d9a985f8b.msu"

        'https://support.microsoft.com/en-us/kb/3216763
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 3216763
        ' As with 3204474 and 3210063, only x64 is filled for 3216763, and x86 and arm stay empty.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/01/windows8.1-kb3216763-x64_9c6c8f797c8f1f835cc9c796e5a0d4bbcc31cc71.msu"
        Direct_Link(AnzDirectLinks).x86 = ""
        Direct_Link(AnzDirectLinks).arm = ""

        'https://support.microsoft.com/en-us/kb/3216968
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 3216968
        ' The x64 and x86 addresses of one record need not share the same host path letter: here
        ' x64 uses the "c" path and x86 the "d" path. Neither address can therefore be built from
        ' the other by swapping the architecture text alone.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/03/windows8.1-kb3216968-x64_6b7f9510f175e21250cee6ae4e7ec47c88aeb319.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/03/windows8.1-kb3216968-x86_87dc919fce6114fc7db7a79f629dd5ed9fb8ecdd.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        'https://support.microsoft.com/en-us/kb/3216975
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 3216975
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/03/windows8.1-kb3216975-x64_6780dc6e19e05ae21c13579a4634ca6760afaeaf.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/03/windows8.1-kb3216975-x86_7c29b19daa0dea9c21b3ad9321f400ce368e00ef.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        'https://support.microsoft.com/en-us/kb/3217126
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 3217126
        ' Last record appended. Once it is written, AnzDirectLinks has grown by 23 since entry,
        ' which is how many slots the Direct_Link storage must hold beyond the starting value.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/03/windows8.1-kb3217126-x64_9a6ba79369056461d05a47de5cdb6a579bcdd148.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/03/windows8.1-kb3217126-x86_8c2fb5dec45ace64e4f81be647c239dee78e1366.msu"
        Direct_Link(AnzDirectLinks).arm = ""

    End Sub

End Module
