' Finds a download link for an update package by scanning the Direct_Link table for a row whose Nr
' equals the absolute KB number and whose ver matches a short version string built from the IE
' flags and a build number taken from the filename. The architecture flags in MainProgram pick the
' row's link, and a row flag can replace it with a quoted path under BRITENIX_path. The scan stops
' at the first Nr larger than the KB, so later rows for that KB would never be reached unless the
' table is in ascending Nr order.
Partial Module DownloadLinks

    Function Find_in_Direct_Links(ByRef Pack As Package, ByRef force_direct_link As Boolean) As String

        Dim LinkLoc As String
        Dim Pos1, Pos2 As Integer
        Dim ShortVersion As String
        Dim VersionBuild As Integer

        ShortVersion = ""
        LinkLoc = ""
        ' Reset so the caller gets False unless a matching row sets it.
        force_direct_link = False
        If Pack.Is_IE11_update = True Then ShortVersion = "IE11"
        If Pack.Is_IE12_update = True Then ShortVersion = "IE12"
        If Math.Abs(Pack.KB) = 3012997 Then
            'special case for Language Pack
            Return Get_LP_Link(Pack, force_direct_link)
        End If

        ' The build number is expected between "-v" and "-<platform>".
        Pos1 = UCase(Pack.filename).IndexOf("-V")
        Pos2 = UCase(Pack.filename).IndexOf("-" + Pack.Plattform.ToUpper)

        If Pos1 >= 0 Then
            'versionBuild is set from the filename
            If Pos2 - 2 - Pos1 > 0 Then
                ' Example: "abc-v2-x64.msu" with platform x64 gives Pos1 = 3 and Pos2 = 6, so the
                ' 1-based Mid(…, 6, 1) returns "2".
                VersionBuild = Val(Mid(Pack.filename, Pos1 + 3, Pos2 - Pos1 - 2))
                ' A non-numeric or zero value keeps the existing Build.
                If VersionBuild <> 0 Then Pack.Version.Build = VersionBuild
            End If


            If ShortVersion = "" Then
                ShortVersion = Pack.Version.Build
            Else
                ' Gives, for example, "IE11 v2", which must equal the row's ver exactly.
                ShortVersion = ShortVersion & " v" & Pack.Version.Build
            End If

        End If
        ' check if the update.. (kb name) is in the Direct Links table?
        For Pos1 = 1 To MainProgram.AnzDirectLinks
            With Direct_Link(Pos1)
                ' Normalized in place, so the table row itself is changed.
                If IsNothing(.ver) Then
                    .ver = ""
                End If
                If IsNothing(.VersionText) Then
                    .VersionText = ""
                End If
                Select Case .Nr 'is there an download link?
                    Case Math.Abs(Pack.KB) 'update is in the table..

                        ' Several rows may share one Nr and differ only by ver.
                        If ShortVersion <> .ver Then
                            Continue For
                        End If
                        If .VersionText <> "" Then
                            If Pack.VersionText.Equals(.VersionText) = False Then
                                Continue For
                            End If
                            Pack.filename = Set_Filename(Pack) 'set the standard filename
                        End If

                        If .cab = True Then Pack.filename = Pack.filename.Replace(".msu", ".cab")

                        ' If more than one flag is set, the last one checked wins.
                        If MainProgram.Foundation_is_x64 = True Then
                            LinkLoc = .x64
                        End If
                        If MainProgram.Foundation_is_x86 = True Then
                            LinkLoc = .x86
                        End If
                        If MainProgram.Foundation_is_arm = True Then
                            LinkLoc = .arm
                        End If

                        If .only_on_BRITENIX_server = True Then
                            If MainProgram.Foundation_is_x86 = True Then LinkLoc = "Client/OLD for BAD"
                            If MainProgram.Foundation_is_x64 = True Then LinkLoc = "Client and Server/OLD for BAD"
                            If MainProgram.Foundation_is_arm = True Then LinkLoc = "Client/OLD for BAD"  ' <- do not change, is ok like this..
                            LinkLoc = """" + MainProgram.BRITENIX_path + LinkLoc + "/" + Pack.filename + """"
                        End If
                        force_direct_link = .allways_use_this_link
                        ' LinkLoc can still be empty if the row has no link for this architecture.
                        Exit For 'we have a link but maybe not for this foundation

                    Case Is > Math.Abs(Pack.KB)
                        Exit For
                End Select
            End With
        Next
        Return LinkLoc
    End Function
End Module
