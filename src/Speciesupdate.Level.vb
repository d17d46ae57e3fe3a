Partial Module Speciesupdate

    ''' <summary>
    ''' Works out the level for the species chosen in ComboBox12 from the experience typed in
    ''' TextBox16. It writes the level to TextBox4, and once the level-100 threshold is reached it
    ''' rewrites TextBox16 to that group's level-100 value. It reads and writes the controls of the
    ''' default Form1 instance directly, so it takes no arguments and returns nothing.
    ''' </summary>
    Public Sub levelcalc()
        ' Starts at 0, as every Integer local does. It stays 0 when no threshold is reached or
        ' when no table runs, and the check near the end turns that 0 into level 1.
        Dim finallevel As Integer
        ' Set only when the level-100 entry of the chosen table is reached. Otherwise it keeps its
        ' default of 0 and is never written back to the form.
        Dim maxexp As Integer
        ' Holds the experience that every table search below compares against. Once it is set just
        ' below, nothing changes it, so the value written back at the end comes from maxexp rather
        ' than from here. When the text holds a fraction, CInt rounds a half-way value to the even
        ' neighbour. So 56.5 becomes 56, which for a Medium Slow species stays below entry 2 (57)
        ' and gives level 2, while 57.5 becomes 58 and gives level 3.
        Dim currentexp As Integer
        ' Blank or non-numeric text is treated as zero experience. Once a group table runs, zero
        ' always gives level 1, because entry 0 of every table is 0.
        If IsNumeric(Form1.TextBox16.Text) = True Then
            ' IsNumeric does not check that the number fits an Integer. A fractional entry is
            ' rounded to a whole number by CInt, and a value beyond the Integer range makes CInt
            ' throw rather than being capped. Negative numbers pass through unchanged and fall
            ' below every threshold, which gives level 1.
            currentexp = CInt(Form1.TextBox16.Text)
        Else
            ' Falling back to 0 lets the level search run as usual instead of stopping on bad
            ' text. The field itself is left as typed unless the level-100 cap applies, which it
            ' cannot at 0.
            currentexp = 0
        End If

        ' Left unassigned unless one of the name tests below matches. With no match, none of the
        ' six group blocks runs, so the level shown is 1 and TextBox16 keeps what was typed.
        Dim expgroup As String

        ' Each line compares the selected list item with one species name and sets that species'
        ' growth group. Every test runs, even after a match, so if a name were ever listed twice
        ' the later line would decide. The item text has to match the literal exactly, including
        ' punctuation such as in "Mr. Mime", "Farfetch'd" and "Ho-Oh". The only group names the
        ' tables below recognise are "Slow", "Medium Slow", "Medium Fast", "Fast", "Fluctuating"
        ' and "Erratic". Any other spelling here leaves the species at level 1.
        If Form1.ComboBox12.SelectedItem = "Bulbasaur" Then expgroup = "Medium Slow"
        ' Ivysaur and Venusaur take the same group as Bulbasaur, so all three give the same level
        ' for the same experience. With Medium Slow, 560 experience gives level 10, and 1059860 or
        ' more gives level 100, after which TextBox16 is set to 1059860.
        If Form1.ComboBox12.SelectedItem = "Ivysaur" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Venusaur" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Charmander" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Charmeleon" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Charizard" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Squirtle" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Wartortle" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Blastoise" Then expgroup = "Medium Slow"

        ' Caterpie, Metapod and Butterfree use Medium Fast, the table whose entries are exact
        ' cubes. Typing 8 gives level 2 and 27 gives level 3, while 7 falls below entry 1 and
        ' stays at level 1.
        If Form1.ComboBox12.SelectedItem = "Caterpie" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Metapod" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Butterfree" Then expgroup = "Medium Fast"

        ' Blank lines only group the source visually. Every line is its own If and runs whether or
        ' not an earlier one matched, so the order of these lines matters only for a name that
        ' appears more than once.
        If Form1.ComboBox12.SelectedItem = "Weedle" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Kakuna" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Beedrill" Then expgroup = "Medium Fast"

        ' Pidgey maps to Medium Slow, whose thresholds for levels 2 and 3 (9 and 57) lie much
        ' further apart than Medium Fast's (8 and 27). So 30 experience gives level 2 here but
        ' level 3 for a Medium Fast species such as Rattata below.
        If Form1.ComboBox12.SelectedItem = "Pidgey" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Pidgeotto" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Pidgeot" Then expgroup = "Medium Slow"

        If Form1.ComboBox12.SelectedItem = "Rattata" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Raticate" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Spearow" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Fearow" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Ekans" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Arbok" Then expgroup = "Medium Fast"

        ' Pikachu and Raichu share Medium Fast. For them 125 experience equals entry 4 exactly and
        ' gives level 5, while 124 only passes entry 3 (64) and gives level 4.
        If Form1.ComboBox12.SelectedItem = "Pikachu" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Raichu" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Sandshrew" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Sandslash" Then expgroup = "Medium Fast"

        ' The two Nidoran lines differ only by the ♀ and ♂ signs. The list items must carry the
        ' same characters for either line to match.
        If Form1.ComboBox12.SelectedItem = "Nidoran♀" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Nidorina" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Nidoqueen" Then expgroup = "Medium Slow"

        ' Both Nidoran lines assign Medium Slow. An item carrying the other sign would match the
        ' other line, but the group, and so the level, would come out the same. An item with
        ' neither sign matches neither line and stays at level 1.
        If Form1.ComboBox12.SelectedItem = "Nidoran♂" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Nidorino" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Nidoking" Then expgroup = "Medium Slow"

        ' Clefairy is the first species given "Fast". With that table, 6 experience gives level 2
        ' and 800 gives level 10, where Medium Fast needs 1000. Its cap is 800000, so 900000 typed
        ' for Clefairy shows level 100 and is rewritten to 800000.
        If Form1.ComboBox12.SelectedItem = "Clefairy" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Clefable" Then expgroup = "Fast"

        If Form1.ComboBox12.SelectedItem = "Vulpix" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Ninetales" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Jigglypuff" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Wigglytuff" Then expgroup = "Fast"

        ' Zubat and Golbat use Medium Fast, the same group that Crobat gets further down, so the
        ' three give matching levels for any experience.
        If Form1.ComboBox12.SelectedItem = "Zubat" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Golbat" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Oddish" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Gloom" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Vileplume" Then expgroup = "Medium Slow"


        ' Paras and Parasect use Medium Fast: 512 experience equals entry 7 and gives level 8, and
        ' 511 gives level 7 because it passes only entry 6 (343).
        If Form1.ComboBox12.SelectedItem = "Paras" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Parasect" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Venonat" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Venomoth" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Diglett" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Dugtrio" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Meowth" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Persian" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Psyduck" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Golduck" Then expgroup = "Medium Fast"


        If Form1.ComboBox12.SelectedItem = "Mankey" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Primeape" Then expgroup = "Medium Fast"

        ' Growlithe and Arcanine are the first species given "Slow". In that table level 10 needs
        ' 1250, and the cap is 1250000, so 1300000 typed here shows level 100 and the field
        ' becomes 1250000.
        If Form1.ComboBox12.SelectedItem = "Growlithe" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Arcanine" Then expgroup = "Slow"

        If Form1.ComboBox12.SelectedItem = "Poliwag" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Poliwhirl" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Poliwrath" Then expgroup = "Medium Slow"

        ' Abra, Kadabra and Alakazam use Medium Slow: 419 experience reaches entry 8 and gives
        ' level 9, and it takes 560 to reach level 10.
        If Form1.ComboBox12.SelectedItem = "Abra" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Kadabra" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Alakazam" Then expgroup = "Medium Slow"

        If Form1.ComboBox12.SelectedItem = "Machop" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Machoke" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Machamp" Then expgroup = "Medium Slow"

        If Form1.ComboBox12.SelectedItem = "Bellsprout" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Weepinbell" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Victreebel" Then expgroup = "Medium Slow"

        ' Tentacool and Tentacruel use Slow, so 911 experience reaches entry 8 and gives level 9,
        ' while the same 911 would give level 9 for Medium Fast too (entry 8 is 729, entry 9 is
        ' 1000).
        If Form1.ComboBox12.SelectedItem = "Tentacool" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Tentacruel" Then expgroup = "Slow"

        If Form1.ComboBox12.SelectedItem = "Geodude" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Graveler" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Golem" Then expgroup = "Medium Slow"

        If Form1.ComboBox12.SelectedItem = "Ponyta" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Rapidash" Then expgroup = "Medium Fast"

        ' Slowpoke and Slowbro take "Medium Fast" even though their names contain the word Slow.
        ' Only the string after the equals sign decides the table, and the species name plays no
        ' part in the search.
        If Form1.ComboBox12.SelectedItem = "Slowpoke" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Slowbro" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Magnemite" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Magneton" Then expgroup = "Medium Fast"

        ' The apostrophe in "Farfetch'd" sits inside a double-quoted string, so it is part of the
        ' literal and does not start a comment. The list item has to use that same plain
        ' apostrophe character, not a curly one, for the whole-string test to match.
        If Form1.ComboBox12.SelectedItem = "Farfetch'd" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Doduo" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Dodrio" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Seel" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Dewgong" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Grimer" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Muk" Then expgroup = "Medium Fast"

        ' Shellder and Cloyster use Slow: 300 experience passes entry 5 (270) but not entry 6
        ' (428), so they show level 6.
        If Form1.ComboBox12.SelectedItem = "Shellder" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Cloyster" Then expgroup = "Slow"

        ' Gastly, Haunter and Gengar take Medium Slow, so the cap they can reach is 1059860, not
        ' the 1250000 that Slow species reach.
        If Form1.ComboBox12.SelectedItem = "Gastly" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Haunter" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Gengar" Then expgroup = "Medium Slow"

        If Form1.ComboBox12.SelectedItem = "Onix" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Drowzee" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Hypno" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Krabby" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Kingler" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Voltorb" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Electrode" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Exeggcute" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Exeggutor" Then expgroup = "Slow"

        If Form1.ComboBox12.SelectedItem = "Cubone" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Marowak" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Hitmonlee" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Hitmonchan" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Lickitung" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Koffing" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Weezing" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Rhyhorn" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Rhydon" Then expgroup = "Slow"

        ' Chansey is Fast while Tangela on the next line is Medium Fast. With 1100 experience
        ' Chansey reaches level 11, since entry 10 of Fast is 1064, while Tangela stays at level
        ' 10, since entry 10 of Medium Fast is 1331.
        If Form1.ComboBox12.SelectedItem = "Chansey" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Tangela" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Kangaskhan" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Horsea" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Seadra" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Goldeen" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Seaking" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Staryu" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Starmie" Then expgroup = "Slow"

        If Form1.ComboBox12.SelectedItem = "Mr. Mime" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Scyther" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Jynx" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Electabuzz" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Magmar" Then expgroup = "Medium Fast"
        ' Pinsir and Tauros switch to Slow in the middle of a run of Medium Fast lines. With 1000
        ' experience Pinsir shows level 9 (Slow entry 8 is 911, entry 9 is 1250), while Magmar on
        ' the line above shows level 10.
        If Form1.ComboBox12.SelectedItem = "Pinsir" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Tauros" Then expgroup = "Slow"

        If Form1.ComboBox12.SelectedItem = "Magikarp" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Gyarados" Then expgroup = "Slow"

        If Form1.ComboBox12.SelectedItem = "Lapras" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Ditto" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Eevee" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Vaporeon" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Jolteon" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Flareon" Then expgroup = "Medium Fast"
        ' The test is whole-string equality, so "Porygon" does not match "Porygon2" or
        ' "Porygon-Z". Those items are caught by their own lines further down, which give the same
        ' Medium Fast group.
        If Form1.ComboBox12.SelectedItem = "Porygon" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Omanyte" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Omastar" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Kabuto" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Kabutops" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Aerodactyl" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Snorlax" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Articuno" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Zapdos" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Moltres" Then expgroup = "Slow"

        If Form1.ComboBox12.SelectedItem = "Dratini" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Dragonair" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Dragonite" Then expgroup = "Slow"

        If Form1.ComboBox12.SelectedItem = "Mewtwo" Then expgroup = "Slow"

        ' "Mew" matches only an item that is exactly "Mew", so it does not catch "Mewtwo" above.
        ' Mew gets Medium Slow while Mewtwo gets Slow, so 1059860 experience shows level 100 for
        ' Mew but level 94 for Mewtwo, whose entry 93 is 1038230.
        If Form1.ComboBox12.SelectedItem = "Mew" Then expgroup = "Medium Slow"

        If Form1.ComboBox12.SelectedItem = "Chikorita" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Bayleef" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Meganium" Then expgroup = "Medium Slow"

        If Form1.ComboBox12.SelectedItem = "Cyndaquil" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Quilava" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Typhlosion" Then expgroup = "Medium Slow"

        If Form1.ComboBox12.SelectedItem = "Totodile" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Croconaw" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Feraligatr" Then expgroup = "Medium Slow"

        If Form1.ComboBox12.SelectedItem = "Sentret" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Furret" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Hoothoot" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Noctowl" Then expgroup = "Medium Fast"

        ' Ledyba and Ledian use Fast: 51 experience equals entry 3 and gives level 4, and 100
        ' equals entry 4 and gives level 5.
        If Form1.ComboBox12.SelectedItem = "Ledyba" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Ledian" Then expgroup = "Fast"

        If Form1.ComboBox12.SelectedItem = "Spinarak" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Ariados" Then expgroup = "Fast"

        If Form1.ComboBox12.SelectedItem = "Crobat" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Chinchou" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Lanturn" Then expgroup = "Slow"

        If Form1.ComboBox12.SelectedItem = "Pichu" Then expgroup = "Medium Fast"
        ' Cleffa gets Fast, the same group as Clefairy and Clefable above, and Igglybuff likewise
        ' matches Jigglypuff, so these pairs show the same level for the same experience.
        If Form1.ComboBox12.SelectedItem = "Cleffa" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Igglybuff" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Togepi" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Togetic" Then expgroup = "Fast"

        If Form1.ComboBox12.SelectedItem = "Natu" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Xatu" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Mareep" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Flaaffy" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Ampharos" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Bellossom" Then expgroup = "Medium Slow"

        If Form1.ComboBox12.SelectedItem = "Marill" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Azumarill" Then expgroup = "Fast"

        If Form1.ComboBox12.SelectedItem = "Sudowoodo" Then expgroup = "Medium Fast"
        ' Politoed takes Medium Slow while Sudowoodo just above takes Medium Fast. With 130
        ' experience Politoed shows level 4 (entry 3 is 96, entry 4 is 135) and Sudowoodo shows
        ' level 5 (entry 4 is 125).
        If Form1.ComboBox12.SelectedItem = "Politoed" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Hoppip" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Skiploom" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Jumpluff" Then expgroup = "Medium Slow"

        If Form1.ComboBox12.SelectedItem = "Aipom" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Sunkern" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Sunflora" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Yanma" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Wooper" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Quagsire" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Espeon" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Umbreon" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Murkrow" Then expgroup = "Medium Slow"

        If Form1.ComboBox12.SelectedItem = "Slowking" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Misdreavus" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Unown" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Wobbuffet" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Girafarig" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Pineco" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Forretress" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Dunsparce" Then expgroup = "Medium Fast"

        ' Gligar gets Medium Slow, as Gliscor does further down, while Steelix on the next line
        ' gets Medium Fast like Onix earlier.
        If Form1.ComboBox12.SelectedItem = "Gligar" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Steelix" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Snubbull" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Granbull" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Qwilfish" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Scizor" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Shuckle" Then expgroup = "Medium Slow"

        If Form1.ComboBox12.SelectedItem = "Heracross" Then expgroup = "Slow"

        If Form1.ComboBox12.SelectedItem = "Sneasel" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Teddiursa" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Ursaring" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Slugma" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Magcargo" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Swinub" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Piloswine" Then expgroup = "Slow"

        If Form1.ComboBox12.SelectedItem = "Corsola" Then expgroup = "Fast"

        If Form1.ComboBox12.SelectedItem = "Remoraid" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Octillery" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Delibird" Then expgroup = "Fast"

        If Form1.ComboBox12.SelectedItem = "Mantine" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Skarmory" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Houndour" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Houndoom" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Kingdra" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Phanpy" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Donphan" Then expgroup = "Medium Fast"
        ' The digit 2 is part of the literal, so the list item must read "Porygon2" with no space
        ' for this line to match.
        If Form1.ComboBox12.SelectedItem = "Porygon2" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Stantler" Then expgroup = "Slow"

        If Form1.ComboBox12.SelectedItem = "Smeargle" Then expgroup = "Fast"

        If Form1.ComboBox12.SelectedItem = "Tyrogue" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Hitmontop" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Smoochum" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Elekid" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Magby" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Miltank" Then expgroup = "Slow"

        If Form1.ComboBox12.SelectedItem = "Blissey" Then expgroup = "Fast"

        If Form1.ComboBox12.SelectedItem = "Raikou" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Entei" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Suicune" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Larvitar" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Pupitar" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Tyranitar" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Lugia" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Ho-Oh" Then expgroup = "Slow"

        ' Celebi gets Medium Slow right after a run of Slow lines, so its cap is 1059860, and
        ' experience between that and 1250000 shows level 100 for Celebi but a lower level for the
        ' Slow species above.
        If Form1.ComboBox12.SelectedItem = "Celebi" Then expgroup = "Medium Slow"

        If Form1.ComboBox12.SelectedItem = "Treecko" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Grovyle" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Sceptile" Then expgroup = "Medium Slow"

        If Form1.ComboBox12.SelectedItem = "Torchic" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Combusken" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Blaziken" Then expgroup = "Medium Slow"

        If Form1.ComboBox12.SelectedItem = "Mudkip" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Marshtomp" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Swampert" Then expgroup = "Medium Slow"

        If Form1.ComboBox12.SelectedItem = "Poochyena" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Mightyena" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Zigzagoon" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Linoone" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Wurmple" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Silcoon" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Beautifly" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Cascoon" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Dustox" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Lotad" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Lombre" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Ludicolo" Then expgroup = "Medium Slow"

        If Form1.ComboBox12.SelectedItem = "Seedot" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Nuzleaf" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Shiftry" Then expgroup = "Medium Slow"

        If Form1.ComboBox12.SelectedItem = "Taillow" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Swellow" Then expgroup = "Medium Slow"

        If Form1.ComboBox12.SelectedItem = "Wingull" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Pelipper" Then expgroup = "Medium Fast"

        ' Ralts, Kirlia and Gardevoir use Slow, the same group that Gallade gets further down.
        If Form1.ComboBox12.SelectedItem = "Ralts" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Kirlia" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Gardevoir" Then expgroup = "Slow"

        If Form1.ComboBox12.SelectedItem = "Surskit" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Masquerain" Then expgroup = "Medium Fast"


        ' First species mapped to "Fluctuating". That table's level-100 value, 1640000, is the
        ' largest of the six, so these species need the most experience to reach the cap.
        If Form1.ComboBox12.SelectedItem = "Shroomish" Then expgroup = "Fluctuating"
        ' Shroomish and Breloom use Fluctuating, which needs only 4 for level 2 and 540 for level
        ' 10, yet ends at 1640000, above Slow's 1250000. So 1500000 typed for Breloom shows level
        ' 97 (entry 96 is 1460276) and is left as typed, while the same number for a Slow species
        ' shows level 100 and is cut to 1250000.
        If Form1.ComboBox12.SelectedItem = "Breloom" Then expgroup = "Fluctuating"

        If Form1.ComboBox12.SelectedItem = "Slakoth" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Vigoroth" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Slaking" Then expgroup = "Slow"

        ' First species mapped to "Erratic". Its level-100 value, 600000, is the smallest of the
        ' six tables.
        If Form1.ComboBox12.SelectedItem = "Nincada" Then expgroup = "Erratic"
        ' Nincada, Ninjask and Shedinja use Erratic: 15 experience gives level 2 and 1800 gives
        ' level 10. Typing 700000 passes the last entry, shows level 100 and rewrites the field to
        ' 600000.
        If Form1.ComboBox12.SelectedItem = "Ninjask" Then expgroup = "Erratic"
        If Form1.ComboBox12.SelectedItem = "Shedinja" Then expgroup = "Erratic"

        If Form1.ComboBox12.SelectedItem = "Whismur" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Loudred" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Exploud" Then expgroup = "Medium Slow"

        ' Makuhita and Hariyama use Fluctuating: 50 experience passes entry 3 (32) but not entry 4
        ' (65), which gives level 4.
        If Form1.ComboBox12.SelectedItem = "Makuhita" Then expgroup = "Fluctuating"
        If Form1.ComboBox12.SelectedItem = "Hariyama" Then expgroup = "Fluctuating"

        If Form1.ComboBox12.SelectedItem = "Azurill" Then expgroup = "Fast"

        If Form1.ComboBox12.SelectedItem = "Nosepass" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Skitty" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Delcatty" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Sableye" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Mawile" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Aron" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Lairon" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Aggron" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Meditite" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Medicham" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Electrike" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Manectric" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Plusle" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Minun" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Volbeat" Then expgroup = "Erratic"
        ' Volbeat and Illumise sit next to each other but map to different groups. With 100
        ' experience Volbeat shows level 3 from Erratic, where entry 2 is 52 and entry 3 is 122,
        ' while Illumise shows level 5 from Fluctuating, where entry 4 is 65 and entry 5 is 112.
        If Form1.ComboBox12.SelectedItem = "Illumise" Then expgroup = "Fluctuating"

        If Form1.ComboBox12.SelectedItem = "Roselia" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Gulpin" Then expgroup = "Fluctuating"
        If Form1.ComboBox12.SelectedItem = "Swalot" Then expgroup = "Fluctuating"
        If Form1.ComboBox12.SelectedItem = "Carvanha" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Sharpedo" Then expgroup = "Slow"

        If Form1.ComboBox12.SelectedItem = "Wailmer" Then expgroup = "Fluctuating"
        If Form1.ComboBox12.SelectedItem = "Wailord" Then expgroup = "Fluctuating"

        If Form1.ComboBox12.SelectedItem = "Numel" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Camerupt" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Torkoal" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Spoink" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Grumpig" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Spinda" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Trapinch" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Vibrava" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Flygon" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Cacnea" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Cacturne" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Swablu" Then expgroup = "Erratic"
        If Form1.ComboBox12.SelectedItem = "Altaria" Then expgroup = "Erratic"
        If Form1.ComboBox12.SelectedItem = "Zangoose" Then expgroup = "Erratic"
        If Form1.ComboBox12.SelectedItem = "Seviper" Then expgroup = "Fluctuating"
        ' Lunatone and Solrock use Fast, so 51 experience gives them level 4. Barboach on Medium
        ' Fast a few lines below gets level 3 from the same 51, since it passes 27 but not 64.
        If Form1.ComboBox12.SelectedItem = "Lunatone" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Solrock" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Barboach" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Whiscash" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Corphish" Then expgroup = "Fluctuating"
        If Form1.ComboBox12.SelectedItem = "Crawdaunt" Then expgroup = "Fluctuating"
        If Form1.ComboBox12.SelectedItem = "Baltoy" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Claydol" Then expgroup = "Medium Fast"
        ' Lileep through Milotic use Erratic. Typing 599999 passes entry 98 (591882) but not the
        ' last entry, so the level is 99 and the field is left as typed.
        If Form1.ComboBox12.SelectedItem = "Lileep" Then expgroup = "Erratic"
        If Form1.ComboBox12.SelectedItem = "Cradily" Then expgroup = "Erratic"
        If Form1.ComboBox12.SelectedItem = "Anorith" Then expgroup = "Erratic"
        If Form1.ComboBox12.SelectedItem = "Armaldo" Then expgroup = "Erratic"
        If Form1.ComboBox12.SelectedItem = "Feebas" Then expgroup = "Erratic"
        If Form1.ComboBox12.SelectedItem = "Milotic" Then expgroup = "Erratic"
        If Form1.ComboBox12.SelectedItem = "Castform" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Kecleon" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Shuppet" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Banette" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Duskull" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Dusclops" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Tropius" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Chimecho" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Absol" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Wynaut" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Snorunt" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Glalie" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Spheal" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Sealeo" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Walrein" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Clamperl" Then expgroup = "Erratic"
        If Form1.ComboBox12.SelectedItem = "Huntail" Then expgroup = "Erratic"
        If Form1.ComboBox12.SelectedItem = "Gorebyss" Then expgroup = "Erratic"
        If Form1.ComboBox12.SelectedItem = "Relicanth" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Luvdisc" Then expgroup = "Fast"
        ' Bagon, Shelgon and Salamence use Slow, as do the species from Beldum to Deoxys that
        ' follow, so all of them share the 1250000 cap.
        If Form1.ComboBox12.SelectedItem = "Bagon" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Shelgon" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Salamence" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Beldum" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Metang" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Metagross" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Regirock" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Regice" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Registeel" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Latias" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Latios" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Kyogre" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Groudon" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Rayquaza" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Jirachi" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Deoxys" Then expgroup = "Slow"

        If Form1.ComboBox12.SelectedItem = "Turtwig" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Grotle" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Torterra" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Chimchar" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Monferno" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Infernape" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Piplup" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Prinplup" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Empoleon" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Starly" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Staravia" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Staraptor" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Bidoof" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Bibarel" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Kricketot" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Kricketune" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Shinx" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Luxio" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Luxray" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Budew" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Roserade" Then expgroup = "Medium Slow"
        ' Cranidos, Rampardos, Shieldon and Bastiodon use Erratic, so a level of 100 needs only
        ' 600000 experience for them.
        If Form1.ComboBox12.SelectedItem = "Cranidos" Then expgroup = "Erratic"
        If Form1.ComboBox12.SelectedItem = "Rampardos" Then expgroup = "Erratic"
        If Form1.ComboBox12.SelectedItem = "Shieldon" Then expgroup = "Erratic"
        If Form1.ComboBox12.SelectedItem = "Bastiodon" Then expgroup = "Erratic"
        If Form1.ComboBox12.SelectedItem = "Burmy" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Wormadam" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Mothim" Then expgroup = "Medium Fast"

        If Form1.ComboBox12.SelectedItem = "Combee" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Vespiquen" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Pachirisu" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Buizel" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Floatzel" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Cherubi" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Cherrim" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Shellos" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Gastrodon" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Ambipom" Then expgroup = "Fast"
        ' Drifloon and Drifblim use Fluctuating, so a level of 100 needs 1640000 for them, the
        ' most of any group.
        If Form1.ComboBox12.SelectedItem = "Drifloon" Then expgroup = "Fluctuating"
        If Form1.ComboBox12.SelectedItem = "Drifblim" Then expgroup = "Fluctuating"
        If Form1.ComboBox12.SelectedItem = "Buneary" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Lopunny" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Mismagius" Then expgroup = "Fast"

        If Form1.ComboBox12.SelectedItem = "Honchkrow" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Glameow" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Purugly" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Chingling" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Stunky" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Skuntank" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Bronzor" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Bronzong" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Bonsly" Then expgroup = "Medium Fast"
        ' "Mime Jr." ends with a period that has to be in the list item too. An item written "Mime
        ' Jr" without it matches no line and stays at level 1.
        If Form1.ComboBox12.SelectedItem = "Mime Jr." Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Happiny" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Chatot" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Spiritomb" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Gible" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Gabite" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Garchomp" Then expgroup = "Slow"
        ' Munchlax gets Slow, the same group as Snorlax earlier, so the two share the 1250000 cap.
        If Form1.ComboBox12.SelectedItem = "Munchlax" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Riolu" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Lucario" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Hippopotas" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Hippowdon" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Skorupi" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Drapion" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Croagunk" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Toxicroak" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Carnivine" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Finneon" Then expgroup = "Erratic"
        If Form1.ComboBox12.SelectedItem = "Lumineon" Then expgroup = "Erratic"
        If Form1.ComboBox12.SelectedItem = "Mantyke" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Snover" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Abomasnow" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Weavile" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Magnezone" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Lickilicky" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Rhyperior" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Tangrowth" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Electivire" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Magmortar" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Togekiss" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Yanmega" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Leafeon" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Glaceon" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Gliscor" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Mamoswine" Then expgroup = "Slow"
        ' The hyphen in "Porygon-Z" has to match the list item exactly. An item that uses a
        ' different dash character matches no line and shows level 1.
        If Form1.ComboBox12.SelectedItem = "Porygon-Z" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Gallade" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Probopass" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Dusknoir" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Froslass" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Rotom" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Uxie" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Mesprit" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Azelf" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Dialga" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Palkia" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Heatran" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Regigigas" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Giratina" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Cresselia" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Phione" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Manaphy" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Darkrai" Then expgroup = "Slow"
        ' Shaymin gets Medium Slow in the middle of a run of Slow lines, so its cap is 1059860
        ' where its neighbours' cap is 1250000.
        If Form1.ComboBox12.SelectedItem = "Shaymin" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Arceus" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Victini" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Snivy" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Servine" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Serperior" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Tepig" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Pignite" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Emboar" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Oshawott" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Dewott" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Samurott" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Patrat" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Watchog" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Lillipup" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Herdier" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Stoutland" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Purrloin" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Liepard" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Pansage" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Simisage" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Pansear" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Simisear" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Panpour" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Simipour" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Munna" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Musharna" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Pidove" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Tranquill" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Unfezant" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Blitzle" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Zebstrika" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Roggenrola" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Boldore" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Gigalith" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Woobat" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Swoobat" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Drilbur" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Excadrill" Then expgroup = "Medium Fast"
        ' Audino is one of the few Fast species in this part of the list, so 800 experience gives
        ' it level 10 where its Medium Slow neighbours from Timburr on reach only level 11 at 742.
        ' Each line is still tested on its own.
        If Form1.ComboBox12.SelectedItem = "Audino" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Timburr" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Gurdurr" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Conkeldurr" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Tympole" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Palpitoad" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Seismitoad" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Throh" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Sawk" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Sewaddle" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Swadloon" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Leavanny" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Venipede" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Whirlipede" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Scolipede" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Cottonee" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Whimsicott" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Petilil" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Lilligant" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Basculin" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Sandile" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Krokorok" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Krookodile" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Darumaka" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Darmanitan" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Maractus" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Dwebble" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Crustle" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Scraggy" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Scrafty" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Sigilyph" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Yamask" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Cofagrigus" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Tirtouga" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Carracosta" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Archen" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Archeops" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Trubbish" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Garbodor" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Zorua" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Zoroark" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Minccino" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Cinccino" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Gothita" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Gothorita" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Gothitelle" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Solosis" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Duosion" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Reuniclus" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Ducklett" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Swanna" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Vanillite" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Vanillish" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Vanilluxe" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Deerling" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Sawsbuck" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Emolga" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Karrablast" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Escavalier" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Foongus" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Amoonguss" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Frillish" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Jellicent" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Alomomola" Then expgroup = "Fast"
        If Form1.ComboBox12.SelectedItem = "Joltik" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Galvantula" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Ferroseed" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Ferrothorn" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Klink" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Klang" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Klinklang" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Tynamo" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Eelektrik" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Eelektross" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Elgyem" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Beheeyem" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Litwick" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Lampent" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Chandelure" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Axew" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Fraxure" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Haxorus" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Cubchoo" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Beartic" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Cryogonal" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Shelmet" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Accelgor" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Stunfisk" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Mienfoo" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Mienshao" Then expgroup = "Medium Slow"
        If Form1.ComboBox12.SelectedItem = "Druddigon" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Golett" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Golurk" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Pawniard" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Bisharp" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Bouffalant" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Rufflet" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Braviary" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Vullaby" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Mandibuzz" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Heatmor" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Durant" Then expgroup = "Medium Fast"
        If Form1.ComboBox12.SelectedItem = "Deino" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Zweilous" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Hydreigon" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Larvesta" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Volcarona" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Cobalion" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Terrakion" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Virizion" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Tornadus" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Thundurus" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Reshiram" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Zekrom" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Landorus" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Kyurem" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Keldeo" Then expgroup = "Slow"
        If Form1.ComboBox12.SelectedItem = "Meloetta" Then expgroup = "Slow"
        ' Genesect is the last name test. From here on expgroup holds the group from whichever
        ' line matched, or Nothing if none did. In that case every comparison with a group name
        ' below is False, so no table runs.
        If Form1.ComboBox12.SelectedItem = "Genesect" Then expgroup = "Slow"



        ' Becomes True only when entry 99 of the chosen table is reached. It alone decides whether
        ' TextBox16 is rewritten at the end.
        Dim enough As Boolean = False

        ' Shared by all six table loops and set to 0 only here. This works because expgroup holds
        ' a single value, so at most one loop runs. If a second loop ran, it would start at 100
        ' and do nothing.
        Dim i As Integer = 0

        ' Each table below is one comma-separated string of 100 thresholds. Entry i is the least
        ' experience for level i + 1, so entry 0 (0) is level 1 and entry 99 is level 100.
        Dim levels As String
        ' Assigned only inside the block that runs, from that block's own Split. Nothing keeps the
        ' array between calls, so every call re-splits its table and an edited table string takes
        ' effect on the next call.
        Dim levelarray() As String

        ' The six blocks are separate If statements rather than ElseIf branches. At most one
        ' matches because the group names are distinct. Each block repeats the same search, so a
        ' change to how the level is found has to be made in all six.
        If expgroup = "Slow" Then
            ' For levels 2 to 100, the Slow entry for level L equals 5 × L³ / 4 rounded down. For
            ' example, level 3 is 5 × 27 / 4 = 33.75 → 33, and level 100 is 5 × 1000000 / 4 =
            ' 1250000.
            levels = "0,10,33,80,156,270,428,640,911,1250,1663,2160,2746,3430,4218,5120,6141,7290,8573,10000,11576,13310,15208,17280,19531,21970,24603,27440,30486,33750,37238,40960,44921,49130,53593,58320,63316,68590,74148,80000,86151,92610,99383,106480,113906,121670,129778,138240,147061,156250,165813,175760,186096,196830,207968,219520,231491,243890,256723,270000,283726,297910,312558,327680,343281,359370,375953,393040,410636,428750,447388,466560,486271,506530,527343,548720,570666,593190,616298,640000,664301,689210,714733,740880,767656,795070,823128,851840,881211,911250,941963,973360,1005446,1038230,1071718,1105920,1140841,1176490,1212873,1250000"
            ' CType turns "," into a one-element Char array, so the split is on commas only. The
            ' string must yield at least 100 entries, because the loop reads indexes 0 to 99 and a
            ' shorter list would throw once indexed past its end. Extra entries would be ignored.
            ' Every entry must be a plain number that CDbl can convert.
            levelarray = levels.Split(CType(",", Char()))
            ' The loop does not stop at the first threshold above the experience. It checks all
            ' 100 entries and keeps the last one reached. That gives the right level only because
            ' each table rises from one entry to the next; an entry lower than the one before it
            ' would let a later, smaller threshold overwrite the level.
            Do While i < 100
                ' A threshold reached exactly counts, since the test is >=. Example for Slow: 100
                ' experience passes entry 3 (80) but not entry 4 (156), so the level is 4.
                ' Comparing the Integer experience with the Double from CDbl is exact here, as
                ' every value is a whole number well inside the range a Double holds exactly.
                If currentexp >= CDbl(levelarray(i)) Then
                    ' Adding 1 turns the zero-based index into a level, so index 0 gives level 1
                    ' and index 99 gives level 100. Each pass that reaches its threshold
                    ' overwrites the value from before, so when the loop ends it holds the level
                    ' of the highest threshold reached.
                    finallevel = i + 1
                    ' True only at i = 99. The level-100 entry is kept as the cap so that
                    ' experience above it can be pulled back to exactly that value.
                    If finallevel = 100 Then
                        ' CInt is enough for the cap: the largest level-100 value in any table,
                        ' 1640000, fits easily in an Integer.
                        maxexp = CInt(levelarray(i))
                        ' Set together with maxexp so the two stay in step. Nothing sets it back
                        ' to False during the call, so once the last entry is reached the rewrite
                        ' at the end is certain.
                        enough = True
                    End If

                End If
                ' i grows by one on every pass whether or not the threshold was reached. The loop
                ' has no early exit, so it makes exactly 100 passes and ends with i at 100.
                i += 1
            Loop
        End If

        ' Runs only when the name list chose Medium Slow. The search inside is the same as in the
        ' Slow block with a different table, and it writes the same finallevel, maxexp and enough.
        If expgroup = "Medium Slow" Then
            ' The Medium Slow table does not follow one simple power the way the Medium Fast table
            ' does. Level 2 needs 9, level 3 needs 57, and level 100 needs 1059860.
            levels = "0,9,57,96,135,179,236,314,419,560,742,973,1261,1612,2035,2535,3120,3798,4575,5460,6458,7577,8825,10208,11735,13411,15244,17242,19411,21760,24294,27021,29949,33084,36435,40007,43808,47846,52127,56660,61450,66505,71833,77440,83335,89523,96012,102810,109923,117360,125126,133229,141677,150476,159635,169159,179056,189334,199999,211060,222522,234393,246681,259392,272535,286115,300140,314618,329555,344960,360838,377197,394045,411388,429235,447591,466464,485862,505791,526260,547274,568841,590969,613664,636935,660787,685228,710266,735907,762160,789030,816525,844653,873420,902835,932903,963632,995030,1027103,1059860"
            levelarray = levels.Split(CType(",", Char()))
            ' Example for Medium Slow at the top end: 1059859 passes entry 98 (1027103) but not
            ' 1059860, so the level is 99, enough stays False and the field keeps what was typed.
            Do While i < 100
                ' Example for Medium Slow: 100 experience lies between 96 (entry 3, level 4) and
                ' 135 (entry 4, level 5), so the level is 4.
                If currentexp >= CDbl(levelarray(i)) Then
                    finallevel = i + 1
                    If finallevel = 100 Then
                        ' For Medium Slow the cap stored here is 1059860, so 2000000 typed for a
                        ' species such as Bulbasaur shows level 100 and comes back as 1059860.
                        maxexp = CInt(levelarray(i))
                        enough = True
                    End If

                End If
                i += 1
            Loop
        End If

        ' Runs only for Medium Fast, with the same search as the blocks above over the table of
        ' cubes.
        If expgroup = "Medium Fast" Then
            ' For levels 2 to 100, the Medium Fast entry for level L is exactly L³. Level 10 needs
            ' 1000, and level 100 needs 1000000.
            levels = "0,8,27,64,125,216,343,512,729,1000,1331,1728,2197,2744,3375,4096,4913,5832,6859,8000,9261,10648,12167,13824,15625,17576,19683,21952,24389,27000,29791,32768,35937,39304,42875,46656,50653,54872,59319,64000,68921,74088,79507,85184,91125,97336,103823,110592,117649,125000,132651,140608,148877,157464,166375,175616,185193,195112,205379,216000,226981,238328,250047,262144,274625,287496,300763,314432,328509,343000,357911,373248,389017,405224,421875,438976,456533,474552,493039,512000,531441,551368,571787,592704,614125,636056,658503,681472,704969,729000,753571,778688,804357,830584,857375,884736,912673,941192,970299,1000000"
            levelarray = levels.Split(CType(",", Char()))
            ' Example for Medium Fast at the top end: 999999 passes entry 98 (970299) but not
            ' 1000000, which gives level 99 with no rewrite.
            Do While i < 100
                ' Example for Medium Fast: 1500 experience passes 1331 (level 11) but not 1728
                ' (level 12), which gives level 11. Experience of 1200000 passes entry 99, which
                ' gives level 100 and a cap of 1000000.
                If currentexp >= CDbl(levelarray(i)) Then
                    finallevel = i + 1
                    If finallevel = 100 Then
                        ' The Medium Fast cap is 1000000, so any typed value at or above it is
                        ' written back as exactly 1000000.
                        maxexp = CInt(levelarray(i))
                        enough = True
                    End If

                End If
                i += 1
            Loop
        End If

        ' Runs only for Fast, with the same search as the other blocks over the Fast table.
        If expgroup = "Fast" Then
            ' For levels 2 to 100, the Fast entry for level L equals 4 × L³ / 5 rounded down. For
            ' example, level 2 is 6.4 → 6, level 3 is 21.6 → 21, and level 100 is 800000.
            levels = "0,6,21,51,100,172,274,409,583,800,1064,1382,1757,2195,2700,3276,3930,4665,5487,6400,7408,8518,9733,11059,12500,14060,15746,17561,19511,21600,23832,26214,28749,31443,34300,37324,40522,43897,47455,51200,55136,59270,63605,68147,72900,77868,83058,88473,94119,100000,106120,112486,119101,125971,133100,140492,148154,156089,164303,172800,181584,190662,200037,209715,219700,229996,240610,251545,262807,274400,286328,298598,311213,324179,337500,351180,365226,379641,394431,409600,425152,441094,457429,474163,491300,508844,526802,545177,563975,583200,602856,622950,643485,664467,685900,707788,730138,752953,776239,800000"
            levelarray = levels.Split(CType(",", Char()))
            ' Example for Fast at the top end: 799999 passes entry 98 (776239) but not 800000, so
            ' the level is 99 and the field is left alone.
            Do While i < 100
                ' Example for Fast: 100 experience equals entry 4 exactly, so that threshold
                ' counts as reached and the level is 5.
                If currentexp >= CDbl(levelarray(i)) Then
                    finallevel = i + 1
                    If finallevel = 100 Then
                        ' The Fast cap is 800000. For a Fast species, 900000 typed shows level 100
                        ' and becomes 800000.
                        maxexp = CInt(levelarray(i))
                        enough = True
                    End If

                End If
                i += 1
            Loop
        End If

        ' Runs only for Fluctuating, with the same search as the other blocks over the Fluctuating
        ' table.
        If expgroup = "Fluctuating" Then
            ' The Fluctuating table rises slowly at low levels but ends highest of all six, at
            ' 1640000. Its gaps between neighbouring entries are uneven, yet each entry is still
            ' larger than the one before, which the search depends on.
            levels = "0,4,13,32,65,112,178,276,393,540,745,967,1230,1591,1957,2457,3046,3732,4526,5440,6482,7666,9003,10506,12187,14060,16140,18439,20974,23760,26811,30146,33780,37731,42017,46656,50653,55969,60505,66560,71677,78533,84277,91998,98415,107069,114205,123863,131766,142500,151222,163105,172697,185807,196322,210739,222231,238036,250562,267840,281456,300293,315059,335544,351520,373744,390991,415050,433631,459620,479600,507617,529063,559209,582187,614566,639146,673863,700115,737280,765275,804997,834809,877201,908905,954084,987754,1035837,1071552,1122660,1160499,1214753,1254796,1312322,1354652,1415577,1460276,1524731,1571884,1640000"
            levelarray = levels.Split(CType(",", Char()))
            ' Example for Fluctuating at the top end: 1639999 passes entry 98 (1571884) but not
            ' 1640000, which gives level 99 with no rewrite.
            Do While i < 100
                ' Example for Fluctuating: 100 experience lies between 65 (entry 4, level 5) and
                ' 112 (entry 5, level 6), so the level is 5.
                If currentexp >= CDbl(levelarray(i)) Then
                    finallevel = i + 1
                    If finallevel = 100 Then
                        ' The Fluctuating cap, 1640000, is the largest stored by any block, so it
                        ' is the highest value this method can write back to TextBox16.
                        maxexp = CInt(levelarray(i))
                        enough = True
                    End If

                End If
                i += 1
            Loop
        End If

        ' Runs only for Erratic, with the same search as the other blocks over the Erratic table.
        If expgroup = "Erratic" Then
            ' The Erratic table starts steeper than the others (15 for level 2) but ends lowest,
            ' at 600000. Like the other tables, each entry must stay above the one before it.
            levels = "0,15,52,122,237,406,637,942,1326,1800,2369,3041,3822,4719,5737,6881,8155,9564,11111,12800,14632,16610,18737,21012,23437,26012,28737,31610,34632,37800,41111,44564,48155,51881,55737,59719,63822,68041,72369,76800,81326,85942,90637,95406,100237,105122,110052,115015,120001,125000,131324,137795,144410,151165,158056,165079,172229,179503,186894,194400,202013,209728,217540,225443,233431,241496,249633,257834,267406,276458,286328,296358,305767,316074,326531,336255,346965,357812,367807,378880,390077,400293,411686,423190,433572,445239,457001,467489,479378,491346,501878,513934,526049,536557,548720,560922,571333,583539,591882,600000"
            levelarray = levels.Split(CType(",", Char()))
            ' Example for Erratic at the top end: exactly 600000 reaches entry 99, shows level 100
            ' and is written back as the same 600000.
            Do While i < 100
                ' Example for Erratic: 100 experience lies between 52 (entry 2, level 3) and 122
                ' (entry 3, level 4), which gives level 3.
                If currentexp >= CDbl(levelarray(i)) Then
                    finallevel = i + 1
                    If finallevel = 100 Then
                        ' The Erratic cap, 600000, is the smallest stored by any block. For an
                        ' Erratic species, 650000 typed shows level 100 and becomes 600000.
                        maxexp = CInt(levelarray(i))
                        enough = True
                    End If

                End If
                i += 1
            Loop
        End If

        ' Covers every case where no threshold was reached: a species missing from the name list,
        ' a group name no table recognises, or negative experience. When a table does run with
        ' non-negative experience, entry 0 already makes the level at least 1.
        If finallevel <= 0 Then
            ' After this step the value shown is never 0 or negative. For example, −5 typed for a
            ' Slow species reaches no threshold, since even entry 0 is 0, and shows level 1.
            finallevel = 1
        End If
        ' The level is written before the experience field may change. Whenever the cap applies,
        ' the level is already 100, so the rewrite below does not change what this field shows.
        Form1.TextBox4.Text = CStr(finallevel)

        ' Only experience at or above the chosen table's level-100 value is rewritten. For
        ' example, Medium Fast 1200000 becomes 1000000, while exactly 1000000 is written back
        ' unchanged. Below the cap, the typed text is left as it was, including non-numeric text
        ' that was read as 0.
        If enough = True Then
            ' The cap is written as a whole number, so a fractional entry that rounded up to the
            ' level-100 value is replaced by that exact value.
            Form1.TextBox16.Text = CStr(maxexp)
        End If

    End Sub

End Module
