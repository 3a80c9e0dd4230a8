' Fills a shared table of direct download entries by appending records through a running counter.
' Each of the two subs repeats the same five-field pattern: it first advances AnzDirectLinks and
' then writes ver, Nr, x64, x86 and arm into the Direct_Link slot at that new index. Both subs
' read and change the same counter and array, so the order in which they are called decides where
' their entries land. Each call adds six records without checking for ones already present. The
' array must already be large enough for every index the counter reaches, or the first
' out-of-range write fails at run time.
Partial Module DownloadLinks
    ''' <summary>
    ''' Appends six records and leaves AnzDirectLinks six higher than on entry; for example,
    ''' entering with the counter at 10 fills slots 11 through 16 and exits with 16.
    ''' </summary>
    Public Sub Get_Direct_Links_41()
        '######################################################################################################################################################################################################
        '                                                                ab hier #41. Version 6.3.5.xxx
        '######################################################################################################################################################################################################
        AnzDirectLinks += 1
        ' The counter is advanced on the line above before any field is written, so AnzDirectLinks
        ' names the last filled slot rather than the next free one; dropping or moving that
        ' increment would make this block overwrite the previous record's fields.
        Direct_Link(AnzDirectLinks).ver = ""
        ' Nr holds the update number alone, as an integer, while the same number also appears
        ' inside the file name of each non-empty URL field below.
        Direct_Link(AnzDirectLinks).Nr = 4130978
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/uprl/2018/05/windows8.1-kb4130978-x64_870d75a780ed874dec26fbdf7feaa1ee62b7aeaa.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/uprl/2018/05/windows8.1-kb4130978-x86_c5b704d6544261b1d0b967aea6741488177e0b13.msu"
        ' An empty string is stored where a record has no package for this architecture, so code
        ' reading arm has to treat "" as no link instead of trying to fetch it.
        Direct_Link(AnzDirectLinks).arm = ""

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4103715
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/04/windows8.1-kb4103715-x64_43bebfcb5be43876fb6a13a4eb840174ecb1790c.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/04/windows8.1-kb4103715-x86_7d186cf42b63b90fa52bfedbd29148be393c696a.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4103724
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/05/windows8.1-kb4103724-x64_24155faecd58b3c876e3f423e3e57e9c91f07bfa.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/05/windows8.1-kb4103724-x86_e8346934ef917a0acdd0dee321d916af073cbaf8.msu"
        ' Here all three architecture fields are filled, unlike the first two records of this sub,
        ' where arm is left empty.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/05/windows8.1-kb4103724-arm_6433066ac90d8cada47638d993ffc905b8899cfa.msu"

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4103725
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/05/windows8.1-kb4103725-x64_cdf9b5a3be2fd4fc69bc23a617402e69004737d9.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/05/windows8.1-kb4103725-x86_1bcfa1be588f2dfcdbc9f7e69e4f98b33fa8a9b0.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/05/windows8.1-kb4103725-arm_36be25e5185eac42508b3bc0bd129ea7d9fb7e69.msu"

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4103729
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/05/windows8.1-kb4103729-x64_b4a6a1ec8b79c781385a8909c3051bcc0c7cae98.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/05/windows8.1-kb4103729-x86_a01d3161b852713e9be7ddb248d9082e2bcc651c.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/05/windows8.1-kb4103729-arm_169e1dcead6d08118aadd653a30a71ef4e823ebf.msu"

        AnzDirectLinks += 1
        ' Most records keep ver empty; this one carries a non-empty tag, which sets it apart from
        ' its neighbours for any code that selects records by ver.
        Direct_Link(AnzDirectLinks).ver = "IE11"
        Direct_Link(AnzDirectLinks).Nr = 4103768
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/05/windows8.1-kb4103768-x64_743180a3f69b202034f37f9a02bb4362f96c2279.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/05/windows8.1-kb4103768-x86_763549f64df908cdd721aac0ee179a590c802356.msu"
        ' Last record of this sub; its slot index equals the counter value on entry plus six.
        Direct_Link(AnzDirectLinks).arm = ""

    End Sub

    ''' <summary>
    ''' Same append pattern as Get_Direct_Links_41, adding six more records. Calling it right after
    ''' that sub places these entries directly behind its six, and calling it twice stores each
    ''' number twice.
    ''' </summary>
    Public Sub Get_Direct_Links_42()
        '######################################################################################################################################################################################################
        '                                                                ab hier #42. Version 6.3.5.xxx
        '######################################################################################################################################################################################################
        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        ' Within this sub the numbers rise from one record to the next (4229727, 4230450, 4284815,
        ' 4284863, 4284878, 4287903), whereas Get_Direct_Links_41 starts with 4130978 and then
        ' drops to 4103715, so the table as a whole is not kept sorted by Nr.
        Direct_Link(AnzDirectLinks).Nr = 4229727
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/06/windows8.1-kb4229727-x64_880799857948418fdca866bc0d3ce457604a6d7e.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/06/windows8.1-kb4229727-x86_f0934e990e3ff8e89e573bafa1bea57aded4b471.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/06/windows8.1-kb4229727-arm_77c66ad8135f7fc882a8a6293acdaebc56b70f30.msu"

        AnzDirectLinks += 1
        ' Second record in this document with a non-empty ver; like the earlier one it has no arm
        ' package.
        Direct_Link(AnzDirectLinks).ver = "IE11"
        Direct_Link(AnzDirectLinks).Nr = 4230450
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/06/windows8.1-kb4230450-x64_74fd7598eb05aa9d70d3c49f3931209f251a6eea.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/06/windows8.1-kb4230450-x86_9ba6c317daa29b8b9948f9aae2fb3855e7eb1f5f.msu"
        Direct_Link(AnzDirectLinks).arm = ""

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4284815
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/05/windows8.1-kb4284815-x64_de8e97e6dc682c72e556329be2baaec1fbf046e1.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/05/windows8.1-kb4284815-x86_6aa322f0aaec33f3938e0067c281dec3bd976a24.msu"
        ' This record has packages for all three architectures, while the two records before it
        ' leave only arm empty when they leave anything empty.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/05/windows8.1-kb4284815-arm_469de14a63a6b88fda818f8489fd2dba19e646a6.msu"

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4284863
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/06/windows8.1-kb4284863-x64_6a0c81c218113ce80f106583b7f853c460d529f9.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/updt/2018/06/windows8.1-kb4284863-x86_eef4888449a6aaa911564d3e5db4a8fe0599137d.msu"
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/c/msdownload/update/software/updt/2018/06/windows8.1-kb4284863-arm_3460f19df13af2b1e12b3f65d2ef6dff185e8f42.msu"

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4284878
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/05/windows8.1-kb4284878-x64_a1e44db4f24b64f30ce05969b01f6f3955cec026.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2018/05/windows8.1-kb4284878-x86_ff4b2f0a6a5cafb7bbcd40c2f7c6f6cc66ef7d57.msu"
        ' Only x64 and x86 are filled here, so a lookup for the arm architecture finds an empty
        ' string for this number.
        Direct_Link(AnzDirectLinks).arm = ""

        AnzDirectLinks += 1
        Direct_Link(AnzDirectLinks).ver = ""
        Direct_Link(AnzDirectLinks).Nr = 4287903
        Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/06/windows8.1-kb4287903-x64_5526c87a91a39c31cde90be580bfc850a29a9b96.msu"
        Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/06/windows8.1-kb4287903-x86_0343a6075c726e5330cf77633b33cd5055301ed4.msu"
        ' After this write AnzDirectLinks equals the index of the final record of this sub, the
        ' value from which the next appended record will advance.
        Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2018/06/windows8.1-kb4287903-arm_564b3e540a442f85789e34c8c3b9d237d072ec2d.msu"

    End Sub


End Module
