Partial Module Speciesupdate

    ''' <summary>
    ''' Returns the total experience points for the level typed in TextBox4, using the growth group
    ''' of the species selected in ComboBox12. There is no As clause, so the declared return type is
    ''' Object and callers get a boxed Integer. The function only reads the two controls and changes
    ''' nothing on the form. It reaches them through the Form1 default instance, so it sees that
    ''' instance's controls and not those of a Form1 created with New.
    ''' </summary>
    Public Function explist()
        ' Holds the result and starts at 0. If the group string matches none of the formula blocks
        ' at the end, the function returns that 0. Each formula produces a Double through
        ' Math.Floor, which is converted to Integer on assignment. The value is already whole, so
        ' nothing is rounded, but a result above 2,147,483,647 throws OverflowException. For
        ' example, level 1300 in Medium Fast gives 2,197,000,000.
        Dim exp As Integer
        ' Nothing limits level. Zero, negative numbers and values above 100 all go straight into
        ' the formulas, and the clamp to 0 at the end is the only range handling.
        Dim level As Integer
        ' IsNumeric also accepts decimal text such as "12.5", so the conversion below can round.
        ' Empty text or letters go to the Else branch.
        If IsNumeric(Form1.TextBox4.Text) = True Then
            ' CInt rounds to the nearest whole number and sends halves to the even neighbour, so
            ' "12.5" becomes 12 and "13.5" becomes 14. Numeric text outside the Integer range,
            ' such as "3000000000", passes IsNumeric and then throws OverflowException here.
            level = CInt(Form1.TextBox4.Text)
        Else
            ' Text that is not a number counts as level 1. The result then depends on the group:
            ' Slow gives floor(1.25) = 1, Medium Fast gives 1, Erratic gives floor(1.98) = 1, Fast
            ' gives floor(0.8) = 0, Fluctuating gives floor(0.493) = 0, and Medium Slow gives -54,
            ' which is clamped to 0.
            level = 1
        End If
        ' Name of the growth group. It stays "" when nothing is selected or when the selected text
        ' is not in the table below. "" matches no formula block, so exp keeps its starting 0 and
        ' the function returns 0 without any error.
        Dim spt As String = ""

        ' Each If stands alone rather than forming an ElseIf chain, so every comparison runs on
        ' every call. A name listed twice would take the group of its later entry. The species
        ' strings must match the ComboBox12 item text exactly, including spaces, punctuation and
        ' symbols. The group strings must be spelt exactly as they are tested in the formula
        ' section, because a misspelt group returns 0. SelectedItem is an Object, so each = here
        ' is a late-bound comparison against a String.
        If Form1.ComboBox12.SelectedItem = "Bulbasaur" Then
            ' With Bulbasaur selected and TextBox4 holding 5, the Medium Slow block computes 150 −
            ' 375 + 500 − 140 = 135, so the function returns 135. Only the group string reaches
            ' the formulas, so every species mapped to Medium Slow returns the same 135 at level
            ' 5.
            spt = "Medium Slow"
        End If
        ' These tests read the ComboBox12 on the Form1 default instance, not the ComboBox12
        ' declared on the MysteryGift form. The species chosen on the card form therefore has no
        ' effect on this result, even though both controls share a name.
        If Form1.ComboBox12.SelectedItem = "Ivysaur" Then
            spt = "Medium Slow"
        End If
        ' New entries can sit anywhere in this list without changing any other result, because no
        ' test depends on the outcome of an earlier one.
        If Form1.ComboBox12.SelectedItem = "Venusaur" Then
            spt = "Medium Slow"
        End If
        ' Referencing Form1 goes through the Visual Basic default instance, which is created anew
        ' when it is Nothing or has been disposed. If the main window has been closed, these tests
        ' read a new instance's controls instead of the closed window's.
        If Form1.ComboBox12.SelectedItem = "Charmander" Then
            spt = "Medium Slow"
        End If
        ' SelectedItem is an Object, and a Nothing value is treated as an empty string in this
        ' late-bound comparison, so with no selection every test is False rather than throwing.
        If Form1.ComboBox12.SelectedItem = "Charmeleon" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Charizard" Then
            ' Charizard at level 36 takes the Medium Slow block: 55,987.2 − 19,440 + 3,600 − 140 =
            ' 40,007.2, floored to 40,007.
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Squirtle" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Wartortle" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Blastoise" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Caterpie" Then
            ' Medium Fast is a plain cube with no fraction, so Caterpie at level 12 returns
            ' exactly 1,728, and level 0 returns 0 without needing the clamp.
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Metapod" Then
            ' Caterpie, Metapod and Butterfree all name Medium Fast, so at level 10 each of them
            ' returns 1,000.
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Butterfree" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Weedle" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Kakuna" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Beedrill" Then
            spt = "Medium Fast"
        End If
        ' The match covers the whole string, so an item with an extra space, such as "Pidgey ",
        ' matches nothing and leaves spt at "". Unless Option Compare Text is in effect, case also
        ' matters, and "pidgey" would not match either.
        If Form1.ComboBox12.SelectedItem = "Pidgey" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Pidgeotto" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Pidgeot" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Rattata" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Raticate" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Spearow" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Fearow" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Ekans" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Arbok" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Pikachu" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Raichu" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Sandshrew" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Sandslash" Then
            spt = "Medium Fast"
        End If
        ' The ♀ and ♂ characters are part of the key. The ComboBox12 item text must contain the
        ' same characters for these Nidoran entries to match.
        If Form1.ComboBox12.SelectedItem = "Nidoran♀" Then
            ' The six Nidoran entries all name Medium Slow, so level 10 for any of them gives
            ' 1,200 − 1,500 + 1,000 − 140 = 560.
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Nidorina" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Nidoqueen" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Nidoran♂" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Nidorino" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Nidoking" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Clefairy" Then
            ' Clefairy at level 3 gives 4 × 27 / 5 = 21.6 in the Fast block, floored to 21, and
            ' level 2 gives 6.4, floored to 6.
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Clefable" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Vulpix" Then
            ' Vulpix with TextBox4 holding "abc" fails IsNumeric, counts as level 1, and returns
            ' 1, the cube of 1 from the Medium Fast block.
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Ninetales" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Jigglypuff" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Wigglytuff" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Zubat" Then
            ' With TextBox4 holding "-3", IsNumeric accepts the text and level becomes −3, so
            ' Zubat's Medium Fast block gives −27, which the clamp at the end turns into 0.
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Golbat" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Oddish" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Gloom" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Vileplume" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Paras" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Parasect" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Venonat" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Venomoth" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Diglett" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Dugtrio" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Meowth" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Persian" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Psyduck" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Golduck" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Mankey" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Primeape" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Growlithe" Then
            ' Growlithe at level 20 runs the Slow block: 5 × 8,000 / 4 = 10,000, with nothing to
            ' floor. At level 7 it gives 1,715 / 4 = 428.75, floored to 428.
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Arcanine" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Poliwag" Then
            ' Poliwag at level 6 gives 259.2 − 540 + 600 − 140 = 179.2 in the Medium Slow block,
            ' floored to 179.
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Poliwhirl" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Poliwrath" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Abra" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Kadabra" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Alakazam" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Machop" Then
            ' Machop at level 8 gives 614.4 − 960 + 800 − 140 = 314.4 in the Medium Slow block,
            ' floored to 314.
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Machoke" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Machamp" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Bellsprout" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Weepinbell" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Victreebel" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Tentacool" Then
            ' Tentacool in the Slow block gives 5 × 729 / 4 = 911.25 at level 9, floored to 911,
            ' and 6,655 / 4 = 1,663.75 at level 11, floored to 1,663.
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Tentacruel" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Geodude" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Graveler" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Golem" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Ponyta" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Rapidash" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Slowpoke" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Slowbro" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Magnemite" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Magneton" Then
            spt = "Medium Fast"
        End If
        ' The apostrophe here, the full stops in "Mr. Mime" and "Mime Jr.", and the hyphens in
        ' "Ho-Oh" and "Porygon-Z" are all part of the match and must stay exactly as written.
        If Form1.ComboBox12.SelectedItem = "Farfetch'd" Then
            ' Farfetch'd at level 25 returns 15,625, the plain cube of the Medium Fast block.
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Doduo" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Dodrio" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Seel" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Dewgong" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Grimer" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Muk" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Shellder" Then
            ' Shellder at level 2 gives 5 × 8 / 4 = 10 from the Slow block, which divides exactly.
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Cloyster" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Gastly" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Haunter" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Gengar" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Onix" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Drowzee" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Hypno" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Krabby" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Kingler" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Voltorb" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Electrode" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Exeggcute" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Exeggutor" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Cubone" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Marowak" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Hitmonlee" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Hitmonchan" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Lickitung" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Koffing" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Weezing" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Rhyhorn" Then
            ' Rhyhorn at level 3 gives 5 × 27 / 4 = 33.75 from the Slow block, floored to 33.
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Rhydon" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Chansey" Then
            ' Chansey at level 30 gives 4 × 27,000 / 5 = 21,600 in the Fast block, and at level 15
            ' gives 13,500 / 5 = 2,700.
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Tangela" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Kangaskhan" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Horsea" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Seadra" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Goldeen" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Seaking" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Staryu" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Starmie" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Mr. Mime" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Scyther" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Jynx" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Electabuzz" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Magmar" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Pinsir" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Tauros" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Magikarp" Then
            ' Magikarp at level 15 takes the Slow formula: 5 × 3,375 / 4 = 4,218.75, floored to
            ' 4,218.
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Gyarados" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Lapras" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Ditto" Then
            ' Ditto with "12.5" in TextBox4 is rounded to level 12 before the cube, so it returns
            ' 1,728. With "13.5" it is rounded to 14 and returns 2,744.
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Eevee" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Vaporeon" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Jolteon" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Flareon" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Porygon" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Omanyte" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Omastar" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Kabuto" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Kabutops" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Aerodactyl" Then
            ' Aerodactyl at level 25 gives 5 × 15,625 / 4 = 19,531.25 from the Slow block, floored
            ' to 19,531.
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Snorlax" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Articuno" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Zapdos" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Moltres" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Dratini" Then
            ' Dratini at level 50 gives 5 × 125,000 / 4 = 156,250, which divides exactly, so
            ' Math.Floor has nothing to remove.
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Dragonair" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Dragonite" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Mewtwo" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Mew" Then
            ' Mew at level 30 takes the Medium Slow block: 32,400 − 13,500 + 3,000 − 140 = 21,760.
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Chikorita" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Bayleef" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Meganium" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Cyndaquil" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Quilava" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Typhlosion" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Totodile" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Croconaw" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Feraligatr" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Sentret" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Furret" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Hoothoot" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Noctowl" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Ledyba" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Ledian" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Spinarak" Then
            ' Spinarak at level 7 gives 4 × 343 / 5 = 274.4 in the Fast block, floored to 274.
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Ariados" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Crobat" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Chinchou" Then
            ' Chinchou at level 80 gives 5 × 512,000 / 4 = 640,000 from the Slow block.
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Lanturn" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Pichu" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Cleffa" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Igglybuff" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Togepi" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Togetic" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Natu" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Xatu" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Mareep" Then
            ' Mareep at level 4 gives 76.8 − 240 + 400 − 140 = 96.8, floored to 96, and level 3
            ' gives 32.4 − 135 + 300 − 140 = 57.4, floored to 57. The Medium Slow polynomial rises
            ' at every level, so from level 2 up its result is never negative.
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Flaaffy" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Ampharos" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Bellossom" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Marill" Then
            ' Marill at level 20 gives 4 × 8,000 / 5 = 6,400 in the Fast block.
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Azumarill" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Sudowoodo" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Politoed" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Hoppip" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Skiploom" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Jumpluff" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Aipom" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Sunkern" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Sunflora" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Yanma" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Wooper" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Quagsire" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Espeon" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Umbreon" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Murkrow" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Slowking" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Misdreavus" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Unown" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Wobbuffet" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Girafarig" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Pineco" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Forretress" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Dunsparce" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Gligar" Then
            ' Gligar at level 20 gives 9,600 − 6,000 + 2,000 − 140 = 5,460 in the Medium Slow
            ' block.
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Steelix" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Snubbull" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Granbull" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Qwilfish" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Scizor" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Shuckle" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Heracross" Then
            ' Heracross at level 40 gives 5 × 64,000 / 4 = 80,000 from the Slow block.
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Sneasel" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Teddiursa" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Ursaring" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Slugma" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Magcargo" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Swinub" Then
            ' Swinub at level 30 gives 5 × 27,000 / 4 = 33,750.
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Piloswine" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Corsola" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Remoraid" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Octillery" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Delibird" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Mantine" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Skarmory" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Houndour" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Houndoom" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Kingdra" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Phanpy" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Donphan" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Porygon2" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Stantler" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Smeargle" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Tyrogue" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Hitmontop" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Smoochum" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Elekid" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Magby" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Miltank" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Blissey" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Raikou" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Entei" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Suicune" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Larvitar" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Pupitar" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Tyranitar" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Lugia" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Ho-Oh" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Celebi" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Treecko" Then
            ' Treecko at level 32 gives 39,321.6 − 15,360 + 3,200 − 140 = 27,021.6 in the Medium
            ' Slow block, floored to 27,021.
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Grovyle" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Sceptile" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Torchic" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Combusken" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Blaziken" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Mudkip" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Marshtomp" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Swampert" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Poochyena" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Mightyena" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Zigzagoon" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Linoone" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Wurmple" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Silcoon" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Beautifly" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Cascoon" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Dustox" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Lotad" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Lombre" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Ludicolo" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Seedot" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Nuzleaf" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Shiftry" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Taillow" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Swellow" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Wingull" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Pelipper" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Ralts" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Kirlia" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Gardevoir" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Surskit" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Masquerain" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Shroomish" Then
            ' Shroomish runs the Fluctuating block. At level 5 the first band gives 6 \ 3 = 2,
            ' plus 24 is 26, then 26 / 50 = 0.52, and 125 × 0.52 = 65.
            spt = "Fluctuating"
        End If
        If Form1.ComboBox12.SelectedItem = "Breloom" Then
            spt = "Fluctuating"
        End If
        If Form1.ComboBox12.SelectedItem = "Slakoth" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Vigoroth" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Slaking" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Nincada" Then
            ' Nincada at level 20 takes the first Erratic band: 8,000 × 80 / 50 = 12,800.
            spt = "Erratic"
        End If
        If Form1.ComboBox12.SelectedItem = "Ninjask" Then
            spt = "Erratic"
        End If
        If Form1.ComboBox12.SelectedItem = "Shedinja" Then
            spt = "Erratic"
        End If
        If Form1.ComboBox12.SelectedItem = "Whismur" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Loudred" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Exploud" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Makuhita" Then
            ' Makuhita at level 14, the last level of the first Fluctuating band, gives 15 \ 3 =
            ' 5, plus 24 is 29, and 2,744 × 29 / 50 = 1,591.52, floored to 1,591.
            spt = "Fluctuating"
        End If
        If Form1.ComboBox12.SelectedItem = "Hariyama" Then
            spt = "Fluctuating"
        End If
        If Form1.ComboBox12.SelectedItem = "Azurill" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Nosepass" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Skitty" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Delcatty" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Sableye" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Mawile" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Aron" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Lairon" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Aggron" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Meditite" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Medicham" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Electrike" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Manectric" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Plusle" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Minun" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Volbeat" Then
            spt = "Erratic"
        End If
        If Form1.ComboBox12.SelectedItem = "Illumise" Then
            ' Volbeat just above names Erratic while Illumise names Fluctuating, so at level 30
            ' Volbeat returns 27,000 × 70 / 50 = 37,800 and Illumise returns 27,000 × 44 / 50 =
            ' 23,760.
            spt = "Fluctuating"
        End If
        If Form1.ComboBox12.SelectedItem = "Roselia" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Gulpin" Then
            ' Gulpin at level 40 falls in the last Fluctuating band: 40 \ 2 = 20, plus 32 is 52,
            ' and 64,000 × 52 / 50 = 66,560.
            spt = "Fluctuating"
        End If
        If Form1.ComboBox12.SelectedItem = "Swalot" Then
            ' Swalot at level 2 gives 3 \ 3 = 1, plus 24 is 25, and 8 × 25 / 50 = 4 from the first
            ' Fluctuating band.
            spt = "Fluctuating"
        End If
        If Form1.ComboBox12.SelectedItem = "Carvanha" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Sharpedo" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Wailmer" Then
            ' Wailmer at level 25 falls in the middle Fluctuating band: 15,625 × 39 / 50 =
            ' 12,187.5, floored to 12,187.
            spt = "Fluctuating"
        End If
        If Form1.ComboBox12.SelectedItem = "Wailord" Then
            spt = "Fluctuating"
        End If
        If Form1.ComboBox12.SelectedItem = "Numel" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Camerupt" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Torkoal" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Spoink" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Grumpig" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Spinda" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Trapinch" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Vibrava" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Flygon" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Cacnea" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Cacturne" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Swablu" Then
            ' Swablu at level 60 takes the second Erratic band: 216,000 × 90 / 100 = 194,400.
            spt = "Erratic"
        End If
        If Form1.ComboBox12.SelectedItem = "Altaria" Then
            spt = "Erratic"
        End If
        If Form1.ComboBox12.SelectedItem = "Zangoose" Then
            spt = "Erratic"
        End If
        If Form1.ComboBox12.SelectedItem = "Seviper" Then
            ' Seviper at level 35, the last level of the middle Fluctuating band, gives 42,875 ×
            ' 49 / 50 = 42,017.5, floored to 42,017. Level 36 moves to the last band and gives
            ' 46,656.
            spt = "Fluctuating"
        End If
        If Form1.ComboBox12.SelectedItem = "Lunatone" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Solrock" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Barboach" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Whiscash" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Corphish" Then
            ' Corphish at level 3 gives 4 \ 3 = 1, plus 24 is 25, and 27 × 25 / 50 = 13.5 from the
            ' first Fluctuating band, floored to 13.
            spt = "Fluctuating"
        End If
        If Form1.ComboBox12.SelectedItem = "Crawdaunt" Then
            spt = "Fluctuating"
        End If
        If Form1.ComboBox12.SelectedItem = "Baltoy" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Claydol" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Lileep" Then
            ' Lileep at level 68, the first level of the third Erratic band, gives 1,911 − 680 =
            ' 1,231, then 1,231 \ 3 = 410, then 314,432 × 410 = 128,917,120, and / 500 =
            ' 257,834.24, floored to 257,834.
            spt = "Erratic"
        End If
        If Form1.ComboBox12.SelectedItem = "Cradily" Then
            spt = "Erratic"
        End If
        If Form1.ComboBox12.SelectedItem = "Anorith" Then
            spt = "Erratic"
        End If
        If Form1.ComboBox12.SelectedItem = "Armaldo" Then
            spt = "Erratic"
        End If
        If Form1.ComboBox12.SelectedItem = "Feebas" Then
            ' Feebas at level 97, the last level of the third Erratic band, gives 941 \ 3 = 313,
            ' then 912,673 × 313 = 285,666,649, and / 500 = 571,333.298, floored to 571,333. Level
            ' 98 then moves to the last band and gives 583,539.
            spt = "Erratic"
        End If
        If Form1.ComboBox12.SelectedItem = "Milotic" Then
            spt = "Erratic"
        End If
        If Form1.ComboBox12.SelectedItem = "Castform" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Kecleon" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Shuppet" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Banette" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Duskull" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Dusclops" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Tropius" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Chimecho" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Absol" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Wynaut" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Snorunt" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Glalie" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Spheal" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Sealeo" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Walrein" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Clamperl" Then
            ' Clamperl at level 80 gives 1,111 \ 3 = 370, then 512,000 × 370 = 189,440,000, and /
            ' 500 = 378,880.
            spt = "Erratic"
        End If
        If Form1.ComboBox12.SelectedItem = "Huntail" Then
            spt = "Erratic"
        End If
        If Form1.ComboBox12.SelectedItem = "Gorebyss" Then
            spt = "Erratic"
        End If
        If Form1.ComboBox12.SelectedItem = "Relicanth" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Luvdisc" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Bagon" Then
            ' Bagon at level 60 gives 5 × 216,000 / 4 = 270,000 from the Slow block.
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Shelgon" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Salamence" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Beldum" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Metang" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Metagross" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Regirock" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Regice" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Registeel" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Latias" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Latios" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Kyogre" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Groudon" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Rayquaza" Then
            ' Rayquaza at level 70 gives 5 × 343,000 / 4 = 428,750.
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Jirachi" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Deoxys" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Turtwig" Then
            ' Turtwig at level 25 gives 18,750 − 9,375 + 2,500 − 140 = 11,735 in the Medium Slow
            ' block.
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Grotle" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Torterra" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Chimchar" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Monferno" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Infernape" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Piplup" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Prinplup" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Empoleon" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Starly" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Staravia" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Staraptor" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Bidoof" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Bibarel" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Kricketot" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Kricketune" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Shinx" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Luxio" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Luxray" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Budew" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Roserade" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Cranidos" Then
            ' Cranidos at level 5 gives 125 × 95 / 50 = 237.5 from the first Erratic band, floored
            ' to 237.
            spt = "Erratic"
        End If
        If Form1.ComboBox12.SelectedItem = "Rampardos" Then
            spt = "Erratic"
        End If
        If Form1.ComboBox12.SelectedItem = "Shieldon" Then
            spt = "Erratic"
        End If
        If Form1.ComboBox12.SelectedItem = "Bastiodon" Then
            spt = "Erratic"
        End If
        If Form1.ComboBox12.SelectedItem = "Burmy" Then
            spt = "Medium Fast"
        End If
        ' Only the name is compared, so a species with several forms gets one group for all of
        ' them.
        If Form1.ComboBox12.SelectedItem = "Wormadam" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Mothim" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Combee" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Vespiquen" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Pachirisu" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Buizel" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Floatzel" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Cherubi" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Cherrim" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Shellos" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Gastrodon" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Ambipom" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Drifloon" Then
            ' Drifloon at level 37 uses the last Fluctuating band: 37 \ 2 = 18, plus 32 is 50, and
            ' 50,653 × 50 / 50 = 50,653.
            spt = "Fluctuating"
        End If
        If Form1.ComboBox12.SelectedItem = "Drifblim" Then
            spt = "Fluctuating"
        End If
        If Form1.ComboBox12.SelectedItem = "Buneary" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Lopunny" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Mismagius" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Honchkrow" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Glameow" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Purugly" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Chingling" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Stunky" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Skuntank" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Bronzor" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Bronzong" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Bonsly" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Mime Jr." Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Happiny" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Chatot" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Spiritomb" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Gible" Then
            ' Gible at level 45 gives 5 × 91,125 / 4 = 113,906.25 from the Slow block, floored to
            ' 113,906.
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Gabite" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Garchomp" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Munchlax" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Riolu" Then
            ' Riolu at level 40 gives 76,800 − 24,000 + 4,000 − 140 = 56,660 in the Medium Slow
            ' block.
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Lucario" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Hippopotas" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Hippowdon" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Skorupi" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Drapion" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Croagunk" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Toxicroak" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Carnivine" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Finneon" Then
            ' Finneon at level 161 reaches the last Erratic band with 160 − 161 = −1, so 4,173,281
            ' × −1 / 100 = −41,732.81, which Math.Floor takes to −41,733 and the clamp at the end
            ' sets to 0.
            spt = "Erratic"
        End If
        If Form1.ComboBox12.SelectedItem = "Lumineon" Then
            spt = "Erratic"
        End If
        If Form1.ComboBox12.SelectedItem = "Mantyke" Then
            ' Mantyke at level 10 gives 5 × 1,000 / 4 = 1,250 from the Slow block.
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Snover" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Abomasnow" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Weavile" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Magnezone" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Lickilicky" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Rhyperior" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Tangrowth" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Electivire" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Magmortar" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Togekiss" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Yanmega" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Leafeon" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Glaceon" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Gliscor" Then
            ' Gliscor at level 12 gives 2,073.6 − 2,160 + 1,200 − 140 = 973.6 in the Medium Slow
            ' block, floored to 973.
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Mamoswine" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Porygon-Z" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Gallade" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Probopass" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Dusknoir" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Froslass" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Rotom" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Uxie" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Mesprit" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Azelf" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Dialga" Then
            ' For Dialga and every other Slow species, level 1197 is the highest that fits in exp:
            ' 1,715,072,373 × 5 / 4 = 2,143,840,466.25, floored to 2,143,840,466. Level 1198 gives
            ' 2,149,217,990, and the assignment throws OverflowException.
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Palkia" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Heatran" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Regigigas" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Giratina" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Cresselia" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Phione" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Manaphy" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Darkrai" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Shaymin" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Arceus" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Victini" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Snivy" Then
            ' Snivy at level 50 gives 150,000 − 37,500 + 5,000 − 140 = 117,360 in the Medium Slow
            ' block.
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Servine" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Serperior" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Tepig" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Pignite" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Emboar" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Oshawott" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Dewott" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Samurott" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Patrat" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Watchog" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Lillipup" Then
            ' Lillipup at level 60 gives 259,200 − 54,000 + 6,000 − 140 = 211,060 in the Medium
            ' Slow block.
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Herdier" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Stoutland" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Purrloin" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Liepard" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Pansage" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Simisage" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Pansear" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Simisear" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Panpour" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Simipour" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Munna" Then
            ' Munna at level 25 gives 4 × 15,625 / 5 = 12,500 in the Fast block.
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Musharna" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Pidove" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Tranquill" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Unfezant" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Blitzle" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Zebstrika" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Roggenrola" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Boldore" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Gigalith" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Woobat" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Swoobat" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Drilbur" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Excadrill" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Audino" Then
            ' Audino at level 50 gives 4 × 125,000 / 5 = 100,000 in the Fast block.
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Timburr" Then
            ' Timburr at level 75 gives 506,250 − 84,375 + 7,500 − 140 = 429,235 in the Medium
            ' Slow block.
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Gurdurr" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Conkeldurr" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Tympole" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Palpitoad" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Seismitoad" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Throh" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Sawk" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Sewaddle" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Swadloon" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Leavanny" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Venipede" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Whirlipede" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Scolipede" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Cottonee" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Whimsicott" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Petilil" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Lilligant" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Basculin" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Sandile" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Krokorok" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Krookodile" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Darumaka" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Darmanitan" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Maractus" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Dwebble" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Crustle" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Scraggy" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Scrafty" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Sigilyph" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Yamask" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Cofagrigus" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Tirtouga" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Carracosta" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Archen" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Archeops" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Trubbish" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Garbodor" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Zorua" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Zoroark" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Minccino" Then
            ' For Minccino and every other Fast species, level 1389 gives 2,143,861,495.2, floored
            ' to 2,143,861,495, the highest level that fits in exp. Level 1390 gives
            ' 2,148,495,200, and the assignment throws OverflowException.
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Cinccino" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Gothita" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Gothorita" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Gothitelle" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Solosis" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Duosion" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Reuniclus" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Ducklett" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Swanna" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Vanillite" Then
            ' Vanillite at level 2 gives 5 × 8 / 4 = 10 from the Slow block.
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Vanillish" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Vanilluxe" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Deerling" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Sawsbuck" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Emolga" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Karrablast" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Escavalier" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Foongus" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Amoonguss" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Frillish" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Jellicent" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Alomomola" Then
            spt = "Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Joltik" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Galvantula" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Ferroseed" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Ferrothorn" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Klink" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Klang" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Klinklang" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Tynamo" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Eelektrik" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Eelektross" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Elgyem" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Beheeyem" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Litwick" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Lampent" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Chandelure" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Axew" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Fraxure" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Haxorus" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Cubchoo" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Beartic" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Cryogonal" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Shelmet" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Accelgor" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Stunfisk" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Mienfoo" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Mienshao" Then
            spt = "Medium Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Druddigon" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Golett" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Golurk" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Pawniard" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Bisharp" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Bouffalant" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Rufflet" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Braviary" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Vullaby" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Mandibuzz" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Heatmor" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Durant" Then
            spt = "Medium Fast"
        End If
        If Form1.ComboBox12.SelectedItem = "Deino" Then
            ' Deino at level 64 gives 5 × 262,144 / 4 = 327,680 from the Slow block.
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Zweilous" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Hydreigon" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Larvesta" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Volcarona" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Cobalion" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Terrakion" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Virizion" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Tornadus" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Thundurus" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Reshiram" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Zekrom" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Landorus" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Kyurem" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Keldeo" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Meloetta" Then
            spt = "Slow"
        End If
        If Form1.ComboBox12.SelectedItem = "Genesect" Then
            ' With Genesect selected and TextBox4 holding "Lv5", IsNumeric rejects the text, level
            ' becomes 1, and the Slow block returns 1 rather than the 156 that level 5 would give.
            spt = "Slow"
        End If
        ' Only six group names are recognised below: Slow, Medium Slow, Medium Fast, Fast,
        ' Fluctuating and Erratic. A new table entry must use one of these exact strings. Only one
        ' block can run, because spt holds a single value. The arithmetic uses ^ and /, which
        ' work in Double, so fractions are kept until the final Math.Floor, except where \ floors
        ' a step of the Fluctuating and Erratic formulas.
        If spt = "Slow" Then
            ' Computes 5L³/4. Level 5 gives 625/4 = 156.25, floored to 156, and level 100 gives
            ' 1,250,000. A negative level gives a negative result, which the clamp at the end
            ' raises to 0.
            exp = Math.Floor((5 * (level ^ 3)) / 4)
        End If
        ' Medium Slow rises faster than Fast or Medium Fast at high levels, so it overflows
        ' sooner. Level 1218 gives 2,146,187,478.4, floored to 2,146,187,478, and level 1219 gives
        ' 2,151,496,095.8, which throws OverflowException on assignment.
        If spt = "Medium Slow" Then
            ' Computes 6L³/5 − 15L² + 100L − 140. This is the only group that goes negative at low
            ' positive levels. Level 1 gives 1.2 − 15 + 100 − 140 = −53.8, which Math.Floor takes
            ' toward negative infinity to −54 before the clamp sets it to 0. Level 0 gives −140,
            ' which is also clamped. Level 2 gives 9.6 − 60 + 200 − 140 = 9.6, floored to 9. Level
            ' 100 gives 1,200,000 − 150,000 + 10,000 − 140 = 1,059,860.
            exp = Math.Floor(((6 * (level ^ 3)) / 5) - (15 * (level ^ 2)) + (100 * level) - 140)
        End If
        ' The highest level that fits in exp here is 1290, whose cube 2,146,689,000 is below
        ' 2,147,483,647. Level 1291 cubes to 2,151,685,171, and the Integer assignment throws
        ' OverflowException.
        If spt = "Medium Fast" Then
            ' Computes L³ exactly, so level 100 gives 1,000,000. Math.Floor changes no value here
            ' and only passes the Double through. A negative level gives a negative cube, which is
            ' clamped to 0.
            exp = Math.Floor(level ^ 3)
        End If
        ' A negative level gives a negative result here as well. Level −2 gives 4 × −8 / 5 = −6.4,
        ' which Math.Floor takes toward negative infinity to −7 before the clamp at the end sets
        ' it to 0.
        If spt = "Fast" Then
            ' Computes 4L³/5. Level 1 gives 0.8, floored to 0. Level 10 gives 800 and level 100
            ' gives 800,000.
            exp = Math.Floor(4 * (level ^ 3) / 5)
        End If
        ' The three bands do not meet at equal values, though each boundary still goes up. Level
        ' 14 gives 1,591 and level 15 gives 1,957, while level 35 gives 42,017 and level 36 gives
        ' 46,656.
        If spt = "Fluctuating" Then
            ' Fluctuating uses three bands: below 15, 15 to 35, and 36 and up. Level 15 takes the
            ' middle formula and level 36 takes the last one.
            If level < 15 Then
                ' (level + 1) \ 3 is whole-number division, as the growth formula floors it. Level
                ' 10 gives 11 \ 3 + 24 = 27, then /50 = 0.54, then × 1000 = 540. Level 1 gives
                ' 24/50 = 0.48, floored to 0.
                exp = Math.Floor((level ^ 3) * ((((level + 1) \ 3) + 24) / 50))
            ElseIf level < 36 Then
                ' Level 15 gives 3375 × 29/50 = 1957.5, floored to 1957. Level 20 gives 8000 ×
                ' 34/50 = 5440.
                exp = Math.Floor((level ^ 3) * ((level + 14) / 50))
            Else
                ' Half the level is floored, so level 37 counts as 18. Level 36 gives 46,656 × 50/50 =
                ' 46,656. Level 100 gives 1,000,000 × 82/50 = 1,640,000. Above 100 the results keep
                ' rising, and near level 1000 they reach the Integer overflow described at the
                ' declaration of exp.
                exp = Math.Floor((level ^ 3) * ((level \ 2 + 32) / 50))
            End If
        End If
        ' Results still go up across each boundary: 49 gives 120,001 and 50 gives 125,000, 67
        ' gives 249,633 and 68 gives 257,834, and 97 gives 571,333 and 98 gives 583,539. The clamp
        ' runs only after the assignment, so large negative values can fail first. Level 724 gives
        ' −2,140,399,311.36, which still fits and is clamped to 0, but level 725 gives
        ' −2,153,091,406.25, which is below the Integer minimum and throws OverflowException.
        If spt = "Erratic" Then
            ' Erratic uses four bands, with boundaries at 50, 68 and 98. Each boundary level
            ' belongs to the band above it.
            If level < 50 Then
                ' Computes L³(100 − L)/50. Level 1 gives 99/50 = 1.98, floored to 1. Level 10
                ' gives 1000 × 90/50 = 1800. Level 49 gives 117,649 × 51/50 = 120,001.98, floored
                ' to 120,001. For a negative level the cube is negative and the factor positive,
                ' so the product is clamped to 0.
                exp = Math.Floor((level ^ 3) * (100 - level) / 50)
            ElseIf level < 68 Then
                ' Computes L³(150 − L)/100. Level 50 gives 125,000 × 100/100 = 125,000. Level 67
                ' gives 300,763 × 83/100 = 249,633.29, floored to 249,633.
                exp = Math.Floor(((level ^ 3) * (150 - level)) / 100)
            ElseIf level < 98 Then
                ' (1911 − 10L) \ 3 is whole-number division, as the growth formula floors it. Level
                ' 70 gives 1211 \ 3 = 403, then 343,000 × 403 = 138,229,000, then /500 =
                ' 276,458.
                exp = Math.Floor(((level ^ 3) * ((1911 - (10 * level)) \ 3)) / 500)
            Else
                ' Covers level 98 and up. Level 98 gives 941,192 × 62/100 = 583,539.04, floored to
                ' 583,539. Level 100 gives 1,000,000 × 60/100 = 600,000. The factor reaches 0 at
                ' level 160, and above that the result is negative and clamped to 0.
                exp = Math.Floor(((level ^ 3) * (160 - level)) / 100)
            End If
        End If
        ' Negative results come from Medium Slow at levels 1 and 0, from negative levels in most
        ' groups, and from Erratic above level 160. This clamp turns all of them into 0, so no
        ' negative value is ever returned.
        If exp < 0 Then
            ' Medium Slow at level 1 arrives here as −54 and leaves as 0. Slow at level −2 arrives
            ' as 5 × −8 / 4 = −10 and also leaves as 0.
            exp = 0
        End If

        ' A returned 0 can mean an unlisted or unselected species, a low level, or a clamped
        ' negative result. The caller cannot tell these cases apart from the value alone.
        Return exp

    End Function

End Module
