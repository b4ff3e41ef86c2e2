Imports VB_BayesContinuousDiagnosticTest

''' <summary>The rules in Module1 that the steps and the parameter file rest on, called directly.</summary>
Public Class ModuleRulesTests

    <Fact>
    Public Sub DecimalMarksFollowTheLocaleAndTheFileTakesPeriods()
        ' ItalianStyle is shared state in Module1, so the test sets it back to False before it
        ' ends. DecimalStr with False gives the period form that the file takes, and
        ' ForbiddenDecimalCharacter is true when any argument uses the mark the current style
        ' forbids.
        Module1.ItalianStyle = True
        Assert.Equal("0,5", Module1.DecimalStr("0.5"))
        Assert.Equal("0.25", Module1.DecimalStr("0,25", False))
        Assert.True(Module1.ForbiddenDecimalCharacter("1.5"))
        Assert.False(Module1.ForbiddenDecimalCharacter("1,5"))
        Module1.ItalianStyle = False
        Assert.Equal("0.25", Module1.DecimalStr("0,25"))
        Assert.True(Module1.ForbiddenDecimalCharacter("1.5", "2,5"))
        Assert.False(Module1.ForbiddenDecimalCharacter("1.5", "2.5"))
    End Sub

    <Fact>
    Public Sub VersionsCompareByNumberPartByPart()
        Module1.Pkg.CurrentVersion = "1.9"
        ' Parts compare as numbers, so 1.10 beats 1.9 and 1.8.5 does not; as asserted, 1.2.1 beats
        ' 1.2, but 1.2 does not beat 1.2.0.
        Assert.True(Module1.VersionOnTheWebIsMoreRecent("1.10"))
        Assert.False(Module1.VersionOnTheWebIsMoreRecent("1.9"))
        Assert.False(Module1.VersionOnTheWebIsMoreRecent("1.8.5"))
        Module1.Pkg.CurrentVersion = "1.2"
        Assert.True(Module1.VersionOnTheWebIsMoreRecent("1.2.1"))
        Module1.Pkg.CurrentVersion = "1.2.0"
        Assert.False(Module1.VersionOnTheWebIsMoreRecent("1.2"))
    End Sub

    <Fact>
    Public Sub ForcedExtensionIsAddedUnlessPresent()
        ' A matching extension is kept whatever its case, any other extension gets .html appended,
        ' and asking for pdf gives Nothing.
        Assert.Equal("report.HTM", Module1.ForcedHtmlExtension("report.HTM"))
        Assert.Equal("report.txt.html", Module1.ForcedHtmlExtension("report.txt"))
        Assert.Equal("results.html", Module1.ForcedHtmlExtension("results"))
        Assert.Equal("run.ODC", Module1.ForcedHtmlExtension("run.ODC", "odc"))
        Assert.Equal("run.odc", Module1.ForcedHtmlExtension("run", "odc"))
        Assert.Null(Module1.ForcedHtmlExtension("run", "pdf"))
    End Sub

    <Fact>
    Public Sub BetaParametersFromMeanAndSd()
        Dim alpha As String = String.Empty, beta As String = String.Empty
        ' Mean 0.8 and s.d. 0.1 give alpha+beta = 0.8·0.2/0.01 − 1 = 15, split as 12 and 3,
        ' compared to nine decimal places.
        Module1.ComputeBetaParms(alpha, beta, CStr(0.8), CStr(0.1))
        Assert.Equal(12, CDbl(alpha), 9)
        Assert.Equal(3, CDbl(beta), 9)
    End Sub
End Class
