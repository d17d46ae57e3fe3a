Partial Module Itemsid
    ''' <summary>
    ''' Maps the held-item name selected in Form1.ComboBox3 to the game's numeric item index. Every
    ''' If below runs on every call, whether or not an earlier test matched. So about six hundred
    ''' comparisons run each time, and when the same name is tested twice, the later value is the
    ''' one kept. A name that matches no test, including no selection at all, returns 0. The result
    ''' lies in the range 0 to 626, and some numbers in that range are never produced. The return
    ''' type is Object, so callers receive a boxed Integer and need to convert it, for example with
    ''' CInt, before doing arithmetic or comparisons.
    ''' </summary>
    Function iditm() As Object
        ' An Integer starts at 0 in Visual Basic. That is where the result of 0 for an unknown
        ' name comes from, and why no Else branch is needed.
        Dim item As Integer
        ' Form1 here is Visual Basic's default form instance. The selection is therefore read from
        ' that instance's list, not from any other Form1 object that may have been created with
        ' New. This test sets the 0 that item already holds, so "None" and an unrecognised name
        ' give the same result and callers cannot tell them apart.
        If Form1.ComboBox3.SelectedItem = "None" Then
            ' Nothing before this test has changed item, so this assignment leaves it at 0. It
            ' does not change the result. It does make "None" a deliberately handled entry. When
            ' no entry is selected at all, SelectedItem is Nothing. Visual Basic compares Nothing
            ' with a string as if it were an empty string, so this test and all the others are
            ' False, and the 0 stays.
            item = 0
        End If
        ' The text must match the list entry exactly as spelled here, including the é in names
        ' such as "Poké Ball". A list entry spelled any other way falls through to 0. The balls
        ' take the consecutive indexes 1 to 16, for example Master Ball 1 and Cherish Ball 16.
        If Form1.ComboBox3.SelectedItem = "Master Ball" Then
            ' Master Ball takes 1, the lowest nonzero value. So a caller that treats any nonzero
            ' result as meaning an item is held will count every ball from here on as held. Only
            ' "None" and unmatched text produce 0.
            item = 1
        End If
        ' SelectedItem is typed Object, so comparing it with a String literal by = is late bound.
        ' Visual Basic accepts that only with Option Strict Off. With Option Strict On, each test
        ' here would stop compiling until the selection is first converted to a String, for
        ' example once with CStr before the tests.
        If Form1.ComboBox3.SelectedItem = "Ultra Ball" Then
            item = 2
        End If
        ' Great Ball at 3 comes after Ultra Ball at 2, so this run is not in alphabetical order. A
        ' new ball cannot be placed by sorting names. Its index has to be read from the numbering
        ' the values already follow.
        If Form1.ComboBox3.SelectedItem = "Great Ball" Then
            item = 3
        End If
        ' Visual Basic's default Option Compare Binary compares strings by exact character codes.
        ' So "poké ball" in lower case would give 0 rather than 4, unless the project sets Option
        ' Compare Text.
        If Form1.ComboBox3.SelectedItem = "Poké Ball" Then
            item = 4
        End If
        If Form1.ComboBox3.SelectedItem = "Safari Ball" Then
            item = 5
        End If
        ' Net, Dive, Nest, Repeat, Timer, Luxury, Premier, Dusk, Heal and Quick Ball go up by one
        ' each. Net Ball at 6 is the sixth ball counting from Master Ball at 1, and Quick Ball at
        ' 15 is the fifteenth.
        If Form1.ComboBox3.SelectedItem = "Net Ball" Then
            item = 6
        End If
        If Form1.ComboBox3.SelectedItem = "Dive Ball" Then
            item = 7
        End If
        If Form1.ComboBox3.SelectedItem = "Nest Ball" Then
            item = 8
        End If
        If Form1.ComboBox3.SelectedItem = "Repeat Ball" Then
            item = 9
        End If
        If Form1.ComboBox3.SelectedItem = "Timer Ball" Then
            item = 10
        End If
        If Form1.ComboBox3.SelectedItem = "Luxury Ball" Then
            item = 11
        End If
        If Form1.ComboBox3.SelectedItem = "Premier Ball" Then
            item = 12
        End If
        If Form1.ComboBox3.SelectedItem = "Dusk Ball" Then
            item = 13
        End If
        If Form1.ComboBox3.SelectedItem = "Heal Ball" Then
            item = 14
        End If
        If Form1.ComboBox3.SelectedItem = "Quick Ball" Then
            item = 15
        End If
        If Form1.ComboBox3.SelectedItem = "Cherish Ball" Then
            item = 16
        End If
        ' From here the indexes continue consecutively through the medicines and other items, with
        ' no gaps up to Griseous Orb at 112.
        If Form1.ComboBox3.SelectedItem = "Potion" Then
            ' Potion at 17 is one above Cherish Ball at 16. So a check such as item <= 16 covers
            ' only the first run of balls. It misses the balls at 492 to 500 and Dream Ball at 576
            ' further down.
            item = 17
        End If
        If Form1.ComboBox3.SelectedItem = "Antidote" Then
            item = 18
        End If
        If Form1.ComboBox3.SelectedItem = "Burn Heal" Then
            item = 19
        End If
        If Form1.ComboBox3.SelectedItem = "Ice Heal" Then
            item = 20
        End If
        If Form1.ComboBox3.SelectedItem = "Awakening" Then
            item = 21
        End If
        ' The spelling here is the shortened "Parlyz Heal". A list entry reading "Paralyze Heal"
        ' matches nothing and returns 0, which callers cannot tell apart from "None".
        If Form1.ComboBox3.SelectedItem = "Parlyz Heal" Then
            item = 22
        End If
        ' Full Restore at 23 and Max Potion at 24 come before Hyper Potion at 25 and Super Potion
        ' at 26. Potion at 17 and Max Potion at 24 are seven apart. No single offset links a
        ' healing item to its stronger form.
        If Form1.ComboBox3.SelectedItem = "Full Restore" Then
            item = 23
        End If
        If Form1.ComboBox3.SelectedItem = "Max Potion" Then
            item = 24
        End If
        If Form1.ComboBox3.SelectedItem = "Hyper Potion" Then
            item = 25
        End If
        If Form1.ComboBox3.SelectedItem = "Super Potion" Then
            item = 26
        End If
        If Form1.ComboBox3.SelectedItem = "Full Heal" Then
            item = 27
        End If
        If Form1.ComboBox3.SelectedItem = "Revive" Then
            item = 28
        End If
        If Form1.ComboBox3.SelectedItem = "Max Revive" Then
            item = 29
        End If
        If Form1.ComboBox3.SelectedItem = "Fresh Water" Then
            item = 30
        End If
        If Form1.ComboBox3.SelectedItem = "Soda Pop" Then
            item = 31
        End If
        If Form1.ComboBox3.SelectedItem = "Lemonade" Then
            item = 32
        End If
        If Form1.ComboBox3.SelectedItem = "Moomoo Milk" Then
            item = 33
        End If
        ' This name is written as one word with a capital P. "Energy Powder" with a space would
        ' fall through to 0. The same joined style is used by "TinyMushroom", "BrightPowder",
        ' "SilverPowder", "DeepSeaTooth", "DeepSeaScale", "BlackGlasses", "NeverMeltIce",
        ' "TwistedSpoon", "SecretPotion", "SlowpokeTail", "RageCandyBar" and "BalmMushroom".
        If Form1.ComboBox3.SelectedItem = "EnergyPowder" Then
            item = 34
        End If
        If Form1.ComboBox3.SelectedItem = "Energy Root" Then
            item = 35
        End If
        If Form1.ComboBox3.SelectedItem = "Heal Powder" Then
            item = 36
        End If
        If Form1.ComboBox3.SelectedItem = "Revival Herb" Then
            item = 37
        End If
        ' Ether 38 is directly followed by Max Ether 39, and Elixir 40 by Max Elixir 41. So here
        ' each base item sits one below its Max form. The Potion pair above does not follow this
        ' pattern.
        If Form1.ComboBox3.SelectedItem = "Ether" Then
            item = 38
        End If
        If Form1.ComboBox3.SelectedItem = "Max Ether" Then
            item = 39
        End If
        If Form1.ComboBox3.SelectedItem = "Elixir" Then
            item = 40
        End If
        If Form1.ComboBox3.SelectedItem = "Max Elixir" Then
            item = 41
        End If
        If Form1.ComboBox3.SelectedItem = "Lava Cookie" Then
            item = 42
        End If
        If Form1.ComboBox3.SelectedItem = "Berry Juice" Then
            item = 43
        End If
        If Form1.ComboBox3.SelectedItem = "Sacred Ash" Then
            item = 44
        End If
        ' HP Up 45 to Calcium 49 are five consecutive values. Then come Rare Candy 50, PP Up 51,
        ' Zinc 52 and PP Max 53. A range test for the stat items therefore needs 45 to 49 plus 52,
        ' because Zinc is not next to the other five.
        If Form1.ComboBox3.SelectedItem = "HP Up" Then
            item = 45
        End If
        If Form1.ComboBox3.SelectedItem = "Protein" Then
            item = 46
        End If
        If Form1.ComboBox3.SelectedItem = "Iron" Then
            item = 47
        End If
        If Form1.ComboBox3.SelectedItem = "Carbos" Then
            item = 48
        End If
        If Form1.ComboBox3.SelectedItem = "Calcium" Then
            item = 49
        End If
        If Form1.ComboBox3.SelectedItem = "Rare Candy" Then
            item = 50
        End If
        If Form1.ComboBox3.SelectedItem = "PP Up" Then
            item = 51
        End If
        If Form1.ComboBox3.SelectedItem = "Zinc" Then
            item = 52
        End If
        If Form1.ComboBox3.SelectedItem = "PP Max" Then
            item = 53
        End If
        If Form1.ComboBox3.SelectedItem = "Old Gateau" Then
            item = 54
        End If
        ' The trailing full stop is part of the text, so "Guard Spec" without it gives 0.
        ' Punctuation also has to match exactly in "X Sp. Def", "Exp. Share", "Vs. Seeker", "Vs.
        ' Recorder" and "S.S. Ticket".
        If Form1.ComboBox3.SelectedItem = "Guard Spec." Then
            item = 55
        End If
        If Form1.ComboBox3.SelectedItem = "Dire Hit" Then
            item = 56
        End If
        ' Dire Hit 56 comes just before the single X items at 57 to 62. The numbered forms further
        ' down, such as "X Attack 2", are different strings. Because = compares whole strings, "X
        ' Attack" can only ever set 57, never 597 or 609.
        If Form1.ComboBox3.SelectedItem = "X Attack" Then
            item = 57
        End If
        If Form1.ComboBox3.SelectedItem = "X Defend" Then
            item = 58
        End If
        If Form1.ComboBox3.SelectedItem = "X Speed" Then
            item = 59
        End If
        If Form1.ComboBox3.SelectedItem = "X Accuracy" Then
            item = 60
        End If
        If Form1.ComboBox3.SelectedItem = "X Special" Then
            item = 61
        End If
        If Form1.ComboBox3.SelectedItem = "X Sp. Def" Then
            item = 62
        End If
        ' Poké Doll at 63 and Fluffy Tail at 64 separate the X items from the flutes. A change to
        ' the X item run must not shift these values, because each number is written out literally
        ' and nothing recalculates it.
        If Form1.ComboBox3.SelectedItem = "Poké Doll" Then
            item = 63
        End If
        If Form1.ComboBox3.SelectedItem = "Fluffy Tail" Then
            item = 64
        End If
        ' The five flutes take 65 to 69, in the order Blue, Yellow, Red, Black, White. The colour
        ' word comes first, so a list entry such as "Flute, Blue" would not match.
        If Form1.ComboBox3.SelectedItem = "Blue Flute" Then
            item = 65
        End If
        If Form1.ComboBox3.SelectedItem = "Yellow Flute" Then
            item = 66
        End If
        If Form1.ComboBox3.SelectedItem = "Red Flute" Then
            item = 67
        End If
        If Form1.ComboBox3.SelectedItem = "Black Flute" Then
            item = 68
        End If
        If Form1.ComboBox3.SelectedItem = "White Flute" Then
            item = 69
        End If
        If Form1.ComboBox3.SelectedItem = "Shoal Salt" Then
            item = 70
        End If
        If Form1.ComboBox3.SelectedItem = "Shoal Shell" Then
            item = 71
        End If
        ' The four shards take 72 to 75, in the order Red, Blue, Yellow, Green. That order differs
        ' from the flutes, so a colour cannot be turned into an index by one shared offset.
        If Form1.ComboBox3.SelectedItem = "Red Shard" Then
            item = 72
        End If
        If Form1.ComboBox3.SelectedItem = "Blue Shard" Then
            item = 73
        End If
        If Form1.ComboBox3.SelectedItem = "Yellow Shard" Then
            item = 74
        End If
        If Form1.ComboBox3.SelectedItem = "Green Shard" Then
            item = 75
        End If
        ' Super Repel 76 and Max Repel 77 come before Escape Rope 78, and plain Repel sits after
        ' them at 79. This run is not ordered by strength or by name.
        If Form1.ComboBox3.SelectedItem = "Super Repel" Then
            item = 76
        End If
        If Form1.ComboBox3.SelectedItem = "Max Repel" Then
            item = 77
        End If
        If Form1.ComboBox3.SelectedItem = "Escape Rope" Then
            item = 78
        End If
        ' "Repel" is tested after "Super Repel" and "Max Repel". Because = compares the whole
        ' string, neither longer name can set 79, and "Repel" cannot set 76 or 77. The order of
        ' these three tests therefore has no effect on their results.
        If Form1.ComboBox3.SelectedItem = "Repel" Then
            item = 79
        End If
        ' Six stones take 80 to 85 here. Shiny, Dusk and Dawn Stone come much later at 107 to 109,
        ' and Oval Stone at 110. Any "is a stone" check would need two ranges, plus Light Stone,
        ' Dark Stone and God Stone further down.
        If Form1.ComboBox3.SelectedItem = "Sun Stone" Then
            item = 80
        End If
        If Form1.ComboBox3.SelectedItem = "Moon Stone" Then
            item = 81
        End If
        If Form1.ComboBox3.SelectedItem = "Fire Stone" Then
            item = 82
        End If
        If Form1.ComboBox3.SelectedItem = "Thunderstone" Then
            item = 83
        End If
        If Form1.ComboBox3.SelectedItem = "Water Stone" Then
            item = 84
        End If
        If Form1.ComboBox3.SelectedItem = "Leaf Stone" Then
            item = 85
        End If
        ' "TinyMushroom" is joined but "Big Mushroom" has a space. The two mushroom names follow
        ' different spelling rules, so each must be copied exactly from its test and not built
        ' from a pattern.
        If Form1.ComboBox3.SelectedItem = "TinyMushroom" Then
            item = 86
        End If
        If Form1.ComboBox3.SelectedItem = "Big Mushroom" Then
            item = 87
        End If
        ' "Pearl" at 88, "Big Pearl" at 89 and "Pearl String" at 582 are separate exact matches.
        ' In the same way, "Nugget" at 92 and "Big Nugget" at 581 cannot set each other's values.
        If Form1.ComboBox3.SelectedItem = "Pearl" Then
            item = 88
        End If
        If Form1.ComboBox3.SelectedItem = "Big Pearl" Then
            item = 89
        End If
        If Form1.ComboBox3.SelectedItem = "Stardust" Then
            item = 90
        End If
        If Form1.ComboBox3.SelectedItem = "Star Piece" Then
            item = 91
        End If
        If Form1.ComboBox3.SelectedItem = "Nugget" Then
            item = 92
        End If
        If Form1.ComboBox3.SelectedItem = "Heart Scale" Then
            item = 93
        End If
        If Form1.ComboBox3.SelectedItem = "Honey" Then
            item = 94
        End If
        ' The four mulches take 95 to 98, in the order Growth, Damp, Stable, Gooey. Honey at 94
        ' sits just before them.
        If Form1.ComboBox3.SelectedItem = "Growth Mulch" Then
            item = 95
        End If
        If Form1.ComboBox3.SelectedItem = "Damp Mulch" Then
            item = 96
        End If
        If Form1.ComboBox3.SelectedItem = "Stable Mulch" Then
            item = 97
        End If
        If Form1.ComboBox3.SelectedItem = "Gooey Mulch" Then
            item = 98
        End If
        ' Root Fossil 99 to Skull Fossil 105 form one run with Old Amber at 103 in the middle.
        ' Cover Fossil and Plume Fossil come far below at 572 and 573, so this block alone does
        ' not cover every fossil.
        If Form1.ComboBox3.SelectedItem = "Root Fossil" Then
            item = 99
        End If
        If Form1.ComboBox3.SelectedItem = "Claw Fossil" Then
            item = 100
        End If
        If Form1.ComboBox3.SelectedItem = "Helix Fossil" Then
            item = 101
        End If
        If Form1.ComboBox3.SelectedItem = "Dome Fossil" Then
            item = 102
        End If
        If Form1.ComboBox3.SelectedItem = "Old Amber" Then
            item = 103
        End If
        If Form1.ComboBox3.SelectedItem = "Armor Fossil" Then
            item = 104
        End If
        If Form1.ComboBox3.SelectedItem = "Skull Fossil" Then
            item = 105
        End If
        ' Rare Bone at 106 sits between the fossils and the stones. From 1 to 112, each value is
        ' set by one test, so every number in that span is a possible result.
        If Form1.ComboBox3.SelectedItem = "Rare Bone" Then
            item = 106
        End If
        If Form1.ComboBox3.SelectedItem = "Shiny Stone" Then
            item = 107
        End If
        If Form1.ComboBox3.SelectedItem = "Dusk Stone" Then
            item = 108
        End If
        If Form1.ComboBox3.SelectedItem = "Dawn Stone" Then
            item = 109
        End If
        If Form1.ComboBox3.SelectedItem = "Oval Stone" Then
            item = 110
        End If
        ' Odd Keystone 111 and Griseous Orb 112 end the first unbroken run. After this, the values
        ' have gaps, and a new name cannot be given "the next number" without first checking which
        ' numbers the later tests already use.
        If Form1.ComboBox3.SelectedItem = "Odd Keystone" Then
            item = 111
        End If
        If Form1.ComboBox3.SelectedItem = "Griseous Orb" Then
            item = 112
        End If
        ' No name maps to 113, 114 or 115. The numbering resumes here at 116, so those three
        ' values are never returned.
        If Form1.ComboBox3.SelectedItem = "Douse Drive" Then
            item = 116
        End If
        ' The four Drives take 116 to 119, in the order Douse, Shock, Burn, Chill. Chill Drive at
        ' 119 is the last value before the second gap.
        If Form1.ComboBox3.SelectedItem = "Shock Drive" Then
            item = 117
        End If
        If Form1.ComboBox3.SelectedItem = "Burn Drive" Then
            item = 118
        End If
        If Form1.ComboBox3.SelectedItem = "Chill Drive" Then
            item = 119
        End If
        ' No name maps to 120 through 133. The numbering resumes here at 134.
        If Form1.ComboBox3.SelectedItem = "Sweet Heart" Then
            item = 134
        End If
        ' Adamant Orb 135 and Lustrous Orb 136 are separate from Griseous Orb at 112. Jade, Red
        ' and Blue Orb come later at 532, 534 and 535, and Pass Orb at 575. The orb names
        ' therefore fall into several separate ranges.
        If Form1.ComboBox3.SelectedItem = "Adamant Orb" Then
            item = 135
        End If
        If Form1.ComboBox3.SelectedItem = "Lustrous Orb" Then
            item = 136
        End If
        ' Twelve mail items take 137 to 148. Greet Mail is 137, and the five BridgeMail entries
        ' end the run at 148.
        If Form1.ComboBox3.SelectedItem = "Greet Mail" Then
            item = 137
        End If
        If Form1.ComboBox3.SelectedItem = "Favored Mail" Then
            item = 138
        End If
        If Form1.ComboBox3.SelectedItem = "RSVP Mail" Then
            item = 139
        End If
        If Form1.ComboBox3.SelectedItem = "Thanks Mail" Then
            item = 140
        End If
        If Form1.ComboBox3.SelectedItem = "Inquiry Mail" Then
            item = 141
        End If
        If Form1.ComboBox3.SelectedItem = "Like Mail" Then
            item = 142
        End If
        If Form1.ComboBox3.SelectedItem = "Reply Mail" Then
            item = 143
        End If
        ' "BridgeMail" is written with no space before "Mail" but with one before the final
        ' letter. So "Bridge Mail S" or "BridgeMailS" both fall through to 0.
        If Form1.ComboBox3.SelectedItem = "BridgeMail S" Then
            item = 144
        End If
        If Form1.ComboBox3.SelectedItem = "BridgeMail D" Then
            item = 145
        End If
        If Form1.ComboBox3.SelectedItem = "BridgeMail T" Then
            item = 146
        End If
        If Form1.ComboBox3.SelectedItem = "BridgeMail V" Then
            item = 147
        End If
        If Form1.ComboBox3.SelectedItem = "BridgeMail M" Then
            item = 148
        End If
        ' The 64 berries take 149 to 212 with no gaps. A berry's position in this run is its index
        ' minus 148. For example, Cheri Berry gives 149 − 148 = 1, Oran Berry 155 − 148 = 7, and
        ' Rowap Berry 212 − 148 = 64.
        If Form1.ComboBox3.SelectedItem = "Cheri Berry" Then
            item = 149
        End If
        If Form1.ComboBox3.SelectedItem = "Chesto Berry" Then
            item = 150
        End If
        If Form1.ComboBox3.SelectedItem = "Pecha Berry" Then
            item = 151
        End If
        If Form1.ComboBox3.SelectedItem = "Rawst Berry" Then
            item = 152
        End If
        If Form1.ComboBox3.SelectedItem = "Aspear Berry" Then
            item = 153
        End If
        If Form1.ComboBox3.SelectedItem = "Leppa Berry" Then
            item = 154
        End If
        If Form1.ComboBox3.SelectedItem = "Oran Berry" Then
            item = 155
        End If
        If Form1.ComboBox3.SelectedItem = "Persim Berry" Then
            item = 156
        End If
        If Form1.ComboBox3.SelectedItem = "Lum Berry" Then
            item = 157
        End If
        ' Sitrus Berry gives 158, which is position 10 by the minus-148 rule. Lum Berry just
        ' before it gives 157, position 9.
        If Form1.ComboBox3.SelectedItem = "Sitrus Berry" Then
            item = 158
        End If
        If Form1.ComboBox3.SelectedItem = "Figy Berry" Then
            item = 159
        End If
        If Form1.ComboBox3.SelectedItem = "Wiki Berry" Then
            item = 160
        End If
        If Form1.ComboBox3.SelectedItem = "Mago Berry" Then
            item = 161
        End If
        If Form1.ComboBox3.SelectedItem = "Aguav Berry" Then
            item = 162
        End If
        If Form1.ComboBox3.SelectedItem = "Iapapa Berry" Then
            item = 163
        End If
        If Form1.ComboBox3.SelectedItem = "Razz Berry" Then
            item = 164
        End If
        If Form1.ComboBox3.SelectedItem = "Bluk Berry" Then
            item = 165
        End If
        If Form1.ComboBox3.SelectedItem = "Nanab Berry" Then
            item = 166
        End If
        If Form1.ComboBox3.SelectedItem = "Wepear Berry" Then
            item = 167
        End If
        If Form1.ComboBox3.SelectedItem = "Pinap Berry" Then
            item = 168
        End If
        ' Pomeg Berry 169 to Tamato Berry 174 are six consecutive berries. Each one is a separate
        ' literal test, so inserting a berry here would mean renumbering every later literal by
        ' hand.
        If Form1.ComboBox3.SelectedItem = "Pomeg Berry" Then
            item = 169
        End If
        If Form1.ComboBox3.SelectedItem = "Kelpsy Berry" Then
            item = 170
        End If
        If Form1.ComboBox3.SelectedItem = "Qualot Berry" Then
            item = 171
        End If
        If Form1.ComboBox3.SelectedItem = "Hondew Berry" Then
            item = 172
        End If
        If Form1.ComboBox3.SelectedItem = "Grepa Berry" Then
            item = 173
        End If
        If Form1.ComboBox3.SelectedItem = "Tamato Berry" Then
            item = 174
        End If
        If Form1.ComboBox3.SelectedItem = "Cornn Berry" Then
            item = 175
        End If
        If Form1.ComboBox3.SelectedItem = "Magost Berry" Then
            item = 176
        End If
        If Form1.ComboBox3.SelectedItem = "Rabuta Berry" Then
            item = 177
        End If
        If Form1.ComboBox3.SelectedItem = "Nomel Berry" Then
            item = 178
        End If
        If Form1.ComboBox3.SelectedItem = "Spelon Berry" Then
            item = 179
        End If
        If Form1.ComboBox3.SelectedItem = "Pamtre Berry" Then
            item = 180
        End If
        If Form1.ComboBox3.SelectedItem = "Watmel Berry" Then
            item = 181
        End If
        If Form1.ComboBox3.SelectedItem = "Durin Berry" Then
            item = 182
        End If
        If Form1.ComboBox3.SelectedItem = "Belue Berry" Then
            item = 183
        End If
        ' Occa Berry 184 to Chilan Berry 200 are seventeen berries: 200 − 184 + 1 = 17. Chilan
        ' Berry takes 200, a round number, but nothing in the code treats it specially.
        If Form1.ComboBox3.SelectedItem = "Occa Berry" Then
            item = 184
        End If
        If Form1.ComboBox3.SelectedItem = "Passho Berry" Then
            item = 185
        End If
        If Form1.ComboBox3.SelectedItem = "Wacan Berry" Then
            item = 186
        End If
        If Form1.ComboBox3.SelectedItem = "Rindo Berry" Then
            item = 187
        End If
        If Form1.ComboBox3.SelectedItem = "Yache Berry" Then
            item = 188
        End If
        If Form1.ComboBox3.SelectedItem = "Chople Berry" Then
            item = 189
        End If
        If Form1.ComboBox3.SelectedItem = "Kebia Berry" Then
            item = 190
        End If
        If Form1.ComboBox3.SelectedItem = "Shuca Berry" Then
            item = 191
        End If
        If Form1.ComboBox3.SelectedItem = "Coba Berry" Then
            item = 192
        End If
        If Form1.ComboBox3.SelectedItem = "Payapa Berry" Then
            item = 193
        End If
        If Form1.ComboBox3.SelectedItem = "Tanga Berry" Then
            item = 194
        End If
        If Form1.ComboBox3.SelectedItem = "Charti Berry" Then
            item = 195
        End If
        If Form1.ComboBox3.SelectedItem = "Kasib Berry" Then
            item = 196
        End If
        If Form1.ComboBox3.SelectedItem = "Haban Berry" Then
            item = 197
        End If
        If Form1.ComboBox3.SelectedItem = "Colbur Berry" Then
            item = 198
        End If
        If Form1.ComboBox3.SelectedItem = "Babiri Berry" Then
            item = 199
        End If
        If Form1.ComboBox3.SelectedItem = "Chilan Berry" Then
            item = 200
        End If
        ' Liechi Berry at 201 begins the last twelve berries, ending with Rowap Berry at 212.
        ' BrightPowder at 213 follows straight on, so the berry range ends exactly at 212.
        If Form1.ComboBox3.SelectedItem = "Liechi Berry" Then
            item = 201
        End If
        If Form1.ComboBox3.SelectedItem = "Ganlon Berry" Then
            item = 202
        End If
        If Form1.ComboBox3.SelectedItem = "Salac Berry" Then
            item = 203
        End If
        If Form1.ComboBox3.SelectedItem = "Petaya Berry" Then
            item = 204
        End If
        If Form1.ComboBox3.SelectedItem = "Apicot Berry" Then
            item = 205
        End If
        If Form1.ComboBox3.SelectedItem = "Lansat Berry" Then
            item = 206
        End If
        If Form1.ComboBox3.SelectedItem = "Starf Berry" Then
            item = 207
        End If
        ' "Enigma Berry" at 208 and "Enigma Stone" at 536 differ in their second word, so the two
        ' never collide, even though they share a first word.
        If Form1.ComboBox3.SelectedItem = "Enigma Berry" Then
            item = 208
        End If
        If Form1.ComboBox3.SelectedItem = "Micle Berry" Then
            item = 209
        End If
        If Form1.ComboBox3.SelectedItem = "Custap Berry" Then
            item = 210
        End If
        If Form1.ComboBox3.SelectedItem = "Jaboca Berry" Then
            item = 211
        End If
        If Form1.ComboBox3.SelectedItem = "Rowap Berry" Then
            item = 212
        End If
        ' BrightPowder at 213 starts a long run of held items with no gaps. It continues past
        ' Razor Fang at 327 and straight into the TMs.
        If Form1.ComboBox3.SelectedItem = "BrightPowder" Then
            item = 213
        End If
        If Form1.ComboBox3.SelectedItem = "White Herb" Then
            item = 214
        End If
        If Form1.ComboBox3.SelectedItem = "Macho Brace" Then
            item = 215
        End If
        If Form1.ComboBox3.SelectedItem = "Exp. Share" Then
            item = 216
        End If
        If Form1.ComboBox3.SelectedItem = "Quick Claw" Then
            item = 217
        End If
        If Form1.ComboBox3.SelectedItem = "Soothe Bell" Then
            item = 218
        End If
        If Form1.ComboBox3.SelectedItem = "Mental Herb" Then
            item = 219
        End If
        If Form1.ComboBox3.SelectedItem = "Choice Band" Then
            item = 220
        End If
        ' The apostrophe in "King's Rock" and in "Oak's Letter" is part of the exact text. A list
        ' entry typed with a different apostrophe character would not be equal and would return 0.
        If Form1.ComboBox3.SelectedItem = "King's Rock" Then
            item = 221
        End If
        If Form1.ComboBox3.SelectedItem = "SilverPowder" Then
            item = 222
        End If
        If Form1.ComboBox3.SelectedItem = "Amulet Coin" Then
            item = 223
        End If
        If Form1.ComboBox3.SelectedItem = "Cleanse Tag" Then
            item = 224
        End If
        ' Soul Dew at 225 sits between Cleanse Tag 224 and DeepSeaTooth 226. Every value from 213
        ' up to 327 is set by exactly one test in this stretch.
        If Form1.ComboBox3.SelectedItem = "Soul Dew" Then
            item = 225
        End If
        If Form1.ComboBox3.SelectedItem = "DeepSeaTooth" Then
            item = 226
        End If
        If Form1.ComboBox3.SelectedItem = "DeepSeaScale" Then
            item = 227
        End If
        If Form1.ComboBox3.SelectedItem = "Smoke Ball" Then
            item = 228
        End If
        If Form1.ComboBox3.SelectedItem = "Everstone" Then
            item = 229
        End If
        If Form1.ComboBox3.SelectedItem = "Focus Band" Then
            item = 230
        End If
        If Form1.ComboBox3.SelectedItem = "Lucky Egg" Then
            item = 231
        End If
        If Form1.ComboBox3.SelectedItem = "Scope Lens" Then
            item = 232
        End If
        If Form1.ComboBox3.SelectedItem = "Metal Coat" Then
            item = 233
        End If
        If Form1.ComboBox3.SelectedItem = "Leftovers" Then
            item = 234
        End If
        If Form1.ComboBox3.SelectedItem = "Dragon Scale" Then
            item = 235
        End If
        If Form1.ComboBox3.SelectedItem = "Light Ball" Then
            item = 236
        End If
        ' Soft Sand 237 to Silk Scarf 251 are fifteen consecutive entries: 251 − 237 + 1 = 15. A
        ' range check over 237 to 251 picks out exactly these names.
        If Form1.ComboBox3.SelectedItem = "Soft Sand" Then
            item = 237
        End If
        If Form1.ComboBox3.SelectedItem = "Hard Stone" Then
            item = 238
        End If
        If Form1.ComboBox3.SelectedItem = "Miracle Seed" Then
            item = 239
        End If
        If Form1.ComboBox3.SelectedItem = "BlackGlasses" Then
            item = 240
        End If
        If Form1.ComboBox3.SelectedItem = "Black Belt" Then
            item = 241
        End If
        ' "Magnet" is matched only as the whole word. "Magma Stone" and "Magmarizer" further down
        ' are different strings and set their own values.
        If Form1.ComboBox3.SelectedItem = "Magnet" Then
            item = 242
        End If
        If Form1.ComboBox3.SelectedItem = "Mystic Water" Then
            item = 243
        End If
        If Form1.ComboBox3.SelectedItem = "Sharp Beak" Then
            item = 244
        End If
        If Form1.ComboBox3.SelectedItem = "Poison Barb" Then
            item = 245
        End If
        If Form1.ComboBox3.SelectedItem = "NeverMeltIce" Then
            item = 246
        End If
        If Form1.ComboBox3.SelectedItem = "Spell Tag" Then
            item = 247
        End If
        If Form1.ComboBox3.SelectedItem = "TwistedSpoon" Then
            item = 248
        End If
        If Form1.ComboBox3.SelectedItem = "Charcoal" Then
            item = 249
        End If
        If Form1.ComboBox3.SelectedItem = "Dragon Fang" Then
            item = 250
        End If
        If Form1.ComboBox3.SelectedItem = "Silk Scarf" Then
            item = 251
        End If
        ' "Up-Grade" contains a hyphen and a capital G. "Upgrade" or "Up-grade" would not match
        ' and would give 0.
        If Form1.ComboBox3.SelectedItem = "Up-Grade" Then
            item = 252
        End If
        If Form1.ComboBox3.SelectedItem = "Shell Bell" Then
            item = 253
        End If
        ' Sea Incense 254 and Lax Incense 255 are the only incenses in this part. The other seven
        ' incenses take 314 to 320, so the incenses form two separate ranges.
        If Form1.ComboBox3.SelectedItem = "Sea Incense" Then
            item = 254
        End If
        If Form1.ComboBox3.SelectedItem = "Lax Incense" Then
            item = 255
        End If
        If Form1.ComboBox3.SelectedItem = "Lucky Punch" Then
            item = 256
        End If
        If Form1.ComboBox3.SelectedItem = "Metal Powder" Then
            item = 257
        End If
        If Form1.ComboBox3.SelectedItem = "Thick Club" Then
            item = 258
        End If
        ' Stick at 259 ends the block that began at Lucky Punch 256. The five scarves that follow
        ' take 260 to 264.
        If Form1.ComboBox3.SelectedItem = "Stick" Then
            item = 259
        End If
        ' The five coloured scarves take 260 to 264. Silk Scarf at 251 and Choice Scarf at 287 sit
        ' apart, so checking for "Scarf" in the name would not match a single numeric range.
        If Form1.ComboBox3.SelectedItem = "Red Scarf" Then
            item = 260
        End If
        If Form1.ComboBox3.SelectedItem = "Blue Scarf" Then
            item = 261
        End If
        If Form1.ComboBox3.SelectedItem = "Pink Scarf" Then
            item = 262
        End If
        If Form1.ComboBox3.SelectedItem = "Green Scarf" Then
            item = 263
        End If
        If Form1.ComboBox3.SelectedItem = "Yellow Scarf" Then
            item = 264
        End If
        If Form1.ComboBox3.SelectedItem = "Wide Lens" Then
            item = 265
        End If
        If Form1.ComboBox3.SelectedItem = "Muscle Band" Then
            item = 266
        End If
        If Form1.ComboBox3.SelectedItem = "Wise Glasses" Then
            item = 267
        End If
        If Form1.ComboBox3.SelectedItem = "Expert Belt" Then
            item = 268
        End If
        If Form1.ComboBox3.SelectedItem = "Light Clay" Then
            item = 269
        End If
        ' Life Orb 270, Toxic Orb 272 and Flame Orb 273 are further orb names. Each is matched
        ' only by its full text, so none of them interferes with the other orb entries.
        If Form1.ComboBox3.SelectedItem = "Life Orb" Then
            item = 270
        End If
        If Form1.ComboBox3.SelectedItem = "Power Herb" Then
            item = 271
        End If
        If Form1.ComboBox3.SelectedItem = "Toxic Orb" Then
            item = 272
        End If
        If Form1.ComboBox3.SelectedItem = "Flame Orb" Then
            item = 273
        End If
        If Form1.ComboBox3.SelectedItem = "Quick Powder" Then
            item = 274
        End If
        If Form1.ComboBox3.SelectedItem = "Focus Sash" Then
            item = 275
        End If
        If Form1.ComboBox3.SelectedItem = "Zoom Lens" Then
            item = 276
        End If
        If Form1.ComboBox3.SelectedItem = "Metronome" Then
            item = 277
        End If
        If Form1.ComboBox3.SelectedItem = "Iron Ball" Then
            item = 278
        End If
        If Form1.ComboBox3.SelectedItem = "Lagging Tail" Then
            item = 279
        End If
        If Form1.ComboBox3.SelectedItem = "Destiny Knot" Then
            item = 280
        End If
        If Form1.ComboBox3.SelectedItem = "Black Sludge" Then
            item = 281
        End If
        If Form1.ComboBox3.SelectedItem = "Icy Rock" Then
            item = 282
        End If
        ' Icy Rock 282, Smooth Rock 283, Heat Rock 284 and Damp Rock 285 are four consecutive
        ' values. Grip Claw at 286 follows them.
        If Form1.ComboBox3.SelectedItem = "Smooth Rock" Then
            item = 283
        End If
        If Form1.ComboBox3.SelectedItem = "Heat Rock" Then
            item = 284
        End If
        If Form1.ComboBox3.SelectedItem = "Damp Rock" Then
            item = 285
        End If
        If Form1.ComboBox3.SelectedItem = "Grip Claw" Then
            item = 286
        End If
        If Form1.ComboBox3.SelectedItem = "Choice Scarf" Then
            item = 287
        End If
        If Form1.ComboBox3.SelectedItem = "Sticky Barb" Then
            item = 288
        End If
        ' The six Power items take 289 to 294, in the order Bracer, Belt, Lens, Band, Anklet,
        ' Weight. Each is tested separately, so changing one leaves the others as they are.
        If Form1.ComboBox3.SelectedItem = "Power Bracer" Then
            item = 289
        End If
        If Form1.ComboBox3.SelectedItem = "Power Belt" Then
            item = 290
        End If
        If Form1.ComboBox3.SelectedItem = "Power Lens" Then
            item = 291
        End If
        If Form1.ComboBox3.SelectedItem = "Power Band" Then
            item = 292
        End If
        If Form1.ComboBox3.SelectedItem = "Power Anklet" Then
            item = 293
        End If
        If Form1.ComboBox3.SelectedItem = "Power Weight" Then
            item = 294
        End If
        If Form1.ComboBox3.SelectedItem = "Shed Shell" Then
            item = 295
        End If
        If Form1.ComboBox3.SelectedItem = "Big Root" Then
            item = 296
        End If
        If Form1.ComboBox3.SelectedItem = "Choice Specs" Then
            item = 297
        End If
        ' The sixteen plates take 298 to 313: 313 − 298 + 1 = 16. Flame Plate is first at 298 and
        ' Iron Plate is last at 313.
        If Form1.ComboBox3.SelectedItem = "Flame Plate" Then
            item = 298
        End If
        If Form1.ComboBox3.SelectedItem = "Splash Plate" Then
            item = 299
        End If
        If Form1.ComboBox3.SelectedItem = "Zap Plate" Then
            item = 300
        End If
        If Form1.ComboBox3.SelectedItem = "Meadow Plate" Then
            item = 301
        End If
        If Form1.ComboBox3.SelectedItem = "Icicle Plate" Then
            item = 302
        End If
        If Form1.ComboBox3.SelectedItem = "Fist Plate" Then
            item = 303
        End If
        If Form1.ComboBox3.SelectedItem = "Toxic Plate" Then
            item = 304
        End If
        If Form1.ComboBox3.SelectedItem = "Earth Plate" Then
            item = 305
        End If
        If Form1.ComboBox3.SelectedItem = "Sky Plate" Then
            item = 306
        End If
        If Form1.ComboBox3.SelectedItem = "Mind Plate" Then
            item = 307
        End If
        If Form1.ComboBox3.SelectedItem = "Insect Plate" Then
            item = 308
        End If
        If Form1.ComboBox3.SelectedItem = "Stone Plate" Then
            item = 309
        End If
        If Form1.ComboBox3.SelectedItem = "Spooky Plate" Then
            item = 310
        End If
        If Form1.ComboBox3.SelectedItem = "Draco Plate" Then
            item = 311
        End If
        If Form1.ComboBox3.SelectedItem = "Dread Plate" Then
            item = 312
        End If
        If Form1.ComboBox3.SelectedItem = "Iron Plate" Then
            item = 313
        End If
        ' Odd Incense 314 to Pure Incense 320 are seven consecutive values. Together with Sea and
        ' Lax Incense at 254 and 255, there are nine incense names.
        If Form1.ComboBox3.SelectedItem = "Odd Incense" Then
            item = 314
        End If
        If Form1.ComboBox3.SelectedItem = "Rock Incense" Then
            item = 315
        End If
        If Form1.ComboBox3.SelectedItem = "Full Incense" Then
            item = 316
        End If
        If Form1.ComboBox3.SelectedItem = "Wave Incense" Then
            item = 317
        End If
        If Form1.ComboBox3.SelectedItem = "Rose Incense" Then
            item = 318
        End If
        If Form1.ComboBox3.SelectedItem = "Luck Incense" Then
            item = 319
        End If
        If Form1.ComboBox3.SelectedItem = "Pure Incense" Then
            item = 320
        End If
        ' Protector 321 to Razor Fang 327 are seven items. Razor Fang's 327 is the offset the TM
        ' formula uses, so the TM values depend on this run ending exactly at 327.
        If Form1.ComboBox3.SelectedItem = "Protector" Then
            item = 321
        End If
        If Form1.ComboBox3.SelectedItem = "Electirizer" Then
            item = 322
        End If
        If Form1.ComboBox3.SelectedItem = "Magmarizer" Then
            item = 323
        End If
        If Form1.ComboBox3.SelectedItem = "Dubious Disc" Then
            item = 324
        End If
        If Form1.ComboBox3.SelectedItem = "Reaper Cloth" Then
            item = 325
        End If
        If Form1.ComboBox3.SelectedItem = "Razor Claw" Then
            item = 326
        End If
        If Form1.ComboBox3.SelectedItem = "Razor Fang" Then
            item = 327
        End If
        ' For TM01 to TM92 the index is 327 plus the TM number. For example, TM01 gives 328, TM50
        ' gives 377 and TM92 gives 419. A TM added to this run should keep that offset.
        If Form1.ComboBox3.SelectedItem = "TM01" Then
            item = 328
        End If
        ' The TM number is always written with two digits, with a leading zero below 10. So "TM2"
        ' does not match this test and gives 0, while "TM02" gives 329.
        If Form1.ComboBox3.SelectedItem = "TM02" Then
            item = 329
        End If
        If Form1.ComboBox3.SelectedItem = "TM03" Then
            item = 330
        End If
        If Form1.ComboBox3.SelectedItem = "TM04" Then
            item = 331
        End If
        If Form1.ComboBox3.SelectedItem = "TM05" Then
            item = 332
        End If
        If Form1.ComboBox3.SelectedItem = "TM06" Then
            item = 333
        End If
        If Form1.ComboBox3.SelectedItem = "TM07" Then
            item = 334
        End If
        If Form1.ComboBox3.SelectedItem = "TM08" Then
            item = 335
        End If
        If Form1.ComboBox3.SelectedItem = "TM09" Then
            item = 336
        End If
        If Form1.ComboBox3.SelectedItem = "TM10" Then
            item = 337
        End If
        If Form1.ComboBox3.SelectedItem = "TM11" Then
            item = 338
        End If
        If Form1.ComboBox3.SelectedItem = "TM12" Then
            item = 339
        End If
        If Form1.ComboBox3.SelectedItem = "TM13" Then
            item = 340
        End If
        If Form1.ComboBox3.SelectedItem = "TM14" Then
            item = 341
        End If
        If Form1.ComboBox3.SelectedItem = "TM15" Then
            item = 342
        End If
        If Form1.ComboBox3.SelectedItem = "TM16" Then
            item = 343
        End If
        If Form1.ComboBox3.SelectedItem = "TM17" Then
            item = 344
        End If
        If Form1.ComboBox3.SelectedItem = "TM18" Then
            item = 345
        End If
        If Form1.ComboBox3.SelectedItem = "TM19" Then
            item = 346
        End If
        If Form1.ComboBox3.SelectedItem = "TM20" Then
            item = 347
        End If
        If Form1.ComboBox3.SelectedItem = "TM21" Then
            item = 348
        End If
        If Form1.ComboBox3.SelectedItem = "TM22" Then
            item = 349
        End If
        ' TM23 gives 327 + 23 = 350. The two-digit number in the text and the literal value must
        ' stay paired, because the code never works out the value from the name.
        If Form1.ComboBox3.SelectedItem = "TM23" Then
            item = 350
        End If
        If Form1.ComboBox3.SelectedItem = "TM24" Then
            item = 351
        End If
        If Form1.ComboBox3.SelectedItem = "TM25" Then
            item = 352
        End If
        If Form1.ComboBox3.SelectedItem = "TM26" Then
            item = 353
        End If
        If Form1.ComboBox3.SelectedItem = "TM27" Then
            item = 354
        End If
        If Form1.ComboBox3.SelectedItem = "TM28" Then
            item = 355
        End If
        If Form1.ComboBox3.SelectedItem = "TM29" Then
            item = 356
        End If
        If Form1.ComboBox3.SelectedItem = "TM30" Then
            item = 357
        End If
        If Form1.ComboBox3.SelectedItem = "TM31" Then
            item = 358
        End If
        If Form1.ComboBox3.SelectedItem = "TM32" Then
            item = 359
        End If
        If Form1.ComboBox3.SelectedItem = "TM33" Then
            item = 360
        End If
        If Form1.ComboBox3.SelectedItem = "TM34" Then
            item = 361
        End If
        If Form1.ComboBox3.SelectedItem = "TM35" Then
            item = 362
        End If
        If Form1.ComboBox3.SelectedItem = "TM36" Then
            item = 363
        End If
        If Form1.ComboBox3.SelectedItem = "TM37" Then
            item = 364
        End If
        If Form1.ComboBox3.SelectedItem = "TM38" Then
            item = 365
        End If
        If Form1.ComboBox3.SelectedItem = "TM39" Then
            item = 366
        End If
        If Form1.ComboBox3.SelectedItem = "TM40" Then
            item = 367
        End If
        If Form1.ComboBox3.SelectedItem = "TM41" Then
            item = 368
        End If
        If Form1.ComboBox3.SelectedItem = "TM42" Then
            item = 369
        End If
        If Form1.ComboBox3.SelectedItem = "TM43" Then
            item = 370
        End If
        If Form1.ComboBox3.SelectedItem = "TM44" Then
            item = 371
        End If
        If Form1.ComboBox3.SelectedItem = "TM45" Then
            item = 372
        End If
        If Form1.ComboBox3.SelectedItem = "TM46" Then
            item = 373
        End If
        If Form1.ComboBox3.SelectedItem = "TM47" Then
            item = 374
        End If
        If Form1.ComboBox3.SelectedItem = "TM48" Then
            item = 375
        End If
        If Form1.ComboBox3.SelectedItem = "TM49" Then
            item = 376
        End If
        If Form1.ComboBox3.SelectedItem = "TM50" Then
            item = 377
        End If
        If Form1.ComboBox3.SelectedItem = "TM51" Then
            item = 378
        End If
        If Form1.ComboBox3.SelectedItem = "TM52" Then
            item = 379
        End If
        If Form1.ComboBox3.SelectedItem = "TM53" Then
            item = 380
        End If
        If Form1.ComboBox3.SelectedItem = "TM54" Then
            item = 381
        End If
        If Form1.ComboBox3.SelectedItem = "TM55" Then
            item = 382
        End If
        If Form1.ComboBox3.SelectedItem = "TM56" Then
            item = 383
        End If
        If Form1.ComboBox3.SelectedItem = "TM57" Then
            item = 384
        End If
        If Form1.ComboBox3.SelectedItem = "TM58" Then
            item = 385
        End If
        If Form1.ComboBox3.SelectedItem = "TM59" Then
            item = 386
        End If
        If Form1.ComboBox3.SelectedItem = "TM60" Then
            item = 387
        End If
        If Form1.ComboBox3.SelectedItem = "TM61" Then
            item = 388
        End If
        If Form1.ComboBox3.SelectedItem = "TM62" Then
            item = 389
        End If
        If Form1.ComboBox3.SelectedItem = "TM63" Then
            item = 390
        End If
        If Form1.ComboBox3.SelectedItem = "TM64" Then
            item = 391
        End If
        If Form1.ComboBox3.SelectedItem = "TM65" Then
            item = 392
        End If
        If Form1.ComboBox3.SelectedItem = "TM66" Then
            item = 393
        End If
        If Form1.ComboBox3.SelectedItem = "TM67" Then
            item = 394
        End If
        If Form1.ComboBox3.SelectedItem = "TM68" Then
            item = 395
        End If
        If Form1.ComboBox3.SelectedItem = "TM69" Then
            item = 396
        End If
        If Form1.ComboBox3.SelectedItem = "TM70" Then
            item = 397
        End If
        If Form1.ComboBox3.SelectedItem = "TM71" Then
            item = 398
        End If
        If Form1.ComboBox3.SelectedItem = "TM72" Then
            item = 399
        End If
        If Form1.ComboBox3.SelectedItem = "TM73" Then
            item = 400
        End If
        If Form1.ComboBox3.SelectedItem = "TM74" Then
            item = 401
        End If
        If Form1.ComboBox3.SelectedItem = "TM75" Then
            item = 402
        End If
        If Form1.ComboBox3.SelectedItem = "TM76" Then
            item = 403
        End If
        If Form1.ComboBox3.SelectedItem = "TM77" Then
            item = 404
        End If
        If Form1.ComboBox3.SelectedItem = "TM78" Then
            item = 405
        End If
        If Form1.ComboBox3.SelectedItem = "TM79" Then
            item = 406
        End If
        If Form1.ComboBox3.SelectedItem = "TM80" Then
            item = 407
        End If
        If Form1.ComboBox3.SelectedItem = "TM81" Then
            item = 408
        End If
        If Form1.ComboBox3.SelectedItem = "TM82" Then
            item = 409
        End If
        If Form1.ComboBox3.SelectedItem = "TM83" Then
            item = 410
        End If
        If Form1.ComboBox3.SelectedItem = "TM84" Then
            item = 411
        End If
        If Form1.ComboBox3.SelectedItem = "TM85" Then
            item = 412
        End If
        If Form1.ComboBox3.SelectedItem = "TM86" Then
            item = 413
        End If
        If Form1.ComboBox3.SelectedItem = "TM87" Then
            item = 414
        End If
        If Form1.ComboBox3.SelectedItem = "TM88" Then
            item = 415
        End If
        If Form1.ComboBox3.SelectedItem = "TM89" Then
            item = 416
        End If
        If Form1.ComboBox3.SelectedItem = "TM90" Then
            item = 417
        End If
        If Form1.ComboBox3.SelectedItem = "TM91" Then
            item = 418
        End If
        ' TM92 gives 419, the last value covered by the plus-327 formula. The next TM in this
        ' function is TM93, far below at 618, not at 420.
        If Form1.ComboBox3.SelectedItem = "TM92" Then
            item = 419
        End If
        ' For HM01 to HM06 the index is 419 plus the HM number, so HM01 gives 420 and HM06 gives
        ' 425. This run follows straight on from TM92 at 419.
        If Form1.ComboBox3.SelectedItem = "HM01" Then
            item = 420
        End If
        ' The HM number is written with two digits too, so "HM2" would fall through to 0 while
        ' "HM02" gives 421.
        If Form1.ComboBox3.SelectedItem = "HM02" Then
            item = 421
        End If
        If Form1.ComboBox3.SelectedItem = "HM03" Then
            item = 422
        End If
        If Form1.ComboBox3.SelectedItem = "HM04" Then
            item = 423
        End If
        If Form1.ComboBox3.SelectedItem = "HM05" Then
            item = 424
        End If
        If Form1.ComboBox3.SelectedItem = "HM06" Then
            item = 425
        End If
        ' No name maps to 426 or 427. The numbering resumes here at 428.
        If Form1.ComboBox3.SelectedItem = "Explorer Kit" Then
            item = 428
        End If
        ' Explorer Kit 428 to Loot Sack 429 begin the run after the gap at 426 and 427. Every
        ' value up to 484 is then set by one test.
        If Form1.ComboBox3.SelectedItem = "Loot Sack" Then
            item = 429
        End If
        If Form1.ComboBox3.SelectedItem = "Rule Book" Then
            item = 430
        End If
        If Form1.ComboBox3.SelectedItem = "Poké Radar" Then
            item = 431
        End If
        If Form1.ComboBox3.SelectedItem = "Point Card" Then
            item = 432
        End If
        If Form1.ComboBox3.SelectedItem = "Journal" Then
            item = 433
        End If
        If Form1.ComboBox3.SelectedItem = "Seal Case" Then
            item = 434
        End If
        If Form1.ComboBox3.SelectedItem = "Fashion Case" Then
            item = 435
        End If
        If Form1.ComboBox3.SelectedItem = "Seal Bag" Then
            item = 436
        End If
        If Form1.ComboBox3.SelectedItem = "Pal Pad" Then
            item = 437
        End If
        If Form1.ComboBox3.SelectedItem = "Works Key" Then
            item = 438
        End If
        If Form1.ComboBox3.SelectedItem = "Old Charm" Then
            item = 439
        End If
        If Form1.ComboBox3.SelectedItem = "Galactic Key" Then
            item = 440
        End If
        If Form1.ComboBox3.SelectedItem = "Red Chain" Then
            item = 441
        End If
        If Form1.ComboBox3.SelectedItem = "Town Map" Then
            item = 442
        End If
        If Form1.ComboBox3.SelectedItem = "Vs. Seeker" Then
            item = 443
        End If
        If Form1.ComboBox3.SelectedItem = "Coin Case" Then
            item = 444
        End If
        ' Old Rod 445, Good Rod 446 and Super Rod 447 are consecutive, so here each rod is one
        ' above the one before it.
        If Form1.ComboBox3.SelectedItem = "Old Rod" Then
            item = 445
        End If
        If Form1.ComboBox3.SelectedItem = "Good Rod" Then
            item = 446
        End If
        If Form1.ComboBox3.SelectedItem = "Super Rod" Then
            item = 447
        End If
        If Form1.ComboBox3.SelectedItem = "Sprayduck" Then
            item = 448
        End If
        If Form1.ComboBox3.SelectedItem = "Poffin Case" Then
            item = 449
        End If
        If Form1.ComboBox3.SelectedItem = "Bicycle" Then
            item = 450
        End If
        If Form1.ComboBox3.SelectedItem = "Suite Key" Then
            item = 451
        End If
        If Form1.ComboBox3.SelectedItem = "Oak's Letter" Then
            item = 452
        End If
        If Form1.ComboBox3.SelectedItem = "Lunar Wing" Then
            item = 453
        End If
        If Form1.ComboBox3.SelectedItem = "Member Card" Then
            item = 454
        End If
        If Form1.ComboBox3.SelectedItem = "Azure Flute" Then
            item = 455
        End If
        If Form1.ComboBox3.SelectedItem = "S.S. Ticket" Then
            item = 456
        End If
        If Form1.ComboBox3.SelectedItem = "Contest Pass" Then
            item = 457
        End If
        If Form1.ComboBox3.SelectedItem = "Magma Stone" Then
            item = 458
        End If
        If Form1.ComboBox3.SelectedItem = "Parcel" Then
            item = 459
        End If
        ' The digit in "Coupon 1" is part of the text. Coupon N gives 459 + N, so Coupon 1 gives
        ' 460 and Coupon 3 gives 462.
        If Form1.ComboBox3.SelectedItem = "Coupon 1" Then
            item = 460
        End If
        If Form1.ComboBox3.SelectedItem = "Coupon 2" Then
            item = 461
        End If
        If Form1.ComboBox3.SelectedItem = "Coupon 3" Then
            item = 462
        End If
        If Form1.ComboBox3.SelectedItem = "Storage Key" Then
            item = 463
        End If
        If Form1.ComboBox3.SelectedItem = "SecretPotion" Then
            item = 464
        End If
        If Form1.ComboBox3.SelectedItem = "Vs. Recorder" Then
            item = 465
        End If
        If Form1.ComboBox3.SelectedItem = "Gracidea" Then
            item = 466
        End If
        If Form1.ComboBox3.SelectedItem = "Secret Key" Then
            item = 467
        End If
        If Form1.ComboBox3.SelectedItem = "Apricorn Box" Then
            item = 468
        End If
        If Form1.ComboBox3.SelectedItem = "Unown Report" Then
            item = 469
        End If
        If Form1.ComboBox3.SelectedItem = "Berry Pots" Then
            item = 470
        End If
        ' "Dowsing MCHN" uses the shortened upper-case form. "Dowsing Machine" spelled out would
        ' not match and would give 0.
        If Form1.ComboBox3.SelectedItem = "Dowsing MCHN" Then
            item = 471
        End If
        If Form1.ComboBox3.SelectedItem = "Blue Card" Then
            item = 472
        End If
        If Form1.ComboBox3.SelectedItem = "SlowpokeTail" Then
            item = 473
        End If
        If Form1.ComboBox3.SelectedItem = "Clear Bell" Then
            item = 474
        End If
        If Form1.ComboBox3.SelectedItem = "Card Key" Then
            item = 475
        End If
        If Form1.ComboBox3.SelectedItem = "Basement Key" Then
            item = 476
        End If
        If Form1.ComboBox3.SelectedItem = "Squirtbottle" Then
            item = 477
        End If
        If Form1.ComboBox3.SelectedItem = "Red Scale" Then
            item = 478
        End If
        If Form1.ComboBox3.SelectedItem = "Lost Item" Then
            item = 479
        End If
        ' "Pass" at 480 is matched only as that exact word. "Liberty Pass" at 574 and "Pass Orb"
        ' at 575 are separate strings with their own values.
        If Form1.ComboBox3.SelectedItem = "Pass" Then
            item = 480
        End If
        If Form1.ComboBox3.SelectedItem = "Machine Part" Then
            item = 481
        End If
        If Form1.ComboBox3.SelectedItem = "Silver Wing" Then
            item = 482
        End If
        If Form1.ComboBox3.SelectedItem = "Rainbow Wing" Then
            item = 483
        End If
        If Form1.ComboBox3.SelectedItem = "Mystery Egg" Then
            item = 484
        End If
        ' The seven apricorns take 485 to 491, and the balls that follow take 492 to 500. These
        ' balls are not part of the 1 to 16 run at the top, so a check for "is a ball" cannot rely
        ' on a single range.
        If Form1.ComboBox3.SelectedItem = "Red Apricorn" Then
            item = 485
        End If
        ' Apart from "Red Apricorn", the apricorn colours are written in three-letter form: "Ylw",
        ' "Blu", "Grn", "Pnk", "Wht" and "Blk". A list entry that spells the colour out, such as
        ' "Yellow Apricorn", gives 0.
        If Form1.ComboBox3.SelectedItem = "Ylw Apricorn" Then
            item = 486
        End If
        If Form1.ComboBox3.SelectedItem = "Blu Apricorn" Then
            item = 487
        End If
        If Form1.ComboBox3.SelectedItem = "Grn Apricorn" Then
            item = 488
        End If
        If Form1.ComboBox3.SelectedItem = "Pnk Apricorn" Then
            item = 489
        End If
        If Form1.ComboBox3.SelectedItem = "Wht Apricorn" Then
            item = 490
        End If
        If Form1.ComboBox3.SelectedItem = "Blk Apricorn" Then
            item = 491
        End If
        ' Fast Ball 492 to Park Ball 500 are nine consecutive values: 500 − 492 + 1 = 9.
        If Form1.ComboBox3.SelectedItem = "Fast Ball" Then
            item = 492
        End If
        If Form1.ComboBox3.SelectedItem = "Level Ball" Then
            item = 493
        End If
        If Form1.ComboBox3.SelectedItem = "Lure Ball" Then
            item = 494
        End If
        If Form1.ComboBox3.SelectedItem = "Heavy Ball" Then
            item = 495
        End If
        If Form1.ComboBox3.SelectedItem = "Love Ball" Then
            item = 496
        End If
        If Form1.ComboBox3.SelectedItem = "Friend Ball" Then
            item = 497
        End If
        If Form1.ComboBox3.SelectedItem = "Moon Ball" Then
            item = 498
        End If
        If Form1.ComboBox3.SelectedItem = "Sport Ball" Then
            item = 499
        End If
        If Form1.ComboBox3.SelectedItem = "Park Ball" Then
            item = 500
        End If
        ' Photo Album 501 to RageCandyBar 504 are the four values between the balls and the Data
        ' Cards. The Data Card formula's offset of 504 depends on RageCandyBar staying at 504.
        If Form1.ComboBox3.SelectedItem = "Photo Album" Then
            item = 501
        End If
        If Form1.ComboBox3.SelectedItem = "GB Sounds" Then
            item = 502
        End If
        If Form1.ComboBox3.SelectedItem = "Tidal Bell" Then
            item = 503
        End If
        If Form1.ComboBox3.SelectedItem = "RageCandyBar" Then
            item = 504
        End If
        ' For Data Card 01 to Data Card 27 the index is 504 plus the card number. For example,
        ' Data Card 01 gives 505 and Data Card 27 gives 531. The two-digit number in the name is
        ' part of the text that must match.
        If Form1.ComboBox3.SelectedItem = "Data Card 01" Then
            item = 505
        End If
        If Form1.ComboBox3.SelectedItem = "Data Card 02" Then
            item = 506
        End If
        If Form1.ComboBox3.SelectedItem = "Data Card 03" Then
            item = 507
        End If
        If Form1.ComboBox3.SelectedItem = "Data Card 04" Then
            item = 508
        End If
        If Form1.ComboBox3.SelectedItem = "Data Card 05" Then
            item = 509
        End If
        If Form1.ComboBox3.SelectedItem = "Data Card 06" Then
            item = 510
        End If
        If Form1.ComboBox3.SelectedItem = "Data Card 07" Then
            item = 511
        End If
        If Form1.ComboBox3.SelectedItem = "Data Card 08" Then
            item = 512
        End If
        If Form1.ComboBox3.SelectedItem = "Data Card 09" Then
            item = 513
        End If
        ' Data Card 10 gives 504 + 10 = 514. "Data Card 1" without the leading zero would not
        ' equal "Data Card 01" and would give 0.
        If Form1.ComboBox3.SelectedItem = "Data Card 10" Then
            item = 514
        End If
        If Form1.ComboBox3.SelectedItem = "Data Card 11" Then
            item = 515
        End If
        If Form1.ComboBox3.SelectedItem = "Data Card 12" Then
            item = 516
        End If
        If Form1.ComboBox3.SelectedItem = "Data Card 13" Then
            item = 517
        End If
        If Form1.ComboBox3.SelectedItem = "Data Card 14" Then
            item = 518
        End If
        If Form1.ComboBox3.SelectedItem = "Data Card 15" Then
            item = 519
        End If
        If Form1.ComboBox3.SelectedItem = "Data Card 16" Then
            item = 520
        End If
        If Form1.ComboBox3.SelectedItem = "Data Card 17" Then
            item = 521
        End If
        If Form1.ComboBox3.SelectedItem = "Data Card 18" Then
            item = 522
        End If
        If Form1.ComboBox3.SelectedItem = "Data Card 19" Then
            item = 523
        End If
        If Form1.ComboBox3.SelectedItem = "Data Card 20" Then
            item = 524
        End If
        If Form1.ComboBox3.SelectedItem = "Data Card 21" Then
            item = 525
        End If
        If Form1.ComboBox3.SelectedItem = "Data Card 22" Then
            item = 526
        End If
        If Form1.ComboBox3.SelectedItem = "Data Card 23" Then
            item = 527
        End If
        If Form1.ComboBox3.SelectedItem = "Data Card 24" Then
            item = 528
        End If
        If Form1.ComboBox3.SelectedItem = "Data Card 25" Then
            item = 529
        End If
        If Form1.ComboBox3.SelectedItem = "Data Card 26" Then
            item = 530
        End If
        If Form1.ComboBox3.SelectedItem = "Data Card 27" Then
            item = 531
        End If
        ' Jade Orb 532, Lock Capsule 533, Red Orb 534 and Blue Orb 535 follow straight on from
        ' Data Card 27 at 531.
        If Form1.ComboBox3.SelectedItem = "Jade Orb" Then
            item = 532
        End If
        If Form1.ComboBox3.SelectedItem = "Lock Capsule" Then
            item = 533
        End If
        If Form1.ComboBox3.SelectedItem = "Red Orb" Then
            item = 534
        End If
        If Form1.ComboBox3.SelectedItem = "Blue Orb" Then
            item = 535
        End If
        If Form1.ComboBox3.SelectedItem = "Enigma Stone" Then
            item = 536
        End If
        If Form1.ComboBox3.SelectedItem = "Prism Scale" Then
            item = 537
        End If
        ' Eviolite 538 to Eject Button 547 are ten consecutive values: 547 − 538 + 1 = 10. Fire
        ' Gem takes 548 right after them.
        If Form1.ComboBox3.SelectedItem = "Eviolite" Then
            item = 538
        End If
        If Form1.ComboBox3.SelectedItem = "Float Stone" Then
            item = 539
        End If
        If Form1.ComboBox3.SelectedItem = "Rocky Helmet" Then
            item = 540
        End If
        If Form1.ComboBox3.SelectedItem = "Air Balloon" Then
            item = 541
        End If
        If Form1.ComboBox3.SelectedItem = "Red Card" Then
            item = 542
        End If
        If Form1.ComboBox3.SelectedItem = "Ring Target" Then
            item = 543
        End If
        If Form1.ComboBox3.SelectedItem = "Binding Band" Then
            item = 544
        End If
        If Form1.ComboBox3.SelectedItem = "Absorb Bulb" Then
            item = 545
        End If
        If Form1.ComboBox3.SelectedItem = "Cell Battery" Then
            item = 546
        End If
        If Form1.ComboBox3.SelectedItem = "Eject Button" Then
            item = 547
        End If
        ' The seventeen gems take the consecutive indexes 548 to 564, from Fire Gem at 548 to
        ' Normal Gem at 564.
        If Form1.ComboBox3.SelectedItem = "Fire Gem" Then
            item = 548
        End If
        If Form1.ComboBox3.SelectedItem = "Water Gem" Then
            item = 549
        End If
        ' "Electric Gem" is 550, the third gem. Like every gem, it is matched by its full two-word
        ' name. "Electric" alone gives 0.
        If Form1.ComboBox3.SelectedItem = "Electric Gem" Then
            item = 550
        End If
        If Form1.ComboBox3.SelectedItem = "Grass Gem" Then
            item = 551
        End If
        If Form1.ComboBox3.SelectedItem = "Ice Gem" Then
            item = 552
        End If
        If Form1.ComboBox3.SelectedItem = "Fighting Gem" Then
            item = 553
        End If
        If Form1.ComboBox3.SelectedItem = "Poison Gem" Then
            item = 554
        End If
        If Form1.ComboBox3.SelectedItem = "Ground Gem" Then
            item = 555
        End If
        If Form1.ComboBox3.SelectedItem = "Flying Gem" Then
            item = 556
        End If
        If Form1.ComboBox3.SelectedItem = "Psychic Gem" Then
            item = 557
        End If
        If Form1.ComboBox3.SelectedItem = "Bug Gem" Then
            item = 558
        End If
        If Form1.ComboBox3.SelectedItem = "Rock Gem" Then
            item = 559
        End If
        If Form1.ComboBox3.SelectedItem = "Ghost Gem" Then
            item = 560
        End If
        If Form1.ComboBox3.SelectedItem = "Dragon Gem" Then
            item = 561
        End If
        If Form1.ComboBox3.SelectedItem = "Dark Gem" Then
            item = 562
        End If
        If Form1.ComboBox3.SelectedItem = "Steel Gem" Then
            item = 563
        End If
        If Form1.ComboBox3.SelectedItem = "Normal Gem" Then
            item = 564
        End If
        ' The seven wings take 565 to 571, from Health Wing to Pretty Wing. "Silver Wing" at 482,
        ' "Rainbow Wing" at 483 and "Lunar Wing" at 453 are outside this range.
        If Form1.ComboBox3.SelectedItem = "Health Wing" Then
            item = 565
        End If
        If Form1.ComboBox3.SelectedItem = "Muscle Wing" Then
            item = 566
        End If
        If Form1.ComboBox3.SelectedItem = "Resist Wing" Then
            item = 567
        End If
        If Form1.ComboBox3.SelectedItem = "Genius Wing" Then
            item = 568
        End If
        If Form1.ComboBox3.SelectedItem = "Clever Wing" Then
            item = 569
        End If
        If Form1.ComboBox3.SelectedItem = "Swift Wing" Then
            item = 570
        End If
        If Form1.ComboBox3.SelectedItem = "Pretty Wing" Then
            item = 571
        End If
        If Form1.ComboBox3.SelectedItem = "Cover Fossil" Then
            item = 572
        End If
        If Form1.ComboBox3.SelectedItem = "Plume Fossil" Then
            item = 573
        End If
        If Form1.ComboBox3.SelectedItem = "Liberty Pass" Then
            item = 574
        End If
        If Form1.ComboBox3.SelectedItem = "Pass Orb" Then
            item = 575
        End If
        ' Dream Ball at 576 is the third separate place where balls appear, after 1 to 16 and 492
        ' to 500. A ball check therefore needs all three.
        If Form1.ComboBox3.SelectedItem = "Dream Ball" Then
            item = 576
        End If
        If Form1.ComboBox3.SelectedItem = "Poké Toy" Then
            item = 577
        End If
        If Form1.ComboBox3.SelectedItem = "Prop Case" Then
            item = 578
        End If
        If Form1.ComboBox3.SelectedItem = "Dragon Skull" Then
            item = 579
        End If
        If Form1.ComboBox3.SelectedItem = "BalmMushroom" Then
            item = 580
        End If
        If Form1.ComboBox3.SelectedItem = "Big Nugget" Then
            item = 581
        End If
        If Form1.ComboBox3.SelectedItem = "Pearl String" Then
            item = 582
        End If
        If Form1.ComboBox3.SelectedItem = "Comet Shard" Then
            item = 583
        End If
        ' The seven relics take 584 to 590, in the order Copper, Silver, Gold, Vase, Band, Statue,
        ' Crown. Casteliacone follows at 591.
        If Form1.ComboBox3.SelectedItem = "Relic Copper" Then
            item = 584
        End If
        If Form1.ComboBox3.SelectedItem = "Relic Silver" Then
            item = 585
        End If
        If Form1.ComboBox3.SelectedItem = "Relic Gold" Then
            item = 586
        End If
        If Form1.ComboBox3.SelectedItem = "Relic Vase" Then
            item = 587
        End If
        If Form1.ComboBox3.SelectedItem = "Relic Band" Then
            item = 588
        End If
        If Form1.ComboBox3.SelectedItem = "Relic Statue" Then
            item = 589
        End If
        If Form1.ComboBox3.SelectedItem = "Relic Crown" Then
            item = 590
        End If
        If Form1.ComboBox3.SelectedItem = "Casteliacone" Then
            item = 591
        End If
        ' The numbered X items and Dire Hit are not grouped by base item. The suffix-2 set takes
        ' 592 to 598, the suffix-3 set 599 to 604, and the suffix-6 set 605 to 610. Dire Hit 3
        ' sits apart at 615.
        If Form1.ComboBox3.SelectedItem = "Dire Hit 2" Then
            item = 592
        End If
        ' Within each numbered set the X items go Speed, Special, Sp. Def, Defend, Attack,
        ' Accuracy. So suffix 3 is the suffix-2 value plus 6, and suffix 6 is the suffix-2 value
        ' plus 12. For example, X Speed 2 is 593, X Speed 3 is 599 and X Speed 6 is 605.
        If Form1.ComboBox3.SelectedItem = "X Speed 2" Then
            item = 593
        End If
        If Form1.ComboBox3.SelectedItem = "X Special 2" Then
            item = 594
        End If
        If Form1.ComboBox3.SelectedItem = "X Sp. Def 2" Then
            item = 595
        End If
        If Form1.ComboBox3.SelectedItem = "X Defend 2" Then
            item = 596
        End If
        If Form1.ComboBox3.SelectedItem = "X Attack 2" Then
            item = 597
        End If
        If Form1.ComboBox3.SelectedItem = "X Accuracy 2" Then
            item = 598
        End If
        If Form1.ComboBox3.SelectedItem = "X Speed 3" Then
            item = 599
        End If
        If Form1.ComboBox3.SelectedItem = "X Special 3" Then
            item = 600
        End If
        If Form1.ComboBox3.SelectedItem = "X Sp. Def 3" Then
            item = 601
        End If
        If Form1.ComboBox3.SelectedItem = "X Defend 3" Then
            item = 602
        End If
        If Form1.ComboBox3.SelectedItem = "X Attack 3" Then
            ' X Attack 3 gives 603, which is X Attack 2 at 597 plus 6. X Attack 6 at 609 is 597
            ' plus 12, which matches the rule that holds across the three numbered sets.
            item = 603
        End If
        If Form1.ComboBox3.SelectedItem = "X Accuracy 3" Then
            item = 604
        End If
        If Form1.ComboBox3.SelectedItem = "X Speed 6" Then
            item = 605
        End If
        If Form1.ComboBox3.SelectedItem = "X Special 6" Then
            item = 606
        End If
        If Form1.ComboBox3.SelectedItem = "X Sp. Def 6" Then
            item = 607
        End If
        If Form1.ComboBox3.SelectedItem = "X Defend 6" Then
            item = 608
        End If
        If Form1.ComboBox3.SelectedItem = "X Attack 6" Then
            item = 609
        End If
        If Form1.ComboBox3.SelectedItem = "X Accuracy 6" Then
            item = 610
        End If
        ' Ability Urge 611, Item Drop 612, Item Urge 613 and Reset Urge 614 come between the last
        ' numbered X item at 610 and Dire Hit 3 at 615.
        If Form1.ComboBox3.SelectedItem = "Ability Urge" Then
            item = 611
        End If
        If Form1.ComboBox3.SelectedItem = "Item Drop" Then
            item = 612
        End If
        If Form1.ComboBox3.SelectedItem = "Item Urge" Then
            item = 613
        End If
        If Form1.ComboBox3.SelectedItem = "Reset Urge" Then
            item = 614
        End If
        ' Dire Hit 3 at 615 is 23 above Dire Hit 2 at 592. The plus-6 step shared by the numbered
        ' X items does not apply to it.
        If Form1.ComboBox3.SelectedItem = "Dire Hit 3" Then
            item = 615
        End If
        ' Light Stone 616 and Dark Stone 617 follow Dire Hit 3 directly, and TM93 takes 618 right
        ' after them.
        If Form1.ComboBox3.SelectedItem = "Light Stone" Then
            item = 616
        End If
        If Form1.ComboBox3.SelectedItem = "Dark Stone" Then
            item = 617
        End If
        ' TM93 to TM95 do not follow the TM01 to TM92 formula. Their index is 525 plus the TM
        ' number, so TM93 gives 618 and TM95 gives 620.
        If Form1.ComboBox3.SelectedItem = "TM93" Then
            item = 618
        End If
        ' TM94 gives 525 + 94 = 619, not the 327 + 94 = 421 the earlier formula would give. Using
        ' the wrong offset would land on HM02's value.
        If Form1.ComboBox3.SelectedItem = "TM94" Then
            item = 619
        End If
        If Form1.ComboBox3.SelectedItem = "TM95" Then
            item = 620
        End If
        ' This name is tested again further down with a different value. Because every test runs
        ' and the last match overwrites item, this name returns 626, not 621.
        If Form1.ComboBox3.SelectedItem = "Xtransceiver" Then
            item = 621
        End If
        ' God Stone at 622 sits between the two tests for "Xtransceiver". Its value is not
        ' affected by them because its text is different.
        If Form1.ComboBox3.SelectedItem = "God Stone" Then
            item = 622
        End If
        ' Gram N gives 622 + N, so Gram 1 gives 623 and Gram 3 gives 625. The digit is part of the
        ' text that must match.
        If Form1.ComboBox3.SelectedItem = "Gram 1" Then
            item = 623
        End If
        If Form1.ComboBox3.SelectedItem = "Gram 2" Then
            item = 624
        End If
        If Form1.ComboBox3.SelectedItem = "Gram 3" Then
            item = 625
        End If
        ' This is the same name as the test at 621 above. Since this test runs later, its 626 is
        ' the value returned for "Xtransceiver". Reordering or removing either test changes what
        ' that name produces.
        If Form1.ComboBox3.SelectedItem = "Xtransceiver" Then
            ' 626 is the largest value set anywhere in the function. The upper end of the 0 to 626
            ' range comes from this last test.
            item = 626
        End If
        ' The result is returned as Object. It is 0 when nothing matched, otherwise the value from
        ' the last matching test.
        Return item
    End Function

End Module
