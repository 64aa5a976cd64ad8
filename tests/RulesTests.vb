''' <summary>
''' Pins the helpers of CommonProgram to worked cases. These cover splitting a path at the last
''' backslash and last dot, a file name with or without its extension, counting overlapping matches,
''' trimming one quote from each end, and a minimum pause.
''' </summary>
Public Class RulesTests

    <Fact>
    Public Sub GetFileBaseName_SplitsAtTheLastBackslashAndTheLastDot()
        Dim Folder = "", OnlyName = "", BaseName = "", Extension = ""
        ' The name plan.v2.DAT splits at its last dot into base plan.v2 and the extension dat, in
        ' lower case.
        CommonProgram.GetFileBaseName("C:\data\plan.v2.DAT", Folder, OnlyName, BaseName, Extension)
        Assert.Equal({"C:\data", "plan.v2.DAT", "plan.v2", "dat"}, {Folder, OnlyName, BaseName, Extension})
        CommonProgram.GetFileBaseName("C:\data\readme", Folder, OnlyName, BaseName, Extension)
        Assert.Equal({"readme", ""}, {BaseName, Extension})
        ' In .profile the only dot comes first, so the base is empty and everything after the dot
        ' is the extension.
        CommonProgram.GetFileBaseName("C:\home\.profile", Folder, OnlyName, BaseName, Extension)
        Assert.Equal({"", "profile"}, {BaseName, Extension})
    End Sub

    <Fact>
    Public Sub GetFileOnlyName_KeepsTheExtensionOnlyForType0()
        Dim Name = ""
        CommonProgram.GetFileOnlyName("C:\data\Plan.DAT", Name)
        Assert.Equal("Plan.DAT", Name)
        CommonProgram.GetFileOnlyName("C:\data\Plan.DAT", Name, 1)
        Assert.Equal("Plan", Name)
    End Sub

    <Fact>
    Public Sub FindCharacter_fromString_CountsOverlappingMatches()
        Dim N As Integer
        ' The pattern aa is found at 0 and at 1 in aaa, giving 2, while a pattern longer than the
        ' text gives 0.
        CommonProgram.FindCharacter_fromString("aaa", "aa", N)
        Assert.Equal(2, N)
        CommonProgram.FindCharacter_fromString("a", "aa", N)
        Assert.Equal(0, N)
    End Sub

    <Fact>
    Public Sub Delete_DoubleQuotation_TakesOneQuoteOffEachEnd()
        Dim Both = """a""b""", OnlyEnd = "ab"""
        ' Both loses its outer quotes and keeps the inner one, while OnlyEnd loses only its
        ' trailing quote.
        CommonProgram.Delete_DoubleQuotation(Both)
        CommonProgram.Delete_DoubleQuotation(OnlyEnd)
        Assert.Equal("a""b", Both)
        Assert.Equal("ab", OnlyEnd)
    End Sub

    <Fact>
    Public Sub PauseTime_WaitsAtLeastTheTimeAsked()
        Dim Watch = Diagnostics.Stopwatch.StartNew()
        ' The argument is in seconds, so 0.2 must take at least 200 ms.
        CommonProgram.PauseTime(0.2)
        Assert.True(Watch.ElapsedMilliseconds >= 200)
    End Sub

End Class
