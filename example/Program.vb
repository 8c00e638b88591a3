' Does the host's part for both rankings; arguments: SYMBOL,TOTALRETURN,TOTALRETURNPCT ...
Module Program
    Sub Main(args As String())
        For Each r As pmRankingBase In {New pmPerformanceReturn, New pmPerformancePctReturn}
            Console.WriteLine(r.StrategyName & ": " & r.StrategyDescription)
            r.QALog = True
            For Each a In args
                ' Each argument must hold at least three comma-separated fields; fewer makes f(1)
                ' or f(2) throw IndexOutOfRangeException.
                Dim f = a.Split(","c)
                r.InstRec.Symbol = f(0)
                ' Val reads only the leading number, so "12abc" gives 12 and non-numeric text
                ' gives 0 rather than throwing.
                r.TotalReturn = Val(f(1))
                r.TotalReturnPct = Val(f(2))
                Console.WriteLine(f(0) & " " & r.GetRankingValue())
            Next
        Next
    End Sub
End Module
