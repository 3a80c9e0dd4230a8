Partial Module DownloadLinks
    ''' <summary>
    ''' Appends 199 update entries to Direct_Link, from 4010250 to 4098974. Every entry raises
    ''' AnzDirectLinks first and then fills the slot at that index. Calling the method twice appends
    ''' all 199 entries again, because the counter is never reset here. Direct_Link must already
    ''' have a slot for every index up to the starting count plus 199.
    ''' </summary>
    Sub Get_Direct_Links_40()

        ' 08002017 queue 33
        AnzDirectLinks = AnzDirectLinks + 1
        ' AnzDirectLinks has just been raised, so the writes from here on fill a fresh slot.
        ' Writing before the increment would overwrite the previous entry.
        Direct_Link(AnzDirectLinks).ver = ""
        ' Nr is the KB number from the file names without the "kb" prefix. For example, 4010250
        ' matches "windows8.1-kb4010250-x64_…".
        Direct_Link(AnzDirectLinks).Nr = 4010250
        ' 4010250 is the lowest Nr this method writes, and 4098974, its last entry, is the
        ' highest. If AnzDirectLinks is k when the method starts, this entry fills slot k + 1 and
        ' 4098974 fills slot k + 199.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/02/windows8.1-kb4010250-x64_beba270a049e3fbdc982e99c2d784d5b5f9ba70a.msu"
        ' No link in this method contains either host fragment that the rewrite loop in
        ' Get_Direct_Links replaces. Every link therefore reaches the sorted table exactly as
        ' written here.
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/02/windows8.1-kb4010250-x86_2ea597ed6a305d58ca2657b43f5d8976f5797c91.msu"
        ' This entry lists all three platforms. Many later entries leave arm empty, and the empty
        ' string is the only sign in an entry that no ARM file is listed.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/02/windows8.1-kb4010250-arm_10fbdcf619417bff3b3616d794e8941d1de6c62a.msu"

        ' 09032017 queue 331
        AnzDirectLinks = AnzDirectLinks + 1
        ' Most entries write only ver, Nr and the three links. cab, VersionText,
        ' only_on_BRITENIX_server and allways_use_this_link are not touched there, so they keep
        ' whatever the slot already held.
        Direct_Link(AnzDirectLinks).ver = ""
        ' Nr is the only sort key. Get_Direct_Links copies it into an Int64 array and sorts on it,
        ' so the position of this block inside the method does not decide where the entry ends up.
        Direct_Link(AnzDirectLinks).Nr = 4011984
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/03/windows8.1-kb4011984-x64_11086c20fdfc367ea537e50540d048a4e3aaf67b.msu"
        ' x64 and x86 share the category folder and the /c/ prefix here. Only the platform token
        ' and the part after the underscore differ, and both links still have to be copied whole.
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/03/windows8.1-kb4011984-x86_411dd7727dd87d4be37d80217f49ff49a5e70fe9.msu"
        ' An empty string means no ARM package is listed for this entry. It is not the same as the
        ' "no download link" text used at 782 and 1312.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 10032017
        AnzDirectLinks = AnzDirectLinks + 1
        ' ver marks a variant of an update number. In this method it is "", "IE11", or "2" (see
        ' 1348).
        Direct_Link(AnzDirectLinks).ver = "IE11"
        ' The sort keys on Nr only, so ver "IE11" has no influence on where this entry lands. The
        ' text is carried along with the entry unchanged.
        Direct_Link(AnzDirectLinks).Nr = 4012204
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/03/windows8.1-kb4012204-x64_3b27897530331606af7cef124b440bde3f1db675.msu"
        ' x86 sits under /d/ while x64 sits under /c/. The host folder and the suffix after the
        ' underscore differ for every file, so a link for one platform cannot be built from
        ' another's by swapping "x64" for "x86". Each link must be copied whole.
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/03/windows8.1-kb4012204-x86_31403fe49a5bfe417dddbd750c24b68a22570434.msu"
        ' Every entry in this method whose ver is "IE11" leaves arm empty. None of them lists an
        ' ARM file.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 09032017
        AnzDirectLinks = AnzDirectLinks + 1
        ' If Direct_Link has no slot at the new count, this first write after the increment fails
        ' with IndexOutOfRangeException. AnzDirectLinks is then already one higher than the number
        ' of filled slots.
        Direct_Link(AnzDirectLinks).ver = ""
        ' 4012213 follows 4012204, so the table is still in ascending order at this point.
        ' Get_Direct_Links sorts every slot anyway, so nothing depends on this order.
        Direct_Link(AnzDirectLinks).Nr = 4012213
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/02/windows8.1-kb4012213-x64_5b24b9ca5a123a844ed793e0f2be974148520349.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/02/windows8.1-kb4012213-x86_e118939b397bc983971c88d9c9ecc8cbec471b05.msu"
        ' 4012213 lists two platforms only, x64 and x86, both under /c/.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 09032017
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4012216
        ' Here x64 is under /d/ and x86 and arm are under /c/, the opposite of 4012204. The folder
        ' letter does not follow the platform, so it has to be taken from each real link.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/03/windows8.1-kb4012216-x64_cd5e0a62e602176f0078778548796e2d47cfa15b.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/03/windows8.1-kb4012216-x86_d4facfdaf4b1791efbc3612fe299e41515569443.msu"
        ' All three file names are in lower case and carry the same kb number as Nr, which is the
        ' usual layout for entries in this method.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/03/windows8.1-kb4012216-arm_dfaaa097379f6c7bd7baef57b4baed1fdfbc2102.msu"

        ' 10032017
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4012219
        ' This entry sits in the updt category, while the one above is in secu. The category is
        ' part of each link and changes from entry to entry.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/03/windows8.1-kb4012219-x64_65a44c2f045b53479bde37d475baf94768c814c5.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/03/windows8.1-kb4012219-x86_a7c2a0f83f62f7633983ec40470a74c8642df7d4.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/03/windows8.1-kb4012219-arm_e7d72e250ea22bd5b4f4a9304eb9b1bc4a887593.msu"

        ' 16022017 queue 17
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4012864
        ' A third category, uprl, appears here. Across this method the links use four categories
        ' (secu, updt, uprl and ftpk), and none of them can be worked out from Nr.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/uprl/2017/03/windows8.1-kb4012864-x64_e10532df321436336653983488ddcd1ee22ff13f.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/uprl/2017/03/windows8.1-kb4012864-x86_ea48b1bc763b82a13077f71ff43b7f99c87f5380.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        ' 10032017
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4014329
        ' All three links of 4014329 sit under /d/, while most neighbouring entries mix /c/ and
        ' /d/.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/03/windows8.1-kb4014329-x64_0f4787a0da64c4dffda605cd0c9ce873c535b9fe.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/03/windows8.1-kb4014329-x86_94f7331b577b8910f84d987c7d1ad9dbe09e9deb.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/03/windows8.1-kb4014329-arm_e5af8376814ee29a3651764518cd5b0b111390b6.msu"

        ' 05042017
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4014505
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/04/windows8.1-kb4014505-x64_a1e0e10ad5bf51a1e510d290828502d7c08299f2.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/04/windows8.1-kb4014505-x86_22dd8e92b06b82b1b208bcc6d7f63637cdad06d1.msu"
        ' 4014505 has no ARM file, while the very next entry, 4014507, lists all three platforms.
        ' ARM coverage is decided entry by entry.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 05042017
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4014507
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/04/windows8.1-kb4014507-x64_ebbbed9223ac18fbfd2c2665a9b81c17d17ec409.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/04/windows8.1-kb4014507-x86_3cfa48238702be191831633db286845a30bfd31f.msu"
        ' 4014507 keeps all three links under /c/ in the secu category.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/04/windows8.1-kb4014507-arm_cc0ccb62ca31d9f9bd29b7c3908b03c6295e226b.msu"

        ' 16022017 queue 18
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4014510
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/04/windows8.1-kb4014510-x64_80123251afe5d80381e5ce5610fa4d48558022b1.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/04/windows8.1-kb4014510-x86_33708888076bbc89eb6748d03fb7d2290f4a0649.msu"
        ' The ARM file name and suffix are upper-case, unlike the other two links. The string is
        ' stored exactly as written.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/04/Windows8.1-KB4014510-arm_2A79C2D1007748411773F6085C90BFE55B35EC39.msu"

        ' 16022017
        AnzDirectLinks = AnzDirectLinks + 1
        ' 4014510 and this entry share one layout: x64 and x86 in lower case under /c/, and an ARM
        ' link with an upper-case name.
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4014512
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/04/windows8.1-kb4014512-x64_6e89fd5979a5d163774afaddcfa34fbd89a4b5e1.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/04/windows8.1-kb4014512-x86_e0901a067139c1f12c5f45b3beede43c8b6f8255.msu"
        ' A search for the lower-case text "kb4014512" finds it in x64 and x86 but not in this ARM
        ' string, because String.Contains is case-sensitive.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/04/Windows8.1-KB4014512-arm_88D5A69D8A5457730E76FBEFEBC0CC8EBF6C89D2.msu"

        ' 09032017 queue 335
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4014546
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/03/windows8.1-kb4014546-x64_7e57e4bcf5890b21dd61d6f61198e476f2e497aa.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/03/windows8.1-kb4014546-x86_e5027840205efd4546ba5a7746dbd586fd967d49.msu"
        ' x64 is under /c/, while x86 and arm are under /d/. Each string stands on its own.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/03/windows8.1-kb4014546-arm_3bc4d0b10380cedfb268dfc8efa372268caafbe7.msu"

        ' 09032017 queue 333
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4014550
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/03/windows8.1-kb4014550-x64_c26837009b04f56491f8c45fdc548f69520105ba.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/03/windows8.1-kb4014550-x86_2480e905b55843645a64c98b4aa9637f4c1882a7.msu"
        ' 4014550 lists only x64 and x86, both under /c/.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 09032017
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4014551
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/03/windows8.1-kb4014551-x64_f94ceacbe02a896299f835ffdbd59772c43d6206.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/03/windows8.1-kb4014551-x86_a6af9c16d559e00e42ed45cdf1d7a72235edf5f2.msu"
        ' From 4014551 to 4014562, every entry that has an ARM link gives it an upper-case name.
        ' Here that link sits under /d/ together with x86.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/03/Windows8.1-KB4014551-arm_6ABC3B975B2723AC598719F011715C98204C6738.msu"

        ' 09032017
        AnzDirectLinks = AnzDirectLinks + 1
        ' 4014555 repeats the folder split of 4014551: x64 is under /c/, and x86 and arm are under
        ' /d/.
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4014555
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/03/windows8.1-kb4014555-x64_3bde0f75a2f8e4c352c0426df5816ccaf0a31e0c.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/03/windows8.1-kb4014555-x86_7302b627f7abefe8bc00bb1a282d3882636b5102.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/03/Windows8.1-KB4014555-arm_4C374B0317542F717B7616C4BD24B9E24A7D08D7.msu"

        ' 09032017
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4014556
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/03/windows8.1-kb4014556-x64_6edb0fa9223ba91e35865c44fe1b29e64880b96e.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/03/windows8.1-kb4014556-x86_5b9840177204e01c6c5d69ed00f61eac8cc732b0.msu"
        ' This is another upper-case ARM name, here under /c/ like the x64 and x86 links of
        ' 4014556.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/03/Windows8.1-KB4014556-arm_CDE4593D30C5EA8B05012CCD0F7D24ABB815959A.msu"

        ' 09032017
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4014562
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/03/windows8.1-kb4014562-x64_9501aa68a4842f68ad636dbd9fed5d67b619a2f2.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/03/windows8.1-kb4014562-x86_b9a510b371be58d8b2c816fd5b93d46518fd8d2a.msu"
        ' This is the last upper-case ARM name in this group. All three links of 4014562 are under
        ' /c/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/03/Windows8.1-KB4014562-arm_A1E6EC1AD9FF6AB8870D8BEC111AA0461A5B549B.msu"

        ' 09032017
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4014567
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/03/windows8.1-kb4014567-x64_a4ccf02561d260ab6b98cac35ba03e9b04d12318.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/03/windows8.1-kb4014567-x86_b94b191b193c2f1499dec694ed1e5f4e885a20eb.msu"
        ' 4014567 has no ARM file. x64 is under /c/ and x86 under /d/.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 09032017
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4014574
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/03/windows8.1-kb4014574-x64_a4aba619fa1eb29c2283886e485caecc8a404bc5.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/03/windows8.1-kb4014574-x86_2f6148eabd7af8f615f0a9952cf5eec07e9cfd32.msu"
        ' 4014574 lists x64 and x86 only, both under /c/.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 05042017
        AnzDirectLinks = AnzDirectLinks + 1
        ' 4014581, 4014587, 4014590 and 4014595 share one layout: the secu category, x64 and x86
        ' under /c/, and an empty arm.
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4014581
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/04/windows8.1-kb4014581-x64_968a2eed040a4ca6c74bc3b92af40e243fe22697.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/04/windows8.1-kb4014581-x86_9bdf1974c4f37a5469b892f6518e1a918d09e0e5.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        ' 05042017
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4014587
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/04/windows8.1-kb4014587-x64_d3837dc9058590e610a8ff83d4707fd3576588b2.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/04/windows8.1-kb4014587-x86_98eb8ec2b0b2e00e1eec17388aed45e3b2fd3600.msu"
        ' This entry has the same two-platform layout as 4014581.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 05042017
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4014590
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/04/windows8.1-kb4014590-x64_bb8bbb8d4481e5b6cfe44d3d3e51e1a67e9f5fd5.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/04/windows8.1-kb4014590-x86_44635960b89522e2f2b9e312e8cb8b5f0dd069a7.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        ' 05042017
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4014595
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/04/windows8.1-kb4014595-x64_93fc2b2f2d31ffa069ce4a2cb4ccbc88ac1299f5.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/04/windows8.1-kb4014595-x86_3b23d657716c3c77ca26d7bd89bee2552bc69ad6.msu"
        ' This is the last of the four two-platform secu entries that start at 4014581.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 08052017
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4014598
        ' 4014598 is in the updt category and lists only x64 and x86.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/05/windows8.1-kb4014598-x64_2a7aed1608a68a360602aca9f4eddab2703ec04d.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/05/windows8.1-kb4014598-x86_0d2a2ef3f2a17c2855aa6c753d6ecb6a4742de65.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        ' 05042017
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4014604
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/05/windows8.1-kb4014604-x64_2bc637b3798989a14a9e7e3cafce2a32928e774f.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/05/windows8.1-kb4014604-x86_c7d22d9204586820b5cd8cbdf04cdb9d454c7d0b.msu"
        ' 4014604 and 4014611 below both list all three platforms under /c/ in updt.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/05/windows8.1-kb4014604-arm_ef03ddb1264704fe619f0124f53e8f9793fff169.msu"

        ' 05042017
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4014611
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/05/windows8.1-kb4014611-x64_a2c43594c80203630ea8482302939aae85e09d5d.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/05/windows8.1-kb4014611-x86_e0b1bee1483cbc51a9c10cfca1a8895bec7cc79c.msu"
        ' This entry has the same layout as 4014604.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/05/windows8.1-kb4014611-arm_f5fdd2702755f59aea3b3126876e82511c22fa04.msu"

        ' 05042017
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4014656
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/03/windows8.1-kb4014656-x64_08a26a674b69907aa4e3bdec62c522a64abdd2f1.msu"
        ' x86 is under /d/ and x64 under /c/. arm is empty for 4014656.
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/03/windows8.1-kb4014656-x86_aef20ff5fc61e748d2c5f99fc19a40b3a0b66bd3.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        ' 05042017
        AnzDirectLinks = AnzDirectLinks + 1
        ' This is the second "IE11" entry. Both of its links are under /d/, and arm stays empty.
        Direct_Link(AnzDirectLinks).ver = "IE11"
        Direct_Link(AnzDirectLinks).Nr = 4014661
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/04/windows8.1-kb4014661-x64_168d9dbd0798063b820f9a7955d821af1ee7c012.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/04/windows8.1-kb4014661-x86_90a1ff11f987d1949524ac6858fd437e08df5e8e.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        ' 10052017
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4015193
        ' This entry is in the uprl category, with x64 under /d/ and x86 under /c/.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/uprl/2017/04/windows8.1-kb4015193-x64_40c9a8c1555366809121ea4874ec7f2a41673ef6.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/uprl/2017/04/windows8.1-kb4015193-x86_4bec576ece2da60c695b8103e62ebdb486d34848.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        ' 05042017
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4015547
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/04/windows8.1-kb4015547-x64_334d5e4922ed1e0441d15ae32ff56bff8eebdbb8.msu"
        ' x86 is under /d/ and x64 under /c/. 4015547 has no ARM file.
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/04/windows8.1-kb4015547-x86_4d0ac3b3126bcfd8ac50700ebaceeaef884b187e.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        ' 05042017
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4015550
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/04/windows8.1-kb4015550-x64_516ecbc130cb85fe3ae74f04c9f2cc791b669012.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/04/windows8.1-kb4015550-x86_34b3da759b4149d81a80fdf0fc8f61b76d9c6474.msu"
        ' 4015550 has all three links under /c/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/04/windows8.1-kb4015550-arm_d4340f2257ece0b8ed9d73849f7a4869d322e90e.msu"

        ' 05042017
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4015553
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/04/windows8.1-kb4015553-x64_7e9371da8cfd9aed1dc43600ff659ff8e9a17c62.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/04/windows8.1-kb4015553-x86_083d2a3560ef9f8f4ab3dc57cbf282e677172eb3.msu"
        ' All three links of 4015553 are under /d/ in updt.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/04/windows8.1-kb4015553-arm_c9a1a5ee23447aba98bd3b0db2bcee8fecba9966.msu"

        ' 2017-03
        AnzDirectLinks = AnzDirectLinks + 1
        ' This "IE11" entry is in the updt category rather than secu. arm stays empty, as for the
        ' other IE11 entries.
        Direct_Link(AnzDirectLinks).ver = "IE11"
        Direct_Link(AnzDirectLinks).Nr = 4016446
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/03/windows8.1-kb4016446-x64_f2c873bff778d4c1f6cafff2ba87834779dbd4d9.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/03/windows8.1-kb4016446-x86_625d54ef09b9a39645d2a7ec9cf9abafac0c9fe2.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2017-03 Preview
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4016754
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/03/windows8.1-kb4016754-x64_8eb75dca5e4e7f9f2d68c0310dbe2afc1484b795.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/03/windows8.1-kb4016754-x86_68fc232fb184c5454c2bbce69b9a5874923bbdcb.msu"
        ' 4016754 has both links under /d/ and no ARM file.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2017-04
        AnzDirectLinks = AnzDirectLinks + 1
        ' This "IE11" entry is in secu, with both links under /c/.
        Direct_Link(AnzDirectLinks).ver = "IE11"
        Direct_Link(AnzDirectLinks).Nr = 4018271
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/04/windows8.1-kb4018271-x64_73d231b6564968233d4e55d9b6b14077a3041aef.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/04/windows8.1-kb4018271-x86_9471b6ec61affff81ff75591a8cdff42f088ded2.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2017-04
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4018483
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/04/windows8.1-kb4018483-x64_f171fdc802a65276791ec58873bc9e7406ff445d.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/04/windows8.1-kb4018483-x86_eda2b04598ef0e885d8f41d1eec7bf0a4d7ef9f0.msu"
        ' 4018483 lists all three platforms, all under /c/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/04/windows8.1-kb4018483-arm_3e82891965eb164ac56156ab775953574d5ef935.msu"

        ' 2017-05
        AnzDirectLinks = AnzDirectLinks + 1
        ' For 4019213, cab is set to True after the links. It is one of the entries in this method
        ' that write cab at all.
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4019213
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/05/windows8.1-kb4019213-x64_008c048ea7ce4137735000710d030dc2719877ed.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/05/windows8.1-kb4019213-x86_97f3d9614082716523c7e59f855eac2888b611dc.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        Direct_Link(AnzDirectLinks).cab = True

        ' 2017-05
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4019215
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/05/windows8.1-kb4019215-x64_d06fa047afc97c445c69181599e3a66568964b23.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/05/windows8.1-kb4019215-x86_fe1cafb988ae5db6046d6e389345faf7bac587d7.msu"
        ' 4019215 covers all three platforms under /c/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/05/windows8.1-kb4019215-arm_6e2fdbdf320d30d4cb97525fd829b0077c723277.msu"

        ' 2017-05
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4019217
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/05/windows8.1-kb4019217-x64_5f9e89dc998a2c4f97bb93ccc18d956f3e44e892.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/05/windows8.1-kb4019217-x86_2c479bd9a709ae88a35f975248e535181747e04e.msu"
        ' 4019217 has the same layout as 4019215, but in the updt category.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/05/windows8.1-kb4019217-arm_8a99c7b4434743b4094c185e3a021278acb16256.msu"

        ' 2017-06
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4020322
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/uprl/2017/06/windows8.1-kb4020322-x64_97e026b9835035ffd89c0a2f6df6551369657a7d.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/uprl/2017/06/windows8.1-kb4020322-x86_731387fbfc555e3bf2c77664891526ccfc99f2f7.msu"
        ' 4020322 is in uprl, with both links under /d/ and no ARM file.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2017-04
        AnzDirectLinks = AnzDirectLinks + 1
        ' 4020499, 4020502, 4020505 and 4020514 share one layout: the updt category, x64 and x86
        ' under /c/, and an empty arm.
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4020499
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/04/windows8.1-kb4020499-x64_acf8c3e548c211cb6912c42eea7fa4332535b0b7.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/04/windows8.1-kb4020499-x86_e3f7e79207f21f10da2046293f8ba9bbac086f86.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2017-04
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4020502
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/04/windows8.1-kb4020502-x64_a91a0ebb414b44bcb9814af91ecf7aadcef8cae6.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/04/windows8.1-kb4020502-x86_6bee94b5bb540da454f66575f9c631b2d7e9dba4.msu"
        ' This entry has the same two-platform layout as 4020499.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2017-04
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4020505
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/04/windows8.1-kb4020505-x64_70724338c3f8ee2de60729f5d30382cc3af9b40a.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/04/windows8.1-kb4020505-x86_9f69e9b0fa463d5d154573777e57836ac03f4253.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2017-04
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4020514
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/04/windows8.1-kb4020514-x64_5472a27dddc9c15c85c1bc8e8ac306124290a85e.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/04/windows8.1-kb4020514-x86_afcd6be499a9f1363dfe6b85becb9266654672ab.msu"
        ' This is the last of the four two-platform updt entries that start at 4020499.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2017-05
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4020821
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/05/windows8.1-kb4020821-x64_e75817f6d9d75107704002ff9c5bf643a32adfea.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/05/windows8.1-kb4020821-x86_3723cf7fbe046bfc5f4f37aba91aba54e3c66668.msu"
        ' 4020821 lists all three platforms under /c/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/05/windows8.1-kb4020821-arm_68962f2183a60f523511abae2b1166f9cc814454.msu"

        ' 2017-05
        AnzDirectLinks = AnzDirectLinks + 1
        ' This "IE11" entry has both links under /c/ and an empty arm.
        Direct_Link(AnzDirectLinks).ver = "IE11"
        Direct_Link(AnzDirectLinks).Nr = 4021558
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/05/windows8.1-kb4021558-x64_35c1662c5cc78ec1e6a05b7b3ffeb2d78b94e8cd.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/05/windows8.1-kb4021558-x86_093b634f0c18e6b293fd58a3fcc6bc8ab627e48a.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2017-06
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 4021918 still takes a slot and a place in the sort like any other entry, even though it
        ' has no link.
        Direct_Link(AnzDirectLinks).Nr = 4021918
        ' The empty x64 and x86 links are intended, not missing. See the flags set below.
        Direct_Link(AnzDirectLinks).x64 = ""
        ' x86 is set to an empty string rather than left alone, so ReplaceLink can call Replace on
        ' it during the rewrite loop. arm is set the same way below.
        Direct_Link(AnzDirectLinks).x86 = ""
        Direct_Link(AnzDirectLinks).arm = ""
        Direct_Link(AnzDirectLinks).cab = True
        ' All three links are empty, so this entry gives no direct URL for any platform. These two
        ' flags are the only information it carries beyond Nr.
        Direct_Link(AnzDirectLinks).only_on_BRITENIX_server = True

        ' 2017-06
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4022717
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/06/windows8.1-kb4022717-x64_e24312d7ff6180331c022d75f09143ba71eefd80.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/06/windows8.1-kb4022717-x86_7379e5bda7842aa8e31b58f42f4dfdd8deb1d07c.msu"
        ' 4022717 has x64 and x86 under /c/ and no ARM file.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2017-07
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4022720
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/06/windows8.1-kb4022720-x64_0da04eeab7f676e6b3f3a00aeab20b183e0f3dff.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/06/windows8.1-kb4022720-x86_9f326e97917606005b866deea24d9b9135cc1fae.msu"
        ' All three links of 4022720 are under /d/ in updt.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/06/windows8.1-kb4022720-arm_0af4b9193b74578c6c42fcc85da5c36073940128.msu"

        ' 2017-07
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4022726
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/06/windows8.1-kb4022726-x64_56d692788e7e89b5b3e075f0ff7dc531b42a0560.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/06/windows8.1-kb4022726-x86_10ddfa09eaa4da44de663bf8746f102727145b17.msu"
        ' x64 is under /c/, while x86 and arm are under /d/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/06/windows8.1-kb4022726-arm_190a426eff77681445b8b8be310d95ad9316c0c8.msu"

        ' 2017-07
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4022730
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/06/windows8.1-kb4022730-x64_86ed7f0c62cb1012c4b3f98290bcef7e8a4387c0.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/06/windows8.1-kb4022730-x86_16fc7a95b795e4ee7de01a3a107b96ad1259c510.msu"
        ' 4022730 lists all three platforms under /c/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/06/windows8.1-kb4022730-arm_c64b7a860def87ee79ca46b78eb8fb7314c25d5f.msu"

        ' 13072017
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4024843
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/07/windows8.1-kb4024843-x64_4006239ed7305b8c990a2e0ff1e2116561e8b2a8.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/07/windows8.1-kb4024843-x86_7be9756e89348e426a73a1e15f6213bb6d701c61.msu"
        ' 4024843 and 4024847 below share one layout: updt, with all three links under /c/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/07/windows8.1-kb4024843-arm_3adf4e266adb15b2390a8bdcaae74edc17416270.msu"

        ' 13072017
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4024847
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/07/windows8.1-kb4024847-x64_1d3419df71a2806a9a74de99cd264b5c20622426.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/07/windows8.1-kb4024847-x86_7dc7386a4b3b45e58d4564d8b1f33acf05efd73a.msu"
        ' This entry has the same layout as 4024843.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/07/windows8.1-kb4024847-arm_974fffd68eb86b57fa7ea4d7a64241388e6eafbb.msu"

        ' 2017-07
        AnzDirectLinks = AnzDirectLinks + 1
        ' This "IE11" entry has both links under /c/.
        Direct_Link(AnzDirectLinks).ver = "IE11"
        Direct_Link(AnzDirectLinks).Nr = 4025252
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/07/windows8.1-kb4025252-x64_989b0643155e8aeaa7ddbc08a34b635d4878aed3.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/07/windows8.1-kb4025252-x86_a1b9607f2a9e478d72ee9cbc818ad3bea1dcbb95.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2017-07
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4025333
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/07/windows8.1-kb4025333-x64_b7373c4640f07e670e09b95624e8fd046085e201.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/07/windows8.1-kb4025333-x86_9b5454bc39e77a2056cb023991864191cc17b623.msu"
        ' 4025333 has x64 under /d/, x86 under /c/ and no ARM file.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2017-07
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4025335
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/07/windows8.1-kb4025335-x64_ab7c1aac80c6e99480178b77fa0d7bd3f796a611.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/07/windows8.1-kb4025335-x86_f87771667d269d6bb71d7e95a1ddc389151abfd2.msu"
        ' All three links of 4025335 are under /d/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/07/windows8.1-kb4025335-arm_0a11c9af270a7650411f6acfaf86482637ee2ebb.msu"

        ' 2017-07
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4025336
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/07/windows8.1-kb4025336-x64_b13c98376d2b720889d7cd0aaed50f772100bc49.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/07/windows8.1-kb4025336-x86_f53cb1703c69321be525eeae4d59defe37cda817.msu"
        ' 4025336 has all three links under /c/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/07/windows8.1-kb4025336-arm_5d42410360f774c48ef0b4300507f8f4b90b1119.msu"

        ' 2017-07
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4025376
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/07/windows8.1-kb4025376-x64_6e15e5bf0cbcf194db912150925f81660ce3498c.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/07/windows8.1-kb4025376-x86_b28165609ba865295986a576e14af40926e4d504.msu"
        ' 4025376 has all three links under /d/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/07/windows8.1-kb4025376-arm_17343fbee8eb4691d8c3886734d4dbadc0b1eb43.msu"

        ' 2017-06
        AnzDirectLinks = AnzDirectLinks + 1
        ' This is the last "IE11" entry before the 4033369 group. Both links are under /c/ and arm
        ' is empty.
        Direct_Link(AnzDirectLinks).ver = "IE11"
        Direct_Link(AnzDirectLinks).Nr = 4032782
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/06/windows8.1-kb4032782-x64_5d35c6b2a34e704f5d367dba2f5a45b26551e152.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/06/windows8.1-kb4032782-x86_7ee3e13c60814800de6b2d29bd03034a6ea58761.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        ' ohne Nummer in der Update-History
        ' 26072017
        AnzDirectLinks = AnzDirectLinks + 1
        ' In this entry and the 23 after it, Nr is written before ver, the reverse of the usual
        ' order. Both go to the same slot, so the order has no effect. If the method starts at k,
        ' the group fills slots k + 61 to k + 84.
        Direct_Link(AnzDirectLinks).Nr = 4033369
        Direct_Link(AnzDirectLinks).ver = ""
        ' Here x64 and x86 are .cab files while the ARM link below is an .msu. The cab setting at
        ' the end of this entry depends on that split.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/windows8.1-kb4033369-x64_B036F9E73BA6DE7AA77FDBE79DDB1C0797DEACF8.cab"
        ' The x86 name begins with "Windows8.1-KB" in mixed case, while the x64 name above begins
        ' in lower case. The strings are stored exactly as written.
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/Windows8.1-KB4033369-x86_0C35BE9141218DABC17B1F555862E12F75AE118C.cab"
        ' This ARM link is the only link of 4033369 that ends in .msu. The x64 and x86 links are
        ' .cab files.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/Windows8.1-KB4033369-arm_DA450E75F9635FC6C8700E97B967DDF92709CBE0.msu"
        ' The flag follows the platform. The x64 and x86 links are .cab files and the ARM link is
        ' an .msu, so cab is True only when Foundation_is_arm is False. The value is read once,
        ' while this method runs. Foundation_is_arm must therefore be set before the catalogue is
        ' filled, and changing it later does not update this entry.
        Direct_Link(AnzDirectLinks).cab = Not Foundation_is_arm

        ' Numbers 4033370 to 4033392 follow the same pattern as this one. Each x64/x86 link is an
        ' NDP471 installer that differs from the others only in the code before the hash, and each
        ' ARM link is an .msu named after the entry's own number.
        AnzDirectLinks = AnzDirectLinks + 1
        ' From 4033370 on, Nr rises by one per entry up to 4033392. The group therefore adds 23
        ' entries after 4033369, or 24 counting it.
        Direct_Link(AnzDirectLinks).Nr = 4033370
        Direct_Link(AnzDirectLinks).ver = ""
        ' The single .exe named x86-x64 serves both 32-bit and 64-bit. Its file name carries
        ' KB4033342, not this entry's Nr, so the update number cannot be read back from the link.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/NDP471-KB4033342-x86-x64-AllOS-ARA_15C1050286AAECE3DB4D7BFAB355CF3E93310D87.exe"
        ' This copies the x64 link into x86, so it must stay below the x64 assignment. If it ran
        ' first, x86 would receive whatever value the slot held before.
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        ' The ARM link is the only link in this entry whose name carries 4033370, the entry's own
        ' Nr.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/Windows8.1-KB4033370-arm_23D6B1E6AE68F7BEC4CC97BB1BF6B2A88CB0E69C.msu"
        ' This is the same expression as for 4033369, so cab for all 24 entries of the group is
        ' fixed by the value Foundation_is_arm has when this method runs.
        Direct_Link(AnzDirectLinks).cab = Not Foundation_is_arm

        ' From here the counter increment sits on a numbered line, but the block is the same as
        ' for 4033370: raise the counter, then write Nr, ver, x64, x86 (copied from x64), arm and
        ' cab.
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).Nr = 4033371
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/NDP471-KB4033342-x86-x64-AllOS-CHS_C4E9BE59DA4F8673A7EE119CFE3A80E934CD4418.exe"
        ' x86 copies x64 only after x64 has been written on the line above, as in 4033370. After
        ' this line the two fields hold equal strings.
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/Windows8.1-KB4033371-arm_E51EC878206114B2AF4FD47C25F670CEA4F361BC.msu"
        Direct_Link(AnzDirectLinks).cab = Not Foundation_is_arm

        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).Nr = 4033372
        Direct_Link(AnzDirectLinks).ver = ""
        ' This x64 installer name differs from the one in 4033371 only in the code before the
        ' hash. The ARM link is a separate .msu for 4033372.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/NDP471-KB4033342-x86-x64-AllOS-CHT_F37FBEE49063D41F82880D9906C5E399949AD30A.exe"
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/Windows8.1-KB4033372-arm_BCC675360B7AE5E9F24834A4F65B6CEDECAFAD87.msu"
        Direct_Link(AnzDirectLinks).cab = Not Foundation_is_arm

        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).Nr = 4033373
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/NDP471-KB4033342-x86-x64-AllOS-CSY_1F8A55F297E041D2605D05B27D024375591728EB.exe"
        ' x86 is copied from x64 again. A change to this entry's x64 link carries over to x86 as
        ' long as this line stays below it.
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/Windows8.1-KB4033373-arm_A1492D3A5CF2865F2C0F5FD6D8F529657CD113F6.msu"
        Direct_Link(AnzDirectLinks).cab = Not Foundation_is_arm

        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).Nr = 4033374
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/NDP471-KB4033342-x86-x64-AllOS-DAN_B754579A5BB1C4EB03B77350145C7D87290D0272.exe"
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        ' The ARM link of 4033374 is the only link here with the entry's own number in its name.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/Windows8.1-KB4033374-arm_C7E4891AC78D98FA2926F6E06385DA5F861A26A5.msu"
        Direct_Link(AnzDirectLinks).cab = Not Foundation_is_arm

        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).Nr = 4033375
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/NDP471-KB4033342-x86-x64-AllOS-DEU_F741F12A98102885D4E28CE35436A02F869FA09E.exe"
        ' As in every entry of this group, x86 is not an independent link but the same string as
        ' x64.
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/Windows8.1-KB4033375-arm_E1534062D4354CD3519FCAC2F95B89F6F6F20743.msu"
        ' cab again depends only on Foundation_is_arm and not on any link of this entry.
        Direct_Link(AnzDirectLinks).cab = Not Foundation_is_arm

        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).Nr = 4033376
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/NDP471-KB4033342-x86-x64-AllOS-ELL_6D8ED1FACBFB0C537357972EFB01D58065963DCF.exe"
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        ' Each ARM name in this group follows one pattern: "Windows8.1-KB", then Nr, then "-arm",
        ' with an upper-case suffix.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/Windows8.1-KB4033376-arm_6D6B292A7281D4A558547D4CDD34CF7C9D72E432.msu"
        Direct_Link(AnzDirectLinks).cab = Not Foundation_is_arm

        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).Nr = 4033377
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/NDP471-KB4033342-x86-x64-AllOS-ESN_F15A16A287BBBD9E9C90C97BA7CAEB18A36ED031.exe"
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/Windows8.1-KB4033377-arm_9BB45672C92A08160FD2404C973935F959B4E83B.msu"
        Direct_Link(AnzDirectLinks).cab = Not Foundation_is_arm

        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).Nr = 4033378
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/NDP471-KB4033342-x86-x64-AllOS-FIN_7C07E53ECB07858415268E8FCE19F2728E4F85DB.exe"
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        ' The ARM link for 4033378 lies in the same ftpk folder as the x64 installer.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/Windows8.1-KB4033378-arm_6C7261D4866C85E3223EDD7CB641AB7DC14C871C.msu"
        Direct_Link(AnzDirectLinks).cab = Not Foundation_is_arm

        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).Nr = 4033379
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/NDP471-KB4033342-x86-x64-AllOS-FRA_A359F025E6F64E87805C06AF17962AA57D93EA50.exe"
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/Windows8.1-KB4033379-arm_0B96854FEA74E88A0D8A30F1DC68CE70B1EED6CC.msu"
        Direct_Link(AnzDirectLinks).cab = Not Foundation_is_arm

        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).Nr = 4033380
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/NDP471-KB4033342-x86-x64-AllOS-HEB_0DDA686DF6246743E88AA81B99EA549AEABF3999.exe"
        ' x86 equals x64 here too, so both platforms point at the same installer file.
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/Windows8.1-KB4033380-arm_C71C9A9FB73D70E1643ADEA61A297260709A51C3.msu"
        Direct_Link(AnzDirectLinks).cab = Not Foundation_is_arm

        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).Nr = 4033381
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/NDP471-KB4033342-x86-x64-AllOS-HUN_6E4AE015018B519F8175BA640FEAFA4CCF5073AA.exe"
        ' This line mirrors x64 as in the rest of the group. Removing it would leave x86 with
        ' whatever the slot held before.
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/Windows8.1-KB4033381-arm_5749C5E7153966FFF7B81DDF0B9DB5E0660DFA21.msu"
        Direct_Link(AnzDirectLinks).cab = Not Foundation_is_arm

        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).Nr = 4033382
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/NDP471-KB4033342-x86-x64-AllOS-ITA_011C1BB33E8E35D552D857EE5DC823E19CF274CB.exe"
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/Windows8.1-KB4033382-arm_E2D7470D8D481147307997861017FF6B5AF3694D.msu"
        Direct_Link(AnzDirectLinks).cab = Not Foundation_is_arm

        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).Nr = 4033383
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/NDP471-KB4033342-x86-x64-AllOS-JPN_B97B3241506790C262D075004E3DC9E353C64720.exe"
        ' This entry has the same shape as 4033370. Only Nr, the installer code and the ARM link
        ' change.
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/Windows8.1-KB4033383-arm_8201D0456CC70AB16F11644E5D4ECDE90A3BA133.msu"
        Direct_Link(AnzDirectLinks).cab = Not Foundation_is_arm

        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).Nr = 4033384
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/NDP471-KB4033342-x86-x64-AllOS-KOR_2CEFC78FB8A9CDC9B35DB04939E02B9C02E94641.exe"
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        ' Each ARM link in this group ends in .msu, whatever cab holds for the entry.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/Windows8.1-KB4033384-arm_7F69A2BA97988AC9978277545750DC72BA06380E.msu"
        Direct_Link(AnzDirectLinks).cab = Not Foundation_is_arm

        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).Nr = 4033385
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/NDP471-KB4033342-x86-x64-AllOS-NLD_25C0FAE8A71ECC10BA73EB03F455634BAC940D00.exe"
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/Windows8.1-KB4033385-arm_A72556ECBDFC4D5AADE85AB34BE4F01FBEB97E86.msu"
        Direct_Link(AnzDirectLinks).cab = Not Foundation_is_arm

        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).Nr = 4033386
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/NDP471-KB4033342-x86-x64-AllOS-NOR_C58536DC16FCAAA76170D5A42B5A89127AA30EE2.exe"
        ' x86 takes the 4033386 installer string from x64.
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/Windows8.1-KB4033386-arm_1BA3686DC3E99E12B238286147D835526DB3F817.msu"
        Direct_Link(AnzDirectLinks).cab = Not Foundation_is_arm

        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).Nr = 4033387
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/NDP471-KB4033342-x86-x64-AllOS-PLK_39ED94A26055325B9FC35E69020D469F35A2276F.exe"
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/Windows8.1-KB4033387-arm_987E4BA613A105BA111C87C4866A48BDE93D1790.msu"
        Direct_Link(AnzDirectLinks).cab = Not Foundation_is_arm

        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).Nr = 4033388
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/NDP471-KB4033342-x86-x64-AllOS-PTB_A32DED9E58AE46362745311BDE1810EAB26064D9.exe"
        ' x86 mirrors x64 for 4033388.
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/Windows8.1-KB4033388-arm_356C49505A011653B3EF5080E464021A7E0BE618.msu"
        Direct_Link(AnzDirectLinks).cab = Not Foundation_is_arm

        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).Nr = 4033389
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/NDP471-KB4033342-x86-x64-AllOS-PTG_9DF51B0EA9A78D07B575BC3538062AA73FC31F0C.exe"
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/Windows8.1-KB4033389-arm_2E8749198CC2207128CC905437BB43AC75A6E540.msu"
        Direct_Link(AnzDirectLinks).cab = Not Foundation_is_arm

        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).Nr = 4033390
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/NDP471-KB4033342-x86-x64-AllOS-RUS_FF8A67C64776BF6F58CAC692CC2352AEB332B28F.exe"
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        ' The ARM link for 4033390 follows the same upper-case naming pattern as the rest of the
        ' group.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/Windows8.1-KB4033390-arm_8AE9B5A7AAB613567170991514CD2A54E8D7984C.msu"
        Direct_Link(AnzDirectLinks).cab = Not Foundation_is_arm

        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).Nr = 4033391
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/NDP471-KB4033342-x86-x64-AllOS-SVE_B33835380B96A91EEDF4FDB6CF7E24C997227CC7.exe"
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/Windows8.1-KB4033391-arm_1DA4E4427D40590CDFAC070D22E24243FF3D2001.msu"
        Direct_Link(AnzDirectLinks).cab = Not Foundation_is_arm

        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).Nr = 4033392
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/NDP471-KB4033342-x86-x64-AllOS-TRK_7DB63E60F21AF6EB9D79C5A67596FCA2BB6CBE24.exe"
        Direct_Link(AnzDirectLinks).x86 = Direct_Link(AnzDirectLinks).x64
        ' This is the last ARM link of the group. After this entry the counter has risen by 24
        ' since 4033369 was written.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2017/11/Windows8.1-KB4033392-arm_685EAEE728046180C347467ED35259D3F78FB54C.msu"
        ' This is the last cab write in this method that reads Foundation_is_arm.
        Direct_Link(AnzDirectLinks).cab = Not Foundation_is_arm

        ' Nummer nicht aus der Update-History
        ' 02082017
        AnzDirectLinks = AnzDirectLinks + 1
        ' 4033428 fills only x64. x86 and arm are still written, as empty strings, which keeps all
        ' three fields non-Nothing for ReplaceLink in Get_Direct_Links.
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4033428
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/07/windows8.1-kb4033428-x64_6a48934e05183527ce3d476a15b0285d71781e72.msu"
        Direct_Link(AnzDirectLinks).x86 = ""
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2017-11
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4033587
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/06/windows8.1-kb4033587-x64_77f4d86368e721d4fcc9c7c75fa19cdafa5cc91e.msu"
        ' 4033587 is also x64-only, with its link under /d/.
        Direct_Link(AnzDirectLinks).x86 = ""
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2017-08
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4033989
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/08/windows8.1-kb4033989-x64_6ae9938abb18dcbcc81ada4676ff43b219d11161.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/08/windows8.1-kb4033989-x86_2f4d17ee00c94118ea9a98adf67f36388148a41f.msu"
        ' 4033989 and 4033991 below share a folder split: x64 and arm under /c/, x86 under /d/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/08/windows8.1-kb4033989-arm_ba9bde8a2a1e1d2f2b21d90bbc57819d9fb6f762.msu"

        ' 2017-08
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4033991
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/08/windows8.1-kb4033991-x64_e8495159c931ff4c7008d6eb3adb0076dabd80d8.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/08/windows8.1-kb4033991-x86_444a4a37ae0a0137fe9a35d52f2e3d0f7f128159.msu"
        ' This entry has the same split as 4033989.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/08/windows8.1-kb4033991-arm_db4042ca7a6c65ff3b4af6eb4861ec9da8c36037.msu"

        ' 2017-08
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4033997
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/08/windows8.1-kb4033997-x64_64fa4957c7badd60d47a02c7b3a2a5ccb6957e51.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/08/windows8.1-kb4033997-x86_e426969998a104a4f15590407f6aff23d7407cd2.msu"
        ' 4033997 has x64 under /c/ and x86 under /d/, but no ARM file.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2017-08
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4034662
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/08/windows8.1-kb4034662-x64_caca629e7162598e129cd3155a9f0d5a042663e0.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/08/windows8.1-kb4034662-x86_a27ceb7e509b8f5983118de224bf97da3ac144ac.msu"
        ' 4034662 has all three links under /c/ in secu.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/08/windows8.1-kb4034662-arm_7d4a511306578977d35becb7ba7d51290cd9c52e.msu"

        ' 2017-08
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4034663
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/08/windows8.1-kb4034663-x64_3548ad5d06fd186700030696947ace2e5acb60ee.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/08/windows8.1-kb4034663-x86_ffd9f8bebdfa17cad5f1f01033e5bdd0448c8722.msu"
        ' 4034663 repeats the 4033989 split: x64 and arm under /c/, x86 under /d/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/08/windows8.1-kb4034663-arm_7640954a074bcadc3edd558b0aba6f7f65cf88cc.msu"

        ' 2017-08
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4034672
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/08/windows8.1-kb4034672-x64_c61bc3ec32270beb2862e0b0fd26cc68de8f2dfc.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/08/windows8.1-kb4034672-x86_015b1fbe62f46b0280e26bb6f24d15628ae3b8e7.msu"
        ' 4034672 has x64 under /c/, x86 under /d/ and no ARM file.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2017-08
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4034681
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/08/windows8.1-kb4034681-x64_1b4c0bd5f49b3ed6c7fd2cc5f6c3bb6d22d26b57.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/08/windows8.1-kb4034681-x86_e88ca40cf477dc3a59ba6bfe9fcc374f4d907515.msu"
        ' For 4034681, x64 and arm are under /d/ and x86 is under /c/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/08/windows8.1-kb4034681-arm_6a47762ee1240729cb176a848b62ed2e3fa1072c.msu"

        ' Nummer nicht aus der Update-History
        ' 2017-09
        AnzDirectLinks = AnzDirectLinks + 1
        ' This "IE11" entry has both links under /d/.
        Direct_Link(AnzDirectLinks).ver = "IE11"
        Direct_Link(AnzDirectLinks).Nr = 4034733
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/07/windows8.1-kb4034733-x64_6043721d506d88fe0f508febad6f246275e91235.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/07/windows8.1-kb4034733-x86_0af0128a043a2d5c3f86c4bc5e9c91e269cfae41.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2017-09
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4035509
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/07/windows8.1-kb4035509-x64_1e0cc66f6482a01ed0b55dbf8cabe9a5202e5c82.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/07/windows8.1-kb4035509-x86_a81d5e7d09bfb9fe3863b8b790e7f6dbb5f4c5e3.msu"
        ' 4035509 has both links under /d/ and no ARM file.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2017-08
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4036479
        ' The file name carries no KB number and says windows6.2, not windows8.1. Nr is the only
        ' thing tying this package to 4036479.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/08/windows6.2-hypervintegrationservices-x64_bc9cdfe847e27d6b5606632265ca28d7259ad099.cab"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/08/windows6.2-hypervintegrationservices-x86_6f8d72f6566922e6ef905d0cd9c3be91edab40e7.cab " ' fuer 8.1 für x86 ohne Anzeige in WSUSOffline
        ' arm holds the text "no download link" rather than "". A test for an empty string
        ' therefore sees a value here and does not treat ARM as missing.
        Direct_Link(AnzDirectLinks).arm = "no download link" ' for ARM, only for BRITENIX
        ' 4036479 is one of the entries in this method that set cab to True.
        Direct_Link(AnzDirectLinks).cab = True

        ' 2017-08
        AnzDirectLinks = AnzDirectLinks + 1
        ' This "IE11" entry has x64 under /d/ and x86 under /c/.
        Direct_Link(AnzDirectLinks).ver = "IE11"
        Direct_Link(AnzDirectLinks).Nr = 4036586
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/08/windows8.1-kb4036586-x64_b6b49d1bc62f547698325ba6945a1b7b6e630725.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/08/windows8.1-kb4036586-x86_2cce23b908d860c489d1e12127291fdcebe4b8fc.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2017-09
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4038774
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/09/windows8.1-kb4038774-x64_58a66bff6ad7d947bb2e4835f8177bd51e18228a.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/09/windows8.1-kb4038774-x86_475a98574423936287fc1d74a277dce7bce5ff7e.msu"
        ' 4038774 has x64 and arm under /d/ and x86 under /c/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/09/windows8.1-kb4038774-arm_89612465b31b9de54c3ab9ed94f0f546323ca2b3.msu"

        ' 2017-09
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4038792
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/08/windows8.1-kb4038792-x64_e9ea069b7ce0fae45ef3e1d1679f17ea61fe0ee5.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/08/windows8.1-kb4038792-x86_6d85dec1d246db7d51a2961f85a68bcc0b492756.msu"
        ' 4038792 has x64 and x86 under /d/ and arm under /c/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/08/windows8.1-kb4038792-arm_98c683fe5c0255551fef63872038175afb8d64bf.msu"

        ' 2017-09
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4038793
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/09/windows8.1-kb4038793-x64_14934122608b58b49cbe6fb3a8834010544f2263.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/09/windows8.1-kb4038793-x86_cb87f6bca9c91629fe9e45c0dcc2395fd5de745b.msu"
        ' 4038793 lists x64 and x86 only, both under /c/.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2017-09
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4038806
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/09/windows8.1-kb4038806-x64_4d480485c8fb81f2bc6de583ff42c19f4c772a6a.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/09/windows8.1-kb4038806-x86_38dfa5c92f478e27e73a9576606efc77e8b56745.msu"
        ' 4038806 has x64 under /d/, and x86 and arm under /c/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/09/windows8.1-kb4038806-arm_aee1fc2dbb7aee2fa77819922943bc9875f5c371.msu"

        ' 2017-08
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4038922
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/08/windows8.1-kb4038922-x64_39ed1d72bd075673603e3e50625e599ddf32f253.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/08/windows8.1-kb4038922-x86_a5e32cfa425b7947ef0e334080e9cb56706b201d.msu"
        ' 4038922 has both links under /d/ and no ARM file.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2017-08
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4039871
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/08/windows8.1-kb4039871-x64_237847fc69440c8816e83e37b6816a72889025da.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/08/windows8.1-kb4039871-x86_d01019443214b74861243c3bb76b12ede7c6424b.msu"
        ' 4039871 has both links under /c/ and no ARM file.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2017-09
        AnzDirectLinks = AnzDirectLinks + 1
        ' This "IE11" entry has x64 under /d/ and x86 under /c/.
        Direct_Link(AnzDirectLinks).ver = "IE11"
        Direct_Link(AnzDirectLinks).Nr = 4040685
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/09/windows8.1-kb4040685-x64_48e3de17b805bde2bcbddbdea9d76a9db5f099d7.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/09/windows8.1-kb4040685-x86_e4794552dc55a6e22675c26bd06b9037fe9a1d29.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2017-09
        AnzDirectLinks = AnzDirectLinks + 1
        ' 4040956, 4040958 and 4040967 share one layout: secu, x64 and x86 under /c/, and an empty
        ' arm.
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4040956
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/09/windows8.1-kb4040956-x64_80a6dd53626607108b9287fbab5cc08fc1665c35.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/09/windows8.1-kb4040956-x86_f798693d9050ff21d2adf1d8b7f8c5868b0e182e.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2017-09
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4040958
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/09/windows8.1-kb4040958-x64_5b797c33421f7d6ccdfdf6c4d50da5a57d92448e.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/09/windows8.1-kb4040958-x86_a6dd00426602f8570490c6d17a288214768df810.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2017-09
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4040967
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/09/windows8.1-kb4040967-x64_4fef8d9dd4c6101a01eac7fb7eb8f14bc2dac70e.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/09/windows8.1-kb4040967-x86_e3ed11e35819974caa13170ee8c4527c93d5eb3e.msu"
        ' This is the last of the three two-platform secu entries that start at 4040956.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2017-09
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4040972
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/09/windows8.1-kb4040972-x64_5ab17d824ffddb74360fb95e1d5567484cf6be40.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/09/windows8.1-kb4040972-x86_5feaef9ef929ceccb2dc450b0675ea31f37ff998.msu"
        ' 4040972 has x64 and arm under /d/ and x86 under /c/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/09/windows8.1-kb4040972-arm_876638ca7bd6fe37f8c044c1af7b28228c2eb04a.msu"

        ' 2017-09
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4040974
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/09/windows8.1-kb4040974-x64_5f12bc64d00bce11290d4ba790c373cc2de16763.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/09/windows8.1-kb4040974-x86_a31deca71a4eefef978a7a5c5bf92e5d242d0c46.msu"
        ' This entry has the same folder split as 4040972, but its ARM name is upper-case.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/09/Windows8.1-KB4040974-arm_15CC60CC0DDF7DD18762724FED8C0B68A17E6634.msu"

        ' 2017-09
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4040981
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/09/windows8.1-kb4040981-x64_acc8f5a9ac418dad332e87a117c21ef8c96b983c.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/09/windows8.1-kb4040981-x86_96da978d6f44b2918905d02d6935d31819fb21d1.msu"
        ' 4040981 has x64 under /d/, x86 under /c/ and no ARM file.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2017-10
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4041685
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/10/windows8.1-kb4041685-x64_6899909a956b59afe33f4ba9ce28fd6f34a91f0b.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/10/windows8.1-kb4041685-x86_7bd2846eff8fbb8564f5c1d19b35768d718996bd.msu"
        ' 4041685 has all three links under /c/ in updt.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/10/windows8.1-kb4041685-arm_e2182899d1c7fc1c4764e6cbaeb070ffac2f696e.msu"

        ' 2017-10
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4041687
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/10/windows8.1-kb4041687-x64_e7b27a7e1f61c87e14a56a05df0ac00c8a1a1190.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/10/windows8.1-kb4041687-x86_b969d9198bf3c723475eda2ea5ba911d4d36fc11.msu"
        ' 4041687 has both links under /d/ and no ARM file.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2017-10
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4041693
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/10/windows8.1-kb4041693-x64_31e473824b705bf05f3befc423d39fa0c6d0fb49.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/10/windows8.1-kb4041693-x86_41b49d3c5999a26342760bf797bd04281bd13f2d.msu"
        ' 4041693 has x64 under /c/ and x86 under /d/.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2017-10
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4041777
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/10/windows8.1-kb4041777-x64_f2d8c103970302a8530d8a191214cbda3938cd7f.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2017/10/windows8.1-kb4041777-x86_61c249ba827bfc14af2c1afabb70f0878f477787.msu"
        ' arm is under /d/, while x64 and x86 are under /c/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/10/windows8.1-kb4041777-arm_036ec4fa345f0b6722a64f144be1498ea4a3ca9c.msu"

        ' no Nr
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' Nr is set despite the comment above. It matches the KB number in all three file names.
        Direct_Link(AnzDirectLinks).Nr = 4043763
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/09/windows8.1-kb4043763-x64_43ee1bcf226bf0e85ce32b60a7b6ce866955d205.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/09/windows8.1-kb4043763-x86_f5886476d7bf25fbb5638d4f83e360b1018a29a6.msu"
        ' 4043763 has all three links under /d/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/09/windows8.1-kb4043763-arm_7ef939afce0a7b5de2a9961b6b7423fba0d9e57f.msu"

        ' 2017-10
        AnzDirectLinks = AnzDirectLinks + 1
        ' 4049179 is written before 4047206, 4048951, 4048958, 4048961 and 4049068, which all have
        ' lower numbers. The sort in Get_Direct_Links puts those five in front of it.
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4049179
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/10/windows8.1-kb4049179-x64_7c81c8f9643389e2874a17826f93e3d5360bb197.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/10/windows8.1-kb4049179-x86_152051796933310078c683767e381cfa831ec028.msu"
        ' 4049179 has all three links under /c/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/10/windows8.1-kb4049179-arm_615c33dcb8fce8834d8dd9c39c7277d4b8a83b9a.msu"

        ' 2017-11
        AnzDirectLinks = AnzDirectLinks + 1
        ' Worked slots: starting at k, 4049179 is written to slot k + 116 and this entry to k +
        ' 117. After the sort the order of the two is reversed. Both links here are under /d/.
        Direct_Link(AnzDirectLinks).ver = "IE11"
        ' Entries are not strictly in ascending Nr order: 4047206 comes after 4049179. Nothing
        ' that reads Direct_Link in order may assume it is sorted.
        Direct_Link(AnzDirectLinks).Nr = 4047206
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/11/windows8.1-kb4047206-x64_f4c1d213e620bb97c69f774a1e0d4dd719149da7.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/11/windows8.1-kb4047206-x86_43cbccfc73ae814d9e262e396eafc77b2afd89c7.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2017-11
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4048951
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/11/windows8.1-kb4048951-x64_bce86ce93a47bd7de74ec5aa981ba156c5f1e6dc.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/11/windows8.1-kb4048951-x86_5b6e65493b9c9d93102ac71730d5b710e78ecfa2.msu"
        ' 4048951 has all three links under /d/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/11/windows8.1-kb4048951-arm_7dd0999f1c11a98b090398918c447114e157ca22.msu"

        ' 2017-11
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4048958
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/11/windows8.1-kb4048958-x64_752378a781e1c600c37cf55245aeb47fd171a564.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/11/windows8.1-kb4048958-x86_fb13d6f86c3c2077d5844a69c76cb3fbac540563.msu"
        ' 4048958 has the same layout as 4048951.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/11/windows8.1-kb4048958-arm_031e3c8bfab347153b0357041a71308f0bae9b6f.msu"

        ' 2017-11
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4048961
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/11/windows8.1-kb4048961-x64_0ddb2e8e077b235153737992e8ba9cf91c74318d.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/11/windows8.1-kb4048961-x86_29dbc6ebee42f436d033ecfd427183899802080e.msu"
        ' 4048961 has both links under /d/ and no ARM file.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2017-11
        AnzDirectLinks = AnzDirectLinks + 1
        ' Among this method's entries, 4049068 is the highest number below 4049179, so after the
        ' sort it comes before 4049179 with no other entry of this method between them.
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4049068
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/uprl/2017/11/windows8.1-kb4049068-x64_f581f75f2d33052e613afae0faeae65457097f12.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/uprl/2017/11/windows8.1-kb4049068-x86_c6045b4870681e55c8929a54424c21cde9f9e26b.msu"
        ' This entry is in uprl, with both links under /d/ and no ARM file.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2017-11
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4050946
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/11/windows8.1-kb4050946-x64_76a7169f41c78e8200530d0d16f08ccb405f5645.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/11/windows8.1-kb4050946-x86_0a007ecaaa32bb6ea3bfcb2d3edb2da038fde0b5.msu"
        ' 4050946 and 4051613 below both have all three links under /d/ in updt.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/11/windows8.1-kb4050946-arm_abcfd69fce4c725d8882dab852826c0a57812d8b.msu"

        ' 2017-11
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4051613
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/10/windows8.1-kb4051613-x64_a7b2eeb5ed13a16d9bf7088acc5855cb0d4d4b69.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/10/windows8.1-kb4051613-x86_902ebab1b81390e1bdd1eeb72cd1eb74502d32dd.msu"
        ' This entry has the same layout as 4050946.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/10/windows8.1-kb4051613-arm_9c1702b043971884088ad0928c28037122727d41.msu"

        ' no Nr
        AnzDirectLinks = AnzDirectLinks + 1
        ' 4051956 lists only x64 and x86, both under /d/ in uprl.
        Direct_Link(AnzDirectLinks).ver = ""
        ' Nr is set despite the comment above. It matches the KB number in both file names.
        Direct_Link(AnzDirectLinks).Nr = 4051956
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/uprl/2017/11/windows8.1-kb4051956-x64_dbab4117259be4b3ef6924198865c3b669cc6958.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/uprl/2017/11/windows8.1-kb4051956-x86_3db0724d50a601e194b52e7ecb32b5e9f5e560f5.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2017-11
        AnzDirectLinks = AnzDirectLinks + 1
        ' This "IE11" entry has x64 under /c/ and x86 under /d/.
        Direct_Link(AnzDirectLinks).ver = "IE11"
        Direct_Link(AnzDirectLinks).Nr = 4052978
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/11/windows8.1-kb4052978-x64_95978dba754b4097031f369a23bf1c17bd81f7d7.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/11/windows8.1-kb4052978-x86_dffd7add5ff57ce58d4d3fa250999d0c76ddb059.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2017-12 
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4053577
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/12/windows8.1-kb4053577-x64_069ca18d46c623dec7bc674b4b55324b623499dd.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/12/windows8.1-kb4053577-x86_646dccf69a275011b53d70caaad6ecc51fc29565.msu"
        ' 4053577 has all three links under /c/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/12/windows8.1-kb4053577-arm_e30c19c31fb5a714bfe5ff95d2a4246a377bee77.msu"

        ' 2018-01
        AnzDirectLinks = AnzDirectLinks + 1
        ' 4054170, 4054177 and 4054182 share one layout: secu, x64 and x86 under /c/, and an empty
        ' arm.
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4054170
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/01/windows8.1-kb4054170-x64_ae77555a1aff3da0c4d09c9c4e10d9d97cfd0897.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/01/windows8.1-kb4054170-x86_aa799b20bd1d5798708eb64d02a0dcb5dd4ebf58.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2018-01
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4054177
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/01/windows8.1-kb4054177-x64_432e54d7685a430cdb33835e4bebabda1a37f8ad.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/01/windows8.1-kb4054177-x86_d8ef5c0296a85e137840feaa65ddb64a35a5034e.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2018-01
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4054182
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/01/windows8.1-kb4054182-x64_a4fad5133c9922c5a765f6fecdced9f4a60669e3.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/01/windows8.1-kb4054182-x86_d19c2d74fd8845f8a60338190271754f62a474bf.msu"
        ' This is the last of the three two-platform entries that start at 4054170.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2018-01
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4054519
        ' The x64 link of 4054519 is under /d/.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/11/windows8.1-kb4054519-x64_ad78da956d88ae3cd98982c11730240668c0e93f.msu"
        ' The x86 link lies in the 2017/12 folder, while x64 and arm lie in 2017/11. The folder in
        ' a link does not have to match across platforms or the date comment above the entry.
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2017/12/windows8.1-kb4054519-x86_21ca425ce80ac20682f0ff1549c71cd81aaf885f.msu"
        ' arm is under /c/, while x64 and x86 are under /d/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/11/windows8.1-kb4054519-arm_eacfe1bc3a7ba6b7243e0582be868c33e7b3c6f2.msu"

        ' 2018-01
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4054522
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/12/windows8.1-kb4054522-x64_7076478c55f0da1cf0dd69d9d98151f74dc17528.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2017/12/windows8.1-kb4054522-x86_b0307fa394db475f8406fd136c2786e65600939e.msu"
        ' 4054522 has both links under /c/ and no ARM file.
        Direct_Link(AnzDirectLinks).arm = ""

        ' July Update Rollup
        AnzDirectLinks = AnzDirectLinks + 1
        ' This run covers 24 consecutive numbers, 4054566 to 4054589. Each has its own package for
        ' all three platforms, and all sit in the 2018/07 folder.
        Direct_Link(AnzDirectLinks).ver = ""
        ' Nr goes up by exactly one per entry from here to 4054589. The run takes the 24 slots k +
        ' 132 to k + 155 and raises AnzDirectLinks by 24.
        Direct_Link(AnzDirectLinks).Nr = 4054566
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054566-x64_e780e6efac612bd0fcaf9cccfe15d6d05c9cc419.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054566-x86_8ce600f77a00ee84c0e9bc13c5fb499cc454663e.msu"
        ' The first ARM link of the run is lower case and under /d/. The other 23 ARM links are
        ' under /c/ with an upper-case suffix.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054566-arm_ca7754f38ee6c99322b8429c83d8460761bc8a9d.msu"

        ' July Update Rollup
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4054567
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054567-x64_4c27c44d6ef4848b68240a17da5049573cf5b47f.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054567-x86_f62c21009480341d3cad2b83a8369803d68411a8.msu"
        ' From 4054567 on, x64 and x86 stay under /d/ and only arm moves to /c/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054567-arm_9E5A8615C48532B9C132DA9DDE4AD2F0677525CD.msu"

        ' July Update Rollup
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4054568
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054568-x64_1b083fae7a8c09b5f2e013669c9540ff82b45c96.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054568-x86_3518ffe3d758928ea75ec04b7ec2f53ce3f3ba51.msu"
        ' The ARM name keeps the lower-case "windows8.1-kb" prefix, and only the part after the
        ' underscore is in capitals, so a lower-case search for the kb number still finds it.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054568-arm_2554D14CDB88C5E4593C14A01FA035248D56A5F5.msu"

        ' July Update Rollup
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4054569
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054569-x64_80d0b3a2572d1fefc8f7f83e0d312b42d3f29836.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054569-x86_e8fb6009a97bde168394191c3e2e98937d80f428.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054569-arm_C87117C7F8E5C3731DF3FAA432DA6266FE829DD3.msu"

        ' July Update Rollup
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4054570
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054570-x64_c0198f5b3474f195389dbaeea5dadb98443f50bd.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054570-x86_8b5a1143a8bfbf8709ba7727eafbce03be19877e.msu"
        ' The Nr values of the run are all different and ascending, so the sort keeps these
        ' entries in the order they are written here.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054570-arm_AE8C54886A515DC92FA053750E20CECB37BBC4F6.msu"

        ' July Update Rollup
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4054571
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054571-x64_1e41a70d233b2e519a82a376ef23db9b7cf8736e.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054571-x86_07b7b72dd6ce83fd302fbbea860653c8153b355f.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054571-arm_70C6B60B35DB207605F77600F40A64DD8C63DCE4.msu"

        ' July Update Rollup
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4054572
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054572-x64_9ffc411361c41cec3e9d14fc53011e63aed09d7e.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054572-x86_55dc1daee5f3666ea4da421319a4c1e934d0106f.msu"
        ' This entry has the same layout as every entry of the run from 4054567 on.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054572-arm_2682ACE9BD7379D5B6C6E017AF1A29519BE6E719.msu"

        ' July Update Rollup
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4054573
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054573-x64_fa49e9b2010f8af9348aea886089a23882c473ee.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054573-x86_0822409cd171da2d04cb113177baf0b6036e9c4e.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054573-arm_5BE684866BBE577B68D5974DCCE7DF40C5359F02.msu"

        ' July Update Rollup
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4054574
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054574-x64_f9319fb1ed32d5e441efaf45147a6d737a70a7b3.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054574-x86_a7f103bd0dc75ead820fa37cdd9657706c81f489.msu"
        ' ver is written as "" on each entry of the run, and none of them has a variant.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054574-arm_C2130974B38C95586DF3DE5681E9FE70B2BA4976.msu"

        ' July Update Rollup
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4054575
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054575-x64_953d8907335eff01593fe9f52759f73fb9a14cce.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054575-x86_17733457c266fa4e979f7e4fec95de6ada52b49a.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054575-arm_3797DB77E33B6E8E4C988548BE4CF5A03D92124F.msu"

        ' July Update Rollup
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4054576
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054576-x64_98e793b21e736ac19ead41f152bb73a7e828940d.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054576-x86_33e7f596285f2f76b9e573591880609d28e34346.msu"
        ' This entry has the same /d/, /d/, /c/ split as the rest of the run.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054576-arm_0D54FCD7B61C1E34CFF51E44ACB1B2BCD606318A.msu"

        ' July Update Rollup
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4054577
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054577-x64_4d4fd17c55d2553c15ed635bab5bf26ee9d33439.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054577-x86_a0efd1d58839423e46518c4d416db0b503ab7cad.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054577-arm_B9AFAE6212710488BA972D7AA2BD5896287F5E51.msu"

        ' July Update Rollup
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4054578
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054578-x64_a3a83ecb02c80c0e671a5dc688e32b09f36cdd73.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054578-x86_a67f5706448c210d5b97545affa20c721e27c160.msu"
        ' 4054578 sits in slot k + 144 before the sort.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054578-arm_3EFF27FC9B6EA24959FB9EB6C909D2AA9CF46448.msu"

        ' July Update Rollup
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4054579
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054579-x64_68c1c8c051951a99e957e42c73af4117604ecf61.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054579-x86_fb081122a098def5560691b29c68532144424b1f.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054579-arm_9CB483ED3BF7F20B0C258BD00C51A09988BF2A8D.msu"

        ' July Update Rollup
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4054580
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054580-x64_0e4767eede7a81d5bd9cde725133b7854c914856.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054580-x86_b28f9ac9d8ebb6c9570fa2e2d92998a0c6939cd6.msu"
        ' This entry has the same layout as the entries around it in the run.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054580-arm_BF3FC1CA05E78D17E3A4F4FEAECF877B48A279E0.msu"

        ' July Update Rollup
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4054581
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054581-x64_c3fedd3bce18883b22d463884cadd70e57cf888f.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054581-x86_f1e0de79fe08ab054583ff7dde4e42d2ce87bcf1.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054581-arm_81930D1061AD39F317623467899928B1224C5E26.msu"

        ' July Update Rollup
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4054582
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054582-x64_9e493f61fec2f7040fea728522d1b6ac3e2ea76f.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054582-x86_4d1f57abda8c0c76b428088dd416959a068c5f54.msu"
        ' The part after the underscore differs for every file in the run, so no link can be made
        ' from a neighbour's.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054582-arm_62C6E234F4D2ED05340FF018D53397A342E17CD9.msu"

        ' July Update Rollup
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4054583
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054583-x64_3f734b06961a4c1d82bf4b90510ffb02c200fcae.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054583-x86_1fb14953d734dc4f7beb4237cd0e3ae8211a2e6c.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054583-arm_038F749DC2C207149AB5692B398D6EB37E1495B1.msu"

        ' July Update Rollup
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4054584
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054584-x64_1e2c1b5f9460946596c703aa62650d75b08b7916.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054584-x86_b999fd6c032638ee2b038337d8476d50f768e1ec.msu"
        ' This entry has the same layout as the rest of the run.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054584-arm_DE436479D6E05EFADA072C40DACC098435875BCB.msu"

        ' July Update Rollup
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4054585
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054585-x64_7cea4c4be3a71d9537a5ce216230783aeed8bb14.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054585-x86_3e9b8d150daa06a24502961ebf0b8bb1da9c55f9.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054585-arm_86D380797187B6BD3174C3542A724EA00B70568F.msu"

        ' July Update Rollup
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4054586
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054586-x64_9794e3a3de63b09875daa5a1835da0b97b414605.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054586-x86_a9a46db4dc88c651771cbc8bf6e4712135b1667e.msu"
        ' 4054586 is the third-last entry of the run.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054586-arm_4FD00B0C1DB80FAB811F5F3145F767428317919E.msu"

        ' July Update Rollup
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4054587
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054587-x64_cabd202575bdf8ff7d11ad9bfb975ac809ea5a7d.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054587-x86_e5b96f9f42abba3a494db8c02807f46a40492c9b.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054587-arm_19BAFDB6F6F899CD8F2AD7388B6958A4CDAFD227.msu"

        ' July Update Rollup
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4054588
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054588-x64_0571f4cf90f55664285f0c913bfdfd5e9ee2e420.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054588-x86_f24014319d66744f04806a44441aa20d2532030b.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054588-arm_F55E47E307E5049832F67B444288E60805A77D72.msu"

        ' July Update Rollup
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4054589
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054589-x64_84d2eb8abf43a503a52e1f3d71af5e59d3fb9149.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054589-x86_e299f8e847c63c3db5b57bafa6b4b8c3395b95d3.msu"
        ' This is the last entry of the run. 4054589 minus 4054566, plus one, gives its 24
        ' entries.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/ftpk/2018/07/windows8.1-kb4054589-arm_F856C933DAA4B84DB7A9E733695DEBDAF3499DF9.msu"

        ' 2018-01
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4054854
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/01/windows8.1-kb4054854-x64_62091002e3525bd1cc15d5da2da4b039cc71e305.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/01/windows8.1-kb4054854-x86_1541fd7e2a4b743963fd9e29fa123fc85360e4cb.msu"
        ' 4054854 follows the run in the same ftpk category, with all three links under /d/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/ftpk/2018/01/windows8.1-kb4054854-arm_4abfb7a26479182d30dd886876cfc9bfc3368892.msu"

        ' 2018-01
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4054980
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/01/windows8.1-kb4054980-x64_793be8c35ea387b1c6c1565d84a760ee0a2fdd44.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/01/windows8.1-kb4054980-x86_2f3a525ef7fe4c2dfdf94c4bafbd167da0e5d282.msu"
        ' 4054980 has all three links under /c/ in updt.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/01/windows8.1-kb4054980-arm_c44b346ca8af66bb9d16410ebd41d0881a01ee11.msu"

        ' 2018-01
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4054990
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/01/windows8.1-kb4054990-x64_68dd424d35e3f3d896017d6561966f2cc9b19fc0.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/01/windows8.1-kb4054990-x86_21bbc9fd6bac5869b9eabb5cf7039b7f9be02460.msu"
        ' 4054990 has the same layout as 4054980.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/01/windows8.1-kb4054990-arm_b1e5d25296d3af043b71294752829af443e36553.msu"

        ' 2018-01
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4054993
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/01/windows8.1-kb4054993-x64_01207e6597c0ad4bde9fbd30c3ba573c6461fb7e.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/01/windows8.1-kb4054993-x86_cdf36654641a9f61b6734777b5b435fdbd6bf46e.msu"
        ' This is another upper-case ARM name. x64 is under /d/, and x86 and arm are under /c/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/01/Windows8.1-KB4054993-arm_DA6E9879BB48DF1EB9C3630970DCF7A35343DC0A.msu"

        ' 2018-01
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4054999
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/01/windows8.1-kb4054999-x64_f556f8b785508499cc63e684fe51a6764f8e3993.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/01/windows8.1-kb4054999-x86_ab1d1a2831cdd588de1551786c1372025e2997e8.msu"
        ' 4054999 lists x64 and x86 only.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2018-01
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4055001
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/01/windows8.1-kb4055001-x64_82ab78415dd1350b2e28198cebaf407797e00332.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/01/windows8.1-kb4055001-x86_1bd2396ed96525b16dad1ca93a7f976a68541285.msu"
        ' 4055001 has x64 under /d/, and x86 and arm under /c/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/01/windows8.1-kb4055001-arm_14d53e90b4cbe992c76e5001ece40e83b0d4680e.msu"

        ' 2017-11
        ' nicht auf WU-Servern, sondern nur auf der Download-Website
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4055038
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/11/windows8.1-kb4055038-x64_e3460792d886b28ecf3f7fcb4be0791fb75f0293.msu"
        ' x64 and x86 of 4055038 are both under /d/ in updt.
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2017/11/windows8.1-kb4055038-x86_d71ec8c649b8e4a918ec98822b9276f6181f9545.msu"
        ' As at 782, this is a non-empty marker text. An emptiness check on arm will not skip it.
        Direct_Link(AnzDirectLinks).arm = "no download link" ' nur auf der Web-Seite verfügbar

        ' 2017-12 
        AnzDirectLinks = AnzDirectLinks + 1
        ' This "IE11" entry has both links under /c/.
        Direct_Link(AnzDirectLinks).ver = "IE11"
        Direct_Link(AnzDirectLinks).Nr = 4056568
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/01/windows8.1-kb4056568-x64_e93e9e9d52d36bc209a0376e926b6e53c657ef3b.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/01/windows8.1-kb4056568-x86_a5294130778ad17c8ebca16c93f5092f47c9c6f1.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2017-12 
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4056887
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/01/windows8.1-kb4056887-x64_22b8588f500373f224e0cfcb5bdd15f8d8c5f345.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/01/windows8.1-kb4056887-x86_fd9d1fb7986367ca170564e7176fa5b9a79422cb.msu"
        ' 4056887 has all three links under /d/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/01/windows8.1-kb4056887-arm_e07a3b3b278074366af23effe2aec9be9a6a6e5c.msu"

        ' 2018-01-04
        AnzDirectLinks = AnzDirectLinks + 1
        ' Set_Filename decides the name for KB 4056895 by platform, not by version. With
        ' Foundation_is_arm set, "pkg.msu" becomes "pkg-r2.msu". This entry writes no VersionText,
        ' and that branch never reads it.
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4056895
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/01/windows8.1-kb4056895-x64_0cdcb10e40aa019d4934d74cca93f6c36a11e07a.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/01/windows8.1-kb4056895-x86_d4c2cf8e111b028283b1291b8c0386fd3ae42060.msu"
        ' x64 is under /c/, while x86 and arm are under /d/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/01/windows8.1-kb4056895-arm_5ec28ac58aa73b51542063fa3123046c0acef336.msu"

        ' 2018-01-09
        AnzDirectLinks = AnzDirectLinks + 1
        ' Both 4056898 entries share their Nr, so the sort puts them in one run of equal keys with
        ' no fixed order between them. Before the sort they sit in slots k + 166 and k + 167.
        Direct_Link(AnzDirectLinks).ver = ""
        ' This is the first of two entries for 4056898. The second, with ver "2", follows
        ' directly.
        Direct_Link(AnzDirectLinks).Nr = 4056898
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/01/windows8.1-kb4056898-x64_ad6c91c5ec12608e4ac179b2d15586d244f0d2f3.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/01/windows8.1-kb4056898-x86_76d9af6e8f3d2a6890ee1bad441acf43c4124dce.msu"
        ' Neither 4056898 entry has an ARM file.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2018-01-15
        AnzDirectLinks = AnzDirectLinks + 1
        ' ver is "2" here, the only entry in this method with that value.
        Direct_Link(AnzDirectLinks).ver = "2"
        ' This entry keeps the same Nr, 4056898, as the one above. Only ver and the "v2" in the
        ' file names tell the two apart, so a match on Nr alone finds both.
        Direct_Link(AnzDirectLinks).Nr = 4056898 ' Version 2
        ' The "-v2" token sits between the kb number and the platform, so in this name the
        ' platform token does not follow the number directly.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/01/windows8.1-kb4056898-v2-x64_754f420c1d505f4666437d06ac97175109631bf2.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/01/windows8.1-kb4056898-v2-x86_f0781f0b1d96c7b12a18c66f99cf94447b2fa07f.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2018-01
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4057401
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/01/windows8.1-kb4057401-x64_8d29b472be5466788675ee257355773a4fb4cbff.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/01/windows8.1-kb4057401-x86_aef2450759323ea59bbf903706acb08e229cdaa4.msu"
        ' 4057401 has all three links under /c/ in updt.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/01/windows8.1-kb4057401-arm_02bf02bc07ff5bc7057bdf503e70deff4f30cf02.msu"

        ' 2018-01
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4057903
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/01/windows6.2-hypervintegrationservices-x64_371c63a361f846cdbc3fdd1cc64fed654faca278.cab KB4057903"
        ' x86 and arm are empty, so 4057903 is an x64-only entry.
        Direct_Link(AnzDirectLinks).x86 = ""
        Direct_Link(AnzDirectLinks).arm = ""
        ' cab is True for this x64-only entry.
        Direct_Link(AnzDirectLinks).cab = True

        ' 2018-02-04
        AnzDirectLinks = AnzDirectLinks + 1
        ' This is the first of two entries with Nr 4072650, in slots k + 170 and k + 171 before
        ' the sort. VersionText is what tells them apart afterwards.
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4072650
        ' VersionText is set only on the two 4072650 entries in this method. It is what separates
        ' them, since both have the same Nr and an empty ver.
        Direct_Link(AnzDirectLinks).VersionText = "6.3.9600.18907"
        ' Set_Filename's branch for 4072650 has only empty arms for VersionText 6.3.9600.18907, so
        ' a package of this version keeps its plain name.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/02/windows6.2-hypervintegrationservices-x64_c66346130a749f2b4cb87d30b838ee62bd49cf06.cab"
        Direct_Link(AnzDirectLinks).x86 = ""
        Direct_Link(AnzDirectLinks).arm = ""
        ' cab is True for both 4072650 entries.
        Direct_Link(AnzDirectLinks).cab = True

        ' This second entry for 4072650 is the only one of the two with an x86 link. The first
        ' leaves x86 empty.
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' This entry has the same Nr as the one above. With equal keys the sort gives no fixed
        ' order between the two, so telling them apart needs VersionText.
        Direct_Link(AnzDirectLinks).Nr = 4072650
        ' Compared part by part, 6.3.9600.19456 is later than 6.3.9600.18907 (19456 > 18907), so
        ' this is the newer of the two 4072650 packages.
        Direct_Link(AnzDirectLinks).VersionText = "6.3.9600.19456"
        ' For VersionText 6.3.9600.19456, Set_Filename replaces ".cab" with "-r2.cab", so a stored
        ' "pkg.cab" becomes "pkg-r2.cab".
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2019/09/windows6.2-hypervintegrationservices-x64_3697c79f462f756d8beba62a34e313f7f59d5c18.cab"
        ' This link sits in a 2019/09 folder, unlike the 2018/02 folder of the first 4072650
        ' entry.
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2019/09/windows6.2-hypervintegrationservices-x86_d2c891f11fe1104520a6b82098598753f11016c1.cab"
        ' 4072650 has no ARM file in either entry.
        Direct_Link(AnzDirectLinks).arm = ""
        Direct_Link(AnzDirectLinks).cab = True

        ' 2018-02-06
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4073576
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/01/windows8.1-kb4073576-x64_cc8904a7fb2b091e8d220b12a792b2d035e9a779.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/01/windows8.1-kb4073576-x86_d51f7e96a0dd97f914b6706289cd7bc594b9e7a1.msu"
        ' 4073576 has x64 under /c/, x86 under /d/ and no ARM file.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2018-02
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4073700
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/02/windows8.1-kb4073700-x64_e223f5398b67f7aa5b005b3247eaee6dad91c9e6.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/02/windows8.1-kb4073700-x86_b163a6767ab7d7af9718725a6866985cfff2b67e.msu"
        ' arm is under /d/, while x64 and x86 are under /c/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/02/windows8.1-kb4073700-arm_a154d803031909d608ab46648ebef8d58849e013.msu"

        ' 2018-02
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4074594
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/02/windows8.1-kb4074594-x64_0fe335abd0bf462dedb4dc867eb82cd7f575fec7.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/02/windows8.1-kb4074594-x86_0705b62c2e76c913ee612c71b7877389e71a45a8.msu"
        ' 4074594 has all three links under /c/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/02/windows8.1-kb4074594-arm_9029946680d1e9e11adc4fd6bc27d3dfc9e40b06.msu"

        ' 2018-02
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4074595
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/02/windows8.1-kb4074595-x64_12a95d152fce8b4aa2a23630a1658afb0a7d2305.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/02/windows8.1-kb4074595-x86_fa731bcd2a2f099605bb531eb00cee15da3e55c0.msu"
        ' 4074595 has x64 and x86 under /d/ and arm under /c/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/02/windows8.1-kb4074595-arm_866984b55a0e03bf9d0b5eb4e556b6b781fc06e5.msu"

        ' 2018-02
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4074597
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/02/windows8.1-kb4074597-x64_7cb195112152cad1955361f6bf03ca346f479e7e.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/02/windows8.1-kb4074597-x86_9234439fb4e3d2491c6b9fbc2d7ed33fb1eaacbf.msu"
        ' 4074597 has x64 under /d/, x86 under /c/ and no ARM file.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2018-02
        AnzDirectLinks = AnzDirectLinks + 1
        ' This "IE11" entry has x64 under /d/ and x86 under /c/.
        Direct_Link(AnzDirectLinks).ver = "IE11"
        Direct_Link(AnzDirectLinks).Nr = 4074736
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/02/windows8.1-kb4074736-x64_2164b5eb612d7eb831344e88f399dd34631e98f1.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/02/windows8.1-kb4074736-x86_771304d2abc9dbf7e87758b3cd0e927f0ed0dd16.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2018-02
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4074837
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/uprl/2018/01/windows8.1-kb4074837-x64_2301eb2a682b9f960888d15cdb07c0b1344043c8.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/uprl/2018/01/windows8.1-kb4074837-x86_95c4c4410887b7140165b88192bbc09fd39c8188.msu"
        ' 4074837 is in uprl and lists two platforms only.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2018-02
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4075212
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/02/windows8.1-kb4075212-x64_519ce01b4d822730602710fb73acfd449123f221.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/02/windows8.1-kb4075212-x86_ff398a931ca12a02196f96bca55f732dafe1ad66.msu"
        ' 4075212 has all three links under /c/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/02/windows8.1-kb4075212-arm_f1c724e590cc2c7a774abce66a1595bc4d0a4ba6.msu"

        ' 2018-01
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4077561
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/01/windows8.1-kb4077561-x64_4314281e18803089adaa14dae02d940bd95bfd88.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/01/windows8.1-kb4077561-x86_6b48d75b981368188675babe5dff2ecc9b9fd18c.msu"
        ' 4077561 has x64 under /c/, x86 under /d/ and no ARM file.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2018-03
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4088785
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/03/windows8.1-kb4088785-x64_42514ebc8a59e9c71eaf0f747e03336b008bfc0d.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/03/windows8.1-kb4088785-x86_0ceaca95d3cc040757f9e3cb142be39402e97e7e.msu"
        ' 4088785 and 4088876 below share a split: x64 under /d/, and x86 and arm under /c/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/03/windows8.1-kb4088785-arm_32472d219f96fc68925f73065342ae8b69204231.msu"

        ' 2018-03
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4088876
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/03/windows8.1-kb4088876-x64_a8781d13f3690e94357211cb7ee4fed46385d0b4.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/03/windows8.1-kb4088876-x86_7a6e147e08cbc46fc347d76f38e452a8ff7e3223.msu"
        ' This entry has the same split as 4088785.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/03/windows8.1-kb4088876-arm_388b663525281e4bd7f3c4b194f23cfaa484e7b0.msu"

        ' 2018-03
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4088879
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/03/windows8.1-kb4088879-x64_35314a7e3ec0d3c7c2c5f6ff15d7b8cd76a498ac.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/03/windows8.1-kb4088879-x86_e5e999661a7af2a4c0cf35adcc6df737fe429c36.msu"
        ' 4088879 has x64 under /c/, x86 under /d/ and no ARM file.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2018-03
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4088882
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/03/windows8.1-kb4088882-x64_ea939ce486b5250ef12bbac15a9206a500238c6d.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/03/windows8.1-kb4088882-x86_57e189b0457b9a5771f0db22a941d97fa3c31d19.msu"
        ' 4088882 has x64 and arm under /c/ and x86 under /d/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/03/windows8.1-kb4088882-arm_23b36464720dc156ec910b61847db81d9e7b6d17.msu"

        ' 2018-03
        AnzDirectLinks = AnzDirectLinks + 1
        ' The "IE11" entries 4089187 and 4092946 below both keep their two links under /d/.
        Direct_Link(AnzDirectLinks).ver = "IE11"
        Direct_Link(AnzDirectLinks).Nr = 4089187
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/03/windows8.1-kb4089187-x64_0f2f7386ea9b0b871d9c3836fcc8787d0867cb6e.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/03/windows8.1-kb4089187-x86_c37277f8cd4201dc32f74301c4783e71962cb572.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2018-04
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = "IE11"
        Direct_Link(AnzDirectLinks).Nr = 4092946
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/04/windows8.1-kb4092946-x64_d8e6dd8538fa274494042b95cfa20ec14bde51e2.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/04/windows8.1-kb4092946-x86_6fe42ebb6fe90a167773ffd67be977e7df064bee.msu"
        ' This is the last "IE11" entry of the method, and arm is empty as for the others.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2018-04
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4093110
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/04/windows8.1-kb4093110-x64_f9fa6d929d13b7d71670b3c79162c14321e6ac8c.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/04/windows8.1-kb4093110-x86_f1e4a2e6c7ae14f6dd9c061626e08f820d86dd83.msu"
        ' 4093110 has all three links under /d/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/04/windows8.1-kb4093110-arm_40bfbf451cf2c94e9bdff8b539e658d0291a2a32.msu"

        ' 2018-04
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4093114
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/04/windows8.1-kb4093114-x64_9946bc9008c14c5eefba036dbc7beb5ecb98337a.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/04/windows8.1-kb4093114-x86_4839d8a3a40dd43742c537cd916d453376da1f9c.msu"
        ' 4093114 has x64 and arm under /c/ and x86 under /d/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/04/windows8.1-kb4093114-arm_694d9294544d865a6da3f26ee14ca94b41207b18.msu"

        ' 2018-04
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4093115
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/04/windows8.1-kb4093115-x64_2168eabe1913691a5dc200ee3339f1982b5b60ce.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/04/windows8.1-kb4093115-x86_43921cdd5c0fea1b2e8ae9f7f5b2a3565cfd36a5.msu"
        ' 4093115 has x64 under /d/, x86 under /c/ and no ARM file.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2018-04
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4093121
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/04/windows8.1-kb4093121-x64_4e8483bcb4ad56a5b63959af8c3fc0dba9f93d48.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/04/windows8.1-kb4093121-x86_249d3d5ff37376b9419ece3566e61fe42e33bff2.msu"
        ' 4093121 has all three links under /d/ in updt.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/04/windows8.1-kb4093121-arm_a67adad5b933951be92bc309ae94cae6c0332bc9.msu"

        ' 2018-04
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4093753
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/04/windows8.1-kb4093753-x64_f7db66016c25522d3573db7ee5c980b91a67a368.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/04/windows8.1-kb4093753-x86_3151fc2ddb4916847110f8b773557a7a071f4bb9.msu"
        ' 4093753 has both links under /d/ and no ARM file.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2018-05
        AnzDirectLinks = AnzDirectLinks + 1
        ' 4095515 and 4095517 share one layout: both links under /d/ and no ARM file.
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4095515
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/05/windows8.1-kb4095515-x64_feb4b15cca90a91bd49b6e96eaa41bec2f4cdced.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/05/windows8.1-kb4095515-x86_fd16dd31d259b9eda8eca677d10cac08c1e0f1e8.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2018-05
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4095517
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/05/windows8.1-kb4095517-x64_02e86f267cabb7d80680a78493d80aedbdfc8f4c.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/05/windows8.1-kb4095517-x86_7e2051d1594986e7b225e99e500c9ee3f5c66503.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2018-05
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4095875
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/05/windows8.1-kb4095875-x64_eb3aa61484554264152aa8eda980a8ed1bbf2453.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/05/windows8.1-kb4095875-x86_0e29911ca056337ac5d394d125fc5482411b2db4.msu"
        ' 4095875 has both links under /c/ and no ARM file.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2018-05
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4095876
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/05/windows8.1-kb4095876-x64_a880d6b2131eb0f6658b294d42e846895348ee2a.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/05/windows8.1-kb4095876-x86_b413a10ad608feb4ece4a3f8dc9abde891992ee0.msu"
        ' 4095876 has all three links under /c/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/05/windows8.1-kb4095876-arm_907032ac1c1ffaea4c141c9d349ddd05efae0fdd.msu"

        ' 2018-05
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4096236
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/05/windows8.1-kb4096236-x64_c554e9b37b66d99472baa3f6c2407c722d801418.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/05/windows8.1-kb4096236-x86_fe0514d5cf1daf91dd79f24cd8fda7375b61c2ac.msu"
        ' 4096236 has both links under /d/ and no ARM file.
        Direct_Link(AnzDirectLinks).arm = ""

        ' 2018-05
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4096417
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/05/windows8.1-kb4096417-x64_1b282552cd180525267a4c890ac9ece7afb85bc8.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/05/windows8.1-kb4096417-x86_d6c0a7fe29b971616d1d6e98193c4b6b1d6d47d8.msu"
        ' 4096417 has all three links under /c/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/05/windows8.1-kb4096417-arm_2fd3097d5913fe9ea637cc500019f5cd6097bce5.msu"

        ' 2018-05
        AnzDirectLinks = AnzDirectLinks + 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4098972
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/05/windows8.1-kb4098972-x64_4569b436c6cf1a0b70273977e200cdd4ef471cd7.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/05/windows8.1-kb4098972-x86_77592d9f08c859fed320c833c2a67f488d4db843.msu"
        ' 4098972 and 4098974 share one split: x64 and arm under /d/, x86 under /c/.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/05/windows8.1-kb4098972-arm_38a0a83c68e18294ac2329ced39e80d403259d48.msu"

        ' 2018-05
        AnzDirectLinks = AnzDirectLinks + 1
        ' This is the last entry of the method and its highest Nr. Once it is written,
        ' AnzDirectLinks is 199 above its starting value, and Get_Direct_Links goes on to the next
        ' builder from there.
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4098974
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/05/windows8.1-kb4098974-x64_16db95e47ce3ace8a41230c08c17a070c7d20bb9.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/05/windows8.1-kb4098974-x86_b80c428a78a06c6e538aa8620bee4511a57463c2.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/05/windows8.1-kb4098974-arm_3bb3b2134c9f8532f8d5a607ac04ae1b50fc0dcc.msu"

    End Sub

End Module
