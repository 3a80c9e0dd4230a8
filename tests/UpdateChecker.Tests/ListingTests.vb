''' <summary>
''' Reading a DISM package listing, as Sub Main does before the check run.
''' </summary>
<Collection("MainProgram")>
Public Class ListingTests
    ''' <summary>
    ''' The listings are read from a data folder beside the test assembly, so they must be copied to
    ''' the build output.
    ''' </summary>
    Private Shared ReadOnly DataFolder As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data")

    <Fact>
    Public Sub Good_listing_gives_rows_KBs_and_foundation()
        Dim ErrorText As String = ""
        ' Module state persists across tests in the MainProgram collection, so FoundationTypeInp
        ' is cleared to show that Read_Listing sets it.
        FoundationTypeInp = 0
        ' Passing ErrorText as the message shows the parser's reason if the read fails.
        Assert.True(Read_Listing(Path.Combine(DataFolder, "packages_w81_x64.txt"), ErrorText), ErrorText)
        ' Rows are stored from PackInput(1), so 8 rows fill indices 1 to 8.
        Assert.Equal(8, DataLines)
        Assert.Equal(W81x64, FoundationTypeInp)
        Assert.Equal("Professional", InputEditionName)
        Assert.Equal(2919355L, PackInput(3).KB)
        Assert.Equal("6.3.1.14", PackInput(3).VersionText)
        Assert.Equal("x64", PackInput(3).Plattform)
        Assert.True(PackInput(6).LDR_Pack)
        Assert.Equal(2976978L, PackInput(6).KB)
        Assert.Equal("BAD", PackInput(7).StatusOfPack)
        ' A BAD row is still read, with a negative KB.
        Assert.Equal(-1234567L, PackInput(7).KB)
    End Sub

    <Fact>
    Public Sub Listing_ending_at_its_last_row_parses_and_a_language_row_names_its_file()
        Dim Lines As List(Of String) = File.ReadAllLines(Path.Combine(DataFolder, "packages_w81_x64.txt")).ToList
        ' Dropping the last two lines makes the file end right after its last package row.
        Lines.RemoveRange(Lines.Count - 2, 2)
        ' Both strings are 20 characters, so adding de-DE in the empty language field keeps the
        ' later columns where they were.
        Lines(Lines.Count - 1) = Lines(Lines.Count - 1).Replace("~amd64~~6.3.1.0     ", "~amd64~de-DE~6.3.1.0")
        Dim FileIn As String = Path.GetTempFileName
        Dim ErrorText As String = ""
        ' Joining without a trailing line break makes the file end on the row itself.
        File.WriteAllText(FileIn, String.Join(vbCrLf, Lines))
        Assert.True(Read_Listing(FileIn, ErrorText), ErrorText)
        File.Delete(FileIn)
        Assert.Equal(8, DataLines)
        ' Row 8 is the changed last row, and its language is appended to the file name.
        Assert.Equal("Windows8.1-KB9999999-x64-de-DE.msu", PackInput(8).filename)
    End Sub

    <Fact>
    Public Sub Broken_header_gives_the_parser_message()
        Dim ErrorText As String = ""
        Assert.False(Read_Listing(Path.Combine(DataFolder, "packages_bad_header.txt"), ErrorText))
        Assert.StartsWith("Bad File Format", ErrorText)
        ' The message names the line where the header broke, 11 in this file.
        Assert.Contains("at line 11", ErrorText)
    End Sub

    <Fact>
    Public Sub Reference_listing_parses_as_a_file_does()
        ' Rows start at index 1, so Skip(1) below leaves out slot 0.
        Dim PackRef(1000) As Package
        Dim Lines As Long, FType As Integer, Language As String = "", Words(4) As String, EnglishLP As Boolean
        Dim ErrorText As String = "", Edition As String = ""
        ' An empty file name with the resource's lines as the last argument has the reference
        ' listing parsed from memory instead of from a file.
        Get_Data_From_File("", Lines, PackRef, FType, Language, Words, EnglishLP, "ReferenceFile ", ErrorText, Edition,
                           Global.UpdateChecker.My.Resources.w81_x64_Ref.Split(vbCr))
        Assert.Equal("", ErrorText)
        Assert.Equal(W81x64, FType)
        Assert.Equal("Professional", Edition)
        Assert.Equal(326L, Lines)
        ' Every one of the 326 rows read must have a positive KB.
        Assert.DoesNotContain(PackRef.Skip(1).Take(CInt(Lines)), Function(p) p.KB <= 0)
    End Sub
End Class
