Partial Module Pokemonid
    ''' <summary>
    ''' Looks up the English species name for a national index number. The declaration has no As
    ''' clause, so the return type is Object, not String, and the function compiles only while
    ''' Option Strict is Off for this file. The returned Object is either a String or Nothing. Code
    ''' that needs a String gets it through an implicit conversion on assignment, which Option
    ''' Strict Off allows. The parameter is an Integer taken ByVal, so the caller's variable is
    ''' never changed, and any Integer is accepted with no range check and no exception. A caller
    ''' passing a Double is narrowed with banker's rounding before the lookup: 24.5 becomes 24 and
    ''' 25.5 becomes 26, which can name a different species than truncation would. As a module
    ''' member it needs no instance and can be called by its bare name.
    ''' </summary>
    Function pkmid(ByVal id As Integer)
        ' Declared without an initializer, so it starts as Nothing, and that default is the value
        ' returned when id matches none of the blocks below. Giving it an initial value here would
        ' change what every unknown id returns. Callers that test the result for Nothing would
        ' then have to change with it.
        Dim pokemon As String
        ' Every block below is a separate If, not ElseIf or Select Case, and none of them returns
        ' or exits early. Each call therefore evaluates all 649 comparisons no matter where the
        ' match is, so looking up 1 costs the same as looking up 649. Because every id tested is
        ' different, at most one block assigns, and the order of the blocks does not affect the
        ' result. That holds only while each number appears once. If a second block for an id
        ' already listed were added further down, its assignment would overwrite the earlier one,
        ' and the later name would be returned. The blocks run in unbroken ascending order from 1
        ' to 649, so the number in each test equals its position in the list. That makes a gap or
        ' a repeated number easy to spot when editing.
        If id = 1 Then
            ' Setting the variable does not end the call. After id 1 matches here, the remaining
            ' 648 tests still run and all fail, because no other block tests 1, so the value set
            ' here survives to the Return. Worked numbers: pkmid(1) performs 649 comparisons and
            ' one assignment. Id 1 is the lowest id that gets a name, so 0 already lies outside
            ' the recognized range, even though it is the default value of an Integer.
            pokemon = "Bulbasaur"
        End If
        ' Under Option Strict Off a caller can pass a String, and it is converted to Integer
        ' before the first test runs. Worked numbers: "25" becomes 25 and yields "Pikachu". "24.5"
        ' is parsed as a Double and rounded to 24. The hexadecimal form "&H19" also becomes 25.
        ' Text that does not parse as a number, such as "abc", throws InvalidCastException at the
        ' call site, so none of these tests ever runs for it.
        If id = 2 Then
            pokemon = "Ivysaur"
        End If
        ' Other arguments that the compiler converts silently also reach these tests as plain
        ' numbers. pkmid(Nothing) passes 0, the default of Integer, and returns Nothing.
        ' pkmid(True) passes -1, because Visual Basic converts True to -1, and it returns Nothing
        ' as well. Byte and Short values widen without loss, so pkmid(CByte(3)) returns the name
        ' assigned just below. None of these cases raises an error, so a wrong argument type shows
        ' up only as a missing name.
        If id = 3 Then
            pokemon = "Venusaur"
        End If
        If id = 4 Then
            pokemon = "Charmander"
        End If
        If id = 5 Then
            pokemon = "Charmeleon"
        End If
        If id = 6 Then
            pokemon = "Charizard"
        End If
        ' The recognized ids have one to three digits, so a caller that formats them with
        ' id.ToString("D3") gets the same width across the whole range. Worked numbers: 7 becomes
        ' "007", 25 becomes "025" and 649 stays "649". An id needing four digits would widen that
        ' text, but the highest id tested in this function is 649, so no named id reaches that
        ' width.
        If id = 7 Then
            pokemon = "Squirtle"
        End If
        If id = 8 Then
            pokemon = "Wartortle"
        End If
        If id = 9 Then
            pokemon = "Blastoise"
        End If
        If id = 10 Then
            pokemon = "Caterpie"
        End If
        If id = 11 Then
            pokemon = "Metapod"
        End If
        If id = 12 Then
            pokemon = "Butterfree"
        End If
        If id = 13 Then
            pokemon = "Weedle"
        End If
        If id = 14 Then
            pokemon = "Kakuna"
        End If
        If id = 15 Then
            pokemon = "Beedrill"
        End If
        If id = 16 Then
            pokemon = "Pidgey"
        End If
        If id = 17 Then
            pokemon = "Pidgeotto"
        End If
        ' "Pidgeot" for 18 is a prefix of "Pidgeotto" for 17, and 17 is tested first. A reverse
        ' search that walks ids upward and stops at the first name that StartsWith the typed text
        ' returns 17 for the input "Pidgeot" and never reaches 18. Reverse lookups over these
        ' names need an exact, whole-name comparison before any prefix matching, or some ids
        ' become unreachable by name.
        If id = 18 Then
            pokemon = "Pidgeot"
        End If
        If id = 19 Then
            pokemon = "Rattata"
        End If
        If id = 20 Then
            pokemon = "Raticate"
        End If
        If id = 21 Then
            pokemon = "Spearow"
        End If
        If id = 22 Then
            pokemon = "Fearow"
        End If
        If id = 23 Then
            pokemon = "Ekans"
        End If
        If id = 24 Then
            pokemon = "Arbok"
        End If
        ' A caller that keeps names in a zero-based list filled by calling pkmid(1), pkmid(2) and
        ' so on has to add 1 to a list position before it passes that position back here. Worked
        ' numbers: position 24 holds the result of this block, so pkmid(24 + 1) returns "Pikachu",
        ' while pkmid(24) returns "Arbok". Mixing the two numberings shifts every displayed name
        ' by one, with no error to reveal it.
        If id = 25 Then
            ' This name, like several others in the table, contains a lowercase i. Under the
            ' Turkish culture, "Pikachu".ToUpper() produces a dotted capital I. An uppercase key
            ' made on such a machine therefore does not equal one made with ToUpperInvariant or on
            ' another culture. Keys derived from these results that are stored or shared between
            ' machines need ordinal or invariant-culture case handling to stay comparable.
            pokemon = "Pikachu"
        End If
        If id = 26 Then
            pokemon = "Raichu"
        End If
        If id = 27 Then
            pokemon = "Sandshrew"
        End If
        If id = 28 Then
            pokemon = "Sandslash"
        End If
        ' The gender signs in the names for 29 and 32 are single UTF-16 characters, so Length
        ' reports 8 for either name. In UTF-8, however, each sign takes three bytes, and
        ' Encoding.UTF8.GetByteCount returns 10 for either name. A byte-limited field must be
        ' measured in bytes, not characters. Cutting such a name at a character-based limit can
        ' split the sign, and then the two names can no longer be told apart.
        If id = 29 Then
            ' This name ends with the female sign, a non-ASCII character, and the name for 32 ends
            ' with the male sign. Those two symbols are the only thing that tells the two results
            ' apart. The source file has to be saved in an encoding that keeps them. Any output
            ' that cannot show them, such as a plain text file, a console or a font without the
            ' glyphs, will make the two names look alike or unreadable. Code that compares the
            ' result with a typed string has to use the same symbol, not a letter such as F or M.
            ' If the symbol is stripped, both ids yield "Nidoran", so a dictionary keyed by the
            ' cleaned name would collide on them.
            pokemon = "Nidoran♀"
        End If
        If id = 30 Then
            pokemon = "Nidorina"
        End If
        If id = 31 Then
            pokemon = "Nidoqueen"
        End If
        If id = 32 Then
            ' Differs from the name for 29 only in its last character, the male sign; the notes
            ' there on encoding, comparison and stripping apply here too.
            pokemon = "Nidoran♂"
        End If
        ' "Nidorino" here and "Nidorina" for 30 differ only in their last letter. The six
        ' consecutive ids from 29 through 34 all return names that begin with "Nido". Prefix
        ' matching or typo-tolerant matching on user input therefore finds several candidates in
        ' this run. A reverse lookup over these entries has to compare whole names exactly before
        ' it falls back to looser matching, or it can return a neighbouring id.
        If id = 33 Then
            pokemon = "Nidorino"
        End If
        If id = 34 Then
            pokemon = "Nidoking"
        End If
        If id = 35 Then
            pokemon = "Clefairy"
        End If
        If id = 36 Then
            pokemon = "Clefable"
        End If
        If id = 37 Then
            pokemon = "Vulpix"
        End If
        If id = 38 Then
            pokemon = "Ninetales"
        End If
        If id = 39 Then
            pokemon = "Jigglypuff"
        End If
        If id = 40 Then
            pokemon = "Wigglytuff"
        End If
        If id = 41 Then
            pokemon = "Zubat"
        End If
        If id = 42 Then
            pokemon = "Golbat"
        End If
        If id = 43 Then
            pokemon = "Oddish"
        End If
        If id = 44 Then
            pokemon = "Gloom"
        End If
        If id = 45 Then
            pokemon = "Vileplume"
        End If
        If id = 46 Then
            pokemon = "Paras"
        End If
        If id = 47 Then
            pokemon = "Parasect"
        End If
        If id = 48 Then
            pokemon = "Venonat"
        End If
        If id = 49 Then
            pokemon = "Venomoth"
        End If
        If id = 50 Then
            pokemon = "Diglett"
        End If
        If id = 51 Then
            pokemon = "Dugtrio"
        End If
        If id = 52 Then
            pokemon = "Meowth"
        End If
        If id = 53 Then
            pokemon = "Persian"
        End If
        If id = 54 Then
            pokemon = "Psyduck"
        End If
        If id = 55 Then
            pokemon = "Golduck"
        End If
        If id = 56 Then
            pokemon = "Mankey"
        End If
        If id = 57 Then
            pokemon = "Primeape"
        End If
        If id = 58 Then
            pokemon = "Growlithe"
        End If
        If id = 59 Then
            pokemon = "Arcanine"
        End If
        If id = 60 Then
            pokemon = "Poliwag"
        End If
        If id = 61 Then
            pokemon = "Poliwhirl"
        End If
        If id = 62 Then
            pokemon = "Poliwrath"
        End If
        If id = 63 Then
            pokemon = "Abra"
        End If
        If id = 64 Then
            pokemon = "Kadabra"
        End If
        If id = 65 Then
            pokemon = "Alakazam"
        End If
        If id = 66 Then
            pokemon = "Machop"
        End If
        If id = 67 Then
            pokemon = "Machoke"
        End If
        If id = 68 Then
            pokemon = "Machamp"
        End If
        If id = 69 Then
            pokemon = "Bellsprout"
        End If
        If id = 70 Then
            pokemon = "Weepinbell"
        End If
        If id = 71 Then
            pokemon = "Victreebel"
        End If
        If id = 72 Then
            pokemon = "Tentacool"
        End If
        If id = 73 Then
            pokemon = "Tentacruel"
        End If
        If id = 74 Then
            pokemon = "Geodude"
        End If
        If id = 75 Then
            pokemon = "Graveler"
        End If
        If id = 76 Then
            pokemon = "Golem"
        End If
        If id = 77 Then
            pokemon = "Ponyta"
        End If
        If id = 78 Then
            pokemon = "Rapidash"
        End If
        If id = 79 Then
            pokemon = "Slowpoke"
        End If
        If id = 80 Then
            pokemon = "Slowbro"
        End If
        If id = 81 Then
            pokemon = "Magnemite"
        End If
        If id = 82 Then
            pokemon = "Magneton"
        End If
        If id = 83 Then
            ' The name contains an apostrophe. A caller that places the result inside quoted text,
            ' such as SQL, CSV or a quoted command argument, has to escape it there.
            pokemon = "Farfetch'd"
        End If
        If id = 84 Then
            pokemon = "Doduo"
        End If
        If id = 85 Then
            pokemon = "Dodrio"
        End If
        If id = 86 Then
            pokemon = "Seel"
        End If
        If id = 87 Then
            pokemon = "Dewgong"
        End If
        If id = 88 Then
            pokemon = "Grimer"
        End If
        If id = 89 Then
            pokemon = "Muk"
        End If
        If id = 90 Then
            pokemon = "Shellder"
        End If
        If id = 91 Then
            pokemon = "Cloyster"
        End If
        If id = 92 Then
            pokemon = "Gastly"
        End If
        If id = 93 Then
            pokemon = "Haunter"
        End If
        If id = 94 Then
            pokemon = "Gengar"
        End If
        If id = 95 Then
            pokemon = "Onix"
        End If
        If id = 96 Then
            pokemon = "Drowzee"
        End If
        If id = 97 Then
            pokemon = "Hypno"
        End If
        If id = 98 Then
            pokemon = "Krabby"
        End If
        If id = 99 Then
            pokemon = "Kingler"
        End If
        If id = 100 Then
            pokemon = "Voltorb"
        End If
        If id = 101 Then
            pokemon = "Electrode"
        End If
        If id = 102 Then
            pokemon = "Exeggcute"
        End If
        If id = 103 Then
            pokemon = "Exeggutor"
        End If
        If id = 104 Then
            pokemon = "Cubone"
        End If
        If id = 105 Then
            pokemon = "Marowak"
        End If
        If id = 106 Then
            pokemon = "Hitmonlee"
        End If
        If id = 107 Then
            pokemon = "Hitmonchan"
        End If
        If id = 108 Then
            pokemon = "Lickitung"
        End If
        If id = 109 Then
            pokemon = "Koffing"
        End If
        If id = 110 Then
            pokemon = "Weezing"
        End If
        If id = 111 Then
            pokemon = "Rhyhorn"
        End If
        If id = 112 Then
            pokemon = "Rhydon"
        End If
        If id = 113 Then
            pokemon = "Chansey"
        End If
        If id = 114 Then
            pokemon = "Tangela"
        End If
        If id = 115 Then
            pokemon = "Kangaskhan"
        End If
        If id = 116 Then
            pokemon = "Horsea"
        End If
        If id = 117 Then
            pokemon = "Seadra"
        End If
        If id = 118 Then
            pokemon = "Goldeen"
        End If
        If id = 119 Then
            pokemon = "Seaking"
        End If
        If id = 120 Then
            pokemon = "Staryu"
        End If
        If id = 121 Then
            pokemon = "Starmie"
        End If
        ' Any result placed in a URL path or query needs percent-encoding, for example with
        ' Uri.EscapeDataString. The space in this name has to become %20. Each gender sign in the
        ' names for 29 and 32 turns into three percent-encoded UTF-8 bytes. A URL built by plain
        ' concatenation breaks at the space, so a request made with it can name a different
        ' resource or fail.
        If id = 122 Then
            ' The name contains a period followed by a space. Code that splits the returned name
            ' on spaces or treats a period as a separator will cut it into two parts, and the same
            ' applies to "Mime Jr." for 439.
            pokemon = "Mr. Mime"
        End If
        If id = 123 Then
            pokemon = "Scyther"
        End If
        If id = 124 Then
            pokemon = "Jynx"
        End If
        If id = 125 Then
            pokemon = "Electabuzz"
        End If
        If id = 126 Then
            pokemon = "Magmar"
        End If
        If id = 127 Then
            pokemon = "Pinsir"
        End If
        If id = 128 Then
            pokemon = "Tauros"
        End If
        If id = 129 Then
            pokemon = "Magikarp"
        End If
        If id = 130 Then
            pokemon = "Gyarados"
        End If
        If id = 131 Then
            pokemon = "Lapras"
        End If
        If id = 132 Then
            pokemon = "Ditto"
        End If
        If id = 133 Then
            pokemon = "Eevee"
        End If
        If id = 134 Then
            pokemon = "Vaporeon"
        End If
        If id = 135 Then
            pokemon = "Jolteon"
        End If
        If id = 136 Then
            pokemon = "Flareon"
        End If
        ' The name assigned here is the leading part of "Porygon2" for 233 and "Porygon-Z" for
        ' 474. A cleanup that drops digits, or cuts a name at its first hyphen, turns both of
        ' those into this exact string. Three ids would then share one key. Comparing the
        ' untouched result keeps all three apart.
        If id = 137 Then
            pokemon = "Porygon"
        End If
        If id = 138 Then
            pokemon = "Omanyte"
        End If
        If id = 139 Then
            pokemon = "Omastar"
        End If
        If id = 140 Then
            pokemon = "Kabuto"
        End If
        If id = 141 Then
            pokemon = "Kabutops"
        End If
        If id = 142 Then
            pokemon = "Aerodactyl"
        End If
        If id = 143 Then
            pokemon = "Snorlax"
        End If
        If id = 144 Then
            pokemon = "Articuno"
        End If
        If id = 145 Then
            pokemon = "Zapdos"
        End If
        If id = 146 Then
            pokemon = "Moltres"
        End If
        If id = 147 Then
            pokemon = "Dratini"
        End If
        If id = 148 Then
            pokemon = "Dragonair"
        End If
        If id = 149 Then
            pokemon = "Dragonite"
        End If
        If id = 150 Then
            pokemon = "Mewtwo"
        End If
        ' "Mew" has only three characters, as does "Muk" for 89. A validation rule that requires
        ' at least four characters would reject both of these valid results. "Mew" is also a
        ' prefix of "Mewtwo" for 150, which is tested earlier. An upward scan with StartsWith or
        ' Contains on the input "Mew" therefore stops at 150, and only an equality test reaches
        ' 151.
        If id = 151 Then
            pokemon = "Mew"
        End If
        If id = 152 Then
            pokemon = "Chikorita"
        End If
        If id = 153 Then
            pokemon = "Bayleef"
        End If
        If id = 154 Then
            pokemon = "Meganium"
        End If
        If id = 155 Then
            pokemon = "Cyndaquil"
        End If
        If id = 156 Then
            pokemon = "Quilava"
        End If
        If id = 157 Then
            pokemon = "Typhlosion"
        End If
        If id = 158 Then
            pokemon = "Totodile"
        End If
        If id = 159 Then
            pokemon = "Croconaw"
        End If
        If id = 160 Then
            pokemon = "Feraligatr"
        End If
        If id = 161 Then
            pokemon = "Sentret"
        End If
        If id = 162 Then
            pokemon = "Furret"
        End If
        If id = 163 Then
            pokemon = "Hoothoot"
        End If
        If id = 164 Then
            pokemon = "Noctowl"
        End If
        If id = 165 Then
            pokemon = "Ledyba"
        End If
        If id = 166 Then
            pokemon = "Ledian"
        End If
        If id = 167 Then
            pokemon = "Spinarak"
        End If
        If id = 168 Then
            pokemon = "Ariados"
        End If
        If id = 169 Then
            pokemon = "Crobat"
        End If
        If id = 170 Then
            pokemon = "Chinchou"
        End If
        If id = 171 Then
            pokemon = "Lanturn"
        End If
        ' A Double or Long outside the Integer range, such as 3E9, or a Double NaN, cannot be
        ' narrowed to this parameter. With the default integer overflow checking, the conversion
        ' at the call throws OverflowException before the first test runs. Such input therefore
        ' produces an exception rather than the Nothing result that out-of-range Integer values
        ' get. A caller reading untrusted numbers has to handle both outcomes.
        If id = 172 Then
            pokemon = "Pichu"
        End If
        If id = 173 Then
            pokemon = "Cleffa"
        End If
        If id = 174 Then
            pokemon = "Igglybuff"
        End If
        If id = 175 Then
            pokemon = "Togepi"
        End If
        If id = 176 Then
            pokemon = "Togetic"
        End If
        If id = 177 Then
            pokemon = "Natu"
        End If
        If id = 178 Then
            pokemon = "Xatu"
        End If
        If id = 179 Then
            pokemon = "Mareep"
        End If
        If id = 180 Then
            pokemon = "Flaaffy"
        End If
        If id = 181 Then
            pokemon = "Ampharos"
        End If
        If id = 182 Then
            pokemon = "Bellossom"
        End If
        If id = 183 Then
            pokemon = "Marill"
        End If
        If id = 184 Then
            pokemon = "Azumarill"
        End If
        If id = 185 Then
            pokemon = "Sudowoodo"
        End If
        If id = 186 Then
            pokemon = "Politoed"
        End If
        If id = 187 Then
            pokemon = "Hoppip"
        End If
        If id = 188 Then
            pokemon = "Skiploom"
        End If
        If id = 189 Then
            pokemon = "Jumpluff"
        End If
        If id = 190 Then
            pokemon = "Aipom"
        End If
        If id = 191 Then
            pokemon = "Sunkern"
        End If
        If id = 192 Then
            pokemon = "Sunflora"
        End If
        If id = 193 Then
            pokemon = "Yanma"
        End If
        If id = 194 Then
            pokemon = "Wooper"
        End If
        If id = 195 Then
            pokemon = "Quagsire"
        End If
        If id = 196 Then
            pokemon = "Espeon"
        End If
        If id = 197 Then
            pokemon = "Umbreon"
        End If
        If id = 198 Then
            pokemon = "Murkrow"
        End If
        If id = 199 Then
            pokemon = "Slowking"
        End If
        ' The return type is Object, so under Option Strict Off a member call on the result, such
        ' as pkmid(200).Length, is bound at run time. The compiler does not check the member name.
        ' A misspelled member compiles and then throws MissingMemberException when it is reached.
        ' Converting with CStr first gives a String variable that the compiler checks. CStr of an
        ' unknown id's result is Nothing, so the Nothing check still applies afterwards.
        If id = 200 Then
            pokemon = "Misdreavus"
        End If
        If id = 201 Then
            pokemon = "Unown"
        End If
        If id = 202 Then
            pokemon = "Wobbuffet"
        End If
        If id = 203 Then
            pokemon = "Girafarig"
        End If
        If id = 204 Then
            pokemon = "Pineco"
        End If
        If id = 205 Then
            pokemon = "Forretress"
        End If
        If id = 206 Then
            pokemon = "Dunsparce"
        End If
        If id = 207 Then
            pokemon = "Gligar"
        End If
        If id = 208 Then
            pokemon = "Steelix"
        End If
        If id = 209 Then
            pokemon = "Snubbull"
        End If
        If id = 210 Then
            pokemon = "Granbull"
        End If
        If id = 211 Then
            pokemon = "Qwilfish"
        End If
        If id = 212 Then
            pokemon = "Scizor"
        End If
        If id = 213 Then
            pokemon = "Shuckle"
        End If
        If id = 214 Then
            pokemon = "Heracross"
        End If
        If id = 215 Then
            pokemon = "Sneasel"
        End If
        If id = 216 Then
            pokemon = "Teddiursa"
        End If
        If id = 217 Then
            pokemon = "Ursaring"
        End If
        If id = 218 Then
            pokemon = "Slugma"
        End If
        If id = 219 Then
            pokemon = "Magcargo"
        End If
        If id = 220 Then
            pokemon = "Swinub"
        End If
        If id = 221 Then
            pokemon = "Piloswine"
        End If
        If id = 222 Then
            pokemon = "Corsola"
        End If
        If id = 223 Then
            pokemon = "Remoraid"
        End If
        If id = 224 Then
            pokemon = "Octillery"
        End If
        If id = 225 Then
            pokemon = "Delibird"
        End If
        If id = 226 Then
            pokemon = "Mantine"
        End If
        If id = 227 Then
            pokemon = "Skarmory"
        End If
        If id = 228 Then
            pokemon = "Houndour"
        End If
        If id = 229 Then
            pokemon = "Houndoom"
        End If
        If id = 230 Then
            pokemon = "Kingdra"
        End If
        If id = 231 Then
            pokemon = "Phanpy"
        End If
        If id = 232 Then
            pokemon = "Donphan"
        End If
        ' Ordinal sorting places the three names that start with "Porygon" in this order:
        ' "Porygon" first, then "Porygon-Z", then the name assigned here. A shorter prefix sorts
        ' first, and the hyphen's code is below the digit's. Culture-aware sorting weighs hyphens
        ' differently and can produce another order. A list sorted one way and searched with the
        ' other comparison may miss these entries.
        If id = 233 Then
            ' The name contains a digit. A check that species names hold letters only would reject
            ' this valid result.
            pokemon = "Porygon2"
        End If
        If id = 234 Then
            pokemon = "Stantler"
        End If
        If id = 235 Then
            pokemon = "Smeargle"
        End If
        If id = 236 Then
            pokemon = "Tyrogue"
        End If
        If id = 237 Then
            pokemon = "Hitmontop"
        End If
        If id = 238 Then
            pokemon = "Smoochum"
        End If
        If id = 239 Then
            pokemon = "Elekid"
        End If
        If id = 240 Then
            pokemon = "Magby"
        End If
        If id = 241 Then
            pokemon = "Miltank"
        End If
        If id = 242 Then
            pokemon = "Blissey"
        End If
        If id = 243 Then
            pokemon = "Raikou"
        End If
        If id = 244 Then
            pokemon = "Entei"
        End If
        If id = 245 Then
            pokemon = "Suicune"
        End If
        If id = 246 Then
            pokemon = "Larvitar"
        End If
        If id = 247 Then
            pokemon = "Pupitar"
        End If
        If id = 248 Then
            pokemon = "Tyranitar"
        End If
        If id = 249 Then
            pokemon = "Lugia"
        End If
        If id = 250 Then
            ' The name contains a hyphen followed by a capital letter, as does "Porygon-Z" for
            ' 474. A case-sensitive comparison has to match that exact capitalization, both before
            ' and after the hyphen.
            pokemon = "Ho-Oh"
        End If
        If id = 251 Then
            pokemon = "Celebi"
        End If
        If id = 252 Then
            pokemon = "Treecko"
        End If
        If id = 253 Then
            pokemon = "Grovyle"
        End If
        If id = 254 Then
            pokemon = "Sceptile"
        End If
        If id = 255 Then
            pokemon = "Torchic"
        End If
        If id = 256 Then
            pokemon = "Combusken"
        End If
        If id = 257 Then
            pokemon = "Blaziken"
        End If
        If id = 258 Then
            pokemon = "Mudkip"
        End If
        If id = 259 Then
            pokemon = "Marshtomp"
        End If
        If id = 260 Then
            pokemon = "Swampert"
        End If
        If id = 261 Then
            pokemon = "Poochyena"
        End If
        If id = 262 Then
            pokemon = "Mightyena"
        End If
        If id = 263 Then
            pokemon = "Zigzagoon"
        End If
        If id = 264 Then
            pokemon = "Linoone"
        End If
        If id = 265 Then
            pokemon = "Wurmple"
        End If
        ' Equality between the result and a string literal follows the Option Compare setting of
        ' the calling file, not of this one. Worked example: with the default Binary setting,
        ' pkmid(266) = "silcoon" is False, while under Option Compare Text it is True. Two callers
        ' in files with different settings can disagree about the same id. Code that needs one
        ' fixed rule has to call String.Equals with an explicit StringComparison.
        If id = 266 Then
            pokemon = "Silcoon"
        End If
        If id = 267 Then
            pokemon = "Beautifly"
        End If
        If id = 268 Then
            pokemon = "Cascoon"
        End If
        If id = 269 Then
            pokemon = "Dustox"
        End If
        If id = 270 Then
            pokemon = "Lotad"
        End If
        If id = 271 Then
            pokemon = "Lombre"
        End If
        If id = 272 Then
            pokemon = "Ludicolo"
        End If
        If id = 273 Then
            pokemon = "Seedot"
        End If
        If id = 274 Then
            pokemon = "Nuzleaf"
        End If
        If id = 275 Then
            pokemon = "Shiftry"
        End If
        If id = 276 Then
            pokemon = "Taillow"
        End If
        If id = 277 Then
            pokemon = "Swellow"
        End If
        If id = 278 Then
            pokemon = "Wingull"
        End If
        If id = 279 Then
            pokemon = "Pelipper"
        End If
        If id = 280 Then
            pokemon = "Ralts"
        End If
        If id = 281 Then
            pokemon = "Kirlia"
        End If
        If id = 282 Then
            pokemon = "Gardevoir"
        End If
        ' An unknown id does not break text built from the result. "Name: " & pkmid(700) evaluates
        ' to "Name: " with nothing after it. String.Format("{0}", pkmid(700)) leaves the
        ' placeholder blank, and Console.WriteLine(pkmid(700)) prints a blank line. None of these
        ' throws. A missing name can therefore reach the screen unnoticed unless the caller tests
        ' for Nothing before it formats the result.
        If id = 283 Then
            pokemon = "Surskit"
        End If
        If id = 284 Then
            pokemon = "Masquerain"
        End If
        If id = 285 Then
            pokemon = "Shroomish"
        End If
        If id = 286 Then
            pokemon = "Breloom"
        End If
        If id = 287 Then
            pokemon = "Slakoth"
        End If
        If id = 288 Then
            pokemon = "Vigoroth"
        End If
        If id = 289 Then
            pokemon = "Slaking"
        End If
        If id = 290 Then
            pokemon = "Nincada"
        End If
        If id = 291 Then
            pokemon = "Ninjask"
        End If
        If id = 292 Then
            pokemon = "Shedinja"
        End If
        If id = 293 Then
            pokemon = "Whismur"
        End If
        If id = 294 Then
            pokemon = "Loudred"
        End If
        If id = 295 Then
            pokemon = "Exploud"
        End If
        If id = 296 Then
            pokemon = "Makuhita"
        End If
        If id = 297 Then
            pokemon = "Hariyama"
        End If
        If id = 298 Then
            pokemon = "Azurill"
        End If
        If id = 299 Then
            pokemon = "Nosepass"
        End If
        If id = 300 Then
            pokemon = "Skitty"
        End If
        If id = 301 Then
            pokemon = "Delcatty"
        End If
        If id = 302 Then
            pokemon = "Sableye"
        End If
        If id = 303 Then
            pokemon = "Mawile"
        End If
        If id = 304 Then
            pokemon = "Aron"
        End If
        If id = 305 Then
            pokemon = "Lairon"
        End If
        If id = 306 Then
            pokemon = "Aggron"
        End If
        If id = 307 Then
            pokemon = "Meditite"
        End If
        If id = 308 Then
            pokemon = "Medicham"
        End If
        If id = 309 Then
            pokemon = "Electrike"
        End If
        If id = 310 Then
            pokemon = "Manectric"
        End If
        If id = 311 Then
            pokemon = "Plusle"
        End If
        If id = 312 Then
            pokemon = "Minun"
        End If
        If id = 313 Then
            pokemon = "Volbeat"
        End If
        If id = 314 Then
            pokemon = "Illumise"
        End If
        If id = 315 Then
            pokemon = "Roselia"
        End If
        If id = 316 Then
            pokemon = "Gulpin"
        End If
        If id = 317 Then
            pokemon = "Swalot"
        End If
        ' A caller choosing a random species with Random.Next(1, 650) reaches every id this
        ' function names. The upper bound of Next is exclusive, so its results run from 1 to 649.
        ' Next(1, 649) would never produce 649. Next(0, 649) would sometimes produce 0, which
        ' returns Nothing. Both bounds have to move together with any change to the highest id
        ' tested here.
        If id = 318 Then
            pokemon = "Carvanha"
        End If
        If id = 319 Then
            pokemon = "Sharpedo"
        End If
        If id = 320 Then
            pokemon = "Wailmer"
        End If
        If id = 321 Then
            pokemon = "Wailord"
        End If
        If id = 322 Then
            pokemon = "Numel"
        End If
        If id = 323 Then
            pokemon = "Camerupt"
        End If
        If id = 324 Then
            pokemon = "Torkoal"
        End If
        If id = 325 Then
            pokemon = "Spoink"
        End If
        If id = 326 Then
            pokemon = "Grumpig"
        End If
        If id = 327 Then
            pokemon = "Spinda"
        End If
        If id = 328 Then
            pokemon = "Trapinch"
        End If
        If id = 329 Then
            pokemon = "Vibrava"
        End If
        If id = 330 Then
            pokemon = "Flygon"
        End If
        If id = 331 Then
            pokemon = "Cacnea"
        End If
        If id = 332 Then
            pokemon = "Cacturne"
        End If
        If id = 333 Then
            pokemon = "Swablu"
        End If
        If id = 334 Then
            pokemon = "Altaria"
        End If
        If id = 335 Then
            pokemon = "Zangoose"
        End If
        If id = 336 Then
            pokemon = "Seviper"
        End If
        If id = 337 Then
            pokemon = "Lunatone"
        End If
        If id = 338 Then
            pokemon = "Solrock"
        End If
        If id = 339 Then
            pokemon = "Barboach"
        End If
        If id = 340 Then
            pokemon = "Whiscash"
        End If
        If id = 341 Then
            pokemon = "Corphish"
        End If
        If id = 342 Then
            pokemon = "Crawdaunt"
        End If
        If id = 343 Then
            pokemon = "Baltoy"
        End If
        If id = 344 Then
            pokemon = "Claydol"
        End If
        If id = 345 Then
            pokemon = "Lileep"
        End If
        If id = 346 Then
            pokemon = "Cradily"
        End If
        If id = 347 Then
            pokemon = "Anorith"
        End If
        If id = 348 Then
            pokemon = "Armaldo"
        End If
        If id = 349 Then
            pokemon = "Feebas"
        End If
        ' The function reads nothing but its parameter and writes nothing but its local variable.
        ' Calls from several threads therefore share no state and need no locking. Two calls with
        ' the same id return equal strings, because every value assigned is a constant. A caller
        ' may cache results for as long as it likes, since nothing here changes from one call to
        ' the next.
        If id = 350 Then
            pokemon = "Milotic"
        End If
        If id = 351 Then
            pokemon = "Castform"
        End If
        If id = 352 Then
            pokemon = "Kecleon"
        End If
        If id = 353 Then
            pokemon = "Shuppet"
        End If
        If id = 354 Then
            pokemon = "Banette"
        End If
        If id = 355 Then
            pokemon = "Duskull"
        End If
        If id = 356 Then
            pokemon = "Dusclops"
        End If
        If id = 357 Then
            pokemon = "Tropius"
        End If
        If id = 358 Then
            pokemon = "Chimecho"
        End If
        If id = 359 Then
            pokemon = "Absol"
        End If
        If id = 360 Then
            pokemon = "Wynaut"
        End If
        If id = 361 Then
            pokemon = "Snorunt"
        End If
        If id = 362 Then
            pokemon = "Glalie"
        End If
        If id = 363 Then
            pokemon = "Spheal"
        End If
        If id = 364 Then
            pokemon = "Sealeo"
        End If
        If id = 365 Then
            pokemon = "Walrein"
        End If
        If id = 366 Then
            pokemon = "Clamperl"
        End If
        If id = 367 Then
            pokemon = "Huntail"
        End If
        If id = 368 Then
            pokemon = "Gorebyss"
        End If
        If id = 369 Then
            pokemon = "Relicanth"
        End If
        If id = 370 Then
            pokemon = "Luvdisc"
        End If
        If id = 371 Then
            pokemon = "Bagon"
        End If
        If id = 372 Then
            pokemon = "Shelgon"
        End If
        If id = 373 Then
            pokemon = "Salamence"
        End If
        If id = 374 Then
            pokemon = "Beldum"
        End If
        If id = 375 Then
            pokemon = "Metang"
        End If
        If id = 376 Then
            pokemon = "Metagross"
        End If
        If id = 377 Then
            pokemon = "Regirock"
        End If
        If id = 378 Then
            pokemon = "Regice"
        End If
        If id = 379 Then
            pokemon = "Registeel"
        End If
        If id = 380 Then
            pokemon = "Latias"
        End If
        ' "Latios" here and "Latias" for 380 differ in one letter, the fifth. Matching that
        ' accepts one wrong character, as spelling-tolerant search often does, treats each name as
        ' a hit for the other. The same is true of the pair for 30 and 33. Any such search over
        ' these names has to prefer an exact match when one exists, or it may return the
        ' neighbouring id.
        If id = 381 Then
            pokemon = "Latios"
        End If
        If id = 382 Then
            pokemon = "Kyogre"
        End If
        If id = 383 Then
            pokemon = "Groudon"
        End If
        If id = 384 Then
            pokemon = "Rayquaza"
        End If
        If id = 385 Then
            pokemon = "Jirachi"
        End If
        If id = 386 Then
            pokemon = "Deoxys"
        End If
        ' Every id from 1 to 649 has its own block and there are no gaps. Testing the result for
        ' Nothing and testing 1 <= id AndAlso id <= 649 therefore give the same answer for every
        ' Integer. A caller may use either test. If a block for a higher id is added above the
        ' Return, only the Nothing test keeps matching the function without an edit.
        If id = 387 Then
            pokemon = "Turtwig"
        End If
        If id = 388 Then
            pokemon = "Grotle"
        End If
        If id = 389 Then
            pokemon = "Torterra"
        End If
        If id = 390 Then
            pokemon = "Chimchar"
        End If
        If id = 391 Then
            pokemon = "Monferno"
        End If
        If id = 392 Then
            pokemon = "Infernape"
        End If
        If id = 393 Then
            pokemon = "Piplup"
        End If
        If id = 394 Then
            pokemon = "Prinplup"
        End If
        If id = 395 Then
            pokemon = "Empoleon"
        End If
        If id = 396 Then
            pokemon = "Starly"
        End If
        If id = 397 Then
            pokemon = "Staravia"
        End If
        If id = 398 Then
            pokemon = "Staraptor"
        End If
        If id = 399 Then
            pokemon = "Bidoof"
        End If
        If id = 400 Then
            pokemon = "Bibarel"
        End If
        If id = 401 Then
            pokemon = "Kricketot"
        End If
        If id = 402 Then
            pokemon = "Kricketune"
        End If
        If id = 403 Then
            pokemon = "Shinx"
        End If
        If id = 404 Then
            pokemon = "Luxio"
        End If
        If id = 405 Then
            pokemon = "Luxray"
        End If
        If id = 406 Then
            pokemon = "Budew"
        End If
        If id = 407 Then
            pokemon = "Roserade"
        End If
        If id = 408 Then
            pokemon = "Cranidos"
        End If
        If id = 409 Then
            pokemon = "Rampardos"
        End If
        If id = 410 Then
            pokemon = "Shieldon"
        End If
        If id = 411 Then
            pokemon = "Bastiodon"
        End If
        If id = 412 Then
            pokemon = "Burmy"
        End If
        If id = 413 Then
            pokemon = "Wormadam"
        End If
        If id = 414 Then
            pokemon = "Mothim"
        End If
        If id = 415 Then
            pokemon = "Combee"
        End If
        If id = 416 Then
            pokemon = "Vespiquen"
        End If
        If id = 417 Then
            pokemon = "Pachirisu"
        End If
        ' A reverse map from name to id, built by looping from 1 to 649 and calling
        ' Dictionary.Add, throws ArgumentException as soon as two ids return the same name. An
        ' accidental duplicate string in this table would surface there. With
        ' StringComparer.OrdinalIgnoreCase as the key comparer, names that differ only in letter
        ' case would collide too. The loop must skip or report Nothing results if its range ever
        ' extends past the named ids.
        If id = 418 Then
            pokemon = "Buizel"
        End If
        If id = 419 Then
            pokemon = "Floatzel"
        End If
        If id = 420 Then
            pokemon = "Cherubi"
        End If
        If id = 421 Then
            pokemon = "Cherrim"
        End If
        If id = 422 Then
            pokemon = "Shellos"
        End If
        If id = 423 Then
            pokemon = "Gastrodon"
        End If
        If id = 424 Then
            pokemon = "Ambipom"
        End If
        If id = 425 Then
            pokemon = "Drifloon"
        End If
        If id = 426 Then
            pokemon = "Drifblim"
        End If
        If id = 427 Then
            pokemon = "Buneary"
        End If
        If id = 428 Then
            pokemon = "Lopunny"
        End If
        If id = 429 Then
            pokemon = "Mismagius"
        End If
        If id = 430 Then
            pokemon = "Honchkrow"
        End If
        If id = 431 Then
            pokemon = "Glameow"
        End If
        If id = 432 Then
            pokemon = "Purugly"
        End If
        If id = 433 Then
            pokemon = "Chingling"
        End If
        If id = 434 Then
            pokemon = "Stunky"
        End If
        If id = 435 Then
            pokemon = "Skuntank"
        End If
        If id = 436 Then
            pokemon = "Bronzor"
        End If
        If id = 437 Then
            pokemon = "Bronzong"
        End If
        If id = 438 Then
            pokemon = "Bonsly"
        End If
        ' On Windows, a file or folder name that ends with a period has that period removed by the
        ' file system. A folder created from the result for 439 is therefore stored as "Mime Jr"
        ' without the final period. A later exact comparison between a directory listing and this
        ' function's result then fails. Appending an extension such as ".png" avoids the loss,
        ' because the name no longer ends with the period.
        If id = 439 Then
            ' The trailing period is part of the name. Trimming punctuation from the result
            ' changes it, so the trimmed text no longer matches this entry.
            pokemon = "Mime Jr."
        End If
        If id = 440 Then
            pokemon = "Happiny"
        End If
        If id = 441 Then
            pokemon = "Chatot"
        End If
        If id = 442 Then
            pokemon = "Spiritomb"
        End If
        If id = 443 Then
            pokemon = "Gible"
        End If
        If id = 444 Then
            pokemon = "Gabite"
        End If
        If id = 445 Then
            pokemon = "Garchomp"
        End If
        If id = 446 Then
            pokemon = "Munchlax"
        End If
        If id = 447 Then
            pokemon = "Riolu"
        End If
        If id = 448 Then
            pokemon = "Lucario"
        End If
        If id = 449 Then
            pokemon = "Hippopotas"
        End If
        If id = 450 Then
            pokemon = "Hippowdon"
        End If
        If id = 451 Then
            pokemon = "Skorupi"
        End If
        If id = 452 Then
            pokemon = "Drapion"
        End If
        If id = 453 Then
            pokemon = "Croagunk"
        End If
        If id = 454 Then
            pokemon = "Toxicroak"
        End If
        If id = 455 Then
            pokemon = "Carnivine"
        End If
        If id = 456 Then
            pokemon = "Finneon"
        End If
        If id = 457 Then
            pokemon = "Lumineon"
        End If
        If id = 458 Then
            pokemon = "Mantyke"
        End If
        If id = 459 Then
            pokemon = "Snover"
        End If
        ' Results come out in id order, not alphabetical order. Sorting them puts "Abomasnow" from
        ' 460 ahead of "Abra" from 63, because "o" sorts before "r" at the third character. After
        ' a sort, a name's position no longer gives its id. A caller that sorts has to keep each
        ' id alongside its name.
        If id = 460 Then
            pokemon = "Abomasnow"
        End If
        If id = 461 Then
            pokemon = "Weavile"
        End If
        If id = 462 Then
            pokemon = "Magnezone"
        End If
        If id = 463 Then
            pokemon = "Lickilicky"
        End If
        If id = 464 Then
            pokemon = "Rhyperior"
        End If
        If id = 465 Then
            pokemon = "Tangrowth"
        End If
        If id = 466 Then
            pokemon = "Electivire"
        End If
        If id = 467 Then
            pokemon = "Magmortar"
        End If
        If id = 468 Then
            pokemon = "Togekiss"
        End If
        If id = 469 Then
            pokemon = "Yanmega"
        End If
        If id = 470 Then
            pokemon = "Leafeon"
        End If
        If id = 471 Then
            pokemon = "Glaceon"
        End If
        If id = 472 Then
            pokemon = "Gliscor"
        End If
        If id = 473 Then
            pokemon = "Mamoswine"
        End If
        ' A caller that turns results into Visual Basic identifiers, such as Enum member names,
        ' has to replace several characters first. These are the hyphen here and in 250, the
        ' apostrophe in 83, the period and space in 122 and 439, and the gender signs in 29 and
        ' 32. None of them is allowed in an identifier. The digit in 233 is allowed because it
        ' does not come first.
        If id = 474 Then
            pokemon = "Porygon-Z"
        End If
        If id = 475 Then
            pokemon = "Gallade"
        End If
        If id = 476 Then
            pokemon = "Probopass"
        End If
        If id = 477 Then
            pokemon = "Dusknoir"
        End If
        If id = 478 Then
            pokemon = "Froslass"
        End If
        If id = 479 Then
            pokemon = "Rotom"
        End If
        If id = 480 Then
            pokemon = "Uxie"
        End If
        If id = 481 Then
            pokemon = "Mesprit"
        End If
        If id = 482 Then
            pokemon = "Azelf"
        End If
        If id = 483 Then
            pokemon = "Dialga"
        End If
        ' A caller that caches names in an array indexed directly by id needs 650 elements,
        ' indexes 0 to 649, so that names(649) exists. In Visual Basic, Dim names(649) declares
        ' exactly those 650 elements, because the number is the upper bound. Element 0 then stays
        ' Nothing, which matches what pkmid(0) returns. An array with one element fewer makes
        ' names(649) throw IndexOutOfRangeException.
        If id = 484 Then
            pokemon = "Palkia"
        End If
        If id = 485 Then
            pokemon = "Heatran"
        End If
        ' "Regigigas" here begins with the same four letters as the names for 377, 378 and 379,
        ' which come more than a hundred ids earlier. A prefix search for "Regi" returns four
        ' results whose ids are not adjacent. Grouping by name prefix therefore puts together ids
        ' that lie far apart in this table, so callers cannot assume that prefix matches form a
        ' contiguous id range.
        If id = 486 Then
            pokemon = "Regigigas"
        End If
        If id = 487 Then
            pokemon = "Giratina"
        End If
        If id = 488 Then
            pokemon = "Cresselia"
        End If
        If id = 489 Then
            pokemon = "Phione"
        End If
        If id = 490 Then
            pokemon = "Manaphy"
        End If
        If id = 491 Then
            pokemon = "Darkrai"
        End If
        If id = 492 Then
            pokemon = "Shaymin"
        End If
        If id = 493 Then
            pokemon = "Arceus"
        End If
        If id = 494 Then
            pokemon = "Victini"
        End If
        If id = 495 Then
            pokemon = "Snivy"
        End If
        If id = 496 Then
            pokemon = "Servine"
        End If
        If id = 497 Then
            pokemon = "Serperior"
        End If
        If id = 498 Then
            pokemon = "Tepig"
        End If
        If id = 499 Then
            pokemon = "Pignite"
        End If
        If id = 500 Then
            pokemon = "Emboar"
        End If
        If id = 501 Then
            pokemon = "Oshawott"
        End If
        If id = 502 Then
            pokemon = "Dewott"
        End If
        If id = 503 Then
            pokemon = "Samurott"
        End If
        If id = 504 Then
            pokemon = "Patrat"
        End If
        If id = 505 Then
            pokemon = "Watchog"
        End If
        If id = 506 Then
            pokemon = "Lillipup"
        End If
        If id = 507 Then
            pokemon = "Herdier"
        End If
        If id = 508 Then
            pokemon = "Stoutland"
        End If
        If id = 509 Then
            pokemon = "Purrloin"
        End If
        If id = 510 Then
            pokemon = "Liepard"
        End If
        If id = 511 Then
            pokemon = "Pansage"
        End If
        If id = 512 Then
            pokemon = "Simisage"
        End If
        If id = 513 Then
            pokemon = "Pansear"
        End If
        If id = 514 Then
            pokemon = "Simisear"
        End If
        If id = 515 Then
            pokemon = "Panpour"
        End If
        If id = 516 Then
            pokemon = "Simipour"
        End If
        ' The cost of one call does not depend on id, so a loop over all named ids multiplies it.
        ' Worked numbers: calling pkmid for each id from 1 to 649 performs 649 × 649 = 421,201
        ' integer comparisons but only 649 assignments. A caller that needs the names repeatedly,
        ' for example to fill a list, can call once per id and keep the results.
        If id = 517 Then
            pokemon = "Munna"
        End If
        If id = 518 Then
            pokemon = "Musharna"
        End If
        If id = 519 Then
            pokemon = "Pidove"
        End If
        If id = 520 Then
            pokemon = "Tranquill"
        End If
        If id = 521 Then
            pokemon = "Unfezant"
        End If
        If id = 522 Then
            pokemon = "Blitzle"
        End If
        If id = 523 Then
            pokemon = "Zebstrika"
        End If
        If id = 524 Then
            pokemon = "Roggenrola"
        End If
        If id = 525 Then
            pokemon = "Boldore"
        End If
        If id = 526 Then
            pokemon = "Gigalith"
        End If
        If id = 527 Then
            pokemon = "Woobat"
        End If
        If id = 528 Then
            pokemon = "Swoobat"
        End If
        If id = 529 Then
            pokemon = "Drilbur"
        End If
        If id = 530 Then
            pokemon = "Excadrill"
        End If
        If id = 531 Then
            pokemon = "Audino"
        End If
        If id = 532 Then
            pokemon = "Timburr"
        End If
        If id = 533 Then
            pokemon = "Gurdurr"
        End If
        If id = 534 Then
            pokemon = "Conkeldurr"
        End If
        If id = 535 Then
            pokemon = "Tympole"
        End If
        If id = 536 Then
            pokemon = "Palpitoad"
        End If
        If id = 537 Then
            pokemon = "Seismitoad"
        End If
        If id = 538 Then
            pokemon = "Throh"
        End If
        If id = 539 Then
            pokemon = "Sawk"
        End If
        If id = 540 Then
            pokemon = "Sewaddle"
        End If
        If id = 541 Then
            pokemon = "Swadloon"
        End If
        If id = 542 Then
            pokemon = "Leavanny"
        End If
        If id = 543 Then
            pokemon = "Venipede"
        End If
        If id = 544 Then
            pokemon = "Whirlipede"
        End If
        If id = 545 Then
            pokemon = "Scolipede"
        End If
        If id = 546 Then
            pokemon = "Cottonee"
        End If
        If id = 547 Then
            pokemon = "Whimsicott"
        End If
        If id = 548 Then
            pokemon = "Petilil"
        End If
        If id = 549 Then
            pokemon = "Lilligant"
        End If
        If id = 550 Then
            pokemon = "Basculin"
        End If
        If id = 551 Then
            pokemon = "Sandile"
        End If
        If id = 552 Then
            pokemon = "Krokorok"
        End If
        If id = 553 Then
            pokemon = "Krookodile"
        End If
        If id = 554 Then
            pokemon = "Darumaka"
        End If
        If id = 555 Then
            pokemon = "Darmanitan"
        End If
        If id = 556 Then
            pokemon = "Maractus"
        End If
        If id = 557 Then
            pokemon = "Dwebble"
        End If
        If id = 558 Then
            pokemon = "Crustle"
        End If
        If id = 559 Then
            pokemon = "Scraggy"
        End If
        If id = 560 Then
            pokemon = "Scrafty"
        End If
        If id = 561 Then
            pokemon = "Sigilyph"
        End If
        If id = 562 Then
            pokemon = "Yamask"
        End If
        If id = 563 Then
            pokemon = "Cofagrigus"
        End If
        If id = 564 Then
            pokemon = "Tirtouga"
        End If
        If id = 565 Then
            pokemon = "Carracosta"
        End If
        If id = 566 Then
            pokemon = "Archen"
        End If
        If id = 567 Then
            pokemon = "Archeops"
        End If
        If id = 568 Then
            pokemon = "Trubbish"
        End If
        If id = 569 Then
            pokemon = "Garbodor"
        End If
        If id = 570 Then
            pokemon = "Zorua"
        End If
        If id = 571 Then
            pokemon = "Zoroark"
        End If
        If id = 572 Then
            pokemon = "Minccino"
        End If
        If id = 573 Then
            pokemon = "Cinccino"
        End If
        If id = 574 Then
            pokemon = "Gothita"
        End If
        If id = 575 Then
            pokemon = "Gothorita"
        End If
        If id = 576 Then
            pokemon = "Gothitelle"
        End If
        If id = 577 Then
            pokemon = "Solosis"
        End If
        If id = 578 Then
            pokemon = "Duosion"
        End If
        If id = 579 Then
            pokemon = "Reuniclus"
        End If
        If id = 580 Then
            pokemon = "Ducklett"
        End If
        If id = 581 Then
            pokemon = "Swanna"
        End If
        If id = 582 Then
            pokemon = "Vanillite"
        End If
        If id = 583 Then
            pokemon = "Vanillish"
        End If
        If id = 584 Then
            pokemon = "Vanilluxe"
        End If
        If id = 585 Then
            pokemon = "Deerling"
        End If
        If id = 586 Then
            pokemon = "Sawsbuck"
        End If
        If id = 587 Then
            pokemon = "Emolga"
        End If
        If id = 588 Then
            pokemon = "Karrablast"
        End If
        If id = 589 Then
            pokemon = "Escavalier"
        End If
        If id = 590 Then
            pokemon = "Foongus"
        End If
        If id = 591 Then
            pokemon = "Amoonguss"
        End If
        If id = 592 Then
            pokemon = "Frillish"
        End If
        If id = 593 Then
            pokemon = "Jellicent"
        End If
        If id = 594 Then
            pokemon = "Alomomola"
        End If
        If id = 595 Then
            pokemon = "Joltik"
        End If
        If id = 596 Then
            pokemon = "Galvantula"
        End If
        If id = 597 Then
            pokemon = "Ferroseed"
        End If
        If id = 598 Then
            pokemon = "Ferrothorn"
        End If
        If id = 599 Then
            pokemon = "Klink"
        End If
        If id = 600 Then
            pokemon = "Klang"
        End If
        ' "Klink" for 599 is a prefix of "Klinklang" here, so a case-sensitive StartsWith or
        ' Contains search for "Klink" matches both. "Klang" for 600 also appears inside
        ' "Klinklang", but only with a lowercase k. A case-sensitive Contains("Klang") therefore
        ' matches only 600, while a case-insensitive one matches 600 and 601. Search results over
        ' these names change with the comparison chosen.
        If id = 601 Then
            pokemon = "Klinklang"
        End If
        If id = 602 Then
            pokemon = "Tynamo"
        End If
        If id = 603 Then
            pokemon = "Eelektrik"
        End If
        If id = 604 Then
            pokemon = "Eelektross"
        End If
        If id = 605 Then
            pokemon = "Elgyem"
        End If
        If id = 606 Then
            pokemon = "Beheeyem"
        End If
        If id = 607 Then
            pokemon = "Litwick"
        End If
        If id = 608 Then
            pokemon = "Lampent"
        End If
        If id = 609 Then
            pokemon = "Chandelure"
        End If
        If id = 610 Then
            pokemon = "Axew"
        End If
        If id = 611 Then
            pokemon = "Fraxure"
        End If
        If id = 612 Then
            pokemon = "Haxorus"
        End If
        If id = 613 Then
            pokemon = "Cubchoo"
        End If
        If id = 614 Then
            pokemon = "Beartic"
        End If
        If id = 615 Then
            pokemon = "Cryogonal"
        End If
        If id = 616 Then
            pokemon = "Shelmet"
        End If
        If id = 617 Then
            pokemon = "Accelgor"
        End If
        If id = 618 Then
            pokemon = "Stunfisk"
        End If
        If id = 619 Then
            pokemon = "Mienfoo"
        End If
        If id = 620 Then
            pokemon = "Mienshao"
        End If
        If id = 621 Then
            pokemon = "Druddigon"
        End If
        If id = 622 Then
            pokemon = "Golett"
        End If
        If id = 623 Then
            pokemon = "Golurk"
        End If
        If id = 624 Then
            pokemon = "Pawniard"
        End If
        If id = 625 Then
            pokemon = "Bisharp"
        End If
        If id = 626 Then
            pokemon = "Bouffalant"
        End If
        If id = 627 Then
            pokemon = "Rufflet"
        End If
        If id = 628 Then
            pokemon = "Braviary"
        End If
        If id = 629 Then
            pokemon = "Vullaby"
        End If
        If id = 630 Then
            pokemon = "Mandibuzz"
        End If
        ' The names are string literals, which .NET interns. pkmid(631) Is pkmid(631) is therefore
        ' True, because both calls return the same object. A name equal in text but built at run
        ' time, for example read from a file, is a different object, so Is returns False for it.
        ' Results must be compared with = or String.Equals, which compare text, never with Is.
        If id = 631 Then
            pokemon = "Heatmor"
        End If
        If id = 632 Then
            pokemon = "Durant"
        End If
        If id = 633 Then
            pokemon = "Deino"
        End If
        If id = 634 Then
            pokemon = "Zweilous"
        End If
        If id = 635 Then
            pokemon = "Hydreigon"
        End If
        If id = 636 Then
            pokemon = "Larvesta"
        End If
        If id = 637 Then
            pokemon = "Volcarona"
        End If
        If id = 638 Then
            pokemon = "Cobalion"
        End If
        If id = 639 Then
            pokemon = "Terrakion"
        End If
        If id = 640 Then
            pokemon = "Virizion"
        End If
        If id = 641 Then
            pokemon = "Tornadus"
        End If
        If id = 642 Then
            pokemon = "Thundurus"
        End If
        If id = 643 Then
            pokemon = "Reshiram"
        End If
        If id = 644 Then
            pokemon = "Zekrom"
        End If
        If id = 645 Then
            pokemon = "Landorus"
        End If
        If id = 646 Then
            pokemon = "Kyurem"
        End If
        If id = 647 Then
            pokemon = "Keldeo"
        End If
        ' Worked numbers near the end of the table: for id 648, the 647 earlier tests fail and
        ' this one passes. The test for 649 still runs and fails, so even the second-to-last entry
        ' costs the full 649 comparisons. The result then reaches the Return unchanged.
        If id = 648 Then
            pokemon = "Meloetta"
        End If
        ' This is the highest id with a name, so 649 is the upper bound of the range this function
        ' recognizes. Every id above it falls through to the Return and yields Nothing.
        If id = 649 Then
            ' The test for 649 is the last one, so for pkmid(649) all 648 earlier tests fail, this
            ' assignment runs, and control goes straight to the Return. A name for a higher id
            ' needs a new block between this End If and the Return. Callers that hard-code 649 as
            ' the upper bound, such as range checks or random-id bounds, need the same change.
            pokemon = "Genesect"
        End If

        ' This single exit returns whatever the last matching If block assigned. For any id
        ' outside 1 to 649, no block matches, and the String variable still holds its default, so
        ' the caller receives Nothing rather than an empty string or an exception. That covers 0,
        ' negative numbers and 650 or more. Worked numbers: pkmid(25) gives "Pikachu" and
        ' pkmid(649) gives "Genesect", while pkmid(0), pkmid(-1) and pkmid(650) all give Nothing.
        ' A caller that reads an index from save data should test the result with Is Nothing
        ' before calling any String member on it, because a member call such as Length on Nothing
        ' throws NullReferenceException. Any new entry must be placed above this line, because a
        ' block written after the Return would never run.
        Return pokemon
    End Function
End Module
