Imports System.Security.AccessControl
Imports System.IO.Compression

Partial Module MainProgram
    ''' <summary>
    ''' Rebuilds PackSpezi from slot 1 up to NumberOfSpezi with packages that may be missing from
    ''' the reference list. The allways_add and ignore_this flags come from the Foundation flags,
    ''' the edition name and the installed languages. A final pass fills in version, identity and
    ''' file name.
    ''' </summary>
    Sub Get_SpecialUpdates_ThatMayBeMissing_in_Reference(FoundationType As Integer)

        ' i walks the slots in the reset loop and later the installed languages; y walks the
        ' language codes and then, in the final pass, every entry from 1 to NumberOfSpezi.
        Dim i, x, y, L As Integer

        ' The count restarts at zero, and each block below increments it before writing, so the
        ' first entry lands in slot 1.
        NumberOfSpezi = 0

        ' Slot 0 is not used here; entries run from 1 to NumberOfSpezi. Every slot is reset, not
        ' only those filled last time, so nothing from an earlier run survives past the new count.
        For i = 1 To PackSpezi.Length - 1
            ' Each slot starts over from Pack0 before any field is written, so a field that an
            ' entry block below leaves alone, such as ignore_this, LDR_Pack, Identity or filename,
            ' keeps whatever Pack0 holds. The final loop fills Identity and filename only where
            ' they are empty, so whether it builds them for an entry depends on Pack0 holding them
            ' empty.
            PackSpezi(i) = Pack0
            ' The flag is set on every slot up to the array's end, including those past the final
            ' NumberOfSpezi, so it does not by itself show that a slot is in use; only the count
            ' does that.
            PackSpezi(i).Is_added_from_Ref = True
            ' Convert.ToInt64 with base 16 parses the sixteen hex digits into a Long. The same
            ' digits are also written as literal text into each Identity in the final loop, so the
            ' two places hold the value separately.
            PackSpezi(i).HexCode = Convert.ToInt64("31bf3856ad364e35", 16)
            ' The status fields start empty whatever Pack0 holds.
            PackSpezi(i).InstallTime = ""
            PackSpezi(i).State = ""
            PackSpezi(i).StatusOfPack = ""
            PackSpezi(i).StatusInfoOfPack = ""
            ' These checks run in order, so if several flags are true the last one wins. If none
            ' is true, the platform stays as Pack0 has it. Every file name and identity below
            ' reads Plattform, so it must be set before any entry is built.
            If Foundation_is_arm = True Then PackSpezi(i).Plattform = "arm"
            If Foundation_is_x86 = True Then PackSpezi(i).Plattform = "x86"
            If Foundation_is_x64 = True Then PackSpezi(i).Plattform = "x64"
        Next i

        ' Because of the empty Then branch, KB 976002 is added only for images that are not
        ' Server, PE, Embedded or arm. Since entries are conditional, positions in PackSpezi are
        ' not fixed; look entries up by KB and Name, not by index.
        If Foundation_is_Server = True Or Foundation_is_PE = True Or Foundation_is_Embedded = True Or Foundation_is_arm = True Then
        Else
            ' The count is raised before the With, so PackSpezi(NumberOfSpezi) in each block is a
            ' freshly reset slot and never one already filled during this run.
            NumberOfSpezi += 1
            With PackSpezi(NumberOfSpezi)
                .KB = 976002
                .VersionText = "6.3.1.0"
                ' Assigning the KB number to Name turns it into the text 976002. The final loop
                ' compares Name with KB.ToString, so this entry gets an identity that starts with
                ' Package_for_ rather than Microsoft-Windows-.
                .Name = .KB
                .Language = ""
                .ReleaseType = "Update"
                .Is_Other_Addition_update = True
                .Is_Other_Addition_name = BrowserChoice
                .allways_add = True
                ' Plattform was set in the reset loop, so on x64 this gives
                ' Windows8.1-KB976002-x64.msu. Because filename is then no longer empty, the final
                ' loop keeps this name and does not build one from the version.
                .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".msu"
            End With
        End If

        ' This block and most later ones run with no condition, so their slots follow straight
        ' after the optional KB 976002 entry and shift down by one when it is left out.
        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            ' KB 1 marks a package with no download, and the final loop gives it no file name. On
            ' x64 the identity becomes
            ' "Microsoft-Windows-Security-SPP-Component-SKU-Enterprise-GVLK-Package~31bf3856ad364e35~x64~~6.3.9600.16384".
            .KB = 1
            .VersionText = "6.3.9600.16384"
            .Name = "Security-SPP-Component-SKU-Enterprise-GVLK-Package"
            .Language = ""
            .ReleaseType = "Feature Pack"
            .allways_add = False
        End With

        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 1
            .VersionText = "6.3.9600.16384"
            .Name = "Security-SPP-Component-SKU-Professional-GVLK-Package"
            .Language = ""
            .ReleaseType = "Feature Pack"
            .allways_add = False
        End With


        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 1
            .VersionText = "6.3.9600.16384"
            .Name = "Security-SPP-Component-SKU-ServerDatacenter-GVLK-Package"
            .Language = ""
            .ReleaseType = "Feature Pack"
            .allways_add = False
        End With


        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 1
            .VersionText = "6.3.9600.16384"
            ' No WinPE entry here checks Foundation_is_PE, so these packages are listed for every
            ' foundation type, with allways_add False.
            .Name = "WinPE-Fonts-Legacy-Package"
            .Language = ""
            .ReleaseType = "Feature Pack"
            .allways_add = False
        End With

        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 1
            .VersionText = "6.3.9600.16384"
            .Name = "WinPE-Rejuv-Package"
            .Language = ""
            .ReleaseType = "Feature Pack"
            .allways_add = False
        End With

        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 1
            .VersionText = "6.3.9600.16384"
            .Name = "WinPE-Setup-Server-Package"
            .Language = ""
            .ReleaseType = "Feature Pack"
            .allways_add = False
        End With

        ' This has the same Name as the neutral entry above; only the Language field makes the
        ' identities differ.
        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 2839636
            .VersionText = "6.3.9600.16384"
            .Name = "WinPE-Setup-Server-Package"
            .Language = "en-US"
            .ReleaseType = "Language Pack"
            .allways_add = False
        End With

        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 2839636
            .VersionText = "6.3.9600.16384"
            .Name = "WinPE-Setup-Server-Package"
            ' This has the same KB and Name as the en-US entry and differs only in Language.
            ' Neither sets a file name and KB is not 1, so the final loop gives both the same file
            ' name, built from KB, platform and Build alone.
            .Language = "de-DE"
            .ReleaseType = "Language Pack"
            .allways_add = False
        End With

        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 1
            .VersionText = "6.3.9600.16384"
            .Name = "Security-SPP-Component-SKU-ServerStandard-GVLK-Package"
            .Language = ""
            .ReleaseType = "Feature Pack"
            .allways_add = False
        End With


        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 2929699
            .VersionText = "6.3.9600.16384"
            .Name = "MediaFeaturePack-OOB-Package-TopLevel"
            .Language = ""
            .ReleaseType = "Update"
            ' The file name is set here, so the final loop skips the Build-based naming for this
            ' entry and no -v tag can appear, whatever Build the version text yields.
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".msu"
            .allways_add = False
        End With


        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 2839636
            .Name = "LIP-LanguagePack-Package"
            .VersionText = "6.3.9600.16384"
            .ReleaseType = "Language Pack"
            ' This ca-ES entry is added whatever languages are installed; the installed-language
            ' loop further down builds its own entries and does not touch this one.
            .Language = "ca-ES"
            .allways_add = False
        End With


        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 2859675
            .Name = "CameraCodec-Package"
            ' The version here differs from the 6.3.9600.16384 used by most neighbours; the final
            ' loop writes this text into the identity and passes it to Get_Version as it stands.
            .VersionText = "6.3.9489.0"
            .ReleaseType = "Update"
            .Language = ""
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".msu"
            .allways_add = False
            .Is_Other_Addition_update = True
            ' Together with Is_Other_Addition_update, this tags the entry with the CameraCodec
            ' value, the same way the first block tags KB 976002 with BrowserChoice.
            .Is_Other_Addition_name = CameraCodec
        End With


        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 2877939
            .Name = "ServerEssentials-MediaPack-Package-TopLevel"
            .VersionText = "6.3.9600.16384"
            .ReleaseType = "Update"
            .Language = ""
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform
            ' readd_ALL selects the .msu file; otherwise the .exe of the same KB is used.
            If readd_ALL = True Then
                .filename = .filename & ".msu"
            Else
                .filename = .filename & ".exe"
            End If
            .allways_add = False
        End With


        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 2904440
            ' Name is the KB text and no file name is set, so the final loop builds both a
            ' Package_for_ identity and a file name whose -v tag depends on the Build taken from
            ' 6.3.1.1.
            .Name = .KB
            .VersionText = "6.3.1.1"
            .ReleaseType = "Update"
            .Language = ""
            ' allways_add is set with no condition here, unlike the Enterprise, arm and client
            ' tests that later entries use for the same field.
            .allways_add = True
        End With


        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 2917931
            .Name = .KB
            .VersionText = "6.3.1.2"
            .ReleaseType = "Update"
            .Language = ""
            ' This has the same shape as the entry above, but allways_add is False, and its file
            ' name also comes from the final loop.
            .allways_add = False
        End With


        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 2937220
            .Name = .KB
            .VersionText = "6.3.1.0"
            .ReleaseType = "Update"
            .Language = ""
            .allways_add = False
        End With


        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 2932354
            ' KB 2932354 and KB 2959936 below share this Name and differ only in KB, version and
            ' file name, so matching by Name alone finds two entries.
            .Name = "Embedded-EmbeddedLockdown-Package-TopLevel"
            .VersionText = "7.3.9600.16511"
            .ReleaseType = "Update"
            .Language = ""
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".msu"
            .allways_add = False
        End With


        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 2959936
            .Name = "Embedded-EmbeddedLockdown-Package-TopLevel"
            .VersionText = "7.3.9600.17116"
            .ReleaseType = "Update"
            .Language = ""
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".msu"
            .allways_add = False
        End With


        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 2977219
            .Name = .KB
            .VersionText = "6.3.2.0"
            .ReleaseType = "Hotfix"
            .Language = ""
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".msu"
            ' String.Contains is an ordinal, case-sensitive match, so only edition names
            ' containing "Enterprise" in exactly that case set this.
            .allways_add = InputEditionName.Contains("Enterprise")
            ' On arm the entry is still listed but flagged with ignore_this.
            .ignore_this = Foundation_is_arm
        End With


        ' The de-DE branding and edition entries that follow all have KB 1, so each gets an
        ' identity but no file name. They are added whether or not de-DE is installed.
        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 1
            .VersionText = "6.3.9600.16384"
            .Name = "Branding-CoreConnected-Package"
            .Language = "de-DE"
            .ReleaseType = "Language Pack"
            .allways_add = False
        End With

        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 1
            .VersionText = "6.3.9600.16384"
            .Name = "Branding-CoreConnectedSingleLanguage-Package"
            .Language = "de-DE"
            .ReleaseType = "Language Pack"
            .allways_add = False
        End With

        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 1
            .VersionText = "6.3.9600.16384"
            .Name = "Branding-ProfessionalStudent-Package"
            .Language = "de-DE"
            .ReleaseType = "Language Pack"
            .allways_add = False
        End With

        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 1
            .VersionText = "6.3.9600.16384"
            .Name = "Editions-CoreConnected-Package"
            .Language = "de-DE"
            .ReleaseType = "Language Pack"
            .allways_add = False
        End With

        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 1
            .VersionText = "6.3.9600.16384"
            .Name = "Editions-CoreConnectedSingleLanguage-Package"
            .Language = "de-DE"
            .ReleaseType = "Language Pack"
            .allways_add = False
        End With

        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 1
            .VersionText = "6.3.9600.16384"
            .Name = "Editions-ProfessionalStudent-Package"
            .Language = "de-DE"
            .ReleaseType = "Language Pack"
            .allways_add = False
        End With

        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            ' Security Update appears as a ReleaseType only on this entry in the whole list; the
            ' others use Update, Hotfix, Feature Pack or Language Pack.
            .KB = 2982791
            .Name = .KB
            .VersionText = "6.3.1.3"
            .ReleaseType = "Security Update"
            .Language = ""
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".msu"
            .allways_add = False
        End With

        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 2932074
            .Name = .KB
            .VersionText = "6.3.1.0"
            .ReleaseType = "Update"
            .Language = ""
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".msu"
            .allways_add = False
        End With

        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            ' Entries are stored in the order of the blocks, not by KB number, so this lower KB
            ' sits between higher ones.
            .KB = 2769299
            .Name = .KB
            .VersionText = "6.3.1.2"
            .ReleaseType = "Update"
            .Language = ""
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".msu"
            .allways_add = False
        End With

        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 1
            ' Here the en-US entry comes before its neutral twin, the reverse of the
            ' WinPE-Setup-Server-Package pair. ReleaseType follows Language: Language Pack with a
            ' language, Feature Pack without.
            .Name = "WinPE-StorageWMI-Package"
            .VersionText = "6.3.9600.16384"
            .ReleaseType = "Language Pack"
            .Language = "en-US"
            .allways_add = False
        End With

        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 1
            .Name = "WinPE-StorageWMI-Package"
            .VersionText = "6.3.9600.16384"
            .ReleaseType = "Feature Pack"
            .Language = ""
            .allways_add = False
        End With


        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 2957699
            .Name = .KB
            .VersionText = "6.3.2.0"
            .ReleaseType = "Hotfix"
            .Language = ""
            .allways_add = False
            ' Assigning the arm flag sets ignore_this both ways, True on arm and False everywhere
            ' else, replacing whatever Pack0 held for this field.
            .ignore_this = Foundation_is_arm
        End With


        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 2958263
            .Name = .KB
            .VersionText = "6.3.1.2"
            .ReleaseType = "Update"
            .Language = ""
            ' This is set only on arm images.
            .allways_add = Foundation_is_arm
        End With


        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            ' Like KB 2958263 above, this entry gets allways_add only on arm, the opposite of the
            ' many entries that set ignore_this on arm.
            .KB = 2967162
            .Name = .KB
            .VersionText = "6.3.1.1"
            .ReleaseType = "Update"
            .Language = ""
            .allways_add = Foundation_is_arm
        End With


        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 3025097
            .Name = .KB
            .VersionText = "6.3.1.1"
            .ReleaseType = "Hotfix"
            .Language = ""
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".msu"
            ' This uses the same case-sensitive Enterprise test as KB 2977219, but sets no
            ' ignore_this, so it keeps Pack0's value for that field and is not marked on arm.
            .allways_add = InputEditionName.Contains("Enterprise")
        End With


        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 3083669
            .Name = .KB
            .VersionText = "6.3.1.0"
            .ReleaseType = "Update"
            .Language = ""
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".msu"
            ' Comparisons bind tighter than And, so this reads as client and not arm and not PE.
            ' VB's And evaluates every operand.
            .allways_add = Foundation_is_Client = True And Foundation_is_arm = False And Foundation_is_PE = False
        End With


        ' KB 3094174 appears three times, as the top-level package, a neutral feature pack and an
        ' en-US language pack, and all three share the same file name.
        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 3094174
            .Name = "WinMan-WinIP-Package-TopLevel"
            .VersionText = "7.2.9600.1008"
            .ReleaseType = "Update"
            .Language = ""
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".msu"
            .allways_add = False
            ' All three KB 3094174 entries set ignore_this from the arm flag, so on arm the whole
            ' group is marked together.
            .ignore_this = Foundation_is_arm
        End With
        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 3094174
            .Name = "WIN8IP-Microsoft-Windows-WMI-Providers"
            .VersionText = "7.2.9600.1008"
            .ReleaseType = "Feature Pack"
            .Language = ""
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".msu"
            .allways_add = False
            .ignore_this = Foundation_is_arm
        End With
        ' The Feature Pack row above and this Language Pack row share Name and file name; only
        ' Language and ReleaseType differ, so their identities differ just in the language part.
        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 3094174
            .Name = "WIN8IP-Microsoft-Windows-WMI-Providers"
            .VersionText = "7.2.9600.1008"
            .ReleaseType = "Language Pack"
            .Language = "en-US"
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".msu"
            .allways_add = False
            .ignore_this = Foundation_is_arm
        End With


        ' Each installed language is matched against every Language_codes entry with the same
        ' LongL. One match can add up to 13 entries: eleven .NET packs, the KB_GM pack and KB
        ' 3012997. A language matched by two code entries adds them twice. PackSpezi must have
        ' room for all of these, since an index past its upper bound throws
        ' IndexOutOfRangeException.
        For i = 1 To Number_of_Language_installed
            ' Both counts are used as 1-based upper bounds; if either is zero the body never runs
            ' and no language entries are added.
            For y = 1 To Number_of_Language_Codes
                ' LongL values are compared with = and no trimming, so a code only matches an
                ' installed language whose text is exactly equal.
                If Language_codes(y).LongL = Language_installed(i).LongL Then

                    ' .NET language packs are skipped on PE images; the KB_GM block below is added
                    ' there too.
                    If Foundation_is_PE = False Then
                        ' A value of zero or less means no pack for that code and the block is
                        ' skipped. Each field is tested on its own, so one code can supply any mix
                        ' of these packs.
                        If Language_codes(y).KB_NET452 > 0 Then
                            NumberOfSpezi += 1
                            With PackSpezi(NumberOfSpezi)
                                .KB = Language_codes(y).KB_NET452
                                .VersionText = "6.3.1.1"
                                .Name = .KB
                                .Language = Language_codes(y).LongL
                                .ReleaseType = "Update"
                                .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".msu"

                                .allways_add = True
                            End With
                            NumberOfSpezi += 1
                            With PackSpezi(NumberOfSpezi)
                                ' The whole entry is copied first so that KB, version, language,
                                ' platform and file name carry over. Only Name and LDR_Pack then
                                ' change to make the BF_ twin, so swapping the order would lose
                                ' both changes.
                                PackSpezi(NumberOfSpezi) = PackSpezi(NumberOfSpezi - 1)
                                .Name = "BF_" & .KB
                                ' Only the twin sets LDR_Pack here; its source entry keeps the
                                ' value the reset gave that field.
                                .LDR_Pack = True

                            End With
                        End If

                        If Language_codes(y).KB_NET460 > 0 Then
                            NumberOfSpezi += 1
                            With PackSpezi(NumberOfSpezi)
                                ' This has the same pattern as the block above, with KB_NET460 and
                                ' its own version text; the BF_ twin again follows straight after.
                                .KB = Language_codes(y).KB_NET460
                                .VersionText = "6.3.1.45"
                                .Name = .KB
                                .Language = Language_codes(y).LongL
                                .ReleaseType = "Update"
                                .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".msu"

                                .allways_add = True
                            End With
                            NumberOfSpezi += 1
                            With PackSpezi(NumberOfSpezi)
                                PackSpezi(NumberOfSpezi) = PackSpezi(NumberOfSpezi - 1)
                                .Name = "BF_" & .KB
                                .LDR_Pack = True

                            End With

                        End If

                        If Language_codes(y).KB_NET461 > 0 Then
                            NumberOfSpezi += 1
                            With PackSpezi(NumberOfSpezi)
                                .KB = Language_codes(y).KB_NET461
                                .VersionText = "6.3.1.119"
                                .Name = .KB
                                .Language = Language_codes(y).LongL
                                .ReleaseType = "Update"
                                .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".msu"

                                .allways_add = True
                            End With
                            NumberOfSpezi += 1
                            With PackSpezi(NumberOfSpezi)
                                PackSpezi(NumberOfSpezi) = PackSpezi(NumberOfSpezi - 1)
                                .Name = "BF_" & .KB
                                .LDR_Pack = True

                            End With
                        End If

                        ' From KB_NET462 on, no BF_ twin is made, so each of these fields adds one
                        ' entry rather than two.
                        If Language_codes(y).KB_NET462 > 0 Then
                            NumberOfSpezi += 1
                            With PackSpezi(NumberOfSpezi)
                                .KB = Language_codes(y).KB_NET462
                                .VersionText = "6.3.1.654"
                                .Name = .KB
                                .Language = Language_codes(y).LongL
                                .ReleaseType = "Update"
                                .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".msu"
                                .allways_add = True
                            End With
                        End If
                        If Language_codes(y).KB_NET470 > 0 Then
                            NumberOfSpezi += 1
                            With PackSpezi(NumberOfSpezi)
                                .KB = Language_codes(y).KB_NET470
                                .VersionText = "6.3.1.1117"
                                .Name = .KB
                                .Language = Language_codes(y).LongL
                                .ReleaseType = "Update"
                                .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".msu"
                                .allways_add = True
                            End With
                        End If
                        If Language_codes(y).KB_NET471 > 0 Then
                            NumberOfSpezi += 1
                            With PackSpezi(NumberOfSpezi)
                                .KB = Language_codes(y).KB_NET471
                                .VersionText = "6.3.1.1622"
                                .Name = .KB
                                .Language = Language_codes(y).LongL
                                .ReleaseType = "Update"
                                .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".msu"
                                .allways_add = True
                            End With
                        End If
                        If Language_codes(y).KB_NET472 > 0 Then
                            NumberOfSpezi += 1
                            With PackSpezi(NumberOfSpezi)
                                .KB = Language_codes(y).KB_NET472
                                .VersionText = "6.3.1.2126"
                                .Name = .KB
                                .Language = Language_codes(y).LongL
                                .ReleaseType = "Update"
                                .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".msu"
                                .allways_add = True
                            End With
                        End If
                        If Language_codes(y).KB_NET480 > 0 Then
                            NumberOfSpezi += 1
                            With PackSpezi(NumberOfSpezi)
                                .KB = Language_codes(y).KB_NET480
                                .VersionText = "6.3.1.2825"
                                .Name = .KB
                                .Language = Language_codes(y).LongL
                                .ReleaseType = "Update"
                                .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".msu"
                                .allways_add = True
                            End With
                        End If
                    End If
                    If Language_codes(y).KB_GM > 0 Then
                        NumberOfSpezi += 1
                        With PackSpezi(NumberOfSpezi)
                            .KB = Language_codes(y).KB_GM
                            .VersionText = "6.3.1.0"
                            ' Name is the fixed prefix plus the language in lower case, for de-DE
                            ' LanguagePack-Update_KB2919355_de-de. As it is not the KB text, the
                            ' final loop gives it a Microsoft-Windows- identity.
                            .Name = "LanguagePack-Update_KB2919355_" & Language_codes(y).LongL.ToLower
                            .Language = Language_codes(y).LongL
                            .ReleaseType = "Feature Pack"
                            ' The file name is built from KB_GM and platform only, so language
                            ' codes that share a KB_GM value produce the same file name.
                            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".msu"
                            .allways_add = True
                        End With
                        If Foundation_is_PE = False Then
                            NumberOfSpezi += 1
                            With PackSpezi(NumberOfSpezi)
                                ' KB 3012997 is fixed rather than read from Language_codes; each
                                ' matched language adds its own entry under this KB, told apart by
                                ' Language and by the language part in Name and file name.
                                .KB = 3012997
                                .VersionText = "6.3.1.0"
                                .Language = Language_codes(y).LongL
                                .ReleaseType = "Language Pack"
                                ' Server and client images get different package names and files.
                                ' For de-DE on x64 the server file is
                                ' "Windows8.1-KB3012997-x64-de-de-server.msu".
                                If Foundation_is_Server = True Then
                                    .Name = "Server-Refresh-LanguagePack-Package-" & .Language
                                    .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & "-" & .Language.ToLower & "-server.msu"

                                Else
                                    ' The client name keeps the language as stored, for example
                                    ' Client-Refresh-LanguagePack-Package-de-DE, while the file
                                    ' name built below lowers it to de-de.
                                    .Name = "Client-Refresh-LanguagePack-Package-" & .Language
                                    .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & "-" & .Language.ToLower & "-client.msu"

                                End If

                                .allways_add = True
                            End With
                        End If
                    End If
                End If
            Next y
        Next i

        ' The Microsoft-Hyper-V-Integration-Services-Package-2 entries that follow share one Name
        ' and use .cab files; they are told apart by KB, version and, twice, an -r2 suffix.
        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 2761936
            .Name = "Microsoft-Hyper-V-Integration-Services-Package-2"
            .VersionText = "6.3.9600.16385"
            .ReleaseType = "Update"
            .Language = ""
            ' The .cab extension is set directly here; without it the final loop would build a
            ' .msu name for this KB.
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".cab"
            .allways_add = False
        End With
        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 3004908
            .Name = "Microsoft-Hyper-V-Integration-Services-Package-2"
            .VersionText = "6.3.9600.17388"
            .ReleaseType = "Update"
            .Language = ""
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".cab"
            .allways_add = False
            ' Only some of these entries set ignore_this on arm; those that do not keep Pack0's
            ' value for it.
            .ignore_this = Foundation_is_arm
        End With
        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 3037623
            .Name = "Microsoft-Hyper-V-Integration-Services-Package-2"
            .VersionText = "6.3.9600.17681"
            .ReleaseType = "Update"
            .Language = ""
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".cab"
            .allways_add = False
        End With
        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 3024995
            .Name = "Microsoft-Hyper-V-Integration-Services-Package-2"
            .VersionText = "6.3.9600.17728"
            .ReleaseType = "Update"
            .Language = ""
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".cab"
            .allways_add = False
        End With
        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 3063284
            .Name = "Microsoft-Hyper-V-Integration-Services-Package-2"
            .VersionText = "6.3.9600.17831"
            .ReleaseType = "Update"
            .Language = ""
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".cab"
            .allways_add = False
        End With
        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 3071740
            .Name = "Microsoft-Hyper-V-Integration-Services-Package-2"
            .VersionText = "6.3.9600.17903"
            .ReleaseType = "Update"
            .Language = ""
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".cab"
            .allways_add = False
            .ignore_this = Foundation_is_arm
        End With
        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 3063110
            .Name = "Microsoft-Hyper-V-Integration-Services-Package-2"
            .VersionText = "6.3.9600.18080"
            .ReleaseType = "Update"
            .Language = ""
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".cab"
            .allways_add = False
            .ignore_this = Foundation_is_arm
        End With

        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 3158626
            .Name = "Microsoft-Hyper-V-Integration-Services-Package-2"
            .VersionText = "6.3.9600.18339"
            .ReleaseType = "Update"
            .Language = ""
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".cab"
            .allways_add = False
        End With

        ' This has the same KB as the entry before; the two are told apart by the higher version
        ' and the "-r2.cab" file.
        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 3158626
            .Name = "Microsoft-Hyper-V-Integration-Services-Package-2"
            .VersionText = "6.3.9600.18398"
            .ReleaseType = "Update"
            .Language = ""
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & "-r2.cab"
            .allways_add = False
        End With
        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 4021918
            .Name = "Microsoft-Hyper-V-Integration-Services-Package-2"
            .VersionText = "6.3.9600.18692"
            .ReleaseType = "Update"
            .Language = ""
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".cab"
            .allways_add = False
            .ignore_this = Foundation_is_arm
        End With


        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 4036479
            .Name = "Microsoft-Hyper-V-Integration-Services-Package-2"
            .VersionText = "6.3.9600.18792"
            .ReleaseType = "Update"
            .Language = ""
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".cab"
            .allways_add = False
            .ignore_this = Foundation_is_arm
        End With
        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 4057903
            .Name = "Microsoft-Hyper-V-Integration-Services-Package-2"
            .VersionText = "6.3.9600.18892"
            .ReleaseType = "Update"
            .Language = ""
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".cab"
            .allways_add = False
            ' This entry is ignored on x86 as well as on arm.
            .ignore_this = Foundation_is_arm Or Foundation_is_x86
        End With

        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 4072650
            .Name = "Microsoft-Hyper-V-Integration-Services-Package-2"
            .VersionText = "6.3.9600.18907"
            .ReleaseType = "Update"
            .Language = ""
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".cab"
            .allways_add = False
            .ignore_this = Foundation_is_arm Or Foundation_is_x86
        End With


        ' This repeats KB 4072650 with a later version and an -r2 file and, unlike the entry
        ' before, is marked only on arm and not on x86.
        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 4072650
            .Name = "Microsoft-Hyper-V-Integration-Services-Package-2"
            .VersionText = "6.3.9600.19456"
            .ReleaseType = "Update"
            .Language = ""
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & "-r2.cab"
            .allways_add = False
            .ignore_this = Foundation_is_arm
        End With
        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 3140185
            .VersionText = "6.3.1.0"
            .Name = .KB
            .Language = ""
            .ReleaseType = "Update"
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".msu"
            ' This is set only on client images that are not arm or PE, have no Media Center and
            ' whose edition name lacks "Enterprise".
            .allways_add = Foundation_is_Client = True And Foundation_is_arm = False And Foundation_is_PE = False And MediaCenter_is_Installed = False And InputEditionName.Contains("Enterprise") = False
            .ignore_this = Foundation_is_arm
        End With

        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 3139543
            .Name = .KB
            .VersionText = "6.3.2.0"
            .ReleaseType = "Hotfix"
            ' The "-v2-" tag is written here directly, and the final loop keeps any file name
            ' already set.
            .filename = "Windows8.1-KB" & .KB & "-v2-" & .Plattform & ".msu"
            .Language = ""
            .allways_add = False
            .ignore_this = Foundation_is_arm
        End With

        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 3139550
            .Name = .KB
            .VersionText = "6.3.1.137"
            .ReleaseType = "Hotfix"
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".msu"
            .Language = ""
            ' allways_add is True on any image that is neither arm nor PE, with no client or
            ' server test, so server images get it as well.
            .allways_add = Foundation_is_arm = False And Foundation_is_PE = False
            .ignore_this = Foundation_is_arm
        End With

        ' This is the BF_ twin of the entry above, with the same KB, version and file and with
        ' LDR_Pack set.
        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 3139550
            .Name = "BF_" & .KB
            .VersionText = "6.3.1.137"
            .ReleaseType = "Hotfix"
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".msu"
            .Language = ""
            .LDR_Pack = True
            .allways_add = Foundation_is_arm = False And Foundation_is_PE = False
            .ignore_this = Foundation_is_arm
        End With

        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 3144850
            .Name = .KB
            .VersionText = "6.3.1.0"
            .ReleaseType = "Update"
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".msu"
            .Language = ""
            ' The statement continues after And, so the Server check is part of the same
            ' condition.
            .allways_add = Foundation_is_arm = False And Foundation_is_PE = False And
                    MediaCenter_is_Installed = False And Foundation_is_Server = False
            .ignore_this = Foundation_is_arm
        End With

        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 3090045
            .VersionText = "6.3.99.0"
            .Name = .KB
            .Language = ""
            .ReleaseType = "Update"
            ' No file name is set here, so with KB not 1 the final loop builds one from the
            ' version's Build.
            .StatusInfoOfPack = "This is not a public update. "
            .allways_add = False
            .ignore_this = Foundation_is_arm
        End With

        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 2979040
            .Name = .KB
            .VersionText = "6.3.1.0"
            .ReleaseType = "Hotfix"
            .Language = ""
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".msu"
            .allways_add = False
            ' This entry is ignored on every platform except x64.
            .ignore_this = Foundation_is_x64 = False
        End With


        ' KB 3134758 and KB 3156422 below repeat the three-entry pattern of KB 3094174, each with
        ' a newer version and the same arm rule.
        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 3134758
            .Name = "WinMan-WinIP-Package-TopLevel"
            .VersionText = "7.2.9600.1023"
            .ReleaseType = "Update"
            .Language = ""
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".msu"
            .allways_add = False
            .ignore_this = Foundation_is_arm
        End With

        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 3134758
            .Name = "WIN8IP-Microsoft-Windows-WMI-Providers"
            .VersionText = "7.2.9600.1023"
            .ReleaseType = "Feature Pack"
            .Language = ""
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".msu"
            .allways_add = False
            .ignore_this = Foundation_is_arm
        End With


        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 3134758
            .Name = "WIN8IP-Microsoft-Windows-WMI-Providers"
            .VersionText = "7.2.9600.1023"
            .ReleaseType = "Language Pack"
            .Language = "en-US"
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".msu"
            .allways_add = False
            .ignore_this = Foundation_is_arm
        End With

        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 3156422
            .Name = "WinMan-WinIP-Package-TopLevel"
            .VersionText = "7.2.9600.1187"
            .ReleaseType = "Update"
            .Language = ""
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".msu"
            .allways_add = False
            .ignore_this = Foundation_is_arm
        End With

        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 3156422
            .Name = "WIN8IP-Microsoft-Windows-WMI-Providers"
            .VersionText = "7.2.9600.1187"
            .ReleaseType = "Feature Pack"
            .Language = ""
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".msu"
            .allways_add = False
            .ignore_this = Foundation_is_arm
        End With


        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 3156422
            .Name = "WIN8IP-Microsoft-Windows-WMI-Providers"
            .VersionText = "7.2.9600.1187"
            .ReleaseType = "Language Pack"
            .Language = "en-US"
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".msu"
            .allways_add = False
            .ignore_this = Foundation_is_arm
        End With

        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            .KB = 4567409
            .Name = .KB
            .VersionText = "6.3.1.0"
            .ReleaseType = "Update"
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".msu"
            .Language = ""
            .allways_add = False
            .ignore_this = Foundation_is_arm
        End With

        NumberOfSpezi += 1
        With PackSpezi(NumberOfSpezi)
            ' This is the last fixed entry, so after it NumberOfSpezi holds the final count that
            ' the loop below walks.
            .KB = 5001088
            .Name = "Microsoft-Hyper-V-Integration-Services-Package-2"
            .VersionText = "6.3.9600.19984"
            .ReleaseType = "Update"
            .Language = ""
            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".cab"
            .allways_add = False
            .ignore_this = Foundation_is_arm
        End With

        ' Every entry's VersionText is turned into Version here, so each entry needs VersionText
        ' set before this loop.
        For y = 1 To NumberOfSpezi
            With PackSpezi(y)
                ' Get_Version runs for every entry, including those whose file name is already
                ' set, and its Build field decides the file name below for those still without
                ' one.
                .Version = Get_Version(.VersionText)
                ' Identity is filled only while still empty, and this loop runs after every entry
                ' exists. That way the BF_ copies made above get their own identity rather than
                ' one taken from their source entry. Building identities inside the entry blocks
                ' would break this.
                If .Identity = "" Then
                    If .KB.ToString = .Name Or "BF_" & .KB.ToString = .Name Then
                        .Identity = "Package_for_" & .Name & "~31bf3856ad364e35~" & .Plattform & "~" & .Language & "~" & .VersionText
                    Else
                        ' Any other Name gets the Microsoft-Windows- prefix;
                        ' WinPE-Setup-Server-Package in en-US on x86 gives
                        ' Microsoft-Windows-WinPE-Setup-Server-Package~31bf3856ad364e35~x86~en-US~6.3.9600.16384.
                        .Identity = "Microsoft-Windows-" & .Name & "~31bf3856ad364e35~" & .Plattform & "~" & .Language & "~" & .VersionText
                    End If


                End If
                ' The entries handled here are those with KB 1 and those with a KB that set no
                ' file name above, such as KB 2904440 or KB 3090045.
                If .filename = "" Then
                    ' Entries with KB 1 have no download, so their file name stays empty. A file
                    ' name already set in the blocks above is kept as it is.
                    If .KB <> 1 Then

                        ' A Build from 2 to 1000 becomes a "-v" revision tag in the file name,
                        ' while 0, 1 or anything above 1000 gives the plain name. A Build of 2 for
                        ' KB 2957699 on x64 gives "Windows8.1-KB2957699-v2-x64.msu"; a Build of
                        ' 9600 gives a name with no tag.
                        If .Version.Build <= 1 Or .Version.Build > 1000 Then
                            .filename = "Windows8.1-KB" & .KB & "-" & .Plattform & ".msu"
                        Else
                            ' Build is written as a plain number, so a Build of 12 on x86 gives
                            ' Windows8.1-KB<KB>-v12-x86.msu, with the platform after the tag.
                            .filename = "Windows8.1-KB" & .KB & "-v" & .Version.Build & "-" & .Plattform & ".msu"
                        End If
                    End If
                End If

            End With
        Next y
    End Sub


End Module
