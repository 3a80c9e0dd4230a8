' Parses dotted version text into Version values and compares them field by field, marks packages
' that belong to a named feature or add-on, and rebuilds per-category package counters.
' Check_XX_State walks the 1-based package table, sets a match flag from the package property that
' fits the given name, and rewrites StatusOfPack and StatusInfoOfPack on matches. It then calls
' Cal_counters, which clears the four shared arrays Counters_in, Counters_new, Counters_ADD and
' Counters_remove, refills them from every package and finally calls show_counters. Counter slots
' are fixed positions in the order Cal_counters tests them, so callers reading the arrays depend
' on that order.
Imports System.IO


Partial Module MainProgram
#Region "Check Code Version"

#End Region

#Region "Counters"

#End Region

#Region "OS Type"

#End Region


#Region "Screen Label Name"

#End Region


#Region "Screen Option"
#End Region
    ''' <summary>
    ''' Returns 1 when Version1 is higher, -1 when lower and 0 when equal, testing Major, Minor,
    ''' Build and Revision in that order so the first differing field decides. Example: 6.3.9600.0
    ''' against 6.3.9600.17 matches on the first three fields and then gives -1 because Revision 0
    ''' is below 17.
    ''' </summary>
    Public Function CompVersion(ByRef Version1 As Version, ByRef Version2 As Version) As Integer

        ' Every branch of the nested If below assigns ResultComp, so this starting value does not
        ' reach the Return.
        Dim ResultComp As Integer = 2
        If Version1.Major > Version2.Major Then
            ResultComp = 1
        ElseIf Version1.Major < Version2.Major Then
            ResultComp = -1
        Else
            If Version1.Minor > Version2.Minor Then
                ResultComp = 1
            ElseIf Version1.Minor < Version2.Minor Then
                ResultComp = -1
            Else
                If Version1.Build > Version2.Build Then
                    ResultComp = 1
                ElseIf Version1.Build < Version2.Build Then
                    ResultComp = -1
                Else
                    If Version1.Revision > Version2.Revision Then
                        ResultComp = 1
                    ElseIf Version1.Revision < Version2.Revision Then
                        ResultComp = -1
                    Else

                        ResultComp = 0
                    End If
                End If
            End If
        End If

        Return ResultComp

    End Function

    ''' <summary>
    ''' Splits the text at each separator in turn: the first three fields end at a dot and the
    ''' fourth ends at a space, so trailing words after the revision are ignored. Example:
    ''' "6.3.9600.17031" gives Major 6, rest "3.9600.17031"; Minor 3, rest "9600.17031"; Build 9600,
    ''' rest "17031"; no space is found, so Revision is 17031 and the function exits.
    ''' </summary>
    Public Function Get_Version(ByVal TextVersion As String) As Version

        Dim K3 As Integer

        ' The result starts as a copy of Version0, so any field not reached because the text ran
        ' out keeps Version0's value.
        Get_Version = Version0

        ' InStr is 1-based and returns 0 when there is no dot, which is what the Select Case below
        ' keys on.
        K3 = InStr(TextVersion, ".")

        Select Case K3
            ' No separator left means the whole remaining text is this field; CInt raises a
            ' conversion exception if that text is empty or not numeric, for example after a
            ' trailing dot.
            Case 0
                Get_Version.Major = CInt(TextVersion)
                Exit Function
            ' A separator in position 1 means the field is empty, as in ".5", and it is taken as
            ' 0.
            Case 1
                Get_Version.Major = 0
            Case Else
                Get_Version.Major = CInt(Mid(TextVersion, 1, K3 - 1))
        End Select

        ' Drops the parsed field and its dot; when K3 was 1 this removes only the dot.
        TextVersion = Mid(TextVersion, K3 + 1)
        K3 = InStr(TextVersion, ".")

        Select Case K3
            Case 0
                Get_Version.Minor = CInt(TextVersion)
                Exit Function
            Case 1
                Get_Version.Minor = 0
            Case Else
                Get_Version.Minor = CInt(Mid(TextVersion, 1, K3 - 1))
        End Select

        TextVersion = Mid(TextVersion, K3 + 1)
        K3 = InStr(TextVersion, ".")

        Select Case K3
            Case 0
                Get_Version.Build = CInt(TextVersion)
                Exit Function
            Case 1
                Get_Version.Build = 0
            Case Else
                Get_Version.Build = CInt(Mid(TextVersion, 1, K3 - 1))
        End Select

        TextVersion = Mid(TextVersion, K3 + 1)
        ' The revision is ended by a space, not a dot, so "6.3.9600.17031 extra" still yields
        ' Revision 17031.
        K3 = InStr(TextVersion, " ")

        Select Case K3
            Case 0
                Get_Version.Revision = CInt(TextVersion)
                Exit Function
            Case 1
                Get_Version.Revision = 0
            Case Else
                Get_Version.Revision = CInt(Mid(TextVersion, 1, K3 - 1))
        End Select

        TextVersion = Mid(TextVersion, K3 + 1)

    End Function

    ''' <summary>
    ''' Handles one feature or add-on name per call. Check_for_XX_checked chooses between rewriting
    ''' statuses to remove or skip matched packages, and only appending explanatory text when the
    ''' option is set. Packinput is read from index 1 to DataLines; index 0 is never visited.
    ''' </summary>
    Public Sub Check_XX_State(ByVal XX_text As String, ByVal Check_for_XX_checked As Boolean, ByRef Packinput() As Package,
                         ByVal DataLines As Long, ByRef getop2 As Get_Check_Options2,
                         ByRef getop1 As Get_Check_Options1)

        'check where XX package can be removed (if XX_checked + package XX, not present in directory)
        'check where XX package can be added (if XX_checked + package not XX, but detect XX is present)
        ' give message to user

        Dim XX_Found As Boolean = False
        ' XX_String is the name used in the messages; only the IE11 case changes it (to "IE12")
        ' and the ServerBPA case changes it (to the package's BPA name).
        Dim XX_String As String = XX_text
        Dim Message1, Message2 As String

        getop2.Action_Text.Text = "Checking " & XX_text & " updates"

        getop2.ProgressBar1.Visible = True
        getop2.ProgressBar1.Maximum = DataLines
        getop2.ProgressBar1.Minimum = 0
        getop2.ProgressBar1.Value = 0
        ' DataLines / 100 is a floating division and the result is converted to the integer Step.
        ' Example: 5000 lines gives 50 * 2 * 10 = 1000; 50 lines gives Max(0.5, 1) = 1, so Step is
        ' 20.
        getop2.ProgressBar1.Step = Math.Max(DataLines / 100, 1) * 2 * 10
        getop2.Update()

        For K1 As Long = 1 To DataLines

            With Packinput(K1)


                ' Repaints only on the first row, the last row, or once K1 has moved a full Step
                ' past the bar, so a large table causes a bounded number of form updates.
                If K1 >= getop2.ProgressBar1.Value + getop2.ProgressBar1.Step Or K1 = 1 Or K1 = DataLines Then
                    getop2.ProgressBar1.Value = K1
                    getop2.Update()
                End If

                ' XX_Found is not reset per row, but XX_text is the same on every row, so one case
                ' is hit each time; a name matching no case leaves XX_Found False and no package
                ' is touched.
                Select Case XX_text
                    Case "IE11"
                        XX_Found = .Is_IE11_update
                        XX_String = "IE12"
                    Case "IE12"
                        XX_Found = .Is_IE12_update

                    Case RSAT
                        XX_Found = .Is_RSAT_update
                    Case "ADLDS"
                        XX_Found = .Is_ADLDS_update
                    Case "VPC"
                        XX_Found = .Is_VPC_update
                    Case "WIF"
                        XX_Found = .Is_WIF_update
                    Case "WUC"
                        XX_Found = .Is_WUC_update
                    Case "HybridCloudStorage"
                        XX_Found = .Is_HybridCloud_update
                    Case "MediaPackServer"
                        XX_Found = .Is_MediaPackServer_update
                    Case ServerBPA
                        XX_Found = .Is_BPA_update
                        XX_String = .Is_BPA_Name
                    Case SystemReadiness
                        ' One shared flag covers several add-ons, so the package's stored addition
                        ' name must also equal XX_text to count as a match.
                        XX_Found = (.Is_Other_Addition_update _
                                   And .Is_Other_Addition_name = XX_text)


                    Case WinHelp
                        XX_Found = (.Is_Other_Addition_update _
                               And .Is_Other_Addition_name = XX_text)
                    Case LockDownManager
                        XX_Found = (.Is_Other_Addition_update _
                                And .Is_Other_Addition_name = XX_text)
                    Case EssConnector
                        XX_Found = (.Is_Other_Addition_update _
                              And .Is_Other_Addition_name = XX_text)
                    Case NTBackup
                        XX_Found = (.Is_Other_Addition_update _
                              And .Is_Other_Addition_name = XX_text)
                    Case BrowserChoice
                        XX_Found = (.Is_Other_Addition_update _
                             And .Is_Other_Addition_name = XX_text)
                    Case CameraCodec
                        XX_Found = (.Is_Other_Addition_update _
                             And .Is_Other_Addition_name = XX_text)
                    Case Telemetry
                        ' Telemetry additionally requires a non-server foundation, so on a server
                        ' this case never marks a package.
                        XX_Found = (Not Foundation_is_Server And .Is_Other_Addition_update _
                             And .Is_Other_Addition_name = XX_text)
                    Case WindowsActivation
                        XX_Found = (.Is_Other_Addition_update _
                             And .Is_Other_Addition_name = XX_text)
                    Case GetWindowsX
                        XX_Found = (.Is_Other_Addition_update _
                             And .Is_Other_Addition_name = XX_text)
                    Case WinMan
                        XX_Found = (.Is_Other_Addition_update _
                            And .Is_Other_Addition_name = XX_text)
                    ' The feature boxes of getop2.
                    Case "IIS"
                        XX_Found = .Is_IIS_update
                    Case "MSMQ"
                        XX_Found = .Is_MSMQ_update
                    Case "NFS"
                        XX_Found = .Is_NFS_update
                    Case "SNMP"
                        XX_Found = .Is_SNMP_update
                    Case "SUA"
                        XX_Found = .Is_SUA_update
                    Case "NET35"
                        XX_Found = .Is_NET35_update
                    Case "GroupP"
                        XX_Found = .Is_GroupP_update
                    Case "VMdriver"
                        XX_Found = .Is_VMDriver_update
                    Case "Cluster"
                        XX_Found = .Is_Cluster_update
                    Case "Hyper-V"
                        XX_Found = .Is_HyperV_update
                    Case "remoteFX"
                        XX_Found = .Is_RemoteFx_update
                    Case "WMP"
                        XX_Found = .Is_wmp_Network_sharing_update
                    Case "Embedded"
                        XX_Found = .Is_Embedded_update
                    Case "Driver"
                        XX_Found = .Is_Driver_update
                End Select

                If XX_Found Then


                    ' For IE11 the messages describe IE12 being present instead of the feature
                    ' being absent, so the IE11 wording runs opposite to the other names.
                    If XX_text = "IE11" Then

                        Message1 = XX_String & " present. You can remove this package for " & XX_text & "! "
                        Message2 = "Nevertheless, this is a package for " & XX_text & ", but " &
                         XX_String & " is/are installed! "
                        If DVD_Image Then
                            ' check if is IE12 initial package
                            If .KB = 1 Then
                                Message1 = XX_String & " present. You can NOT remove this package for " & XX_text & " offline! You must uninstall IE12 first or remove it online! "
                            End If
                        End If
                    Else
                        ' Packages added from the reference get an empty Message1, so in the
                        ' unchecked branch nothing is appended to their info, though their status
                        ' may still change.
                        If Not .Is_added_from_Ref Then
                            Message1 = XX_text & " not present/suported. You can remove this package for " & XX_String & "! "
                        Else
                            Message1 = ""
                        End If
                        Message2 = "Nevertheless, this is a package for " & XX_String &
                                ", but " & XX_text & " is/are not installed! "
                    End If


                    ' Option not set: OK, OK/GDR and REMOVE/ADD become REMOVE; ADD and ADD/GDR
                    ' become XXX; unknown becomes unknown/REMOVE; other statuses stay. Example:
                    ' "ADD" becomes "XXX", which holds neither "ADD" nor "REMOVE", so Cal_counters
                    ' later counts that package in neither the add nor the remove totals.
                    If Not Check_for_XX_checked Then

                        Select Case .StatusOfPack
                            Case "OK"
                                .StatusOfPack = "REMOVE"
                            Case "OK/GDR"
                                .StatusOfPack = "REMOVE"

                            Case "REMOVE/ADD"
                                .StatusOfPack = "REMOVE"
                            Case "ADD/GDR"
                                .StatusOfPack = "XXX"
                            Case "ADD"
                                .StatusOfPack = "XXX"
                            Case "unknown"
                                .StatusOfPack = .StatusOfPack & "/REMOVE"
                            Case Else
                        End Select

                        .StatusInfoOfPack = .StatusInfoOfPack & Message1

                    Else
                        ' Option set: the status is left unchanged and only explanatory text is
                        ' appended, Message2 for statuses in this list and Message1 for all
                        ' others.
                        Select Case .StatusOfPack
                            Case "OK", "OK/GDR", "OK/ADD", "OK/LDR", "ADD"
                                .StatusInfoOfPack = .StatusInfoOfPack & Message2
                            Case Else
                                .StatusInfoOfPack = .StatusInfoOfPack & Message1

                        End Select
                    End If

                End If
            End With
        Next

        ' Statuses may have changed above, so all counters are recomputed from the whole table.
        Cal_counters(Packinput, DataLines)

    End Sub


#Region "Calculate Counters"
    ''' <summary>
    ''' Adds the four values to the same slot of the four shared arrays; count_ref goes into
    ''' Counters_new.
    ''' </summary>
    Sub add_counters(ByVal index As Integer, ByVal count_in As Integer, ByVal count_ref As Integer,
                     ByVal count_Add As Integer, ByVal count_remove As Integer)
        Counters_in(index) += count_in
        Counters_new(index) += count_ref
        Counters_ADD(index) += count_Add
        Counters_remove(index) += count_remove
    End Sub

    ''' <summary>
    ''' Index advances after every test whether or not it matched, so each category keeps a fixed
    ''' slot: 0 all packages, 1 LDR, 2 IE11, 3 IE12, 4 RSAT, 5 ADLDS, 6 VPC, 7 WIF, 8 WUC, 9
    ''' HybridCloud, 10 MediaPackServer, 11 BPA, 12–20 named additions, 21 Cluster, 22 CameraCodec,
    ''' 23 Driver, 24 Embedded, 25 Hyper-V, 26 IIS, 27 MSMQ, 28 NFS, 29 RemoteFX, 30 SNMP, 31 SUA,
    ''' 32 WMP, 33 GroupP, 34 VMdriver, 35 NET35, 36 Telemetry, 37 superseded, 38 no category, 39
    ''' SatisfyWU, 40 LDR pairs.
    ''' </summary>
    Sub Cal_counters(ByRef PackInput() As Package, ByVal Datalines As Long)
        Dim Index As Integer = 0
        ' clear counters
        For K As Integer = 0 To Counters_ADD.Length - 1
            ' The loop bound comes from Counters_ADD, so the other three arrays must be at least
            ' as long.
            Counters_ADD(K) = 0
            Counters_in(K) = 0
            Counters_new(K) = 0
            Counters_remove(K) = 0

        Next
        Dim count_in, count_ref, count_remove, count_Add As Integer
        Dim i_TO_ADD As Boolean

        For K As Long = 1 To Datalines
            With PackInput(K)
                i_TO_ADD = False

                ' Substring tests, so "REMOVE/ADD" counts both as an add and as a remove, while
                ' "XXX" counts as neither.
                If .StatusOfPack.Contains("ADD") Then
                    count_Add = 1
                Else
                    count_Add = 0
                End If

                If .StatusOfPack.Contains("REMOVE") Then
                    count_remove = 1
                Else
                    count_remove = 0
                End If

                ' Each package adds to exactly one of count_in and count_ref, depending on whether
                ' it came from the reference.
                If .Is_added_from_Ref Then
                    count_in = 0
                    count_ref = 1
                Else
                    count_in = 1
                    count_ref = 0
                End If

                Index = 0
                add_counters(Index, count_in, count_ref, count_Add, count_remove)
                Index += 1

                ' The LDR slot does not set i_TO_ADD, so an LDR package can still land in the
                ' no-category slot.
                If .LDR_Pack Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                End If
                Index += 1

                If .Is_IE11_update Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                    i_TO_ADD = True
                End If
                Index += 1

                If .Is_IE12_update Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                    i_TO_ADD = True
                End If
                Index += 1


                ' Several categories are gated on the foundation type: RSAT and Telemetry only
                ' count off server, HybridCloud, MediaPackServer, BPA and Cluster only on server,
                ' and Embedded only on an embedded foundation. A flagged package failing its gate
                ' falls into the no-category slot unless another category matches.
                If .Is_RSAT_update And Not Foundation_is_Server Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                    i_TO_ADD = True
                End If
                Index += 1


                If .Is_ADLDS_update Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                    i_TO_ADD = True
                End If
                Index += 1


                If .Is_VPC_update Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                    i_TO_ADD = True
                End If
                Index += 1


                If .Is_WIF_update Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                    i_TO_ADD = True
                End If
                Index += 1


                If .Is_WUC_update Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                    i_TO_ADD = True
                End If
                Index += 1


                If .Is_HybridCloud_update And Foundation_is_Server Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                    i_TO_ADD = True
                End If
                Index += 1


                If .Is_MediaPackServer_update And Foundation_is_Server Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                    i_TO_ADD = True
                End If
                Index += 1


                If .Is_BPA_update And Foundation_is_Server Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                    i_TO_ADD = True
                End If
                Index += 1

                ' Unlike Check_XX_State, these addition slots compare only the stored name, not
                ' the Is_Other_Addition_update flag.
                If .Is_Other_Addition_name = SystemReadiness Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                    i_TO_ADD = True
                End If
                Index += 1

                If .Is_Other_Addition_name = WinHelp Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                    i_TO_ADD = True
                End If
                Index += 1

                If .Is_Other_Addition_name = LockDownManager Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                    i_TO_ADD = True
                End If
                Index += 1

                If .Is_Other_Addition_name = EssConnector Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                    i_TO_ADD = True
                End If
                Index += 1

                If .Is_Other_Addition_name = NTBackup Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                    i_TO_ADD = True
                End If
                Index += 1


                If .Is_Other_Addition_name = BrowserChoice Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                    i_TO_ADD = True
                End If
                Index += 1

                If .Is_Other_Addition_name = WindowsActivation Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                    i_TO_ADD = True
                End If
                Index += 1

                If .Is_Other_Addition_name = GetWindowsX Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                    i_TO_ADD = True
                End If
                Index += 1

                If .Is_Other_Addition_name = WinMan Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                    i_TO_ADD = True
                End If
                Index += 1

                If .Is_Cluster_update And Foundation_is_Server Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                    i_TO_ADD = True
                End If
                Index += 1

                If .Is_Other_Addition_name = CameraCodec Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                    i_TO_ADD = True
                End If
                Index += 1


                If .Is_Driver_update Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                    i_TO_ADD = True
                End If
                Index += 1


                If .Is_Embedded_update And Foundation_is_Embedded Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                    i_TO_ADD = True
                End If
                Index += 1


                If .Is_HyperV_update Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                    i_TO_ADD = True
                End If
                Index += 1


                If .Is_IIS_update Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                    i_TO_ADD = True
                End If
                Index += 1


                If .Is_MSMQ_update Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                    i_TO_ADD = True
                End If
                Index += 1


                If .Is_NFS_update Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                    i_TO_ADD = True
                End If
                Index += 1


                ' RemoteFX is only counted for the two FoundationTypeInp values named here.
                If .Is_RemoteFx_update And (FoundationTypeInp = W2012R2server Or FoundationTypeInp = W2012R2core) Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                    i_TO_ADD = True
                End If
                Index += 1


                If .Is_SNMP_update Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                    i_TO_ADD = True
                End If

                Index += 1


                If .Is_SUA_update Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                    i_TO_ADD = True
                End If
                Index += 1

                If .Is_wmp_Network_sharing_update Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                    i_TO_ADD = True
                End If
                Index += 1

                If .Is_GroupP_update Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                    i_TO_ADD = True
                End If
                Index += 1


                If .Is_VMDriver_update Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                    i_TO_ADD = True
                End If
                Index += 1

                If .Is_NET35_update Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                    i_TO_ADD = True
                End If
                Index += 1

                If .Is_Other_Addition_name = Telemetry And Not (Foundation_is_Server) Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                    i_TO_ADD = True
                End If
                Index += 1


                ' The superseded slot leaves i_TO_ADD alone, so being superseded does not keep a
                ' package out of the no-category slot.
                If .Is_Superseded Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                End If
                Index += 1

                ' Slot 38 counts packages that matched none of the feature or add-on categories
                ' from slot 2 to slot 36.
                If i_TO_ADD = False Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                End If
                Index += 1

                ' Last per-package slot (39); Index is not advanced here, so after the loop it
                ' still holds 39.
                If .is_SatisfyWU_update Then
                    add_counters(Index, count_in, count_ref, count_Add, count_remove)
                End If

            End With
        Next

        'now counters for all LDR

        Index += 1

        Dim BaseName As String
        Dim pos As Long
        Dim LDRindex As Long
        Dim Index1 As Long
        Dim Index2 As Long
        Dim Status1, Status2 As String
        For K As Long = 1 To Datalines

            With PackInput(K)


                If .LDR_Pack Then
                    BaseName = ""
                    ' InStr is 1-based and String.Remove is 0-based, hence pos - 1. Example:
                    ' "pkgBF_1" gives pos 4, and Remove(3, 3) leaves "pkg1".
                    pos = InStr(.Name, "BF_")
                    If pos > 0 Then
                        BaseName = .Name.Remove(pos - 1, 3)

                        ' The search window starts 30 rows before K (never below row 1) and ends
                        ' at Datalines. The return value is taken as the partner row, and Index2
                        ' must be positive for the pair to count.
                        LDRindex = FindFirst(.KB, BaseName, .VersionText, .ReleaseType, PackInput, Math.Max(1, K - 30), Datalines, Index1, Index2)

                        If Index2 > 0 Then


                            Status1 = .StatusOfPack
                            Status2 = PackInput(LDRindex).StatusOfPack
                            count_Add = 0
                            count_in = 0
                            count_ref = 0
                            count_remove = 0

                            ' Both rows REMOVE/ADD: all four counts start at 1. The later branches
                            ' can only set counts to 1, so the pair is counted in every total.
                            If Status1 = "REMOVE/ADD" And Status2 = "REMOVE/ADD" Then
                                count_in = 1
                                count_ref = 1
                                count_Add = 1
                                count_remove = 1


                            End If

                            ' After the check above, REMOVE/ADD is treated as OK, so it no longer
                            ' adds to the remove test that follows.
                            If Status1 = "REMOVE/ADD" Then
                                Status1 = "OK"
                            End If

                            If Status2 = "REMOVE/ADD" Then
                                Status2 = "OK"
                            End If

                            ' Both rows from the input: count the pair as in, and as a remove if
                            ' either status still contains REMOVE. Example: "REMOVE" and "OK" give
                            ' in 1, remove 1, ref 0, add 0.
                            If Not (.Is_added_from_Ref) And Not (PackInput(LDRindex).Is_added_from_Ref) Then
                                count_in = 1
                                If Status1.Contains("REMOVE") Or Status2.Contains("REMOVE") Then
                                    count_remove = 1
                                End If

                            End If
                            ' Both rows from the reference: count the pair as ref, and as an add
                            ' only when neither status contains REMOVE.
                            If .Is_added_from_Ref And PackInput(LDRindex).Is_added_from_Ref Then
                                count_ref = 1
                                If Not Status1.Contains("REMOVE") And Not Status2.Contains("REMOVE") Then
                                    count_Add = 1

                                End If
                            End If

                            ' One row from the input and one from the reference: neither branch
                            ' above applies, so only the add count can be set, and only when
                            ' neither status contains REMOVE.
                            If count_ref = 0 And count_in = 0 Then
                                If Not Status1.Contains("REMOVE") And Not Status2.Contains("REMOVE") Then
                                    count_Add = 1

                                End If

                            End If

                            add_counters(Index, count_in, count_ref, count_Add, count_remove)

                        End If
                    End If
                End If


            End With
        Next

        ' Called after both passes, so the display reads the completed totals, including the LDR
        ' pair slot.
        show_counters()
    End Sub

#End Region

End Module
