''' <summary>
''' Checks with xUnit facts that the two ranking classes, given the same returns of 1200 and 12
''' percent, each rank by a different field: 1200 for the plain return and 12 for the percent one.
''' The first fact deletes PerformanceReturn.log beforehand, so a log left by an earlier run cannot
''' satisfy its Contains check. Inputs are set through object initializers, which run after the
''' constructor.
''' </summary>
Public Class RankingTests
    <Fact>
    Sub ReturnRanksByTotalReturnAndLogsWithoutChangingIt()
        IO.File.Delete("PerformanceReturn.log")
        Dim r As New pmPerformanceReturn With {.TotalReturn = 1200, .TotalReturnPct = 12, .QALog = True}
        r.InstRec.Symbol = "AAA"
        Assert.Equal(1200.0, r.GetRankingValue())
        Assert.Equal("Performance Return", r.StrategyName)
        Assert.Contains("RankValue for AAA=1200", IO.File.ReadAllText("PerformanceReturn.log"))
    End Sub

    <Fact>
    Sub PctReturnRanksByTotalReturnPct()
        Dim r As New pmPerformancePctReturn With {.TotalReturn = 1200, .TotalReturnPct = 12}
        Assert.Equal(12.0, r.GetRankingValue())
        Assert.Equal("Performance Return Percent", r.StrategyName)
    End Sub
End Class
