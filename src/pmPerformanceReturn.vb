' Ranks an instrument by its total return, logging that value, the bar number and the trading flag
' when QA logging is on; setup matches the percent-return ranking but with its own names and log
' file.
Imports pmInterface

Public Class pmPerformanceReturn
    Inherits pmRankingBase

    Public Overrides Function GetRankingValue() As Double
        If QALog Then
            WriteToQALog("**** Performance Return RankValue for " & InstRec.Symbol & "=" & TotalReturn.ToString & " on bar " & BarNumber.ToString)
            WriteToQALog("Trading Enabled=" & bAllowTrading.ToString)
            WriteToQALog("")
        End If
        ' Returned unchanged, so a larger total return always gives a larger rank value.
        Return TotalReturn
    End Function

    Protected Overrides Sub RecalcControlVariables()
        HistoricalBars = 1
    End Sub
    Protected Overrides Sub SetInitialValues()
        StrategyName = My.Resources.STR_STRATEGY_NAME_PERFORMANCE_RETURN
        StrategyDescription = My.Resources.STR_STRATEGY_DESC_PERFORMANCE_RETURN

        ' Named apart from the percent-return strategy's log file.
        LogFileName = "PerformanceReturn.log"

        EnablePerformanceBasedCalculations = True

    End Sub

End Class
