' Stands in for the host's pmInterface library.
Public Class InstrumentRecord
    Public Symbol As String
End Class

Public MustInherit Class pmRankingBase
    Public InstRec As New InstrumentRecord
    Public TotalReturn, TotalReturnPct As Double
    Public BarNumber, HistoricalBars As Integer
    Public QALog, bAllowTrading, EnablePerformanceBasedCalculations As Boolean
    Public StrategyName, StrategyDescription, LogFileName As String

    Public Sub New()
        SetInitialValues()
        RecalcControlVariables()
    End Sub

    Public MustOverride Function GetRankingValue() As Double
    Protected MustOverride Sub RecalcControlVariables()
    Protected MustOverride Sub SetInitialValues()

    Protected Sub WriteToQALog(text As String)
        IO.File.AppendAllLines(LogFileName, {text})
    End Sub
End Class
