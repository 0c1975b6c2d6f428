' Builds the equipment catalogue the form works from. A single method creates each generator,
' module, weapon, Geller field, shield, bridge, atmosphere system, crew quarter, detector and warp
' drive, then appends it to the matching collection on the form. Each entry is made the same way:
' create a fresh object, fill it through a constructor taking an id, a name and three numbers, or
' through property assignments, turn off the hull-class flags that do not apply, then call Add.
' ArcheotchModules, XenotchModules and SpecialModules hold several kinds of object at once, so
' code reading them gets mixed types. Nothing is cleared before the entries are added.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Methodes"

    ''' <summary>
    ''' Fills every collection in one pass and in a fixed order. Standard generators come first,
    ''' then basic holds, simple weapons, general modules, Geller fields, shields, bridges,
    ''' atmosphere systems, quarters, detectors and warp drives, followed by blocks flagged with
    ''' isBfk, isDlt or isFromHostAq. Within each collection, entries sit in the order of the Add
    ''' calls, so inserting one in the middle shifts the position of every later entry of that
    ''' collection. Ids are hand-written literals that mostly climb by one across all kinds of
    ''' equipment, not separately per collection.
    ''' </summary>
    Private Sub Initialize_Modules()
        'Les générateurs

        Dim MyNewGenerator As New Generator

        'Classe 1 Modèle Jovian
        '---------------------
        MyNewGenerator.id = 0
        ' Only the standard generators, ids 0 to 4, set isBfk, isDlt and isFromHostAq to False
        ' explicitly. Later entries set at most one of these three to True and leave the other two
        ' at whatever default the type gives.
        MyNewGenerator.isBfk = False
        MyNewGenerator.isDlt = False
        MyNewGenerator.isFromHostAq = False
        ' Generators have no constructor arguments here, so id, Nom and the costs are filled one
        ' property at a time, and any property not assigned keeps the Generator default.
        MyNewGenerator.Nom = "Réacteur Classe 1 modèle Jovian"
        ' SpaceCost and EnergyCost rise together along the Jovian line. Class 1 is 8 and -35,
        ' class 2 is 10 and -45, class 3 is 12 and -60, and class 4 is 14 and -75. EnergyCost is
        ' negative on every generator in this method.
        MyNewGenerator.SpaceCost = 8
        MyNewGenerator.EnergyCost = -35
        ' Id 0 never assigns PVCost, so it keeps the Generator default. The Jovian entries after
        ' it assign 0 explicitly.
        GeneratorList.Add(MyNewGenerator)

        'Classe 1 Modèle Lathès
        '---------------------
        MyNewGenerator = New Generator
        ' A new Generator is created before this id is set. Without it, properties assigned for
        ' the previous entry, such as its costs, would carry over into this one.
        MyNewGenerator.id = 1
        MyNewGenerator.isBfk = False
        MyNewGenerator.isDlt = False
        MyNewGenerator.isFromHostAq = False
        MyNewGenerator.Nom = "Réacteur Classe 1 modèle Lathès"
        MyNewGenerator.SpaceCost = 12
        MyNewGenerator.EnergyCost = -40
        ' Compared with the class 1 Jovian, the Lathès class 1 takes more space (12 against 8) and
        ' a lower EnergyCost (-40 against -35). It is the only standard generator with PVCost 1.
        MyNewGenerator.PVCost = 1
        GeneratorList.Add(MyNewGenerator)

        'Classe 2 Modèle Jovian
        '---------------------
        MyNewGenerator = New Generator
        MyNewGenerator.id = 2
        MyNewGenerator.isBfk = False
        MyNewGenerator.isDlt = False
        MyNewGenerator.isFromHostAq = False
        MyNewGenerator.Nom = "Réacteur Classe 2 modèle Jovian"
        MyNewGenerator.SpaceCost = 10
        MyNewGenerator.EnergyCost = -45
        MyNewGenerator.PVCost = 0
        GeneratorList.Add(MyNewGenerator)

        'Classe 3 Modèle Jovian
        '---------------------
        MyNewGenerator = New Generator
        MyNewGenerator.id = 3
        MyNewGenerator.isBfk = False
        MyNewGenerator.isDlt = False
        MyNewGenerator.isFromHostAq = False
        MyNewGenerator.Nom = "Réacteur Classe 3 modèle Jovian"
        MyNewGenerator.SpaceCost = 12
        MyNewGenerator.EnergyCost = -60
        MyNewGenerator.PVCost = 0
        GeneratorList.Add(MyNewGenerator)


        'Classe 4 Modèle Jovian
        '---------------------
        MyNewGenerator = New Generator
        MyNewGenerator.id = 4
        MyNewGenerator.isBfk = False
        MyNewGenerator.isDlt = False
        MyNewGenerator.isFromHostAq = False
        MyNewGenerator.Nom = "Réacteur Classe 4 modèle Jovian"
        MyNewGenerator.SpaceCost = 14
        MyNewGenerator.EnergyCost = -75
        MyNewGenerator.PVCost = 0
        GeneratorList.Add(MyNewGenerator)


        'Les modules de base
        '---------------------------

        'Soute à marchandise et pont de déchargement
        '-----------------------------------------------------------------
        Dim MyNewModule As ShipModule
        ' Modules receive id, name and three numbers through the ShipModule constructor, whose
        ' parameter order fixes what each number means. The id 5 continues the same running
        ' sequence the generators started.
        MyNewModule = New ShipModule(5, "Soute à Marchandises et pont de déchargement", 1, 2, 1)
        ' A negative affectsManeuvrability lowers the value. This hold takes 3 away, while the
        ' retro-rocket entries further down add 5.
        MyNewModule.affectsManeuvrability = -3
        ' Only the transport flag is turned off, so the other six hull flags keep the ShipModule
        ' default.
        MyNewModule.TransportCanTakeIt = False
        ModuleList.Add(MyNewModule)

        'Soute à marchandises compartimentée
        '-----------------------------------------------------------------
        MyNewModule = New ShipModule(6, "Soute à marchandises compartimentée", 2, 5, 1)
        MyNewModule.TransportCanTakeIt = False
        ModuleList.Add(MyNewModule)

        'Grande Soute
        '------------
        MyNewModule = New ShipModule(7, "Grande Soute", 2, 4, 1)
        ' The large hold turns off corvette and the four cruiser flags, which leaves frigate and
        ' transport as the only flags untouched.
        MyNewModule.CorvetteCanTakeIt = False
        MyNewModule.CruiserCanTakeIt = False
        MyNewModule.LightCruiserCanTakeIt = False
        MyNewModule.BattleCruiserCanTakeIt = False
        MyNewModule.GrandCruiserCanTakeIt = False
        ModuleList.Add(MyNewModule)

        'Salle de passagers de luxe
        '------------------------------------

        MyNewModule = New ShipModule(8, "Compartiment passagers de Luxe", 2, 1, 1)
        ' Morale modifiers in this catalogue carry either sign. This compartment gives -3, while
        ' the chapel gives +3 and the store and the observation dome each give +1.
        MyNewModule.affectsMoral = -3
        ModuleList.Add(MyNewModule)

        'la caserne
        MyNewModule = New ShipModule(9, "Caserne", 2, 4, 2)
        ' The barracks set nothing beyond the constructor numbers, so every flag and modifier
        ' stays at the ShipModule default.
        ModuleList.Add(MyNewModule)


        'Les armes : simples
        Dim MyNewWeapon As Weapon

        'Macrocanons Thunderstrike
        MyNewWeapon = New Weapon(10, "Macrocanons Thunderstrike", 2, 2, 1)
        ' Each weapon gets a second set of values through addWeaponData after construction: an
        ' integer, a dice expression such as 1d10+1 passed as text, and two more integers. The
        ' dice string is not parsed here; whatever reads it later has to interpret it.
        MyNewWeapon.addWeaponData(2, "1d10+1", 6, 4)
        WeaponList.Add(MyNewWeapon)
        'macrocanon modele mars
        MyNewWeapon = New Weapon(11, "Macrocanons modèle Mars", 4, 2, 1)
        ' The Mars macro-cannon doubles Thunderstrike's first constructor number (4 against 2) and
        ' raises the dice bonus from +1 to +2. It also changes the first addWeaponData argument
        ' from 2 to 4.
        MyNewWeapon.addWeaponData(4, "1d10+2", 5, 6)
        WeaponList.Add(MyNewWeapon)
        'macrocanon modele mars latéral
        MyNewWeapon = New Weapon(12, "Macrocanons latéraux modèle Mars", 4, 5, 1)
        ' The broadside version keeps the Mars dice and the last two values. It raises the first
        ' addWeaponData argument from 4 to 6 and the second constructor number from 2 to 5. The
        ' disruption, Lathès and Sunhammer broadsides below raise that first argument to 6 in the
        ' same way.
        MyNewWeapon.addWeaponData(6, "1d10+2", 5, 6)
        MyNewWeapon.CorvetteCanTakeIt = False
        MyNewWeapon.FrigateCanTakeIt = False
        MyNewWeapon.TransportCanTakeIt = False
        ' IsOnlyBabTrib marks side-mounted entries. This flag appears here, on the disruption,
        ' Lathès and Sunhammer broadsides, and on all four landing bays.
        MyNewWeapon.IsOnlyBabTrib = True
        WeaponList.Add(MyNewWeapon)

        'Batterie Laser : la sunsear
        MyNewWeapon = New Weapon(13, "Batterie laser Sunsear", 6, 4, 1)
        ' Sunsear keeps Mars's dice string but changes the last two addWeaponData values to 4 and
        ' 9, against 5 and 6 on Mars.
        MyNewWeapon.addWeaponData(4, "1d10+2", 4, 9)
        WeaponList.Add(MyNewWeapon)

        'Batterie a plasma ryza
        MyNewWeapon = New Weapon(14, "Batterie à Plasma Modèle Ryza", 8, 4, 2)
        ' The Ryza plasma battery has the highest dice bonus of the simple weapons (+4). Its last
        ' constructor number is 2, where the macro-cannons pass 1.
        MyNewWeapon.addWeaponData(4, "1d10+4", 4, 5)
        WeaponList.Add(MyNewWeapon)

        'Les lances sidérales
        MyNewWeapon = New Weapon(15, "Lance Sidérale Starbreaker", 6, 4, 2)
        MyNewWeapon.addWeaponData(1, "1d10+2", 3, 5)
        ' IsLanceSid flags the lance family. Lance entries pass 1 as the first addWeaponData
        ' argument and lance batteries pass 2. The exceptions are the Starflare lance, which
        ' passes 3, and the Voidsunder battery, which passes 1.
        MyNewWeapon.IsLanceSid = True
        WeaponList.Add(MyNewWeapon)

        ' Titanforge keeps the Starbreaker pattern but raises the dice bonus from +2 to +4 and the
        ' first constructor number from 6 to 9.
        MyNewWeapon = New Weapon(16, "Lance Sidérale Titanforge", 9, 4, 2)
        MyNewWeapon.addWeaponData(1, "1d10+4", 3, 6)
        MyNewWeapon.IsLanceSid = True
        WeaponList.Add(MyNewWeapon)

        ' The battery adds 4 to the lance's first constructor number (9 to 13) and 2 to the second
        ' (4 to 6), and it doubles the first addWeaponData argument from 1 to 2. The Godsbane,
        ' Mezoa and Sunhammer batteries take exactly the same steps from their lances.
        MyNewWeapon = New Weapon(17, "Batterie Sidérale Titanforge", 13, 6, 2)
        MyNewWeapon.addWeaponData(2, "1d10+4", 3, 6)
        MyNewWeapon.IsLanceSid = True
        WeaponList.Add(MyNewWeapon)


        'MODULES
        '--------------------------------

        '-----------------------------------------------------------------

        'Rétrofusées améliorées : +5 maneuv
        MyNewModule = New ShipModule(18, "Rétrofusées améliorées", 3, 0, 2)
        ' The three retro-rocket entries share a name and the +5 modifier, but their first
        ' constructor numbers are 3, 4 and 5 and each serves a different set of hulls. This first
        ' one leaves corvette and frigate enabled.
        MyNewModule.affectsManeuvrability = 5
        MyNewModule.TransportCanTakeIt = False
        MyNewModule.CruiserCanTakeIt = False
        MyNewModule.LightCruiserCanTakeIt = False
        MyNewModule.BattleCruiserCanTakeIt = False
        MyNewModule.GrandCruiserCanTakeIt = False
        ModuleList.Add(MyNewModule)

        '-----------------------------------------------------------------
        'Rétrofusées améliorées : +5 maneuv
        MyNewModule = New ShipModule(19, "Rétrofusées améliorées", 4, 0, 2)
        ' The second retro-rocket leaves only transport and light cruiser enabled out of the seven
        ' hull flags.
        MyNewModule.affectsManeuvrability = 5
        MyNewModule.CorvetteCanTakeIt = False
        MyNewModule.CruiserCanTakeIt = False
        MyNewModule.FrigateCanTakeIt = False
        MyNewModule.BattleCruiserCanTakeIt = False
        MyNewModule.GrandCruiserCanTakeIt = False
        ModuleList.Add(MyNewModule)

        '-----------------------------------------------------------------
        'Rétrofusées améliorées : +5 maneuv
        MyNewModule = New ShipModule(20, "Rétrofusées améliorées", 5, 0, 2)
        ' The third retro-rocket turns off the four smaller hulls, leaving cruiser, battle cruiser
        ' and grand cruiser.
        MyNewModule.affectsManeuvrability = 5
        MyNewModule.CorvetteCanTakeIt = False
        MyNewModule.LightCruiserCanTakeIt = False
        MyNewModule.FrigateCanTakeIt = False
        MyNewModule.TransportCanTakeIt = False
        ModuleList.Add(MyNewModule)


        'Cloison intérieure renforcée classe 1
        MyNewModule = New ShipModule(21, "Cloison intérieure renforcée", 0, 2, 2)
        ' Both bulkhead classes add 3 to affectsCoque. The class split changes only the second
        ' constructor number (2 and 3) and the allowed hulls.
        MyNewModule.affectsCoque = 3
        MyNewModule.CruiserCanTakeIt = False
        MyNewModule.LightCruiserCanTakeIt = False
        MyNewModule.BattleCruiserCanTakeIt = False
        MyNewModule.GrandCruiserCanTakeIt = False

        ModuleList.Add(MyNewModule)
        '-----------------------------------------------------------------

        'Cloison intérieure renforcée classe 2
        MyNewModule = New ShipModule(22, "Cloison intérieure renforcée", 0, 3, 2)
        MyNewModule.affectsCoque = 3
        ' Class 1 of this pair turns off the four cruiser flags and class 2 turns off corvette,
        ' frigate and transport. Together the two cover each of the seven hulls exactly once. Most
        ' class 1 and class 2 pairs further down repeat this split.
        MyNewModule.CorvetteCanTakeIt = False
        MyNewModule.FrigateCanTakeIt = False
        MyNewModule.TransportCanTakeIt = False
        ModuleList.Add(MyNewModule)

        '-----------------------------------------------------------------

        'Blindage renforcé classe 1

        MyNewModule = New ShipModule(23, "Blindage renforcé", 0, 1, 2)
        ' Reinforced armour gives +1 affectsBlindage at the cost of -2 affectsManeuvrability. Both
        ' classes carry the same modifiers and OnlyOnce; only the second constructor number and
        ' the hull flags differ.
        MyNewModule.affectsBlindage = 1
        MyNewModule.affectsManeuvrability = -2
        MyNewModule.CruiserCanTakeIt = False
        MyNewModule.LightCruiserCanTakeIt = False
        MyNewModule.BattleCruiserCanTakeIt = False
        MyNewModule.GrandCruiserCanTakeIt = False
        MyNewModule.OnlyOnce = True
        ModuleList.Add(MyNewModule)

        '-----------------------------------------------------------------

        'Blindage renforcé classe 2

        MyNewModule = New ShipModule(24, "Blindage renforcé", 0, 2, 2)
        MyNewModule.affectsBlindage = 1
        MyNewModule.affectsManeuvrability = -2
        MyNewModule.CorvetteCanTakeIt = False
        MyNewModule.FrigateCanTakeIt = False
        MyNewModule.TransportCanTakeIt = False
        MyNewModule.OnlyOnce = True
        ModuleList.Add(MyNewModule)

        '---------------------------------------------------------

        'Proue Blindée

        MyNewModule = New ShipModule(25, "Proue Blindée", 0, 4, 2)

        ' The armoured prow turns off light cruiser as well as the three small hulls, so cruiser,
        ' battle cruiser and grand cruiser keep their default.
        MyNewModule.CorvetteCanTakeIt = False
        MyNewModule.FrigateCanTakeIt = False
        MyNewModule.TransportCanTakeIt = False
        MyNewModule.LightCruiserCanTakeIt = False
        ' This is the only entry that sets RemovesProueWeapon and isArmoredProue. Both are set
        ' together, so a test on either flag picks out the same module.
        MyNewModule.RemovesProueWeapon = True
        MyNewModule.isArmoredProue = True
        MyNewModule.OnlyOnce = True

        ModuleList.Add(MyNewModule)

        'Intérieur renforcé classe 1
        '-----------------------------------------------------------------
        MyNewModule = New ShipModule(26, "Cloison intérieure renforcée", 1, 2, 2)

        ' Modules 26 and 27 reuse the name of modules 21 and 22 but pass a nonzero first
        ' constructor number (1 and 2) and set no affectsCoque. The name therefore cannot tell the
        ' two bulkhead pairs apart; the id can.
        MyNewModule.CruiserCanTakeIt = False
        MyNewModule.LightCruiserCanTakeIt = False
        MyNewModule.BattleCruiserCanTakeIt = False
        MyNewModule.GrandCruiserCanTakeIt = False


        ModuleList.Add(MyNewModule)

        '-----------------------------------------------------------------

        'Intérieur renforcé classe 2
        MyNewModule = New ShipModule(27, "Cloison intérieure renforcée", 2, 3, 2)
        MyNewModule.CorvetteCanTakeIt = False
        MyNewModule.FrigateCanTakeIt = False
        MyNewModule.TransportCanTakeIt = False


        ModuleList.Add(MyNewModule)

        '-----------------------------------------------------------------

        'Installation de conversion cybernétique : 1 seul par vaisseau
        MyNewModule = New ShipModule(28, "Installation de Conversion Cybernétique", 1, 1, 1)
        ' The cybernetic conversion installation sets only OnlyOnce on top of the constructor
        ' numbers 1, 1, 1, and it leaves every hull flag alone.
        MyNewModule.OnlyOnce = True


        ModuleList.Add(MyNewModule)

        '-----------------------------------------------------------------

        'Magasin supplémentaire : 1 seul par vaisseau
        MyNewModule = New ShipModule(29, "Magasin supplémentaire", 1, 4, 2)

        MyNewModule.OnlyOnce = True
        ' The extra store combines OnlyOnce with a +1 morale modifier, with constructor numbers 1,
        ' 4, 2.
        MyNewModule.affectsMoral = 1

        ModuleList.Add(MyNewModule)

        '-----------------------------------------------------------------

        'Munitorum classe 1

        MyNewModule = New ShipModule(30, "Munitorum", 2, 3, 2)
        ' The Munitorum follows the class split: id 30 turns off the cruiser flags and id 31 turns
        ' off corvette, frigate and transport. Going from 2, 3, 2 to 3, 4, 2, the second entry
        ' raises its first two numbers by one.
        MyNewModule.OnlyOnce = True
        MyNewModule.CruiserCanTakeIt = False
        MyNewModule.LightCruiserCanTakeIt = False
        MyNewModule.BattleCruiserCanTakeIt = False
        MyNewModule.GrandCruiserCanTakeIt = False

        ModuleList.Add(MyNewModule)

        '-----------------------------------------------------------------

        'Munitorum classe 2

        MyNewModule = New ShipModule(31, "Munitorum", 3, 4, 2)
        MyNewModule.OnlyOnce = True
        MyNewModule.CorvetteCanTakeIt = False
        MyNewModule.FrigateCanTakeIt = False
        MyNewModule.TransportCanTakeIt = False

        ModuleList.Add(MyNewModule)

        '-----------------------------------------------------------------

        'Chapelle de l'Empereur Dieu
        '1 unique
        MyNewModule = New ShipModule(32, "Chapelle de l'Empereur Dieu", 1, 4, 2)

        MyNewModule.OnlyOnce = True
        ' At +3, the chapel has the largest positive morale modifier among ModuleList entries.
        ' Only the euphoric life support further down goes higher, at +10.
        MyNewModule.affectsMoral = 3

        ModuleList.Add(MyNewModule)

        '-----------------------------------------------------------------

        'Librarium
        '1 seul par vaisseau
        MyNewModule = New ShipModule(33, "Librarium", 1, 1, 1)

        MyNewModule.OnlyOnce = True

        ModuleList.Add(MyNewModule)

        '-----------------------------------------------------------------

        'Salle des trophées
        MyNewModule = New ShipModule(34, "Salle des Trophées", 1, 1, 1)

        ' The Librarium and the trophy room have identical constructor numbers (1, 1, 1) and
        ' flags; only id and name differ.
        MyNewModule.OnlyOnce = True

        ModuleList.Add(MyNewModule)

        '-----------------------------------------------------------------

        'Dome d'observation
        '1 seul par vaisseau
        MyNewModule = New ShipModule(35, "Dome d'observation", 0, 1, 1)
        MyNewModule.OnlyOnce = True
        MyNewModule.affectsMoral = 1
        ModuleList.Add(MyNewModule)
        '-----------------------------------------------------------------

        'Serviteurs tueurs
        '1 seul par vaisseau
        MyNewModule = New ShipModule(36, "Serviteurs tueurs", 0, 1, 1)
        ' The kill-servitors share the observation dome's numbers 0, 1, 1 and its OnlyOnce flag.
        ' They differ in that the dome also adds +1 morale.
        MyNewModule.OnlyOnce = True
        ModuleList.Add(MyNewModule)
        '-----------------------------------------------------------------

        'CHAMP DE GELLER
        '-----------------------------------------------------------------

        Dim MyNewGeller As Geller
        ' Geller fields go into GellerList. The standard field passes 1, 0, 0 and sets nothing
        ' else.
        MyNewGeller = New Geller(37, "Champ de Geller", 1, 0, 0)

        GellerList.Add(MyNewGeller)
        'COQUE ANTI WARP
        '-----------------------------------------------------------------

        MyNewGeller = New Geller(38, "Coque anti-warp", 1, 0, 2)

        ' The anti-warp hull shares the standard field's first two numbers and passes 2 as the
        ' third.
        GellerList.Add(MyNewGeller)
        'BOUCLIER CLASSE 1
        '---------------------------------------------------------------
        Dim MyNewBouclier As Bouclier

        ' BonusShield is assigned separately from the constructor numbers. On most shields it
        ' equals the second constructor argument, but the two can differ, as on the Voss multiple
        ' array (1 and 2).
        MyNewBouclier = New Bouclier(39, "Système de Bouclier Simple", 5, 1, 0)
        MyNewBouclier.BonusShield = 1
        BouclierList.Add(MyNewBouclier)

        '------------------------------------------------------------

        'BOUCLIER CLASSE 2 double
        MyNewBouclier = New Bouclier(40, "Système de Bouclier Double", 7, 2, 0)
        ' The double shield turns off light cruiser along with the three small hulls, leaving
        ' cruiser, battle cruiser and grand cruiser untouched.
        MyNewBouclier.CorvetteCanTakeIt = False
        MyNewBouclier.FrigateCanTakeIt = False
        MyNewBouclier.TransportCanTakeIt = False
        MyNewBouclier.LightCruiserCanTakeIt = False
        MyNewBouclier.BonusShield = 2
        BouclierList.Add(MyNewBouclier)

        '--------------------------------------------------------------
        'PASSERELLE DE COMBAT
        '------------

        Dim MyNewPasserelle As Passerelle

        ' Bridges go into PasserelleList and follow the class split again. The combat bridge pair
        ' moves from 1, 1, 0 to 2, 2, 0.
        MyNewPasserelle = New Passerelle(41, "Passerelle de Combat", 1, 1, 0)
        MyNewPasserelle.LightCruiserCanTakeIt = False
        MyNewPasserelle.CruiserCanTakeIt = False
        MyNewPasserelle.BattleCruiserCanTakeIt = False
        MyNewPasserelle.GrandCruiserCanTakeIt = False

        PasserelleList.Add(MyNewPasserelle)

        '-----------------------------------------------------------
        'PASSERELLE DE COMBAT
        '------------

        MyNewPasserelle = New Passerelle(42, "Passerelle de Combat", 2, 2, 0)
        MyNewPasserelle.CorvetteCanTakeIt = False
        MyNewPasserelle.FrigateCanTakeIt = False
        MyNewPasserelle.TransportCanTakeIt = False

        PasserelleList.Add(MyNewPasserelle)

        '-----------------------------------------------------------
        'PASSERELLE DE COMMANDEMENT
        '------------

        MyNewPasserelle = New Passerelle(43, "Passerelle de commandement", 2, 1, 1)
        ' Class 1 of the command bridge also turns off transport, leaving only corvette and
        ' frigate, and class 2 turns transport off too. Neither command bridge therefore keeps the
        ' transport flag.
        MyNewPasserelle.LightCruiserCanTakeIt = False
        MyNewPasserelle.CruiserCanTakeIt = False
        MyNewPasserelle.TransportCanTakeIt = False
        MyNewPasserelle.BattleCruiserCanTakeIt = False
        MyNewPasserelle.GrandCruiserCanTakeIt = False

        PasserelleList.Add(MyNewPasserelle)

        '-----------------------------------------------------------
        'PASSERELLE DE COMMANDEMENT
        '------------

        MyNewPasserelle = New Passerelle(44, "Passerelle de commandement", 3, 1, 1)
        MyNewPasserelle.TransportCanTakeIt = False
        MyNewPasserelle.CorvetteCanTakeIt = False
        MyNewPasserelle.FrigateCanTakeIt = False

        PasserelleList.Add(MyNewPasserelle)

        '-----------------------------------------------------------
        'PASSERELLE commerciale
        '----------------------------------------------------------
        MyNewPasserelle = New Passerelle(45, "Passerelle commerciale", 1, 1, 0)
        ' The commercial bridge turns off six of the seven hull flags, so transport is the one it
        ' leaves enabled.
        MyNewPasserelle.CorvetteCanTakeIt = False
        MyNewPasserelle.FrigateCanTakeIt = False
        MyNewPasserelle.LightCruiserCanTakeIt = False
        MyNewPasserelle.CruiserCanTakeIt = False
        MyNewPasserelle.BattleCruiserCanTakeIt = False
        MyNewPasserelle.GrandCruiserCanTakeIt = False

        PasserelleList.Add(MyNewPasserelle)

        '-----------------------------------------------------------
        'Passerelle blindée
        '------------
        MyNewPasserelle = New Passerelle(46, "Passerelle blindée", 2, 2, 0)
        ' Class 1 of the armoured bridge turns off transport as well. Like the command bridge, it
        ' covers only corvette and frigate.
        MyNewPasserelle.LightCruiserCanTakeIt = False
        MyNewPasserelle.CruiserCanTakeIt = False
        MyNewPasserelle.TransportCanTakeIt = False
        MyNewPasserelle.BattleCruiserCanTakeIt = False
        MyNewPasserelle.GrandCruiserCanTakeIt = False

        PasserelleList.Add(MyNewPasserelle)

        '-----------------------------------------------------------
        'Passerelle blindée
        '------------
        MyNewPasserelle = New Passerelle(47, "Passerelle blindée", 3, 2, 1)
        MyNewPasserelle.CorvetteCanTakeIt = False
        MyNewPasserelle.FrigateCanTakeIt = False
        MyNewPasserelle.TransportCanTakeIt = False

        PasserelleList.Add(MyNewPasserelle)

        '-----------------------------------------------------------
        'Passerelle amirale
        '------------
        MyNewPasserelle = New Passerelle(48, "Passerelle amirale", 4, 3, 0)
        ' The admiral bridge is a single entry for the larger hulls. It turns off the three small
        ' hulls and light cruiser, leaving cruiser, battle cruiser and grand cruiser.
        MyNewPasserelle.CorvetteCanTakeIt = False
        MyNewPasserelle.FrigateCanTakeIt = False
        MyNewPasserelle.LightCruiserCanTakeIt = False
        MyNewPasserelle.TransportCanTakeIt = False
        PasserelleList.Add(MyNewPasserelle)

        '-----------------------------------------------------------



        'Générateur d'Atmosphère classe 1
        Dim MyNewAtmoSys As AtmosphereSystem
        ' Both Mk 1.r entries share a name and differ in their first two constructor numbers (3, 1
        ' against 4, 2) and in their hull flags.
        MyNewAtmoSys = New AtmosphereSystem(49, "Générateur d'Atmosphère Mk 1.r", 3, 1, 0)
        MyNewAtmoSys.CruiserCanTakeIt = False
        MyNewAtmoSys.LightCruiserCanTakeIt = False
        MyNewAtmoSys.BattleCruiserCanTakeIt = False
        MyNewAtmoSys.GrandCruiserCanTakeIt = False
        AtmosphereSystemList.Add(MyNewAtmoSys)

        '-----------------------------------------------------------

        'Classe 2
        MyNewAtmoSys = New AtmosphereSystem(50, "Générateur d'Atmosphère Mk 1.r", 4, 2, 0)
        MyNewAtmoSys.CorvetteCanTakeIt = False
        MyNewAtmoSys.FrigateCanTakeIt = False
        MyNewAtmoSys.TransportCanTakeIt = False

        AtmosphereSystemList.Add(MyNewAtmoSys)

        '-----------------------------------------------------------

        'Modèle Vitae classe 1
        MyNewAtmoSys = New AtmosphereSystem(51, "Générateur d'Atmosphère modèle Vitae", 4, 2, 0)
        ' Vitae raises each of the first two Mk 1.r numbers by one: 4, 2 for class 1 and 5, 3 for
        ' class 2.
        MyNewAtmoSys.CruiserCanTakeIt = False
        MyNewAtmoSys.LightCruiserCanTakeIt = False
        MyNewAtmoSys.BattleCruiserCanTakeIt = False
        MyNewAtmoSys.GrandCruiserCanTakeIt = False

        AtmosphereSystemList.Add(MyNewAtmoSys)

        '-----------------------------------------------------------

        'Classe 2

        MyNewAtmoSys = New AtmosphereSystem(52, "Générateur d'Atmosphère modèle Vitae", 5, 3, 0)
        MyNewAtmoSys.CorvetteCanTakeIt = False
        MyNewAtmoSys.FrigateCanTakeIt = False
        MyNewAtmoSys.TransportCanTakeIt = False

        AtmosphereSystemList.Add(MyNewAtmoSys)

        '-----------------------------------------------------------

        'Les quartiers d'équipage

        'Modèle Spartiate C1
        Dim MyNewQuartierEquipage As QuartierEquipage


        ' Crew quarters are added to QuartiersEquipage. The Spartan pair uses 1, 2, 0 and 2, 3, 0
        ' and follows the class split.
        MyNewQuartierEquipage = New QuartierEquipage(53, "Quartiers Spartiates", 1, 2, 0)

        MyNewQuartierEquipage.CruiserCanTakeIt = False
        MyNewQuartierEquipage.LightCruiserCanTakeIt = False
        MyNewQuartierEquipage.BattleCruiserCanTakeIt = False
        MyNewQuartierEquipage.GrandCruiserCanTakeIt = False

        QuartiersEquipage.Add(MyNewQuartierEquipage)

        '-----------------------------------------------------------

        'Classe 2 spartiates
        '------------------

        MyNewQuartierEquipage = New QuartierEquipage(54, "Quartiers Spartiates", 2, 3, 0)

        MyNewQuartierEquipage.CorvetteCanTakeIt = False
        MyNewQuartierEquipage.FrigateCanTakeIt = False
        MyNewQuartierEquipage.TransportCanTakeIt = False

        QuartiersEquipage.Add(MyNewQuartierEquipage)

        '-----------------------------------------------------------

        'QUARTIERS MATELOTS

        MyNewQuartierEquipage = New QuartierEquipage(55, "Quartiers des matelots", 1, 3, 0)

        ' The sailors' quarters add one to the Spartan second number, giving 1, 3, 0 and 2, 4, 0.
        MyNewQuartierEquipage.CruiserCanTakeIt = False
        MyNewQuartierEquipage.LightCruiserCanTakeIt = False
        MyNewQuartierEquipage.BattleCruiserCanTakeIt = False
        MyNewQuartierEquipage.GrandCruiserCanTakeIt = False

        QuartiersEquipage.Add(MyNewQuartierEquipage)

        '-----------------------------------------------------------

        'MATELOTS C2

        MyNewQuartierEquipage = New QuartierEquipage(56, "Quartiers des matelots", 2, 4, 0)

        MyNewQuartierEquipage.CorvetteCanTakeIt = False
        MyNewQuartierEquipage.FrigateCanTakeIt = False
        MyNewQuartierEquipage.TransportCanTakeIt = False

        QuartiersEquipage.Add(MyNewQuartierEquipage)

        'Détecteurs

        Dim MyNewDetecteur As Detecteur

        '-----------------------------------------------------------

        'DETECTEUR MK 100

        MyNewDetecteur = New Detecteur(57, "Détectaugure Mk 100", 3, 0, 0)

        ' Every detector in this method passes 0 as its second constructor number. Detection
        ' changes come only from affectsDetection, which this Mk 100 leaves at the Detecteur
        ' default.
        Detecteurs.Add(MyNewDetecteur)

        '-----------------------------------------------------------

        'DETECTEUR
        '+5 en detection
        MyNewDetecteur = New Detecteur(58, "Détectaugure Mk 201.b", 5, 0, 0)
        MyNewDetecteur.affectsDetection = 5
        Detecteurs.Add(MyNewDetecteur)

        '-----------------------------------------------------------

        'DETECTEURS
        '-2 en detection
        MyNewDetecteur = New Detecteur(59, "Auspex Multi-bande R-50", 4, 0, 0)
        ' The R-50 auspex has a negative detection modifier even though its first constructor
        ' number (4) is higher than the Mk 100's (3).
        MyNewDetecteur.affectsDetection = -2
        Detecteurs.Add(MyNewDetecteur)

        '-----------------------------------------------------------

        'DETECTEUR LONGUE PORTEE

        MyNewDetecteur = New Detecteur(60, "Détectaugure interstellaire", 7, 0, 1)
        ' Among the standard detectors, only the interstellar one passes a nonzero third number
        ' (1). Its +10 detection equals the X-470 array further down.
        MyNewDetecteur.affectsDetection = 10
        Detecteurs.Add(MyNewDetecteur)

        '-----------------------------------------------------------

        'REACTEURS WARP
        'le classe 1
        Dim MyNewWarpGen As WarpGenerator

        ' In the standard warp-drive pair, the first and second constructor numbers are equal (10,
        ' 10 and 12, 12), and the pair follows the class split.
        MyNewWarpGen = New WarpGenerator(61, "Réacteur Warp Strelov 1", 10, 10, 0)
        MyNewWarpGen.CruiserCanTakeIt = False
        MyNewWarpGen.LightCruiserCanTakeIt = False
        MyNewWarpGen.BattleCruiserCanTakeIt = False
        MyNewWarpGen.GrandCruiserCanTakeIt = False
        WarpGenList.Add(MyNewWarpGen)

        'le classe 2
        MyNewWarpGen = New WarpGenerator(62, "Réacteur Warp Strelov 2", 12, 12, 0)
        MyNewWarpGen.CorvetteCanTakeIt = False
        MyNewWarpGen.FrigateCanTakeIt = False
        MyNewWarpGen.TransportCanTakeIt = False
        WarpGenList.Add(MyNewWarpGen)

        '-----------------------------------------------------------

        'PLASMA REFINERY/RAFFINEUR DE PLASMA

        MyNewModule = New ShipModule(63, "Plasma Refinery", 0, 0, 0)

        ' The plasma refinery is the only entry added to SpecialModules, and all three of its
        ' constructor numbers are 0.
        SpecialModules.Add(MyNewModule)

        '-----------------------------------------------------------

        'MODULES ARCHAIQUES

        'Générateur d'atmosphère archaique classe 1

        Dim MyNewArcheoTechAtmoSys As AtmosphereSystem
        ' The ancient atmosphere generators are AtmosphereSystem objects but go into
        ' ArcheotchModules rather than AtmosphereSystemList. isAtmoSyst marks what kind of entry
        ' they are inside that mixed collection.
        MyNewArcheoTechAtmoSys = New AtmosphereSystem(64, "Générateur d'Atmosphère ancien modèle", 2, 1, 2)
        ' Both ancient atmosphere classes give +2 morale, and their first number (2) is lower than
        ' the Mk 1.r's 3 and 4.
        MyNewArcheoTechAtmoSys.affectsMoral = 2
        MyNewArcheoTechAtmoSys.CruiserCanTakeIt = False
        MyNewArcheoTechAtmoSys.LightCruiserCanTakeIt = False
        MyNewArcheoTechAtmoSys.BattleCruiserCanTakeIt = False
        MyNewArcheoTechAtmoSys.GrandCruiserCanTakeIt = False
        MyNewArcheoTechAtmoSys.isArcheotech = True
        MyNewArcheoTechAtmoSys.isAtmoSyst = True
        ArcheotchModules.Add(MyNewArcheoTechAtmoSys)

        'Générateur d'atmosphère classe 2
        '------------------------------------

        MyNewArcheoTechAtmoSys = New AtmosphereSystem(65, "Générateur d'Atmosphère ancien modèle", 2, 2, 2)
        MyNewArcheoTechAtmoSys.affectsMoral = 2
        MyNewArcheoTechAtmoSys.CorvetteCanTakeIt = False
        MyNewArcheoTechAtmoSys.FrigateCanTakeIt = False
        MyNewArcheoTechAtmoSys.TransportCanTakeIt = False
        MyNewArcheoTechAtmoSys.isArcheotech = True
        MyNewArcheoTechAtmoSys.isAtmoSyst = True
        ArcheotchModules.Add(MyNewArcheoTechAtmoSys)

        '-----------------------------------------------------------

        'Classe 1 • Réacteur archaique •

        MyNewGenerator = New Generator
        ' The modified reactors mirror the standard ones: same EnergyCost, but SpaceCost 4 lower,
        ' and PVCost 3 with affectsSpeed 4. For the Jovian classes the SpaceCost drops are 8 to 4,
        ' 10 to 6, 12 to 8 and 14 to 10; the Lathès goes from 12 to 8. They go into
        ' ArcheotchModules instead of GeneratorList.
        MyNewGenerator.isArcheotech = True
        MyNewGenerator.id = 66
        MyNewGenerator.Nom = "Réacteur Classe 1 modèle Jovian modifié"
        MyNewGenerator.SpaceCost = 4
        MyNewGenerator.EnergyCost = -35
        MyNewGenerator.PVCost = 3
        ' The modified class 1 turns off six hull flags, leaving only transport. The modified
        ' Lathès does the same.
        MyNewGenerator.CorvetteCanTakeIt = False
        MyNewGenerator.FrigateCanTakeIt = False
        MyNewGenerator.LightCruiserCanTakeIt = False
        MyNewGenerator.CruiserCanTakeIt = False
        MyNewGenerator.BattleCruiserCanTakeIt = False
        MyNewGenerator.GrandCruiserCanTakeIt = False
        MyNewGenerator.affectsSpeed = 4
        ArcheotchModules.Add(MyNewGenerator)

        'Classe 1 réacteur archaique modèle Lathès
        '-----------------------------------
        MyNewGenerator = New Generator
        MyNewGenerator.isArcheotech = True
        MyNewGenerator.id = 67
        MyNewGenerator.Nom = "Réacteur Classe 1 modèle Lathès modifié"
        MyNewGenerator.CorvetteCanTakeIt = False
        MyNewGenerator.FrigateCanTakeIt = False
        MyNewGenerator.LightCruiserCanTakeIt = False
        MyNewGenerator.CruiserCanTakeIt = False
        MyNewGenerator.BattleCruiserCanTakeIt = False
        MyNewGenerator.GrandCruiserCanTakeIt = False
        MyNewGenerator.SpaceCost = 8
        MyNewGenerator.EnergyCost = -40
        MyNewGenerator.PVCost = 3
        MyNewGenerator.affectsSpeed = 4
        ArcheotchModules.Add(MyNewGenerator)

        'Classe 2 • Réacteur archaique •

        MyNewGenerator = New Generator
        MyNewGenerator.isArcheotech = True
        MyNewGenerator.id = 68
        MyNewGenerator.Nom = "Réacteur Classe 2 modèle Jovian modifié"
        ' The modified class 2 turns off transport and the four cruiser flags, leaving corvette
        ' and frigate.
        MyNewGenerator.TransportCanTakeIt = False
        MyNewGenerator.LightCruiserCanTakeIt = False
        MyNewGenerator.CruiserCanTakeIt = False
        MyNewGenerator.BattleCruiserCanTakeIt = False
        MyNewGenerator.GrandCruiserCanTakeIt = False
        MyNewGenerator.EnergyCost = -45
        MyNewGenerator.SpaceCost = 6
        MyNewGenerator.PVCost = 3
        MyNewGenerator.affectsSpeed = 4
        ArcheotchModules.Add(MyNewGenerator)

        'Classe 3 • Réacteur archaique •

        MyNewGenerator = New Generator
        MyNewGenerator.isArcheotech = True
        MyNewGenerator.id = 69
        MyNewGenerator.Nom = "Réacteur Classe 3 modèle Jovian modifié"
        ' The modified class 3 leaves light cruiser as its only enabled hull.
        MyNewGenerator.TransportCanTakeIt = False
        MyNewGenerator.CorvetteCanTakeIt = False
        MyNewGenerator.FrigateCanTakeIt = False
        MyNewGenerator.CruiserCanTakeIt = False
        MyNewGenerator.BattleCruiserCanTakeIt = False
        MyNewGenerator.GrandCruiserCanTakeIt = False
        MyNewGenerator.EnergyCost = -60
        MyNewGenerator.SpaceCost = 8
        MyNewGenerator.PVCost = 3
        MyNewGenerator.affectsSpeed = 4
        ArcheotchModules.Add(MyNewGenerator)

        'Classe 4 • Réacteur archaique •

        MyNewGenerator = New Generator
        MyNewGenerator.isArcheotech = True
        MyNewGenerator.id = 70
        MyNewGenerator.Nom = "Réacteur Classe 4 modèle Jovian modifié"
        ' The modified class 4 leaves cruiser, battle cruiser and grand cruiser. Across the four
        ' modified Jovian entries, each of the seven hulls is covered exactly once.
        MyNewGenerator.TransportCanTakeIt = False
        MyNewGenerator.CorvetteCanTakeIt = False
        MyNewGenerator.FrigateCanTakeIt = False
        MyNewGenerator.LightCruiserCanTakeIt = False
        MyNewGenerator.EnergyCost = -75
        MyNewGenerator.SpaceCost = 10
        MyNewGenerator.PVCost = 3
        MyNewGenerator.affectsSpeed = 4
        ArcheotchModules.Add(MyNewGenerator)

        'Passerelle antique
        '------------------
        '+5 en maneuvrabilité

        Dim MyNewArcheoTechPasserellea As Passerelle
        ' The ancient bridge is a Passerelle stored in ArcheotchModules. isPasserelle marks its
        ' kind there, and both classes add +5 maneuvrability.
        MyNewArcheoTechPasserellea = New Passerelle(71, "Passerelle antique", 1, 1, 2)
        MyNewArcheoTechPasserellea.LightCruiserCanTakeIt = False
        MyNewArcheoTechPasserellea.CruiserCanTakeIt = False
        MyNewArcheoTechPasserellea.BattleCruiserCanTakeIt = False
        MyNewArcheoTechPasserellea.GrandCruiserCanTakeIt = False
        MyNewArcheoTechPasserellea.isArcheotech = True
        MyNewArcheoTechPasserellea.isPasserelle = True
        MyNewArcheoTechPasserellea.affectsManeuvrability = 5
        ArcheotchModules.Add(MyNewArcheoTechPasserellea)

        ' Class 2 of the ancient bridge raises only the first constructor number (1 to 2); the
        ' other two stay at 1 and 2.
        MyNewArcheoTechPasserellea = New Passerelle(72, "Passerelle antique", 2, 1, 2)
        MyNewArcheoTechPasserellea.TransportCanTakeIt = False
        MyNewArcheoTechPasserellea.CorvetteCanTakeIt = False
        MyNewArcheoTechPasserellea.FrigateCanTakeIt = False
        MyNewArcheoTechPasserellea.isArcheotech = True
        MyNewArcheoTechPasserellea.isPasserelle = True
        MyNewArcheoTechPasserellea.affectsManeuvrability = 5
        ArcheotchModules.Add(MyNewArcheoTechPasserellea)

        '-----------------------------------------------------------

        'Cibleur logis autostabilisé
        '---------------------------
        '+5 detection

        MyNewModule = New ShipModule(73, "Cibleur Logis autostabilisé", 5, 0, 2)
        ' The Logis targeter gives +5 detection, the same as the Mk 201.b. It is a ShipModule in
        ' ArcheotchModules with OnlyOnce, not a Detecteur in Detecteurs.
        MyNewModule.OnlyOnce = True
        MyNewModule.affectsDetection = 5
        MyNewModule.isArcheotech = True

        ArcheotchModules.Add(MyNewModule)

        '-----------------------------------------------------------

        'TELEPORTARIUM

        MyNewModule = New ShipModule(74, "Teleportarium", 1, 1, 1)
        ' The Teleportarium sets only OnlyOnce and isArcheotech, with constructor numbers 1, 1, 1
        ' and no hull restriction.
        MyNewModule.OnlyOnce = True
        MyNewModule.isArcheotech = True

        ArcheotchModules.Add(MyNewModule)

        '-----------------------------------------------------------------
        'Batterie de canons dislocateurs
        '-----------------------------------------------------------------
        MyNewWeapon = New Weapon(75, "Batterie de canons dislocateurs", 0, 3, 2)
        ' Xenotech entries go into XenotchModules and set isXenoTech. The dislocator battery
        ' passes 0 as its first constructor number, which no weapon in WeaponList does.
        MyNewWeapon.addWeaponData(4, "1d10+2", 3, 6)
        MyNewWeapon.isXenoTech = True
        XenotchModules.Add(MyNewWeapon)

        '-----------------------------------------------------------------
        'Lecteurs de runes

        MyNewModule = New ShipModule(76, "Lecteurs de runes", 0, 1, 2)
        MyNewModule.isXenoTech = True

        XenotchModules.Add(MyNewModule)

        '-----------------------------------------------------------------
        'Bouclier fantômes
        '-----------------------------------------------------------------

        MyNewModule = New ShipModule(77, "Bouclier fantômes", 8, 4, 3)
        ' The phantom shield is built as a ShipModule, not a Bouclier. It therefore sets no
        ' BonusShield and is added to XenotchModules instead of BouclierList.
        MyNewModule.OnlyOnce = True
        MyNewModule.isXenoTech = True

        XenotchModules.Add(MyNewModule)

        '-----------------------------------------------------------------
        'Micro-lasers de defense rapprochée
        '-----------------------------------------------------------------
        ' +2 indice torpille

        MyNewModule = New ShipModule(78, "Micro-lasers de défense rapprochée", 2, 0, 2)
        MyNewModule.isXenoTech = True
        ' affectsIndiceT is set only on this entry in the whole method.
        MyNewModule.affectsIndiceT = 2

        XenotchModules.Add(MyNewModule)

        '-----------------------------------------------------------------
        'Voiles gravitationnelles classe 1
        '-----------------------------------------------------------------

        MyNewModule = New ShipModule(79, "Voiles Gravitationnelles", 3, 0, 3)
        ' The gravitational sails are the only xenotech entries that change speed and
        ' maneuvrability, giving +1 and +5 on both classes. The two classes follow the usual
        ' cruiser versus small-hull flags.
        MyNewModule.isXenoTech = True
        MyNewModule.affectsSpeed = 1
        MyNewModule.affectsManeuvrability = 5
        MyNewModule.LightCruiserCanTakeIt = False
        MyNewModule.CruiserCanTakeIt = False
        MyNewModule.BattleCruiserCanTakeIt = False
        MyNewModule.GrandCruiserCanTakeIt = False
        XenotchModules.Add(MyNewModule)
        'Voiles gravitationnelles classe 2
        '-----------------------------------------------------------------

        MyNewModule = New ShipModule(80, "Voiles Gravitationnelles", 5, 0, 3)
        MyNewModule.isXenoTech = True
        MyNewModule.affectsSpeed = 1
        MyNewModule.affectsManeuvrability = 5
        MyNewModule.TransportCanTakeIt = False
        MyNewModule.CorvetteCanTakeIt = False
        MyNewModule.FrigateCanTakeIt = False

        XenotchModules.Add(MyNewModule)

        'Module Heresy
        '--------------------------------
        '--------------------------------

        'MOTEURS Heresy

        'Moteur jovian pattern class 8.1
        '-------------------------------
        MyNewGenerator = New Generator
        ' isBfk marks this block of drives. Each one turns off six hull flags: the 8.1 leaves
        ' frigate, the 8.2 light cruiser, the 8.3 cruiser and the 8.4 grand cruiser.
        MyNewGenerator.isBfk = True
        MyNewGenerator.id = 81
        MyNewGenerator.Nom = "Jovian-Pattern Class 8.1 Drive"
        MyNewGenerator.SpaceCost = 11
        MyNewGenerator.EnergyCost = -44
        MyNewGenerator.PVCost = 1
        MyNewGenerator.CorvetteCanTakeIt = False
        MyNewGenerator.TransportCanTakeIt = False
        MyNewGenerator.LightCruiserCanTakeIt = False
        MyNewGenerator.CruiserCanTakeIt = False
        MyNewGenerator.BattleCruiserCanTakeIt = False
        MyNewGenerator.GrandCruiserCanTakeIt = False

        GeneratorList.Add(MyNewGenerator)


        'Moteur jovian pattern class 8.2
        '-------------------------------

        MyNewGenerator = New Generator
        MyNewGenerator.isBfk = True
        MyNewGenerator.id = 82
        MyNewGenerator.Nom = "Jovian-Pattern Class 8.2 Drive"
        ' The 8.2 steps up from the 8.1 by 2 space and 15 energy, going from 11 and -44 to 13 and
        ' -59. The 8.3 repeats that step and reaches 15 and -74.
        MyNewGenerator.SpaceCost = 13
        MyNewGenerator.EnergyCost = -59
        MyNewGenerator.PVCost = 1
        MyNewGenerator.CorvetteCanTakeIt = False
        MyNewGenerator.TransportCanTakeIt = False
        MyNewGenerator.FrigateCanTakeIt = False
        MyNewGenerator.CruiserCanTakeIt = False
        MyNewGenerator.BattleCruiserCanTakeIt = False
        MyNewGenerator.GrandCruiserCanTakeIt = False

        GeneratorList.Add(MyNewGenerator)


        'Moteur Jovian pattern 8.3
        '-------------------------------
        MyNewGenerator = New Generator
        MyNewGenerator.isBfk = True
        MyNewGenerator.id = 83
        MyNewGenerator.Nom = "Jovian-Pattern Class 8.3 Drive"
        MyNewGenerator.EnergyCost = -74
        MyNewGenerator.SpaceCost = 15
        MyNewGenerator.PVCost = 1
        MyNewGenerator.CorvetteCanTakeIt = False
        MyNewGenerator.TransportCanTakeIt = False
        MyNewGenerator.FrigateCanTakeIt = False
        MyNewGenerator.LightCruiserCanTakeIt = False
        MyNewGenerator.BattleCruiserCanTakeIt = False
        MyNewGenerator.GrandCruiserCanTakeIt = False

        GeneratorList.Add(MyNewGenerator)

        'Moteur jovian pattern 8.4
        '-------------------------
        MyNewGenerator = New Generator
        MyNewGenerator.isBfk = True
        MyNewGenerator.id = 84
        MyNewGenerator.Nom = "Jovian-Pattern Class 8.4 Drive"
        ' The 8.4 keeps the 8.3's SpaceCost of 15 but lowers EnergyCost by 19, to -93.
        MyNewGenerator.EnergyCost = -93
        MyNewGenerator.SpaceCost = 15
        MyNewGenerator.PVCost = 1
        MyNewGenerator.CorvetteCanTakeIt = False
        MyNewGenerator.TransportCanTakeIt = False
        MyNewGenerator.FrigateCanTakeIt = False
        MyNewGenerator.LightCruiserCanTakeIt = False
        MyNewGenerator.CruiserCanTakeIt = False
        MyNewGenerator.BattleCruiserCanTakeIt = False

        GeneratorList.Add(MyNewGenerator)

        'Moteur Saturine Pattern class 4A "Ultra"
        '-------------------------------
        MyNewGenerator = New Generator
        MyNewGenerator.isBfk = True
        MyNewGenerator.id = 85
        MyNewGenerator.Nom = "Saturine-pattern Class 4A ""Ultra"" Drive"
        MyNewGenerator.EnergyCost = -90
        MyNewGenerator.SpaceCost = 20
        MyNewGenerator.PVCost = 0
        MyNewGenerator.CorvetteCanTakeIt = False
        MyNewGenerator.TransportCanTakeIt = False
        MyNewGenerator.FrigateCanTakeIt = False
        MyNewGenerator.LightCruiserCanTakeIt = False
        MyNewGenerator.CruiserCanTakeIt = False
        ' This is one of the two places that set a hull flag to True explicitly. It leaves battle
        ' cruiser as the single enabled class, and the class 5 does the same for grand cruiser.
        MyNewGenerator.BattleCruiserCanTakeIt = True
        MyNewGenerator.GrandCruiserCanTakeIt = False

        GeneratorList.Add(MyNewGenerator)

        'Moteur saturine pattern class 5
        '-------------------------------

        MyNewGenerator = New Generator
        MyNewGenerator.isBfk = True
        MyNewGenerator.id = 86
        MyNewGenerator.Nom = "Saturine-pattern Class 5 Drive"
        MyNewGenerator.EnergyCost = -95
        ' The class 5 takes less space than the 4A (18 against 20) and has an EnergyCost 5 lower
        ' (-95 against -90).
        MyNewGenerator.SpaceCost = 18
        MyNewGenerator.PVCost = 0
        MyNewGenerator.CorvetteCanTakeIt = False
        MyNewGenerator.TransportCanTakeIt = False
        MyNewGenerator.FrigateCanTakeIt = False
        MyNewGenerator.LightCruiserCanTakeIt = False
        MyNewGenerator.CruiserCanTakeIt = False
        MyNewGenerator.BattleCruiserCanTakeIt = False
        MyNewGenerator.GrandCruiserCanTakeIt = True

        GeneratorList.Add(MyNewGenerator)

        '-------------------------------
        'REACTEUR WARP HERESY
        '--------------------
        'Modèle Miloslav H-616.b
        MyNewWarpGen = New WarpGenerator(87, "Miloslav H-616.b Warp Engine", 10, 12, 0)
        ' The Miloslav engines do not use equal first and second numbers the way the standard warp
        ' drives do. The H model passes 10, 12 and keeps the larger hulls; the G model passes 8,
        ' 10 and keeps the smaller ones.
        MyNewWarpGen.isBfk = True
        MyNewWarpGen.CorvetteCanTakeIt = False
        MyNewWarpGen.FrigateCanTakeIt = False
        MyNewWarpGen.TransportCanTakeIt = False

        WarpGenList.Add(MyNewWarpGen)


        'REACTEUR WARP HERESY
        '--------------------
        'Modèle Miloslav G-616.b

        MyNewWarpGen = New WarpGenerator(88, "Miloslav G-616.b Warp Engine", 8, 10, 0)
        MyNewWarpGen.isBfk = True
        MyNewWarpGen.LightCruiserCanTakeIt = False
        MyNewWarpGen.CruiserCanTakeIt = False
        MyNewWarpGen.BattleCruiserCanTakeIt = False
        MyNewWarpGen.GrandCruiserCanTakeIt = False

        WarpGenList.Add(MyNewWarpGen)

        'CHAMP DE GELLER
        '-----------------------------------------------------------------
        Dim MyNewGellerA As Geller
        ' This field joins the standard fields in GellerList with the same 1, 0, 0 numbers. Only
        ' isBfk, its id and its name set it apart.
        MyNewGellerA = New Geller(89, "Belecane-pattern 90.r Gellar Field", 1, 0, 0)
        MyNewGellerA.isBfk = True

        GellerList.Add(MyNewGellerA)

        'BOUCLIER heresy
        'Triple void shield
        '-----------------------------------------------------------------
        Dim MyNewBouclierH As Bouclier

        ' The triple array leaves grand cruiser as its only enabled hull and has BonusShield 3,
        ' the highest in the method.
        MyNewBouclierH = New Bouclier(90, "Triple Void Shield Array", 9, 3, 0)
        MyNewBouclierH.isBfk = True
        MyNewBouclierH.BonusShield = 3
        MyNewBouclierH.CorvetteCanTakeIt = False
        MyNewBouclierH.FrigateCanTakeIt = False
        MyNewBouclierH.TransportCanTakeIt = False
        MyNewBouclierH.LightCruiserCanTakeIt = False
        MyNewBouclierH.CruiserCanTakeIt = False
        MyNewBouclierH.BattleCruiserCanTakeIt = False
        BouclierList.Add(MyNewBouclierH)

        '-----------------------------------------------------------------
        'Bouclier simple classe 1
        MyNewBouclierH = New Bouclier(91, "Voss ""Glimmer""-pattern Void Shield Array", 3, 1, 0)
        ' The Voss single array has a lower first number than the standard simple shield (3
        ' against 5), with the same BonusShield 1 and no hull restriction.
        MyNewBouclierH.isBfk = True
        MyNewBouclierH.BonusShield = 1

        BouclierList.Add(MyNewBouclierH)

        'bouclier multiple classe 2
        MyNewBouclierH = New Bouclier(92, "Voss ""Glimmer""-pattern Multiple Void Shield Array", 5, 1, 0)
        MyNewBouclierH.isBfk = True
        MyNewBouclierH.BonusShield = 2
        MyNewBouclierH.CorvetteCanTakeIt = False
        MyNewBouclierH.FrigateCanTakeIt = False
        MyNewBouclierH.TransportCanTakeIt = False
        MyNewBouclierH.LightCruiserCanTakeIt = False

        BouclierList.Add(MyNewBouclierH)

        '-----------------------------------------------------------------

        'PASSERELLE HERESY
        '-------------------

        Dim MyNewPasserelleH As Passerelle
        ' The fleet flag bridge turns off five hulls, leaving battle cruiser and grand cruiser.
        MyNewPasserelleH = New Passerelle(93, "Fleet Flag Bridge", 4, 4, 1)
        MyNewPasserelleH.isBfk = True
        MyNewPasserelleH.CorvetteCanTakeIt = False
        MyNewPasserelleH.FrigateCanTakeIt = False
        MyNewPasserelleH.TransportCanTakeIt = False
        MyNewPasserelleH.LightCruiserCanTakeIt = False
        MyNewPasserelleH.CruiserCanTakeIt = False

        PasserelleList.Add(MyNewPasserelleH)

        '-----------------------------------------------------------------

        MyNewPasserelleH = New Passerelle(94, "Flight Fight Bridge", 2, 2, 0)
        ' Unlike the flag bridge and the invasion bridge, the flight bridge keeps light cruiser
        ' enabled along with the three largest hulls.
        MyNewPasserelleH.isBfk = True
        MyNewPasserelleH.CorvetteCanTakeIt = False
        MyNewPasserelleH.FrigateCanTakeIt = False
        MyNewPasserelleH.TransportCanTakeIt = False

        PasserelleList.Add(MyNewPasserelleH)


        '-----------------------------------------------------------------

        'passerelle d'envahissement

        MyNewPasserelleH = New Passerelle(95, "Invasion Bridge", 4, 3, 0)
        MyNewPasserelleH.isBfk = True
        MyNewPasserelleH.CorvetteCanTakeIt = False
        MyNewPasserelleH.FrigateCanTakeIt = False
        MyNewPasserelleH.TransportCanTakeIt = False
        MyNewPasserelleH.LightCruiserCanTakeIt = False

        PasserelleList.Add(MyNewPasserelleH)

        '-----------------------------------------------------------------

        'Maintien de la vie classe 1

        Dim MyNewAtmoSysH As AtmosphereSystem
        MyNewAtmoSysH = New AtmosphereSystem(96, "Clemency-pattern Life Sustainer", 4, 4, 0)
        ' Both Clemency life sustainers cost 1 morale. Their numbers are 4, 4, 0 and 5, 5, 0, and
        ' they follow the class split.
        MyNewAtmoSysH.affectsMoral = -1

        MyNewAtmoSysH.isBfk = True

        MyNewAtmoSysH.LightCruiserCanTakeIt = False
        MyNewAtmoSysH.CruiserCanTakeIt = False
        MyNewAtmoSysH.BattleCruiserCanTakeIt = False
        MyNewAtmoSysH.GrandCruiserCanTakeIt = False

        AtmosphereSystemList.Add(MyNewAtmoSysH)
        '-----------------------------------------------------------------

        'maintien de la vie classe 2

        MyNewAtmoSysH = New AtmosphereSystem(97, "Clemency-pattern Life Sustainer", 5, 5, 0)
        MyNewAtmoSysH.affectsMoral = -1
        MyNewAtmoSysH.isBfk = True
        MyNewAtmoSysH.CorvetteCanTakeIt = False
        MyNewAtmoSysH.FrigateCanTakeIt = False
        MyNewAtmoSysH.TransportCanTakeIt = False

        AtmosphereSystemList.Add(MyNewAtmoSysH)

        '-----------------------------------------------------------------

        'Quartiers des bilge-rats
        '-----------------------------------------------------
        '-3 de moral à tout le monde
        Dim MyNewQuartierEquipageH As QuartierEquipage
        ' The bilge-rat quarters use the same numbers as the Spartan quarters (1, 2, 0 and 2, 3,
        ' 0) and add a morale modifier of -3.
        MyNewQuartierEquipageH = New QuartierEquipage(98, "Bilge-Rat Quaters", 1, 2, 0)
        MyNewQuartierEquipageH.isBfk = True
        MyNewQuartierEquipageH.affectsMoral = -3
        MyNewQuartierEquipageH.LightCruiserCanTakeIt = False
        MyNewQuartierEquipageH.CruiserCanTakeIt = False
        MyNewQuartierEquipageH.BattleCruiserCanTakeIt = False
        MyNewQuartierEquipageH.GrandCruiserCanTakeIt = False
        QuartiersEquipage.Add(MyNewQuartierEquipageH)

        MyNewQuartierEquipageH = New QuartierEquipage(99, "Bilge-Rat Quaters", 2, 3, 0)
        MyNewQuartierEquipageH.isBfk = True
        MyNewQuartierEquipageH.affectsMoral = -3
        MyNewQuartierEquipageH.CorvetteCanTakeIt = False
        MyNewQuartierEquipageH.FrigateCanTakeIt = False
        MyNewQuartierEquipageH.TransportCanTakeIt = False
        QuartiersEquipage.Add(MyNewQuartierEquipageH)


        'Détecteurs heresy

        Dim MyNewDetecteurh As Detecteur

        ' The BG-15 sets no affectsDetection, while the X-470 that follows gives +10.
        MyNewDetecteurh = New Detecteur(100, "BG-15 Assault Scanners", 5, 0, 0)
        MyNewDetecteurh.isBfk = True
        Detecteurs.Add(MyNewDetecteurh)

        MyNewDetecteurh = New Detecteur(101, "X-470 Ultimo Array", 6, 0, 0)
        MyNewDetecteurh.isBfk = True
        MyNewDetecteurh.affectsDetection = 10
        Detecteurs.Add(MyNewDetecteurh)

        'Armes heresy

        'canon de bombardement
        '-------------

        Dim MyNewWeaponh As Weapon
        ' The bombardment cannon passes 5, 5, 3. Its dice bonus of +6 is the largest among the
        ' 1d10 weapons, and it turns off the three small hulls.
        MyNewWeaponh = New Weapon(101, "Bombardment Cannon", 5, 5, 3)
        MyNewWeaponh.addWeaponData(3, "1d10+6", 2, 4)
        MyNewWeaponh.isBfk = True
        MyNewWeaponh.CorvetteCanTakeIt = False
        MyNewWeaponh.FrigateCanTakeIt = False
        MyNewWeaponh.TransportCanTakeIt = False

        WeaponList.Add(MyNewWeaponh)

        'macrocanon à disruption
        '--------------------

        MyNewWeaponh = New Weapon(102, "Disruption Macrocannon", 4, 2, 2)
        ' The disruption macro-cannon passes 0 as the third addWeaponData argument. Its broadside
        ' keeps that 0 and doubles the first argument from 3 to 6.
        MyNewWeaponh.addWeaponData(3, "1d10+2", 0, 5)
        MyNewWeaponh.isBfk = True
        WeaponList.Add(MyNewWeaponh)

        '-----------------------------------------------------------------

        'macrocanon à disruption latéral
        '----------------------------
        MyNewWeaponh = New Weapon(103, "Disruption Macrocannon Broadside", 6, 5, 2)
        MyNewWeaponh.addWeaponData(6, "1d10+2", 0, 5)
        MyNewWeaponh.isBfk = True
        MyNewWeaponh.IsOnlyBabTrib = True
        MyNewWeaponh.CorvetteCanTakeIt = False
        MyNewWeaponh.FrigateCanTakeIt = False
        MyNewWeaponh.TransportCanTakeIt = False

        WeaponList.Add(MyNewWeaponh)

        '-----------------------------------------------------------------

        'batterie a plasma heresy
        MyNewWeaponh = New Weapon(104, "Hecutor-pattern Plasma Battery", 8, 3, 2)
        MyNewWeaponh.addWeaponData(3, "1d10+2", 4, 11)
        MyNewWeaponh.isBfk = True
        MyNewWeaponh.CorvetteCanTakeIt = False
        MyNewWeaponh.FrigateCanTakeIt = False
        MyNewWeaponh.TransportCanTakeIt = False

        WeaponList.Add(MyNewWeaponh)

        'batterie a plasma latérale
        '----------------------------------------
        MyNewWeaponh = New Weapon(105, "Hecutor-pattern Plasma Broadside", 12, 5, 2)
        ' The plasma broadside raises the first addWeaponData argument from 3 to 5 and keeps 4 and
        ' 11. It also turns off light cruiser, where the Hecutor battery does not.
        MyNewWeaponh.addWeaponData(5, "1d10+2", 4, 11)
        MyNewWeaponh.CorvetteCanTakeIt = False
        MyNewWeaponh.FrigateCanTakeIt = False
        MyNewWeaponh.TransportCanTakeIt = False
        MyNewWeaponh.LightCruiserCanTakeIt = False
        MyNewWeaponh.isBfk = True
        WeaponList.Add(MyNewWeaponh)

        'macrocanon lourd
        '------------------------------

        MyNewWeaponh = New Weapon(106, "Stygies-pattern Macrocannons", 4, 3, 1)
        MyNewWeaponh.addWeaponData(3, "1d10+2", 5, 5)
        MyNewWeaponh.isBfk = True
        WeaponList.Add(MyNewWeaponh)

        'lance sidérale
        '----------------------------------------
        MyNewWeaponh = New Weapon(107, "Godsbane Lance", 9, 4, 3)
        ' The Godsbane lance and battery both pass 12 as the last addWeaponData argument and leave
        ' only battle cruiser and grand cruiser enabled.
        MyNewWeaponh.addWeaponData(1, "1d10+2", 3, 12)
        MyNewWeaponh.isBfk = True
        MyNewWeaponh.CorvetteCanTakeIt = False
        MyNewWeaponh.FrigateCanTakeIt = False
        MyNewWeaponh.TransportCanTakeIt = False
        MyNewWeaponh.CruiserCanTakeIt = False
        MyNewWeaponh.LightCruiserCanTakeIt = False
        MyNewWeaponh.IsLanceSid = True
        WeaponList.Add(MyNewWeaponh)

        'batterie sidérale
        MyNewWeaponh = New Weapon(108, "Godsbane Lance Battery", 13, 6, 3)
        MyNewWeaponh.addWeaponData(2, "1d10+2", 3, 12)
        MyNewWeaponh.isBfk = True
        MyNewWeaponh.CorvetteCanTakeIt = False
        MyNewWeaponh.FrigateCanTakeIt = False
        MyNewWeaponh.TransportCanTakeIt = False
        MyNewWeaponh.CruiserCanTakeIt = False
        MyNewWeaponh.LightCruiserCanTakeIt = False
        MyNewWeaponh.IsLanceSid = True
        WeaponList.Add(MyNewWeaponh)

        'Las-Burner
        '----------------------------------
        'dorsale ou carène uniquement

        MyNewWeaponh = New Weapon(109, "Las-burner", 7, 3, 2)
        ' The Las-burner is the only entry with a 1d5 dice string and the only one with
        ' IsOnlyDorsalCarene, and it also carries IsLanceSid.
        MyNewWeaponh.addWeaponData(2, "1d5+1", 3, 3)
        MyNewWeaponh.isBfk = True
        MyNewWeaponh.IsOnlyDorsalCarene = True
        MyNewWeaponh.IsLanceSid = True
        WeaponList.Add(MyNewWeaponh)

        'lance sidérale mezoa
        '------------------------------

        MyNewWeaponh = New Weapon(110, "Mezoa Lance Weapon", 9, 4, 3)
        MyNewWeaponh.addWeaponData(1, "1d10+5", 4, 4)
        MyNewWeaponh.isBfk = True
        MyNewWeaponh.IsLanceSid = True
        WeaponList.Add(MyNewWeaponh)

        'batterie sidérale mezoa
        '--------------------------------------
        MyNewWeaponh = New Weapon(111, "Mezoa Lance Battery", 13, 6, 3)
        MyNewWeaponh.addWeaponData(2, "1d10+5", 4, 4)
        MyNewWeaponh.isBfk = True
        MyNewWeaponh.CorvetteCanTakeIt = False
        MyNewWeaponh.FrigateCanTakeIt = False
        MyNewWeaponh.TransportCanTakeIt = False
        MyNewWeaponh.IsLanceSid = True
        WeaponList.Add(MyNewWeaponh)

        'VOIDSUNDER
        '--------------------------------

        MyNewWeaponh = New Weapon(112, "Voidsunder Lance Battery", 15, 8, 3)
        MyNewWeaponh.addWeaponData(1, "1d10+4", 3, 6)
        MyNewWeaponh.isBfk = True
        MyNewWeaponh.CorvetteCanTakeIt = False
        MyNewWeaponh.FrigateCanTakeIt = False
        MyNewWeaponh.TransportCanTakeIt = False
        MyNewWeaponh.IsLanceSid = True
        WeaponList.Add(MyNewWeaponh)

        'Mars Pattern nova cannon
        '------------------------
        'portée 40

        MyNewWeaponh = New Weapon(113, "Mars-Pattern Nova Cannon", 3, 7, 3)
        MyNewWeaponh.addWeaponData(1, "2d5+4", 0, 6)
        ' MaxRange is set only on the three nova cannons (40, 36 and 35), and all three use a 2d5
        ' dice string. Each turns off light cruiser and the small hulls.
        MyNewWeaponh.MaxRange = 40
        MyNewWeaponh.isBfk = True
        MyNewWeaponh.isNovaCannon = True
        MyNewWeaponh.CorvetteCanTakeIt = False
        MyNewWeaponh.FrigateCanTakeIt = False
        MyNewWeaponh.TransportCanTakeIt = False
        MyNewWeaponh.LightCruiserCanTakeIt = False
        WeaponList.Add(MyNewWeaponh)

        'Ryza pattern nova cannon
        '------------------------
        'portée 36
        MyNewWeaponh = New Weapon(114, "Ryza-Pattern Nova Cannon", 4, 7, 4)
        ' The Ryza nova cannon raises the dice bonus to +5 and shortens MaxRange to 36. The Jovian
        ' nova cannon further down goes to +7 and 35.
        MyNewWeaponh.addWeaponData(1, "2d5+5", 0, 6)
        MyNewWeaponh.MaxRange = 36
        MyNewWeaponh.isBfk = True
        MyNewWeaponh.isNovaCannon = True
        MyNewWeaponh.CorvetteCanTakeIt = False
        MyNewWeaponh.FrigateCanTakeIt = False
        MyNewWeaponh.TransportCanTakeIt = False
        MyNewWeaponh.LightCruiserCanTakeIt = False
        WeaponList.Add(MyNewWeaponh)
        'Les lanceurs de torpilles
        '--------------------------------
        'fortis pattern torpedo tubes
        '----------------------------
        'proue carène
        MyNewWeaponh = New Weapon(115, "Fortis-Pattern Torpedo Tubes", 2, 8, 3)
        ' The torpedo tubes pass no dice expression and zeros for the last two addWeaponData
        ' values. Only the first argument differs between them: 6, 4, 6 and 2 for Fortis,
        ' Gryffonne, Mars and Voss.
        MyNewWeaponh.addWeaponData(6, "", 0, 0)
        MyNewWeaponh.isTorpTube = True
        MyNewWeaponh.isBfk = True
        ' isTorpTube and IsOnlyProueCarene are set together on each of the four tube entries in
        ' WeaponList.
        MyNewWeaponh.IsOnlyProueCarene = True
        MyNewWeaponh.CorvetteCanTakeIt = False
        MyNewWeaponh.FrigateCanTakeIt = False
        MyNewWeaponh.TransportCanTakeIt = False
        WeaponList.Add(MyNewWeaponh)

        'Gryffonne pattern torpedo tubes
        '--------------------------------
        'proue carène
        MyNewWeaponh = New Weapon(116, "Gryffonne-Pattern Torpedo Tubes", 2, 6, 1)
        MyNewWeaponh.addWeaponData(4, "", 0, 0)
        MyNewWeaponh.isTorpTube = True
        MyNewWeaponh.isBfk = True
        MyNewWeaponh.IsOnlyProueCarene = True
        ' Gryffonne and Voss are the tubes that keep corvette and frigate enabled. Gryffonne turns
        ' off only transport, and Voss turns off no hull flag at all.
        MyNewWeaponh.TransportCanTakeIt = False
        WeaponList.Add(MyNewWeaponh)

        'Mars-Pattern torpedo Tubes
        '----------------------------------------------------------------------------------------------------

        MyNewWeaponh = New Weapon(117, "Mars-Pattern Torpedo Tubes", 2, 8, 2)
        MyNewWeaponh.addWeaponData(6, "", 0, 0)
        MyNewWeaponh.isTorpTube = True
        MyNewWeaponh.isBfk = True
        MyNewWeaponh.IsOnlyProueCarene = True
        MyNewWeaponh.CorvetteCanTakeIt = False
        MyNewWeaponh.FrigateCanTakeIt = False
        MyNewWeaponh.TransportCanTakeIt = False
        WeaponList.Add(MyNewWeaponh)

        'torpedo tubes voss
        '----------------------------
        MyNewWeaponh = New Weapon(118, "Voss-Pattern Torpedo Tubes", 1, 5, 1)
        MyNewWeaponh.addWeaponData(2, "", 0, 0)
        MyNewWeaponh.isTorpTube = True
        MyNewWeaponh.isBfk = True
        MyNewWeaponh.IsOnlyProueCarene = True
        WeaponList.Add(MyNewWeaponh)

        'CHASSEURS ET BOMBARDIERS

        'baie des cales
        '--------------

        MyNewWeaponh = New Weapon(119, "Hold Landing Bay", 1, 0, 2)
        ' The hold landing bay leaves transport as its only enabled hull and is OnlyOnce. It costs
        ' 5 maneuvrability and 5 affectsCoque, the only negative affectsCoque in the method.
        MyNewWeaponh.isBfk = True
        MyNewWeaponh.addWeaponData(2, "", 0, 0)
        MyNewWeaponh.IsOnlyBabTrib = True
        MyNewWeaponh.OnlyOnce = True
        MyNewWeaponh.CorvetteCanTakeIt = False
        MyNewWeaponh.FrigateCanTakeIt = False
        MyNewWeaponh.CruiserCanTakeIt = False
        MyNewWeaponh.LightCruiserCanTakeIt = False
        MyNewWeaponh.GrandCruiserCanTakeIt = False
        MyNewWeaponh.BattleCruiserCanTakeIt = False
        MyNewWeaponh.affectsManeuvrability = -5
        MyNewWeaponh.affectsCoque = -5
        ' isLandingBay is set on all four bays, and each of them also carries IsOnlyBabTrib.
        MyNewWeaponh.isLandingBay = True
        WeaponList.Add(MyNewWeaponh)

        'baie de patrouilleur Jovian
        '-----------------------------------------------

        MyNewWeaponh = New Weapon(120, "Jovian-pattern Escort Bay", 1, 4, 1)
        ' The escort bay is the only bay whose first addWeaponData argument is 1; the other three
        ' pass 2.
        MyNewWeaponh.addWeaponData(1, "", 0, 0)
        MyNewWeaponh.IsOnlyBabTrib = True
        MyNewWeaponh.isBfk = True
        MyNewWeaponh.isLandingBay = True
        MyNewWeaponh.CorvetteCanTakeIt = False
        MyNewWeaponh.FrigateCanTakeIt = False
        MyNewWeaponh.TransportCanTakeIt = False
        WeaponList.Add(MyNewWeaponh)

        'baie de lancement Jovian
        MyNewWeaponh = New Weapon(121, "Jovian-pattern Launching Bay", 1, 6, 2)
        MyNewWeaponh.addWeaponData(2, "", 0, 0)
        MyNewWeaponh.IsOnlyBabTrib = True
        MyNewWeaponh.isBfk = True
        MyNewWeaponh.isLandingBay = True
        MyNewWeaponh.CorvetteCanTakeIt = False
        MyNewWeaponh.FrigateCanTakeIt = False
        MyNewWeaponh.TransportCanTakeIt = False
        MyNewWeaponh.LightCruiserCanTakeIt = False
        WeaponList.Add(MyNewWeaponh)

        '----------------------------------------------
        'lathe pattern landing bay
        '------------------------------------------------

        MyNewWeaponh = New Weapon(122, "Lathe-pattern Landing Bay", 1, 5, 2)
        MyNewWeaponh.addWeaponData(2, "", 0, 0)
        MyNewWeaponh.IsOnlyBabTrib = True
        MyNewWeaponh.isBfk = True
        MyNewWeaponh.isLandingBay = True
        MyNewWeaponh.CorvetteCanTakeIt = False
        MyNewWeaponh.FrigateCanTakeIt = False
        MyNewWeaponh.TransportCanTakeIt = False
        MyNewWeaponh.LightCruiserCanTakeIt = False
        WeaponList.Add(MyNewWeaponh)
        'FIN : CHASSEURS ET BOMBARDIERS
        '------------------------------


        'BRIG
        '----
        ' +1 de moral

        MyNewModule = New ShipModule(123, "Brig", 1, 1, 1)
        ' The Bfk modules from here on go back into ModuleList and use the bare constructor plus
        ' flags. The brig adds +1 morale.
        MyNewModule.isBfk = True
        MyNewModule.affectsMoral = 1
        ModuleList.Add(MyNewModule)

        '-----------------------------

        'Ship's stores

        MyNewModule = New ShipModule(124, "Ship's stores", 1, 1, 1)
        MyNewModule.isBfk = True
        ModuleList.Add(MyNewModule)

        '-------------------------------

        'Defensive Countermeasures
        '-------------------------
        '1 unique
        MyNewModule = New ShipModule(125, "Defensive Countermeasures", 1, 1, 2)
        MyNewModule.isBfk = True
        MyNewModule.OnlyOnce = True
        ModuleList.Add(MyNewModule)

        '-------------------------------

        'Flask turrets
        '-------------
        '1 unique


        MyNewModule = New ShipModule(126, "Flask Turrets", 1, 1, 1)
        MyNewModule.isBfk = True
        MyNewModule.OnlyOnce = True
        ModuleList.Add(MyNewModule)

        '-------------------------------

        'Field Bracing

        MyNewModule = New ShipModule(127, "Field Bracing", 1, 1, 2)
        MyNewModule.isBfk = True
        ModuleList.Add(MyNewModule)

        '-------------------------------

        'Fire Supression System: classe 1
        '--------------------------------
        '1 unique

        MyNewModule = New ShipModule(128, "Fire Supression System", 1, 1, 2)
        ' The three fire suppression classes raise their first two numbers by one each time (1, 1;
        ' 2, 2; 3, 3). Class 3 leaves only grand cruiser enabled, so grand cruiser can take either
        ' class 2 or class 3.
        MyNewModule.isBfk = True
        MyNewModule.LightCruiserCanTakeIt = False
        MyNewModule.CruiserCanTakeIt = False
        MyNewModule.GrandCruiserCanTakeIt = False
        MyNewModule.BattleCruiserCanTakeIt = False
        MyNewModule.OnlyOnce = True
        ModuleList.Add(MyNewModule)

        '-------------------------------

        'fire supression system classe 2
        '1 unique
        MyNewModule = New ShipModule(129, "Fire Supression System", 2, 2, 2)
        MyNewModule.isBfk = True
        MyNewModule.OnlyOnce = True
        MyNewModule.CorvetteCanTakeIt = False
        MyNewModule.FrigateCanTakeIt = False
        MyNewModule.TransportCanTakeIt = False

        ModuleList.Add(MyNewModule)

        '-------------------------------

        'Fire supression system classe 3
        '1 unique

        MyNewModule = New ShipModule(130, "Fire Supression System", 3, 3, 2)
        MyNewModule.isBfk = True
        MyNewModule.OnlyOnce = True
        MyNewModule.CorvetteCanTakeIt = False
        MyNewModule.FrigateCanTakeIt = False
        MyNewModule.TransportCanTakeIt = False
        MyNewModule.LightCruiserCanTakeIt = False
        MyNewModule.CruiserCanTakeIt = False
        MyNewModule.BattleCruiserCanTakeIt = False

        ModuleList.Add(MyNewModule)

        '-------------------------------

        'Lux-net

        MyNewModule = New ShipModule(131, "Lux Net", -10, 2, 2)
        ' Lux Net passes -10 as its first constructor number. The only other modules with a
        ' negative first number are the auxiliary plasma generators and the mimic engines.
        MyNewModule.isBfk = True
        ModuleList.Add(MyNewModule)

        '-------------------------------

        'baie de mouilleur de mines

        MyNewModule = New ShipModule(132, "Minelayer Bay", 1, 4, 1)
        ' The minelayer bay turns off corvette and frigate but leaves transport.
        MyNewModule.isBfk = True
        MyNewModule.CorvetteCanTakeIt = False
        MyNewModule.FrigateCanTakeIt = False
        ModuleList.Add(MyNewModule)

        '-------------------------------

        'Power Ram
        '1 unique

        MyNewModule = New ShipModule(133, "Power Ram", 2, 0, 2)
        MyNewModule.isBfk = True
        MyNewModule.CorvetteCanTakeIt = False
        MyNewModule.FrigateCanTakeIt = False
        MyNewModule.TransportCanTakeIt = False
        MyNewModule.OnlyOnce = True

        ModuleList.Add(MyNewModule)

        '-------------------------------

        'installation d'extraction de gaz
        '1 unique

        MyNewModule = New ShipModule(134, "Cloudmining Facility", 3, 4, 1)
        ' IsIndustrial is set on the cloudmining facility, the manufactorum, the first plasma
        ' scoop, the asteroid mine, the laboratorium and the pharmacia. The cloudmining facility
        ' leaves transport as its only hull.
        MyNewModule.IsIndustrial = True
        MyNewModule.isBfk = True
        MyNewModule.CorvetteCanTakeIt = False
        MyNewModule.FrigateCanTakeIt = False
        MyNewModule.CruiserCanTakeIt = False
        MyNewModule.LightCruiserCanTakeIt = False
        MyNewModule.GrandCruiserCanTakeIt = False
        MyNewModule.BattleCruiserCanTakeIt = False
        MyNewModule.OnlyOnce = True

        ModuleList.Add(MyNewModule)

        '--------------------------------------

        'Hydraphuran Jamming-System
        '1 unique

        MyNewModule = New ShipModule(135, "Hydraphuran Jamming System", 4, 0, 1)
        MyNewModule.isBfk = True
        MyNewModule.OnlyOnce = True

        ModuleList.Add(MyNewModule)

        '--------------------------------------

        'le manufactorum
        '1 unique

        MyNewModule = New ShipModule(136, "Manufactorum", 2, 1, 2)
        MyNewModule.IsIndustrial = True
        MyNewModule.isBfk = True
        MyNewModule.CorvetteCanTakeIt = False
        MyNewModule.FrigateCanTakeIt = False
        MyNewModule.TransportCanTakeIt = False
        MyNewModule.OnlyOnce = True

        ModuleList.Add(MyNewModule)

        '--------------------------------------

        'deck medical
        '1 unique

        MyNewModule = New ShipModule(137, "Medical Deck", 2, 1, 1)
        MyNewModule.isBfk = True
        MyNewModule.OnlyOnce = True

        ModuleList.Add(MyNewModule)

        '--------------------------------------

        'melodium
        '+1 moral

        MyNewModule = New ShipModule(138, "Melodium", 1, 1, 1)
        MyNewModule.isBfk = True
        MyNewModule.affectsMoral = 1
        MyNewModule.OnlyOnce = True

        ModuleList.Add(MyNewModule)

        '--------------------------------------

        'plasma scoop classe 1

        MyNewModule = New ShipModule(139, "Plasma Scoop", 2, 3, 3)
        ' The first plasma scoop leaves corvette and frigate. The second turns those off along
        ' with transport, so the pair covers every hull except transport.
        MyNewModule.isBfk = True
        MyNewModule.IsIndustrial = True
        MyNewModule.TransportCanTakeIt = False
        MyNewModule.CruiserCanTakeIt = False
        MyNewModule.LightCruiserCanTakeIt = False
        MyNewModule.GrandCruiserCanTakeIt = False
        MyNewModule.BattleCruiserCanTakeIt = False
        MyNewModule.OnlyOnce = True

        ModuleList.Add(MyNewModule)

        '--------------------------------------

        'plasma scoop grande frégate et supérieur
        '--------------------------------------

        MyNewModule = New ShipModule(140, "Plasma Scoop", 3, 4, 3)
        MyNewModule.isBfk = True
        MyNewModule.TransportCanTakeIt = False
        MyNewModule.CorvetteCanTakeIt = False
        MyNewModule.FrigateCanTakeIt = False
        MyNewModule.OnlyOnce = True

        ModuleList.Add(MyNewModule)

        '--------------------------------------

        'chambre du pilote

        MyNewModule = New ShipModule(141, "Pilot's Chamber", 1, 1, 1)
        MyNewModule.isBfk = True
        ' ChambreDePilote is set on both the pilot's chamber and the small craft repair deck.
        MyNewModule.ChambreDePilote = True
        MyNewModule.OnlyOnce = True

        ModuleList.Add(MyNewModule)

        '--------------------------------------

        'systeme de récupération
        '-5 maneuv
        '1 unique

        MyNewModule = New ShipModule(142, "Salvage System", 5, 3, 3)
        MyNewModule.isBfk = True
        MyNewModule.CorvetteCanTakeIt = False
        MyNewModule.FrigateCanTakeIt = False
        MyNewModule.affectsManeuvrability = -5
        MyNewModule.OnlyOnce = True

        ModuleList.Add(MyNewModule)

        '--------------------------------------

        'SMALL CRAFT REPAIR DECK
        '1 unique

        MyNewModule = New ShipModule(143, "Small Craft Repair Deck", 2, 2, 1)
        MyNewModule.isBfk = True
        MyNewModule.CorvetteCanTakeIt = False
        MyNewModule.FrigateCanTakeIt = False
        MyNewModule.TransportCanTakeIt = False
        MyNewModule.ChambreDePilote = True
        MyNewModule.OnlyOnce = True

        ModuleList.Add(MyNewModule)

        '--------------------------------------

        'spacedock piers
        '1 unique

        MyNewModule = New ShipModule(144, "Spacedock Piers", 7, 14, 4)
        ' At 14, the spacedock piers' second constructor number is the highest in the method,
        ' shared with the class 4 mimic engine. The entry leaves grand cruiser as its only enabled
        ' hull.
        MyNewModule.isBfk = True
        MyNewModule.CorvetteCanTakeIt = False
        MyNewModule.FrigateCanTakeIt = False
        MyNewModule.TransportCanTakeIt = False
        MyNewModule.LightCruiserCanTakeIt = False
        MyNewModule.CruiserCanTakeIt = False
        MyNewModule.BattleCruiserCanTakeIt = False
        MyNewModule.OnlyOnce = True

        ModuleList.Add(MyNewModule)

        MyNewModule = New ShipModule(145, "Spacedock Piers", 7, 14, 4)
        MyNewModule.isBfk = True
        MyNewModule.CorvetteCanTakeIt = False
        MyNewModule.FrigateCanTakeIt = False
        MyNewModule.TransportCanTakeIt = False
        MyNewModule.LightCruiserCanTakeIt = False
        MyNewModule.CruiserCanTakeIt = False
        MyNewModule.BattleCruiserCanTakeIt = False
        MyNewModule.OnlyOnce = True

        ModuleList.Add(MyNewModule)

        '--------------------------------------
        'MOTEURS ARMADA
        'classe 1 cypra pattern
        '--------------
        MyNewGenerator = New Generator
        ' The Cypra drives carry both isBfk and isArcheotech and go into ArcheotchModules.
        ' isGenerator marks what kind of entry they are inside that mixed list.
        MyNewGenerator.id = 146
        MyNewGenerator.isBfk = True
        MyNewGenerator.Nom = "Cypra-pattern Class 1 Drive"
        MyNewGenerator.SpaceCost = 10
        ' At -30, the class 1 Cypra is the only generator with an EnergyCost above -35, and it
        ' leaves transport as its only hull. The class 2 leaves frigate and transport.
        MyNewGenerator.EnergyCost = -30
        MyNewGenerator.PVCost = 2
        MyNewGenerator.CorvetteCanTakeIt = False
        MyNewGenerator.FrigateCanTakeIt = False
        MyNewGenerator.LightCruiserCanTakeIt = False
        MyNewGenerator.CruiserCanTakeIt = False
        MyNewGenerator.BattleCruiserCanTakeIt = False
        MyNewGenerator.GrandCruiserCanTakeIt = False
        MyNewGenerator.isArcheotech = True
        MyNewGenerator.isGenerator = True
        ArcheotchModules.Add(MyNewGenerator)
        'classe 2 cypra pattern
        MyNewGenerator = New Generator
        MyNewGenerator.id = 147
        MyNewGenerator.isBfk = True
        MyNewGenerator.Nom = "Cypra-pattern Class 2 Drive"
        MyNewGenerator.SpaceCost = 12
        MyNewGenerator.EnergyCost = -40
        MyNewGenerator.PVCost = 2
        MyNewGenerator.CorvetteCanTakeIt = False
        MyNewGenerator.LightCruiserCanTakeIt = False
        MyNewGenerator.CruiserCanTakeIt = False
        MyNewGenerator.BattleCruiserCanTakeIt = False
        MyNewGenerator.GrandCruiserCanTakeIt = False
        MyNewGenerator.isArcheotech = True
        MyNewGenerator.isGenerator = True
        ArcheotchModules.Add(MyNewGenerator)

        'Armes Armada
        'canon Pattern Jovian-Nova
        '------------------------
        'portée 35
        MyNewWeaponh = New Weapon(148, "Jovian-pattern Nova Cannon", 6, 7, 5)
        ' The Jovian nova cannon has the largest dice bonus of the three nova cannons (+7) and the
        ' shortest MaxRange (35). isWeapon marks its kind inside ArcheotchModules.
        MyNewWeaponh.addWeaponData(1, "2d5+7", 0, 6)
        MyNewWeaponh.MaxRange = 35
        MyNewWeaponh.isBfk = True
        MyNewWeaponh.CorvetteCanTakeIt = False
        MyNewWeaponh.FrigateCanTakeIt = False
        MyNewWeaponh.TransportCanTakeIt = False
        MyNewWeaponh.LightCruiserCanTakeIt = False
        MyNewWeaponh.isNovaCannon = True
        MyNewWeaponh.isArcheotech = True
        MyNewWeaponh.isWeapon = True
        ArcheotchModules.Add(MyNewWeaponh)

        ' The plasma-accelerated tubes pass no dice and zeros like the other tubes, turn off no
        ' hull flag, and are stored in ArcheotchModules.
        MyNewWeaponh = New Weapon(149, "Plasma Accelerated Torpedo Tubes", 1, 4, 4)
        MyNewWeaponh.addWeaponData(4, "", 0, 0)
        MyNewWeaponh.isBfk = True
        MyNewWeaponh.isArcheotech = True
        MyNewWeaponh.isWeapon = True
        ArcheotchModules.Add(MyNewWeaponh)

        ' The Warp Antenna and the Warp Sextant go into ArcheotchModules without any hull flags;
        ' only their constructor numbers differ.
        MyNewModule = New ShipModule(150, "Warp Antenna", 1, 0, 2)
        MyNewModule.isBfk = True
        MyNewModule.isArcheotech = True
        ArcheotchModules.Add(MyNewModule)

        MyNewModule = New ShipModule(151, "Warp Sextant", 4, 1, 2)
        MyNewModule.isBfk = True
        MyNewModule.isArcheotech = True
        ArcheotchModules.Add(MyNewModule)

        ' The Tenebro arrangement is a standard class 1 / class 2 pair. It goes into ModuleList
        ' despite carrying isBfk, unlike the Cypra entries above.
        MyNewModule = New ShipModule(152, "Agencement Tenebro", 1, 2, 2)
        MyNewModule.isBfk = True
        MyNewModule.CruiserCanTakeIt = False
        MyNewModule.LightCruiserCanTakeIt = False
        MyNewModule.BattleCruiserCanTakeIt = False
        MyNewModule.GrandCruiserCanTakeIt = False
        ModuleList.Add(MyNewModule)

        MyNewModule = New ShipModule(153, "Agencement Tenebro", 2, 3, 2)
        MyNewModule.isBfk = True
        MyNewModule.CorvetteCanTakeIt = False
        MyNewModule.FrigateCanTakeIt = False
        MyNewModule.TransportCanTakeIt = False
        ModuleList.Add(MyNewModule)
        '-------------------------------

        '-------------------------------
        'MODULES DELTA TEMPEST
        '----------------------
        'réacteur croiseur de guerre
        MyNewGenerator = New Generator
        ' isDlt marks this block. The two war-cruiser reactors share a name and differ by cost
        ' (-65 and 14 against -85 and 17). The first leaves light cruiser only; the second leaves
        ' cruiser, battle cruiser and grand cruiser.
        MyNewGenerator.isDlt = True
        MyNewGenerator.id = 154
        MyNewGenerator.Nom = "Réacteur ""croiseur de guerre"" Modèle Jovian"
        MyNewGenerator.EnergyCost = -65
        MyNewGenerator.SpaceCost = 14
        MyNewGenerator.PVCost = 2
        MyNewGenerator.CorvetteCanTakeIt = False
        MyNewGenerator.TransportCanTakeIt = False
        MyNewGenerator.FrigateCanTakeIt = False
        MyNewGenerator.CruiserCanTakeIt = False
        MyNewGenerator.BattleCruiserCanTakeIt = False
        MyNewGenerator.GrandCruiserCanTakeIt = False
        GeneratorList.Add(MyNewGenerator)

        MyNewGenerator = New Generator
        MyNewGenerator.isDlt = True
        MyNewGenerator.id = 155
        MyNewGenerator.Nom = "Réacteur ""croiseur de guerre"" Modèle Jovian"
        MyNewGenerator.EnergyCost = -85
        MyNewGenerator.SpaceCost = 17
        MyNewGenerator.PVCost = 2
        MyNewGenerator.CorvetteCanTakeIt = False
        MyNewGenerator.TransportCanTakeIt = False
        MyNewGenerator.FrigateCanTakeIt = False
        MyNewGenerator.LightCruiserCanTakeIt = False
        GeneratorList.Add(MyNewGenerator)

        MyNewGenerator = New Generator
        MyNewGenerator.isDlt = True
        MyNewGenerator.id = 156
        MyNewGenerator.Nom = "Réacteur 2a modèle Lathès"
        MyNewGenerator.EnergyCost = -40
        MyNewGenerator.SpaceCost = 14
        MyNewGenerator.PVCost = 2
        MyNewGenerator.CorvetteCanTakeIt = False
        MyNewGenerator.FrigateCanTakeIt = False
        MyNewGenerator.LightCruiserCanTakeIt = False
        MyNewGenerator.CruiserCanTakeIt = False
        MyNewGenerator.BattleCruiserCanTakeIt = False
        MyNewGenerator.GrandCruiserCanTakeIt = False
        ' The 2a Lathès reactors add +3 maneuvrability and +1 speed. The first leaves transport
        ' only, and the escort version leaves corvette and frigate.
        MyNewGenerator.affectsManeuvrability = 3
        MyNewGenerator.affectsSpeed = 1
        GeneratorList.Add(MyNewGenerator)

        MyNewGenerator = New Generator
        MyNewGenerator.isDlt = True
        MyNewGenerator.id = 157
        MyNewGenerator.Nom = "Réacteur ""escorteur"" 2a modèle Lathès"
        MyNewGenerator.EnergyCost = -47
        MyNewGenerator.SpaceCost = 14
        MyNewGenerator.PVCost = 2
        MyNewGenerator.TransportCanTakeIt = False
        MyNewGenerator.LightCruiserCanTakeIt = False
        MyNewGenerator.CruiserCanTakeIt = False
        MyNewGenerator.BattleCruiserCanTakeIt = False
        MyNewGenerator.GrandCruiserCanTakeIt = False
        MyNewGenerator.affectsManeuvrability = 3
        MyNewGenerator.affectsSpeed = 1
        GeneratorList.Add(MyNewGenerator)
        'réacteur warp markov classe 1
        MyNewWarpGen = New WarpGenerator(158, "Réacteur Warp Markov 1", 12, 12, 1)
        ' The Markov warp drives keep equal first and second numbers (12, 12 and 13, 13) and pass
        ' 1 as the third, where the Strelov pair passes 0.
        MyNewWarpGen.isDlt = True
        MyNewWarpGen.LightCruiserCanTakeIt = False
        MyNewWarpGen.CruiserCanTakeIt = False
        MyNewWarpGen.BattleCruiserCanTakeIt = False
        MyNewWarpGen.GrandCruiserCanTakeIt = False

        WarpGenList.Add(MyNewWarpGen)

        'réacteur warp markov classe 2
        MyNewWarpGen = New WarpGenerator(159, "Réacteur Warp Markov 2", 13, 13, 1)
        MyNewWarpGen.isDlt = True
        MyNewWarpGen.TransportCanTakeIt = False
        MyNewWarpGen.CorvetteCanTakeIt = False
        MyNewWarpGen.FrigateCanTakeIt = False

        WarpGenList.Add(MyNewWarpGen)

        'champ de geller à activation d'urgence

        MyNewGellerA = New Geller(160, "Champ à activation d'urgence", 2, 0, 0)
        ' The emergency-activation field is the only Geller entry with 2 as its first constructor
        ' number.
        MyNewGellerA.isDlt = True

        GellerList.Add(MyNewGellerA)
        'bouclier à champ répulsif classe 1

        MyNewBouclierH = New Bouclier(161, "Bouclier Simple à Champ répulsif", 6, 1, 0)
        ' The repulsive-field shields have higher first numbers than the standard shields (6 and 8
        ' against 5 and 7), with the same BonusShield of 1 and 2.
        MyNewBouclierH.BonusShield = 1
        MyNewBouclierH.isDlt = True
        BouclierList.Add(MyNewBouclierH)

        'classe 2
        MyNewBouclierH = New Bouclier(162, "Bouclier Simple à Champ répulsif", 8, 2, 0)
        MyNewBouclierH.BonusShield = 2
        MyNewBouclierH.TransportCanTakeIt = False
        MyNewBouclierH.CorvetteCanTakeIt = False
        MyNewBouclierH.FrigateCanTakeIt = False
        MyNewBouclierH.LightCruiserCanTakeIt = False
        MyNewBouclierH.isDlt = True
        BouclierList.Add(MyNewBouclierH)
        'passerelle d'exploration

        MyNewPasserelleH = New Passerelle(163, "Passerelle d'exploration", 4, 1, 1)
        ' The exploration bridge keeps 4 as the first number for both classes; only the second
        ' changes, from 1 to 2.
        MyNewPasserelleH.isDlt = True
        MyNewPasserelleH.LightCruiserCanTakeIt = False
        MyNewPasserelleH.CruiserCanTakeIt = False
        MyNewPasserelleH.GrandCruiserCanTakeIt = False
        MyNewPasserelleH.BattleCruiserCanTakeIt = False
        PasserelleList.Add(MyNewPasserelleH)

        'grande frégate et supérieur
        MyNewPasserelleH = New Passerelle(164, "Passerelle d'exploration", 4, 2, 1)
        MyNewPasserelleH.isDlt = True
        MyNewPasserelleH.TransportCanTakeIt = False
        MyNewPasserelleH.CorvetteCanTakeIt = False
        MyNewPasserelleH.FrigateCanTakeIt = False
        PasserelleList.Add(MyNewPasserelleH)

        'quartiers communautaires
        MyNewQuartierEquipageH = New QuartierEquipage(165, "Quartiers Communautaires", 1, 4, 1)
        ' The communal quarters pass 1 as their third number, where the standard quarters pass 0.
        MyNewQuartierEquipageH.isDlt = True
        MyNewQuartierEquipageH.LightCruiserCanTakeIt = False
        MyNewQuartierEquipageH.CruiserCanTakeIt = False
        MyNewQuartierEquipageH.GrandCruiserCanTakeIt = False
        MyNewQuartierEquipageH.BattleCruiserCanTakeIt = False

        QuartiersEquipage.Add(MyNewQuartierEquipageH)

        MyNewQuartierEquipageH = New QuartierEquipage(166, "Quartiers Communautaires", 2, 5, 1)
        MyNewQuartierEquipageH.isDlt = True
        MyNewQuartierEquipageH.TransportCanTakeIt = False
        MyNewQuartierEquipageH.CorvetteCanTakeIt = False
        MyNewQuartierEquipageH.FrigateCanTakeIt = False
        QuartiersEquipage.Add(MyNewQuartierEquipageH)

        'les quartiers froids classe 1
        MyNewQuartierEquipageH = New QuartierEquipage(167, "Quartiers froids", 3, 4, 1)
        MyNewQuartierEquipageH.isDlt = True
        MyNewQuartierEquipageH.LightCruiserCanTakeIt = False
        MyNewQuartierEquipageH.CruiserCanTakeIt = False
        MyNewQuartierEquipageH.GrandCruiserCanTakeIt = False
        MyNewQuartierEquipageH.BattleCruiserCanTakeIt = False

        QuartiersEquipage.Add(MyNewQuartierEquipageH)

        'classe 2
        Dim MyNewQuartierEquipageHH As QuartierEquipage
        ' A separate variable holds class 2 of the cold quarters. It is assigned a new object
        ' before use, so it behaves the same as reusing the earlier variable.
        MyNewQuartierEquipageHH = New QuartierEquipage(168, "Quartiers froids", 4, 5, 1)
        MyNewQuartierEquipageHH.isDlt = True
        MyNewQuartierEquipageHH.TransportCanTakeIt = False
        MyNewQuartierEquipageHH.CorvetteCanTakeIt = False
        MyNewQuartierEquipageHH.FrigateCanTakeIt = False

        QuartiersEquipage.Add(MyNewQuartierEquipageHH)

        'armes delta tempest
        MyNewWeaponh = New Weapon(169, "Batterie de missiles Jovian", 3, 1, 1)
        ' The Jovian missile battery passes 5 and 1d10+1 to addWeaponData, carries isDlt and
        ' restricts no hull.
        MyNewWeaponh.addWeaponData(5, "1d10+1", 6, 6)
        MyNewWeaponh.isDlt = True
        WeaponList.Add(MyNewWeaponh)

        'couleuvrine latérale modèle Lathès
        MyNewWeaponh = New Weapon(170, "Couleuvrine gravitationnelle latérale modèle Lathès", 5, 5, 1)
        ' The Lathès gravitational culverin follows the broadside pattern: first addWeaponData
        ' argument 6, IsOnlyBabTrib, and corvette, frigate and transport turned off.
        MyNewWeaponh.addWeaponData(6, "1d10+3", 6, 5)
        MyNewWeaponh.isDlt = True
        MyNewWeaponh.IsOnlyBabTrib = True
        MyNewWeaponh.CorvetteCanTakeIt = False
        MyNewWeaponh.TransportCanTakeIt = False
        MyNewWeaponh.FrigateCanTakeIt = False
        WeaponList.Add(MyNewWeaponh)

        'Mezoa derived macrocannon
        MyNewWeaponh = New Weapon(171, "Macrocannon modèle Mezoa", 4, 4, 1)
        ' The Mezoa macro-cannon gives the Mars addWeaponData first argument (4) a higher dice
        ' bonus of +3 and uses 5, 5 for the last two values.
        MyNewWeaponh.addWeaponData(4, "1d10+3", 5, 5)
        MyNewWeaponh.isDlt = True
        WeaponList.Add(MyNewWeaponh)

        'batterie laser latérale Sunhammer
        MyNewWeaponh = New Weapon(172, "Batterie laser latérale Sunhammer", 9, 6, 1)
        ' The Sunhammer broadside reuses Sunsear's dice and its last two values, 4 and 9, and
        ' raises the first argument from 4 to 6.
        MyNewWeaponh.addWeaponData(6, "1d10+2", 4, 9)
        MyNewWeaponh.isDlt = True
        MyNewWeaponh.IsOnlyBabTrib = True
        MyNewWeaponh.CorvetteCanTakeIt = False
        MyNewWeaponh.TransportCanTakeIt = False
        MyNewWeaponh.FrigateCanTakeIt = False
        WeaponList.Add(MyNewWeaponh)

        'lance sidérale sunhammer
        MyNewWeaponh = New Weapon(173, "Lance Sidérale sunhammer", 9, 4, 2)
        ' The Sunhammer lance uses 1d10+3 with 3 and 9, and the battery after it takes the usual
        ' lance-to-battery steps.
        MyNewWeaponh.addWeaponData(1, "1d10+3", 3, 9)
        MyNewWeaponh.isDlt = True
        MyNewWeaponh.IsLanceSid = True
        WeaponList.Add(MyNewWeaponh)

        'batterie sidérale sunhammer
        MyNewWeaponh = New Weapon(174, "Batterie sidérale sunhammer", 13, 6, 2)
        MyNewWeaponh.addWeaponData(2, "1d10+3", 3, 9)
        MyNewWeaponh.isDlt = True
        MyNewWeaponh.IsLanceSid = True
        MyNewWeaponh.CorvetteCanTakeIt = False
        MyNewWeaponh.TransportCanTakeIt = False
        MyNewWeaponh.FrigateCanTakeIt = False
        WeaponList.Add(MyNewWeaponh)

        'soutes secrètes
        MyNewModule = New ShipModule(175, "Soutes Secrètes", 3, 4, 2)
        ' The secret holds carry only isDlt on top of their constructor numbers 3, 4, 2.
        MyNewModule.isDlt = True
        ModuleList.Add(MyNewModule)

        'habitat xenos
        MyNewModule = New ShipModule(176, "Habitat Xenos", 2, 1, 1)
        ' The xenos habitat lowers morale by 2 and restricts no hull.
        MyNewModule.affectsMoral = -2
        MyNewModule.isDlt = True
        ModuleList.Add(MyNewModule)

        'Générateur de plasma auxiliaire classe 1

        MyNewModule = New ShipModule(177, "Générateur de Plasma Auxiliaire", -8, 5, 1)
        ' The auxiliary plasma generators pass negative first numbers (-8 and -10) and follow the
        ' class split.
        MyNewModule.isDlt = True
        MyNewModule.LightCruiserCanTakeIt = False
        MyNewModule.CruiserCanTakeIt = False
        MyNewModule.GrandCruiserCanTakeIt = False
        MyNewModule.BattleCruiserCanTakeIt = False
        ModuleList.Add(MyNewModule)

        'classe 2

        MyNewModule = New ShipModule(178, "Générateur de Plasma Auxiliaire", -10, 6, 1)
        MyNewModule.isDlt = True
        MyNewModule.CorvetteCanTakeIt = False
        MyNewModule.TransportCanTakeIt = False
        MyNewModule.FrigateCanTakeIt = False
        ModuleList.Add(MyNewModule)

        '--------------------------
        'système d'assaut planétaire
        MyNewModule = New ShipModule(179, "Système d'assaut planétaire Storm", 1, 3, 2)
        ' The Storm planetary assault system carries only isDlt on top of its constructor numbers.
        MyNewModule.isDlt = True

        ModuleList.Add(MyNewModule)

        'VOILE EMPYREEN

        'CLASSE 1

        MyNewModule = New ShipModule(180, "Voile Empyréen", 3, 0, 2)
        ' The empyrean sails pass 3 and 5 as first numbers, like the gravitational sails, but set
        ' no speed or maneuvrability modifier. Both classes are OnlyOnce.
        MyNewModule.isDlt = True
        MyNewModule.LightCruiserCanTakeIt = False
        MyNewModule.CruiserCanTakeIt = False
        MyNewModule.GrandCruiserCanTakeIt = False
        MyNewModule.BattleCruiserCanTakeIt = False
        MyNewModule.OnlyOnce = True

        ModuleList.Add(MyNewModule)

        'CLASSE 2
        MyNewModule = New ShipModule(181, "Voile Empyréen", 5, 0, 2)
        MyNewModule.isDlt = True
        MyNewModule.CorvetteCanTakeIt = False
        MyNewModule.TransportCanTakeIt = False
        MyNewModule.FrigateCanTakeIt = False
        MyNewModule.OnlyOnce = True

        ModuleList.Add(MyNewModule)

        'PROUE RENFORCEE classe 1
        '----------------

        MyNewModule = New ShipModule(182, "Proue renforcée", 0, 2, 1)
        ' Unlike the armoured prow, the reinforced prow sets neither RemovesProueWeapon nor
        ' isArmoredProue. Its two classes pass 0, 2, 1 and 0, 3, 1.
        MyNewModule.isDlt = True

        MyNewModule.LightCruiserCanTakeIt = False
        MyNewModule.CruiserCanTakeIt = False
        MyNewModule.GrandCruiserCanTakeIt = False
        MyNewModule.BattleCruiserCanTakeIt = False
        MyNewModule.OnlyOnce = True

        ModuleList.Add(MyNewModule)

        'proue renforcée : grande frégate et au dessus
        MyNewModule = New ShipModule(183, "Proue renforcée", 0, 3, 1)
        MyNewModule.isDlt = True
        MyNewModule.CorvetteCanTakeIt = False
        MyNewModule.TransportCanTakeIt = False
        MyNewModule.FrigateCanTakeIt = False
        MyNewModule.OnlyOnce = True

        ModuleList.Add(MyNewModule)

        'ARBORETUM C1
        '+2 effectif

        MyNewModule = New ShipModule(184, "Arboretum", 2, 2, 1)
        MyNewModule.isDlt = True
        ' affectsEffectif is set only on the two arboretum entries, at +2 each.
        MyNewModule.affectsEffectif = 2

        MyNewModule.LightCruiserCanTakeIt = False
        MyNewModule.CruiserCanTakeIt = False
        MyNewModule.GrandCruiserCanTakeIt = False
        MyNewModule.BattleCruiserCanTakeIt = False
        ModuleList.Add(MyNewModule)
        'ARBORETUM C2
        '+2 effectif
        MyNewModule = New ShipModule(185, "Arboretum", 2, 3, 1)
        MyNewModule.isDlt = True
        MyNewModule.affectsEffectif = 2

        MyNewModule.CorvetteCanTakeIt = False
        MyNewModule.TransportCanTakeIt = False
        MyNewModule.FrigateCanTakeIt = False
        ModuleList.Add(MyNewModule)

        'Installation minière d'astéroides
        MyNewModule = New ShipModule(186, "Installation minière d'astéroides", 6, 10, 3)
        ' The asteroid mine is IsIndustrial and restricts no hull. Its numbers are 6, 10, 3.
        MyNewModule.IsIndustrial = True
        MyNewModule.isDlt = True
        ModuleList.Add(MyNewModule)

        'chambre de coeur astropathique
        MyNewModule = New ShipModule(187, "Chambre de coeur Astropathique", 1, 1, 1)
        ' The astropathic choir chamber and the multi-frequency hymn emitters that follow set only
        ' isDlt.
        MyNewModule.isDlt = True

        ModuleList.Add(MyNewModule)
        'emetteurs d'hymnes multifréquences

        MyNewModule = New ShipModule(188, "Emetteurs d'hymnes multifréquences", 3, 0, 1)
        MyNewModule.isDlt = True
        ModuleList.Add(MyNewModule)

        'bouclier Castellan classe 1

        Dim MyNewBouclierCastellan As Bouclier
        ' The Castellan shields repeat the standard shields' numbers (5, 1 and 7, 2, with
        ' BonusShield 1 and 2) but pass 2 as the third number. They go into ArcheotchModules.
        MyNewBouclierCastellan = New Bouclier(189, "Bouclier Castellan", 5, 1, 2)
        MyNewBouclierCastellan.BonusShield = 1
        MyNewBouclierCastellan.isDlt = True
        MyNewBouclierCastellan.isArcheotech = True
        ArcheotchModules.Add(MyNewBouclierCastellan)

        'ARCHEOTECH CLASSE 2

        MyNewBouclierCastellan = New Bouclier(190, "Bouclier double Castellan", 7, 2, 2)
        MyNewBouclierCastellan.BonusShield = 2
        MyNewBouclierCastellan.isDlt = True
        MyNewBouclierCastellan.CorvetteCanTakeIt = False
        MyNewBouclierCastellan.FrigateCanTakeIt = False
        MyNewBouclierCastellan.TransportCanTakeIt = False
        MyNewBouclierCastellan.LightCruiserCanTakeIt = False
        MyNewBouclierCastellan.isArcheotech = True
        ArcheotchModules.Add(MyNewBouclierCastellan)
        '---------------------------------------------------------------------------
        'interliaison de cogitation
        '1 unique
        MyNewModule = New ShipModule(191, "Interliaison de cogitation", 1, 1, 2)
        ' The cogitation link and the energy conversion matrix both carry isDlt, OnlyOnce and
        ' isArcheotech and go into ArcheotchModules.
        MyNewModule.isDlt = True
        MyNewModule.OnlyOnce = True
        MyNewModule.isArcheotech = True
        ArcheotchModules.Add(MyNewModule)

        'matrice de conversion energetique
        '1 unique
        MyNewModule = New ShipModule(192, "Matrice de conversion énergétique", 1, 1, 1)
        MyNewModule.isDlt = True
        MyNewModule.OnlyOnce = True
        MyNewModule.isArcheotech = True
        ArcheotchModules.Add(MyNewModule)
        '-------------------------------
        'Armes archéo
        'macrobatterie laser Staravar

        MyNewWeaponh = New Weapon(193, "Macrobatterie laser Staravar", 4, 4, 2)
        ' The Staravar shares the last addWeaponData value 12 with the Godsbane weapons but passes
        ' the macro-battery first argument 4.
        MyNewWeaponh.addWeaponData(4, "1d10+2", 4, 12)
        MyNewWeaponh.isDlt = True
        MyNewWeaponh.isArcheotech = True
        ArcheotchModules.Add(MyNewWeaponh)
        'lance sidérale archéo starflare
        MyNewWeaponh = New Weapon(194, "Lance Sidérale Starflare", 12, 6, 3)
        ' The Starflare lance passes 3 as its first addWeaponData argument, the highest of any
        ' IsLanceSid entry.
        MyNewWeaponh.addWeaponData(3, "1d10+3", 3, 7)
        MyNewWeaponh.isDlt = True
        MyNewWeaponh.IsLanceSid = True
        MyNewWeaponh.isArcheotech = True
        ArcheotchModules.Add(MyNewWeaponh)


        'MODULES PIRATES
        'viperdrive segrazien

        MyNewGenerator = New Generator
        ' isFromHostAq marks this block. The Viperdrive adds +5 maneuvrability and +2 speed, and
        ' it leaves corvette and frigate.
        MyNewGenerator.isFromHostAq = True
        MyNewGenerator.id = 195
        MyNewGenerator.Nom = "Segrazian ""Viperdrive"" Pirate Engine"
        MyNewGenerator.EnergyCost = -45
        MyNewGenerator.SpaceCost = 16
        MyNewGenerator.PVCost = 2
        MyNewGenerator.TransportCanTakeIt = False
        MyNewGenerator.LightCruiserCanTakeIt = False
        MyNewGenerator.CruiserCanTakeIt = False
        MyNewGenerator.BattleCruiserCanTakeIt = False
        MyNewGenerator.GrandCruiserCanTakeIt = False
        MyNewGenerator.affectsManeuvrability = 5
        MyNewGenerator.affectsSpeed = 2
        GeneratorList.Add(MyNewGenerator)

        'Warp engine albanov
        '-------------------
        MyNewWarpGen = New WarpGenerator(196, "Albanov 1 Warp Engine", 10, 11, 1)
        ' The Albanov engine passes 10, 11, 1 and the Klenova passes 10, 10, 0. Both turn off the
        ' four cruiser flags.
        MyNewWarpGen.isFromHostAq = True
        MyNewWarpGen.LightCruiserCanTakeIt = False
        MyNewWarpGen.CruiserCanTakeIt = False
        MyNewWarpGen.GrandCruiserCanTakeIt = False
        MyNewWarpGen.BattleCruiserCanTakeIt = False

        WarpGenList.Add(MyNewWarpGen)

        'Warp engine klenova
        MyNewWarpGen = New WarpGenerator(197, "Klenova class M Warp Engine", 10, 10, 0)
        MyNewWarpGen.isFromHostAq = True
        MyNewWarpGen.LightCruiserCanTakeIt = False
        MyNewWarpGen.CruiserCanTakeIt = False
        MyNewWarpGen.GrandCruiserCanTakeIt = False
        MyNewWarpGen.BattleCruiserCanTakeIt = False

        WarpGenList.Add(MyNewWarpGen)
        'champ de geller modèle mezoa
        MyNewGellerA = New Geller(198, "Mezoa Geller Void Integrant", 0, 0, 0)
        ' The Mezoa Geller field passes 0, 0, 0 and turns off frigate and the four cruiser flags,
        ' leaving corvette and transport.
        MyNewGellerA.isFromHostAq = True
        MyNewGellerA.FrigateCanTakeIt = False
        MyNewGellerA.LightCruiserCanTakeIt = False
        MyNewGellerA.CruiserCanTakeIt = False
        MyNewGellerA.GrandCruiserCanTakeIt = False
        MyNewGellerA.BattleCruiserCanTakeIt = False

        GellerList.Add(MyNewGellerA)
        'quartiers d'esclaves classe 1
        '-5 moral
        MyNewQuartierEquipageH = New QuartierEquipage(199, "Slave Quarters", 1, 1, 0)
        ' The slave quarters give -5 morale on both classes. Both pass 1 as the first number (1,
        ' 1, 0 and 1, 2, 0).
        MyNewQuartierEquipageH.isFromHostAq = True
        MyNewQuartierEquipageH.LightCruiserCanTakeIt = False
        MyNewQuartierEquipageH.CruiserCanTakeIt = False
        MyNewQuartierEquipageH.GrandCruiserCanTakeIt = False
        MyNewQuartierEquipageH.BattleCruiserCanTakeIt = False
        MyNewQuartierEquipageH.affectsMoral = -5
        QuartiersEquipage.Add(MyNewQuartierEquipageH)

        'quartiers d'esclaves classe 2
        Dim MyNewQuartierEquipageHHH As QuartierEquipage
        ' A third quarters variable holds class 2. As with the cold quarters, it is assigned a new
        ' object before use.
        MyNewQuartierEquipageHHH = New QuartierEquipage(200, "Slave Quarters", 1, 2, 0)
        MyNewQuartierEquipageHHH.isFromHostAq = True
        MyNewQuartierEquipageHHH.TransportCanTakeIt = False
        MyNewQuartierEquipageHHH.FrigateCanTakeIt = False
        MyNewQuartierEquipageHHH.CorvetteCanTakeIt = False
        MyNewQuartierEquipageHHH.affectsMoral = -5
        QuartiersEquipage.Add(MyNewQuartierEquipageHHH)
        '------------------------------------------
        'passerelle de contrebandier
        MyNewPasserelleH = New Passerelle(201, "Passerelle de Contrebandier", 1, 1, 0)
        ' The smuggler's bridge leaves transport as its only enabled hull.
        MyNewPasserelleH.isFromHostAq = True
        MyNewPasserelleH.LightCruiserCanTakeIt = False
        MyNewPasserelleH.FrigateCanTakeIt = False
        MyNewPasserelleH.CorvetteCanTakeIt = False
        MyNewPasserelleH.CruiserCanTakeIt = False
        MyNewPasserelleH.GrandCruiserCanTakeIt = False
        MyNewPasserelleH.BattleCruiserCanTakeIt = False
        PasserelleList.Add(MyNewPasserelleH)
        '-------------------------------------------
        'système de survie euphorique classe 1
        MyNewAtmoSysH = New AtmosphereSystem(202, "Système de Survie Euphorique", 4, 2, 1)
        MyNewAtmoSysH.isFromHostAq = True
        ' At +10, this is the largest morale modifier in the method. Both euphoric classes carry
        ' it.
        MyNewAtmoSysH.affectsMoral = 10
        MyNewAtmoSysH.LightCruiserCanTakeIt = False
        MyNewAtmoSysH.CruiserCanTakeIt = False
        MyNewAtmoSysH.GrandCruiserCanTakeIt = False
        MyNewAtmoSysH.BattleCruiserCanTakeIt = False
        AtmosphereSystemList.Add(MyNewAtmoSysH)

        'système de survie euphorique classe 2
        MyNewAtmoSysH = New AtmosphereSystem(203, "Système de Survie Euphorique", 5, 3, 1)
        MyNewAtmoSysH.isFromHostAq = True
        MyNewAtmoSysH.affectsMoral = 10
        MyNewAtmoSysH.TransportCanTakeIt = False
        MyNewAtmoSysH.CorvetteCanTakeIt = False
        MyNewAtmoSysH.FrigateCanTakeIt = False
        AtmosphereSystemList.Add(MyNewAtmoSysH)

        ' The W-240 arrays set no affectsDetection and pass 3, 0, 1.
        MyNewDetecteurh = New Detecteur(204, "W–240 Passive Detection Arrays", 3, 0, 1)
        MyNewDetecteurh.isFromHostAq = True
        Detecteurs.Add(MyNewDetecteurh)


        'armes pirates
        MyNewWeaponh = New Weapon(205, "Grapple Cannon", 2, 2, 1)
        ' The grapple cannon passes 0, a 1d1+0 dice string and two zeros, and it leaves corvette
        ' as its only enabled hull.
        MyNewWeaponh.addWeaponData(0, "1d1+0", 0, 0)
        MyNewWeaponh.isFromHostAq = True
        MyNewWeaponh.TransportCanTakeIt = False
        MyNewWeaponh.FrigateCanTakeIt = False
        MyNewWeaponh.LightCruiserCanTakeIt = False
        MyNewWeaponh.CruiserCanTakeIt = False
        MyNewWeaponh.GrandCruiserCanTakeIt = False
        MyNewWeaponh.BattleCruiserCanTakeIt = False

        WeaponList.Add(MyNewWeaponh)


        'baie d'évacuation
        '1 unique

        MyNewModule = New ShipModule(206, "Evacuation Bay", 2, 4, 1)
        ' The evacuation bay turns off only transport and is OnlyOnce.
        MyNewModule.isFromHostAq = True
        MyNewModule.TransportCanTakeIt = False
        MyNewModule.OnlyOnce = True

        ModuleList.Add(MyNewModule)

        'figure de proue variable
        '1 unique
        MyNewModule = New ShipModule(207, "Variable Figurehead", 1, 0, 2)
        MyNewModule.isFromHostAq = True
        MyNewModule.OnlyOnce = True

        ModuleList.Add(MyNewModule)

        'AUTO TEMPLE
        '1 unique
        '+2 moral

        MyNewModule = New ShipModule(208, "Auto Temple", 1, 1, 0)
        MyNewModule.isFromHostAq = True
        MyNewModule.OnlyOnce = True
        MyNewModule.affectsMoral = 2
        ModuleList.Add(MyNewModule)

        'laboratorium industriel
        '1 unique
        MyNewModule = New ShipModule(209, "Laboratorium", 2, 1, 3)
        MyNewModule.IsIndustrial = True
        MyNewModule.isFromHostAq = True
        MyNewModule.OnlyOnce = True
        ModuleList.Add(MyNewModule)

        'Pharmacia
        '--------------
        '1 unique
        MyNewModule = New ShipModule(210, "Pharmacia", 1, 2, 2)
        MyNewModule.IsIndustrial = True
        MyNewModule.isFromHostAq = True
        MyNewModule.OnlyOnce = True
        ModuleList.Add(MyNewModule)

        'sensorium
        '1 unique
        '+2 moral
        MyNewModule = New ShipModule(211, "Sensorium", 1, 1, 2)
        MyNewModule.isFromHostAq = True
        MyNewModule.affectsMoral = 2
        MyNewModule.OnlyOnce = True
        ModuleList.Add(MyNewModule)

        'RESERVE D'ENERGIE D'URGENCE
        '----------
        '1 unique
        MyNewModule = New ShipModule(212, "Emergency Energy Reserves", 2, 1, 2)
        ' The emergency energy reserves combine isFromHostAq with isArcheotech and go into
        ' ArcheotchModules. They follow the class split, with 2, 1, 2 and 3, 2, 2.
        MyNewModule.isFromHostAq = True
        MyNewModule.LightCruiserCanTakeIt = False
        MyNewModule.CruiserCanTakeIt = False
        MyNewModule.GrandCruiserCanTakeIt = False
        MyNewModule.BattleCruiserCanTakeIt = False
        MyNewModule.OnlyOnce = True
        MyNewModule.isArcheotech = True
        ArcheotchModules.Add(MyNewModule)

        'la même pour les grandes classes
        MyNewModule = New ShipModule(213, "Emergency Energy Reserves", 3, 2, 2)
        MyNewModule.isFromHostAq = True
        MyNewModule.CorvetteCanTakeIt = False
        MyNewModule.FrigateCanTakeIt = False
        MyNewModule.TransportCanTakeIt = False
        MyNewModule.OnlyOnce = True
        MyNewModule.isArcheotech = True
        ArcheotchModules.Add(MyNewModule)

        'GRAVITON FLARE
        MyNewModule = New ShipModule(214, "Graviton Flare", 2, 0, 3)
        ' The graviton flare leaves corvette and frigate and goes into ArcheotchModules.
        MyNewModule.isFromHostAq = True
        MyNewModule.TransportCanTakeIt = False
        MyNewModule.LightCruiserCanTakeIt = False
        MyNewModule.CruiserCanTakeIt = False
        MyNewModule.GrandCruiserCanTakeIt = False
        MyNewModule.BattleCruiserCanTakeIt = False
        MyNewModule.isArcheotech = True
        ArcheotchModules.Add(MyNewModule)

        'CHAMBRE DE SUSPENSION

        MyNewModule = New ShipModule(215, "Suspension Chamber", 2, 1, 2)
        ' Both suspension chamber classes pass 2, 1, 2; only their hull flags differ.
        MyNewModule.isFromHostAq = True
        MyNewModule.LightCruiserCanTakeIt = False
        MyNewModule.CruiserCanTakeIt = False
        MyNewModule.GrandCruiserCanTakeIt = False
        MyNewModule.BattleCruiserCanTakeIt = False
        MyNewModule.isArcheotech = True
        ArcheotchModules.Add(MyNewModule)

        MyNewModule = New ShipModule(216, "Suspension Chamber", 2, 1, 2)
        MyNewModule.isFromHostAq = True
        MyNewModule.TransportCanTakeIt = False
        MyNewModule.CorvetteCanTakeIt = False
        MyNewModule.FrigateCanTakeIt = False
        MyNewModule.isArcheotech = True
        ArcheotchModules.Add(MyNewModule)


        'WITCH AUGUR
        'détecteur pour anomalies warp
        MyNewModule = New ShipModule(215, "Witch Augur", 1, 0, 2)
        ' The Witch Augur sets no hull flag and no modifier beyond its kind flags.
        MyNewModule.isFromHostAq = True
        MyNewModule.isArcheotech = True
        ArcheotchModules.Add(MyNewModule)

        'NULL BAY
        MyNewModule = New ShipModule(216, "Null Bay", 1, 2, 1)
        ' The Null Bay lowers morale by 3 and goes into ArcheotchModules.
        MyNewModule.isFromHostAq = True
        MyNewModule.affectsMoral = -3
        MyNewModule.isArcheotech = True
        ArcheotchModules.Add(MyNewModule)



        'MODULES XENOS
        'CHAMELEON HULL
        Dim MyNewXenoModule As ShipModule

        ' The chameleon hull combines isFromHostAq with isXenoTech and OnlyOnce and goes into
        ' XenotchModules.
        MyNewXenoModule = New ShipModule(217, "Chameleon Hull", 1, 0, 2)
        MyNewXenoModule.isFromHostAq = True
        MyNewXenoModule.isXenoTech = True
        MyNewXenoModule.OnlyOnce = True
        XenotchModules.Add(MyNewXenoModule)

        Dim MyNewWeaponN As Weapon
        'dark cannon
        MyNewWeaponN = New Weapon(218, "Dark Cannon", 3, 2, 3)
        ' The Dark Cannon is a Weapon in XenotchModules, using 3, 1d10+1, 6, 6.
        MyNewWeaponN.addWeaponData(3, "1d10+1", 6, 6)
        MyNewWeaponN.isFromHostAq = True
        MyNewWeaponN.isXenoTech = True
        XenotchModules.Add(MyNewWeaponN)

        'matrice de drain d'énergie
        MyNewWeaponN = New Weapon(219, "Energy Drain Matrix", 3, 1, 2)
        ' The energy drain matrix passes no dice and 0, but 4 as the last value.
        MyNewWeaponN.addWeaponData(4, "", 0, 4)
        MyNewWeaponN.isFromHostAq = True
        MyNewWeaponN.isXenoTech = True
        XenotchModules.Add(MyNewWeaponN)

        'GRAV REPULSORS
        Dim MyNewXenoModuleN As ShipModule
        ' The grav repulsors set only the two kind flags on top of 1, 0, 3.
        MyNewXenoModuleN = New ShipModule(220, "Grav Repulsors", 1, 0, 3)
        MyNewXenoModuleN.isFromHostAq = True
        MyNewXenoModuleN.isXenoTech = True
        XenotchModules.Add(MyNewXenoModuleN)

        'MIMIC ENGINE classe 1

        MyNewXenoModuleN = New ShipModule(221, "Mimic Engine", -40, 12, 3)
        ' The mimic engines' first two numbers match the generator costs. -40, 12 equals the
        ' Lathès class 1 EnergyCost and SpaceCost, and -45, 10, -60, 12 and -75, 14 equal the
        ' Jovian classes 2, 3 and 4. Class 1 leaves only transport.
        MyNewXenoModuleN.isFromHostAq = True
        MyNewXenoModuleN.isXenoTech = True
        MyNewXenoModuleN.CorvetteCanTakeIt = False
        MyNewXenoModuleN.FrigateCanTakeIt = False
        MyNewXenoModuleN.CruiserCanTakeIt = False
        MyNewXenoModuleN.GrandCruiserCanTakeIt = False
        MyNewXenoModuleN.BattleCruiserCanTakeIt = False
        MyNewXenoModuleN.LightCruiserCanTakeIt = False
        XenotchModules.Add(MyNewXenoModuleN)

        'MIMIC ENGINE classe 2

        MyNewXenoModuleN = New ShipModule(222, "Mimic Engine", -45, 10, 3)
        MyNewXenoModuleN.isFromHostAq = True
        MyNewXenoModuleN.isXenoTech = True
        MyNewXenoModuleN.TransportCanTakeIt = False
        MyNewXenoModuleN.CruiserCanTakeIt = False
        MyNewXenoModuleN.GrandCruiserCanTakeIt = False
        MyNewXenoModuleN.BattleCruiserCanTakeIt = False
        MyNewXenoModuleN.LightCruiserCanTakeIt = False
        XenotchModules.Add(MyNewXenoModuleN)

        'MIMIC ENGINE classe 3

        MyNewXenoModuleN = New ShipModule(223, "Mimic Engine", -60, 12, 3)
        MyNewXenoModuleN.isFromHostAq = True
        MyNewXenoModuleN.isXenoTech = True
        MyNewXenoModuleN.TransportCanTakeIt = False
        MyNewXenoModuleN.CruiserCanTakeIt = False
        MyNewXenoModuleN.CorvetteCanTakeIt = False
        MyNewXenoModuleN.FrigateCanTakeIt = False
        MyNewXenoModuleN.GrandCruiserCanTakeIt = False
        MyNewXenoModuleN.BattleCruiserCanTakeIt = False
        XenotchModules.Add(MyNewXenoModuleN)

        'MIMIC ENGINE classe 4

        MyNewXenoModuleN = New ShipModule(224, "Mimic Engine", -75, 14, 3)
        MyNewXenoModuleN.isFromHostAq = True
        MyNewXenoModuleN.isXenoTech = True

        MyNewXenoModuleN.TransportCanTakeIt = False
        MyNewXenoModuleN.CorvetteCanTakeIt = False
        MyNewXenoModuleN.FrigateCanTakeIt = False
        XenotchModules.Add(MyNewXenoModuleN)

        'CHAMBRE DE RETABLISSEMENT
        MyNewXenoModuleN = New ShipModule(225, "Recovery Chamber", 3, 1, 3)
        ' The recovery chamber sets only the two kind flags on top of 3, 1, 3.
        MyNewXenoModuleN.isFromHostAq = True
        MyNewXenoModuleN.isXenoTech = True
        XenotchModules.Add(MyNewXenoModuleN)

        'CHAMP D'OMBRE
        MyNewXenoModuleN = New ShipModule(226, "Shadow Field", 8, 4, 4)
        ' The shadow field passes 4 as its third number, along with 8, 4 for the first two.
        MyNewXenoModuleN.isFromHostAq = True
        MyNewXenoModuleN.isXenoTech = True
        XenotchModules.Add(MyNewXenoModuleN)

        'WARP DISRUPTOR
        MyNewXenoModuleN = New ShipModule(227, "Warp Disruptor", 3, 0, 2)
        MyNewXenoModuleN.isFromHostAq = True
        MyNewXenoModuleN.isXenoTech = True
        XenotchModules.Add(MyNewXenoModuleN)

        'CARTE DES PORTES WARP
        MyNewXenoModuleN = New ShipModule(228, "Warp Gate Map", 2, 1, 5)
        ' The warp gate map passes 5 as its third number, the highest of any ShipModule in the
        ' method.
        MyNewXenoModuleN.isFromHostAq = True
        MyNewXenoModuleN.isXenoTech = True
        XenotchModules.Add(MyNewXenoModuleN)

        'LIBRARIUM XENOS
        MyNewXenoModuleN = New ShipModule(229, "Xeno Librarium", 1, 1, 3)
        ' The xeno librarium is the last entry added and passes 1, 1, 3.
        MyNewXenoModuleN.isFromHostAq = True
        MyNewXenoModuleN.isXenoTech = True
        XenotchModules.Add(MyNewXenoModuleN)
    End Sub

#End Region


End Class
