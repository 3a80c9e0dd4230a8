' Appends seven KB update download records to the shared Direct_Link table, placing them after the
' entries AnzDirectLinks already counts. Each record holds an empty ver, the KB number in Nr, and
' one package URL per processor architecture in x64, x86 and arm. Where no package is given for an
' architecture, that field is an empty string. The sub only writes shared state. Its result
' depends on AnzDirectLinks being accurate on entry and on the table already having a slot at each
' index it reaches.
Partial Module DownloadLinks

  ''' <summary>
  ''' Nothing checks for duplicates, so calling this twice appends the same seven Nr values again.
  ''' The counter is incremented before each write, so a count of n means slots 1 to n are in use
  ''' and slot 0 is never written here. For example, if AnzDirectLinks is 10 on entry, records land
  ''' in slots 11 through 17 and the counter ends at 17.
  ''' </summary>
  Public Sub Get_Direct_Links_46()
    '-----------------------------
    ' https://www.catalog.update.microsoft.com/Search.aspx?q=kb4601020   x64 x860 ARM
    'kb4601048===Cum===01/12/2021===Security-only update===Windows 8.1, Windows RT 8.1===https://support.microsoft.com/kb/4601048
    'kb4601058==NET===12/01/2021===Security and Quality Rollup for .NET Framework 4.8===Windows 8.1, Windows RT 8.1===https://support.microsoft.com/kb/4601058
    'kb4601092==NET===12/01/2021===Security Monthly Quality Rollup|||for .NET Framework 3.5===Windows 8.1, Windows RT 8.1===https://support.microsoft.com/kb/4601092
    'kb4601094==NET===12/01/2021===Security Monthly Quality Rollup|||for .NET Framework 4.5.2===Windows 8.1, Windows RT 8.1===https://support.microsoft.com/kb/4601094
    'kb4601275----------------------Update rollup={kb4598481}=====Windows 8.1===https://support.microsoft.com/kb/4601275
    ' NEU
    'kb4601048===Cum===01/12/2021===Security-only update===Windows 8.1, Windows RT 8.1===https://support.microsoft.com/kb/4601048
    'kb4601349===Cum===03/02/2021===Update rollup={kb4598481}=====Windows 8.1, Windows RT 8.1===https://support.microsoft.com/kb/4601349
    'kb4601384===Cum===03/02/2021===Security-only update={kb4601196}=====Windows 8.1, Windows RT 8.1===https://support.microsoft.com/kb/4601384
    'kb4601275----------------------Update rollup={kb4598481}=====Windows 8.1===https://support.microsoft.com/kb/4601275
    '-----------------------------
    AnzDirectLinks += 1 : Direct_Link(AnzDirectLinks).ver = "" : Direct_Link(AnzDirectLinks).Nr = 4601048
    ' The increment on the line above fixed this record's slot. Every field write that follows
    ' reuses AnzDirectLinks, so nothing may change the counter until the next record begins.
    Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2021/01/windows8.1-kb4601048-x64_4610222c41e3bf8a65275376e1f9509d9adeda4a.msu"
    Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2021/01/windows8.1-kb4601048-x86_db9cf89fe9c270c9b5ea6e954aa97d28025d311a.msu"
    Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/01/windows8.1-kb4601048-arm_7179c00d08e491607fd4179fa4179f49fb19f624.msu"
    ' Each record starts the same way: bump the counter, set ver to an empty string, then set Nr,
    ' before any URL is stored. Since every field of the slot is assigned, whatever the slot held
    ' before is overwritten.
    AnzDirectLinks += 1 : Direct_Link(AnzDirectLinks).ver = "" : Direct_Link(AnzDirectLinks).Nr = 4601058
    Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/01/windows8.1-kb4601058-x64-ndp48_83fc9e3a0898ccbff2c76087fc37c667e365f8ef.msu"
    Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/01/windows8.1-kb4601058-x86-ndp48_32b51237ddbe5fa2854a91bdabe672570e65df90.msu"
    Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/01/windows8.1-kb4601058-arm-ndp48_0c740c048abe3bc8fad81c491c9992174c59eda7.msu"
    AnzDirectLinks += 1 : Direct_Link(AnzDirectLinks).ver = "" : Direct_Link(AnzDirectLinks).Nr = 4601092
    Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/01/windows8.1-kb4601092-x64-ndp48_4881c4426db1eff9f566ebec943ca998f2846617.msu"
    Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/01/windows8.1-kb4601092-x86-ndp48_13a9c62c00e687c4c4f8a68ea9ac1ba98702a920.msu"
    ' arm is explicitly set to an empty string rather than left alone. Readers therefore see a
    ' definite "no ARM package" value, and any earlier URL in the slot is replaced.
    Direct_Link(AnzDirectLinks).arm = ""
    AnzDirectLinks += 1 : Direct_Link(AnzDirectLinks).ver = "" : Direct_Link(AnzDirectLinks).Nr = 4601094
    Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/01/windows8.1-kb4601094-x64_785ea0b27be27ed3b88cea3b311932d754788627.msu"
    Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/01/windows8.1-kb4601094-x86_9004031a67e608d114f114f467e7bad7ce7a4872.msu"
    Direct_Link(AnzDirectLinks).arm = ""
    ' The records are not in Nr order: 4601275 comes before 4601349 and 4601384. Code reading the
    ' table cannot assume this sub adds a sorted run of KB numbers.
    AnzDirectLinks += 1 : Direct_Link(AnzDirectLinks).ver = "" : Direct_Link(AnzDirectLinks).Nr = 4601275
    Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/d/msdownload/update/software/uprl/2021/04/windows8.1-kb4601275-x64_706cd2fb2c0894b4efcaecfd7b50749509c708a8.msu"
    Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/uprl/2021/04/windows8.1-kb4601275-x86_42ac6689c1961eec42e48889063b00ca6b287181.msu"
    Direct_Link(AnzDirectLinks).arm = ""
    AnzDirectLinks += 1 : Direct_Link(AnzDirectLinks).ver = "" : Direct_Link(AnzDirectLinks).Nr = 4601349
    Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2021/02/windows8.1-kb4601349-x64_5635f211ce7a9b52bb05acdc8761e8b5882ba77a.msu"
    Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2021/02/windows8.1-kb4601349-x86_24e29862aaca589168aeb1915590ac45196e77ac.msu"
    Direct_Link(AnzDirectLinks).arm = ""
    AnzDirectLinks += 1 : Direct_Link(AnzDirectLinks).ver = "" : Direct_Link(AnzDirectLinks).Nr = 4601384
    Direct_Link(AnzDirectLinks).x64 = "http://download.windowsupdate.com/c/msdownload/update/software/secu/2021/02/windows8.1-kb4601384-x64_dbeb8b3f9ab1e96c25ab9e70149170bcc0cbdf4e.msu"
    Direct_Link(AnzDirectLinks).x86 = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/02/windows8.1-kb4601384-x86_ab97bcef52a0a7c64893f282ae88d326f4eb60c7.msu"
    ' Three records here carry an ARM URL: this one, 4601048 and 4601058. The other four leave arm
    ' empty.
    Direct_Link(AnzDirectLinks).arm = "http://download.windowsupdate.com/d/msdownload/update/software/secu/2021/02/windows8.1-kb4601384-arm_3b44e95056b600fd827fa78ddc6e0116dbc7a160.msu"
  End Sub

End Module
