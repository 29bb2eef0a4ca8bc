''' <summary>
''' Sets RepublicaClass going as a game does: one instance on the game, a few queries, a card
''' pack and the turn steps.
''' </summary>
Module Program
    Sub Main()
        Dim rep As New RepublicaClass(New GameClass())
        ' Each instance holds its own copy, so 150 affects only rep. The tests show a second
        ' instance still reads 100 after one is changed.
        rep.CONST_SSF_REVENUE = 150
        Console.WriteLine("Security forces: revenue " & rep.CONST_SSF_REVENUE & ", SSP " & rep.CONST_SSF_SSP &
                          ", buy cost " & rep.CONST_SSF_BUYCOST & ", upkeep " & rep.CONST_SSF_UPKEEPCOST)

        Console.WriteLine("Law 3: has " & rep.Helper_HasLaw(3) & ", name " & rep.Helper_GetLawName(3))
        Console.WriteLine("Law -1: has " & rep.Helper_HasLaw(-1) & ", name " & rep.Helper_GetLawName(-1))
        Console.WriteLine("System 1: " & rep.Helper_GetSystemName(1))
        Console.WriteLine("Hardcoded check 1: " & rep.checkHardcodedIF(1, 0, 0, 0))
        Console.WriteLine("Computer player's character: " & rep.Helper_GetCharacterIdForCompu(1))
        ' The tests expect an empty result here, and the quotes keep it visible in the output.
        Console.WriteLine("Card 2 executed: """ & rep.CheckRepublicaCard_Execute(1, 2, 0) & """")
        Dim logS As String = "votes of faction 1"
        ' On a new instance the tests show the log string comes back unchanged, so this prints the
        ' text set just above.
        rep.GetInternalVotes(logS, 1, 0)
        Console.WriteLine("Vote log: " & logS)

        Dim pack As SimpleStringList = rep.CheckRepublicaCard_CardPack()
        pack.Add("Senate Decree")
        Console.WriteLine("Card pack after adding a card: " & pack.Count)
        ' Each call builds a fresh pack, so the card added above counts in pack (1) while this new
        ' pack prints 0.
        Console.WriteLine("New card pack: " & rep.CheckRepublicaCard_CardPack().Count)

        rep.ExecHardcodedMakeLateStartTurn_forAdvancedPolitics()
        rep.Republica_CloseTurnEvents()
        Console.WriteLine("Turn steps run.")
    End Sub
End Module
