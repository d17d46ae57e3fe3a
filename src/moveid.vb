''' <summary>
''' Converts between the numeric move codes kept in saved data and their display names. movefromid
''' maps a code to a name and idmove maps a name back to a code. Both lists hold the same pairs in the same
''' order, codes 0 through 559 with no gaps, so any edit has to be made in both places or a name
''' shown by movefromid will not map back through idmove.
''' </summary>
Module moveid
    ''' <summary>
    ''' Returns the display name for a move code, or an empty string for any code outside 0 to 559,
    ''' negative codes included. Example: movefromid(1) gives "Pound", movefromid(559) gives
    ''' "Fusion Bolt", movefromid(560) and movefromid(-1) give "". With no As clause the result is
    ''' typed Object, which compiles only with Option Strict Off, and callers receive a String inside
    ''' it.
    ''' </summary>
    Function movefromid(ByVal move As Integer)
        ' Every unmatched code leaves this empty string in place, so "" is the only unknown
        ' marker. Code 0 is not unknown and has its own name.
        Dim moveName As String = ""
        ' Each test is a separate If rather than ElseIf or Select Case, so all 560 comparisons run
        ' on every call and the order of the blocks does not change the result. If a code were
        ' ever listed twice, the later block would silently overwrite the earlier name.
        If move = 0 Then
            ' Code 0 stands for an empty move slot. idmove maps "None" back to 0, so an empty slot
            ' keeps its code when it is shown and saved again.
            moveName = "None"
        End If
        ' Tracing code 1: the test for 0 fails, this test succeeds and stores "Pound", and each
        ' later test compares 1 against a larger constant and fails. The stored name therefore
        ' survives to the Return. Any listed code follows the same path, provided no later block
        ' reuses the same constant.
        If move = 1 Then
            ' The name stored here is two things at once. It is the text shown for code 1, and it
            ' is the key idmove("Pound") must match to return 1. Editing the display text
            ' therefore also edits the lookup key.
            moveName = "Pound"
        End If
        ' The test is Integer equality, so no text parsing or rounding is involved. A UShort
        ' coming back from idmove, such as 2 for "Karate Chop", widens to Integer 2 when passed in
        ' and selects this block again.
        If move = 2 Then
            moveName = "Karate Chop"
        End If
        ' The spelling of each name is the exact key idmove matches on. Changing a space or a
        ' capital letter here without the same change in idmove makes that move map back to 0.
        If move = 3 Then
            moveName = "DoubleSlap"
        End If
        If move = 4 Then
            ' The numbers come from the literals in the tests and not from the position of a block
            ' in the list. Moving this block elsewhere keeps code 4 as "Comet Punch". Changing the
            ' 4 to another number moves the name to that code.
            moveName = "Comet Punch"
        End If
        If move = 5 Then
            moveName = "Mega Punch"
        End If
        If move = 6 Then
            moveName = "Pay Day"
        End If
        If move = 7 Then
            moveName = "Fire Punch"
        End If
        If move = 8 Then
            moveName = "Ice Punch"
        End If
        If move = 9 Then
            ' "ThunderPunch" has no space, while "Thunder Fang" at code 422 has one. idmove keys
            ' on these exact forms, so idmove("Thunder Punch") with a space returns 0 instead of
            ' 9.
            moveName = "ThunderPunch"
        End If
        If move = 10 Then
            moveName = "Scratch"
        End If
        If move = 11 Then
            ' "ViceGrip" is one word with an inner capital. The spaced form "Vice Grip" is not a
            ' key in idmove and would come back as 0, the same as an empty slot.
            moveName = "ViceGrip"
        End If
        If move = 12 Then
            moveName = "Guillotine"
        End If
        If move = 13 Then
            moveName = "Razor Wind"
        End If
        If move = 14 Then
            moveName = "Swords Dance"
        End If
        ' "Cut" is a short name that also appears inside "Fury Cutter" (210) and "Air Cutter"
        ' (314). idmove compares whole strings, so idmove("Air Cutter") returns 314 and never 15.
        If move = 15 Then
            moveName = "Cut"
        End If
        If move = 16 Then
            moveName = "Gust"
        End If
        If move = 17 Then
            moveName = "Wing Attack"
        End If
        If move = 18 Then
            moveName = "Whirlwind"
        End If
        If move = 19 Then
            ' Code 19 shows the shortest kind of entry. A three-letter name like "Fly" or "Dig"
            ' (91) needs no special handling, because idmove checks for equality and not for a
            ' prefix or a substring.
            moveName = "Fly"
        End If
        If move = 20 Then
            moveName = "Bind"
        End If
        If move = 21 Then
            moveName = "Slam"
        End If
        If move = 22 Then
            moveName = "Vine Whip"
        End If
        If move = 23 Then
            moveName = "Stomp"
        End If
        If move = 24 Then
            moveName = "Double Kick"
        End If
        If move = 25 Then
            moveName = "Mega Kick"
        End If
        ' "Jump Kick" (26) and "Hi Jump Kick" (136) differ only by a leading word. Neither lookup
        ' can confuse them: this side compares integers, and idmove compares the complete strings.
        If move = 26 Then
            moveName = "Jump Kick"
        End If
        If move = 27 Then
            moveName = "Rolling Kick"
        End If
        ' The hyphen is part of the key, so "Sand Attack" written with a space would not be found
        ' by idmove.
        If move = 28 Then
            moveName = "Sand-Attack"
        End If
        If move = 29 Then
            moveName = "Headbutt"
        End If
        If move = 30 Then
            moveName = "Horn Attack"
        End If
        If move = 31 Then
            moveName = "Fury Attack"
        End If
        If move = 32 Then
            moveName = "Horn Drill"
        End If
        If move = 33 Then
            moveName = "Tackle"
        End If
        If move = 34 Then
            moveName = "Body Slam"
        End If
        If move = 35 Then
            moveName = "Wrap"
        End If
        If move = 36 Then
            moveName = "Take Down"
        End If
        If move = 37 Then
            moveName = "Thrash"
        End If
        If move = 38 Then
            ' "Double-Edge" uses a hyphen, while "Double Kick" (24), "Double Team" (104) and
            ' "Double Hit" (458) use spaces. Each form is a separate key, so the pattern of one
            ' cannot be applied to another.
            moveName = "Double-Edge"
        End If
        If move = 39 Then
            moveName = "Tail Whip"
        End If
        If move = 40 Then
            moveName = "Poison Sting"
        End If
        If move = 41 Then
            moveName = "Twineedle"
        End If
        If move = 42 Then
            moveName = "Pin Missile"
        End If
        If move = 43 Then
            moveName = "Leer"
        End If
        If move = 44 Then
            moveName = "Bite"
        End If
        If move = 45 Then
            moveName = "Growl"
        End If
        If move = 46 Then
            ' "Roar" (46) and "Roar of Time" (459) share a first word. Under whole-string matching
            ' in idmove, idmove("Roar") gives 46 and idmove("Roar of Time") gives 459.
            moveName = "Roar"
        End If
        If move = 47 Then
            moveName = "Sing"
        End If
        If move = 48 Then
            moveName = "Supersonic"
        End If
        If move = 49 Then
            ' "SonicBoom" is written joined, so idmove("Sonic Boom") returns 0 rather than 49. A
            ' name edited for display here without the same edit in idmove would stop mapping back
            ' to 49.
            moveName = "SonicBoom"
        End If
        If move = 50 Then
            moveName = "Disable"
        End If
        If move = 51 Then
            ' "Acid" (51), "Acid Armor" (151) and "Acid Spray" (491) are three independent keys. A
            ' text box holding "Acid " with a trailing space matches none of them in idmove and
            ' yields 0.
            moveName = "Acid"
        End If
        If move = 52 Then
            moveName = "Ember"
        End If
        If move = 53 Then
            moveName = "Flamethrower"
        End If
        If move = 54 Then
            ' "Mist" (54) and "Mist Ball" (296) are distinct names. Removing or renaming one does
            ' not affect the other, because neither function relates entries by shared text.
            moveName = "Mist"
        End If
        If move = 55 Then
            moveName = "Water Gun"
        End If
        If move = 56 Then
            moveName = "Hydro Pump"
        End If
        If move = 57 Then
            moveName = "Surf"
        End If
        If move = 58 Then
            moveName = "Ice Beam"
        End If
        If move = 59 Then
            moveName = "Blizzard"
        End If
        If move = 60 Then
            moveName = "Psybeam"
        End If
        If move = 61 Then
            ' "BubbleBeam" (61) is joined, while "Bubble" (145) stands alone. idmove("Bubble
            ' Beam") with a space is neither of these and returns 0.
            moveName = "BubbleBeam"
        End If
        If move = 62 Then
            moveName = "Aurora Beam"
        End If
        If move = 63 Then
            ' A worked round trip: movefromid(63) stores "Hyper Beam". idmove("Hyper Beam") then
            ' converts the literal "63" to the UShort 63. Passing that back into movefromid widens
            ' it to Integer 63, which selects this block again.
            moveName = "Hyper Beam"
        End If
        If move = 64 Then
            moveName = "Peck"
        End If
        If move = 65 Then
            moveName = "Drill Peck"
        End If
        If move = 66 Then
            moveName = "Submission"
        End If
        If move = 67 Then
            moveName = "Low Kick"
        End If
        If move = 68 Then
            moveName = "Counter"
        End If
        If move = 69 Then
            moveName = "Seismic Toss"
        End If
        If move = 70 Then
            moveName = "Strength"
        End If
        If move = 71 Then
            moveName = "Absorb"
        End If
        If move = 72 Then
            moveName = "Mega Drain"
        End If
        If move = 73 Then
            moveName = "Leech Seed"
        End If
        If move = 74 Then
            moveName = "Growth"
        End If
        If move = 75 Then
            moveName = "Razor Leaf"
        End If
        If move = 76 Then
            ' "SolarBeam" is joined like "BubbleBeam" (61), whereas "Hyper Beam" (63) and "Aurora
            ' Beam" (62) are spaced. The spacing of each name has to be copied exactly into
            ' idmove.
            moveName = "SolarBeam"
        End If
        If move = 77 Then
            ' "PoisonPowder" (77) is joined but "Sleep Powder" (79) is spaced. Both are keys
            ' exactly as written. A spaced "Poison Powder" finds no block in idmove and returns 0.
            moveName = "PoisonPowder"
        End If
        If move = 78 Then
            moveName = "Stun Spore"
        End If
        If move = 79 Then
            moveName = "Sleep Powder"
        End If
        If move = 80 Then
            moveName = "Petal Dance"
        End If
        If move = 81 Then
            moveName = "String Shot"
        End If
        If move = 82 Then
            moveName = "Dragon Rage"
        End If
        If move = 83 Then
            moveName = "Fire Spin"
        End If
        If move = 84 Then
            ' "ThunderShock" (84) is joined, while "Thunder Wave" (86) is spaced, and plain
            ' "Thunder" (87) is a third key. The three blocks are told apart only by their full
            ' text.
            moveName = "ThunderShock"
        End If
        If move = 85 Then
            moveName = "Thunderbolt"
        End If
        If move = 86 Then
            moveName = "Thunder Wave"
        End If
        ' idmove compares the whole string, so "Thunder" never collides with "Thunderbolt" or
        ' "Thunder Wave", which start the same way.
        If move = 87 Then
            moveName = "Thunder"
        End If
        If move = 88 Then
            moveName = "Rock Throw"
        End If
        If move = 89 Then
            moveName = "Earthquake"
        End If
        If move = 90 Then
            moveName = "Fissure"
        End If
        If move = 91 Then
            moveName = "Dig"
        End If
        If move = 92 Then
            ' "Toxic" (92) and "Toxic Spikes" (390) share a first word. idmove("Toxic") returns
            ' 92, and only the complete two-word string reaches 390.
            moveName = "Toxic"
        End If
        If move = 93 Then
            moveName = "Confusion"
        End If
        If move = 94 Then
            moveName = "Psychic"
        End If
        If move = 95 Then
            moveName = "Hypnosis"
        End If
        If move = 96 Then
            moveName = "Meditate"
        End If
        If move = 97 Then
            moveName = "Agility"
        End If
        If move = 98 Then
            moveName = "Quick Attack"
        End If
        If move = 99 Then
            ' "Rage" (99) and "Rage Powder" (476) are separate entries. A comparison that stopped
            ' at the first word would merge them, which is why the whole-string match matters
            ' here.
            moveName = "Rage"
        End If
        If move = 100 Then
            ' Code 100 needs nothing special here, because the parameter is an Integer and the
            ' comparison is numeric. On the idmove side, the matching literal "100" is a
            ' three-digit string that has to convert cleanly to UShort.
            moveName = "Teleport"
        End If
        If move = 101 Then
            moveName = "Night Shade"
        End If
        If move = 102 Then
            moveName = "Mimic"
        End If
        If move = 103 Then
            moveName = "Screech"
        End If
        If move = 104 Then
            moveName = "Double Team"
        End If
        If move = 105 Then
            moveName = "Recover"
        End If
        If move = 106 Then
            moveName = "Harden"
        End If
        If move = 107 Then
            moveName = "Minimize"
        End If
        If move = 108 Then
            ' "SmokeScreen" keeps an inner capital and no space. Under Option Compare Binary,
            ' idmove("Smokescreen") returns 0 because the letter S differs in case.
            moveName = "SmokeScreen"
        End If
        If move = 109 Then
            moveName = "Confuse Ray"
        End If
        If move = 110 Then
            moveName = "Withdraw"
        End If
        If move = 111 Then
            moveName = "Defense Curl"
        End If
        If move = 112 Then
            moveName = "Barrier"
        End If
        If move = 113 Then
            moveName = "Light Screen"
        End If
        If move = 114 Then
            moveName = "Haze"
        End If
        If move = 115 Then
            ' "Reflect" (115) and "Reflect Type" (513) are distinct. Appending text to one name
            ' would turn it into a different key rather than an alias.
            moveName = "Reflect"
        End If
        If move = 116 Then
            moveName = "Focus Energy"
        End If
        If move = 117 Then
            moveName = "Bide"
        End If
        If move = 118 Then
            moveName = "Metronome"
        End If
        If move = 119 Then
            moveName = "Mirror Move"
        End If
        If move = 120 Then
            ' "Selfdestruct" is one word with a lowercase d. A hyphenated "Self-Destruct" is a
            ' different string and maps to 0 in idmove whatever the Option Compare setting.
            moveName = "Selfdestruct"
        End If
        If move = 121 Then
            moveName = "Egg Bomb"
        End If
        If move = 122 Then
            moveName = "Lick"
        End If
        If move = 123 Then
            moveName = "Smog"
        End If
        If move = 124 Then
            ' "Sludge" (124), "Sludge Bomb" (188) and "Sludge Wave" (482) are three keys. Only an
            ' exact match reaches each code, so idmove("Sludge") gives 124.
            moveName = "Sludge"
        End If
        If move = 125 Then
            moveName = "Bone Club"
        End If
        If move = 126 Then
            moveName = "Fire Blast"
        End If
        If move = 127 Then
            moveName = "Waterfall"
        End If
        If move = 128 Then
            moveName = "Clamp"
        End If
        If move = 129 Then
            moveName = "Swift"
        End If
        If move = 130 Then
            moveName = "Skull Bash"
        End If
        If move = 131 Then
            moveName = "Spike Cannon"
        End If
        If move = 132 Then
            moveName = "Constrict"
        End If
        If move = 133 Then
            moveName = "Amnesia"
        End If
        If move = 134 Then
            moveName = "Kinesis"
        End If
        If move = 135 Then
            ' "Softboiled" is one word with a lowercase b. idmove compares against this exact
            ' text, so a spaced "Soft-Boiled" or "Soft Boiled" returns 0.
            moveName = "Softboiled"
        End If
        If move = 136 Then
            ' The key begins with "Hi", not "High". idmove("High Jump Kick") finds no block and
            ' returns 0, and it does not fall back to "Jump Kick" (26).
            moveName = "Hi Jump Kick"
        End If
        If move = 137 Then
            moveName = "Glare"
        End If
        If move = 138 Then
            moveName = "Dream Eater"
        End If
        If move = 139 Then
            moveName = "Poison Gas"
        End If
        If move = 140 Then
            moveName = "Barrage"
        End If
        If move = 141 Then
            moveName = "Leech Life"
        End If
        If move = 142 Then
            moveName = "Lovely Kiss"
        End If
        If move = 143 Then
            moveName = "Sky Attack"
        End If
        If move = 144 Then
            moveName = "Transform"
        End If
        If move = 145 Then
            ' "Bubble" (145) stands apart from "BubbleBeam" (61). Under whole-string equality,
            ' idmove("Bubble") returns 145 and does not stop at the longer joined name.
            moveName = "Bubble"
        End If
        If move = 146 Then
            moveName = "Dizzy Punch"
        End If
        If move = 147 Then
            moveName = "Spore"
        End If
        If move = 148 Then
            ' "Flash" (148) and "Flash Cannon" (430) are separate keys. The short name must stay
            ' exactly "Flash", or code 148 stops round-tripping.
            moveName = "Flash"
        End If
        If move = 149 Then
            moveName = "Psywave"
        End If
        If move = 150 Then
            moveName = "Splash"
        End If
        If move = 151 Then
            moveName = "Acid Armor"
        End If
        If move = 152 Then
            moveName = "Crabhammer"
        End If
        If move = 153 Then
            moveName = "Explosion"
        End If
        If move = 154 Then
            moveName = "Fury Swipes"
        End If
        If move = 155 Then
            moveName = "Bonemerang"
        End If
        If move = 156 Then
            moveName = "Rest"
        End If
        If move = 157 Then
            moveName = "Rock Slide"
        End If
        If move = 158 Then
            moveName = "Hyper Fang"
        End If
        If move = 159 Then
            moveName = "Sharpen"
        End If
        ' "Conversion" and "Conversion 2" (code 176) are distinct keys because matching is on the
        ' full string.
        If move = 160 Then
            moveName = "Conversion"
        End If
        If move = 161 Then
            moveName = "Tri Attack"
        End If
        If move = 162 Then
            moveName = "Super Fang"
        End If
        If move = 163 Then
            moveName = "Slash"
        End If
        If move = 164 Then
            moveName = "Substitute"
        End If
        ' "Struggle" and "Struggle Bug" (code 522) are kept apart by whole-string matching in
        ' idmove.
        If move = 165 Then
            moveName = "Struggle"
        End If
        If move = 166 Then
            moveName = "Sketch"
        End If
        If move = 167 Then
            moveName = "Triple Kick"
        End If
        If move = 168 Then
            moveName = "Thief"
        End If
        If move = 169 Then
            moveName = "Spider Web"
        End If
        If move = 170 Then
            moveName = "Mind Reader"
        End If
        If move = 171 Then
            moveName = "Nightmare"
        End If
        If move = 172 Then
            moveName = "Flame Wheel"
        End If
        If move = 173 Then
            moveName = "Snore"
        End If
        If move = 174 Then
            moveName = "Curse"
        End If
        If move = 175 Then
            moveName = "Flail"
        End If
        If move = 176 Then
            moveName = "Conversion 2"
        End If
        If move = 177 Then
            moveName = "Aeroblast"
        End If
        If move = 178 Then
            moveName = "Cotton Spore"
        End If
        If move = 179 Then
            moveName = "Reversal"
        End If
        If move = 180 Then
            moveName = "Spite"
        End If
        If move = 181 Then
            moveName = "Powder Snow"
        End If
        If move = 182 Then
            moveName = "Protect"
        End If
        If move = 183 Then
            moveName = "Mach Punch"
        End If
        If move = 184 Then
            moveName = "Scary Face"
        End If
        If move = 185 Then
            ' The key is spelled "Faint Attack". "Feint" is a different entry at 364, so
            ' idmove("Feint Attack") returns 0 rather than 185.
            moveName = "Faint Attack"
        End If
        If move = 186 Then
            moveName = "Sweet Kiss"
        End If
        If move = 187 Then
            moveName = "Belly Drum"
        End If
        If move = 188 Then
            moveName = "Sludge Bomb"
        End If
        If move = 189 Then
            ' "Mud-Slap" (189) is hyphenated, while "Mud Sport" (300), "Mud Shot" (341) and "Mud
            ' Bomb" (426) use spaces. idmove("Mud Slap") with a space gives 0.
            moveName = "Mud-Slap"
        End If
        If move = 190 Then
            moveName = "Octazooka"
        End If
        If move = 191 Then
            ' "Spikes" (191), "Spike Cannon" (131) and "Toxic Spikes" (390) share letters but not
            ' full text. Each maps back only to its own code.
            moveName = "Spikes"
        End If
        If move = 192 Then
            moveName = "Zap Cannon"
        End If
        If move = 193 Then
            moveName = "Foresight"
        End If
        If move = 194 Then
            moveName = "Destiny Bond"
        End If
        If move = 195 Then
            moveName = "Perish Song"
        End If
        If move = 196 Then
            moveName = "Icy Wind"
        End If
        If move = 197 Then
            moveName = "Detect"
        End If
        If move = 198 Then
            moveName = "Bone Rush"
        End If
        If move = 199 Then
            ' "Lock-On" uses a hyphen and a capital O. idmove("Lock On") returns 0, and so does
            ' idmove("Lock-on") when the project compares strings in binary mode.
            moveName = "Lock-On"
        End If
        If move = 200 Then
            moveName = "Outrage"
        End If
        If move = 201 Then
            moveName = "Sandstorm"
        End If
        If move = 202 Then
            moveName = "Giga Drain"
        End If
        If move = 203 Then
            moveName = "Endure"
        End If
        If move = 204 Then
            moveName = "Charm"
        End If
        If move = 205 Then
            moveName = "Rollout"
        End If
        If move = 206 Then
            moveName = "False Swipe"
        End If
        If move = 207 Then
            moveName = "Swagger"
        End If
        If move = 208 Then
            moveName = "Milk Drink"
        End If
        If move = 209 Then
            moveName = "Spark"
        End If
        If move = 210 Then
            moveName = "Fury Cutter"
        End If
        If move = 211 Then
            moveName = "Steel Wing"
        End If
        If move = 212 Then
            moveName = "Mean Look"
        End If
        If move = 213 Then
            moveName = "Attract"
        End If
        If move = 214 Then
            moveName = "Sleep Talk"
        End If
        If move = 215 Then
            moveName = "Heal Bell"
        End If
        If move = 216 Then
            moveName = "Return"
        End If
        If move = 217 Then
            moveName = "Present"
        End If
        If move = 218 Then
            moveName = "Frustration"
        End If
        If move = 219 Then
            moveName = "Safeguard"
        End If
        If move = 220 Then
            moveName = "Pain Split"
        End If
        If move = 221 Then
            moveName = "Sacred Fire"
        End If
        If move = 222 Then
            moveName = "Magnitude"
        End If
        If move = 223 Then
            ' "DynamicPunch" is joined, unlike "Mach Punch" (183) or "Focus Punch" (264). Spelling
            ' has to be copied per name, not inferred from a neighbour.
            moveName = "DynamicPunch"
        End If
        If move = 224 Then
            moveName = "Megahorn"
        End If
        If move = 225 Then
            ' "DragonBreath" (225) is joined, but "Dragon Rage" (82), "Dragon Claw" (337), "Dragon
            ' Dance" (349), "Dragon Pulse" (406), "Dragon Rush" (407) and "Dragon Tail" (525) are
            ' spaced. Each spelling is its own key in idmove.
            moveName = "DragonBreath"
        End If
        If move = 226 Then
            moveName = "Baton Pass"
        End If
        If move = 227 Then
            moveName = "Encore"
        End If
        If move = 228 Then
            moveName = "Pursuit"
        End If
        If move = 229 Then
            moveName = "Rapid Spin"
        End If
        If move = 230 Then
            moveName = "Sweet Scent"
        End If
        If move = 231 Then
            moveName = "Iron Tail"
        End If
        If move = 232 Then
            moveName = "Metal Claw"
        End If
        If move = 233 Then
            moveName = "Vital Throw"
        End If
        If move = 234 Then
            moveName = "Morning Sun"
        End If
        If move = 235 Then
            moveName = "Synthesis"
        End If
        If move = 236 Then
            moveName = "Moonlight"
        End If
        If move = 237 Then
            moveName = "Hidden Power"
        End If
        If move = 238 Then
            moveName = "Cross Chop"
        End If
        If move = 239 Then
            moveName = "Twister"
        End If
        If move = 240 Then
            moveName = "Rain Dance"
        End If
        If move = 241 Then
            moveName = "Sunny Day"
        End If
        If move = 242 Then
            moveName = "Crunch"
        End If
        If move = 243 Then
            moveName = "Mirror Coat"
        End If
        If move = 244 Then
            moveName = "Psych Up"
        End If
        If move = 245 Then
            ' "ExtremeSpeed" (245) and "AncientPower" (246) are both joined with inner capitals.
            ' idmove returns 0 for the spaced forms of either name.
            moveName = "ExtremeSpeed"
        End If
        If move = 246 Then
            moveName = "AncientPower"
        End If
        If move = 247 Then
            moveName = "Shadow Ball"
        End If
        If move = 248 Then
            moveName = "Future Sight"
        End If
        If move = 249 Then
            moveName = "Rock Smash"
        End If
        If move = 250 Then
            moveName = "Whirlpool"
        End If
        If move = 251 Then
            moveName = "Beat Up"
        End If
        If move = 252 Then
            moveName = "Fake Out"
        End If
        If move = 253 Then
            moveName = "Uproar"
        End If
        If move = 254 Then
            moveName = "Stockpile"
        End If
        ' Code 255 is the last value that fits in one byte. From 256 up a move code needs at least
        ' 16 bits, which the UShort in idmove provides.
        If move = 255 Then
            moveName = "Spit Up"
        End If
        If move = 256 Then
            moveName = "Swallow"
        End If
        If move = 257 Then
            moveName = "Heat Wave"
        End If
        If move = 258 Then
            moveName = "Hail"
        End If
        If move = 259 Then
            moveName = "Torment"
        End If
        If move = 260 Then
            moveName = "Flatter"
        End If
        If move = 261 Then
            ' "Will-O-Wisp" has two hyphens and a capital O. Under Option Compare Binary,
            ' idmove("Will-o-Wisp") returns 0 because that single letter differs in case.
            moveName = "Will-O-Wisp"
        End If
        If move = 262 Then
            moveName = "Memento"
        End If
        If move = 263 Then
            moveName = "Facade"
        End If
        If move = 264 Then
            moveName = "Focus Punch"
        End If
        If move = 265 Then
            ' "SmellingSalt" is joined with an inner capital. A spaced version typed elsewhere
            ' would save as 0 unless converted to this exact form before idmove sees it.
            moveName = "SmellingSalt"
        End If
        If move = 266 Then
            moveName = "Follow Me"
        End If
        If move = 267 Then
            moveName = "Nature Power"
        End If
        If move = 268 Then
            ' "Charge" (268) and "Charge Beam" (451) are distinct. Renaming the short one would
            ' not move the longer one, and the reverse is also true.
            moveName = "Charge"
        End If
        If move = 269 Then
            moveName = "Taunt"
        End If
        If move = 270 Then
            moveName = "Helping Hand"
        End If
        If move = 271 Then
            ' "Trick" (271) and "Trick Room" (433) are separate keys, so idmove("Trick") returns
            ' 271 and only the full two-word text gives 433.
            moveName = "Trick"
        End If
        If move = 272 Then
            moveName = "Role Play"
        End If
        If move = 273 Then
            moveName = "Wish"
        End If
        If move = 274 Then
            moveName = "Assist"
        End If
        If move = 275 Then
            moveName = "Ingrain"
        End If
        If move = 276 Then
            moveName = "Superpower"
        End If
        If move = 277 Then
            moveName = "Magic Coat"
        End If
        If move = 278 Then
            moveName = "Recycle"
        End If
        If move = 279 Then
            moveName = "Revenge"
        End If
        If move = 280 Then
            moveName = "Brick Break"
        End If
        If move = 281 Then
            moveName = "Yawn"
        End If
        If move = 282 Then
            moveName = "Knock Off"
        End If
        If move = 283 Then
            moveName = "Endeavor"
        End If
        If move = 284 Then
            moveName = "Eruption"
        End If
        If move = 285 Then
            moveName = "Skill Swap"
        End If
        If move = 286 Then
            moveName = "Imprison"
        End If
        If move = 287 Then
            moveName = "Refresh"
        End If
        If move = 288 Then
            moveName = "Grudge"
        End If
        If move = 289 Then
            moveName = "Snatch"
        End If
        If move = 290 Then
            moveName = "Secret Power"
        End If
        If move = 291 Then
            moveName = "Dive"
        End If
        If move = 292 Then
            moveName = "Arm Thrust"
        End If
        If move = 293 Then
            moveName = "Camouflage"
        End If
        If move = 294 Then
            moveName = "Tail Glow"
        End If
        If move = 295 Then
            moveName = "Luster Purge"
        End If
        If move = 296 Then
            moveName = "Mist Ball"
        End If
        If move = 297 Then
            ' "FeatherDance" (297) is joined, while its neighbour "Teeter Dance" (298) is spaced.
            ' Both literals must be copied exactly, or one of the two codes falls back to 0 on
            ' saving.
            moveName = "FeatherDance"
        End If
        If move = 298 Then
            moveName = "Teeter Dance"
        End If
        If move = 299 Then
            moveName = "Blaze Kick"
        End If
        If move = 300 Then
            moveName = "Mud Sport"
        End If
        If move = 301 Then
            moveName = "Ice Ball"
        End If
        If move = 302 Then
            moveName = "Needle Arm"
        End If
        If move = 303 Then
            moveName = "Slack Off"
        End If
        If move = 304 Then
            moveName = "Hyper Voice"
        End If
        If move = 305 Then
            moveName = "Poison Fang"
        End If
        If move = 306 Then
            moveName = "Crush Claw"
        End If
        If move = 307 Then
            moveName = "Blast Burn"
        End If
        If move = 308 Then
            moveName = "Hydro Cannon"
        End If
        If move = 309 Then
            moveName = "Meteor Mash"
        End If
        If move = 310 Then
            moveName = "Astonish"
        End If
        If move = 311 Then
            moveName = "Weather Ball"
        End If
        If move = 312 Then
            moveName = "Aromatherapy"
        End If
        If move = 313 Then
            moveName = "Fake Tears"
        End If
        If move = 314 Then
            moveName = "Air Cutter"
        End If
        If move = 315 Then
            moveName = "Overheat"
        End If
        If move = 316 Then
            moveName = "Odor Sleuth"
        End If
        If move = 317 Then
            moveName = "Rock Tomb"
        End If
        If move = 318 Then
            moveName = "Silver Wind"
        End If
        If move = 319 Then
            moveName = "Metal Sound"
        End If
        If move = 320 Then
            ' "GrassWhistle" (320) is joined, while "Grass Knot" (447) and "Grass Pledge" (520)
            ' are spaced. idmove("Grass Whistle") returns 0.
            moveName = "GrassWhistle"
        End If
        If move = 321 Then
            moveName = "Tickle"
        End If
        If move = 322 Then
            moveName = "Cosmic Power"
        End If
        If move = 323 Then
            moveName = "Water Spout"
        End If
        If move = 324 Then
            moveName = "Signal Beam"
        End If
        If move = 325 Then
            moveName = "Shadow Punch"
        End If
        If move = 326 Then
            moveName = "Extrasensory"
        End If
        If move = 327 Then
            moveName = "Sky Uppercut"
        End If
        If move = 328 Then
            moveName = "Sand Tomb"
        End If
        If move = 329 Then
            moveName = "Sheer Cold"
        End If
        If move = 330 Then
            moveName = "Muddy Water"
        End If
        If move = 331 Then
            moveName = "Bullet Seed"
        End If
        If move = 332 Then
            moveName = "Aerial Ace"
        End If
        If move = 333 Then
            moveName = "Icicle Spear"
        End If
        If move = 334 Then
            moveName = "Iron Defense"
        End If
        If move = 335 Then
            moveName = "Block"
        End If
        If move = 336 Then
            moveName = "Howl"
        End If
        If move = 337 Then
            moveName = "Dragon Claw"
        End If
        If move = 338 Then
            moveName = "Frenzy Plant"
        End If
        If move = 339 Then
            moveName = "Bulk Up"
        End If
        If move = 340 Then
            moveName = "Bounce"
        End If
        If move = 341 Then
            moveName = "Mud Shot"
        End If
        If move = 342 Then
            moveName = "Poison Tail"
        End If
        If move = 343 Then
            moveName = "Covet"
        End If
        If move = 344 Then
            moveName = "Volt Tackle"
        End If
        If move = 345 Then
            moveName = "Magical Leaf"
        End If
        If move = 346 Then
            moveName = "Water Sport"
        End If
        If move = 347 Then
            moveName = "Calm Mind"
        End If
        If move = 348 Then
            moveName = "Leaf Blade"
        End If
        If move = 349 Then
            moveName = "Dragon Dance"
        End If
        If move = 350 Then
            moveName = "Rock Blast"
        End If
        If move = 351 Then
            moveName = "Shock Wave"
        End If
        If move = 352 Then
            moveName = "Water Pulse"
        End If
        If move = 353 Then
            moveName = "Doom Desire"
        End If
        If move = 354 Then
            moveName = "Psycho Boost"
        End If
        If move = 355 Then
            moveName = "Roost"
        End If
        If move = 356 Then
            moveName = "Gravity"
        End If
        If move = 357 Then
            moveName = "Miracle Eye"
        End If
        If move = 358 Then
            ' "Wake-Up Slap" mixes a hyphen with a space. Both characters are part of the key, so
            ' dropping either one in idmove's copy breaks the mapping back to 358.
            moveName = "Wake-Up Slap"
        End If
        If move = 359 Then
            moveName = "Hammer Arm"
        End If
        If move = 360 Then
            moveName = "Gyro Ball"
        End If
        If move = 361 Then
            moveName = "Healing Wish"
        End If
        If move = 362 Then
            moveName = "Brine"
        End If
        If move = 363 Then
            moveName = "Natural Gift"
        End If
        If move = 364 Then
            moveName = "Feint"
        End If
        If move = 365 Then
            moveName = "Pluck"
        End If
        If move = 366 Then
            moveName = "Tailwind"
        End If
        If move = 367 Then
            moveName = "Acupressure"
        End If
        If move = 368 Then
            moveName = "Metal Burst"
        End If
        If move = 369 Then
            ' "U-turn" keeps a lowercase t. Under Option Compare Binary, idmove("U-Turn") returns
            ' 0, while under Option Compare Text it would return 369.
            moveName = "U-turn"
        End If
        If move = 370 Then
            moveName = "Close Combat"
        End If
        If move = 371 Then
            moveName = "Payback"
        End If
        If move = 372 Then
            moveName = "Assurance"
        End If
        If move = 373 Then
            moveName = "Embargo"
        End If
        If move = 374 Then
            moveName = "Fling"
        End If
        If move = 375 Then
            moveName = "Psycho Shift"
        End If
        If move = 376 Then
            moveName = "Trump Card"
        End If
        If move = 377 Then
            moveName = "Heal Block"
        End If
        If move = 378 Then
            moveName = "Wring Out"
        End If
        If move = 379 Then
            ' "Power Trick" (379), "Power Swap" (384), "Power Split" (471) and "Power Gem" (408)
            ' all start with "Power". Only the complete string decides the code.
            moveName = "Power Trick"
        End If
        If move = 380 Then
            moveName = "Gastro Acid"
        End If
        If move = 381 Then
            moveName = "Lucky Chant"
        End If
        If move = 382 Then
            moveName = "Me First"
        End If
        If move = 383 Then
            moveName = "Copycat"
        End If
        If move = 384 Then
            ' "Power Swap" (384) and "Guard Swap" (385) pair with "Guard Split" (470) and "Power
            ' Split" (471). Four similar names sit at four unrelated codes, so a typo that swaps
            ' one word for the other silently selects the wrong move.
            moveName = "Power Swap"
        End If
        If move = 385 Then
            moveName = "Guard Swap"
        End If
        If move = 386 Then
            moveName = "Punishment"
        End If
        If move = 387 Then
            moveName = "Last Resort"
        End If
        If move = 388 Then
            moveName = "Worry Seed"
        End If
        If move = 389 Then
            moveName = "Sucker Punch"
        End If
        If move = 390 Then
            moveName = "Toxic Spikes"
        End If
        If move = 391 Then
            moveName = "Heart Swap"
        End If
        If move = 392 Then
            moveName = "Aqua Ring"
        End If
        If move = 393 Then
            moveName = "Magnet Rise"
        End If
        If move = 394 Then
            moveName = "Flare Blitz"
        End If
        If move = 395 Then
            moveName = "Force Palm"
        End If
        If move = 396 Then
            moveName = "Aura Sphere"
        End If
        If move = 397 Then
            moveName = "Rock Polish"
        End If
        If move = 398 Then
            moveName = "Poison Jab"
        End If
        If move = 399 Then
            moveName = "Dark Pulse"
        End If
        If move = 400 Then
            moveName = "Night Slash"
        End If
        If move = 401 Then
            moveName = "Aqua Tail"
        End If
        If move = 402 Then
            moveName = "Seed Bomb"
        End If
        If move = 403 Then
            moveName = "Air Slash"
        End If
        If move = 404 Then
            ' "X-Scissor" begins with a capital X and a hyphen. idmove("X Scissor") with a space
            ' finds no block and returns 0.
            moveName = "X-Scissor"
        End If
        If move = 405 Then
            moveName = "Bug Buzz"
        End If
        If move = 406 Then
            moveName = "Dragon Pulse"
        End If
        If move = 407 Then
            moveName = "Dragon Rush"
        End If
        If move = 408 Then
            moveName = "Power Gem"
        End If
        If move = 409 Then
            moveName = "Drain Punch"
        End If
        If move = 410 Then
            moveName = "Vacuum Wave"
        End If
        If move = 411 Then
            moveName = "Focus Blast"
        End If
        If move = 412 Then
            moveName = "Energy Ball"
        End If
        If move = 413 Then
            moveName = "Brave Bird"
        End If
        If move = 414 Then
            moveName = "Earth Power"
        End If
        If move = 415 Then
            moveName = "Switcheroo"
        End If
        If move = 416 Then
            moveName = "Giga Impact"
        End If
        If move = 417 Then
            moveName = "Nasty Plot"
        End If
        If move = 418 Then
            moveName = "Bullet Punch"
        End If
        If move = 419 Then
            moveName = "Avalanche"
        End If
        If move = 420 Then
            moveName = "Ice Shard"
        End If
        If move = 421 Then
            moveName = "Shadow Claw"
        End If
        If move = 422 Then
            ' "Thunder Fang" (422), "Ice Fang" (423) and "Fire Fang" (424) are spaced, unlike
            ' "ThunderPunch" (9). The two Thunder names follow different spelling patterns and
            ' must each be copied as written.
            moveName = "Thunder Fang"
        End If
        If move = 423 Then
            moveName = "Ice Fang"
        End If
        If move = 424 Then
            moveName = "Fire Fang"
        End If
        If move = 425 Then
            moveName = "Shadow Sneak"
        End If
        If move = 426 Then
            moveName = "Mud Bomb"
        End If
        If move = 427 Then
            moveName = "Psycho Cut"
        End If
        If move = 428 Then
            moveName = "Zen Headbutt"
        End If
        If move = 429 Then
            moveName = "Mirror Shot"
        End If
        If move = 430 Then
            moveName = "Flash Cannon"
        End If
        If move = 431 Then
            moveName = "Rock Climb"
        End If
        If move = 432 Then
            moveName = "Defog"
        End If
        If move = 433 Then
            moveName = "Trick Room"
        End If
        If move = 434 Then
            moveName = "Draco Meteor"
        End If
        If move = 435 Then
            moveName = "Discharge"
        End If
        If move = 436 Then
            moveName = "Lava Plume"
        End If
        If move = 437 Then
            moveName = "Leaf Storm"
        End If
        If move = 438 Then
            moveName = "Power Whip"
        End If
        If move = 439 Then
            moveName = "Rock Wrecker"
        End If
        If move = 440 Then
            moveName = "Cross Poison"
        End If
        If move = 441 Then
            moveName = "Gunk Shot"
        End If
        If move = 442 Then
            moveName = "Iron Head"
        End If
        If move = 443 Then
            moveName = "Magnet Bomb"
        End If
        If move = 444 Then
            moveName = "Stone Edge"
        End If
        If move = 445 Then
            moveName = "Captivate"
        End If
        If move = 446 Then
            moveName = "Stealth Rock"
        End If
        If move = 447 Then
            moveName = "Grass Knot"
        End If
        If move = 448 Then
            moveName = "Chatter"
        End If
        If move = 449 Then
            ' The key is "Judgment" without an e after the g. idmove("Judgement") differs by one
            ' letter and returns 0.
            moveName = "Judgment"
        End If
        If move = 450 Then
            moveName = "Bug Bite"
        End If
        If move = 451 Then
            moveName = "Charge Beam"
        End If
        If move = 452 Then
            moveName = "Wood Hammer"
        End If
        If move = 453 Then
            moveName = "Aqua Jet"
        End If
        If move = 454 Then
            moveName = "Attack Order"
        End If
        If move = 455 Then
            moveName = "Defend Order"
        End If
        If move = 456 Then
            moveName = "Heal Order"
        End If
        If move = 457 Then
            moveName = "Head Smash"
        End If
        If move = 458 Then
            moveName = "Double Hit"
        End If
        If move = 459 Then
            ' "Roar of Time" keeps "of" in lowercase. Under Option Compare Binary, idmove("Roar Of
            ' Time") returns 0.
            moveName = "Roar of Time"
        End If
        If move = 460 Then
            ' The key is spelled "Spacial Rend" with a c. idmove("Spatial Rend") is a different
            ' string and returns 0.
            moveName = "Spacial Rend"
        End If
        If move = 461 Then
            moveName = "Lunar Dance"
        End If
        If move = 462 Then
            moveName = "Crush Grip"
        End If
        If move = 463 Then
            moveName = "Magma Storm"
        End If
        If move = 464 Then
            moveName = "Dark Void"
        End If
        If move = 465 Then
            moveName = "Seed Flare"
        End If
        If move = 466 Then
            moveName = "Ominous Wind"
        End If
        If move = 467 Then
            moveName = "Shadow Force"
        End If
        If move = 468 Then
            moveName = "Hone Claws"
        End If
        If move = 469 Then
            moveName = "Wide Guard"
        End If
        If move = 470 Then
            moveName = "Guard Split"
        End If
        If move = 471 Then
            moveName = "Power Split"
        End If
        If move = 472 Then
            moveName = "Wonder Room"
        End If
        If move = 473 Then
            moveName = "Psyshock"
        End If
        If move = 474 Then
            moveName = "Venoshock"
        End If
        If move = 475 Then
            moveName = "Autotomize"
        End If
        If move = 476 Then
            moveName = "Rage Powder"
        End If
        If move = 477 Then
            moveName = "Telekinesis"
        End If
        If move = 478 Then
            moveName = "Magic Room"
        End If
        If move = 479 Then
            moveName = "Smack Down"
        End If
        If move = 480 Then
            moveName = "Storm Throw"
        End If
        If move = 481 Then
            moveName = "Flame Burst"
        End If
        If move = 482 Then
            moveName = "Sludge Wave"
        End If
        If move = 483 Then
            moveName = "Quiver Dance"
        End If
        If move = 484 Then
            moveName = "Heavy Slam"
        End If
        If move = 485 Then
            moveName = "Synchronoise"
        End If
        If move = 486 Then
            moveName = "Electro Ball"
        End If
        If move = 487 Then
            moveName = "Soak"
        End If
        If move = 488 Then
            moveName = "Flame Charge"
        End If
        If move = 489 Then
            moveName = "Coil"
        End If
        If move = 490 Then
            moveName = "Low Sweep"
        End If
        If move = 491 Then
            moveName = "Acid Spray"
        End If
        If move = 492 Then
            moveName = "Foul Play"
        End If
        If move = 493 Then
            moveName = "Simple Beam"
        End If
        If move = 494 Then
            moveName = "Entrainment"
        End If
        If move = 495 Then
            moveName = "After You"
        End If
        If move = 496 Then
            moveName = "Round"
        End If
        If move = 497 Then
            moveName = "Echoed Voice"
        End If
        If move = 498 Then
            moveName = "Chip Away"
        End If
        If move = 499 Then
            moveName = "Clear Smog"
        End If
        If move = 500 Then
            moveName = "Stored Power"
        End If
        If move = 501 Then
            moveName = "Quick Guard"
        End If
        If move = 502 Then
            moveName = "Ally Switch"
        End If
        If move = 503 Then
            moveName = "Scald"
        End If
        If move = 504 Then
            moveName = "Shell Smash"
        End If
        If move = 505 Then
            moveName = "Heal Pulse"
        End If
        If move = 506 Then
            moveName = "Hex"
        End If
        If move = 507 Then
            moveName = "Sky Drop"
        End If
        If move = 508 Then
            moveName = "Shift Gear"
        End If
        If move = 509 Then
            moveName = "Circle Throw"
        End If
        If move = 510 Then
            moveName = "Incinerate"
        End If
        If move = 511 Then
            moveName = "Quash"
        End If
        If move = 512 Then
            ' Code 512 is the first that needs ten bits. The highest code, 559, is still below
            ' 1024, so every code here fits in ten bits, well inside both this Integer parameter
            ' and idmove's 16-bit UShort.
            moveName = "Acrobatics"
        End If
        If move = 513 Then
            moveName = "Reflect Type"
        End If
        If move = 514 Then
            moveName = "Retaliate"
        End If
        If move = 515 Then
            moveName = "Final Gambit"
        End If
        If move = 516 Then
            moveName = "Bestow"
        End If
        If move = 517 Then
            moveName = "Inferno"
        End If
        If move = 518 Then
            moveName = "Water Pledge"
        End If
        If move = 519 Then
            moveName = "Fire Pledge"
        End If
        If move = 520 Then
            moveName = "Grass Pledge"
        End If
        If move = 521 Then
            moveName = "Volt Switch"
        End If
        If move = 522 Then
            ' "Struggle Bug" sits at 522, far from "Struggle" at 165. The distance in codes has no
            ' effect on lookup, which depends only on the exact name or number.
            moveName = "Struggle Bug"
        End If
        If move = 523 Then
            moveName = "Bulldoze"
        End If
        If move = 524 Then
            moveName = "Frost Breath"
        End If
        If move = 525 Then
            moveName = "Dragon Tail"
        End If
        If move = 526 Then
            moveName = "Work Up"
        End If
        If move = 527 Then
            moveName = "Electroweb"
        End If
        If move = 528 Then
            moveName = "Wild Charge"
        End If
        If move = 529 Then
            moveName = "Drill Run"
        End If
        If move = 530 Then
            moveName = "Dual Chop"
        End If
        If move = 531 Then
            moveName = "Heart Stamp"
        End If
        If move = 532 Then
            moveName = "Horn Leech"
        End If
        If move = 533 Then
            moveName = "Sacred Sword"
        End If
        If move = 534 Then
            moveName = "Razor Shell"
        End If
        If move = 535 Then
            moveName = "Heat Crash"
        End If
        If move = 536 Then
            moveName = "Leaf Tornado"
        End If
        If move = 537 Then
            moveName = "Steamroller"
        End If
        If move = 538 Then
            moveName = "Cotton Guard"
        End If
        If move = 539 Then
            moveName = "Night Daze"
        End If
        If move = 540 Then
            moveName = "Psystrike"
        End If
        If move = 541 Then
            moveName = "Tail Slap"
        End If
        If move = 542 Then
            moveName = "Hurricane"
        End If
        If move = 543 Then
            moveName = "Head Charge"
        End If
        If move = 544 Then
            moveName = "Gear Grind"
        End If
        If move = 545 Then
            moveName = "Searing Shot"
        End If
        If move = 546 Then
            moveName = "Techno Blast"
        End If
        If move = 547 Then
            moveName = "Relic Song"
        End If
        If move = 548 Then
            moveName = "Secret Sword"
        End If
        If move = 549 Then
            moveName = "Glaciate"
        End If
        If move = 550 Then
            moveName = "Bolt Strike"
        End If
        If move = 551 Then
            moveName = "Blue Flare"
        End If
        If move = 552 Then
            moveName = "Fiery Dance"
        End If
        If move = 553 Then
            moveName = "Freeze Shock"
        End If
        If move = 554 Then
            moveName = "Ice Burn"
        End If
        If move = 555 Then
            moveName = "Snarl"
        End If
        If move = 556 Then
            moveName = "Icicle Crash"
        End If
        If move = 557 Then
            ' "V-Create" uses a capital V and a hyphen. idmove("V Create") with a space finds no
            ' block and returns 0.
            moveName = "V-Create"
        End If
        If move = 558 Then
            ' Code 558 is the second-to-last entry. Adding a code above 559 needs a new block here
            ' and a matching block in idmove. Codes from 560 upward fall through every test and
            ' return "".
            moveName = "Fusion Flare"
        End If
        ' 559 is the highest code either list knows. A new move needs a matching If both here and
        ' in idmove, otherwise it shows as "" and maps back to 0.
        If move = 559 Then
            moveName = "Fusion Bolt"
        End If
        ' The caller receives "" rather than an exception for an out-of-range code, so range
        ' checks are left to the caller.
        Return moveName
    End Function

    ''' <summary>
    ''' Returns the move code for a display name, or 0 when the name is not in the list. Because 0
    ''' is also the code for "None", a caller cannot tell from the result alone whether it got an
    ''' unknown name, an empty string, Nothing or an empty slot. Nothing compares equal to "" under
    ''' the = operator and so also gives 0. Matching is on the whole string, so extra spaces before
    ''' or after the name give 0. Case sensitivity follows the project's Option Compare setting:
    ''' under Binary, the default, "pound" gives 0 while "Pound" gives 1. As in movefromid, the result is
    ''' typed Object and holds a boxed UShort.
    ''' </summary>
    Function idmove(ByVal move As String)
        ' A UShort starts at 0, and that is the result whenever no If matches. All codes used
        ' here, 0 to 559, fit well inside its 0 to 65535 range.
        Dim moveId As UShort
        ' Every If runs on every call, as in movefromid. A name listed twice would end up with the
        ' later code.
        If move = "None" Then
            ' The right-hand side is a String literal that is converted to UShort by an implicit
            ' narrowing conversion, which Option Strict Off allows. Each literal must stay a plain
            ' decimal number in range or the conversion throws InvalidCastException or
            ' OverflowException when that branch runs.
            moveId = "0"
        End If
        ' Tracing idmove("Pound"): the test for "None" fails, this one succeeds, and the String
        ' "1" is converted to the UShort 1. The other string tests all fail, so 1 is returned. A
        ' name matching nothing enters no branch, so no conversion runs and the zero default is
        ' returned.
        If move = "Pound" Then
            ' The conversion from the literal "1" to UShort happens at run time, only when this
            ' branch is taken. A literal that cannot be parsed therefore goes unnoticed until this
            ' exact name is looked up.
            moveId = "1"
        End If
        ' String equality here follows Option Compare. Under Binary, "karate chop", or "Karate
        ' Chop" with two spaces, gives 0 rather than 2, because every character must match
        ' exactly.
        If move = "Karate Chop" Then
            moveId = "2"
        End If
        ' The key must be spelled exactly as movefromid returns it for code 3. If the two spellings
        ' differ, a name shown by movefromid is not found here and the slot comes back as 0.
        If move = "DoubleSlap" Then
            moveId = "3"
        End If
        If move = "Comet Punch" Then
            moveId = "4"
        End If
        If move = "Mega Punch" Then
            moveId = "5"
        End If
        If move = "Pay Day" Then
            moveId = "6"
        End If
        If move = "Fire Punch" Then
            moveId = "7"
        End If
        If move = "Ice Punch" Then
            moveId = "8"
        End If
        ' This is the reverse side of code 9: "ThunderPunch" with no space. idmove("Thunder
        ' Punch") misses this block and returns 0.
        If move = "ThunderPunch" Then
            moveId = "9"
        End If
        ' The code comes only from the literal on the next line, not from where the block sits in
        ' the list. A literal that drifts away from the number movefromid uses for "Scratch"
        ' breaks the round trip even when both lists appear to be in the same order.
        If move = "Scratch" Then
            moveId = "10"
        End If
        ' "ViceGrip" must match the joined spelling in movefromid. If either side gains a space,
        ' movefromid(11) shows a name this block never matches, and the slot saves as 0.
        If move = "ViceGrip" Then
            moveId = "11"
        End If
        If move = "Guillotine" Then
            moveId = "12"
        End If
        If move = "Razor Wind" Then
            moveId = "13"
        End If
        If move = "Swords Dance" Then
            moveId = "14"
        End If
        ' "Cut" matches only the three-letter string. "Fury Cutter" and "Air Cutter" contain it
        ' but fail this equality test and reach their own blocks at 210 and 314.
        If move = "Cut" Then
            moveId = "15"
        End If
        If move = "Gust" Then
            moveId = "16"
        End If
        If move = "Wing Attack" Then
            moveId = "17"
        End If
        If move = "Whirlwind" Then
            moveId = "18"
        End If
        If move = "Fly" Then
            moveId = "19"
        End If
        If move = "Bind" Then
            moveId = "20"
        End If
        If move = "Slam" Then
            moveId = "21"
        End If
        If move = "Vine Whip" Then
            moveId = "22"
        End If
        If move = "Stomp" Then
            moveId = "23"
        End If
        If move = "Double Kick" Then
            moveId = "24"
        End If
        If move = "Mega Kick" Then
            moveId = "25"
        End If
        ' "Jump Kick" gives 26. "Hi Jump Kick" fails this test because the strings are unequal,
        ' and it is matched only by its own block further down, which assigns 136.
        If move = "Jump Kick" Then
            moveId = "26"
        End If
        If move = "Rolling Kick" Then
            moveId = "27"
        End If
        ' The hyphen must match movefromid exactly. The same applies to the other hyphenated names
        ' such as "Double-Edge", "Mud-Slap", "Lock-On", "Will-O-Wisp", "U-turn", "X-Scissor", "Wake-Up
        ' Slap" and "V-Create".
        If move = "Sand-Attack" Then
            moveId = "28"
        End If
        If move = "Headbutt" Then
            moveId = "29"
        End If
        If move = "Horn Attack" Then
            moveId = "30"
        End If
        If move = "Fury Attack" Then
            moveId = "31"
        End If
        If move = "Horn Drill" Then
            moveId = "32"
        End If
        If move = "Tackle" Then
            moveId = "33"
        End If
        If move = "Body Slam" Then
            moveId = "34"
        End If
        If move = "Wrap" Then
            moveId = "35"
        End If
        If move = "Take Down" Then
            moveId = "36"
        End If
        If move = "Thrash" Then
            moveId = "37"
        End If
        ' "Double-Edge" requires the hyphen. idmove("Double Edge") misses this block and also
        ' misses "Double Kick", "Double Team" and "Double Hit", so it returns 0.
        If move = "Double-Edge" Then
            moveId = "38"
        End If
        If move = "Tail Whip" Then
            moveId = "39"
        End If
        If move = "Poison Sting" Then
            moveId = "40"
        End If
        If move = "Twineedle" Then
            moveId = "41"
        End If
        If move = "Pin Missile" Then
            moveId = "42"
        End If
        If move = "Leer" Then
            moveId = "43"
        End If
        If move = "Bite" Then
            moveId = "44"
        End If
        If move = "Growl" Then
            moveId = "45"
        End If
        ' "Roar" gives 46. "Roar of Time" fails here and is matched later, giving 459. The two
        ' never interfere because equality needs the whole text.
        If move = "Roar" Then
            moveId = "46"
        End If
        If move = "Sing" Then
            moveId = "47"
        End If
        If move = "Supersonic" Then
            moveId = "48"
        End If
        If move = "SonicBoom" Then
            moveId = "49"
        End If
        If move = "Disable" Then
            moveId = "50"
        End If
        ' "Acid" gives 51. "Acid Armor" and "Acid Spray" fail here and reach their own blocks,
        ' giving 151 and 491.
        If move = "Acid" Then
            moveId = "51"
        End If
        If move = "Ember" Then
            moveId = "52"
        End If
        If move = "Flamethrower" Then
            moveId = "53"
        End If
        ' "Mist" gives 54. "Mist Ball" fails this test and is matched later with code 296.
        If move = "Mist" Then
            moveId = "54"
        End If
        If move = "Water Gun" Then
            moveId = "55"
        End If
        If move = "Hydro Pump" Then
            moveId = "56"
        End If
        If move = "Surf" Then
            moveId = "57"
        End If
        If move = "Ice Beam" Then
            moveId = "58"
        End If
        If move = "Blizzard" Then
            moveId = "59"
        End If
        If move = "Psybeam" Then
            moveId = "60"
        End If
        ' "BubbleBeam" must be joined to match. "Bubble" alone fails here and is matched further
        ' down with 145.
        If move = "BubbleBeam" Then
            moveId = "61"
        End If
        If move = "Aurora Beam" Then
            moveId = "62"
        End If
        If move = "Hyper Beam" Then
            moveId = "63"
        End If
        If move = "Peck" Then
            moveId = "64"
        End If
        If move = "Drill Peck" Then
            moveId = "65"
        End If
        If move = "Submission" Then
            moveId = "66"
        End If
        If move = "Low Kick" Then
            moveId = "67"
        End If
        If move = "Counter" Then
            moveId = "68"
        End If
        If move = "Seismic Toss" Then
            moveId = "69"
        End If
        ' Tracing idmove("Strength"): the earlier tests all fail, this block assigns 70, and the
        ' later tests all fail, so the function returns a boxed UShort holding 70. Passing that
        ' result to movefromid gives back "Strength".
        If move = "Strength" Then
            moveId = "70"
        End If
        If move = "Absorb" Then
            moveId = "71"
        End If
        If move = "Mega Drain" Then
            moveId = "72"
        End If
        If move = "Leech Seed" Then
            moveId = "73"
        End If
        If move = "Growth" Then
            moveId = "74"
        End If
        If move = "Razor Leaf" Then
            moveId = "75"
        End If
        If move = "SolarBeam" Then
            moveId = "76"
        End If
        ' "PoisonPowder" is joined, unlike "Sleep Powder" (79) two blocks below. Each key must
        ' match its partner in movefromid exactly as spelled.
        If move = "PoisonPowder" Then
            moveId = "77"
        End If
        If move = "Stun Spore" Then
            moveId = "78"
        End If
        If move = "Sleep Powder" Then
            moveId = "79"
        End If
        If move = "Petal Dance" Then
            moveId = "80"
        End If
        If move = "String Shot" Then
            moveId = "81"
        End If
        If move = "Dragon Rage" Then
            moveId = "82"
        End If
        If move = "Fire Spin" Then
            moveId = "83"
        End If
        ' "ThunderShock" is joined. "Thunderbolt" (85) and "Thunder Wave" (86) come next, and
        ' plain "Thunder" (87) after them. All four are told apart by full-text equality.
        If move = "ThunderShock" Then
            moveId = "84"
        End If
        If move = "Thunderbolt" Then
            moveId = "85"
        End If
        If move = "Thunder Wave" Then
            moveId = "86"
        End If
        ' This matches only the exact string "Thunder", so "Thunderbolt" (85) and "Thunder Wave"
        ' (86) do not land here.
        If move = "Thunder" Then
            moveId = "87"
        End If
        If move = "Rock Throw" Then
            moveId = "88"
        End If
        If move = "Earthquake" Then
            moveId = "89"
        End If
        If move = "Fissure" Then
            moveId = "90"
        End If
        If move = "Dig" Then
            moveId = "91"
        End If
        ' "Toxic" gives 92. "Toxic Spikes" fails this test and is matched only by its own block,
        ' which assigns 390.
        If move = "Toxic" Then
            moveId = "92"
        End If
        If move = "Confusion" Then
            moveId = "93"
        End If
        ' "Psychic" and "Psych Up" (244) share a prefix but are separate keys under whole-string
        ' matching.
        If move = "Psychic" Then
            moveId = "94"
        End If
        If move = "Hypnosis" Then
            moveId = "95"
        End If
        If move = "Meditate" Then
            moveId = "96"
        End If
        If move = "Agility" Then
            moveId = "97"
        End If
        If move = "Quick Attack" Then
            moveId = "98"
        End If
        ' "Rage" gives 99. "Rage Powder" fails here and is matched later with 476.
        If move = "Rage" Then
            moveId = "99"
        End If
        If move = "Teleport" Then
            ' "100" is the first three-digit literal. It converts to the UShort 100 exactly as the
            ' shorter literals convert to their values.
            moveId = "100"
        End If
        If move = "Night Shade" Then
            moveId = "101"
        End If
        If move = "Mimic" Then
            moveId = "102"
        End If
        If move = "Screech" Then
            moveId = "103"
        End If
        If move = "Double Team" Then
            moveId = "104"
        End If
        If move = "Recover" Then
            moveId = "105"
        End If
        If move = "Harden" Then
            moveId = "106"
        End If
        If move = "Minimize" Then
            moveId = "107"
        End If
        If move = "SmokeScreen" Then
            moveId = "108"
        End If
        If move = "Confuse Ray" Then
            moveId = "109"
        End If
        If move = "Withdraw" Then
            moveId = "110"
        End If
        If move = "Defense Curl" Then
            moveId = "111"
        End If
        If move = "Barrier" Then
            moveId = "112"
        End If
        If move = "Light Screen" Then
            moveId = "113"
        End If
        If move = "Haze" Then
            moveId = "114"
        End If
        ' "Reflect" gives 115. "Reflect Type" is matched separately and gives 513.
        If move = "Reflect" Then
            moveId = "115"
        End If
        If move = "Focus Energy" Then
            moveId = "116"
        End If
        If move = "Bide" Then
            moveId = "117"
        End If
        If move = "Metronome" Then
            moveId = "118"
        End If
        If move = "Mirror Move" Then
            moveId = "119"
        End If
        ' "Selfdestruct" must be written as one word with a lowercase d. "Self-Destruct" differs
        ' by a hyphen and returns 0 under any Option Compare setting.
        If move = "Selfdestruct" Then
            moveId = "120"
        End If
        If move = "Egg Bomb" Then
            moveId = "121"
        End If
        If move = "Lick" Then
            moveId = "122"
        End If
        If move = "Smog" Then
            moveId = "123"
        End If
        ' "Sludge" gives 124. "Sludge Bomb" and "Sludge Wave" fail this test and are matched later
        ' with 188 and 482.
        If move = "Sludge" Then
            moveId = "124"
        End If
        If move = "Bone Club" Then
            moveId = "125"
        End If
        If move = "Fire Blast" Then
            moveId = "126"
        End If
        If move = "Waterfall" Then
            moveId = "127"
        End If
        If move = "Clamp" Then
            moveId = "128"
        End If
        If move = "Swift" Then
            moveId = "129"
        End If
        If move = "Skull Bash" Then
            moveId = "130"
        End If
        If move = "Spike Cannon" Then
            moveId = "131"
        End If
        If move = "Constrict" Then
            moveId = "132"
        End If
        If move = "Amnesia" Then
            moveId = "133"
        End If
        If move = "Kinesis" Then
            moveId = "134"
        End If
        ' "Softboiled" must match movefromid's one-word spelling for code 135. Any spaced or
        ' hyphenated variant returns 0.
        If move = "Softboiled" Then
            moveId = "135"
        End If
        ' "Hi Jump Kick" is matched only with "Hi". idmove("High Jump Kick") fails here and
        ' everywhere else, returning 0.
        If move = "Hi Jump Kick" Then
            moveId = "136"
        End If
        If move = "Glare" Then
            moveId = "137"
        End If
        If move = "Dream Eater" Then
            moveId = "138"
        End If
        If move = "Poison Gas" Then
            moveId = "139"
        End If
        If move = "Barrage" Then
            moveId = "140"
        End If
        If move = "Leech Life" Then
            moveId = "141"
        End If
        If move = "Lovely Kiss" Then
            moveId = "142"
        End If
        If move = "Sky Attack" Then
            moveId = "143"
        End If
        If move = "Transform" Then
            moveId = "144"
        End If
        ' "Bubble" gives 145. The joined "BubbleBeam" was handled earlier at 61, and neither
        ' string equals the other.
        If move = "Bubble" Then
            moveId = "145"
        End If
        If move = "Dizzy Punch" Then
            moveId = "146"
        End If
        If move = "Spore" Then
            moveId = "147"
        End If
        ' "Flash" gives 148. "Flash Cannon" fails here and gives 430 through its own block.
        If move = "Flash" Then
            moveId = "148"
        End If
        If move = "Psywave" Then
            moveId = "149"
        End If
        If move = "Splash" Then
            moveId = "150"
        End If
        If move = "Acid Armor" Then
            moveId = "151"
        End If
        If move = "Crabhammer" Then
            moveId = "152"
        End If
        If move = "Explosion" Then
            moveId = "153"
        End If
        If move = "Fury Swipes" Then
            moveId = "154"
        End If
        If move = "Bonemerang" Then
            moveId = "155"
        End If
        If move = "Rest" Then
            moveId = "156"
        End If
        If move = "Rock Slide" Then
            moveId = "157"
        End If
        If move = "Hyper Fang" Then
            moveId = "158"
        End If
        If move = "Sharpen" Then
            moveId = "159"
        End If
        ' "Conversion" is matched only as the whole string. "Conversion 2" has its own block and
        ' code 176.
        If move = "Conversion" Then
            moveId = "160"
        End If
        If move = "Tri Attack" Then
            moveId = "161"
        End If
        If move = "Super Fang" Then
            moveId = "162"
        End If
        If move = "Slash" Then
            moveId = "163"
        End If
        If move = "Substitute" Then
            moveId = "164"
        End If
        ' "Struggle" is code 165. "Struggle Bug" is a separate key further down with code 522.
        If move = "Struggle" Then
            moveId = "165"
        End If
        If move = "Sketch" Then
            moveId = "166"
        End If
        If move = "Triple Kick" Then
            moveId = "167"
        End If
        If move = "Thief" Then
            moveId = "168"
        End If
        If move = "Spider Web" Then
            moveId = "169"
        End If
        If move = "Mind Reader" Then
            moveId = "170"
        End If
        If move = "Nightmare" Then
            moveId = "171"
        End If
        If move = "Flame Wheel" Then
            moveId = "172"
        End If
        If move = "Snore" Then
            moveId = "173"
        End If
        If move = "Curse" Then
            moveId = "174"
        End If
        If move = "Flail" Then
            moveId = "175"
        End If
        ' The key contains a space and the digit 2. "Conversion2" without the space matches
        ' neither this block nor "Conversion" (160) and returns 0.
        If move = "Conversion 2" Then
            moveId = "176"
        End If
        If move = "Aeroblast" Then
            moveId = "177"
        End If
        If move = "Cotton Spore" Then
            moveId = "178"
        End If
        If move = "Reversal" Then
            moveId = "179"
        End If
        If move = "Spite" Then
            moveId = "180"
        End If
        If move = "Powder Snow" Then
            moveId = "181"
        End If
        If move = "Protect" Then
            moveId = "182"
        End If
        If move = "Mach Punch" Then
            moveId = "183"
        End If
        If move = "Scary Face" Then
            moveId = "184"
        End If
        ' "Faint Attack" is matched with an a. "Feint Attack" fails here and also fails "Feint"
        ' (364), because "Feint" alone is a different whole string, so it returns 0.
        If move = "Faint Attack" Then
            moveId = "185"
        End If
        If move = "Sweet Kiss" Then
            moveId = "186"
        End If
        If move = "Belly Drum" Then
            moveId = "187"
        End If
        If move = "Sludge Bomb" Then
            moveId = "188"
        End If
        ' "Mud-Slap" requires the hyphen. "Mud Slap" with a space returns 0, while "Mud Sport",
        ' "Mud Shot" and "Mud Bomb" have their own spaced keys.
        If move = "Mud-Slap" Then
            moveId = "189"
        End If
        If move = "Octazooka" Then
            moveId = "190"
        End If
        ' "Spikes" gives 191. "Toxic Spikes" (390) and "Spike Cannon" (131) are unequal strings
        ' and are matched only by their own blocks.
        If move = "Spikes" Then
            moveId = "191"
        End If
        If move = "Zap Cannon" Then
            moveId = "192"
        End If
        If move = "Foresight" Then
            moveId = "193"
        End If
        If move = "Destiny Bond" Then
            moveId = "194"
        End If
        If move = "Perish Song" Then
            moveId = "195"
        End If
        If move = "Icy Wind" Then
            moveId = "196"
        End If
        If move = "Detect" Then
            moveId = "197"
        End If
        If move = "Bone Rush" Then
            moveId = "198"
        End If
        If move = "Lock-On" Then
            moveId = "199"
        End If
        If move = "Outrage" Then
            moveId = "200"
        End If
        If move = "Sandstorm" Then
            moveId = "201"
        End If
        If move = "Giga Drain" Then
            moveId = "202"
        End If
        If move = "Endure" Then
            moveId = "203"
        End If
        If move = "Charm" Then
            moveId = "204"
        End If
        If move = "Rollout" Then
            moveId = "205"
        End If
        If move = "False Swipe" Then
            moveId = "206"
        End If
        If move = "Swagger" Then
            moveId = "207"
        End If
        If move = "Milk Drink" Then
            moveId = "208"
        End If
        If move = "Spark" Then
            moveId = "209"
        End If
        If move = "Fury Cutter" Then
            moveId = "210"
        End If
        If move = "Steel Wing" Then
            moveId = "211"
        End If
        If move = "Mean Look" Then
            moveId = "212"
        End If
        If move = "Attract" Then
            moveId = "213"
        End If
        If move = "Sleep Talk" Then
            moveId = "214"
        End If
        If move = "Heal Bell" Then
            moveId = "215"
        End If
        If move = "Return" Then
            moveId = "216"
        End If
        If move = "Present" Then
            moveId = "217"
        End If
        If move = "Frustration" Then
            moveId = "218"
        End If
        If move = "Safeguard" Then
            moveId = "219"
        End If
        If move = "Pain Split" Then
            moveId = "220"
        End If
        If move = "Sacred Fire" Then
            moveId = "221"
        End If
        If move = "Magnitude" Then
            moveId = "222"
        End If
        ' "DynamicPunch" must be joined to reach 223. A spaced version passes through every block
        ' and returns 0.
        If move = "DynamicPunch" Then
            moveId = "223"
        End If
        If move = "Megahorn" Then
            moveId = "224"
        End If
        ' "DragonBreath" is joined, while the other Dragon names are spaced. Copying the spaced
        ' pattern here would make code 225 save as 0.
        If move = "DragonBreath" Then
            moveId = "225"
        End If
        If move = "Baton Pass" Then
            moveId = "226"
        End If
        If move = "Encore" Then
            moveId = "227"
        End If
        If move = "Pursuit" Then
            moveId = "228"
        End If
        If move = "Rapid Spin" Then
            moveId = "229"
        End If
        If move = "Sweet Scent" Then
            moveId = "230"
        End If
        If move = "Iron Tail" Then
            moveId = "231"
        End If
        If move = "Metal Claw" Then
            moveId = "232"
        End If
        If move = "Vital Throw" Then
            moveId = "233"
        End If
        If move = "Morning Sun" Then
            moveId = "234"
        End If
        If move = "Synthesis" Then
            moveId = "235"
        End If
        If move = "Moonlight" Then
            moveId = "236"
        End If
        If move = "Hidden Power" Then
            moveId = "237"
        End If
        If move = "Cross Chop" Then
            moveId = "238"
        End If
        If move = "Twister" Then
            moveId = "239"
        End If
        If move = "Rain Dance" Then
            moveId = "240"
        End If
        If move = "Sunny Day" Then
            moveId = "241"
        End If
        If move = "Crunch" Then
            moveId = "242"
        End If
        If move = "Mirror Coat" Then
            moveId = "243"
        End If
        If move = "Psych Up" Then
            moveId = "244"
        End If
        ' "ExtremeSpeed" must be joined to give 245. Its neighbour "AncientPower" (246) follows
        ' the same joined pattern.
        If move = "ExtremeSpeed" Then
            moveId = "245"
        End If
        If move = "AncientPower" Then
            moveId = "246"
        End If
        If move = "Shadow Ball" Then
            moveId = "247"
        End If
        If move = "Future Sight" Then
            moveId = "248"
        End If
        If move = "Rock Smash" Then
            moveId = "249"
        End If
        If move = "Whirlpool" Then
            moveId = "250"
        End If
        If move = "Beat Up" Then
            moveId = "251"
        End If
        If move = "Fake Out" Then
            moveId = "252"
        End If
        If move = "Uproar" Then
            moveId = "253"
        End If
        If move = "Stockpile" Then
            moveId = "254"
        End If
        ' 255 is the last code that fits in a single byte. Every code from here on relies on the
        ' UShort being 16 bits wide.
        If move = "Spit Up" Then
            moveId = "255"
        End If
        If move = "Swallow" Then
            moveId = "256"
        End If
        If move = "Heat Wave" Then
            moveId = "257"
        End If
        If move = "Hail" Then
            moveId = "258"
        End If
        If move = "Torment" Then
            moveId = "259"
        End If
        If move = "Flatter" Then
            moveId = "260"
        End If
        ' "Will-O-Wisp" must keep both hyphens and the capital O. Under Option Compare Binary, a
        ' lowercase o gives 0 rather than 261.
        If move = "Will-O-Wisp" Then
            moveId = "261"
        End If
        If move = "Memento" Then
            moveId = "262"
        End If
        If move = "Facade" Then
            moveId = "263"
        End If
        If move = "Focus Punch" Then
            moveId = "264"
        End If
        ' "SmellingSalt" must be joined to give 265. Text with a space passes through every block
        ' and returns the zero default.
        If move = "SmellingSalt" Then
            moveId = "265"
        End If
        If move = "Follow Me" Then
            moveId = "266"
        End If
        If move = "Nature Power" Then
            moveId = "267"
        End If
        ' "Charge" gives 268. "Charge Beam" fails this test and gives 451 through its own block.
        If move = "Charge" Then
            moveId = "268"
        End If
        If move = "Taunt" Then
            moveId = "269"
        End If
        If move = "Helping Hand" Then
            moveId = "270"
        End If
        ' "Trick" gives 271. "Trick Room" fails here and gives 433 later.
        If move = "Trick" Then
            moveId = "271"
        End If
        If move = "Role Play" Then
            moveId = "272"
        End If
        If move = "Wish" Then
            moveId = "273"
        End If
        If move = "Assist" Then
            moveId = "274"
        End If
        If move = "Ingrain" Then
            moveId = "275"
        End If
        If move = "Superpower" Then
            moveId = "276"
        End If
        If move = "Magic Coat" Then
            moveId = "277"
        End If
        If move = "Recycle" Then
            moveId = "278"
        End If
        If move = "Revenge" Then
            moveId = "279"
        End If
        If move = "Brick Break" Then
            moveId = "280"
        End If
        If move = "Yawn" Then
            moveId = "281"
        End If
        If move = "Knock Off" Then
            moveId = "282"
        End If
        If move = "Endeavor" Then
            moveId = "283"
        End If
        If move = "Eruption" Then
            moveId = "284"
        End If
        If move = "Skill Swap" Then
            moveId = "285"
        End If
        If move = "Imprison" Then
            moveId = "286"
        End If
        If move = "Refresh" Then
            moveId = "287"
        End If
        If move = "Grudge" Then
            moveId = "288"
        End If
        If move = "Snatch" Then
            moveId = "289"
        End If
        If move = "Secret Power" Then
            moveId = "290"
        End If
        If move = "Dive" Then
            moveId = "291"
        End If
        If move = "Arm Thrust" Then
            moveId = "292"
        End If
        If move = "Camouflage" Then
            moveId = "293"
        End If
        If move = "Tail Glow" Then
            moveId = "294"
        End If
        If move = "Luster Purge" Then
            moveId = "295"
        End If
        If move = "Mist Ball" Then
            moveId = "296"
        End If
        ' "FeatherDance" is joined, while "Teeter Dance" in the next block is spaced. Each must
        ' match movefromid's text for 297 and 298.
        If move = "FeatherDance" Then
            moveId = "297"
        End If
        If move = "Teeter Dance" Then
            moveId = "298"
        End If
        If move = "Blaze Kick" Then
            moveId = "299"
        End If
        If move = "Mud Sport" Then
            moveId = "300"
        End If
        If move = "Ice Ball" Then
            moveId = "301"
        End If
        If move = "Needle Arm" Then
            moveId = "302"
        End If
        If move = "Slack Off" Then
            moveId = "303"
        End If
        If move = "Hyper Voice" Then
            moveId = "304"
        End If
        If move = "Poison Fang" Then
            moveId = "305"
        End If
        If move = "Crush Claw" Then
            moveId = "306"
        End If
        If move = "Blast Burn" Then
            moveId = "307"
        End If
        If move = "Hydro Cannon" Then
            moveId = "308"
        End If
        If move = "Meteor Mash" Then
            moveId = "309"
        End If
        If move = "Astonish" Then
            moveId = "310"
        End If
        If move = "Weather Ball" Then
            moveId = "311"
        End If
        If move = "Aromatherapy" Then
            moveId = "312"
        End If
        If move = "Fake Tears" Then
            moveId = "313"
        End If
        If move = "Air Cutter" Then
            moveId = "314"
        End If
        If move = "Overheat" Then
            moveId = "315"
        End If
        If move = "Odor Sleuth" Then
            moveId = "316"
        End If
        If move = "Rock Tomb" Then
            moveId = "317"
        End If
        If move = "Silver Wind" Then
            moveId = "318"
        End If
        If move = "Metal Sound" Then
            moveId = "319"
        End If
        ' "GrassWhistle" must be joined to give 320. "Grass Knot" and "Grass Pledge" are spaced
        ' and matched by their own blocks.
        If move = "GrassWhistle" Then
            moveId = "320"
        End If
        If move = "Tickle" Then
            moveId = "321"
        End If
        If move = "Cosmic Power" Then
            moveId = "322"
        End If
        If move = "Water Spout" Then
            moveId = "323"
        End If
        If move = "Signal Beam" Then
            moveId = "324"
        End If
        If move = "Shadow Punch" Then
            moveId = "325"
        End If
        If move = "Extrasensory" Then
            moveId = "326"
        End If
        If move = "Sky Uppercut" Then
            moveId = "327"
        End If
        If move = "Sand Tomb" Then
            moveId = "328"
        End If
        If move = "Sheer Cold" Then
            moveId = "329"
        End If
        If move = "Muddy Water" Then
            moveId = "330"
        End If
        If move = "Bullet Seed" Then
            moveId = "331"
        End If
        If move = "Aerial Ace" Then
            moveId = "332"
        End If
        If move = "Icicle Spear" Then
            moveId = "333"
        End If
        If move = "Iron Defense" Then
            moveId = "334"
        End If
        If move = "Block" Then
            moveId = "335"
        End If
        If move = "Howl" Then
            moveId = "336"
        End If
        If move = "Dragon Claw" Then
            moveId = "337"
        End If
        If move = "Frenzy Plant" Then
            moveId = "338"
        End If
        If move = "Bulk Up" Then
            moveId = "339"
        End If
        If move = "Bounce" Then
            moveId = "340"
        End If
        If move = "Mud Shot" Then
            moveId = "341"
        End If
        If move = "Poison Tail" Then
            moveId = "342"
        End If
        If move = "Covet" Then
            moveId = "343"
        End If
        If move = "Volt Tackle" Then
            moveId = "344"
        End If
        If move = "Magical Leaf" Then
            moveId = "345"
        End If
        If move = "Water Sport" Then
            moveId = "346"
        End If
        If move = "Calm Mind" Then
            moveId = "347"
        End If
        If move = "Leaf Blade" Then
            moveId = "348"
        End If
        If move = "Dragon Dance" Then
            moveId = "349"
        End If
        If move = "Rock Blast" Then
            moveId = "350"
        End If
        If move = "Shock Wave" Then
            moveId = "351"
        End If
        If move = "Water Pulse" Then
            moveId = "352"
        End If
        If move = "Doom Desire" Then
            moveId = "353"
        End If
        If move = "Psycho Boost" Then
            moveId = "354"
        End If
        If move = "Roost" Then
            moveId = "355"
        End If
        If move = "Gravity" Then
            moveId = "356"
        End If
        If move = "Miracle Eye" Then
            moveId = "357"
        End If
        ' "Wake-Up Slap" must keep both the hyphen and the space to give 358. Changing either
        ' character breaks the match.
        If move = "Wake-Up Slap" Then
            moveId = "358"
        End If
        If move = "Hammer Arm" Then
            moveId = "359"
        End If
        If move = "Gyro Ball" Then
            moveId = "360"
        End If
        If move = "Healing Wish" Then
            moveId = "361"
        End If
        If move = "Brine" Then
            moveId = "362"
        End If
        If move = "Natural Gift" Then
            moveId = "363"
        End If
        If move = "Feint" Then
            moveId = "364"
        End If
        If move = "Pluck" Then
            moveId = "365"
        End If
        If move = "Tailwind" Then
            moveId = "366"
        End If
        If move = "Acupressure" Then
            moveId = "367"
        End If
        If move = "Metal Burst" Then
            moveId = "368"
        End If
        ' "U-turn" keeps a lowercase t. Under Option Compare Binary, idmove("U-Turn") returns 0,
        ' and under Option Compare Text it returns 369.
        If move = "U-turn" Then
            moveId = "369"
        End If
        If move = "Close Combat" Then
            moveId = "370"
        End If
        If move = "Payback" Then
            moveId = "371"
        End If
        If move = "Assurance" Then
            moveId = "372"
        End If
        If move = "Embargo" Then
            moveId = "373"
        End If
        If move = "Fling" Then
            moveId = "374"
        End If
        If move = "Psycho Shift" Then
            moveId = "375"
        End If
        If move = "Trump Card" Then
            moveId = "376"
        End If
        If move = "Heal Block" Then
            moveId = "377"
        End If
        If move = "Wring Out" Then
            moveId = "378"
        End If
        If move = "Power Trick" Then
            moveId = "379"
        End If
        If move = "Gastro Acid" Then
            moveId = "380"
        End If
        If move = "Lucky Chant" Then
            moveId = "381"
        End If
        If move = "Me First" Then
            moveId = "382"
        End If
        If move = "Copycat" Then
            moveId = "383"
        End If
        ' "Power Swap" (384), "Guard Swap" (385), "Guard Split" (470) and "Power Split" (471) are
        ' four distinct keys. Each lands only on its own code.
        If move = "Power Swap" Then
            moveId = "384"
        End If
        If move = "Guard Swap" Then
            moveId = "385"
        End If
        If move = "Punishment" Then
            moveId = "386"
        End If
        If move = "Last Resort" Then
            moveId = "387"
        End If
        If move = "Worry Seed" Then
            moveId = "388"
        End If
        If move = "Sucker Punch" Then
            moveId = "389"
        End If
        If move = "Toxic Spikes" Then
            moveId = "390"
        End If
        If move = "Heart Swap" Then
            moveId = "391"
        End If
        If move = "Aqua Ring" Then
            moveId = "392"
        End If
        If move = "Magnet Rise" Then
            moveId = "393"
        End If
        If move = "Flare Blitz" Then
            moveId = "394"
        End If
        If move = "Force Palm" Then
            moveId = "395"
        End If
        If move = "Aura Sphere" Then
            moveId = "396"
        End If
        If move = "Rock Polish" Then
            moveId = "397"
        End If
        If move = "Poison Jab" Then
            moveId = "398"
        End If
        If move = "Dark Pulse" Then
            moveId = "399"
        End If
        If move = "Night Slash" Then
            moveId = "400"
        End If
        If move = "Aqua Tail" Then
            moveId = "401"
        End If
        If move = "Seed Bomb" Then
            moveId = "402"
        End If
        If move = "Air Slash" Then
            moveId = "403"
        End If
        ' "X-Scissor" needs the hyphen and the capital X to reach 404. Other forms fall through to
        ' the zero default.
        If move = "X-Scissor" Then
            moveId = "404"
        End If
        If move = "Bug Buzz" Then
            moveId = "405"
        End If
        If move = "Dragon Pulse" Then
            moveId = "406"
        End If
        If move = "Dragon Rush" Then
            moveId = "407"
        End If
        If move = "Power Gem" Then
            moveId = "408"
        End If
        If move = "Drain Punch" Then
            moveId = "409"
        End If
        If move = "Vacuum Wave" Then
            moveId = "410"
        End If
        If move = "Focus Blast" Then
            moveId = "411"
        End If
        If move = "Energy Ball" Then
            moveId = "412"
        End If
        If move = "Brave Bird" Then
            moveId = "413"
        End If
        If move = "Earth Power" Then
            moveId = "414"
        End If
        If move = "Switcheroo" Then
            moveId = "415"
        End If
        If move = "Giga Impact" Then
            moveId = "416"
        End If
        If move = "Nasty Plot" Then
            moveId = "417"
        End If
        If move = "Bullet Punch" Then
            moveId = "418"
        End If
        If move = "Avalanche" Then
            moveId = "419"
        End If
        If move = "Ice Shard" Then
            moveId = "420"
        End If
        If move = "Shadow Claw" Then
            moveId = "421"
        End If
        ' "Thunder Fang" is spaced, while "ThunderPunch" (9) and "ThunderShock" (84) are joined.
        ' Each is an independent key.
        If move = "Thunder Fang" Then
            moveId = "422"
        End If
        If move = "Ice Fang" Then
            moveId = "423"
        End If
        If move = "Fire Fang" Then
            moveId = "424"
        End If
        If move = "Shadow Sneak" Then
            moveId = "425"
        End If
        If move = "Mud Bomb" Then
            moveId = "426"
        End If
        If move = "Psycho Cut" Then
            moveId = "427"
        End If
        If move = "Zen Headbutt" Then
            moveId = "428"
        End If
        If move = "Mirror Shot" Then
            moveId = "429"
        End If
        If move = "Flash Cannon" Then
            moveId = "430"
        End If
        If move = "Rock Climb" Then
            moveId = "431"
        End If
        If move = "Defog" Then
            moveId = "432"
        End If
        If move = "Trick Room" Then
            moveId = "433"
        End If
        If move = "Draco Meteor" Then
            moveId = "434"
        End If
        If move = "Discharge" Then
            moveId = "435"
        End If
        If move = "Lava Plume" Then
            moveId = "436"
        End If
        If move = "Leaf Storm" Then
            moveId = "437"
        End If
        If move = "Power Whip" Then
            moveId = "438"
        End If
        If move = "Rock Wrecker" Then
            moveId = "439"
        End If
        If move = "Cross Poison" Then
            moveId = "440"
        End If
        If move = "Gunk Shot" Then
            moveId = "441"
        End If
        If move = "Iron Head" Then
            moveId = "442"
        End If
        If move = "Magnet Bomb" Then
            moveId = "443"
        End If
        If move = "Stone Edge" Then
            moveId = "444"
        End If
        If move = "Captivate" Then
            moveId = "445"
        End If
        If move = "Stealth Rock" Then
            moveId = "446"
        End If
        If move = "Grass Knot" Then
            moveId = "447"
        End If
        If move = "Chatter" Then
            moveId = "448"
        End If
        ' "Judgment" is matched without an e. "Judgement" fails this test and every other one,
        ' returning 0.
        If move = "Judgment" Then
            moveId = "449"
        End If
        If move = "Bug Bite" Then
            moveId = "450"
        End If
        If move = "Charge Beam" Then
            moveId = "451"
        End If
        If move = "Wood Hammer" Then
            moveId = "452"
        End If
        If move = "Aqua Jet" Then
            moveId = "453"
        End If
        If move = "Attack Order" Then
            moveId = "454"
        End If
        If move = "Defend Order" Then
            moveId = "455"
        End If
        If move = "Heal Order" Then
            moveId = "456"
        End If
        If move = "Head Smash" Then
            moveId = "457"
        End If
        If move = "Double Hit" Then
            moveId = "458"
        End If
        ' "Roar of Time" keeps a lowercase "of". Under Option Compare Binary, "Roar Of Time"
        ' returns 0.
        If move = "Roar of Time" Then
            moveId = "459"
        End If
        ' "Spacial Rend" is matched with a c. "Spatial Rend" differs by one letter and returns 0.
        If move = "Spacial Rend" Then
            moveId = "460"
        End If
        If move = "Lunar Dance" Then
            moveId = "461"
        End If
        If move = "Crush Grip" Then
            moveId = "462"
        End If
        If move = "Magma Storm" Then
            moveId = "463"
        End If
        If move = "Dark Void" Then
            moveId = "464"
        End If
        If move = "Seed Flare" Then
            moveId = "465"
        End If
        If move = "Ominous Wind" Then
            moveId = "466"
        End If
        If move = "Shadow Force" Then
            moveId = "467"
        End If
        If move = "Hone Claws" Then
            moveId = "468"
        End If
        If move = "Wide Guard" Then
            moveId = "469"
        End If
        If move = "Guard Split" Then
            moveId = "470"
        End If
        If move = "Power Split" Then
            moveId = "471"
        End If
        If move = "Wonder Room" Then
            moveId = "472"
        End If
        If move = "Psyshock" Then
            moveId = "473"
        End If
        If move = "Venoshock" Then
            moveId = "474"
        End If
        If move = "Autotomize" Then
            moveId = "475"
        End If
        If move = "Rage Powder" Then
            moveId = "476"
        End If
        If move = "Telekinesis" Then
            moveId = "477"
        End If
        If move = "Magic Room" Then
            moveId = "478"
        End If
        If move = "Smack Down" Then
            moveId = "479"
        End If
        If move = "Storm Throw" Then
            moveId = "480"
        End If
        If move = "Flame Burst" Then
            moveId = "481"
        End If
        If move = "Sludge Wave" Then
            moveId = "482"
        End If
        If move = "Quiver Dance" Then
            moveId = "483"
        End If
        If move = "Heavy Slam" Then
            moveId = "484"
        End If
        If move = "Synchronoise" Then
            moveId = "485"
        End If
        If move = "Electro Ball" Then
            moveId = "486"
        End If
        If move = "Soak" Then
            moveId = "487"
        End If
        If move = "Flame Charge" Then
            moveId = "488"
        End If
        If move = "Coil" Then
            moveId = "489"
        End If
        If move = "Low Sweep" Then
            moveId = "490"
        End If
        If move = "Acid Spray" Then
            moveId = "491"
        End If
        If move = "Foul Play" Then
            moveId = "492"
        End If
        If move = "Simple Beam" Then
            moveId = "493"
        End If
        If move = "Entrainment" Then
            moveId = "494"
        End If
        If move = "After You" Then
            moveId = "495"
        End If
        If move = "Round" Then
            moveId = "496"
        End If
        If move = "Echoed Voice" Then
            moveId = "497"
        End If
        If move = "Chip Away" Then
            moveId = "498"
        End If
        If move = "Clear Smog" Then
            moveId = "499"
        End If
        If move = "Stored Power" Then
            moveId = "500"
        End If
        If move = "Quick Guard" Then
            moveId = "501"
        End If
        If move = "Ally Switch" Then
            moveId = "502"
        End If
        If move = "Scald" Then
            moveId = "503"
        End If
        If move = "Shell Smash" Then
            moveId = "504"
        End If
        If move = "Heal Pulse" Then
            moveId = "505"
        End If
        If move = "Hex" Then
            moveId = "506"
        End If
        If move = "Sky Drop" Then
            moveId = "507"
        End If
        If move = "Shift Gear" Then
            moveId = "508"
        End If
        If move = "Circle Throw" Then
            moveId = "509"
        End If
        If move = "Incinerate" Then
            moveId = "510"
        End If
        If move = "Quash" Then
            moveId = "511"
        End If
        ' "512" is the first literal above 511, so from here on a code needs ten bits. It still
        ' converts to the UShort without overflow, because the UShort range goes to 65535.
        If move = "Acrobatics" Then
            moveId = "512"
        End If
        If move = "Reflect Type" Then
            moveId = "513"
        End If
        If move = "Retaliate" Then
            moveId = "514"
        End If
        If move = "Final Gambit" Then
            moveId = "515"
        End If
        If move = "Bestow" Then
            moveId = "516"
        End If
        If move = "Inferno" Then
            moveId = "517"
        End If
        If move = "Water Pledge" Then
            moveId = "518"
        End If
        If move = "Fire Pledge" Then
            moveId = "519"
        End If
        If move = "Grass Pledge" Then
            moveId = "520"
        End If
        If move = "Volt Switch" Then
            moveId = "521"
        End If
        ' "Struggle Bug" gives 522. Plain "Struggle" is unequal to this string and was assigned
        ' 165 earlier, so neither name can take the other's code.
        If move = "Struggle Bug" Then
            moveId = "522"
        End If
        If move = "Bulldoze" Then
            moveId = "523"
        End If
        If move = "Frost Breath" Then
            moveId = "524"
        End If
        If move = "Dragon Tail" Then
            moveId = "525"
        End If
        If move = "Work Up" Then
            moveId = "526"
        End If
        If move = "Electroweb" Then
            moveId = "527"
        End If
        If move = "Wild Charge" Then
            moveId = "528"
        End If
        If move = "Drill Run" Then
            moveId = "529"
        End If
        If move = "Dual Chop" Then
            moveId = "530"
        End If
        If move = "Heart Stamp" Then
            moveId = "531"
        End If
        If move = "Horn Leech" Then
            moveId = "532"
        End If
        If move = "Sacred Sword" Then
            moveId = "533"
        End If
        If move = "Razor Shell" Then
            moveId = "534"
        End If
        If move = "Heat Crash" Then
            moveId = "535"
        End If
        If move = "Leaf Tornado" Then
            moveId = "536"
        End If
        If move = "Steamroller" Then
            moveId = "537"
        End If
        If move = "Cotton Guard" Then
            moveId = "538"
        End If
        If move = "Night Daze" Then
            moveId = "539"
        End If
        If move = "Psystrike" Then
            moveId = "540"
        End If
        If move = "Tail Slap" Then
            moveId = "541"
        End If
        If move = "Hurricane" Then
            moveId = "542"
        End If
        If move = "Head Charge" Then
            moveId = "543"
        End If
        If move = "Gear Grind" Then
            moveId = "544"
        End If
        If move = "Searing Shot" Then
            moveId = "545"
        End If
        If move = "Techno Blast" Then
            moveId = "546"
        End If
        If move = "Relic Song" Then
            moveId = "547"
        End If
        If move = "Secret Sword" Then
            moveId = "548"
        End If
        If move = "Glaciate" Then
            moveId = "549"
        End If
        ' A worked round trip near the top of the range: idmove("Bolt Strike") converts "550" to
        ' the UShort 550. movefromid then receives it as Integer 550 and stores "Bolt Strike"
        ' again.
        If move = "Bolt Strike" Then
            moveId = "550"
        End If
        If move = "Blue Flare" Then
            moveId = "551"
        End If
        If move = "Fiery Dance" Then
            moveId = "552"
        End If
        If move = "Freeze Shock" Then
            moveId = "553"
        End If
        If move = "Ice Burn" Then
            moveId = "554"
        End If
        If move = "Snarl" Then
            moveId = "555"
        End If
        If move = "Icicle Crash" Then
            moveId = "556"
        End If
        ' "V-Create" needs the hyphen and the capital V to give 557. "V Create" with a space
        ' passes through every block and returns 0.
        If move = "V-Create" Then
            moveId = "557"
        End If
        ' "Fusion Flare" gives 558 and "Fusion Bolt" below gives 559. The two share a first word
        ' but are unequal strings, so each maps only to its own code.
        If move = "Fusion Flare" Then
            moveId = "558"
        End If
        ' 559 is the last code this list knows. A name added to movefromid must also be added here with the
        ' same spelling, or saving it produces 0.
        If move = "Fusion Bolt" Then
            moveId = "559"
        End If
        ' While the two lists stay in step, idmove(movefromid(x)) gives back x for every x from 0 to
        ' 559.
        ' For an unknown code the chain does not give the code back: movefromid(600) gives "", and
        ' idmove("") gives 0, so an unrecognised code passed through both functions becomes an
        ' empty slot.
        Return moveId
    End Function

End Module
