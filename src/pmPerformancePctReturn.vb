' Ranks an instrument by its percent total return, writing that value and the trading flag to the
' QA log when enabled; setup asks for one historical bar and turns on performance-based
' calculations.
Imports pmInterface

Public Class pmPerformancePctReturn
    Inherits pmRankingBase

    Public Overrides Function GetRankingValue() As Double
        If QALog Then
            WriteToQALog("**** Performance Percent Return RankValue for " & InstRec.Symbol & "=" & TotalReturnPct.ToString)
            WriteToQALog("Trading Enabled=" & bAllowTrading.ToString)
            WriteToQALog("")
        End If
        Return TotalReturnPct
    End Function

    Protected Overrides Sub RecalcControlVariables()
        ' One bar is enough because the rank value reads no price history here.
        HistoricalBars = 1
    End Sub
    Protected Overrides Sub SetInitialValues()
        StrategyName = My.Resources.STR_STRATEGY_NAME_PERFORMANCE_RETURN_PCT
        StrategyDescription = My.Resources.STR_STRATEGY_DESC_PERFORMANCE_RETURN_PCT

        LogFileName = "PerformanceReturnPct.log"

        EnablePerformanceBasedCalculations = True

    End Sub

End Class
