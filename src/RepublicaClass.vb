' Holds political rules for a regime-based game, bound to one GameClass instance, with four public
' SSF tuning values and a set of law, faction, vote, card, dynasty and AI-advice queries. Every
' function returns a fixed result that ignores its arguments: numeric queries give 0 or -1, name
' queries give fixed text, and list queries give a new empty list. Every subroutine body is empty
' except ExecHardcodedMakeLateStartTurn_forAdvancedPolitics, which calls ChargeCostsForLaws. The
' only stored state is the game reference set in the constructor.
Partial Public Class RepublicaClass
    ''' <summary>
    ''' These are public instance fields rather than Const, so each RepublicaClass object has its
    ''' own copy and any caller holding the object can overwrite them at runtime.
    ''' </summary>
    Public CONST_SSF_REVENUE As Integer = 100
    Public CONST_SSF_SSP As Integer = 10
    Public CONST_SSF_BUYCOST As Integer = 500
    Public CONST_SSF_UPKEEPCOST As Integer = 10
    ''' <summary>
    ''' The constructor sets this reference, and no method shown here reads it.
    ''' </summary>
    Dim game As GameClass

    ''' <summary>
    ''' ByRef on a class reference would let this code reassign the caller's variable, but the body
    ''' only copies the reference into game.
    ''' </summary>
    Sub New(ByRef tgame As GameClass)
        game = tgame
    End Sub
    ''' <summary>
    ''' Returns 0 for any law type and quantity category.
    ''' </summary>
    Public Function Helper_GetLawCost(ByVal lawType As Integer, ByVal lawQtyCat As Integer) As Integer
        Return 0
    End Function
    ''' <summary>
    ''' Returns 0 for every character id.
    ''' </summary>
    Public Function Helper_GetInternalFactionRanking(ByVal charId As Integer) As Integer
        Return 0
    End Function
    Sub SetDSSrelatedStuff(ByVal dat1 As Boolean, ByVal dat2 As Boolean)

    End Sub

    Sub InitialAdaptFactionsToRegime(ByVal regId As Integer)

    End Sub

    ''' <summary>
    ''' Returns False for any law; regId defaults to -1 when omitted, and the result is the same
    ''' either way.
    ''' </summary>
    Public Function Helper_HasLaw(ByVal lawId As Integer, Optional ByVal regId As Integer = -1) As Boolean
        Return False
    End Function
    ''' <summary>
    ''' Returns the literal "Unknown" whatever id is passed.
    ''' </summary>
    Public Function Helper_GetLawName(ByVal lawId As Integer) As String
        Return "Unknown"
    End Function
    ''' <summary>
    ''' Each call builds a new empty list, so a caller that fills the result does not change what
    ''' later calls return.
    ''' </summary>
    Function CheckRepublicaCard_CardPack(Optional ByVal bool1 As Boolean = False, Optional ByVal bool2 As Boolean = False) As SimpleStringList
        Return New SimpleStringList()
    End Function
    ''' <summary>
    ''' Returns 0 for every character; CONST_SSF_UPKEEPCOST is not consulted.
    ''' </summary>
    Function Helper_SSFupkeepCost(ByVal charId As Integer) As Integer
        Return 0
    End Function
    Sub CheckRepublicaCard_GameSetup()
    End Sub


    ''' <summary>
    ''' Returns an empty list whatever the vote group, vote value or allow0voteFac flag.
    ''' </summary>
    Function Helper_GetFactionsPolticalSystemChangeAttitude(ByVal voteGroup As Integer, ByVal voteValue As Integer,
                                Optional ByVal allow0voteFac As Boolean = False) As SimpleList
        Return New SimpleList()
    End Function

    ''' <summary>
    ''' Returns 0 for any regime, card and target, with or without JustMouseOver.
    ''' </summary>
    Function CheckRepublicaCard_TargetLogicIF(ByVal regNr As Integer, ByVal card As Integer, ByVal targetId As Integer, Optional ByVal JustMouseOver As Boolean = False) As Integer
        Return 0
    End Function
    ''' <summary>
    ''' Returns an empty string for every combination of the three optional flags.
    ''' </summary>
    Function CheckRepublicaCard_Execute(ByVal regNr As Integer, ByVal card As Integer, ByVal targetId As Integer, Optional ByVal JustMouseOvers As Boolean = False,
                           Optional ByVal justDiffString As Boolean = False, Optional ByVal justRollString As Boolean = False) As String
        Return ""
    End Function

    ''' <summary>
    ''' Returns 0 for every regime and card.
    ''' </summary>
    Function CheckRepublicaCard_GeneralWEIGHT(ByVal regNr As Integer, ByVal card As Integer) As Integer
        Return 0
    End Function
    Function CheckRepublicaCard_GeneralIF(ByVal regNr As Integer, ByVal card As Integer) As Integer
        Return 0
    End Function

    ''' <summary>
    ''' This and Helper_GetSystemName both return "system", so the two give the same text for any
    ''' id.
    ''' </summary>
    Public Function Helper_GetSystemName2(ByVal sysId As Integer) As String
        Return "system"
    End Function
    Public Function Helper_GetSystemName(ByVal sysId As Integer) As String
        Return "system"
    End Function
    ''' <summary>
    ''' Returns 0 whether or not subtractCurrentLeaders is set.
    ''' </summary>
    Public Function GetMinimumLeadersForDynasty(ByVal dynId As Integer, ByVal subtractCurrentLeaders As Boolean) As Integer
        Return 0
    End Function

    Public Function Helper_GetSSFsellItemEffect(ByVal assetId As Integer, ByVal zoneId As Integer, ByVal leaderId As Integer,
                                                ByVal itemType As Integer, ByVal zoneKey As String, ByVal qty As Integer, ByVal tbool As Boolean) As Integer
        Return 0
    End Function

    Public Function CheckBestFactionsOrZonesForFeudal(ByVal regId As Integer, ByVal forFeudalLevel As Integer, ByVal modeFacList As Boolean, ByVal modeZoneList As Boolean,
                                              ByVal modeNewFacListOnly As Boolean, ByVal modeMaximizeTo2Factions As Boolean, ByVal modeOnlyChangingZones As Boolean) As SimpleList
        Return New SimpleList()
    End Function
    ''' <summary>
    ''' Returns a new empty list; CONST_SSF_BUYCOST is not read here.
    ''' </summary>
    Public Function Helper_SSFprices() As SimpleList
        Return New SimpleList()
    End Function
    Public Function CheckBestFactionsForFanatic(ByVal regId As Integer, ByVal forFanaticLevel As Integer) As SimpleList
        Return New SimpleList()
    End Function

    ''' <summary>
    ''' logS is passed ByRef but left unchanged, so the caller's log text comes back as it went in.
    ''' </summary>
    Function GetInternalVotes(ByRef logS As String, ByVal facId As Integer, ByVal forCharId As Integer, Optional ByVal notPercentified As Boolean = False,
                              Optional ByVal specialMode As Integer = -1, Optional ByVal allChars As Boolean = False) As SimpleList
        Return New SimpleList()
    End Function

    Public Function Helper_GetInternalDynastyRanking(ByVal charId As Integer) As Integer
        Return 0
    End Function
    Sub RunHardcodedLaws()

    End Sub
    Public Sub CompuUnplugEvent(ByVal regId As Integer, ByVal makeCinematicAndVarChanges As Boolean, Optional ByVal makeVarChanges As Boolean = False)


    End Sub


    Public Function Helper_FactionLawSupportScore(ByVal facId As Integer, ByVal lawId As Integer) As ModifierPlusText
        Return New ModifierPlusText()
    End Function
    ''' <summary>
    ''' Returns an empty list whatever defaults or overrides are given for the optional filters.
    ''' </summary>
    Public Function Helper_VoterblockSize(ByVal regId As Integer, Optional ByVal facId As Integer = -1, Optional ByVal zoneId As Integer = -1,
                                                Optional ByVal adjustForVoteSystem As Boolean = True, Optional ByVal valueX As Integer = -1) As SimpleList
        Return New SimpleList()
    End Function

    ''' <summary>
    ''' Returns -1 for every hardcodedNr and data value.
    ''' </summary>
    Public Function checkHardcodedIF(ByVal hardcodedNr As Integer, ByVal dat1 As Integer, ByVal dat2 As Integer, ByVal dat3 As Integer) As Integer
        Return -1
    End Function

    Public Sub ExecHardcodedSET(ByVal hardcodedNr As Integer, ByVal dat1 As Integer, ByVal dat2 As Integer, ByVal dat3 As Integer, ByVal datastring As String)

    End Sub


    Sub ExecAdvancedPoliticsRules(ByVal useRegNr As Integer)

    End Sub

    Sub ExecHardcodedMakeLateStartTurn()

    End Sub
    ''' <summary>
    ''' Returns -1 for any regime.
    ''' </summary>
    Public Function Helper_GetCharacterIdForCompu(ByVal regimeId As Integer) As Integer
        Return -1
    End Function
    Public Function CheckCompuExtraPPCost(ByVal sentimentScore As Integer) As Integer
        Return 0
    End Function
    Public Function CompuGivesNegativeAdviseString(ByVal currentS As String, ByVal relScore As Integer,
                                         ByVal storyId As Integer, ByVal decId As Integer) As String
        Return ""
    End Function
    Public Function CompuGivesFavorableAdviseString(ByVal currentS As String, ByVal storyId As Integer, ByVal decId As Integer) As String
        Return ""
    End Function

    Sub AdvPol_FactionRelatedStuff()

    End Sub

    ''' <summary>
    ''' The only method that calls another member; it forwards to ChargeCostsForLaws, whose body is
    ''' empty.
    ''' </summary>
    Public Sub ExecHardcodedMakeLateStartTurn_forAdvancedPolitics()
        Me.ChargeCostsForLaws()
    End Sub

    Sub ChargeCostsForLaws()


    End Sub

    Public Function GetExtraPPcostForCompuForDips(ByVal regimeId As Integer, ByVal tarRegId As Integer, ByVal RegCardSlotNr As Integer) As Integer
        Return 0
    End Function
    Public Function Helper_GetCharProfileMatchWithCompu(ByVal charId As Integer) As Integer
        Return 0
    End Function
    Public Function Helper_GetLeadersLawAttitude(ByVal lawId As Integer, Optional ByVal onlyCharID As Integer = -1) As SimpleList
        Return New SimpleList()
    End Function

    ''' <summary>
    ''' Returns -1 for every regime.
    ''' </summary>
    Public Function Helper_GetSyndicFactionID(ByVal regId As Integer) As Integer
        Return -1
    End Function

    Public Function Helper_PPreduction() As ModifierPlusText
        Return New ModifierPlusText()
    End Function

    ''' <summary>
    ''' Returns a new empty list for any zone and regime.
    ''' </summary>
    Public Function GetOligarchsThatProfitFromZoneWorkers(ByVal zoneId As Integer, ByVal regId As Integer) As SimpleList
        Return New SimpleList()
    End Function
    Public Sub Republica_CloseTurnEvents()

    End Sub

End Class
