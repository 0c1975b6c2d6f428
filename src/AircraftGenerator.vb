''' <summary>
''' Builds preset Aircraft objects for several factions: each function constructs a fresh instance
''' from a display name and three numeric values, then calls role and trait setters on it before
''' returning it. No return type is declared, so each function returns Object, and callers reach
''' Aircraft members through late binding or a cast. The calls share no state, so every call yields
''' an independent craft.
''' </summary>
Public Module AircraftGenerator

    Function getEmpireInterceptor()
        Dim craft As New Aircraft("Fury Interceptor", 10, 10, 20)
        craft.setFighter()
        craft.SetDurable()
        Return craft
    End Function

    Function getEmpireBomber()
        Dim craft As New Aircraft("Starhawk Bomber", 0, 6, 10)
        craft.setBomber()
        craft.SetDurable()
        Return craft
    End Function

    Function getEmpireAssault()
        Dim craft As New Aircraft("Shark Assault Boat", 5, 10, 8)
        craft.setAssault()
        Return craft
    End Function

    Function getChaosFigher()
        Dim craft As New Aircraft("Swiftdeath Fighter", 10, 11, 30)
        craft.setFighter()
        craft.SetFragile()
        craft.SetfromChaos()
        Return craft
    End Function

    Function getChaosBomber()
        Dim craft As New Aircraft("Doomfire Bomber", 0, 7, 15)
        craft.setBomber()
        craft.SetFragile()
        craft.SetfromChaos()
        Return craft
    End Function

    Function getChaosAssault()
        Dim craft As New Aircraft("Dradclaw Assault Boat", 5, 11, 15)
        craft.setAssault()

        ' Unlike the other Chaos craft, this assault boat gets neither a SetFragile nor a
        ' SetDurable call.
        craft.SetfromChaos()
        Return craft
    End Function

    Function getEldarFigher()
        Dim craft As New Aircraft("Darkstar Fighter", 15, 12, 12)
        craft.setFighter()
        ' Only the Eldar craft call SetMasterPilot, and this fighter, unlike the Eldar bomber,
        ' skips SetFragile.
        craft.SetMasterPilot()
        craft.SetfromEldar()
        Return craft
    End Function

    Function getEldarBomber()
        Dim craft As New Aircraft("Eagle Bomber", 6, 9, 6)
        craft.setBomber()
        craft.SetFragile()
        craft.SetMasterPilot()
        craft.SetfromEldar()
        Return craft
    End Function

    Function getRakGolFighter()
        Dim craft As New Aircraft("Bloodflayer", 8, 9, 15)
        ' Both setBomber and setFighter are applied, then SetMultipurpose(4); the Ork fighter
        ' follows the same pattern with 5.
        craft.setBomber()
        craft.setFighter()
        craft.SetfromRakGol()
        craft.SetMultipurpose(4)
        Return craft
    End Function

    Function getOrkFighter()
        Dim craft As New Aircraft("Fighta-bommerz", 8, 8, 25)
        craft.setBomber()
        craft.setFighter()
        craft.SetfromOrk()
        craft.SetMultipurpose(5)
        Return craft
    End Function

    Function getOrkAssault()
        Dim craft As New Aircraft("Assault Boats", 8, 10, 15)
        craft.setAssault()
        craft.SetfromOrk()
        Return craft
    End Function

End Module
