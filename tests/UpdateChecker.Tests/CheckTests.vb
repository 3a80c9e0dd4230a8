<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The check run: the comparison with the reference, the choices and the counters.
''' </summary>
Public Class CheckTests

    ''' <summary>
    ''' Starts from Pack0 and sets KB, name, status and version. A name beginning "BF_" marks the
    ''' package as LDR, which pairing and lookup handle apart from GDR.
    ''' </summary>
    Private Shared Function Pack(KB As Long, Name As String, Status As String, Optional VersionText As String = "6.3.1.0") As Package
        Pack = Pack0
        Pack.KB = KB
        Pack.Name = Name
        Pack.VersionText = VersionText
        ' Version is derived from the text, so sorting and version comparison see numbers rather
        ' than strings.
        Pack.Version = Get_Version(VersionText)
        Pack.ReleaseType = "Update"
        Pack.StatusOfPack = Status
        Pack.StatusInfoOfPack = ""
        Pack.LDR_Pack = Name.StartsWith("BF_")
    End Function

    <Fact>
    Public Sub Check_of_a_W81_x64_listing_gives_statuses_super_ADD_and_counters()
        Dim FileIn As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "packages_w81_x64_check.txt")
        Dim ErrorText As String = ""
        ' Status joins the statuses of every listed package with that KB in listing order, so
        ' "ADD,REMOVE" means two entries share the KB.
        Dim Status = Function(KB As Long) String.Join(",", PackInput.Skip(1).Take(DataLines).Where(Function(X) X.KB = KB).Select(Function(X) X.StatusOfPack))
        Get_IE11_Updates()
        Get_IE12_Updates()
        Get_Other_Addition_Updates()
        ' Module state outlives a test, so this flag is cleared by hand. The assembly attribute
        ' keeps tests from running at the same time for the same reason.
        Other_Addition_is_installed = False
        Assert.True(Read_Listing(FileIn, ErrorText), ErrorText)
        Assert.Equal("", Prepare_Check(FileIn))
        getop2.Show()
        Assert.Equal("No Other Additions found", getop1.Other_Addition_TEXT.Text)
        Assert.True(getop1.Check_for_RSAT.Enabled And Not getop1.Check_for_RSAT.Checked)
        ' Checking Other Addition must not check GetWindowsX with it. The box is cleared again
        ' before the options are applied.
        getop1.Check_for_Other_Addition.Checked = True
        Assert.False(getop1.Check_for_GetWindowsX.Checked)
        getop1.Check_for_Other_Addition.Checked = False
        ' Until Apply_Check_Options runs with RSAT unchecked, the RSAT update is still OK.
        Assert.Equal("OK", Status(2693643))
        Apply_Check_Options()
        getop2.Hide()
        getop1.Hide()

        ' An RSAT update while RSAT is left unchecked, and one the reference has in a newer version.
        Assert.Equal("REMOVE", Status(2693643))
        Assert.Equal("ADD,REMOVE", Status(2898785))
        Assert.Equal("OK/GDR,OK/LDR", Status(3000850))
        Assert.Equal({"OK", "BAD", "unknown", "ADD"}, {Status(2919355), Status(-1234567), Status(9999999), Status(5014011)})
        Dim ToAdd = Enumerable.Range(1, DataLines).Where(Function(K) PackInput(K).StatusOfPack.Contains("ADD") Or PackInput(K).StatusOfPack = "BAD")
        ' From index 1, super_ADD holds the listing index of each package to add or marked BAD, in
        ' listing order, and a 0 follows the last one.
        Assert.Equal(ToAdd, super_ADD.Skip(1).Take(Updates_to_Add))
        Assert.Equal(0, super_ADD(Updates_to_Add + 1))
        ' New_NUM expects one fewer than ToAdd, since ToAdd also holds the single BAD package that
        ' Num_of_Bad_Found counts.
        Assert.Equal({"8", "326", (ToAdd.Count - 1).ToString, "2", "1"},
                     {getop2.DataLines.Text, getop2.DataLinesRef.Text, getop2.New_NUM.Text, getop2.Removed_NUM.Text, getop2.Num_of_Bad_Found.Text})
    End Sub

    <Fact>
    Public Sub Unchecked_feature_removes_installed_and_drops_added_packages()
        Foundation_is_Server = False
        ' Index 0 holds Pack0, because the checks read only indices 1 to the count.
        Dim P() As Package = {Pack0, Pack(2923122, "2923122", "OK"), Pack(2929930, "2929930", "ADD"),
                              Pack(2928120, "2928120", "unknown"), Pack(3000850, "3000850", "OK"), Pack(2982998, "2982998", "OK")}
        P(1).Is_RSAT_update = True
        P(2).Is_RSAT_update = True
        P(2).Is_added_from_Ref = True
        P(3).Is_RSAT_update = True
        P(5).Is_IIS_update = True
        Check_XX_State(RSAT, True, P, 5, getop2, getop1)
        Assert.Equal({"OK", "ADD", "unknown", "OK", "OK"}, P.Skip(1).Select(Function(X) X.StatusOfPack))
        Check_XX_State(RSAT, False, P, 5, getop2, getop1)
        Check_XX_State("IIS", False, P, 5, getop2, getop1)
        ' With RSAT off, installed RSAT packages go from OK to REMOVE, the one added from the
        ' reference becomes "XXX", and the unknown one gets "/REMOVE" appended. With IIS off, P(5)
        ' is removed, while P(4) has no feature flag and stays OK.
        Assert.Equal({"REMOVE", "XXX", "unknown/REMOVE", "OK", "REMOVE"}, P.Skip(1).Select(Function(X) X.StatusOfPack))
        ' RSAT: two in the listing, none to add, two to remove; all: four in, three to remove.
        Assert.Equal("2   +0   -2", getop1.RSAT_TEXT.Text)
        Assert.Equal("0", getop2.New_NUM.Text)
        Assert.Equal("3", getop2.Removed_NUM.Text)
        Assert.Equal("1", getop2.DataLinesOut.Text)
    End Sub

    <Fact>
    Public Sub GDR_and_LDR_forms_of_one_update_are_paired_and_counted_once()
        ' Both forms of 3000001 are installed, both forms of 3000002 come from the reference, and
        ' 3000003 exists only in its LDR form.
        PackInput(1) = Pack(3000001, "3000001", "OK")
        PackInput(2) = Pack(3000001, "BF_3000001", "OK")
        PackInput(3) = Pack(3000002, "3000002", "ADD")
        PackInput(4) = Pack(3000002, "BF_3000002", "ADD")
        PackInput(5) = Pack(3000003, "BF_3000003", "OK", "6.3.1.1")
        PackInput(3).Is_added_from_Ref = True
        PackInput(4).Is_added_from_Ref = True
        DataLines = 5
        Pair_GDR_LDR()
        ' An installed pair gets "/GDR" and "/LDR". In an added pair only the GDR one is marked,
        ' and a lone LDR package stays as it was.
        Assert.Equal({"OK/GDR", "OK/LDR", "ADD/GDR", "ADD", "OK"}, PackInput.Skip(1).Take(5).Select(Function(X) X.StatusOfPack))
        Cal_counters(PackInput, DataLines)
        ' Counters read "listed +added -removed": one installed pair and one added pair, then two
        ' installed BF_ packages and one added.
        Assert.Equal("1   +1   -0", getop2.GDRLDR_NUM.Text)
        Assert.Equal("2   +1   -0", getop2.BF_NUM.Text)
    End Sub

    <Fact>
    Public Sub SortPack_orders_by_KB_name_and_newest_version_for_FindFirst()
        Dim P() As Package = {Pack0, Pack(3, "B", "OK"), Pack(-2, "2", "BAD"), Pack(3, "A", "OK"), Pack(1, "F", "OK"),
                              Pack(3, "A", "OK", "6.3.1.5")}
        SortPack(5, P)
        ' Sorted by KB ascending, then by name, and within one name the newest version first.
        Assert.Equal({"-2 2", "1 F", "3 A 6.3.1.5", "3 A 6.3.1.0", "3 B"},
                     P.Skip(1).Select(Function(X) X.KB & " " & X.Name & If(X.Name = "A", " " & X.VersionText, "")))
        Dim LastFound, NumFound As Long
        ' FindFirst returns the first match (3), sets LastFound to the last match (4) and NumFound
        ' to the count (2).
        Assert.Equal(3L, FindFirst(3, "A", "nocheck", "nocheck", P, 1, 5, LastFound, NumFound))
        Assert.Equal({4L, 2L}, {LastFound, NumFound})
        ' "nocheck" matches any name, and KB 2 finds the entry stored as -2, so the lookup ignores
        ' the sign.
        Assert.Equal(1L, FindFirst(2, "nocheck", "nocheck", "nocheck", P, 1, 5, LastFound, NumFound))
        ' A search starting at index 3 passes that entry and gives 0.
        Assert.Equal(0L, FindFirst(2, "nocheck", "nocheck", "nocheck", P, 3, 5, LastFound, NumFound))
    End Sub
End Class
