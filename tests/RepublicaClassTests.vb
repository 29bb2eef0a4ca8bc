''' <summary>
''' One test for each job of RepublicaClass, each on a new instance made as the game makes it.
''' </summary>
Public Class RepublicaClassTests
    ''' <summary>
    ''' Every test builds its own instance here, so a change made in one test, such as revenue 250,
    ''' cannot reach another.
    ''' </summary>
    Function NewRepublica() As RepublicaClass
        Return New RepublicaClass(New GameClass())
    End Function

    <Fact>
    Sub SetUpForAGame()
        Dim rep As RepublicaClass = NewRepublica()
        Dim other As RepublicaClass = NewRepublica()
        Assert.Equal(100, rep.CONST_SSF_REVENUE)
        Assert.Equal(10, rep.CONST_SSF_SSP)
        Assert.Equal(500, rep.CONST_SSF_BUYCOST)
        Assert.Equal(10, rep.CONST_SSF_UPKEEPCOST)
        rep.CONST_SSF_REVENUE = 250
        Assert.Equal(250, rep.CONST_SSF_REVENUE)
        ' other still reads every default after rep is set to 250, which proves the security-force
        ' values are per instance and not shared.
        Assert.Equal(100, other.CONST_SSF_REVENUE)
        Assert.Equal(10, other.CONST_SSF_SSP)
        Assert.Equal(500, other.CONST_SSF_BUYCOST)
        Assert.Equal(10, other.CONST_SSF_UPKEEPCOST)
    End Sub

    <Fact>
    Sub LawQuestions()
        Dim rep As RepublicaClass = NewRepublica()
        Assert.False(rep.Helper_HasLaw(3))
        Assert.False(rep.Helper_HasLaw(3, 2))
        Assert.Equal("Unknown", rep.Helper_GetLawName(3))
        ' A negative id gives the same "Unknown" as an ordinary unset law rather than throwing.
        Assert.Equal("Unknown", rep.Helper_GetLawName(-1))
        Assert.Equal(0, rep.Helper_GetLawCost(3, 1))
        Dim support As ModifierPlusText = rep.Helper_FactionLawSupportScore(1, 3)
        Assert.Equal(0, support.modifier)
        ' The result is a structure, so an unset one comes back as modifier 0 and text Nothing.
        Assert.Null(support.text)
        Assert.NotNull(rep.Helper_GetLeadersLawAttitude(3))
    End Sub

    <Fact>
    Sub RepublicaCards()
        Dim rep As RepublicaClass = NewRepublica()
        Dim pack As SimpleStringList = rep.CheckRepublicaCard_CardPack()
        Assert.Empty(pack)
        pack.Add("card")
        Dim nextPack As SimpleStringList = rep.CheckRepublicaCard_CardPack(True, True)
        ' The pack from the first call already holds "card", so a new, empty list here shows that
        ' each call returns its own list and that the two flags change neither point.
        Assert.NotSame(pack, nextPack)
        Assert.Empty(nextPack)
        Assert.Equal("", rep.CheckRepublicaCard_Execute(1, 2, 3))
        ' The three optional flags do not change the empty result.
        Assert.Equal("", rep.CheckRepublicaCard_Execute(1, 2, 3, True, True, True))
        Assert.Equal(0, rep.CheckRepublicaCard_TargetLogicIF(1, 2, 3))
        Assert.Equal(0, rep.CheckRepublicaCard_GeneralWEIGHT(1, 2))
        Assert.Equal(0, rep.CheckRepublicaCard_GeneralIF(1, 2))
        ' There is no assertion here: the setup only has to run without throwing.
        rep.CheckRepublicaCard_GameSetup()
    End Sub

    <Fact>
    Sub SystemNames()
        Dim rep As RepublicaClass = NewRepublica()
        Assert.Equal("system", rep.Helper_GetSystemName(1))
        Assert.Equal("system", rep.Helper_GetSystemName(7))
        ' Both name lookups must agree for the same id, checked at 7 and at 1.
        Assert.Equal(rep.Helper_GetSystemName(7), rep.Helper_GetSystemName2(7))
        Assert.Equal(rep.Helper_GetSystemName(1), rep.Helper_GetSystemName2(1))
    End Sub

    <Fact>
    Sub FactionsDynastiesAndVotes()
        Dim rep As RepublicaClass = NewRepublica()
        Dim logS As String = "log"
        Dim votes As SimpleList = rep.GetInternalVotes(logS, 1, 2)
        ' logS is checked after the call, so any rewrite of the log text would fail here.
        Assert.Equal("log", logS)
        Assert.NotNull(votes)
        ' Each call must return a new SimpleList, even when the optional arguments are added.
        Assert.NotSame(votes, rep.GetInternalVotes(logS, 1, 2, True, 0, True))
        Assert.Equal(0, rep.Helper_GetInternalFactionRanking(2))
        Assert.Equal(0, rep.Helper_GetInternalDynastyRanking(2))
        Assert.Equal(0, rep.GetMinimumLeadersForDynasty(1, True))
        ' -1, not 0, is expected here, and ComputerPlayer ties the computer player's character id
        ' to this same value.
        Assert.Equal(-1, rep.Helper_GetSyndicFactionID(1))
    End Sub

    <Fact>
    Sub SecurityForces()
        Dim rep As RepublicaClass = NewRepublica()
        Assert.Equal(0, rep.Helper_SSFupkeepCost(2))
        Assert.Equal(0, rep.Helper_GetSSFsellItemEffect(1, 2, 3, 4, "zone", 5, True))
        Assert.NotNull(rep.Helper_SSFprices())
    End Sub

    <Fact>
    Sub HardcodedRules()
        Dim rep As RepublicaClass = NewRepublica()
        Assert.Equal(-1, rep.checkHardcodedIF(1, 0, 0, 0))
        Assert.Equal(-1, rep.checkHardcodedIF(42, 1, 2, 3))
        rep.ExecHardcodedSET(1, 0, 0, 0, "")
        ' The test passes as long as both calls finish without throwing.
        rep.RunHardcodedLaws()
    End Sub

    <Fact>
    Sub ComputerPlayer()
        Dim rep As RepublicaClass = NewRepublica()
        Assert.Equal(-1, rep.Helper_GetCharacterIdForCompu(1))
        ' Both lookups take id 1 and must give the same -1.
        Assert.Equal(rep.Helper_GetSyndicFactionID(1), rep.Helper_GetCharacterIdForCompu(1))
        Assert.Equal("", rep.CompuGivesNegativeAdviseString("advice", 1, 2, 3))
        Assert.Equal("", rep.CompuGivesFavorableAdviseString("advice", 2, 3))
        Assert.Equal(0, rep.CheckCompuExtraPPCost(5))
        Assert.Equal(0, rep.GetExtraPPcostForCompuForDips(1, 2, 3))
        ' Only modifier is checked; the text of the result is left unchecked.
        Assert.Equal(0, rep.Helper_PPreduction().modifier)
    End Sub

    <Fact>
    Sub TurnSteps()
        Dim rep As RepublicaClass = NewRepublica()
        rep.SetDSSrelatedStuff(True, False)
        rep.InitialAdaptFactionsToRegime(1)
        rep.ExecAdvancedPoliticsRules(1)
        rep.AdvPol_FactionRelatedStuff()
        rep.ExecHardcodedMakeLateStartTurn()
        rep.ExecHardcodedMakeLateStartTurn_forAdvancedPolitics()
        rep.CompuUnplugEvent(1, True)
        rep.Republica_CloseTurnEvents()
        ' After the whole turn sequence the four security-force values still hold their defaults,
        ' so none of these steps may change them.
        Assert.Equal(100, rep.CONST_SSF_REVENUE)
        Assert.Equal(10, rep.CONST_SSF_SSP)
        Assert.Equal(500, rep.CONST_SSF_BUYCOST)
        Assert.Equal(10, rep.CONST_SSF_UPKEEPCOST)
    End Sub
End Class
