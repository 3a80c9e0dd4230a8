' Appends download records to the shared Direct_Link collection, one per With block, each keyed by
' an update number in Nr. Before each write it advances the shared counter AnzDirectLinks, so each
' record goes into the slot after the last one stored, whether by earlier calls or by earlier
' blocks here. Each record holds x64, x86 and arm link strings plus optional flags. An
' architecture without a URL is left either as an empty string or as the literal text "no download
' link".
Partial Module DownloadLinks

    Public Sub Get_Direct_Links_09_27()

        ' The counter is raised before the slot is written, so afterwards it always holds the
        ' index of the last filled record, not the next free one.
        AnzDirectLinks += 1
        With Direct_Link(AnzDirectLinks)
            .Nr = 917607
            .ver = ""
            .revision = "r1"
            .VersionText = "6.3.0.1"
            .x64 = "https://download.microsoft.com/download/A/C/9/AC90B7C6-2787-4D97-8A54-B9A1F8C69F81/Windows8.1-KB917607-x64.msu"
            .x86 = "https://download.microsoft.com/download/A/C/9/AC90B7C6-2787-4D97-8A54-B9A1F8C69F81/Windows8.1-KB917607-x86.msu"
            .arm = ""
        End With

        AnzDirectLinks += 1
        With Direct_Link(AnzDirectLinks)
            ' This is the second record with Nr 917607. The two differ only in revision,
            ' VersionText and URLs, so a lookup by Nr alone finds two matches.
            .Nr = 917607
            .ver = ""
            .revision = "r2"
            .VersionText = "6.3.1.0"
            .x64 = "https://download.microsoft.com/download/A/5/6/A5651A53-2487-43C6-835A-744EB9C72579/Windows8.1-KB917607-x64.msu"
            .x86 = "https://download.microsoft.com/download/3/8/C/38C68F7C-1769-4089-BF21-3F5D8A556CBC/Windows8.1-KB917607-x86.msu"
            .arm = ""
        End With

        AnzDirectLinks += 1
        With Direct_Link(AnzDirectLinks)
            .Nr = 976002
            .ver = ""
            .x64 = ""
            .x86 = ""
            .arm = "no download link"
            ' The flag is copied from Foundation_is_arm when this line runs: False for arm, True
            ' otherwise. That value must therefore be settled before this method is called.
            .only_on_BRITENIX_server = Not Foundation_is_arm
        End With

        AnzDirectLinks += 1
        With Direct_Link(AnzDirectLinks)
            .Nr = 999994
            .ver = ""
            .x64 = ""
            .x86 = ""
            .arm = ""
            ' This record has no URL for any architecture and sets the flag unconditionally.
            .only_on_BRITENIX_server = True
        End With

        AnzDirectLinks += 1
        With Direct_Link(AnzDirectLinks)
            .Nr = 2672277
            .ver = ""
            .x64 = "http://download.windowsupdate.com/c/msdownload/update/software/htfx/2015/05/windows8.1-kb2672277-x64_340a425d55c528970e2a4e9d28a8326d2d8d7e4d.msu"
            .x86 = "http://download.windowsupdate.com/c/msdownload/update/software/htfx/2015/05/windows8.1-kb2672277-x86_678fd3882dbe928bc06da619410eabe5fe840262.msu"
            .arm = ""
        End With

        AnzDirectLinks += 1
        With Direct_Link(AnzDirectLinks)
            .Nr = 2693643
            .ver = ""
            .x64 = "http://download.microsoft.com/download/1/8/E/18EA4843-C596-4542-9236-DE46F780806E/Windows8.1-KB2693643-x64.msu"
            .x86 = "http://download.microsoft.com/download/1/8/E/18EA4843-C596-4542-9236-DE46F780806E/Windows8.1-KB2693643-x86.msu"
            .arm = ""
        End With

        AnzDirectLinks += 1
        With Direct_Link(AnzDirectLinks)
            .Nr = 2769299
            .ver = ""
            .x64 = "no download link"
            .x86 = "no download link"
            .arm = "no download link"
            ' All three architectures carry the "no download link" text instead of an empty
            ' string, and this record also sets allways_use_this_link.
            .allways_use_this_link = True
        End With

        AnzDirectLinks += 1
        With Direct_Link(AnzDirectLinks)
            .Nr = 2761936
            .ver = ""
            .x64 = "no download link"
            .x86 = "no download link"
            .arm = "no download link"
            ' This record matches the one before it but also sets cab.
            .cab = True
            .allways_use_this_link = True
        End With

        AnzDirectLinks += 1
        With Direct_Link(AnzDirectLinks)
            .Nr = 2790621
            .ver = ""
            .x64 = "https://download.microsoft.com/download/3/2/8/3280252F-E15C-4D80-8707-B293EA488FAA/Windows8.1-KB2790621-x64.msu"
            .x86 = "https://download.microsoft.com/download/3/2/8/3280252F-E15C-4D80-8707-B293EA488FAA/Windows8.1-KB2790621-x86.msu"
            .arm = ""
        End With


    End Sub

End Module
