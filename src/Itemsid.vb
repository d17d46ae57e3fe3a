Partial Module Itemsid

    ''' <summary>
    ''' Maps a held-item code to its display name and selects that name in Form1.ComboBox3. Any
    ''' Integer is accepted without a range check. Nothing is assigned to the function's result, so
    ''' callers receive Nothing; the selection in the drop-down is the only effect. Form1 here is
    ''' the Visual Basic default instance of the form, so the change appears only if the main window
    ''' is that instance. Because it touches a Windows Forms control, this must run on the thread
    ''' that created Form1.
    ''' </summary>
    Public Function itmid(ByVal item As Integer)
        ' balls 0-16
        If item = 0 Then
            ' Code 0 stands for no held item and selects the entry "None", so that entry must
            ' exist in the drop-down's list. SelectedItem looks the assigned string up in the
            ' Items collection by equality. Each name in this function must therefore equal a list
            ' entry character for character, including case, spaces, periods, apostrophes and
            ' accents. A string that is not found leaves the current selection unchanged; it is
            ' not added to the list.
            Form1.ComboBox3.SelectedItem = "None"
        End If
        ' Each code is tested in its own If block rather than with ElseIf or Select Case, so every
        ' call evaluates all of the comparisons down to 626, even after one has matched. The
        ' tested constants rise in order and no constant appears twice, so at most one assignment
        ' runs per call. If a block with a repeated code were added further down, the later block
        ' would win, because it assigns last. In a Select Case, the first match would win instead.
        If item = 1 Then
            Form1.ComboBox3.SelectedItem = "Master Ball"
        End If
        ' Worked example: with item = 3, the tests for 0, 1 and 2 fail and this block sets "Great
        ' Ball". Every later test then fails, so the drop-down ends on Great Ball. Among the first
        ' three balls the codes fall as the ball gets stronger: Master is 1, Ultra is 2 and Great
        ' is 3.
        If item = 2 Then
            Form1.ComboBox3.SelectedItem = "Ultra Ball"
        End If
        If item = 3 Then
            Form1.ComboBox3.SelectedItem = "Great Ball"
        End If
        If item = 4 Then
            ' The é in this name, as in Poké Doll, Poké Radar and Poké Toy further down, is part
            ' of the string. A plain e makes a different string that matches no list entry.
            Form1.ComboBox3.SelectedItem = "Poké Ball"
        End If
        ' Codes 0 to 16 have no gap. "None" is at 0 and one ball name follows at each code from 1
        ' to 16, 16 − 1 + 1 = 16 names. A value computed as an offset into this run is therefore
        ' valid from 0 through 16.
        If item = 5 Then
            Form1.ComboBox3.SelectedItem = "Safari Ball"
        End If
        If item = 6 Then
            Form1.ComboBox3.SelectedItem = "Net Ball"
        End If
        If item = 7 Then
            Form1.ComboBox3.SelectedItem = "Dive Ball"
        End If
        If item = 8 Then
            Form1.ComboBox3.SelectedItem = "Nest Ball"
        End If
        If item = 9 Then
            Form1.ComboBox3.SelectedItem = "Repeat Ball"
        End If
        If item = 10 Then
            Form1.ComboBox3.SelectedItem = "Timer Ball"
        End If
        If item = 11 Then
            Form1.ComboBox3.SelectedItem = "Luxury Ball"
        End If
        If item = 12 Then
            Form1.ComboBox3.SelectedItem = "Premier Ball"
        End If
        If item = 13 Then
            Form1.ComboBox3.SelectedItem = "Dusk Ball"
        End If
        If item = 14 Then
            Form1.ComboBox3.SelectedItem = "Heal Ball"
        End If
        If item = 15 Then
            Form1.ComboBox3.SelectedItem = "Quick Ball"
        End If
        ' Cherish Ball at 16 is the last code of the first ball run. The very next code, 17,
        ' selects Potion, so a code just one past this run lands on a healing item rather than on
        ' another ball.
        If item = 16 Then
            Form1.ComboBox3.SelectedItem = "Cherish Ball"
        End If

        ' items 17-136
        If item = 17 Then
            ' The range marked 17 to 136 has holes: 113 to 115 and 120 to 133 have no block.
            ' Between the holes each code is one higher than the one before, so 17 is Potion and
            ' 112 is Griseous Orb.
            Form1.ComboBox3.SelectedItem = "Potion"
        End If
        If item = 18 Then
            Form1.ComboBox3.SelectedItem = "Antidote"
        End If
        ' Assigning SelectedItem to a string that is in the list sets the control's SelectedIndex.
        ' When that index changes, the ComboBox raises its SelectedIndexChanged event, so any
        ' handler attached to ComboBox3 on Form1 runs before this function moves on to the next
        ' test.
        If item = 19 Then
            Form1.ComboBox3.SelectedItem = "Burn Heal"
        End If
        If item = 20 Then
            Form1.ComboBox3.SelectedItem = "Ice Heal"
        End If
        If item = 21 Then
            Form1.ComboBox3.SelectedItem = "Awakening"
        End If
        If item = 22 Then
            ' Shortened or run-together spellings such as Parlyz Heal, EnergyPowder, TinyMushroom,
            ' BrightPowder, NeverMeltIce, TwistedSpoon and SecretPotion must stay exactly as the
            ' list spells them. Correcting only the spelling here would make these codes select
            ' nothing.
            Form1.ComboBox3.SelectedItem = "Parlyz Heal"
        End If
        ' The potions are not ordered by strength. Potion is at 17, Full Restore at 23, Max Potion
        ' at 24, Hyper Potion at 25 and Super Potion at 26. The code is only a lookup key, so
        ' comparing two codes says nothing about which item is stronger.
        If item = 23 Then
            Form1.ComboBox3.SelectedItem = "Full Restore"
        End If
        If item = 24 Then
            Form1.ComboBox3.SelectedItem = "Max Potion"
        End If
        If item = 25 Then
            Form1.ComboBox3.SelectedItem = "Hyper Potion"
        End If
        If item = 26 Then
            Form1.ComboBox3.SelectedItem = "Super Potion"
        End If
        If item = 27 Then
            Form1.ComboBox3.SelectedItem = "Full Heal"
        End If
        If item = 28 Then
            Form1.ComboBox3.SelectedItem = "Revive"
        End If
        If item = 29 Then
            Form1.ComboBox3.SelectedItem = "Max Revive"
        End If
        If item = 30 Then
            Form1.ComboBox3.SelectedItem = "Fresh Water"
        End If
        If item = 31 Then
            Form1.ComboBox3.SelectedItem = "Soda Pop"
        End If
        If item = 32 Then
            Form1.ComboBox3.SelectedItem = "Lemonade"
        End If
        If item = 33 Then
            Form1.ComboBox3.SelectedItem = "Moomoo Milk"
        End If
        If item = 34 Then
            Form1.ComboBox3.SelectedItem = "EnergyPowder"
        End If
        If item = 35 Then
            Form1.ComboBox3.SelectedItem = "Energy Root"
        End If
        If item = 36 Then
            Form1.ComboBox3.SelectedItem = "Heal Powder"
        End If
        If item = 37 Then
            Form1.ComboBox3.SelectedItem = "Revival Herb"
        End If
        ' Codes 38 to 41 hold four related names in the order Ether, Max Ether, Elixir, Max
        ' Elixir. Worked example: 40 − 38 = 2 gives the third of the four, Elixir.
        If item = 38 Then
            Form1.ComboBox3.SelectedItem = "Ether"
        End If
        If item = 39 Then
            Form1.ComboBox3.SelectedItem = "Max Ether"
        End If
        If item = 40 Then
            Form1.ComboBox3.SelectedItem = "Elixir"
        End If
        If item = 41 Then
            Form1.ComboBox3.SelectedItem = "Max Elixir"
        End If
        If item = 42 Then
            Form1.ComboBox3.SelectedItem = "Lava Cookie"
        End If
        If item = 43 Then
            Form1.ComboBox3.SelectedItem = "Berry Juice"
        End If
        If item = 44 Then
            Form1.ComboBox3.SelectedItem = "Sacred Ash"
        End If
        If item = 45 Then
            ' Codes 45 to 49 give HP Up, Protein, Iron, Carbos and Calcium. Zinc does not follow
            ' them: it sits at 52, after Rare Candy at 50 and PP Up at 51. PP Max comes next at
            ' 53. A loop over 45 to 49 therefore misses Zinc.
            Form1.ComboBox3.SelectedItem = "HP Up"
        End If
        If item = 46 Then
            Form1.ComboBox3.SelectedItem = "Protein"
        End If
        ' The lookup uses whole-string equality, not a prefix or substring search. "Iron" selects
        ' only the entry Iron and never Iron Ball at 278 or Iron Plate at 313. The same holds for
        ' Pearl, Big Pearl and Pearl String, for Nugget and Big Nugget, and for Stick and Sticky
        ' Barb.
        If item = 47 Then
            Form1.ComboBox3.SelectedItem = "Iron"
        End If
        If item = 48 Then
            Form1.ComboBox3.SelectedItem = "Carbos"
        End If
        If item = 49 Then
            Form1.ComboBox3.SelectedItem = "Calcium"
        End If
        If item = 50 Then
            Form1.ComboBox3.SelectedItem = "Rare Candy"
        End If
        If item = 51 Then
            Form1.ComboBox3.SelectedItem = "PP Up"
        End If
        If item = 52 Then
            Form1.ComboBox3.SelectedItem = "Zinc"
        End If
        If item = 53 Then
            Form1.ComboBox3.SelectedItem = "PP Max"
        End If
        If item = 54 Then
            Form1.ComboBox3.SelectedItem = "Old Gateau"
        End If
        If item = 55 Then
            ' Guard Spec. includes the trailing period. X Sp. Def here and its numbered variants
            ' from 595 onward also contain periods, and all of these are part of the match.
            Form1.ComboBox3.SelectedItem = "Guard Spec."
        End If
        If item = 56 Then
            Form1.ComboBox3.SelectedItem = "Dire Hit"
        End If
        ' Code 56 is Dire Hit. Codes 57 to 62 are the six unnumbered X items: Attack, Defend,
        ' Speed, Accuracy, Special, Sp. Def. "X Attack" and "X Attack 2" are different strings, so
        ' this block never selects a numbered variant. The numbered entries need their own codes
        ' further down.
        If item = 57 Then
            Form1.ComboBox3.SelectedItem = "X Attack"
        End If
        If item = 58 Then
            Form1.ComboBox3.SelectedItem = "X Defend"
        End If
        If item = 59 Then
            Form1.ComboBox3.SelectedItem = "X Speed"
        End If
        If item = 60 Then
            Form1.ComboBox3.SelectedItem = "X Accuracy"
        End If
        If item = 61 Then
            Form1.ComboBox3.SelectedItem = "X Special"
        End If
        If item = 62 Then
            Form1.ComboBox3.SelectedItem = "X Sp. Def"
        End If
        If item = 63 Then
            Form1.ComboBox3.SelectedItem = "Poké Doll"
        End If
        If item = 64 Then
            Form1.ComboBox3.SelectedItem = "Fluffy Tail"
        End If
        If item = 65 Then
            ' The flutes fill 65 to 69, five names: Blue, Yellow, Red, Black, White. The shoal
            ' items follow at 70 and 71, then four shards at 72 to 75. Inside this stretch, one
            ' colour word can occur in several names that are still separate strings, such as Red
            ' Flute and Red Shard.
            Form1.ComboBox3.SelectedItem = "Blue Flute"
        End If
        If item = 66 Then
            Form1.ComboBox3.SelectedItem = "Yellow Flute"
        End If
        If item = 67 Then
            Form1.ComboBox3.SelectedItem = "Red Flute"
        End If
        If item = 68 Then
            Form1.ComboBox3.SelectedItem = "Black Flute"
        End If
        If item = 69 Then
            Form1.ComboBox3.SelectedItem = "White Flute"
        End If
        If item = 70 Then
            Form1.ComboBox3.SelectedItem = "Shoal Salt"
        End If
        If item = 71 Then
            Form1.ComboBox3.SelectedItem = "Shoal Shell"
        End If
        If item = 72 Then
            Form1.ComboBox3.SelectedItem = "Red Shard"
        End If
        If item = 73 Then
            Form1.ComboBox3.SelectedItem = "Blue Shard"
        End If
        If item = 74 Then
            Form1.ComboBox3.SelectedItem = "Yellow Shard"
        End If
        If item = 75 Then
            Form1.ComboBox3.SelectedItem = "Green Shard"
        End If
        ' The repel group runs 76 to 79 in the order Super Repel, Max Repel, Escape Rope, Repel.
        ' The plain Repel is last, at 79, after Escape Rope, so the names do not climb in strength
        ' as the code rises.
        If item = 76 Then
            Form1.ComboBox3.SelectedItem = "Super Repel"
        End If
        If item = 77 Then
            Form1.ComboBox3.SelectedItem = "Max Repel"
        End If
        If item = 78 Then
            Form1.ComboBox3.SelectedItem = "Escape Rope"
        End If
        If item = 79 Then
            Form1.ComboBox3.SelectedItem = "Repel"
        End If
        ' The evolution stones are split across two runs. Six are at 80 to 85: Sun, Moon, Fire,
        ' Thunderstone, Water, Leaf. Four more are at 107 to 110: Shiny, Dusk, Dawn, Oval.
        ' Thunderstone is one word with no space, unlike the other five names in the first run.
        ' Dusk Stone at 108 and Dusk Ball at 13 are different entries.
        If item = 80 Then
            Form1.ComboBox3.SelectedItem = "Sun Stone"
        End If
        If item = 81 Then
            Form1.ComboBox3.SelectedItem = "Moon Stone"
        End If
        If item = 82 Then
            Form1.ComboBox3.SelectedItem = "Fire Stone"
        End If
        If item = 83 Then
            Form1.ComboBox3.SelectedItem = "Thunderstone"
        End If
        If item = 84 Then
            Form1.ComboBox3.SelectedItem = "Water Stone"
        End If
        If item = 85 Then
            Form1.ComboBox3.SelectedItem = "Leaf Stone"
        End If
        If item = 86 Then
            Form1.ComboBox3.SelectedItem = "TinyMushroom"
        End If
        If item = 87 Then
            Form1.ComboBox3.SelectedItem = "Big Mushroom"
        End If
        If item = 88 Then
            Form1.ComboBox3.SelectedItem = "Pearl"
        End If
        If item = 89 Then
            Form1.ComboBox3.SelectedItem = "Big Pearl"
        End If
        If item = 90 Then
            Form1.ComboBox3.SelectedItem = "Stardust"
        End If
        If item = 91 Then
            Form1.ComboBox3.SelectedItem = "Star Piece"
        End If
        If item = 92 Then
            Form1.ComboBox3.SelectedItem = "Nugget"
        End If
        If item = 93 Then
            Form1.ComboBox3.SelectedItem = "Heart Scale"
        End If
        If item = 94 Then
            Form1.ComboBox3.SelectedItem = "Honey"
        End If
        ' Codes 95 to 98 are the four mulches: Growth, Damp, Stable and Gooey. Honey at 94 sits
        ' just before them, and Root Fossil at 99 just after.
        If item = 95 Then
            Form1.ComboBox3.SelectedItem = "Growth Mulch"
        End If
        If item = 96 Then
            Form1.ComboBox3.SelectedItem = "Damp Mulch"
        End If
        If item = 97 Then
            Form1.ComboBox3.SelectedItem = "Stable Mulch"
        End If
        If item = 98 Then
            Form1.ComboBox3.SelectedItem = "Gooey Mulch"
        End If
        ' Fossil names at 99 to 105 are interrupted by Old Amber at 103. Rare Bone at 106 follows
        ' them. Two more fossils, Cover Fossil and Plume Fossil, sit far away at 572 and 573, so
        ' the word Fossil does not mark a single code range.
        If item = 99 Then
            Form1.ComboBox3.SelectedItem = "Root Fossil"
        End If
        If item = 100 Then
            Form1.ComboBox3.SelectedItem = "Claw Fossil"
        End If
        If item = 101 Then
            Form1.ComboBox3.SelectedItem = "Helix Fossil"
        End If
        If item = 102 Then
            Form1.ComboBox3.SelectedItem = "Dome Fossil"
        End If
        If item = 103 Then
            Form1.ComboBox3.SelectedItem = "Old Amber"
        End If
        If item = 104 Then
            Form1.ComboBox3.SelectedItem = "Armor Fossil"
        End If
        If item = 105 Then
            Form1.ComboBox3.SelectedItem = "Skull Fossil"
        End If
        If item = 106 Then
            Form1.ComboBox3.SelectedItem = "Rare Bone"
        End If
        If item = 107 Then
            Form1.ComboBox3.SelectedItem = "Shiny Stone"
        End If
        If item = 108 Then
            Form1.ComboBox3.SelectedItem = "Dusk Stone"
        End If
        If item = 109 Then
            Form1.ComboBox3.SelectedItem = "Dawn Stone"
        End If
        If item = 110 Then
            Form1.ComboBox3.SelectedItem = "Oval Stone"
        End If
        ' Odd Keystone at 111 and Odd Incense at 314 share their first word but are separate
        ' strings. Because the lookup compares whole strings, neither code can select the other
        ' entry.
        If item = 111 Then
            Form1.ComboBox3.SelectedItem = "Odd Keystone"
        End If
        If item = 112 Then
            Form1.ComboBox3.SelectedItem = "Griseous Orb"
        End If
        If item = 116 Then
            ' After 112 the next handled codes are the four Drives, 116 to 119. Codes 113, 114 and
            ' 115 reach no assignment.
            Form1.ComboBox3.SelectedItem = "Douse Drive"
        End If
        ' Codes 116 to 119 select the four Drives, ordered Douse, Shock, Burn, Chill. Worked
        ' example: 117 − 116 = 1 gives the second Drive, Shock Drive.
        If item = 117 Then
            Form1.ComboBox3.SelectedItem = "Shock Drive"
        End If
        If item = 118 Then
            Form1.ComboBox3.SelectedItem = "Burn Drive"
        End If
        If item = 119 Then
            Form1.ComboBox3.SelectedItem = "Chill Drive"
        End If
        If item = 134 Then
            ' Codes 120 to 133 have no block, so Sweet Heart at 134 is the next handled code after
            ' Chill Drive at 119.
            Form1.ComboBox3.SelectedItem = "Sweet Heart"
        End If
        ' Three Orb names with the same ending sit in two places. Griseous Orb is at 112, and
        ' Adamant Orb and Lustrous Orb are at 135 and 136. Other names ending in Orb occur
        ' elsewhere: Life, Toxic and Flame Orb among the hold items, and Jade, Red and Blue Orb
        ' near 532.
        If item = 135 Then
            Form1.ComboBox3.SelectedItem = "Adamant Orb"
        End If
        If item = 136 Then
            Form1.ComboBox3.SelectedItem = "Lustrous Orb"
        End If

        ' mail 137-148
        If item = 137 Then
            ' Codes 137 to 148 are twelve consecutive mail items, 148 − 137 + 1 = 12, one per
            ' block, with no gaps.
            Form1.ComboBox3.SelectedItem = "Greet Mail"
        End If
        If item = 138 Then
            Form1.ComboBox3.SelectedItem = "Favored Mail"
        End If
        If item = 139 Then
            Form1.ComboBox3.SelectedItem = "RSVP Mail"
        End If
        If item = 140 Then
            Form1.ComboBox3.SelectedItem = "Thanks Mail"
        End If
        If item = 141 Then
            Form1.ComboBox3.SelectedItem = "Inquiry Mail"
        End If
        If item = 142 Then
            Form1.ComboBox3.SelectedItem = "Like Mail"
        End If
        If item = 143 Then
            Form1.ComboBox3.SelectedItem = "Reply Mail"
        End If
        ' The five BridgeMail names, 144 to 148, differ only in the letter after the space: S, D,
        ' T, V, M. That order is not alphabetical. BridgeMail is written as one word, so a space
        ' between Bridge and Mail would match nothing.
        If item = 144 Then
            Form1.ComboBox3.SelectedItem = "BridgeMail S"
        End If
        If item = 145 Then
            Form1.ComboBox3.SelectedItem = "BridgeMail D"
        End If
        If item = 146 Then
            Form1.ComboBox3.SelectedItem = "BridgeMail T"
        End If
        If item = 147 Then
            Form1.ComboBox3.SelectedItem = "BridgeMail V"
        End If
        If item = 148 Then
            Form1.ComboBox3.SelectedItem = "BridgeMail M"
        End If

        ' berries 149-212
        If item = 149 Then
            ' Berries fill codes 149 to 212 without a gap, 212 − 149 + 1 = 64 entries. Cheri Berry
            ' is at 149 and Rowap Berry at 212.
            Form1.ComboBox3.SelectedItem = "Cheri Berry"
        End If
        If item = 150 Then
            Form1.ComboBox3.SelectedItem = "Chesto Berry"
        End If
        If item = 151 Then
            Form1.ComboBox3.SelectedItem = "Pecha Berry"
        End If
        If item = 152 Then
            Form1.ComboBox3.SelectedItem = "Rawst Berry"
        End If
        If item = 153 Then
            Form1.ComboBox3.SelectedItem = "Aspear Berry"
        End If
        If item = 154 Then
            Form1.ComboBox3.SelectedItem = "Leppa Berry"
        End If
        If item = 155 Then
            Form1.ComboBox3.SelectedItem = "Oran Berry"
        End If
        If item = 156 Then
            Form1.ComboBox3.SelectedItem = "Persim Berry"
        End If
        If item = 157 Then
            Form1.ComboBox3.SelectedItem = "Lum Berry"
        End If
        ' Worked example within the berry run: 157 − 149 = 8, so code 157 is the ninth berry, Lum
        ' Berry. Sitrus Berry follows at 158. The name of a berry cannot be computed from its
        ' code, so each one needs its own block.
        If item = 158 Then
            Form1.ComboBox3.SelectedItem = "Sitrus Berry"
        End If
        If item = 159 Then
            Form1.ComboBox3.SelectedItem = "Figy Berry"
        End If
        If item = 160 Then
            Form1.ComboBox3.SelectedItem = "Wiki Berry"
        End If
        If item = 161 Then
            Form1.ComboBox3.SelectedItem = "Mago Berry"
        End If
        If item = 162 Then
            Form1.ComboBox3.SelectedItem = "Aguav Berry"
        End If
        If item = 163 Then
            Form1.ComboBox3.SelectedItem = "Iapapa Berry"
        End If
        If item = 164 Then
            Form1.ComboBox3.SelectedItem = "Razz Berry"
        End If
        If item = 165 Then
            Form1.ComboBox3.SelectedItem = "Bluk Berry"
        End If
        If item = 166 Then
            Form1.ComboBox3.SelectedItem = "Nanab Berry"
        End If
        If item = 167 Then
            Form1.ComboBox3.SelectedItem = "Wepear Berry"
        End If
        If item = 168 Then
            Form1.ComboBox3.SelectedItem = "Pinap Berry"
        End If
        If item = 169 Then
            Form1.ComboBox3.SelectedItem = "Pomeg Berry"
        End If
        If item = 170 Then
            Form1.ComboBox3.SelectedItem = "Kelpsy Berry"
        End If
        If item = 171 Then
            Form1.ComboBox3.SelectedItem = "Qualot Berry"
        End If
        If item = 172 Then
            Form1.ComboBox3.SelectedItem = "Hondew Berry"
        End If
        If item = 173 Then
            Form1.ComboBox3.SelectedItem = "Grepa Berry"
        End If
        If item = 174 Then
            Form1.ComboBox3.SelectedItem = "Tamato Berry"
        End If
        If item = 175 Then
            Form1.ComboBox3.SelectedItem = "Cornn Berry"
        End If
        If item = 176 Then
            Form1.ComboBox3.SelectedItem = "Magost Berry"
        End If
        If item = 177 Then
            Form1.ComboBox3.SelectedItem = "Rabuta Berry"
        End If
        If item = 178 Then
            Form1.ComboBox3.SelectedItem = "Nomel Berry"
        End If
        If item = 179 Then
            Form1.ComboBox3.SelectedItem = "Spelon Berry"
        End If
        If item = 180 Then
            Form1.ComboBox3.SelectedItem = "Pamtre Berry"
        End If
        If item = 181 Then
            Form1.ComboBox3.SelectedItem = "Watmel Berry"
        End If
        If item = 182 Then
            Form1.ComboBox3.SelectedItem = "Durin Berry"
        End If
        If item = 183 Then
            Form1.ComboBox3.SelectedItem = "Belue Berry"
        End If
        ' Worked example: 184 − 149 = 35, so code 184 is the 36th berry in the run, Occa Berry.
        ' The spelling of each berry name, such as Iapapa, Cornn or Wepear, must match the list
        ' entry letter for letter.
        If item = 184 Then
            Form1.ComboBox3.SelectedItem = "Occa Berry"
        End If
        If item = 185 Then
            Form1.ComboBox3.SelectedItem = "Passho Berry"
        End If
        If item = 186 Then
            Form1.ComboBox3.SelectedItem = "Wacan Berry"
        End If
        If item = 187 Then
            Form1.ComboBox3.SelectedItem = "Rindo Berry"
        End If
        If item = 188 Then
            Form1.ComboBox3.SelectedItem = "Yache Berry"
        End If
        If item = 189 Then
            Form1.ComboBox3.SelectedItem = "Chople Berry"
        End If
        If item = 190 Then
            Form1.ComboBox3.SelectedItem = "Kebia Berry"
        End If
        If item = 191 Then
            Form1.ComboBox3.SelectedItem = "Shuca Berry"
        End If
        If item = 192 Then
            Form1.ComboBox3.SelectedItem = "Coba Berry"
        End If
        If item = 193 Then
            Form1.ComboBox3.SelectedItem = "Payapa Berry"
        End If
        If item = 194 Then
            Form1.ComboBox3.SelectedItem = "Tanga Berry"
        End If
        If item = 195 Then
            Form1.ComboBox3.SelectedItem = "Charti Berry"
        End If
        If item = 196 Then
            Form1.ComboBox3.SelectedItem = "Kasib Berry"
        End If
        If item = 197 Then
            Form1.ComboBox3.SelectedItem = "Haban Berry"
        End If
        If item = 198 Then
            Form1.ComboBox3.SelectedItem = "Colbur Berry"
        End If
        If item = 199 Then
            Form1.ComboBox3.SelectedItem = "Babiri Berry"
        End If
        If item = 200 Then
            Form1.ComboBox3.SelectedItem = "Chilan Berry"
        End If
        If item = 201 Then
            Form1.ComboBox3.SelectedItem = "Liechi Berry"
        End If
        If item = 202 Then
            Form1.ComboBox3.SelectedItem = "Ganlon Berry"
        End If
        If item = 203 Then
            Form1.ComboBox3.SelectedItem = "Salac Berry"
        End If
        If item = 204 Then
            Form1.ComboBox3.SelectedItem = "Petaya Berry"
        End If
        If item = 205 Then
            Form1.ComboBox3.SelectedItem = "Apicot Berry"
        End If
        If item = 206 Then
            Form1.ComboBox3.SelectedItem = "Lansat Berry"
        End If
        If item = 207 Then
            Form1.ComboBox3.SelectedItem = "Starf Berry"
        End If
        If item = 208 Then
            Form1.ComboBox3.SelectedItem = "Enigma Berry"
        End If
        If item = 209 Then
            Form1.ComboBox3.SelectedItem = "Micle Berry"
        End If
        If item = 210 Then
            Form1.ComboBox3.SelectedItem = "Custap Berry"
        End If
        If item = 211 Then
            Form1.ComboBox3.SelectedItem = "Jaboca Berry"
        End If
        If item = 212 Then
            Form1.ComboBox3.SelectedItem = "Rowap Berry"
        End If

        ' hold items
        If item = 213 Then
            ' Hold items run from 213 to 327 with no gaps, 327 − 213 + 1 = 115 codes. This covers
            ' the scarves, incenses, plates and evolution items down to Razor Fang at 327.
            Form1.ComboBox3.SelectedItem = "BrightPowder"
        End If
        ' The three Herb names are spread out: White Herb at 214, Mental Herb at 219 and Power
        ' Herb at 271. None of them is next to another, so they cannot be treated as one range.
        If item = 214 Then
            Form1.ComboBox3.SelectedItem = "White Herb"
        End If
        If item = 215 Then
            Form1.ComboBox3.SelectedItem = "Macho Brace"
        End If
        If item = 216 Then
            ' "Exp. Share" has a period and then a space. Both characters are part of the string,
            ' so "Exp Share" or "Exp.Share" would leave the selection where it was.
            Form1.ComboBox3.SelectedItem = "Exp. Share"
        End If
        If item = 217 Then
            Form1.ComboBox3.SelectedItem = "Quick Claw"
        End If
        If item = 218 Then
            Form1.ComboBox3.SelectedItem = "Soothe Bell"
        End If
        If item = 219 Then
            Form1.ComboBox3.SelectedItem = "Mental Herb"
        End If
        If item = 220 Then
            Form1.ComboBox3.SelectedItem = "Choice Band"
        End If
        If item = 221 Then
            ' The apostrophe in King's Rock, and later in Oak's Letter, is a straight single quote
            ' inside the string literal. A typographic quote is a different character and would
            ' match no list entry.
            Form1.ComboBox3.SelectedItem = "King's Rock"
        End If
        If item = 222 Then
            Form1.ComboBox3.SelectedItem = "SilverPowder"
        End If
        If item = 223 Then
            Form1.ComboBox3.SelectedItem = "Amulet Coin"
        End If
        If item = 224 Then
            Form1.ComboBox3.SelectedItem = "Cleanse Tag"
        End If
        If item = 225 Then
            Form1.ComboBox3.SelectedItem = "Soul Dew"
        End If
        If item = 226 Then
            ' DeepSeaTooth and DeepSeaScale at 226 and 227 are run-together names. So are
            ' SilverPowder at 222, BlackGlasses at 240, SlowpokeTail at 473, RageCandyBar at 504
            ' and BalmMushroom at 580. Each must be kept exactly as the list spells it, with its
            ' capitals and without spaces.
            Form1.ComboBox3.SelectedItem = "DeepSeaTooth"
        End If
        If item = 227 Then
            Form1.ComboBox3.SelectedItem = "DeepSeaScale"
        End If
        If item = 228 Then
            Form1.ComboBox3.SelectedItem = "Smoke Ball"
        End If
        If item = 229 Then
            Form1.ComboBox3.SelectedItem = "Everstone"
        End If
        If item = 230 Then
            Form1.ComboBox3.SelectedItem = "Focus Band"
        End If
        If item = 231 Then
            Form1.ComboBox3.SelectedItem = "Lucky Egg"
        End If
        If item = 232 Then
            Form1.ComboBox3.SelectedItem = "Scope Lens"
        End If
        If item = 233 Then
            Form1.ComboBox3.SelectedItem = "Metal Coat"
        End If
        If item = 234 Then
            Form1.ComboBox3.SelectedItem = "Leftovers"
        End If
        If item = 235 Then
            Form1.ComboBox3.SelectedItem = "Dragon Scale"
        End If
        If item = 236 Then
            Form1.ComboBox3.SelectedItem = "Light Ball"
        End If
        If item = 237 Then
            Form1.ComboBox3.SelectedItem = "Soft Sand"
        End If
        If item = 238 Then
            Form1.ComboBox3.SelectedItem = "Hard Stone"
        End If
        If item = 239 Then
            Form1.ComboBox3.SelectedItem = "Miracle Seed"
        End If
        If item = 240 Then
            Form1.ComboBox3.SelectedItem = "BlackGlasses"
        End If
        If item = 241 Then
            Form1.ComboBox3.SelectedItem = "Black Belt"
        End If
        If item = 242 Then
            Form1.ComboBox3.SelectedItem = "Magnet"
        End If
        If item = 243 Then
            Form1.ComboBox3.SelectedItem = "Mystic Water"
        End If
        If item = 244 Then
            Form1.ComboBox3.SelectedItem = "Sharp Beak"
        End If
        If item = 245 Then
            Form1.ComboBox3.SelectedItem = "Poison Barb"
        End If
        If item = 246 Then
            Form1.ComboBox3.SelectedItem = "NeverMeltIce"
        End If
        If item = 247 Then
            Form1.ComboBox3.SelectedItem = "Spell Tag"
        End If
        If item = 248 Then
            Form1.ComboBox3.SelectedItem = "TwistedSpoon"
        End If
        If item = 249 Then
            Form1.ComboBox3.SelectedItem = "Charcoal"
        End If
        If item = 250 Then
            Form1.ComboBox3.SelectedItem = "Dragon Fang"
        End If
        If item = 251 Then
            Form1.ComboBox3.SelectedItem = "Silk Scarf"
        End If
        If item = 252 Then
            ' "Up-Grade" has a hyphen and a capital G. "Upgrade" or "Up Grade" is a different
            ' string and selects nothing.
            Form1.ComboBox3.SelectedItem = "Up-Grade"
        End If
        If item = 253 Then
            Form1.ComboBox3.SelectedItem = "Shell Bell"
        End If
        If item = 254 Then
            ' The incenses sit in two places. Sea Incense and Lax Incense are at 254 and 255, and
            ' seven more run from 314 to 320. Code that looks for every incense by code needs both
            ' ranges.
            Form1.ComboBox3.SelectedItem = "Sea Incense"
        End If
        If item = 255 Then
            Form1.ComboBox3.SelectedItem = "Lax Incense"
        End If
        If item = 256 Then
            Form1.ComboBox3.SelectedItem = "Lucky Punch"
        End If
        If item = 257 Then
            Form1.ComboBox3.SelectedItem = "Metal Powder"
        End If
        If item = 258 Then
            Form1.ComboBox3.SelectedItem = "Thick Club"
        End If
        If item = 259 Then
            ' "Stick" at 259 is a complete name of its own. Because matching is by whole string,
            ' it never selects Sticky Barb at 288, and Sticky Barb never selects Stick.
            Form1.ComboBox3.SelectedItem = "Stick"
        End If
        If item = 260 Then
            ' Codes 260 to 264 hold five coloured scarves: Red, Blue, Pink, Green, Yellow. Choice
            ' Scarf is at 287 and Silk Scarf at 251, outside this run, even though their names
            ' also end in Scarf.
            Form1.ComboBox3.SelectedItem = "Red Scarf"
        End If
        If item = 261 Then
            Form1.ComboBox3.SelectedItem = "Blue Scarf"
        End If
        If item = 262 Then
            Form1.ComboBox3.SelectedItem = "Pink Scarf"
        End If
        If item = 263 Then
            Form1.ComboBox3.SelectedItem = "Green Scarf"
        End If
        If item = 264 Then
            Form1.ComboBox3.SelectedItem = "Yellow Scarf"
        End If
        If item = 265 Then
            Form1.ComboBox3.SelectedItem = "Wide Lens"
        End If
        If item = 266 Then
            Form1.ComboBox3.SelectedItem = "Muscle Band"
        End If
        If item = 267 Then
            Form1.ComboBox3.SelectedItem = "Wise Glasses"
        End If
        If item = 268 Then
            Form1.ComboBox3.SelectedItem = "Expert Belt"
        End If
        If item = 269 Then
            Form1.ComboBox3.SelectedItem = "Light Clay"
        End If
        If item = 270 Then
            Form1.ComboBox3.SelectedItem = "Life Orb"
        End If
        If item = 271 Then
            Form1.ComboBox3.SelectedItem = "Power Herb"
        End If
        If item = 272 Then
            Form1.ComboBox3.SelectedItem = "Toxic Orb"
        End If
        If item = 273 Then
            Form1.ComboBox3.SelectedItem = "Flame Orb"
        End If
        If item = 274 Then
            Form1.ComboBox3.SelectedItem = "Quick Powder"
        End If
        If item = 275 Then
            Form1.ComboBox3.SelectedItem = "Focus Sash"
        End If
        If item = 276 Then
            Form1.ComboBox3.SelectedItem = "Zoom Lens"
        End If
        If item = 277 Then
            Form1.ComboBox3.SelectedItem = "Metronome"
        End If
        If item = 278 Then
            Form1.ComboBox3.SelectedItem = "Iron Ball"
        End If
        If item = 279 Then
            Form1.ComboBox3.SelectedItem = "Lagging Tail"
        End If
        If item = 280 Then
            Form1.ComboBox3.SelectedItem = "Destiny Knot"
        End If
        If item = 281 Then
            Form1.ComboBox3.SelectedItem = "Black Sludge"
        End If
        If item = 282 Then
            Form1.ComboBox3.SelectedItem = "Icy Rock"
        End If
        If item = 283 Then
            Form1.ComboBox3.SelectedItem = "Smooth Rock"
        End If
        If item = 284 Then
            Form1.ComboBox3.SelectedItem = "Heat Rock"
        End If
        If item = 285 Then
            Form1.ComboBox3.SelectedItem = "Damp Rock"
        End If
        If item = 286 Then
            Form1.ComboBox3.SelectedItem = "Grip Claw"
        End If
        If item = 287 Then
            Form1.ComboBox3.SelectedItem = "Choice Scarf"
        End If
        If item = 288 Then
            Form1.ComboBox3.SelectedItem = "Sticky Barb"
        End If
        If item = 289 Then
            ' Codes 289 to 294 are six names that begin with Power: Bracer, Belt, Lens, Band,
            ' Anklet, Weight, 294 − 289 + 1 = 6. Power Herb at 271 begins with the same word but
            ' lies outside this run.
            Form1.ComboBox3.SelectedItem = "Power Bracer"
        End If
        If item = 290 Then
            Form1.ComboBox3.SelectedItem = "Power Belt"
        End If
        If item = 291 Then
            Form1.ComboBox3.SelectedItem = "Power Lens"
        End If
        If item = 292 Then
            Form1.ComboBox3.SelectedItem = "Power Band"
        End If
        If item = 293 Then
            Form1.ComboBox3.SelectedItem = "Power Anklet"
        End If
        If item = 294 Then
            Form1.ComboBox3.SelectedItem = "Power Weight"
        End If
        If item = 295 Then
            Form1.ComboBox3.SelectedItem = "Shed Shell"
        End If
        If item = 296 Then
            Form1.ComboBox3.SelectedItem = "Big Root"
        End If
        If item = 297 Then
            ' The three Choice names are scattered: Choice Band at 220, Choice Scarf at 287 and
            ' Choice Specs at 297.
            Form1.ComboBox3.SelectedItem = "Choice Specs"
        End If
        If item = 298 Then
            ' The sixteen plates occupy 298 to 313 in a row, 313 − 298 + 1 = 16. Flame Plate is
            ' first and Iron Plate is last.
            Form1.ComboBox3.SelectedItem = "Flame Plate"
        End If
        If item = 299 Then
            Form1.ComboBox3.SelectedItem = "Splash Plate"
        End If
        If item = 300 Then
            Form1.ComboBox3.SelectedItem = "Zap Plate"
        End If
        If item = 301 Then
            Form1.ComboBox3.SelectedItem = "Meadow Plate"
        End If
        If item = 302 Then
            Form1.ComboBox3.SelectedItem = "Icicle Plate"
        End If
        If item = 303 Then
            ' Worked example: 303 − 298 = 5, so code 303 is the sixth plate, Fist Plate. The plate
            ' names cannot be computed either, so each one is spelled out in its own block.
            Form1.ComboBox3.SelectedItem = "Fist Plate"
        End If
        If item = 304 Then
            Form1.ComboBox3.SelectedItem = "Toxic Plate"
        End If
        If item = 305 Then
            Form1.ComboBox3.SelectedItem = "Earth Plate"
        End If
        If item = 306 Then
            Form1.ComboBox3.SelectedItem = "Sky Plate"
        End If
        If item = 307 Then
            Form1.ComboBox3.SelectedItem = "Mind Plate"
        End If
        If item = 308 Then
            Form1.ComboBox3.SelectedItem = "Insect Plate"
        End If
        If item = 309 Then
            Form1.ComboBox3.SelectedItem = "Stone Plate"
        End If
        If item = 310 Then
            Form1.ComboBox3.SelectedItem = "Spooky Plate"
        End If
        If item = 311 Then
            Form1.ComboBox3.SelectedItem = "Draco Plate"
        End If
        If item = 312 Then
            Form1.ComboBox3.SelectedItem = "Dread Plate"
        End If
        If item = 313 Then
            Form1.ComboBox3.SelectedItem = "Iron Plate"
        End If
        If item = 314 Then
            Form1.ComboBox3.SelectedItem = "Odd Incense"
        End If
        If item = 315 Then
            Form1.ComboBox3.SelectedItem = "Rock Incense"
        End If
        If item = 316 Then
            Form1.ComboBox3.SelectedItem = "Full Incense"
        End If
        If item = 317 Then
            Form1.ComboBox3.SelectedItem = "Wave Incense"
        End If
        If item = 318 Then
            Form1.ComboBox3.SelectedItem = "Rose Incense"
        End If
        If item = 319 Then
            Form1.ComboBox3.SelectedItem = "Luck Incense"
        End If
        If item = 320 Then
            Form1.ComboBox3.SelectedItem = "Pure Incense"
        End If
        If item = 321 Then
            ' Codes 321 to 327 close the hold-item run with seven names: Protector, Electirizer,
            ' Magmarizer, Dubious Disc, Reaper Cloth, Razor Claw, Razor Fang. Electirizer is
            ' spelled with "ti" and Magmarizer is not, and each must match the list spelling
            ' exactly.
            Form1.ComboBox3.SelectedItem = "Protector"
        End If
        If item = 322 Then
            Form1.ComboBox3.SelectedItem = "Electirizer"
        End If
        If item = 323 Then
            Form1.ComboBox3.SelectedItem = "Magmarizer"
        End If
        If item = 324 Then
            Form1.ComboBox3.SelectedItem = "Dubious Disc"
        End If
        If item = 325 Then
            Form1.ComboBox3.SelectedItem = "Reaper Cloth"
        End If
        If item = 326 Then
            Form1.ComboBox3.SelectedItem = "Razor Claw"
        End If
        If item = 327 Then
            Form1.ComboBox3.SelectedItem = "Razor Fang"
        End If

        ' tms 328-419
        If item = 328 Then
            ' For this run the TM number is the code minus 327, written with two digits. 328 gives
            ' TM01 and 419 gives 419 − 327 = 92, TM92. The zero padding is part of the name, so
            ' "TM1" would not match "TM01". The run stops at TM92; TM93 to TM95 appear much later,
            ' at 618 to 620.
            Form1.ComboBox3.SelectedItem = "TM01"
        End If
        If item = 329 Then
            Form1.ComboBox3.SelectedItem = "TM02"
        End If
        If item = 330 Then
            Form1.ComboBox3.SelectedItem = "TM03"
        End If
        If item = 331 Then
            Form1.ComboBox3.SelectedItem = "TM04"
        End If
        If item = 332 Then
            Form1.ComboBox3.SelectedItem = "TM05"
        End If
        If item = 333 Then
            Form1.ComboBox3.SelectedItem = "TM06"
        End If
        If item = 334 Then
            Form1.ComboBox3.SelectedItem = "TM07"
        End If
        If item = 335 Then
            Form1.ComboBox3.SelectedItem = "TM08"
        End If
        If item = 336 Then
            Form1.ComboBox3.SelectedItem = "TM09"
        End If
        If item = 337 Then
            Form1.ComboBox3.SelectedItem = "TM10"
        End If
        If item = 338 Then
            Form1.ComboBox3.SelectedItem = "TM11"
        End If
        If item = 339 Then
            Form1.ComboBox3.SelectedItem = "TM12"
        End If
        If item = 340 Then
            Form1.ComboBox3.SelectedItem = "TM13"
        End If
        If item = 341 Then
            Form1.ComboBox3.SelectedItem = "TM14"
        End If
        If item = 342 Then
            Form1.ComboBox3.SelectedItem = "TM15"
        End If
        If item = 343 Then
            Form1.ComboBox3.SelectedItem = "TM16"
        End If
        If item = 344 Then
            Form1.ComboBox3.SelectedItem = "TM17"
        End If
        If item = 345 Then
            Form1.ComboBox3.SelectedItem = "TM18"
        End If
        If item = 346 Then
            Form1.ComboBox3.SelectedItem = "TM19"
        End If
        If item = 347 Then
            Form1.ComboBox3.SelectedItem = "TM20"
        End If
        ' Worked example: 348 − 327 = 21, so code 348 selects "TM21". Below TM10 the leading zero
        ' is needed, so code 336 gives "TM09" and not "TM9".
        If item = 348 Then
            Form1.ComboBox3.SelectedItem = "TM21"
        End If
        If item = 349 Then
            Form1.ComboBox3.SelectedItem = "TM22"
        End If
        If item = 350 Then
            Form1.ComboBox3.SelectedItem = "TM23"
        End If
        If item = 351 Then
            Form1.ComboBox3.SelectedItem = "TM24"
        End If
        If item = 352 Then
            Form1.ComboBox3.SelectedItem = "TM25"
        End If
        If item = 353 Then
            Form1.ComboBox3.SelectedItem = "TM26"
        End If
        If item = 354 Then
            Form1.ComboBox3.SelectedItem = "TM27"
        End If
        If item = 355 Then
            Form1.ComboBox3.SelectedItem = "TM28"
        End If
        If item = 356 Then
            Form1.ComboBox3.SelectedItem = "TM29"
        End If
        If item = 357 Then
            Form1.ComboBox3.SelectedItem = "TM30"
        End If
        If item = 358 Then
            Form1.ComboBox3.SelectedItem = "TM31"
        End If
        If item = 359 Then
            Form1.ComboBox3.SelectedItem = "TM32"
        End If
        If item = 360 Then
            Form1.ComboBox3.SelectedItem = "TM33"
        End If
        If item = 361 Then
            Form1.ComboBox3.SelectedItem = "TM34"
        End If
        If item = 362 Then
            Form1.ComboBox3.SelectedItem = "TM35"
        End If
        If item = 363 Then
            Form1.ComboBox3.SelectedItem = "TM36"
        End If
        If item = 364 Then
            Form1.ComboBox3.SelectedItem = "TM37"
        End If
        If item = 365 Then
            Form1.ComboBox3.SelectedItem = "TM38"
        End If
        If item = 366 Then
            Form1.ComboBox3.SelectedItem = "TM39"
        End If
        If item = 367 Then
            Form1.ComboBox3.SelectedItem = "TM40"
        End If
        If item = 368 Then
            Form1.ComboBox3.SelectedItem = "TM41"
        End If
        If item = 369 Then
            Form1.ComboBox3.SelectedItem = "TM42"
        End If
        If item = 370 Then
            Form1.ComboBox3.SelectedItem = "TM43"
        End If
        If item = 371 Then
            Form1.ComboBox3.SelectedItem = "TM44"
        End If
        If item = 372 Then
            Form1.ComboBox3.SelectedItem = "TM45"
        End If
        If item = 373 Then
            Form1.ComboBox3.SelectedItem = "TM46"
        End If
        If item = 374 Then
            Form1.ComboBox3.SelectedItem = "TM47"
        End If
        If item = 375 Then
            Form1.ComboBox3.SelectedItem = "TM48"
        End If
        ' Worked example: 376 − 327 = 49, so code 376 selects "TM49". The same offset of 327 holds
        ' for every code from 328 to 419.
        If item = 376 Then
            Form1.ComboBox3.SelectedItem = "TM49"
        End If
        If item = 377 Then
            Form1.ComboBox3.SelectedItem = "TM50"
        End If
        If item = 378 Then
            Form1.ComboBox3.SelectedItem = "TM51"
        End If
        If item = 379 Then
            Form1.ComboBox3.SelectedItem = "TM52"
        End If
        If item = 380 Then
            Form1.ComboBox3.SelectedItem = "TM53"
        End If
        If item = 381 Then
            Form1.ComboBox3.SelectedItem = "TM54"
        End If
        If item = 382 Then
            Form1.ComboBox3.SelectedItem = "TM55"
        End If
        If item = 383 Then
            Form1.ComboBox3.SelectedItem = "TM56"
        End If
        If item = 384 Then
            Form1.ComboBox3.SelectedItem = "TM57"
        End If
        If item = 385 Then
            Form1.ComboBox3.SelectedItem = "TM58"
        End If
        If item = 386 Then
            Form1.ComboBox3.SelectedItem = "TM59"
        End If
        If item = 387 Then
            Form1.ComboBox3.SelectedItem = "TM60"
        End If
        If item = 388 Then
            Form1.ComboBox3.SelectedItem = "TM61"
        End If
        If item = 389 Then
            Form1.ComboBox3.SelectedItem = "TM62"
        End If
        If item = 390 Then
            Form1.ComboBox3.SelectedItem = "TM63"
        End If
        If item = 391 Then
            Form1.ComboBox3.SelectedItem = "TM64"
        End If
        If item = 392 Then
            Form1.ComboBox3.SelectedItem = "TM65"
        End If
        If item = 393 Then
            Form1.ComboBox3.SelectedItem = "TM66"
        End If
        If item = 394 Then
            Form1.ComboBox3.SelectedItem = "TM67"
        End If
        If item = 395 Then
            Form1.ComboBox3.SelectedItem = "TM68"
        End If
        If item = 396 Then
            Form1.ComboBox3.SelectedItem = "TM69"
        End If
        If item = 397 Then
            Form1.ComboBox3.SelectedItem = "TM70"
        End If
        If item = 398 Then
            Form1.ComboBox3.SelectedItem = "TM71"
        End If
        If item = 399 Then
            Form1.ComboBox3.SelectedItem = "TM72"
        End If
        If item = 400 Then
            Form1.ComboBox3.SelectedItem = "TM73"
        End If
        If item = 401 Then
            Form1.ComboBox3.SelectedItem = "TM74"
        End If
        If item = 402 Then
            Form1.ComboBox3.SelectedItem = "TM75"
        End If
        If item = 403 Then
            Form1.ComboBox3.SelectedItem = "TM76"
        End If
        If item = 404 Then
            Form1.ComboBox3.SelectedItem = "TM77"
        End If
        If item = 405 Then
            Form1.ComboBox3.SelectedItem = "TM78"
        End If
        If item = 406 Then
            Form1.ComboBox3.SelectedItem = "TM79"
        End If
        If item = 407 Then
            Form1.ComboBox3.SelectedItem = "TM80"
        End If
        If item = 408 Then
            Form1.ComboBox3.SelectedItem = "TM81"
        End If
        If item = 409 Then
            Form1.ComboBox3.SelectedItem = "TM82"
        End If
        If item = 410 Then
            Form1.ComboBox3.SelectedItem = "TM83"
        End If
        If item = 411 Then
            Form1.ComboBox3.SelectedItem = "TM84"
        End If
        If item = 412 Then
            Form1.ComboBox3.SelectedItem = "TM85"
        End If
        If item = 413 Then
            Form1.ComboBox3.SelectedItem = "TM86"
        End If
        If item = 414 Then
            Form1.ComboBox3.SelectedItem = "TM87"
        End If
        If item = 415 Then
            Form1.ComboBox3.SelectedItem = "TM88"
        End If
        If item = 416 Then
            Form1.ComboBox3.SelectedItem = "TM89"
        End If
        If item = 417 Then
            Form1.ComboBox3.SelectedItem = "TM90"
        End If
        If item = 418 Then
            Form1.ComboBox3.SelectedItem = "TM91"
        End If
        If item = 419 Then
            ' Code 419 is the last TM of this run. The following codes, 420 to 425, select HM
            ' names instead, so adding 1 to the TM92 code reaches HM01 and not TM93.
            Form1.ComboBox3.SelectedItem = "TM92"
        End If

        ' hms 420-425
        If item = 420 Then
            ' The HM number is the code minus 419: 420 gives HM01 and 425 gives HM06. Codes 426
            ' and 427, between HM06 and Explorer Kit at 428, have no block.
            Form1.ComboBox3.SelectedItem = "HM01"
        End If
        If item = 421 Then
            Form1.ComboBox3.SelectedItem = "HM02"
        End If
        If item = 422 Then
            Form1.ComboBox3.SelectedItem = "HM03"
        End If
        If item = 423 Then
            Form1.ComboBox3.SelectedItem = "HM04"
        End If
        If item = 424 Then
            Form1.ComboBox3.SelectedItem = "HM05"
        End If
        If item = 425 Then
            ' Code 425, HM06, is the last HM. Worked example: 425 − 419 = 6.
            Form1.ComboBox3.SelectedItem = "HM06"
        End If

        ' 428-491 regular items
        If item = 428 Then
            ' Codes 428 to 491 are handled one after another without gaps, 491 − 428 + 1 = 64
            ' codes. They end with the seven Apricorns at 485 to 491.
            Form1.ComboBox3.SelectedItem = "Explorer Kit"
        End If
        If item = 429 Then
            Form1.ComboBox3.SelectedItem = "Loot Sack"
        End If
        If item = 430 Then
            Form1.ComboBox3.SelectedItem = "Rule Book"
        End If
        If item = 431 Then
            Form1.ComboBox3.SelectedItem = "Poké Radar"
        End If
        If item = 432 Then
            Form1.ComboBox3.SelectedItem = "Point Card"
        End If
        If item = 433 Then
            Form1.ComboBox3.SelectedItem = "Journal"
        End If
        If item = 434 Then
            Form1.ComboBox3.SelectedItem = "Seal Case"
        End If
        If item = 435 Then
            Form1.ComboBox3.SelectedItem = "Fashion Case"
        End If
        If item = 436 Then
            Form1.ComboBox3.SelectedItem = "Seal Bag"
        End If
        If item = 437 Then
            Form1.ComboBox3.SelectedItem = "Pal Pad"
        End If
        If item = 438 Then
            Form1.ComboBox3.SelectedItem = "Works Key"
        End If
        If item = 439 Then
            Form1.ComboBox3.SelectedItem = "Old Charm"
        End If
        If item = 440 Then
            Form1.ComboBox3.SelectedItem = "Galactic Key"
        End If
        If item = 441 Then
            Form1.ComboBox3.SelectedItem = "Red Chain"
        End If
        If item = 442 Then
            Form1.ComboBox3.SelectedItem = "Town Map"
        End If
        If item = 443 Then
            Form1.ComboBox3.SelectedItem = "Vs. Seeker"
        End If
        ' "Vs. Seeker" at 443 and "Vs. Recorder" at 465 each have a period right after Vs,
        ' followed by a space. Dropping the period gives a different string.
        If item = 444 Then
            Form1.ComboBox3.SelectedItem = "Coin Case"
        End If
        If item = 445 Then
            Form1.ComboBox3.SelectedItem = "Old Rod"
        End If
        If item = 446 Then
            Form1.ComboBox3.SelectedItem = "Good Rod"
        End If
        If item = 447 Then
            Form1.ComboBox3.SelectedItem = "Super Rod"
        End If
        If item = 448 Then
            Form1.ComboBox3.SelectedItem = "Sprayduck"
        End If
        If item = 449 Then
            Form1.ComboBox3.SelectedItem = "Poffin Case"
        End If
        If item = 450 Then
            Form1.ComboBox3.SelectedItem = "Bicycle"
        End If
        If item = 451 Then
            Form1.ComboBox3.SelectedItem = "Suite Key"
        End If
        If item = 452 Then
            Form1.ComboBox3.SelectedItem = "Oak's Letter"
        End If
        If item = 453 Then
            Form1.ComboBox3.SelectedItem = "Lunar Wing"
        End If
        If item = 454 Then
            Form1.ComboBox3.SelectedItem = "Member Card"
        End If
        If item = 455 Then
            Form1.ComboBox3.SelectedItem = "Azure Flute"
        End If
        If item = 456 Then
            ' "S.S. Ticket" has two periods and a space before Ticket. Every one of those
            ' characters must be present for the entry to be found.
            Form1.ComboBox3.SelectedItem = "S.S. Ticket"
        End If
        If item = 457 Then
            Form1.ComboBox3.SelectedItem = "Contest Pass"
        End If
        If item = 458 Then
            Form1.ComboBox3.SelectedItem = "Magma Stone"
        End If
        If item = 459 Then
            Form1.ComboBox3.SelectedItem = "Parcel"
        End If
        If item = 460 Then
            ' For the three coupons the number is the code minus 459. 460 gives Coupon 1 and 462
            ' gives Coupon 3. Each name has a space before its digit.
            Form1.ComboBox3.SelectedItem = "Coupon 1"
        End If
        If item = 461 Then
            Form1.ComboBox3.SelectedItem = "Coupon 2"
        End If
        If item = 462 Then
            Form1.ComboBox3.SelectedItem = "Coupon 3"
        End If
        If item = 463 Then
            Form1.ComboBox3.SelectedItem = "Storage Key"
        End If
        If item = 464 Then
            Form1.ComboBox3.SelectedItem = "SecretPotion"
        End If
        If item = 465 Then
            Form1.ComboBox3.SelectedItem = "Vs. Recorder"
        End If
        If item = 466 Then
            Form1.ComboBox3.SelectedItem = "Gracidea"
        End If
        If item = 467 Then
            Form1.ComboBox3.SelectedItem = "Secret Key"
        End If
        If item = 468 Then
            Form1.ComboBox3.SelectedItem = "Apricorn Box"
        End If
        If item = 469 Then
            Form1.ComboBox3.SelectedItem = "Unown Report"
        End If
        If item = 470 Then
            Form1.ComboBox3.SelectedItem = "Berry Pots"
        End If
        If item = 471 Then
            ' "Dowsing MCHN" ends in upper-case letters. Because the lookup is case-sensitive,
            ' "Dowsing Mchn" would not match.
            Form1.ComboBox3.SelectedItem = "Dowsing MCHN"
        End If
        If item = 472 Then
            Form1.ComboBox3.SelectedItem = "Blue Card"
        End If
        If item = 473 Then
            Form1.ComboBox3.SelectedItem = "SlowpokeTail"
        End If
        If item = 474 Then
            Form1.ComboBox3.SelectedItem = "Clear Bell"
        End If
        If item = 475 Then
            Form1.ComboBox3.SelectedItem = "Card Key"
        End If
        If item = 476 Then
            Form1.ComboBox3.SelectedItem = "Basement Key"
        End If
        If item = 477 Then
            Form1.ComboBox3.SelectedItem = "Squirtbottle"
        End If
        If item = 478 Then
            Form1.ComboBox3.SelectedItem = "Red Scale"
        End If
        If item = 479 Then
            Form1.ComboBox3.SelectedItem = "Lost Item"
        End If
        If item = 480 Then
            ' "Pass" at 480 is a whole name. It does not select Contest Pass at 457, Liberty Pass
            ' at 574 or Pass Orb at 575, and they do not select it.
            Form1.ComboBox3.SelectedItem = "Pass"
        End If
        If item = 481 Then
            Form1.ComboBox3.SelectedItem = "Machine Part"
        End If
        If item = 482 Then
            Form1.ComboBox3.SelectedItem = "Silver Wing"
        End If
        If item = 483 Then
            Form1.ComboBox3.SelectedItem = "Rainbow Wing"
        End If
        If item = 484 Then
            ' Mystery Egg at 484 is the last name before the Apricorns start at 485.
            Form1.ComboBox3.SelectedItem = "Mystery Egg"
        End If
        If item = 485 Then
            Form1.ComboBox3.SelectedItem = "Red Apricorn"
        End If
        If item = 486 Then
            ' The Apricorn names use three-letter colour abbreviations such as Ylw, Blu, Grn, Pnk,
            ' Wht and Blk, except Red Apricorn at 485. The list entries must use the same
            ' abbreviations.
            Form1.ComboBox3.SelectedItem = "Ylw Apricorn"
        End If
        If item = 487 Then
            Form1.ComboBox3.SelectedItem = "Blu Apricorn"
        End If
        If item = 488 Then
            Form1.ComboBox3.SelectedItem = "Grn Apricorn"
        End If
        If item = 489 Then
            Form1.ComboBox3.SelectedItem = "Pnk Apricorn"
        End If
        If item = 490 Then
            Form1.ComboBox3.SelectedItem = "Wht Apricorn"
        End If
        If item = 491 Then
            Form1.ComboBox3.SelectedItem = "Blk Apricorn"
        End If

        ' balls 492-500
        If item = 492 Then
            ' Ball names sit in three separate places: 1 to 16, these nine codes from 492 to 500,
            ' and Dream Ball at 576. No single code range covers every ball.
            Form1.ComboBox3.SelectedItem = "Fast Ball"
        End If
        ' Worked example in the second ball run: 496 − 492 = 4 gives the fifth name, Love Ball.
        ' The run goes Fast, Level, Lure, Heavy, Love, Friend, Moon, Sport, Park.
        If item = 493 Then
            Form1.ComboBox3.SelectedItem = "Level Ball"
        End If
        If item = 494 Then
            Form1.ComboBox3.SelectedItem = "Lure Ball"
        End If
        If item = 495 Then
            Form1.ComboBox3.SelectedItem = "Heavy Ball"
        End If
        If item = 496 Then
            Form1.ComboBox3.SelectedItem = "Love Ball"
        End If
        If item = 497 Then
            Form1.ComboBox3.SelectedItem = "Friend Ball"
        End If
        If item = 498 Then
            Form1.ComboBox3.SelectedItem = "Moon Ball"
        End If
        If item = 499 Then
            Form1.ComboBox3.SelectedItem = "Sport Ball"
        End If
        If item = 500 Then
            Form1.ComboBox3.SelectedItem = "Park Ball"
        End If

        ' 501-626 regular items
        If item = 501 Then
            ' The run from 501 to 626 mixes kinds. Besides ordinary items it holds Dream Ball at
            ' 576 and TM93 to TM95 at 618 to 620.
            Form1.ComboBox3.SelectedItem = "Photo Album"
        End If
        If item = 502 Then
            ' "GB Sounds" begins with two capital letters and a space, and must be matched in that
            ' form.
            Form1.ComboBox3.SelectedItem = "GB Sounds"
        End If
        If item = 503 Then
            Form1.ComboBox3.SelectedItem = "Tidal Bell"
        End If
        If item = 504 Then
            Form1.ComboBox3.SelectedItem = "RageCandyBar"
        End If
        If item = 505 Then
            ' For the Data Cards the card number is the code minus 504, with two digits. 505 gives
            ' Data Card 01 and 531 gives 531 − 504 = 27, Data Card 27. The space before the number
            ' is part of the name.
            Form1.ComboBox3.SelectedItem = "Data Card 01"
        End If
        If item = 506 Then
            Form1.ComboBox3.SelectedItem = "Data Card 02"
        End If
        If item = 507 Then
            Form1.ComboBox3.SelectedItem = "Data Card 03"
        End If
        If item = 508 Then
            Form1.ComboBox3.SelectedItem = "Data Card 04"
        End If
        If item = 509 Then
            Form1.ComboBox3.SelectedItem = "Data Card 05"
        End If
        If item = 510 Then
            Form1.ComboBox3.SelectedItem = "Data Card 06"
        End If
        If item = 511 Then
            Form1.ComboBox3.SelectedItem = "Data Card 07"
        End If
        If item = 512 Then
            Form1.ComboBox3.SelectedItem = "Data Card 08"
        End If
        If item = 513 Then
            Form1.ComboBox3.SelectedItem = "Data Card 09"
        End If
        If item = 514 Then
            ' Worked example: 514 − 504 = 10, so code 514 gives "Data Card 10", the first card
            ' number with two real digits. Codes 505 to 513 need the leading zero, as in "Data
            ' Card 09".
            Form1.ComboBox3.SelectedItem = "Data Card 10"
        End If
        If item = 515 Then
            Form1.ComboBox3.SelectedItem = "Data Card 11"
        End If
        If item = 516 Then
            Form1.ComboBox3.SelectedItem = "Data Card 12"
        End If
        If item = 517 Then
            Form1.ComboBox3.SelectedItem = "Data Card 13"
        End If
        If item = 518 Then
            Form1.ComboBox3.SelectedItem = "Data Card 14"
        End If
        If item = 519 Then
            Form1.ComboBox3.SelectedItem = "Data Card 15"
        End If
        If item = 520 Then
            Form1.ComboBox3.SelectedItem = "Data Card 16"
        End If
        If item = 521 Then
            Form1.ComboBox3.SelectedItem = "Data Card 17"
        End If
        If item = 522 Then
            Form1.ComboBox3.SelectedItem = "Data Card 18"
        End If
        If item = 523 Then
            Form1.ComboBox3.SelectedItem = "Data Card 19"
        End If
        If item = 524 Then
            Form1.ComboBox3.SelectedItem = "Data Card 20"
        End If
        If item = 525 Then
            Form1.ComboBox3.SelectedItem = "Data Card 21"
        End If
        If item = 526 Then
            Form1.ComboBox3.SelectedItem = "Data Card 22"
        End If
        If item = 527 Then
            Form1.ComboBox3.SelectedItem = "Data Card 23"
        End If
        If item = 528 Then
            Form1.ComboBox3.SelectedItem = "Data Card 24"
        End If
        If item = 529 Then
            Form1.ComboBox3.SelectedItem = "Data Card 25"
        End If
        If item = 530 Then
            Form1.ComboBox3.SelectedItem = "Data Card 26"
        End If
        If item = 531 Then
            Form1.ComboBox3.SelectedItem = "Data Card 27"
        End If
        If item = 532 Then
            ' Jade Orb at 532, Red Orb at 534 and Blue Orb at 535 are separate from Red Shard and
            ' Blue Shard at 72 and 73. Lock Capsule at 533 sits between Jade Orb and Red Orb.
            Form1.ComboBox3.SelectedItem = "Jade Orb"
        End If
        If item = 533 Then
            Form1.ComboBox3.SelectedItem = "Lock Capsule"
        End If
        If item = 534 Then
            Form1.ComboBox3.SelectedItem = "Red Orb"
        End If
        If item = 535 Then
            Form1.ComboBox3.SelectedItem = "Blue Orb"
        End If
        If item = 536 Then
            ' Enigma Stone at 536 and Enigma Berry at 208 share their first word but are separate
            ' list entries. Each code selects only its own.
            Form1.ComboBox3.SelectedItem = "Enigma Stone"
        End If
        If item = 537 Then
            Form1.ComboBox3.SelectedItem = "Prism Scale"
        End If
        If item = 538 Then
            Form1.ComboBox3.SelectedItem = "Eviolite"
        End If
        If item = 539 Then
            Form1.ComboBox3.SelectedItem = "Float Stone"
        End If
        If item = 540 Then
            ' Codes 538 to 547 are ten names in a row, from Eviolite to Eject Button, 547 − 538 +
            ' 1 = 10. The Gems start right after, at 548.
            Form1.ComboBox3.SelectedItem = "Rocky Helmet"
        End If
        If item = 541 Then
            Form1.ComboBox3.SelectedItem = "Air Balloon"
        End If
        If item = 542 Then
            Form1.ComboBox3.SelectedItem = "Red Card"
        End If
        If item = 543 Then
            Form1.ComboBox3.SelectedItem = "Ring Target"
        End If
        If item = 544 Then
            Form1.ComboBox3.SelectedItem = "Binding Band"
        End If
        If item = 545 Then
            Form1.ComboBox3.SelectedItem = "Absorb Bulb"
        End If
        If item = 546 Then
            Form1.ComboBox3.SelectedItem = "Cell Battery"
        End If
        If item = 547 Then
            Form1.ComboBox3.SelectedItem = "Eject Button"
        End If
        If item = 548 Then
            Form1.ComboBox3.SelectedItem = "Fire Gem"
        End If
        If item = 549 Then
            Form1.ComboBox3.SelectedItem = "Water Gem"
        End If
        If item = 550 Then
            ' The seventeen Gems run from 548 to 564, 564 − 548 + 1 = 17. The order is Fire,
            ' Water, Electric, Grass, Ice, Fighting, Poison, Ground, Flying, Psychic, Bug, Rock,
            ' Ghost, Dragon, Dark, Steel, Normal.
            Form1.ComboBox3.SelectedItem = "Electric Gem"
        End If
        If item = 551 Then
            Form1.ComboBox3.SelectedItem = "Grass Gem"
        End If
        If item = 552 Then
            Form1.ComboBox3.SelectedItem = "Ice Gem"
        End If
        If item = 553 Then
            Form1.ComboBox3.SelectedItem = "Fighting Gem"
        End If
        If item = 554 Then
            Form1.ComboBox3.SelectedItem = "Poison Gem"
        End If
        If item = 555 Then
            Form1.ComboBox3.SelectedItem = "Ground Gem"
        End If
        If item = 556 Then
            Form1.ComboBox3.SelectedItem = "Flying Gem"
        End If
        If item = 557 Then
            Form1.ComboBox3.SelectedItem = "Psychic Gem"
        End If
        If item = 558 Then
            ' Worked example: 558 − 548 = 10. In the Gem order that gives the eleventh name, Bug
            ' Gem.
            Form1.ComboBox3.SelectedItem = "Bug Gem"
        End If
        If item = 559 Then
            Form1.ComboBox3.SelectedItem = "Rock Gem"
        End If
        If item = 560 Then
            Form1.ComboBox3.SelectedItem = "Ghost Gem"
        End If
        If item = 561 Then
            Form1.ComboBox3.SelectedItem = "Dragon Gem"
        End If
        If item = 562 Then
            Form1.ComboBox3.SelectedItem = "Dark Gem"
        End If
        If item = 563 Then
            Form1.ComboBox3.SelectedItem = "Steel Gem"
        End If
        If item = 564 Then
            Form1.ComboBox3.SelectedItem = "Normal Gem"
        End If
        If item = 565 Then
            ' The seven Wings run from 565 to 571, one per code.
            Form1.ComboBox3.SelectedItem = "Health Wing"
        End If
        If item = 566 Then
            Form1.ComboBox3.SelectedItem = "Muscle Wing"
        End If
        If item = 567 Then
            Form1.ComboBox3.SelectedItem = "Resist Wing"
        End If
        If item = 568 Then
            Form1.ComboBox3.SelectedItem = "Genius Wing"
        End If
        If item = 569 Then
            Form1.ComboBox3.SelectedItem = "Clever Wing"
        End If
        If item = 570 Then
            ' Worked example: 570 − 565 = 5, the sixth Wing, Swift Wing. Silver Wing at 482,
            ' Rainbow Wing at 483 and Lunar Wing at 453 also end in Wing but lie outside this run.
            Form1.ComboBox3.SelectedItem = "Swift Wing"
        End If
        If item = 571 Then
            Form1.ComboBox3.SelectedItem = "Pretty Wing"
        End If
        If item = 572 Then
            ' Cover Fossil at 572 and Plume Fossil at 573 are the second group of fossils,
            ' separate from 99 to 105.
            Form1.ComboBox3.SelectedItem = "Cover Fossil"
        End If
        If item = 573 Then
            Form1.ComboBox3.SelectedItem = "Plume Fossil"
        End If
        If item = 574 Then
            Form1.ComboBox3.SelectedItem = "Liberty Pass"
        End If
        If item = 575 Then
            Form1.ComboBox3.SelectedItem = "Pass Orb"
        End If
        If item = 576 Then
            ' Dream Ball sits at 576, between Pass Orb at 575 and Poké Toy at 577. Code that
            ' handles balls by range must add this code on its own.
            Form1.ComboBox3.SelectedItem = "Dream Ball"
        End If
        If item = 577 Then
            Form1.ComboBox3.SelectedItem = "Poké Toy"
        End If
        If item = 578 Then
            Form1.ComboBox3.SelectedItem = "Prop Case"
        End If
        If item = 579 Then
            Form1.ComboBox3.SelectedItem = "Dragon Skull"
        End If
        If item = 580 Then
            Form1.ComboBox3.SelectedItem = "BalmMushroom"
        End If
        If item = 581 Then
            Form1.ComboBox3.SelectedItem = "Big Nugget"
        End If
        If item = 582 Then
            Form1.ComboBox3.SelectedItem = "Pearl String"
        End If
        If item = 583 Then
            Form1.ComboBox3.SelectedItem = "Comet Shard"
        End If
        If item = 584 Then
            Form1.ComboBox3.SelectedItem = "Relic Copper"
        End If
        ' The seven Relic names fill 584 to 590: Copper, Silver, Gold, Vase, Band, Statue, Crown,
        ' 590 − 584 + 1 = 7.
        If item = 585 Then
            Form1.ComboBox3.SelectedItem = "Relic Silver"
        End If
        If item = 586 Then
            Form1.ComboBox3.SelectedItem = "Relic Gold"
        End If
        If item = 587 Then
            Form1.ComboBox3.SelectedItem = "Relic Vase"
        End If
        If item = 588 Then
            Form1.ComboBox3.SelectedItem = "Relic Band"
        End If
        If item = 589 Then
            Form1.ComboBox3.SelectedItem = "Relic Statue"
        End If
        If item = 590 Then
            Form1.ComboBox3.SelectedItem = "Relic Crown"
        End If
        If item = 591 Then
            ' Casteliacone at 591 is one word. It is the last name before the numbered battle
            ' items that begin at 592.
            Form1.ComboBox3.SelectedItem = "Casteliacone"
        End If
        If item = 592 Then
            ' The numbered battle items do not follow their suffix in code order. 592 is Dire Hit
            ' 2. 593 to 598 are the "2" X items, 599 to 604 the "3" items and 605 to 610 the "6"
            ' items. 615 is Dire Hit 3. Because the X items within each group are ordered Speed,
            ' Special, Sp. Def, Defend, Attack, Accuracy, no single offset turns a code into a
            ' suffix.
            Form1.ComboBox3.SelectedItem = "Dire Hit 2"
        End If
        If item = 593 Then
            Form1.ComboBox3.SelectedItem = "X Speed 2"
        End If
        If item = 594 Then
            Form1.ComboBox3.SelectedItem = "X Special 2"
        End If
        If item = 595 Then
            Form1.ComboBox3.SelectedItem = "X Sp. Def 2"
        End If
        If item = 596 Then
            Form1.ComboBox3.SelectedItem = "X Defend 2"
        End If
        If item = 597 Then
            Form1.ComboBox3.SelectedItem = "X Attack 2"
        End If
        If item = 598 Then
            Form1.ComboBox3.SelectedItem = "X Accuracy 2"
        End If
        If item = 599 Then
            ' Each numbered group holds six X items, so the "3" group starts six codes after the
            ' "2" group: 593 + 6 = 599, X Speed 3.
            Form1.ComboBox3.SelectedItem = "X Speed 3"
        End If
        If item = 600 Then
            Form1.ComboBox3.SelectedItem = "X Special 3"
        End If
        If item = 601 Then
            Form1.ComboBox3.SelectedItem = "X Sp. Def 3"
        End If
        If item = 602 Then
            Form1.ComboBox3.SelectedItem = "X Defend 3"
        End If
        If item = 603 Then
            Form1.ComboBox3.SelectedItem = "X Attack 3"
        End If
        If item = 604 Then
            Form1.ComboBox3.SelectedItem = "X Accuracy 3"
        End If
        If item = 605 Then
            ' The "6" group starts at 605, six codes after 599. Worked example: 609 − 605 = 4
            ' gives the fifth name in the group order, X Attack 6.
            Form1.ComboBox3.SelectedItem = "X Speed 6"
        End If
        If item = 606 Then
            Form1.ComboBox3.SelectedItem = "X Special 6"
        End If
        If item = 607 Then
            Form1.ComboBox3.SelectedItem = "X Sp. Def 6"
        End If
        If item = 608 Then
            Form1.ComboBox3.SelectedItem = "X Defend 6"
        End If
        If item = 609 Then
            Form1.ComboBox3.SelectedItem = "X Attack 6"
        End If
        If item = 610 Then
            Form1.ComboBox3.SelectedItem = "X Accuracy 6"
        End If
        If item = 611 Then
            ' Codes 611 to 614 give four names: Ability Urge, Item Drop, Item Urge and Reset Urge.
            ' Item Drop is the only one of the four that does not end in Urge.
            Form1.ComboBox3.SelectedItem = "Ability Urge"
        End If
        If item = 612 Then
            Form1.ComboBox3.SelectedItem = "Item Drop"
        End If
        If item = 613 Then
            Form1.ComboBox3.SelectedItem = "Item Urge"
        End If
        If item = 614 Then
            Form1.ComboBox3.SelectedItem = "Reset Urge"
        End If
        If item = 615 Then
            ' Dire Hit 3 at 615 comes after the Urge names and is not next to Dire Hit 2 at 592.
            ' That is another reason the suffix cannot be computed from the code.
            Form1.ComboBox3.SelectedItem = "Dire Hit 3"
        End If
        If item = 616 Then
            ' Light Stone at 616 and Dark Stone at 617 come just before the late TMs that start at
            ' 618.
            Form1.ComboBox3.SelectedItem = "Light Stone"
        End If
        If item = 617 Then
            Form1.ComboBox3.SelectedItem = "Dark Stone"
        End If
        If item = 618 Then
            ' TM93 to TM95 use a different offset from TM01 to TM92. Here the TM number is the
            ' code minus 525: 618 gives TM93 and 620 gives TM95.
            Form1.ComboBox3.SelectedItem = "TM93"
        End If
        If item = 619 Then
            Form1.ComboBox3.SelectedItem = "TM94"
        End If
        If item = 620 Then
            ' Code 620, TM95, is the highest TM handled. No block selects a TM above 95.
            Form1.ComboBox3.SelectedItem = "TM95"
        End If
        If item = 621 Then
            ' Code 621 and code 626 both select "Xtransceiver". After either one, the drop-down
            ' shows the same entry, so reading a code back from the selected name gives two
            ' candidates.
            Form1.ComboBox3.SelectedItem = "Xtransceiver"
        End If
        If item = 622 Then
            Form1.ComboBox3.SelectedItem = "God Stone"
        End If
        If item = 623 Then
            ' For the three Gram names the number is the code minus 622. 623 gives Gram 1 and 625
            ' gives Gram 3.
            Form1.ComboBox3.SelectedItem = "Gram 1"
        End If
        If item = 624 Then
            Form1.ComboBox3.SelectedItem = "Gram 2"
        End If
        If item = 625 Then
            Form1.ComboBox3.SelectedItem = "Gram 3"
        End If
        ' 626 is the highest code tested. Any code of 627 or more, any negative code, and the
        ' unhandled gaps reach no assignment. The drop-down then keeps whatever entry an earlier
        ' call or the user left selected. From the control alone, a code that is not handled
        ' cannot be told apart from a name that is missing from the list.
        If item = 626 Then
            ' This is the second code that maps to "Xtransceiver", the same string as code 621. It
            ' selects the same list entry, not a separate one.
            Form1.ComboBox3.SelectedItem = "Xtransceiver"
        End If

    End Function

End Module
