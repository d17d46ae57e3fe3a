' Converts an item's display name into a whole-number item id by testing the input against a fixed
' list of exact names, with one If block per name. There is a single function with no shared state
' and no setup, so calls can happen in any order and never affect each other. Any name not on the
' list gives 0, which is also the value for "None"; that includes Nothing and the empty string.
' The ids mostly rise by one in list order, but some numeric runs are produced by no name at all.
Partial Module Itemsid
    ''' <summary>
    ''' Gets its result purely by whole-string equality: there is no trimming, case folding, parsing
    ''' or table lookup. So " Potion", "potion" (under the default Option Compare Binary) or a name
    ''' with a plain e in place of é all fall through to 0. The function has no As clause, so its
    ''' return type is Object and the Integer arrives boxed; callers doing arithmetic or comparisons
    ''' on it need to convert it back. Example: iditemcard("Potion") returns 17,
    ''' iditemcard("potion") returns 0.
    ''' </summary>
    Public Function iditemcard(ByVal item2 As String)
        ' An Integer local is zero-initialised, and that 0 is what comes back whenever none of the
        ' tests below matches. So 0 means both "None" and "not recognised".
        Dim itemid2 As Integer
        ' Assigns the 0 the variable already holds, so a caller cannot tell "None" from an unknown
        ' name by the result alone. Passing Nothing does not throw, because Visual Basic's string
        ' = treats Nothing as the empty string; that matches no name here and also ends at 0.
        If item2 = "None" Then
            itemid2 = 0
        End If

        ' Each name gets its own If with no ElseIf, Return or Exit, so every comparison in the
        ' function runs on every call, even after a match. The work per call is therefore the same
        ' for every input. Since the ids are literals, not computed from position, moving these
        ' blocks around changes no result, except where the same name is tested twice. The
        ' parenthesised hex in the trailing comments is just the decimal id in base 16, for
        ' example 10 is 0x00A.
        If item2 = "Master Ball" Then
            itemid2 = 1 '(0x001)
        End If
        If item2 = "Ultra Ball" Then
            itemid2 = 2 '(0x002)
        End If
        If item2 = "Great Ball" Then
            itemid2 = 3 '(0x003)
        End If
        ' The literal holds the accented é, and the comparison is character by character. So "Poke
        ' Ball" without the accent, or an e followed by a separate combining accent mark, returns
        ' 0. The same holds for every other name below spelled with é.
        If item2 = "Poké Ball" Then
            itemid2 = 4 '(0x004)
        End If
        ' Ids 1 through 16 form an unbroken run ending at "Cherish Ball". Other ball names sit far
        ' away, from 492 upward, so "ball" items do not share one numeric range.
        If item2 = "Safari Ball" Then
            itemid2 = 5 '(0x005)
        End If
        If item2 = "Net Ball" Then
            itemid2 = 6 '(0x006)
        End If
        If item2 = "Dive Ball" Then
            itemid2 = 7 '(0x007)
        End If
        If item2 = "Nest Ball" Then
            itemid2 = 8 '(0x008)
        End If
        If item2 = "Repeat Ball" Then
            itemid2 = 9 '(0x009)
        End If
        If item2 = "Timer Ball" Then
            itemid2 = 10 '(0x00A)
        End If
        If item2 = "Luxury Ball" Then
            itemid2 = 11 '(0x00B)
        End If
        If item2 = "Premier Ball" Then
            itemid2 = 12 '(0x00C)
        End If
        If item2 = "Dusk Ball" Then
            itemid2 = 13 '(0x00D)
        End If
        If item2 = "Heal Ball" Then
            itemid2 = 14 '(0x00E)
        End If
        If item2 = "Quick Ball" Then
            itemid2 = 15 '(0x00F)
        End If
        If item2 = "Cherish Ball" Then
            itemid2 = 16 '(0x010)
        End If
        ' From here ids again climb by one per entry. In an unbroken run, a name's id is the run's
        ' first id plus its distance down the list: "Antidote" is one entry after "Potion", so it
        ' gets 17 + 1 = 18.
        If item2 = "Potion" Then
            itemid2 = 17 '(0x011)
        End If
        If item2 = "Antidote" Then
            itemid2 = 18 '(0x012)
        End If
        If item2 = "Burn Heal" Then
            itemid2 = 19 '(0x013)
        End If
        If item2 = "Ice Heal" Then
            itemid2 = 20 '(0x014)
        End If
        If item2 = "Awakening" Then
            itemid2 = 21 '(0x015)
        End If
        ' Matched exactly as spelled, "Parlyz Heal". Any other spelling of this item's name gives
        ' 0.
        If item2 = "Parlyz Heal" Then
            itemid2 = 22 '(0x016)
        End If
        If item2 = "Full Restore" Then
            itemid2 = 23 '(0x017)
        End If
        If item2 = "Max Potion" Then
            itemid2 = 24 '(0x018)
        End If
        If item2 = "Hyper Potion" Then
            itemid2 = 25 '(0x019)
        End If
        If item2 = "Super Potion" Then
            itemid2 = 26 '(0x01A)
        End If
        If item2 = "Full Heal" Then
            itemid2 = 27 '(0x01B)
        End If
        If item2 = "Revive" Then
            itemid2 = 28 '(0x01C)
        End If
        If item2 = "Max Revive" Then
            itemid2 = 29 '(0x01D)
        End If
        If item2 = "Fresh Water" Then
            itemid2 = 30 '(0x01E)
        End If
        If item2 = "Soda Pop" Then
            itemid2 = 31 '(0x01F)
        End If
        If item2 = "Lemonade" Then
            itemid2 = 32 '(0x020)
        End If
        If item2 = "Moomoo Milk" Then
            itemid2 = 33 '(0x021)
        End If
        ' Names written as one word, such as "EnergyPowder", only match without the space; "Energy
        ' Powder" gives 0. The same applies to later one-word names like "TinyMushroom",
        ' "BrightPowder" and "SilverPowder".
        If item2 = "EnergyPowder" Then
            itemid2 = 34 '(0x022)
        End If
        If item2 = "Energy Root" Then
            itemid2 = 35 '(0x023)
        End If
        If item2 = "Heal Powder" Then
            itemid2 = 36 '(0x024)
        End If
        If item2 = "Revival Herb" Then
            itemid2 = 37 '(0x025)
        End If
        If item2 = "Ether" Then
            itemid2 = 38 '(0x026)
        End If
        If item2 = "Max Ether" Then
            itemid2 = 39 '(0x027)
        End If
        If item2 = "Elixir" Then
            itemid2 = 40 '(0x028)
        End If
        If item2 = "Max Elixir" Then
            itemid2 = 41 '(0x029)
        End If
        If item2 = "Lava Cookie" Then
            itemid2 = 42 '(0x02A)
        End If
        If item2 = "Berry Juice" Then
            itemid2 = 43 '(0x02B)
        End If
        If item2 = "Sacred Ash" Then
            itemid2 = 44 '(0x02C)
        End If
        ' Capitals are part of the match, so "HP Up" matches but "Hp Up" or "HP UP" do not, unless
        ' the project sets Option Compare Text.
        If item2 = "HP Up" Then
            itemid2 = 45 '(0x02D)
        End If
        If item2 = "Protein" Then
            itemid2 = 46 '(0x02E)
        End If
        If item2 = "Iron" Then
            itemid2 = 47 '(0x02F)
        End If
        If item2 = "Carbos" Then
            itemid2 = 48 '(0x030)
        End If
        If item2 = "Calcium" Then
            itemid2 = 49 '(0x031)
        End If
        If item2 = "Rare Candy" Then
            itemid2 = 50 '(0x032)
        End If
        If item2 = "PP Up" Then
            itemid2 = 51 '(0x033)
        End If
        If item2 = "Zinc" Then
            itemid2 = 52 '(0x034)
        End If
        If item2 = "PP Max" Then
            itemid2 = 53 '(0x035)
        End If
        If item2 = "Old Gateau" Then
            itemid2 = 54 '(0x036)
        End If
        ' The trailing full stop belongs to the literal, so "Guard Spec" without it gives 0.
        If item2 = "Guard Spec." Then
            itemid2 = 55 '(0x037)
        End If
        If item2 = "Dire Hit" Then
            itemid2 = 56 '(0x038)
        End If
        If item2 = "X Attack" Then
            itemid2 = 57 '(0x039)
        End If
        If item2 = "X Defend" Then
            itemid2 = 58 '(0x03A)
        End If
        If item2 = "X Speed" Then
            itemid2 = 59 '(0x03B)
        End If
        If item2 = "X Accuracy" Then
            itemid2 = 60 '(0x03C)
        End If
        If item2 = "X Special" Then
            itemid2 = 61 '(0x03D)
        End If
        ' Both the full stop and the space after it must be present: "X Sp. Def" matches, but "X
        ' Sp.Def" and "X SpDef" do not.
        If item2 = "X Sp. Def" Then
            itemid2 = 62 '(0x03E)
        End If
        If item2 = "Poké Doll" Then
            itemid2 = 63 '(0x03F)
        End If
        If item2 = "Fluffy Tail" Then
            itemid2 = 64 '(0x040)
        End If
        If item2 = "Blue Flute" Then
            itemid2 = 65 '(0x041)
        End If
        If item2 = "Yellow Flute" Then
            itemid2 = 66 '(0x042)
        End If
        If item2 = "Red Flute" Then
            itemid2 = 67 '(0x043)
        End If
        If item2 = "Black Flute" Then
            itemid2 = 68 '(0x044)
        End If
        If item2 = "White Flute" Then
            itemid2 = 69 '(0x045)
        End If
        If item2 = "Shoal Salt" Then
            itemid2 = 70 '(0x046)
        End If
        If item2 = "Shoal Shell" Then
            itemid2 = 71 '(0x047)
        End If
        If item2 = "Red Shard" Then
            itemid2 = 72 '(0x048)
        End If
        If item2 = "Blue Shard" Then
            itemid2 = 73 '(0x049)
        End If
        If item2 = "Yellow Shard" Then
            itemid2 = 74 '(0x04A)
        End If
        If item2 = "Green Shard" Then
            itemid2 = 75 '(0x04B)
        End If
        ' The three repel names are tested as whole strings, not prefixes or substrings. "Repel"
        ' therefore never matches "Super Repel" or "Max Repel", and the order of these three tests
        ' does not affect any result.
        If item2 = "Super Repel" Then
            itemid2 = 76 '(0x04C)
        End If
        If item2 = "Max Repel" Then
            itemid2 = 77 '(0x04D)
        End If
        If item2 = "Escape Rope" Then
            itemid2 = 78 '(0x04E)
        End If
        If item2 = "Repel" Then
            itemid2 = 79 '(0x04F)
        End If
        If item2 = "Sun Stone" Then
            itemid2 = 80 '(0x050)
        End If
        If item2 = "Moon Stone" Then
            itemid2 = 81 '(0x051)
        End If
        If item2 = "Fire Stone" Then
            itemid2 = 82 '(0x052)
        End If
        ' "Thunderstone" is matched as one word with a lowercase s. The other stones keep their
        ' space, for example "Fire Stone".
        If item2 = "Thunderstone" Then
            itemid2 = 83 '(0x053)
        End If
        If item2 = "Water Stone" Then
            itemid2 = 84 '(0x054)
        End If
        If item2 = "Leaf Stone" Then
            itemid2 = 85 '(0x055)
        End If
        If item2 = "TinyMushroom" Then
            itemid2 = 86 '(0x056)
        End If
        If item2 = "Big Mushroom" Then
            itemid2 = 87 '(0x057)
        End If
        If item2 = "Pearl" Then
            itemid2 = 88 '(0x058)
        End If
        If item2 = "Big Pearl" Then
            itemid2 = 89 '(0x059)
        End If
        If item2 = "Stardust" Then
            itemid2 = 90 '(0x05A)
        End If
        If item2 = "Star Piece" Then
            itemid2 = 91 '(0x05B)
        End If
        If item2 = "Nugget" Then
            itemid2 = 92 '(0x05C)
        End If
        If item2 = "Heart Scale" Then
            itemid2 = 93 '(0x05D)
        End If
        If item2 = "Honey" Then
            itemid2 = 94 '(0x05E)
        End If
        If item2 = "Growth Mulch" Then
            itemid2 = 95 '(0x05F)
        End If
        If item2 = "Damp Mulch" Then
            itemid2 = 96 '(0x060)
        End If
        If item2 = "Stable Mulch" Then
            itemid2 = 97 '(0x061)
        End If
        If item2 = "Gooey Mulch" Then
            itemid2 = 98 '(0x062)
        End If
        ' The fossil names run contiguously from 99, so "Dome Fossil", fourth in the group, is 99
        ' + 3 = 102. "Old Amber" at 103 sits inside this run.
        If item2 = "Root Fossil" Then
            itemid2 = 99 '(0x063)
        End If
        If item2 = "Claw Fossil" Then
            itemid2 = 100 '(0x064)
        End If
        If item2 = "Helix Fossil" Then
            itemid2 = 101 '(0x065)
        End If
        If item2 = "Dome Fossil" Then
            itemid2 = 102 '(0x066)
        End If
        If item2 = "Old Amber" Then
            itemid2 = 103 '(0x067)
        End If
        If item2 = "Armor Fossil" Then
            itemid2 = 104 '(0x068)
        End If
        If item2 = "Skull Fossil" Then
            itemid2 = 105 '(0x069)
        End If
        If item2 = "Rare Bone" Then
            itemid2 = 106 '(0x06A)
        End If
        If item2 = "Shiny Stone" Then
            itemid2 = 107 '(0x06B)
        End If
        If item2 = "Dusk Stone" Then
            itemid2 = 108 '(0x06C)
        End If
        If item2 = "Dawn Stone" Then
            itemid2 = 109 '(0x06D)
        End If
        If item2 = "Oval Stone" Then
            itemid2 = 110 '(0x06E)
        End If
        If item2 = "Odd Keystone" Then
            itemid2 = 111 '(0x06F)
        End If
        ' "Griseous Orb" closes the run at 112. The next test jumps to 116.
        If item2 = "Griseous Orb" Then
            itemid2 = 112 '(0x070)
        End If
        ' No name in this function returns 113, 114 or 115. The sequence picks up again at 116 and
        ' runs to 119 for the four drive names.
        If item2 = "Douse Drive" Then
            itemid2 = 116 '(0x074)
        End If
        If item2 = "Shock Drive" Then
            itemid2 = 117 '(0x075)
        End If
        If item2 = "Burn Drive" Then
            itemid2 = 118 '(0x076)
        End If
        If item2 = "Chill Drive" Then
            itemid2 = 119 '(0x077)
        End If

        ' A second jump: "Chill Drive" gives 119 and "Sweet Heart" gives 134, so no input string
        ' returns any id from 120 to 133.
        If item2 = "Sweet Heart" Then
            itemid2 = 134 '(0x086)
        End If
        If item2 = "Adamant Orb" Then
            itemid2 = 135 '(0x087)
        End If
        If item2 = "Lustrous Orb" Then
            itemid2 = 136 '(0x088)
        End If
        ' Mail names run unbroken from 137 to 148. The first seven end in " Mail" and the last
        ' five start with "BridgeMail".
        If item2 = "Greet Mail" Then
            itemid2 = 137 '(0x089)
        End If
        If item2 = "Favored Mail" Then
            itemid2 = 138 '(0x08A)
        End If
        If item2 = "RSVP Mail" Then
            itemid2 = 139 '(0x08B)
        End If
        If item2 = "Thanks Mail" Then
            itemid2 = 140 '(0x08C)
        End If
        If item2 = "Inquiry Mail" Then
            itemid2 = 141 '(0x08D)
        End If
        If item2 = "Like Mail" Then
            itemid2 = 142 '(0x08E)
        End If
        If item2 = "Reply Mail" Then
            itemid2 = 143 '(0x08F)
        End If
        ' The five "BridgeMail" names differ only in their final letter, so the space and that
        ' single uppercase letter decide the match. "BridgeMail s" in lowercase gives 0 under
        ' binary comparison.
        If item2 = "BridgeMail S" Then
            itemid2 = 144 '(0x090)
        End If
        If item2 = "BridgeMail D" Then
            itemid2 = 145 '(0x091)
        End If
        If item2 = "BridgeMail T" Then
            itemid2 = 146 '(0x092)
        End If
        If item2 = "BridgeMail V" Then
            itemid2 = 147 '(0x093)
        End If
        If item2 = "BridgeMail M" Then
            itemid2 = 148 '(0x094)
        End If

        ' Berry names form one long unbroken run from 149 to 212, across the blank line further
        ' down. For example "Oran Berry", seventh in the run, gives 149 + 6 = 155.
        If item2 = "Cheri Berry" Then
            itemid2 = 149 '(0x095)
        End If
        If item2 = "Chesto Berry" Then
            itemid2 = 150 '(0x096)
        End If
        If item2 = "Pecha Berry" Then
            itemid2 = 151 '(0x097)
        End If
        If item2 = "Rawst Berry" Then
            itemid2 = 152 '(0x098)
        End If
        If item2 = "Aspear Berry" Then
            itemid2 = 153 '(0x099)
        End If
        If item2 = "Leppa Berry" Then
            itemid2 = 154 '(0x09A)
        End If
        If item2 = "Oran Berry" Then
            itemid2 = 155 '(0x09B)
        End If
        If item2 = "Persim Berry" Then
            itemid2 = 156 '(0x09C)
        End If
        If item2 = "Lum Berry" Then
            itemid2 = 157 '(0x09D)
        End If
        If item2 = "Sitrus Berry" Then
            itemid2 = 158 '(0x09E)
        End If
        If item2 = "Figy Berry" Then
            itemid2 = 159 '(0x09F)
        End If
        If item2 = "Wiki Berry" Then
            itemid2 = 160 '(0x0A0)
        End If
        If item2 = "Mago Berry" Then
            itemid2 = 161 '(0x0A1)
        End If
        If item2 = "Aguav Berry" Then
            itemid2 = 162 '(0x0A2)
        End If
        If item2 = "Iapapa Berry" Then
            itemid2 = 163 '(0x0A3)
        End If
        If item2 = "Razz Berry" Then
            itemid2 = 164 '(0x0A4)
        End If
        If item2 = "Bluk Berry" Then
            itemid2 = 165 '(0x0A5)
        End If
        If item2 = "Nanab Berry" Then
            itemid2 = 166 '(0x0A6)
        End If
        If item2 = "Wepear Berry" Then
            itemid2 = 167 '(0x0A7)
        End If
        If item2 = "Pinap Berry" Then
            itemid2 = 168 '(0x0A8)
        End If
        If item2 = "Pomeg Berry" Then
            itemid2 = 169 '(0x0A9)
        End If
        If item2 = "Kelpsy Berry" Then
            itemid2 = 170 '(0x0AA)
        End If
        If item2 = "Qualot Berry" Then
            itemid2 = 171 '(0x0AB)
        End If
        If item2 = "Hondew Berry" Then
            itemid2 = 172 '(0x0AC)
        End If
        If item2 = "Grepa Berry" Then
            itemid2 = 173 '(0x0AD)
        End If
        If item2 = "Tamato Berry" Then
            itemid2 = 174 '(0x0AE)
        End If
        If item2 = "Cornn Berry" Then
            itemid2 = 175 '(0x0AF)
        End If
        If item2 = "Magost Berry" Then
            itemid2 = 176 '(0x0B0)
        End If
        If item2 = "Rabuta Berry" Then
            itemid2 = 177 '(0x0B1)
        End If
        If item2 = "Nomel Berry" Then
            itemid2 = 178 '(0x0B2)
        End If
        If item2 = "Spelon Berry" Then
            itemid2 = 179 '(0x0B3)
        End If
        If item2 = "Pamtre Berry" Then
            itemid2 = 180 '(0x0B4)
        End If
        If item2 = "Watmel Berry" Then
            itemid2 = 181 '(0x0B5)
        End If
        If item2 = "Durin Berry" Then
            itemid2 = 182 '(0x0B6)
        End If
        If item2 = "Belue Berry" Then
            itemid2 = 183 '(0x0B7)
        End If
        If item2 = "Occa Berry" Then
            itemid2 = 184 '(0x0B8)
        End If
        If item2 = "Passho Berry" Then
            itemid2 = 185 '(0x0B9)
        End If
        If item2 = "Wacan Berry" Then
            itemid2 = 186 '(0x0BA)
        End If
        If item2 = "Rindo Berry" Then
            itemid2 = 187 '(0x0BB)
        End If
        If item2 = "Yache Berry" Then
            itemid2 = 188 '(0x0BC)
        End If
        If item2 = "Chople Berry" Then
            itemid2 = 189 '(0x0BD)
        End If
        If item2 = "Kebia Berry" Then
            itemid2 = 190 '(0x0BE)
        End If
        If item2 = "Shuca Berry" Then
            itemid2 = 191 '(0x0BF)
        End If
        If item2 = "Coba Berry" Then
            itemid2 = 192 '(0x0C0)
        End If
        If item2 = "Payapa Berry" Then
            itemid2 = 193 '(0x0C1)
        End If
        If item2 = "Tanga Berry" Then
            itemid2 = 194 '(0x0C2)
        End If
        If item2 = "Charti Berry" Then
            itemid2 = 195 '(0x0C3)
        End If
        If item2 = "Kasib Berry" Then
            itemid2 = 196 '(0x0C4)
        End If
        If item2 = "Haban Berry" Then
            itemid2 = 197 '(0x0C5)
        End If
        If item2 = "Colbur Berry" Then
            itemid2 = 198 '(0x0C6)
        End If
        If item2 = "Babiri Berry" Then
            itemid2 = 199 '(0x0C7)
        End If
        If item2 = "Chilan Berry" Then
            itemid2 = 200 '(0x0C8)
        End If

        ' The blank line above is layout only; ids continue straight from 200 ("Chilan Berry") to
        ' 201 here.
        If item2 = "Liechi Berry" Then
            itemid2 = 201 '(0x0C9)
        End If
        If item2 = "Ganlon Berry" Then
            itemid2 = 202 '(0x0CA)
        End If
        If item2 = "Salac Berry" Then
            itemid2 = 203 '(0x0CB)
        End If
        If item2 = "Petaya Berry" Then
            itemid2 = 204 '(0x0CC)
        End If
        If item2 = "Apicot Berry" Then
            itemid2 = 205 '(0x0CD)
        End If
        If item2 = "Lansat Berry" Then
            itemid2 = 206 '(0x0CE)
        End If
        If item2 = "Starf Berry" Then
            itemid2 = 207 '(0x0CF)
        End If
        If item2 = "Enigma Berry" Then
            itemid2 = 208 '(0x0D0)
        End If
        If item2 = "Micle Berry" Then
            itemid2 = 209 '(0x0D1)
        End If
        If item2 = "Custap Berry" Then
            itemid2 = 210 '(0x0D2)
        End If
        If item2 = "Jaboca Berry" Then
            itemid2 = 211 '(0x0D3)
        End If
        If item2 = "Rowap Berry" Then
            itemid2 = 212 '(0x0D4)
        End If
        ' Held-item names start at 213 and run unbroken up to 327 ("Razor Fang"), past the byte
        ' boundary at 255/256.
        If item2 = "BrightPowder" Then
            itemid2 = 213 '(0x0D5)
        End If
        If item2 = "White Herb" Then
            itemid2 = 214 '(0x0D6)
        End If
        If item2 = "Macho Brace" Then
            itemid2 = 215 '(0x0D7)
        End If
        ' The abbreviation's full stop is part of the name: "Exp. Share" matches, "Exp Share" does
        ' not.
        If item2 = "Exp. Share" Then
            itemid2 = 216 '(0x0D8)
        End If
        If item2 = "Quick Claw" Then
            itemid2 = 217 '(0x0D9)
        End If
        If item2 = "Soothe Bell" Then
            itemid2 = 218 '(0x0DA)
        End If
        If item2 = "Mental Herb" Then
            itemid2 = 219 '(0x0DB)
        End If
        If item2 = "Choice Band" Then
            itemid2 = 220 '(0x0DC)
        End If
        ' The apostrophe sits inside a string literal, so it is part of the text and does not
        ' start a comment. Input must use the same straight apostrophe; a typographic ’ gives 0.
        If item2 = "King's Rock" Then
            itemid2 = 221 '(0x0DD)
        End If
        If item2 = "SilverPowder" Then
            itemid2 = 222 '(0x0DE)
        End If
        If item2 = "Amulet Coin" Then
            itemid2 = 223 '(0x0DF)
        End If
        If item2 = "Cleanse Tag" Then
            itemid2 = 224 '(0x0E0)
        End If
        If item2 = "Soul Dew" Then
            itemid2 = 225 '(0x0E1)
        End If
        ' "DeepSeaTooth" and "DeepSeaScale" share their first seven characters. Exact matching
        ' keeps them apart, and a shortened "DeepSea" matches neither.
        If item2 = "DeepSeaTooth" Then
            itemid2 = 226 '(0x0E2)
        End If
        If item2 = "DeepSeaScale" Then
            itemid2 = 227 '(0x0E3)
        End If
        If item2 = "Smoke Ball" Then
            itemid2 = 228 '(0x0E4)
        End If
        If item2 = "Everstone" Then
            itemid2 = 229 '(0x0E5)
        End If
        If item2 = "Focus Band" Then
            itemid2 = 230 '(0x0E6)
        End If
        If item2 = "Lucky Egg" Then
            itemid2 = 231 '(0x0E7)
        End If
        If item2 = "Scope Lens" Then
            itemid2 = 232 '(0x0E8)
        End If
        If item2 = "Metal Coat" Then
            itemid2 = 233 '(0x0E9)
        End If
        If item2 = "Leftovers" Then
            itemid2 = 234 '(0x0EA)
        End If
        If item2 = "Dragon Scale" Then
            itemid2 = 235 '(0x0EB)
        End If
        If item2 = "Light Ball" Then
            itemid2 = 236 '(0x0EC)
        End If
        If item2 = "Soft Sand" Then
            itemid2 = 237 '(0x0ED)
        End If
        If item2 = "Hard Stone" Then
            itemid2 = 238 '(0x0EE)
        End If
        If item2 = "Miracle Seed" Then
            itemid2 = 239 '(0x0EF)
        End If
        If item2 = "BlackGlasses" Then
            itemid2 = 240 '(0x0F0)
        End If
        If item2 = "Black Belt" Then
            itemid2 = 241 '(0x0F1)
        End If
        If item2 = "Magnet" Then
            itemid2 = 242 '(0x0F2)
        End If
        If item2 = "Mystic Water" Then
            itemid2 = 243 '(0x0F3)
        End If
        If item2 = "Sharp Beak" Then
            itemid2 = 244 '(0x0F4)
        End If
        If item2 = "Poison Barb" Then
            itemid2 = 245 '(0x0F5)
        End If

        ' Another layout-only blank line; the id moves from 245 to 246 without a gap.
        If item2 = "NeverMeltIce" Then
            itemid2 = 246 '(0x0F6)
        End If
        If item2 = "Spell Tag" Then
            itemid2 = 247 '(0x0F7)
        End If
        If item2 = "TwistedSpoon" Then
            itemid2 = 248 '(0x0F8)
        End If
        If item2 = "Charcoal" Then
            itemid2 = 249 '(0x0F9)
        End If
        If item2 = "Dragon Fang" Then
            itemid2 = 250 '(0x0FA)
        End If
        If item2 = "Silk Scarf" Then
            itemid2 = 251 '(0x0FB)
        End If
        ' Hyphen and capital G are required: "Upgrade" or "Up-grade" return 0.
        If item2 = "Up-Grade" Then
            itemid2 = 252 '(0x0FC)
        End If
        If item2 = "Shell Bell" Then
            itemid2 = 253 '(0x0FD)
        End If
        If item2 = "Sea Incense" Then
            itemid2 = 254 '(0x0FE)
        End If
        ' At 255 (0xFF), this is the last id that fits in a single unsigned byte.
        If item2 = "Lax Incense" Then
            itemid2 = 255 '(0x0FF)
        End If
        ' From 256 (0x100) onward, every id needs more than eight bits. Any consumer that packs
        ' ids into one byte would not hold these values, which run up to 626.
        If item2 = "Lucky Punch" Then
            itemid2 = 256 '(0x100)
        End If
        If item2 = "Metal Powder" Then
            itemid2 = 257 '(0x101)
        End If
        If item2 = "Thick Club" Then
            itemid2 = 258 '(0x102)
        End If
        ' Because equality is whole-string, "Stick" does not match "Sticky Barb", and "Sticky
        ' Barb" does not match "Stick".
        If item2 = "Stick" Then
            itemid2 = 259 '(0x103)
        End If
        ' The five scarf colours run from 260 to 264. The colour word comes first and must be
        ' capitalised, as in "Red Scarf".
        If item2 = "Red Scarf" Then
            itemid2 = 260 '(0x104)
        End If
        If item2 = "Blue Scarf" Then
            itemid2 = 261 '(0x105)
        End If
        If item2 = "Pink Scarf" Then
            itemid2 = 262 '(0x106)
        End If
        If item2 = "Green Scarf" Then
            itemid2 = 263 '(0x107)
        End If
        If item2 = "Yellow Scarf" Then
            itemid2 = 264 '(0x108)
        End If
        If item2 = "Wide Lens" Then
            itemid2 = 265 '(0x109)
        End If
        If item2 = "Muscle Band" Then
            itemid2 = 266 '(0x10A)
        End If
        If item2 = "Wise Glasses" Then
            itemid2 = 267 '(0x10B)
        End If
        If item2 = "Expert Belt" Then
            itemid2 = 268 '(0x10C)
        End If
        If item2 = "Light Clay" Then
            itemid2 = 269 '(0x10D)
        End If
        If item2 = "Life Orb" Then
            itemid2 = 270 '(0x10E)
        End If
        If item2 = "Power Herb" Then
            itemid2 = 271 '(0x10F)
        End If
        If item2 = "Toxic Orb" Then
            itemid2 = 272 '(0x110)
        End If
        If item2 = "Flame Orb" Then
            itemid2 = 273 '(0x111)
        End If
        If item2 = "Quick Powder" Then
            itemid2 = 274 '(0x112)
        End If
        If item2 = "Focus Sash" Then
            itemid2 = 275 '(0x113)
        End If
        If item2 = "Zoom Lens" Then
            itemid2 = 276 '(0x114)
        End If
        If item2 = "Metronome" Then
            itemid2 = 277 '(0x115)
        End If
        If item2 = "Iron Ball" Then
            itemid2 = 278 '(0x116)
        End If
        If item2 = "Lagging Tail" Then
            itemid2 = 279 '(0x117)
        End If
        If item2 = "Destiny Knot" Then
            itemid2 = 280 '(0x118)
        End If
        If item2 = "Black Sludge" Then
            itemid2 = 281 '(0x119)
        End If
        If item2 = "Icy Rock" Then
            itemid2 = 282 '(0x11A)
        End If
        If item2 = "Smooth Rock" Then
            itemid2 = 283 '(0x11B)
        End If
        If item2 = "Heat Rock" Then
            itemid2 = 284 '(0x11C)
        End If
        If item2 = "Damp Rock" Then
            itemid2 = 285 '(0x11D)
        End If
        If item2 = "Grip Claw" Then
            itemid2 = 286 '(0x11E)
        End If
        If item2 = "Choice Scarf" Then
            itemid2 = 287 '(0x11F)
        End If
        If item2 = "Sticky Barb" Then
            itemid2 = 288 '(0x120)
        End If
        If item2 = "Power Bracer" Then
            itemid2 = 289 '(0x121)
        End If
        If item2 = "Power Belt" Then
            itemid2 = 290 '(0x122)
        End If
        If item2 = "Power Lens" Then
            itemid2 = 291 '(0x123)
        End If
        If item2 = "Power Band" Then
            itemid2 = 292 '(0x124)
        End If
        If item2 = "Power Anklet" Then
            itemid2 = 293 '(0x125)
        End If
        If item2 = "Power Weight" Then
            itemid2 = 294 '(0x126)
        End If
        If item2 = "Shed Shell" Then
            itemid2 = 295 '(0x127)
        End If
        If item2 = "Big Root" Then
            itemid2 = 296 '(0x128)
        End If
        If item2 = "Choice Specs" Then
            itemid2 = 297 '(0x129)
        End If
        ' The plate names run unbroken from 298 to 313: "Flame Plate" is 298 and "Iron Plate",
        ' sixteenth, is 298 + 15 = 313.
        If item2 = "Flame Plate" Then
            itemid2 = 298 '(0x12A)
        End If
        If item2 = "Splash Plate" Then
            itemid2 = 299 '(0x12B)
        End If
        If item2 = "Zap Plate" Then
            itemid2 = 300 '(0x12C)
        End If
        If item2 = "Meadow Plate" Then
            itemid2 = 301 '(0x12D)
        End If
        If item2 = "Icicle Plate" Then
            itemid2 = 302 '(0x12E)
        End If
        If item2 = "Fist Plate" Then
            itemid2 = 303 '(0x12F)
        End If
        If item2 = "Toxic Plate" Then
            itemid2 = 304 '(0x130)
        End If
        If item2 = "Earth Plate" Then
            itemid2 = 305 '(0x131)
        End If
        If item2 = "Sky Plate" Then
            itemid2 = 306 '(0x132)
        End If
        If item2 = "Mind Plate" Then
            itemid2 = 307 '(0x133)
        End If
        If item2 = "Insect Plate" Then
            itemid2 = 308 '(0x134)
        End If
        If item2 = "Stone Plate" Then
            itemid2 = 309 '(0x135)
        End If
        If item2 = "Spooky Plate" Then
            itemid2 = 310 '(0x136)
        End If
        If item2 = "Draco Plate" Then
            itemid2 = 311 '(0x137)
        End If
        If item2 = "Dread Plate" Then
            itemid2 = 312 '(0x138)
        End If
        If item2 = "Iron Plate" Then
            itemid2 = 313 '(0x139)
        End If
        ' These incense names continue from 314 to 320. "Sea Incense" and "Lax Incense" were
        ' assigned separately, at 254 and 255, so not all incense ids are adjacent.
        If item2 = "Odd Incense" Then
            itemid2 = 314 '(0x13A)
        End If
        If item2 = "Rock Incense" Then
            itemid2 = 315 '(0x13B)
        End If
        If item2 = "Full Incense" Then
            itemid2 = 316 '(0x13C)
        End If
        If item2 = "Wave Incense" Then
            itemid2 = 317 '(0x13D)
        End If
        If item2 = "Rose Incense" Then
            itemid2 = 318 '(0x13E)
        End If
        If item2 = "Luck Incense" Then
            itemid2 = 319 '(0x13F)
        End If
        If item2 = "Pure Incense" Then
            itemid2 = 320 '(0x140)
        End If
        If item2 = "Protector" Then
            itemid2 = 321 '(0x141)
        End If
        If item2 = "Electirizer" Then
            itemid2 = 322 '(0x142)
        End If
        If item2 = "Magmarizer" Then
            itemid2 = 323 '(0x143)
        End If
        If item2 = "Dubious Disc" Then
            itemid2 = 324 '(0x144)
        End If
        If item2 = "Reaper Cloth" Then
            itemid2 = 325 '(0x145)
        End If
        If item2 = "Razor Claw" Then
            itemid2 = 326 '(0x146)
        End If
        If item2 = "Razor Fang" Then
            itemid2 = 327 '(0x147)
        End If
        ' For TM01 to TM92, the id equals 327 plus the two-digit number. For example "TM50" gives
        ' 327 + 50 = 377. The number must be zero-padded and the prefix uppercase: "TM5" or "tm05"
        ' return 0.
        If item2 = "TM01" Then
            itemid2 = 328 '(0x148)
        End If
        If item2 = "TM02" Then
            itemid2 = 329 '(0x149)
        End If
        If item2 = "TM03" Then
            itemid2 = 330 '(0x14A)
        End If
        If item2 = "TM04" Then
            itemid2 = 331 '(0x14B)
        End If
        If item2 = "TM05" Then
            itemid2 = 332 '(0x14C)
        End If
        If item2 = "TM06" Then
            itemid2 = 333 '(0x14D)
        End If
        If item2 = "TM07" Then
            itemid2 = 334 '(0x14E)
        End If
        If item2 = "TM08" Then
            itemid2 = 335 '(0x14F)
        End If
        If item2 = "TM09" Then
            itemid2 = 336 '(0x150)
        End If
        If item2 = "TM10" Then
            itemid2 = 337 '(0x151)
        End If
        If item2 = "TM11" Then
            itemid2 = 338 '(0x152)
        End If
        If item2 = "TM12" Then
            itemid2 = 339 '(0x153)
        End If
        If item2 = "TM13" Then
            itemid2 = 340 '(0x154)
        End If
        If item2 = "TM14" Then
            itemid2 = 341 '(0x155)
        End If
        If item2 = "TM15" Then
            itemid2 = 342 '(0x156)
        End If
        If item2 = "TM16" Then
            itemid2 = 343 '(0x157)
        End If
        If item2 = "TM17" Then
            itemid2 = 344 '(0x158)
        End If
        If item2 = "TM18" Then
            itemid2 = 345 '(0x159)
        End If
        If item2 = "TM19" Then
            itemid2 = 346 '(0x15A)
        End If
        If item2 = "TM20" Then
            itemid2 = 347 '(0x15B)
        End If
        If item2 = "TM21" Then
            itemid2 = 348 '(0x15C)
        End If
        If item2 = "TM22" Then
            itemid2 = 349 '(0x15D)
        End If
        If item2 = "TM23" Then
            itemid2 = 350 '(0x15E)
        End If
        If item2 = "TM24" Then
            itemid2 = 351 '(0x15F)
        End If
        If item2 = "TM25" Then
            itemid2 = 352 '(0x160)
        End If
        If item2 = "TM26" Then
            itemid2 = 353 '(0x161)
        End If
        If item2 = "TM27" Then
            itemid2 = 354 '(0x162)
        End If
        If item2 = "TM28" Then
            itemid2 = 355 '(0x163)
        End If
        If item2 = "TM29" Then
            itemid2 = 356 '(0x164)
        End If
        If item2 = "TM30" Then
            itemid2 = 357 '(0x165)
        End If
        If item2 = "TM31" Then
            itemid2 = 358 '(0x166)
        End If
        If item2 = "TM32" Then
            itemid2 = 359 '(0x167)
        End If
        If item2 = "TM33" Then
            itemid2 = 360 '(0x168)
        End If
        If item2 = "TM34" Then
            itemid2 = 361 '(0x169)
        End If
        If item2 = "TM35" Then
            itemid2 = 362 '(0x16A)
        End If
        If item2 = "TM36" Then
            itemid2 = 363 '(0x16B)
        End If
        If item2 = "TM37" Then
            itemid2 = 364 '(0x16C)
        End If
        If item2 = "TM38" Then
            itemid2 = 365 '(0x16D)
        End If
        If item2 = "TM39" Then
            itemid2 = 366 '(0x16E)
        End If
        If item2 = "TM40" Then
            itemid2 = 367 '(0x16F)
        End If
        If item2 = "TM41" Then
            itemid2 = 368 '(0x170)
        End If
        If item2 = "TM42" Then
            itemid2 = 369 '(0x171)
        End If
        If item2 = "TM43" Then
            itemid2 = 370 '(0x172)
        End If
        If item2 = "TM44" Then
            itemid2 = 371 '(0x173)
        End If
        If item2 = "TM45" Then
            itemid2 = 372 '(0x174)
        End If
        If item2 = "TM46" Then
            itemid2 = 373 '(0x175)
        End If
        If item2 = "TM47" Then
            itemid2 = 374 '(0x176)
        End If
        If item2 = "TM48" Then
            itemid2 = 375 '(0x177)
        End If
        If item2 = "TM49" Then
            itemid2 = 376 '(0x178)
        End If
        If item2 = "TM50" Then
            itemid2 = 377 '(0x179)
        End If
        If item2 = "TM51" Then
            itemid2 = 378 '(0x17A)
        End If
        If item2 = "TM52" Then
            itemid2 = 379 '(0x17B)
        End If
        If item2 = "TM53" Then
            itemid2 = 380 '(0x17C)
        End If
        If item2 = "TM54" Then
            itemid2 = 381 '(0x17D)
        End If
        If item2 = "TM55" Then
            itemid2 = 382 '(0x17E)
        End If
        If item2 = "TM56" Then
            itemid2 = 383 '(0x17F)
        End If
        If item2 = "TM57" Then
            itemid2 = 384 '(0x180)
        End If
        If item2 = "TM58" Then
            itemid2 = 385 '(0x181)
        End If
        If item2 = "TM59" Then
            itemid2 = 386 '(0x182)
        End If
        If item2 = "TM60" Then
            itemid2 = 387 '(0x183)
        End If
        If item2 = "TM61" Then
            itemid2 = 388 '(0x184)
        End If
        If item2 = "TM62" Then
            itemid2 = 389 '(0x185)
        End If
        If item2 = "TM63" Then
            itemid2 = 390 '(0x186)
        End If
        If item2 = "TM64" Then
            itemid2 = 391 '(0x187)
        End If
        If item2 = "TM65" Then
            itemid2 = 392 '(0x188)
        End If
        If item2 = "TM66" Then
            itemid2 = 393 '(0x189)
        End If
        If item2 = "TM67" Then
            itemid2 = 394 '(0x18A)
        End If
        If item2 = "TM68" Then
            itemid2 = 395 '(0x18B)
        End If
        If item2 = "TM69" Then
            itemid2 = 396 '(0x18C)
        End If
        If item2 = "TM70" Then
            itemid2 = 397 '(0x18D)
        End If
        If item2 = "TM71" Then
            itemid2 = 398 '(0x18E)
        End If
        If item2 = "TM72" Then
            itemid2 = 399 '(0x18F)
        End If
        If item2 = "TM73" Then
            itemid2 = 400 '(0x190)
        End If
        If item2 = "TM74" Then
            itemid2 = 401 '(0x191)
        End If
        If item2 = "TM75" Then
            itemid2 = 402 '(0x192)
        End If
        If item2 = "TM76" Then
            itemid2 = 403 '(0x193)
        End If
        If item2 = "TM77" Then
            itemid2 = 404 '(0x194)
        End If
        If item2 = "TM78" Then
            itemid2 = 405 '(0x195)
        End If
        If item2 = "TM79" Then
            itemid2 = 406 '(0x196)
        End If
        If item2 = "TM80" Then
            itemid2 = 407 '(0x197)
        End If
        If item2 = "TM81" Then
            itemid2 = 408 '(0x198)
        End If
        If item2 = "TM82" Then
            itemid2 = 409 '(0x199)
        End If
        If item2 = "TM83" Then
            itemid2 = 410 '(0x19A)
        End If
        If item2 = "TM84" Then
            itemid2 = 411 '(0x19B)
        End If
        If item2 = "TM85" Then
            itemid2 = 412 '(0x19C)
        End If
        If item2 = "TM86" Then
            itemid2 = 413 '(0x19D)
        End If
        If item2 = "TM87" Then
            itemid2 = 414 '(0x19E)
        End If
        If item2 = "TM88" Then
            itemid2 = 415 '(0x19F)
        End If
        If item2 = "TM89" Then
            itemid2 = 416 '(0x1A0)
        End If
        If item2 = "TM90" Then
            itemid2 = 417 '(0x1A1)
        End If
        If item2 = "TM91" Then
            itemid2 = 418 '(0x1A2)
        End If
        ' "TM92" at 419 is the last of this contiguous TM block. TM93 to TM95 appear much further
        ' down with a different offset, so the formula above does not reach them.
        If item2 = "TM92" Then
            itemid2 = 419 '(0x1A3)
        End If
        ' For HM01 to HM06, the id equals 419 plus the number, so "HM04" gives 423. This run ends
        ' at 425.
        If item2 = "HM01" Then
            itemid2 = 420 '(0x1A4)
        End If
        If item2 = "HM02" Then
            itemid2 = 421 '(0x1A5)
        End If
        If item2 = "HM03" Then
            itemid2 = 422 '(0x1A6)
        End If
        If item2 = "HM04" Then
            itemid2 = 423 '(0x1A7)
        End If
        If item2 = "HM05" Then
            itemid2 = 424 '(0x1A8)
        End If
        If item2 = "HM06" Then
            itemid2 = 425 '(0x1A9)
        End If
        ' No name returns 426 or 427; after "HM06" at 425, the next id is 428 for "Explorer Kit".
        If item2 = "Explorer Kit" Then
            itemid2 = 428 '(0x1AC)
        End If
        If item2 = "Loot Sack" Then
            itemid2 = 429 '(0x1AD)
        End If
        If item2 = "Rule Book" Then
            itemid2 = 430 '(0x1AE)
        End If
        ' Another name containing é; it must be typed with that exact character to return 431.
        If item2 = "Poké Radar" Then
            itemid2 = 431 '(0x1AF)
        End If
        If item2 = "Point Card" Then
            itemid2 = 432 '(0x1B0)
        End If
        If item2 = "Journal" Then
            itemid2 = 433 '(0x1B1)
        End If
        If item2 = "Seal Case" Then
            itemid2 = 434 '(0x1B2)
        End If
        If item2 = "Fashion Case" Then
            itemid2 = 435 '(0x1B3)
        End If
        If item2 = "Seal Bag" Then
            itemid2 = 436 '(0x1B4)
        End If
        If item2 = "Pal Pad" Then
            itemid2 = 437 '(0x1B5)
        End If
        If item2 = "Works Key" Then
            itemid2 = 438 '(0x1B6)
        End If
        If item2 = "Old Charm" Then
            itemid2 = 439 '(0x1B7)
        End If
        If item2 = "Galactic Key" Then
            itemid2 = 440 '(0x1B8)
        End If
        If item2 = "Red Chain" Then
            itemid2 = 441 '(0x1B9)
        End If
        If item2 = "Town Map" Then
            itemid2 = 442 '(0x1BA)
        End If
        ' "Vs. Seeker" needs the lowercase s and the full stop; "VS Seeker" gives 0. The same
        ' pattern applies to "Vs. Recorder" further down.
        If item2 = "Vs. Seeker" Then
            itemid2 = 443 '(0x1BB)
        End If
        If item2 = "Coin Case" Then
            itemid2 = 444 '(0x1BC)
        End If
        If item2 = "Old Rod" Then
            itemid2 = 445 '(0x1BD)
        End If
        If item2 = "Good Rod" Then
            itemid2 = 446 '(0x1BE)
        End If
        If item2 = "Super Rod" Then
            itemid2 = 447 '(0x1BF)
        End If
        ' Matched with a lowercase d; "SprayDuck" returns 0 under binary comparison.
        If item2 = "Sprayduck" Then
            itemid2 = 448 '(0x1C0)
        End If

        If item2 = "Poffin Case" Then
            itemid2 = 449 '(0x1C1)
        End If
        If item2 = "Bicycle" Then
            itemid2 = 450 '(0x1C2)
        End If
        If item2 = "Suite Key" Then
            itemid2 = 451 '(0x1C3)
        End If
        ' The straight apostrophe is part of the literal, as with "King's Rock"; a curly
        ' apostrophe will not match.
        If item2 = "Oak's Letter" Then
            itemid2 = 452 '(0x1C4)
        End If
        If item2 = "Lunar Wing" Then
            itemid2 = 453 '(0x1C5)
        End If
        If item2 = "Member Card" Then
            itemid2 = 454 '(0x1C6)
        End If
        If item2 = "Azure Flute" Then
            itemid2 = 455 '(0x1C7)
        End If
        ' Both full stops and the space are significant: "SS Ticket" and "S.S.Ticket" give 0.
        If item2 = "S.S. Ticket" Then
            itemid2 = 456 '(0x1C8)
        End If
        If item2 = "Contest Pass" Then
            itemid2 = 457 '(0x1C9)
        End If
        If item2 = "Magma Stone" Then
            itemid2 = 458 '(0x1CA)
        End If
        If item2 = "Parcel" Then
            itemid2 = 459 '(0x1CB)
        End If
        ' For the three coupons, the id is 459 plus the digit after the space, so "Coupon 3" gives
        ' 462. There is no zero padding here, unlike the TM and Data Card names.
        If item2 = "Coupon 1" Then
            itemid2 = 460 '(0x1CC)
        End If
        If item2 = "Coupon 2" Then
            itemid2 = 461 '(0x1CD)
        End If
        If item2 = "Coupon 3" Then
            itemid2 = 462 '(0x1CE)
        End If
        If item2 = "Storage Key" Then
            itemid2 = 463 '(0x1CF)
        End If
        ' Matched as one word, "SecretPotion"; "Secret Potion" with a space gives 0.
        If item2 = "SecretPotion" Then
            itemid2 = 464 '(0x1D0)
        End If
        If item2 = "Vs. Recorder" Then
            itemid2 = 465 '(0x1D1)
        End If
        If item2 = "Gracidea" Then
            itemid2 = 466 '(0x1D2)
        End If
        If item2 = "Secret Key" Then
            itemid2 = 467 '(0x1D3)
        End If
        If item2 = "Apricorn Box" Then
            itemid2 = 468 '(0x1D4)
        End If
        If item2 = "Unown Report" Then
            itemid2 = 469 '(0x1D5)
        End If
        If item2 = "Berry Pots" Then
            itemid2 = 470 '(0x1D6)
        End If
        ' The uppercase "MCHN" is part of the match; "Dowsing Mchn" or a spelled-out form gives 0.
        If item2 = "Dowsing MCHN" Then
            itemid2 = 471 '(0x1D7)
        End If
        If item2 = "Blue Card" Then
            itemid2 = 472 '(0x1D8)
        End If
        ' Another one-word literal; "Slowpoke Tail" with a space does not match.
        If item2 = "SlowpokeTail" Then
            itemid2 = 473 '(0x1D9)
        End If
        If item2 = "Clear Bell" Then
            itemid2 = 474 '(0x1DA)
        End If
        If item2 = "Card Key" Then
            itemid2 = 475 '(0x1DB)
        End If
        If item2 = "Basement Key" Then
            itemid2 = 476 '(0x1DC)
        End If
        If item2 = "Squirtbottle" Then
            itemid2 = 477 '(0x1DD)
        End If
        If item2 = "Red Scale" Then
            itemid2 = 478 '(0x1DE)
        End If
        If item2 = "Lost Item" Then
            itemid2 = 479 '(0x1DF)
        End If
        If item2 = "Pass" Then
            itemid2 = 480 '(0x1E0)
        End If
        If item2 = "Machine Part" Then
            itemid2 = 481 '(0x1E1)
        End If
        If item2 = "Silver Wing" Then
            itemid2 = 482 '(0x1E2)
        End If
        If item2 = "Rainbow Wing" Then
            itemid2 = 483 '(0x1E3)
        End If
        If item2 = "Mystery Egg" Then
            itemid2 = 484 '(0x1E4)
        End If
        ' The seven apricorn colours run from 485 to 491, across the blank line below without a
        ' gap.
        If item2 = "Red Apricorn" Then
            itemid2 = 485 '(0x1E5)
        End If
        ' Colour prefixes here are three-letter forms used exactly as written: "Ylw", "Blu",
        ' "Grn", "Pnk", "Wht", "Blk". A fully spelled "Yellow Apricorn" gives 0.
        If item2 = "Ylw Apricorn" Then
            itemid2 = 486 '(0x1E6)
        End If
        If item2 = "Blu Apricorn" Then
            itemid2 = 487 '(0x1E7)
        End If
        If item2 = "Grn Apricorn" Then
            itemid2 = 488 '(0x1E8)
        End If
        If item2 = "Pnk Apricorn" Then
            itemid2 = 489 '(0x1E9)
        End If

        If item2 = "Wht Apricorn" Then
            itemid2 = 490 '(0x1EA)
        End If
        If item2 = "Blk Apricorn" Then
            itemid2 = 491 '(0x1EB)
        End If
        ' These ball names run from 492 ("Fast Ball") to 500 ("Park Ball"). They are separate from
        ' the 1 to 16 run earlier, so, for example, "Quick Ball" is 15 while "Fast Ball" is 492.
        If item2 = "Fast Ball" Then
            itemid2 = 492 '(0x1EC)
        End If
        If item2 = "Level Ball" Then
            itemid2 = 493 '(0x1ED)
        End If
        If item2 = "Lure Ball" Then
            itemid2 = 494 '(0x1EE)
        End If
        If item2 = "Heavy Ball" Then
            itemid2 = 495 '(0x1EF)
        End If
        If item2 = "Love Ball" Then
            itemid2 = 496 '(0x1F0)
        End If
        If item2 = "Friend Ball" Then
            itemid2 = 497 '(0x1F1)
        End If
        If item2 = "Moon Ball" Then
            itemid2 = 498 '(0x1F2)
        End If
        If item2 = "Sport Ball" Then
            itemid2 = 499 '(0x1F3)
        End If
        If item2 = "Park Ball" Then
            itemid2 = 500 '(0x1F4)
        End If
        If item2 = "Photo Album" Then
            itemid2 = 501 '(0x1F5)
        End If
        If item2 = "GB Sounds" Then
            itemid2 = 502 '(0x1F6)
        End If
        If item2 = "Tidal Bell" Then
            itemid2 = 503 '(0x1F7)
        End If
        If item2 = "RageCandyBar" Then
            itemid2 = 504 '(0x1F8)
        End If
        ' For Data Card 01 to 27, the id is 504 plus the two-digit number: "Data Card 10" gives
        ' 514 and "Data Card 27" gives 531. The number must be zero-padded, so "Data Card 1"
        ' returns 0.
        If item2 = "Data Card 01" Then
            itemid2 = 505 '(0x1F9)
        End If
        If item2 = "Data Card 02" Then
            itemid2 = 506 '(0x1FA)
        End If
        If item2 = "Data Card 03" Then
            itemid2 = 507 '(0x1FB)
        End If
        If item2 = "Data Card 04" Then
            itemid2 = 508 '(0x1FC)
        End If
        If item2 = "Data Card 05" Then
            itemid2 = 509 '(0x1FD)
        End If
        If item2 = "Data Card 06" Then
            itemid2 = 510 '(0x1FE)
        End If
        If item2 = "Data Card 07" Then
            itemid2 = 511 '(0x1FF)
        End If
        If item2 = "Data Card 08" Then
            itemid2 = 512 '(0x200)
        End If
        If item2 = "Data Card 09" Then
            itemid2 = 513 '(0x201)
        End If
        If item2 = "Data Card 10" Then
            itemid2 = 514 '(0x202)
        End If
        If item2 = "Data Card 11" Then
            itemid2 = 515 '(0x203)
        End If
        If item2 = "Data Card 12" Then
            itemid2 = 516 '(0x204)
        End If
        If item2 = "Data Card 13" Then
            itemid2 = 517 '(0x205)
        End If
        If item2 = "Data Card 14" Then
            itemid2 = 518 '(0x206)
        End If
        If item2 = "Data Card 15" Then
            itemid2 = 519 '(0x207)
        End If
        If item2 = "Data Card 16" Then
            itemid2 = 520 '(0x208)
        End If
        If item2 = "Data Card 17" Then
            itemid2 = 521 '(0x209)
        End If
        If item2 = "Data Card 18" Then
            itemid2 = 522 '(0x20A)
        End If
        If item2 = "Data Card 19" Then
            itemid2 = 523 '(0x20B)
        End If
        If item2 = "Data Card 20" Then
            itemid2 = 524 '(0x20C)
        End If
        If item2 = "Data Card 21" Then
            itemid2 = 525 '(0x20D)
        End If
        If item2 = "Data Card 22" Then
            itemid2 = 526 '(0x20E)
        End If
        If item2 = "Data Card 23" Then
            itemid2 = 527 '(0x20F)
        End If
        If item2 = "Data Card 24" Then
            itemid2 = 528 '(0x210)
        End If
        If item2 = "Data Card 25" Then
            itemid2 = 529 '(0x211)
        End If
        If item2 = "Data Card 26" Then
            itemid2 = 530 '(0x212)
        End If
        If item2 = "Data Card 27" Then
            itemid2 = 531 '(0x213)
        End If
        ' After the data cards, ids continue by one from 532 through the orbs and the following
        ' held items.
        If item2 = "Jade Orb" Then
            itemid2 = 532 '(0x214)
        End If
        If item2 = "Lock Capsule" Then
            itemid2 = 533 '(0x215)
        End If
        If item2 = "Red Orb" Then
            itemid2 = 534 '(0x216)
        End If
        If item2 = "Blue Orb" Then
            itemid2 = 535 '(0x217)
        End If
        If item2 = "Enigma Stone" Then
            itemid2 = 536 '(0x218)
        End If
        If item2 = "Prism Scale" Then
            itemid2 = 537 '(0x219)
        End If
        If item2 = "Eviolite" Then
            itemid2 = 538 '(0x21A)
        End If
        If item2 = "Float Stone" Then
            itemid2 = 539 '(0x21B)
        End If
        If item2 = "Rocky Helmet" Then
            itemid2 = 540 '(0x21C)
        End If
        If item2 = "Air Balloon" Then
            itemid2 = 541 '(0x21D)
        End If
        If item2 = "Red Card" Then
            itemid2 = 542 '(0x21E)
        End If
        If item2 = "Ring Target" Then
            itemid2 = 543 '(0x21F)
        End If
        If item2 = "Binding Band" Then
            itemid2 = 544 '(0x220)
        End If
        If item2 = "Absorb Bulb" Then
            itemid2 = 545 '(0x221)
        End If
        If item2 = "Cell Battery" Then
            itemid2 = 546 '(0x222)
        End If
        ' The trailing hex comments stop here, at 546 (0x222). The values below are decimal only,
        ' and the same base-16 reading would continue, so 547 is 0x223.
        If item2 = "Eject Button" Then
            itemid2 = 547
        End If
        ' The gem names, one per type, run unbroken from 548 ("Fire Gem") to 564 ("Normal Gem").
        ' "Normal Gem" comes last here even though it is not last alphabetically.
        If item2 = "Fire Gem" Then
            itemid2 = 548
        End If
        If item2 = "Water Gem" Then
            itemid2 = 549
        End If
        If item2 = "Electric Gem" Then
            itemid2 = 550
        End If
        If item2 = "Grass Gem" Then
            itemid2 = 551
        End If
        If item2 = "Ice Gem" Then
            itemid2 = 552
        End If
        If item2 = "Fighting Gem" Then
            itemid2 = 553
        End If
        If item2 = "Poison Gem" Then
            itemid2 = 554
        End If
        If item2 = "Ground Gem" Then
            itemid2 = 555
        End If
        If item2 = "Flying Gem" Then
            itemid2 = 556
        End If
        If item2 = "Psychic Gem" Then
            itemid2 = 557
        End If
        If item2 = "Bug Gem" Then
            itemid2 = 558
        End If
        If item2 = "Rock Gem" Then
            itemid2 = 559
        End If
        If item2 = "Ghost Gem" Then
            itemid2 = 560
        End If
        If item2 = "Dragon Gem" Then
            itemid2 = 561
        End If
        If item2 = "Dark Gem" Then
            itemid2 = 562
        End If
        If item2 = "Steel Gem" Then
            itemid2 = 563
        End If
        If item2 = "Normal Gem" Then
            itemid2 = 564
        End If
        ' The seven wing names run from 565 ("Health Wing") to 571 ("Pretty Wing"). "Silver Wing",
        ' "Rainbow Wing" and "Lunar Wing" were assigned earlier and are not part of this run.
        If item2 = "Health Wing" Then
            itemid2 = 565
        End If
        If item2 = "Muscle Wing" Then
            itemid2 = 566
        End If
        If item2 = "Resist Wing" Then
            itemid2 = 567
        End If
        If item2 = "Genius Wing" Then
            itemid2 = 568
        End If
        If item2 = "Clever Wing" Then
            itemid2 = 569
        End If
        If item2 = "Swift Wing" Then
            itemid2 = 570
        End If
        If item2 = "Pretty Wing" Then
            itemid2 = 571
        End If
        If item2 = "Cover Fossil" Then
            itemid2 = 572
        End If
        If item2 = "Plume Fossil" Then
            itemid2 = 573
        End If
        If item2 = "Liberty Pass" Then
            itemid2 = 574
        End If
        If item2 = "Pass Orb" Then
            itemid2 = 575
        End If
        ' "Dream Ball" is one more ball name outside both earlier ball runs, at 576.
        If item2 = "Dream Ball" Then
            itemid2 = 576
        End If
        If item2 = "Poké Toy" Then
            itemid2 = 577
        End If
        If item2 = "Prop Case" Then
            itemid2 = 578
        End If
        If item2 = "Dragon Skull" Then
            itemid2 = 579
        End If
        If item2 = "BalmMushroom" Then
            itemid2 = 580
        End If
        If item2 = "Big Nugget" Then
            itemid2 = 581
        End If
        If item2 = "Pearl String" Then
            itemid2 = 582
        End If
        If item2 = "Comet Shard" Then
            itemid2 = 583
        End If
        If item2 = "Relic Copper" Then
            itemid2 = 584
        End If
        If item2 = "Relic Silver" Then
            itemid2 = 585
        End If
        If item2 = "Relic Gold" Then
            itemid2 = 586
        End If
        If item2 = "Relic Vase" Then
            itemid2 = 587
        End If
        If item2 = "Relic Band" Then
            itemid2 = 588
        End If
        If item2 = "Relic Statue" Then
            itemid2 = 589
        End If
        If item2 = "Relic Crown" Then
            itemid2 = 590
        End If
        If item2 = "Casteliacone" Then
            itemid2 = 591
        End If
        ' Each numbered variant gets its own id, unrelated to the base item's: "X Attack" is 57,
        ' "X Attack 2" is 597, "X Attack 3" is 603 and "X Attack 6" is 609. Within each numbered
        ' group, the order is Speed, Special, Sp. Def, Defend, Attack, Accuracy, which differs
        ' from the order of the base items. "Dire Hit 2" opens this run at 592, but "Dire Hit 3"
        ' is placed separately, at 615.
        If item2 = "Dire Hit 2" Then
            itemid2 = 592
        End If
        If item2 = "X Speed 2" Then
            itemid2 = 593
        End If
        If item2 = "X Special 2" Then
            itemid2 = 594
        End If
        If item2 = "X Sp. Def 2" Then
            itemid2 = 595
        End If
        If item2 = "X Defend 2" Then
            itemid2 = 596
        End If
        If item2 = "X Attack 2" Then
            itemid2 = 597
        End If
        If item2 = "X Accuracy 2" Then
            itemid2 = 598
        End If
        ' The "3" group is exactly six above the "2" group: "X Speed 2" is 593, so "X Speed 3" is
        ' 599.
        If item2 = "X Speed 3" Then
            itemid2 = 599
        End If
        If item2 = "X Special 3" Then
            itemid2 = 600
        End If
        If item2 = "X Sp. Def 3" Then
            itemid2 = 601
        End If
        If item2 = "X Defend 3" Then
            itemid2 = 602
        End If
        If item2 = "X Attack 3" Then
            itemid2 = 603
        End If
        If item2 = "X Accuracy 3" Then
            itemid2 = 604
        End If
        ' The "6" group is six above the "3" group again: "X Speed 3" is 599, so "X Speed 6" is
        ' 605. The run ends at 610 with "X Accuracy 6".
        If item2 = "X Speed 6" Then
            itemid2 = 605
        End If
        If item2 = "X Special 6" Then
            itemid2 = 606
        End If
        If item2 = "X Sp. Def 6" Then
            itemid2 = 607
        End If
        If item2 = "X Defend 6" Then
            itemid2 = 608
        End If
        If item2 = "X Attack 6" Then
            itemid2 = 609
        End If
        If item2 = "X Accuracy 6" Then
            itemid2 = 610
        End If
        ' These four names run from 611 to 614. The suffix word must match exactly, so "Item Drop"
        ' and "Item Urge" are distinct inputs.
        If item2 = "Ability Urge" Then
            itemid2 = 611
        End If
        If item2 = "Item Drop" Then
            itemid2 = 612
        End If
        If item2 = "Item Urge" Then
            itemid2 = 613
        End If
        If item2 = "Reset Urge" Then
            itemid2 = 614
        End If
        ' "Dire Hit 3" sits outside the numbered X-item block, at 615, right after the four names
        ' above.
        If item2 = "Dire Hit 3" Then
            itemid2 = 615
        End If
        If item2 = "Light Stone" Then
            itemid2 = 616
        End If
        If item2 = "Dark Stone" Then
            itemid2 = 617
        End If
        ' For TM93 to TM95, the id is 525 plus the number: "TM93" gives 618 and "TM95" gives 620.
        ' This offset differs from the 327 used for TM01 to TM92.
        If item2 = "TM93" Then
            itemid2 = 618
        End If
        If item2 = "TM94" Then
            itemid2 = 619
        End If
        If item2 = "TM95" Then
            itemid2 = 620
        End If
        ' This is the first of two tests for the same literal "Xtransceiver". Every If runs and
        ' the later assignment overwrites this one, so the function returns 626 for that name, and
        ' no input ends with 621.
        If item2 = "Xtransceiver" Then
            itemid2 = 621
        End If
        If item2 = "God Stone" Then
            itemid2 = 622
        End If
        ' For the three gram names, the id is 622 plus the digit after the space, so "Gram 2"
        ' gives 624.
        If item2 = "Gram 1" Then
            itemid2 = 623
        End If
        If item2 = "Gram 2" Then
            itemid2 = 624
        End If
        If item2 = "Gram 3" Then
            itemid2 = 625
        End If
        ' This second test of "Xtransceiver" is the last assignment in the function, so it decides
        ' that name's result, 626. Deleting or moving either of the two tests would change what
        ' "Xtransceiver" returns.
        If item2 = "Xtransceiver" Then
            itemid2 = 626
        End If
        ' Returns the last value assigned, or the initial 0 when no test matched, boxed into
        ' Object by the implicit return type. Every assignment is a non-negative literal, so
        ' results range from 0 to 626 and never go negative.
        Return itemid2
    End Function
End Module
