Partial Module DownloadLinks
    ''' <summary>
    ''' Appends 88 entries to Direct_Link, one per update package, in ascending Nr order from
    ''' 5000800 to 5014025. On return AnzDirectLinks is 88 higher than on entry. Direct_Link must
    ''' already have a slot at every index this reaches. Nothing checks whether an Nr is already
    ''' present, so calling this twice appends all 88 entries again.
    ''' </summary>
    Public Sub Get_Direct_Links_50()
        ' The count is raised before the fields are written, so AnzDirectLinks always holds the
        ' index of the last filled entry. Every field below writes to that slot, so moving an
        ' increment after its writes would split an entry across two slots.
        AnzDirectLinks += 1
        ' Only "IE11" appears in ver in this method; the other entries set it to "". Every IE11
        ' entry here leaves arm empty.
        Direct_Link(AnzDirectLinks).ver = "IE11"
        ' Nr is the KB number from the file names as an integer: 5000800 pairs with
        ' windows8.1-kb5000800. The one exception is 5001088, whose file names carry no KB number.
        Direct_Link(AnzDirectLinks).Nr = 5000800
        ' Each link has the form host / c or d / msdownload/update/software / secu or updt /
        ' year/month / file name. The file name holds the KB number, the architecture and, after
        ' the underscore, a 40-character suffix that differs for each architecture. No link can be
        ' built from another, so each one is kept exactly as given.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/02/windows8.1-kb5000800-x64_20df3124de6ba135eb03ed46410367dd0688b17b.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/02/windows8.1-kb5000800-x86_f234e2c338c427a4e6eadccb2648132a22314bbe.msu"
        ' An empty arm string means this entry gives no ARM link; x64 and x86 are filled for every
        ' entry here.
        Direct_Link(AnzDirectLinks).arm = ""
        ' Opens the second slot. With AnzDirectLinks at N on entry, 5000800 went to index N + 1
        ' and 5000848 goes to N + 2. Each later entry sits one index above the one before it, so
        ' inserting a block anywhere shifts all the entries after it up by one.
        AnzDirectLinks += 1
        ' ver is written as "" rather than skipped, so whatever the slot held before is replaced.
        ' A field that is not written, as cab is in most entries, keeps its earlier value instead.
        Direct_Link(AnzDirectLinks).ver = ""
        ' Nr rises strictly from each entry to the next in this method, from 5000800 to 5000848 to
        ' 5000853 and on. No Nr is repeated inside one call.
        Direct_Link(AnzDirectLinks).Nr = 5000848
        ' Within one Nr the c or d segment can differ between architectures, so it cannot be taken
        ' from a neighbouring link. Here all three are under d, while the next entry, 5000853, is
        ' under c.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/03/windows8.1-kb5000848-x64_683433cd177514015756df309335a16492d0fff8.msu"
        ' The x86 field holds the -x86 file and the arm field below holds the -arm file. Nothing
        ' here compares the architecture token in a name with the field it is stored in, so a link
        ' put into the wrong field is kept as written.
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/03/windows8.1-kb5000848-x86_c5127d5ba7a70ec74544a4ff3da3e30d36dc07c9.msu"
        ' This is the first ARM link in this method. Whether an entry has one is decided entry by
        ' entry: 5000848 gives all three architectures, while the next entry, 5000853, gives no
        ' ARM link.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/03/windows8.1-kb5000848-arm_17bb897a7965e5f99fc75d203423544d4d9f1f03.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5000853 shares the secu folder and month of 5000848. Consecutive entries can sit in the
        ' same folder and still differ in the c or d segment.
        Direct_Link(AnzDirectLinks).Nr = 5000853
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2021/03/windows8.1-kb5000853-x64_09cd16ab1da43905f5073b2e4f39e38d060247e3.msu"
        ' Both links of 5000853 are under c, and arm is left empty on the next line.
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2021/03/windows8.1-kb5000853-x86_e96856ec757a6cdc54a034b5532537c0423be175.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        ' This entry differs from the rest: its files are .cab rather than .msu, they are named
        ' windows6.2-hypervintegrationservices, and neither file name contains 5001088.
        AnzDirectLinks += 1
        ' ver stays "" here too. Within this method, ver separates IE11 entries from the rest and
        ' carries nothing else; the .cab kind is marked only by the cab field set below.
        Direct_Link(AnzDirectLinks).ver = ""
        ' Nr still keeps the ascending order, falling between 5000853 and 5001382, even though
        ' nothing in this entry's file names can be checked against it.
        Direct_Link(AnzDirectLinks).Nr = 5001088
        ' No KB number appears in these file names. Nr is the only place 5001088 is recorded for
        ' this entry.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2021/03/windows6.2-hypervintegrationservices-x64_9275a4433b966430ae7b9d744733a3a0f507ad02.cab"
        ' Both files of this entry sit under updt and d, and no ARM .cab is given, so arm is set
        ' to "" on the next line.
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2021/03/windows6.2-hypervintegrationservices-x86_65be472cdc99339bcce3d9d9acd9fd465cfb8f4a.cab"
        ' This .cab entry uses the same empty arm value as the .msu entries that lack an ARM link,
        ' so an empty arm does not depend on the file kind.
        Direct_Link(AnzDirectLinks).arm = ""
        ' cab is set only in this entry. Every other entry here leaves the field as it already
        ' was, so a slot's earlier value stays in place unless it is set explicitly.
        Direct_Link(AnzDirectLinks).cab = True
        ' This moves past the .cab entry. From here to the end of the method, each file name has
        ' the form windows8.1-kb followed by that entry's own Nr, so Nr and the names can be
        ' checked against each other.
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5001382 opens a run of three entries, with 5001393 and 5001403, that share one secu
        ' month folder. The first and third give an ARM link and the middle one does not.
        Direct_Link(AnzDirectLinks).Nr = 5001382
        ' x64 and x86 are under c while the ARM link on the next line is under d, all for the same
        ' Nr.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2021/04/windows8.1-kb5001382-x64_b78fb64a69b1bffee0191b9855e27b88bc785dc9.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2021/04/windows8.1-kb5001382-x86_13913c751cb8c3cc19d264cd806d39599e828896.msu"
        ' The ARM file name keeps the same layout as the other two, with -arm in place of -x64 or
        ' -x86 and a suffix of its own.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/04/windows8.1-kb5001382-arm_784064d433d5e8a73a5502b822d2e25b266ccbaa.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5001393 puts both of its links under d and leaves arm empty, although the entries on
        ' each side of it give an ARM link.
        Direct_Link(AnzDirectLinks).Nr = 5001393
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/04/windows8.1-kb5001393-x64_3da2e11d95d53a08e7011ff163f13c285be43e99.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/04/windows8.1-kb5001393-x86_94a6db0633e5c61455a502524c17b57ebe63c8bc.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5001403 places all three links under d, unlike 5001382 just before it, whose x64 and x86
        ' links are under c.
        Direct_Link(AnzDirectLinks).Nr = 5001403
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/04/windows8.1-kb5001403-x64_7f15c4b281f38d43475abb785a32dbaf0355bad5.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/04/windows8.1-kb5001403-x86_c59ac03777801436fa01dbf341f164a709ce8f8a.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/04/windows8.1-kb5001403-arm_7ab4aa400d172e426d7e06b22d4f832bcbb5f54b.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5001640 is an updt entry placed between secu entries. Whether a link is under secu or
        ' updt is given per entry and does not follow from Nr.
        Direct_Link(AnzDirectLinks).Nr = 5001640
        ' This file sits in the 2021/03 folder, although the entries on either side of it, 5001403
        ' and 5001845, are in 2021/04. Folder dates do not follow Nr order, so the year and month
        ' must be copied from the link rather than inferred.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2021/03/windows8.1-kb5001640-x64_7aa82103f5e37a9d3c2ce2b608c903ed0855ac3b.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2021/03/windows8.1-kb5001640-x86_149741dd2206faf42303dd7a6800567b681367be.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5001845 is the first .NET 4.8 entry here, yet ver stays "". In this method the ndp48
        ' kind shows only in the file names, not in ver or in any other field written here.
        Direct_Link(AnzDirectLinks).Nr = 5001845
        ' The -ndp48 part after the architecture marks a .NET Framework 4.8 package. It sits
        ' between the architecture and the underscore, so the file name layout differs from the
        ' plain windows8.1-kbNNNNNNN-arch_ form.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2021/04/windows8.1-kb5001845-x64-ndp48_ca8253972ce65871a2bb417f4ad605ff13d39ec8.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2021/04/windows8.1-kb5001845-x86-ndp48_d6aa134e5f5d02a0083be52bc3ae7184c83863b9.msu"
        ' Each ndp48 name in this method puts the architecture token first and -ndp48 after it, so
        ' the ARM file reads -arm-ndp48 and not the other way round.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2021/04/windows8.1-kb5001845-arm-ndp48_67c9de60a7bc4e73bc39b017e2f607a10a0bf06b.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5001850 shares the updt folder and month of 5001845 and, like it, puts all three links
        ' under c.
        Direct_Link(AnzDirectLinks).Nr = 5001850
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2021/04/windows8.1-kb5001850-x64_2000b84aa21b29ecc29524f013af1676007032f0.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2021/04/windows8.1-kb5001850-x86_4b6bfb72ed85c7f3dab8febf5f061d697ace44ea.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2021/04/windows8.1-kb5001850-arm_edf5637c2022be8e33957577e96fd10a8e8799dc.msu"
        ' Second IE11 entry, again with x64 and x86 only.
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = "IE11"
        ' 5003165 is the second IE11 entry. Its secu folder month matches that of 5001845 and
        ' 5001850 before it, while 5003209 after it is in the following month.
        Direct_Link(AnzDirectLinks).Nr = 5003165
        ' Each IE11 entry in this method is filed under secu and gives only x64 and x86 links.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/04/windows8.1-kb5003165-x64_8123161285eb645b15d8962ee9b7982883876688.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/04/windows8.1-kb5003165-x86_b4a28ec0ac3ceba0dbcb4018ef75b9c05d1e6b08.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5003209 opens a new month folder, with x64 and x86 under d and ARM under c.
        Direct_Link(AnzDirectLinks).Nr = 5003209
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/05/windows8.1-kb5003209-x64_48bbbdef89729945df535cf05271c17ea8bb2d48.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/05/windows8.1-kb5003209-x86_1fe41635fd335b185dd38a45f42222a7158b0627.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2021/05/windows8.1-kb5003209-arm_6a54fb0df7fa58f226d479f9ee6dd7441ce25fdb.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5003220 gives no ARM link, and its x64 link is under d.
        Direct_Link(AnzDirectLinks).Nr = 5003220
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/05/windows8.1-kb5003220-x64_8fe48d6816f6a652551a52b482283167f75c9e56.msu"
        ' Here x64 is under d and x86 under c, the reverse of entry 5003549 below, whose x86 is
        ' the one under d.
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2021/05/windows8.1-kb5003220-x86_98cf19e4a6b57d34412e5fcc1c3f3aba46654dc8.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5003545 is under updt like 5003549 after it. Both share the month folder of the secu
        ' entries 5003209 and 5003220 before them.
        Direct_Link(AnzDirectLinks).Nr = 5003545
        ' All three architectures are given for this .NET 4.8 package. Later ones such as 5008897
        ' and 5011266 have no ARM link, so an ndp48 name does not imply an ARM file.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2021/05/windows8.1-kb5003545-x64-ndp48_ddcb401df2093cc2d2d2af0913a43d777b37afd1.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2021/05/windows8.1-kb5003545-x86-ndp48_cb9135dfae697552c2503547ab7bf786ea44dc88.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2021/05/windows8.1-kb5003545-arm-ndp48_e68220d6979d333b450297b282f54699fba78eed.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5003549 is a plain updt package whose x64 and ARM links are under c and whose x86 link
        ' is under d.
        Direct_Link(AnzDirectLinks).Nr = 5003549
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2021/05/windows8.1-kb5003549-x64_0adeca4cdcb94974207a9d7e453962f77bf66168.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2021/05/windows8.1-kb5003549-x86_cada26a00c993fdc54644ed31e597971a66e012e.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2021/05/windows8.1-kb5003549-arm_deb42cb6b2a8dc5861e7f52cfc4c4f902a6644de.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = "IE11"
        ' 5003636, the third IE11 entry, puts both links under d and starts a new month folder,
        ' which 5003671 and 5003681 then share.
        Direct_Link(AnzDirectLinks).Nr = 5003636
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/06/windows8.1-kb5003636-x64_ce8d11031d7efbfe5baa32448c32374e642a56e6.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/06/windows8.1-kb5003636-x86_bcd8e374df19b46fe001bfdc5be32a117ab8c110.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 5003671
        ' Mixed segments again: x64 under c, x86 and ARM under d.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2021/06/windows8.1-kb5003671-x64_a43b140f723b289029f3e32a4bbc2b426615a847.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/06/windows8.1-kb5003671-x86_19f305de28d12c07f4068117a2cc480c925ea5bf.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/06/windows8.1-kb5003671-arm_6d6be59576ac267e9eb35fe22453ce74b54cee6d.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5003681 puts both links under c and gives no ARM link.
        Direct_Link(AnzDirectLinks).Nr = 5003681
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2021/06/windows8.1-kb5003681-x64_b153926f601015f8734d2b28b936e7d6441c378f.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2021/06/windows8.1-kb5003681-x86_3bac2522f3a4054d3cd5983bbdd9a18e8a159289.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5004118 is a .NET 4.8 entry under updt with x64 and x86 under d and ARM under c, the
        ' same segment pattern as 5003545.
        Direct_Link(AnzDirectLinks).Nr = 5004118
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2021/06/windows8.1-kb5004118-x64-ndp48_f3d142969dc0b09641c4475c36cc5e6b80f344ed.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2021/06/windows8.1-kb5004118-x86-ndp48_6dd89c6d8f80232abb03fda8f13d4470ab8f3e0b.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2021/06/windows8.1-kb5004118-arm-ndp48_8e529fbf97d07bad0c620170abc73bed51a37010.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5004122 places x64 under d, and x86 and ARM under c.
        Direct_Link(AnzDirectLinks).Nr = 5004122
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2021/06/windows8.1-kb5004122-x64_07b42a1ce6c483df178074cf4272b3aa784734b1.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2021/06/windows8.1-kb5004122-x86_7fc4795d7b7de63cdd0ca91a5b6096df3c6cc62f.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2021/06/windows8.1-kb5004122-arm_b30978afbe115348e45544890fccef684b0e016a.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = "IE11"
        ' 5004233 is the fourth IE11 entry, with both links under d in the same month folder as
        ' 5003636. The next entry, 5004285, moves to a later month.
        Direct_Link(AnzDirectLinks).Nr = 5004233
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/06/windows8.1-kb5004233-x64_03316f35f4f98b5b21b5d23f4fe88c9f45b4f5ec.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/06/windows8.1-kb5004233-x86_276e4794339c85c7c91197882b058cc808ad0421.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5004285 gives x64 and x86 under d and no ARM link.
        Direct_Link(AnzDirectLinks).Nr = 5004285
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/07/windows8.1-kb5004285-x64_48edc089cd78b9c91d18db12d3ae89d90ebcd3a3.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/07/windows8.1-kb5004285-x86_1479cd05bf029a0ae6c63a91ece770db6dc2a6dc.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5004298 repeats the pattern of 5003671: x64 under c, and x86 and ARM under d.
        Direct_Link(AnzDirectLinks).Nr = 5004298
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2021/07/windows8.1-kb5004298-x64_e98bbac284034aac90559c0d311967d97ebfc0e5.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/07/windows8.1-kb5004298-x86_18b20d7e16d975826c1f68fbfeb70b85208c0e7d.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/07/windows8.1-kb5004298-arm_9df7adf793f688497a2f6d69a58d88498863c47c.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 5004754
        ' These .NET 4.8 links are in the updt folder. Entries 5008883 and 5012124 below put ndp48
        ' files under secu, so the folder cannot be chosen from the package kind.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2021/07/windows8.1-kb5004754-x64-ndp48_a9214826282eb39c883c6efbc3cbb0f08e29a00d.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2021/07/windows8.1-kb5004754-x86-ndp48_6c785e6ef34a6b3a0457f1998c2c7b6f0c4ba6ce.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2021/07/windows8.1-kb5004754-arm-ndp48_eba3d1d75bda646e51b403931a6c8d0bb41562a2.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5004759 is a plain updt package with x64 and x86 under c and only its ARM link under d.
        Direct_Link(AnzDirectLinks).Nr = 5004759
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2021/07/windows8.1-kb5004759-x64_c489c67ece5d5439965ebedc0d0cb9905975aefd.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2021/07/windows8.1-kb5004759-x86_2877ad47ce690da9d5ebd4440ce29b68dafe2513.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2021/07/windows8.1-kb5004759-arm_26ca19c079070ade0d007cea719bd84abafa2557.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5004954 places x64 and ARM under c and x86 under d.
        Direct_Link(AnzDirectLinks).Nr = 5004954
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2021/07/windows8.1-kb5004954-x64_691dc48f8697e7dd2d138d8c6ac2a92d27927467.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/07/windows8.1-kb5004954-x86_fabac48b8c90b1cbd76fb14d0a89515e957e246c.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2021/07/windows8.1-kb5004954-arm_b7046471e36be92c7e2b1fa8225284fa80331ee3.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5004958 puts both links under c and gives no ARM link.
        Direct_Link(AnzDirectLinks).Nr = 5004958
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2021/07/windows8.1-kb5004958-x64_8b73440b9c53bcea2660d9409b6ad3920f104cd2.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2021/07/windows8.1-kb5004958-x86_ee2308010d7605cad53e19a1bc762d85d044d88d.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        ' This IE11 entry keeps the 2021/07 folder, like the two entries before it. Its x64 link
        ' is under c and its x86 link under d.
        Direct_Link(AnzDirectLinks).ver = "IE11"
        Direct_Link(AnzDirectLinks).Nr = 5005036
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2021/07/windows8.1-kb5005036-x64_de4d5d3f6a2bc29954a6d578fa0fcdea1178176e.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/07/windows8.1-kb5005036-x86_5fbd0010ba8a7ae1a4a2e61a928e7f9c80e1f42c.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5005076 starts a new month folder with all three links under d.
        Direct_Link(AnzDirectLinks).Nr = 5005076
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/08/windows8.1-kb5005076-x64_76a3e122bd0979784a084e4ccf0501c45661a83e.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/08/windows8.1-kb5005076-x86_ee11405dc0fca5d4376e246665995fcccfd900ff.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/08/windows8.1-kb5005076-arm_1a5da516809702c9dd1889673e4786bb70212e95.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5005106 gives no ARM link, and both of its links stay under d.
        Direct_Link(AnzDirectLinks).Nr = 5005106
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/08/windows8.1-kb5005106-x64_736921906ee56ea21d7e37e2b5446c78c53802d9.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/08/windows8.1-kb5005106-x86_f39fae854026c63a48a6fdf0b5bc5ef752a1691a.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 5005391
        ' Filed under updt/2021/07, while the neighbouring entries 5005106 and 5005563 are in
        ' 2021/08 and 2021/09.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2021/07/windows8.1-kb5005391-x64_506ac06f7477f658b99f70007846a07b142f5d47.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2021/07/windows8.1-kb5005391-x86_9e139d1e81592cd888d21a00e7770278ab650821.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        ' The IE11 entries here come one per month and share the same two-link shape, with arm
        ' left "".
        Direct_Link(AnzDirectLinks).ver = "IE11"
        ' 5005563, the fifth IE11 entry, puts both links under d. It starts a month folder shared
        ' by the entries after it up to 5006671.
        Direct_Link(AnzDirectLinks).Nr = 5005563
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/09/windows8.1-kb5005563-x64_28cd2a726a7382ee8ba1561e65ea662f2441c6b7.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/09/windows8.1-kb5005563-x86_f9b691d206a0d2622aa0cadd6293cf7fb8e7a5bd.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5005613 places x64 under c, and x86 and ARM under d.
        Direct_Link(AnzDirectLinks).Nr = 5005613
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2021/09/windows8.1-kb5005613-x64_52d05012aa71c9d14f218559dba1baa82e4515c9.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/09/windows8.1-kb5005613-x86_904b4f33a9e41726b4930b4984ec7b1ae6ce406e.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/09/windows8.1-kb5005613-arm_d555e44b0a91c366ace43c9962d6c485d99c8671.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5005627 gives both links under d and no ARM link.
        Direct_Link(AnzDirectLinks).Nr = 5005627
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/09/windows8.1-kb5005627-x64_830b50ab893c0fe6bda4248311d98555d26fccbd.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/09/windows8.1-kb5005627-x86_b7f0db6ce7e76acef4e0079fc3e32e138d2b953e.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 5006064
        ' All three links of this entry are under c; the .NET 4.8 entry that follows is under d
        ' for x64 and x86 and under c for ARM.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2021/09/windows8.1-kb5006064-x64_8f98a687a69abdd6d88c542db4b07f32a49d3ced.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2021/09/windows8.1-kb5006064-x86_3aaf048701fdd95b241376dd7ca13ed46631d172.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2021/09/windows8.1-kb5006064-arm_52978ffb00d343aeb788a5694f34cd9286113c36.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 5006067
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2021/09/windows8.1-kb5006067-x64-ndp48_ffc9fdca99bb63d693d2d17f23dcc4c166219247.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2021/09/windows8.1-kb5006067-x86-ndp48_113590dc5f8a5babc9bff84850f9a0a391a98dde.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2021/09/windows8.1-kb5006067-arm-ndp48_a6d6fc6c682b88fcbd7225110772cf9079d438d6.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = "IE11"
        ' 5006671, an IE11 entry, has its x64 link under c and its x86 link under d, like 5005036.
        Direct_Link(AnzDirectLinks).Nr = 5006671
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2021/09/windows8.1-kb5006671-x64_e1059b48b6e70871c950885c92cbe49692b8f4ac.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/09/windows8.1-kb5006671-x86_1dc09f3508289751f565649684baa1deafc95987.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5006714 opens a new month folder and puts all three links under d.
        Direct_Link(AnzDirectLinks).Nr = 5006714
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/10/windows8.1-kb5006714-x64_403d2e21ee3f257f2127563ee5ea11a34093ec5d.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/10/windows8.1-kb5006714-x86_25a3970d79fb1ea7e17746b68fcb357f0e47c30a.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/10/windows8.1-kb5006714-arm_4fe5e7f96bd35f8d4171015a07f0f5ada3354196.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5006729 puts both links under c and gives no ARM link.
        Direct_Link(AnzDirectLinks).Nr = 5006729
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2021/10/windows8.1-kb5006729-x64_5f228dd572d5607d8c0e41d695fcf2e4404e56fb.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2021/10/windows8.1-kb5006729-x86_4d05ea2c76d8a4d1179708932703ab095d9f16ef.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5007154 is a .NET 4.8 entry with all three links under d, the same as 5004754.
        Direct_Link(AnzDirectLinks).Nr = 5007154
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2021/10/windows8.1-kb5007154-x64-ndp48_cad8de2be0afd8661af98c78b52374afa7808e35.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2021/10/windows8.1-kb5007154-x86-ndp48_02bf37b913e4d91f8413fb29fd3f56aea9d42792.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2021/10/windows8.1-kb5007154-arm-ndp48_480d6d293c9fd000cea9775e0565c9a521dd1232.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5007157, the plain updt package next to it, also puts all three links under d in the
        ' same folder and month.
        Direct_Link(AnzDirectLinks).Nr = 5007157
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2021/10/windows8.1-kb5007157-x64_00b82d3f7fabf5decaf3f719407e8dec5aa624a4.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2021/10/windows8.1-kb5007157-x86_d2ca2f044c0e439b99b417a1c0c8ebb0de615eb4.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2021/10/windows8.1-kb5007157-arm_b4e370244bee9dbec66fdeb1edbc12110462d579.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5007247 opens a new month folder, with x64 and x86 under c and ARM under d.
        Direct_Link(AnzDirectLinks).Nr = 5007247
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2021/11/windows8.1-kb5007247-x64_7536d20ab5c66ee4156f408044a6c65482352acf.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2021/11/windows8.1-kb5007247-x86_9e24efca570d32cf36029feb853f88c168226a04.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/11/windows8.1-kb5007247-arm_45fb4d187c273866dd46019001d53b381f02536f.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5007255 gives no ARM link, and both of its links are under d.
        Direct_Link(AnzDirectLinks).Nr = 5007255
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/11/windows8.1-kb5007255-x64_c877068c3c0fbff9ba5d2995a8532fbb70b2716f.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/11/windows8.1-kb5007255-x86_8d56647d23f30633ccc281ee12d5913fc8347aab.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 5008263
        ' x64 and x86 are under c, ARM under d.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2021/12/windows8.1-kb5008263-x64_6d9eb2beed6c47dcc395371503d718fc061b3b80.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2021/12/windows8.1-kb5008263-x86_9127c444f99c522aa23221c7a8a6607089f2bb8f.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/12/windows8.1-kb5008263-arm_75a645178dc3dd812f0883b3e558fabff4d1bb6a.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5008285 gives no ARM link, and both of its links are under d.
        Direct_Link(AnzDirectLinks).Nr = 5008285
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/12/windows8.1-kb5008285-x64_8898bb2f718fb8960e9bc1260364c87380cdff91.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/12/windows8.1-kb5008285-x86_0d7335eab9a2248a2d0bfdaf750823197ea8b923.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 5008603
        ' Filed under updt/2021/11, while the secu entries around it are all in 2021/12.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2021/11/windows8.1-kb5008603-x64_58f1b60cb6250c4fb1e2d4c86016eeef71ce6d1e.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2021/11/windows8.1-kb5008603-x86_65af320ac7dbaaac2498a0ae4f3db749a92acbbc.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' From 5008868 through 5008897, each entry puts its x64 and x86 links under d in the same
        ' secu month folder. The ARM links in that run, where present, are all under c.
        Direct_Link(AnzDirectLinks).Nr = 5008868
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/12/windows8.1-kb5008868-x64_2bba90c33e85a3bc1b1f83de38937a0c79729646.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/12/windows8.1-kb5008868-x86_884661ebfa740d582deac36d6e73b0cb541fd455.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5008870 adds an ARM link under c.
        Direct_Link(AnzDirectLinks).Nr = 5008870
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/12/windows8.1-kb5008870-x64_5074a418806006efcea322d036a2cf4142e322ea.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/12/windows8.1-kb5008870-x86_00156a22ae10b9c85ac16b26b00dfb0b7e8df816.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2021/12/windows8.1-kb5008870-arm_61e2f436f22aa7e0e2537d056b60efd410c90bc6.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5008875 matches 5008870 in every segment: x64 and x86 under d, and ARM under c.
        Direct_Link(AnzDirectLinks).Nr = 5008875
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/12/windows8.1-kb5008875-x64_1dc079f011251d8f78dcb1e12e688b6b1b038740.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/12/windows8.1-kb5008875-x86_bbe5f8e6f86c6d001bda69cf98f90ac511fbe18c.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2021/12/windows8.1-kb5008875-arm_354ce98135556c4e7cd2979304d31a4246fa6ba6.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 5008883
        ' A .NET 4.8 package stored under secu with all three architectures. Compare 5008897, also
        ' secu and ndp48, which has no ARM link.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/12/windows8.1-kb5008883-x64-ndp48_8b9ed3b3bc498a687c2c875088a41843284a04f5.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/12/windows8.1-kb5008883-x86-ndp48_90b8b5dc25a6a126b62e4ac46f2ad8c8c5ed70e5.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2021/12/windows8.1-kb5008883-arm-ndp48_d76a779bc7cb1ab3c7ba1491dfeb5f7ed6b78920.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5008891 begins three consecutive entries, together with 5008893 and 5008895, that give
        ' only x64 and x86 links.
        Direct_Link(AnzDirectLinks).Nr = 5008891
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/12/windows8.1-kb5008891-x64_ec6e612e4e7cea6a78e4e4dd1fdb44c031610d82.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/12/windows8.1-kb5008891-x86_313b4da0935e9123028c09e3fec70faa7fe7f953.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 5008893
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/12/windows8.1-kb5008893-x64_95c5c2988879ebc934b667deb5faee066129cfa7.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/12/windows8.1-kb5008893-x86_d2152a91dac955c68e100ddf405bbe05d3df68f0.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 5008895
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/12/windows8.1-kb5008895-x64_86d9e78cd5864ccfc385f775939cab0764430688.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/12/windows8.1-kb5008895-x86_8756640eece6d7c151977e63905ae4984e224678.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 5008897
        ' An ndp48 entry with only x64 and x86.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/12/windows8.1-kb5008897-x64-ndp48_b2819edf40da6a9ace11b161e57bc542311665a0.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/12/windows8.1-kb5008897-x86-ndp48_13a49e20c0ffb1e2f436ef9b057977e001308038.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' First entry filed under 2022. Its x64 link is under d and its x86 link under c.
        Direct_Link(AnzDirectLinks).Nr = 5009595
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2022/01/windows8.1-kb5009595-x64_9d5677ca5e865931bc908b13139bf266ccbf2922.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/01/windows8.1-kb5009595-x86_0abd994a738f52e7afa8b2f59964c49fa3f9828e.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5009624 puts all three links under c.
        Direct_Link(AnzDirectLinks).Nr = 5009624
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/01/windows8.1-kb5009624-x64_ae9f21e6bcae6274ea54ed380ab0a961aa7d6377.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/01/windows8.1-kb5009624-x86_19ac6e71c2630f1fe80d78fcd7b2ea72350a5e27.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/01/windows8.1-kb5009624-arm_dfece6fe03d973b72692780777bfbce8936ecbb8.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 5010215
        ' updt entry in 2022/01 with no ARM link; the plain updt entries 5010465 and 5010794 below
        ' differ on whether ARM is present.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2022/01/windows8.1-kb5010215-x64_0ec1ce1de5ece93cee398a2366c6a64896279030.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2022/01/windows8.1-kb5010215-x86_305b06817887c747ec3f33273d43e54ca68b714c.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5010395 puts both links under c and gives no ARM link.
        Direct_Link(AnzDirectLinks).Nr = 5010395
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/01/windows8.1-kb5010395-x64_0a97e05802268e3f3e0ae07de921f3c1e0c3009b.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/01/windows8.1-kb5010395-x86_f83e81097eec367b1d24bc07eac1846d7cbb394c.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5010419 places x64 and x86 under c and ARM under d.
        Direct_Link(AnzDirectLinks).Nr = 5010419
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/01/windows8.1-kb5010419-x64_7440cf608ff2a1fe46a71597140c3e32566a4082.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/01/windows8.1-kb5010419-x86_cabe61a0eebf053617ce422ffed936c0b2ca45e7.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2022/01/windows8.1-kb5010419-arm_c6872c98c8ee66103cd90cfba80e444867e6ad50.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5010462 is a .NET 4.8 entry under updt with all three links under d.
        Direct_Link(AnzDirectLinks).Nr = 5010462
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2022/01/windows8.1-kb5010462-x64-ndp48_46276ee8c0dc5de0cc6f8dcc3c98f3831d6fedc1.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2022/01/windows8.1-kb5010462-x86-ndp48_f843a4fcd6c86002023c6c1021d03f4a1f49b93b.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2022/01/windows8.1-kb5010462-arm-ndp48_81523d51d63a0eda30a5d8ae77a8afd78a35a697.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 5010465
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2022/01/windows8.1-kb5010465-x64_03d578aecba1bb25de0f87a8cd0b58abc9f865dd.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2022/01/windows8.1-kb5010465-x86_63b81e744aeec10ce5977256a799779a7b555534.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2022/01/windows8.1-kb5010465-arm_cf64166ceffd00cb848e092b2ffdeaf5d6c14c36.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5010794 is an updt package with both links under c and no ARM link.
        Direct_Link(AnzDirectLinks).Nr = 5010794
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2022/01/windows8.1-kb5010794-x64_3b350eb34833c9a3ac71d973db3fd8ae86a6b220.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2022/01/windows8.1-kb5010794-x86_1e0449836b9140a3b968c0678438fa001f834aa6.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5011261 and 5011263 after it share a later month folder. Both put their links under c,
        ' and neither gives an ARM link.
        Direct_Link(AnzDirectLinks).Nr = 5011261
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2022/02/windows8.1-kb5011261-x64_2a20b1030a724d6c0ef3bf943a76a1891bc44ce0.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2022/02/windows8.1-kb5011261-x86_a087c61ff21aa8f4632b27afc60078c2805c484b.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 5011263
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2022/02/windows8.1-kb5011263-x64_aef49cc9da8511d3baae197c1e8553d7172242b6.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2022/02/windows8.1-kb5011263-x86_42ad4ed7823d5a29e37fddd3c98edc6d0e031b3c.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 5011266
        ' .NET 4.8 under updt with all links under c and no ARM file.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2022/02/windows8.1-kb5011266-x64-ndp48_20dc635a4d8b4490985c0bc8a99353479b74a3b0.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2022/02/windows8.1-kb5011266-x86-ndp48_1703dc19e3a498f4e2b5a07e7e6a52cfcb229769.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        ' Last IE11 entry in this method, filed under secu/2022/02 like the updt entries above,
        ' with no ARM link.
        Direct_Link(AnzDirectLinks).ver = "IE11"
        ' 5011486 puts both links under d, unlike the entries 5011261 to 5011266 before it, whose
        ' links are all under c.
        Direct_Link(AnzDirectLinks).Nr = 5011486
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2022/02/windows8.1-kb5011486-x64_5377a90d09f840d5061442cad3a817fed0acd28b.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2022/02/windows8.1-kb5011486-x86_7ba6937b113f94a4b5e68e04c52e676d09996641.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5011560 opens a new month folder, with both links under c and no ARM link.
        Direct_Link(AnzDirectLinks).Nr = 5011560
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/03/windows8.1-kb5011560-x64_878c623a64cec1be862f63c03f0a644e088949af.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/03/windows8.1-kb5011560-x86_344145efea500ddb5586f3d6c6accb54aad409c7.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 5011564
        ' x64 and ARM are under c, x86 alone under d.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/03/windows8.1-kb5011564-x64_5a580cee56603bc7e278f24bbc1e28fed7ab1f71.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2022/03/windows8.1-kb5011564-x86_beee60d763ec3b4d40f7dd395d6a574b20efc96e.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/03/windows8.1-kb5011564-arm_a89bf3d2a2aab575eefddf67efea8e2c5febd958.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 5012124
        ' secu .NET 4.8 entry with all three architectures, all under c.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/03/windows8.1-kb5012124-x64-ndp48_caf162c8783e0e5d9a0d43d4e65c80f49ead68cf.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/03/windows8.1-kb5012124-x86-ndp48_8affd6cea3d8a875248ea56c999de3004b159905.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/03/windows8.1-kb5012124-arm-ndp48_b6f9bdece9622a35fe9675f1dba54c5ac3013f24.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5012130 matches 5012124 before it by putting all three links under c, though its names
        ' carry no ndp48 tag.
        Direct_Link(AnzDirectLinks).Nr = 5012130
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/03/windows8.1-kb5012130-x64_a45b556ffcd587ccd88dbe924c38660990618703.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/03/windows8.1-kb5012130-x86_553c8945940cb65775d66467e3a3a0665e021f9a.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/03/windows8.1-kb5012130-arm_ef2e62d84a538badf4fd88fecac95039d5b578cf.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5012139 gives no ARM link, and both of its links are under c.
        Direct_Link(AnzDirectLinks).Nr = 5012139
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/03/windows8.1-kb5012139-x64_526973564b93943b8527795a388ce4cc052dc4fd.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/03/windows8.1-kb5012139-x86_e6d6aae2003702d386791f77d6e7bce906402ee9.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5012142 again puts all three links under c.
        Direct_Link(AnzDirectLinks).Nr = 5012142
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/03/windows8.1-kb5012142-x64_d3f85d78cdcd7c13d19dd12bc44c08b4edf06217.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/03/windows8.1-kb5012142-x86_d72a88de36fe41950f3dac79f801299e48b38253.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/03/windows8.1-kb5012142-arm_50a4486870efa704183cdb916e0777f462582994.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 5012144
        ' Next .NET 4.8 entry: under d, no ARM link.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2022/03/windows8.1-kb5012144-x64-ndp48_23858e837e95c6efb9c16bc2e97b2b5dfffeb689.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2022/03/windows8.1-kb5012144-x86-ndp48_e85164403d42623bc65ba1fdca730b36ad2c3e51.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5012147 and 5012152 after it both give x64 and x86 under d with no ARM link. 5012155
        ' then returns to c.
        Direct_Link(AnzDirectLinks).Nr = 5012147
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2022/03/windows8.1-kb5012147-x64_9a17d636b41b6a42b7a9f698c0d77232d413a6f9.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2022/03/windows8.1-kb5012147-x86_87cf2c256e6db2468e05aad9a4e531b41af5c949.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 5012152
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2022/03/windows8.1-kb5012152-x64_cdbe0401e372d7b30815660c57cf9dfa5c5808d3.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2022/03/windows8.1-kb5012152-x86_9dbe30e015d2ca291ae87a26f107c9e86d333258.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5012155 puts both links under c and gives no ARM link.
        Direct_Link(AnzDirectLinks).Nr = 5012155
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/03/windows8.1-kb5012155-x64_8b0c2172edbca8f74a6b46b0b5832776ba69ab03.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/03/windows8.1-kb5012155-x86_4d4ad06522def7f5be142e8adf97ec6d6108cace.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5012639 opens a new month folder, with both links under c and no ARM link.
        Direct_Link(AnzDirectLinks).Nr = 5012639
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/04/windows8.1-kb5012639-x64_3a6168057b11b31200c4ad9eb7cd268829e7e3be.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/04/windows8.1-kb5012639-x86_28a97cb492766a5eb93b85c2d1b5d07875d7d223.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5012670 puts x64 and x86 under d and ARM under c.
        Direct_Link(AnzDirectLinks).Nr = 5012670
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2022/04/windows8.1-kb5012670-x64_07585eb5c24babfb0627903fc1436a4a4ab54a82.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2022/04/windows8.1-kb5012670-x86_d4f8fdac13c434cc2e8284c8813ae65460808a8f.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/04/windows8.1-kb5012670-arm_da7de4f85385e9a8c8ba824e0e59a5f1b1f22465.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5012672 puts all three links under c.
        Direct_Link(AnzDirectLinks).Nr = 5012672
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/04/windows8.1-kb5012672-x64_66e19403859f08376e346bf7b191aa8ae543b87a.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/04/windows8.1-kb5012672-x86_2999ec9917fa4e5822f8ac5a2bd05903081cce29.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/04/windows8.1-kb5012672-arm_175ee9bf8b8c32fc504f4b89bfd3ae06c6ed8f39.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 5013616
        ' .NET 4.8 with x64 and x86 only; the entry at 5013631 below adds an ARM link under d.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/04/windows8.1-kb5013616-x64-ndp48_9a0fcea6600c042b8c3099e277c4788d139f1a47.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/04/windows8.1-kb5013616-x86-ndp48_71f8f2d9c56d7500e30c71e044f813dcd351a30f.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5013621 and 5013623 after it are consecutive entries with both links under c and no ARM
        ' link.
        Direct_Link(AnzDirectLinks).Nr = 5013621
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/04/windows8.1-kb5013621-x64_217014187d1e9d9c64a302b1bd2e4793c6b08308.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/04/windows8.1-kb5013621-x86_1b00837a510247d37712ea3d453612ca2d2d7ce6.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 5013623
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/04/windows8.1-kb5013623-x64_d46d399614ebe8488940392d3c5551846546ed3a.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/04/windows8.1-kb5013623-x86_303679b700438141d852ced22424f59dd6b1e967.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 5013631
        ' x64 and x86 under c, ARM under d.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/04/windows8.1-kb5013631-x64-ndp48_79a027e74f6c108df901717e5e2a6d2539e67594.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/04/windows8.1-kb5013631-x86-ndp48_ec95cec9d0a63ae4721ebbc7c09aecca7a8db2c4.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2022/04/windows8.1-kb5013631-arm-ndp48_8175a9a123fdbd92e57a380b3396d6de9e413421.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5013638 has both links under c and no ARM link.
        Direct_Link(AnzDirectLinks).Nr = 5013638
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/04/windows8.1-kb5013638-x64_946c453bb840cde6e182d286cbbe1fd8e25bef22.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/04/windows8.1-kb5013638-x86_67aadd8a551a4771db926ca2052c6254e4838547.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5013643 places x64 and x86 under c and ARM under d, the same segments as 5013631.
        Direct_Link(AnzDirectLinks).Nr = 5013643
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/04/windows8.1-kb5013643-x64_51f6b3cf65d506017c1eb48595f2172cba92113e.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/04/windows8.1-kb5013643-x86_6e32ad77b0c901b2b75f642a3b7b25d34973c439.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2022/04/windows8.1-kb5013643-arm_a8f1916b8a55bf2bc67dbd2a01b1f76595dcdc98.msu"
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' 5014001 opens a new month folder, with both links under d and no ARM link.
        Direct_Link(AnzDirectLinks).Nr = 5014001
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2022/05/windows8.1-kb5014001-x64_78a3e7e7a7c0a563c217156cca0a4cd55d770064.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2022/05/windows8.1-kb5014001-x86_3171465efc98113734398b6caa29748a9124d097.msu"
        Direct_Link(AnzDirectLinks).arm = ""
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 5014011
        ' x64 and ARM under c, x86 under d.
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/05/windows8.1-kb5014011-x64_8677efb857d5a370986406a2bf133ba4e1947f16.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2022/05/windows8.1-kb5014011-x86_6d92ac7b5cbb8ae79c78eb75e7964a240e40dbdd.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/05/windows8.1-kb5014011-arm_b87465bcb194b2cff4a6e92fdc859c4ba0cc7bfa.msu"
        ' Last entry added here. After it, AnzDirectLinks is the index of 5014025, the highest Nr
        ' in this method.
        AnzDirectLinks += 1
        ' As in each non-IE11 entry, ver is written as "" in this final slot. 5011486 was the last
        ' entry set to "IE11".
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 5014025
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2022/05/windows8.1-kb5014025-x64_083b88cc298e107261f2615517de99f93603d184.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2022/05/windows8.1-kb5014025-x86_0201d799b4a1883492ce1eecf04cb09a3f45c5b3.msu"
        ' If AnzDirectLinks is 100 on entry, 5000800 is written to index 101 and this ARM link to
        ' index 188. The array therefore needs an upper bound of at least 188 for the call to
        ' finish, and nothing further is written after this line.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2022/05/windows8.1-kb5014025-arm_6b743f31ad4bf3e878a77fed22a431138c840362.msu"
    End Sub
End Module
