''' <summary>
''' Holds the lookup that turns a move name into its number of uses. The only input is the name, and
''' the only output is a whole number.
''' </summary>
Module Moves
    ''' <summary>
    ''' No As clause is given, so the function returns Object: callers receive the Integer N boxed,
    ''' not a typed Integer. Names are matched by exact equality, so "Thunder" never matches
    ''' "Thunderbolt" and there is no prefix or partial matching. Under the default Option Compare
    ''' Binary, matching is case-sensitive: "pound" or "POUND" returns 0, as does a name with extra
    ''' spaces around it.
    ''' </summary>
    Function movepp(ByVal move As String)
        ' N stays an Integer even though most branches assign text. Each string is converted to a
        ' number on assignment, so the function always returns a whole number and never text.
        Dim N As Integer
        ' Starting at 0 is what makes every unmatched name, including an empty string, return 0.
        ' If move is Nothing, the string comparisons treat it like an empty string, so it also
        ' falls through to 0 without raising an error.
        N = 0
        ' "None" gives 0, the same result as an unknown name. A caller cannot tell an empty slot
        ' from a misspelled or unlisted move by the returned value alone.
        If move = "None" Then
            ' This branch writes the same 0 that N already holds, so "None" would return 0 even
            ' without it. No later entry tests for "None", so nothing can replace this value
            ' before the return. Changing the 0 written here is the only place where the result
            ' for "None" could be made to differ from an unknown name.
            N = 0
        End If
        ' Each If below runs on its own; they are not chained with ElseIf. Every call therefore
        ' tests the name against the whole list, even after a match. If a name were ever listed
        ' twice, the later assignment would overwrite the earlier one and win.
        If move = "Pound" Then
            ' The leading space does not affect the result. Converting " 35" to Integer ignores
            ' surrounding white space, so N becomes 35, exactly as if "35" or 35 had been written.
            N = " 35"
        End If
        If move = "Karate Chop" Then
            ' Trace for "Karate Chop": N starts at 0, and the "None" and "Pound" tests fail. This
            ' test succeeds, so N becomes 25. Every remaining If is still evaluated, but none of
            ' them matches "Karate Chop", so 25 reaches the return unchanged. The same path holds
            ' for any single listed name: exactly one branch assigns, and all the others are
            ' skipped.
            N = " 25"
        End If
        ' Spellings must match the list character for character, including missing spaces.
        ' "DoubleSlap" matches, but "Double Slap" returns 0. The same holds for other run-together
        ' names such as "ThunderPunch", "ViceGrip", "SolarBeam" and "ExtremeSpeed".
        If move = "DoubleSlap" Then
            ' The text is converted to an Integer at run time, each time this branch runs. Both
            ' this implicit String-to-Integer assignment and the function's missing As clause
            ' compile only under Option Strict Off. Value text that is not a number, such as a
            ' typo with a letter in it, would still compile. It would throw an
            ' InvalidCastException only when a caller passes this exact name.
            N = " 10"
        End If
        ' The value 10 is shared by many entries, such as "Razor Wind", "Jump Kick" and "Thrash".
        ' Values are not unique, so code that holds only the returned number cannot tell which
        ' name produced it.
        If move = "Comet Punch" Then
            N = " 15"
        End If
        ' Trace: "Comet Punch" yields 15, but "comet punch" yields 0, because only the first
        ' letters' case differs and the comparison is binary. Names taken from free text must
        ' already carry this exact capitalization before the call.
        If move = "Mega Punch" Then
            ' "Mega Punch" gives 20, while "Mega Kick" further down gives 5. Names that share a
            ' word are separate keys with independent values, and nothing in the lookup groups or
            ' derives one from another.
            N = " 20"
        End If
        If move = "Pay Day" Then
            N = " 20"
        End If
        ' "Pay Day" also gives 20, the same as "Mega Punch" just above. Two adjacent entries with
        ' equal values are still two separate tests, so editing one leaves the other as it is.
        If move = "Fire Punch" Then
            ' "Fire Punch", "Ice Punch" and "ThunderPunch" all give 15, but only the first two
            ' have a space before "Punch". "Thunder Punch" with a space matches none of the three
            ' and returns 0. The names therefore cannot be built from a common pattern such as a
            ' prefix plus " Punch".
            N = " 15"
        End If
        If move = "Ice Punch" Then
            N = " 15"
        End If
        If move = "ThunderPunch" Then
            N = " 15"
        End If
        If move = "Scratch" Then
            N = " 35"
        End If
        If move = "ViceGrip" Then
            N = " 30"
        End If
        If move = "Guillotine" Then
            ' " 5" converts to 5. Apart from the two entries set to 1, 5 is the smallest value in
            ' the list. A matched name that returns less than 5 can therefore only be "Struggle"
            ' or "Sketch".
            N = " 5"
        End If
        If move = "Razor Wind" Then
            N = " 10"
        End If
        If move = "Swords Dance" Then
            N = " 30"
        End If
        ' Equality means "Cut" never matches longer names that contain it, such as "Fury Cutter"
        ' or "Air Cutter". Those two have their own entries and give 20 and 25, while "Cut" gives
        ' 30.
        If move = "Cut" Then
            N = " 30"
        End If
        If move = "Gust" Then
            N = " 35"
        End If
        If move = "Wing Attack" Then
            N = " 35"
        End If
        If move = "Whirlwind" Then
            N = " 20"
        End If
        ' "Fly" with a trailing space returns 0, and so does any other name with a trailing space,
        ' as can come from fixed-width text or an untrimmed input field. Any trimming has to
        ' happen before the call, because the argument is compared exactly as given.
        If move = "Fly" Then
            N = " 15"
        End If
        If move = "Bind" Then
            N = " 20"
        End If
        If move = "Slam" Then
            N = " 20"
        End If
        If move = "Vine Whip" Then
            N = " 15"
        End If
        If move = "Stomp" Then
            N = " 20"
        End If
        ' "Double Kick" gives 30, while "Triple Kick" near the end of the list gives 10. No entry
        ' is computed from another, so related-looking names must each be checked on their own
        ' line.
        If move = "Double Kick" Then
            N = " 30"
        End If
        If move = "Mega Kick" Then
            N = " 5"
        End If
        ' "Jump Kick" and "Hi Jump Kick" both give 10, but through separate entries, so changing
        ' one does not change the other. "High Jump Kick" matches neither and returns 0.
        If move = "Jump Kick" Then
            N = " 10"
        End If
        If move = "Rolling Kick" Then
            N = " 15"
        End If
        ' Hyphens are part of the name as well: "Sand-Attack" matches, while "Sand Attack" returns
        ' 0. The same applies to "Double-Edge", "Mud-Slap", "Lock-On", "Will-O-Wisp", "U-turn",
        ' "Wake-Up Slap", "X-Scissor" and "V-Create".
        If move = "Sand-Attack" Then
            N = " 15"
        End If
        If move = "Headbutt" Then
            N = " 15"
        End If
        If move = "Horn Attack" Then
            N = " 25"
        End If
        If move = "Fury Attack" Then
            N = " 20"
        End If
        If move = "Horn Drill" Then
            N = " 5"
        End If
        If move = "Tackle" Then
            N = " 30"
        End If
        If move = "Body Slam" Then
            N = " 15"
        End If
        If move = "Wrap" Then
            N = " 20"
        End If
        If move = "Take Down" Then
            N = " 20"
        End If
        If move = "Thrash" Then
            N = " 10"
        End If
        ' "Double-Edge" gives 15. "Double Edge" with a space returns 0, and so does "Double-edge"
        ' with a lower-case e, because both the hyphen and the capital letter must match.
        If move = "Double-Edge" Then
            N = " 15"
        End If
        If move = "Tail Whip" Then
            N = " 30"
        End If
        If move = "Poison Sting" Then
            N = " 35"
        End If
        If move = "Twineedle" Then
            N = " 20"
        End If
        If move = "Pin Missile" Then
            N = " 20"
        End If
        If move = "Leer" Then
            N = " 30"
        End If
        If move = "Bite" Then
            N = " 25"
        End If
        ' "Growl" gives 40, the highest value any entry sets. Other entries such as "Growth",
        ' "Screech", "Withdraw" and "Howl" also give 40, so the maximum is shared and does not
        ' identify a single name.
        If move = "Growl" Then
            N = " 40"
        End If
        If move = "Roar" Then
            N = " 20"
        End If
        If move = "Sing" Then
            N = " 15"
        End If
        If move = "Supersonic" Then
            N = " 20"
        End If
        ' "SonicBoom" is written as one word with an inner capital letter. "Sonic Boom" with a
        ' space returns 0, which again shows that the list's own spelling decides a match, not any
        ' general rule.
        If move = "SonicBoom" Then
            N = " 20"
        End If
        If move = "Disable" Then
            N = " 20"
        End If
        If move = "Acid" Then
            N = " 30"
        End If
        If move = "Ember" Then
            N = " 25"
        End If
        ' "Flamethrower" is a single lower-case word, and "Flame Thrower" returns 0. Its 15 also
        ' differs from "Flame Wheel" at 25 and "Flame Charge" at 20, so a shared prefix predicts
        ' neither spelling nor value.
        If move = "Flamethrower" Then
            N = " 15"
        End If
        If move = "Mist" Then
            N = " 30"
        End If
        If move = "Water Gun" Then
            N = " 25"
        End If
        If move = "Hydro Pump" Then
            ' "Hydro Pump" and "Hydro Cannon" both give 5. Equal values for similar names are
            ' coincidences of the list; each still needs its own exact string.
            N = " 5"
        End If
        If move = "Surf" Then
            N = " 15"
        End If
        If move = "Ice Beam" Then
            N = " 10"
        End If
        If move = "Blizzard" Then
            N = " 5"
        End If
        If move = "Psybeam" Then
            N = " 20"
        End If
        If move = "BubbleBeam" Then
            N = " 20"
        End If
        If move = "Aurora Beam" Then
            N = " 20"
        End If
        If move = "Hyper Beam" Then
            N = " 5"
        End If
        If move = "Peck" Then
            N = " 35"
        End If
        If move = "Drill Peck" Then
            N = " 20"
        End If
        If move = "Submission" Then
            N = " 25"
        End If
        If move = "Low Kick" Then
            N = " 20"
        End If
        If move = "Counter" Then
            N = " 20"
        End If
        If move = "Seismic Toss" Then
            N = " 20"
        End If
        If move = "Strength" Then
            N = " 15"
        End If
        If move = "Absorb" Then
            N = " 25"
        End If
        If move = "Mega Drain" Then
            N = " 15"
        End If
        If move = "Leech Seed" Then
            N = " 10"
        End If
        If move = "Growth" Then
            N = " 40"
        End If
        If move = "Razor Leaf" Then
            N = " 25"
        End If
        If move = "SolarBeam" Then
            N = " 10"
        End If
        ' "PoisonPowder" is run together, while "Poison Sting", "Poison Gas", "Poison Fang",
        ' "Poison Tail" and "Poison Jab" are spaced. A caller that adds or removes spaces one way
        ' before the call will miss some of these entries whichever way it chooses.
        If move = "PoisonPowder" Then
            N = " 35"
        End If
        If move = "Stun Spore" Then
            N = " 30"
        End If
        If move = "Sleep Powder" Then
            N = " 15"
        End If
        If move = "Petal Dance" Then
            N = " 10"
        End If
        If move = "String Shot" Then
            N = " 40"
        End If
        If move = "Dragon Rage" Then
            N = " 10"
        End If
        If move = "Fire Spin" Then
            N = " 15"
        End If
        If move = "ThunderShock" Then
            N = " 30"
        End If
        If move = "Thunderbolt" Then
            N = " 15"
        End If
        If move = "Thunder Wave" Then
            N = " 20"
        End If
        ' This entry needs only the exact text "Thunder"; it does not also catch "Thunderbolt",
        ' "Thunder Wave" or "ThunderShock". Each of those has its own entry with a different
        ' value.
        If move = "Thunder" Then
            N = " 10"
        End If
        If move = "Rock Throw" Then
            N = " 15"
        End If
        If move = "Earthquake" Then
            N = " 10"
        End If
        If move = "Fissure" Then
            N = " 5"
        End If
        If move = "Dig" Then
            N = " 10"
        End If
        If move = "Toxic" Then
            N = " 10"
        End If
        If move = "Confusion" Then
            N = " 25"
        End If
        ' "Psychic" gives 10. "Psycho Cut", "Psycho Boost" and "Psycho Shift" are different
        ' strings and give 20, 5 and 10. Because whole strings are compared, adding a new name
        ' that begins with "Psych" cannot change any existing result.
        If move = "Psychic" Then
            N = " 10"
        End If
        If move = "Hypnosis" Then
            N = " 20"
        End If
        If move = "Meditate" Then
            N = " 40"
        End If
        If move = "Agility" Then
            N = " 30"
        End If
        If move = "Quick Attack" Then
            N = " 30"
        End If
        ' "Rage" gives 20, and "Rage Powder" near the end also gives 20, but through its own
        ' entry. Removing this entry would make "Rage" return 0 and leave "Rage Powder" unchanged.
        If move = "Rage" Then
            N = " 20"
        End If
        If move = "Teleport" Then
            N = " 20"
        End If
        If move = "Night Shade" Then
            N = " 15"
        End If
        If move = "Mimic" Then
            N = " 10"
        End If
        If move = "Screech" Then
            N = " 40"
        End If
        If move = "Double Team" Then
            N = " 15"
        End If
        If move = "Recover" Then
            N = " 10"
        End If
        If move = "Harden" Then
            N = " 30"
        End If
        If move = "Minimize" Then
            N = " 20"
        End If
        If move = "SmokeScreen" Then
            N = " 20"
        End If
        If move = "Confuse Ray" Then
            N = " 10"
        End If
        If move = "Withdraw" Then
            N = " 40"
        End If
        If move = "Defense Curl" Then
            N = " 40"
        End If
        If move = "Barrier" Then
            N = " 30"
        End If
        If move = "Light Screen" Then
            N = " 30"
        End If
        If move = "Haze" Then
            N = " 30"
        End If
        If move = "Reflect" Then
            N = " 20"
        End If
        If move = "Focus Energy" Then
            N = " 30"
        End If
        If move = "Bide" Then
            N = " 10"
        End If
        If move = "Metronome" Then
            N = " 10"
        End If
        If move = "Mirror Move" Then
            N = " 20"
        End If
        ' "Selfdestruct" has a lower-case d. "SelfDestruct" and "Self-Destruct" both return 0,
        ' whereas "Explosion", a separately listed name, gives the same 5.
        If move = "Selfdestruct" Then
            N = " 5"
        End If
        If move = "Egg Bomb" Then
            N = " 10"
        End If
        If move = "Lick" Then
            N = " 30"
        End If
        If move = "Smog" Then
            N = " 20"
        End If
        If move = "Sludge" Then
            N = " 20"
        End If
        If move = "Bone Club" Then
            N = " 20"
        End If
        If move = "Fire Blast" Then
            N = " 5"
        End If
        If move = "Waterfall" Then
            N = " 15"
        End If
        If move = "Clamp" Then
            N = " 10"
        End If
        If move = "Swift" Then
            N = " 20"
        End If
        If move = "Skull Bash" Then
            N = " 15"
        End If
        If move = "Spike Cannon" Then
            N = " 15"
        End If
        If move = "Constrict" Then
            N = " 35"
        End If
        If move = "Amnesia" Then
            N = " 20"
        End If
        If move = "Kinesis" Then
            N = " 15"
        End If
        ' "Softboiled" is one word with a lower-case b. "Soft-Boiled" or "SoftBoiled" returns 0,
        ' while this exact text gives 10.
        If move = "Softboiled" Then
            N = " 10"
        End If
        If move = "Hi Jump Kick" Then
            N = " 10"
        End If
        If move = "Glare" Then
            N = " 30"
        End If
        If move = "Dream Eater" Then
            N = " 15"
        End If
        If move = "Poison Gas" Then
            N = " 40"
        End If
        If move = "Barrage" Then
            N = " 20"
        End If
        If move = "Leech Life" Then
            N = " 15"
        End If
        If move = "Lovely Kiss" Then
            N = " 10"
        End If
        If move = "Sky Attack" Then
            N = " 5"
        End If
        If move = "Transform" Then
            N = " 10"
        End If
        If move = "Bubble" Then
            N = " 30"
        End If
        If move = "Dizzy Punch" Then
            N = " 10"
        End If
        If move = "Spore" Then
            N = " 15"
        End If
        If move = "Flash" Then
            N = " 20"
        End If
        If move = "Psywave" Then
            N = " 15"
        End If
        If move = "Splash" Then
            N = " 40"
        End If
        If move = "Acid Armor" Then
            N = " 40"
        End If
        If move = "Crabhammer" Then
            N = " 10"
        End If
        If move = "Explosion" Then
            N = " 5"
        End If
        If move = "Fury Swipes" Then
            N = " 15"
        End If
        If move = "Bonemerang" Then
            N = " 10"
        End If
        If move = "Rest" Then
            N = " 10"
        End If
        If move = "Rock Slide" Then
            N = " 10"
        End If
        If move = "Hyper Fang" Then
            N = " 15"
        End If
        If move = "Sharpen" Then
            N = " 30"
        End If
        If move = "Conversion" Then
            N = " 30"
        End If
        If move = "Tri Attack" Then
            N = " 10"
        End If
        If move = "Super Fang" Then
            N = " 10"
        End If
        If move = "Slash" Then
            N = " 20"
        End If
        If move = "Substitute" Then
            N = " 10"
        End If
        ' "Struggle" and "Sketch" are the only entries set to 1. Every other listed name gets 5,
        ' 10, 15, 20, 25, 30, 35 or 40. Across the whole list, a matched name therefore yields a
        ' value from 1 to 40, and anything else yields 0.
        If move = "Struggle" Then
            N = " 1"
        End If
        If move = "Sketch" Then
            N = " 1"
        End If
        If move = "Triple Kick" Then
            N = " 10"
        End If
        If move = "Thief" Then
            N = " 10"
        End If
        If move = "Spider Web" Then
            N = " 10"
        End If
        If move = "Mind Reader" Then
            N = " 5"
        End If
        ' "Nightmare" is one word, while "Night Shade", "Night Slash" and "Night Daze" are spaced.
        ' All four are distinct keys; the first three give 15 and "Night Daze" gives 10.
        If move = "Nightmare" Then
            N = " 15"
        End If
        If move = "Flame Wheel" Then
            N = " 25"
        End If
        If move = "Snore" Then
            N = " 15"
        End If
        If move = "Curse" Then
            N = " 10"
        End If
        If move = "Flail" Then
            N = " 15"
        End If
        ' "Conversion 2" is a separate name from "Conversion". Both are matched exactly, and here
        ' both give 30.
        If move = "Conversion 2" Then
            N = " 30"
        End If
        If move = "Aeroblast" Then
            N = " 5"
        End If
        If move = "Cotton Spore" Then
            N = " 40"
        End If
        If move = "Reversal" Then
            N = " 15"
        End If
        If move = "Spite" Then
            N = " 10"
        End If
        If move = "Powder Snow" Then
            N = " 25"
        End If
        If move = "Protect" Then
            N = " 10"
        End If
        If move = "Mach Punch" Then
            N = " 30"
        End If
        If move = "Scary Face" Then
            N = " 10"
        End If
        ' "Faint Attack" matches only as written, with an a. "Feint Attack" returns 0, and "Feint"
        ' on its own is a separate entry worth 10.
        If move = "Faint Attack" Then
            N = " 20"
        End If
        If move = "Sweet Kiss" Then
            N = " 10"
        End If
        If move = "Belly Drum" Then
            N = " 10"
        End If
        If move = "Sludge Bomb" Then
            N = " 10"
        End If
        If move = "Mud-Slap" Then
            N = " 10"
        End If
        ' "Octazooka" gives 10. Any other spelling of this name matches nothing and falls through
        ' to the initial 0.
        If move = "Octazooka" Then
            N = " 10"
        End If
        If move = "Spikes" Then
            N = " 20"
        End If
        If move = "Zap Cannon" Then
            N = " 5"
        End If
        If move = "Foresight" Then
            N = " 40"
        End If
        If move = "Destiny Bond" Then
            N = " 5"
        End If
        If move = "Perish Song" Then
            N = " 5"
        End If
        If move = "Icy Wind" Then
            N = " 15"
        End If
        If move = "Detect" Then
            N = " 5"
        End If
        If move = "Bone Rush" Then
            N = " 10"
        End If
        If move = "Lock-On" Then
            N = " 5"
        End If
        If move = "Outrage" Then
            N = " 15"
        End If
        ' "Sandstorm" is one word, "Sand-Attack" is hyphenated and "Sand Tomb" is spaced. Names
        ' sharing a prefix use three spelling styles here, so none of them can be matched by a
        ' rule applied to the prefix.
        If move = "Sandstorm" Then
            N = " 10"
        End If
        If move = "Giga Drain" Then
            N = " 10"
        End If
        If move = "Endure" Then
            N = " 10"
        End If
        If move = "Charm" Then
            N = " 20"
        End If
        If move = "Rollout" Then
            N = " 20"
        End If
        If move = "False Swipe" Then
            N = " 40"
        End If
        If move = "Swagger" Then
            N = " 15"
        End If
        If move = "Milk Drink" Then
            N = " 10"
        End If
        If move = "Spark" Then
            N = " 20"
        End If
        If move = "Fury Cutter" Then
            N = " 20"
        End If
        If move = "Steel Wing" Then
            N = " 25"
        End If
        If move = "Mean Look" Then
            N = " 5"
        End If
        If move = "Attract" Then
            N = " 15"
        End If
        If move = "Sleep Talk" Then
            N = " 10"
        End If
        If move = "Heal Bell" Then
            N = " 5"
        End If
        ' "Return" and "Frustration" both give 20. As with every pair of equal values, the number
        ' alone cannot say which of the two names was passed.
        If move = "Return" Then
            N = " 20"
        End If
        If move = "Present" Then
            N = " 15"
        End If
        If move = "Frustration" Then
            N = " 20"
        End If
        If move = "Safeguard" Then
            N = " 25"
        End If
        If move = "Pain Split" Then
            N = " 20"
        End If
        If move = "Sacred Fire" Then
            N = " 5"
        End If
        If move = "Magnitude" Then
            N = " 30"
        End If
        ' "DynamicPunch" is run together and gives 5. "Dynamic Punch" returns 0, unlike "Mach
        ' Punch" and "Focus Punch", which are listed with a space.
        If move = "DynamicPunch" Then
            N = " 5"
        End If
        If move = "Megahorn" Then
            N = " 10"
        End If
        ' "DragonBreath" is run together, while "Dragon Rage", "Dragon Claw", "Dragon Dance",
        ' "Dragon Pulse", "Dragon Rush" and "Dragon Tail" are spaced. "Dragon Breath" therefore
        ' returns 0 even though its neighbours use spaces.
        If move = "DragonBreath" Then
            N = " 20"
        End If
        If move = "Baton Pass" Then
            N = " 40"
        End If
        If move = "Encore" Then
            N = " 5"
        End If
        If move = "Pursuit" Then
            N = " 20"
        End If
        If move = "Rapid Spin" Then
            N = " 40"
        End If
        If move = "Sweet Scent" Then
            N = " 20"
        End If
        If move = "Iron Tail" Then
            N = " 15"
        End If
        If move = "Metal Claw" Then
            N = " 35"
        End If
        If move = "Vital Throw" Then
            N = " 10"
        End If
        If move = "Morning Sun" Then
            N = " 5"
        End If
        If move = "Synthesis" Then
            N = " 5"
        End If
        If move = "Moonlight" Then
            N = " 5"
        End If
        If move = "Hidden Power" Then
            N = " 15"
        End If
        If move = "Cross Chop" Then
            N = " 5"
        End If
        If move = "Twister" Then
            N = " 20"
        End If
        If move = "Rain Dance" Then
            N = " 5"
        End If
        If move = "Sunny Day" Then
            N = " 5"
        End If
        If move = "Crunch" Then
            N = " 15"
        End If
        If move = "Mirror Coat" Then
            N = " 20"
        End If
        If move = "Psych Up" Then
            N = " 10"
        End If
        If move = "ExtremeSpeed" Then
            ' "ExtremeSpeed" here and "AncientPower" next both give 5 and both have run-together
            ' capitals. "Extreme Speed" and "Ancient Power" return 0.
            N = " 5"
        End If
        If move = "AncientPower" Then
            N = " 5"
        End If
        If move = "Shadow Ball" Then
            N = " 15"
        End If
        If move = "Future Sight" Then
            N = " 10"
        End If
        If move = "Rock Smash" Then
            N = " 15"
        End If
        If move = "Whirlpool" Then
            N = " 15"
        End If
        If move = "Beat Up" Then
            N = " 10"
        End If
        If move = "Fake Out" Then
            N = " 10"
        End If
        If move = "Uproar" Then
            N = " 10"
        End If
        If move = "Stockpile" Then
            N = " 20"
        End If
        If move = "Spit Up" Then
            N = " 10"
        End If
        If move = "Swallow" Then
            N = " 10"
        End If
        If move = "Heat Wave" Then
            N = " 10"
        End If
        If move = "Hail" Then
            N = " 10"
        End If
        If move = "Torment" Then
            N = " 15"
        End If
        If move = "Flatter" Then
            N = " 15"
        End If
        ' "Will-O-Wisp" needs both capital O letters and both hyphens. "Will-o-wisp" or "Will O
        ' Wisp" returns 0, while the exact form gives 15.
        If move = "Will-O-Wisp" Then
            N = " 15"
        End If
        If move = "Memento" Then
            N = " 10"
        End If
        If move = "Facade" Then
            N = " 20"
        End If
        If move = "Focus Punch" Then
            N = " 20"
        End If
        ' "SmellingSalt" is one word with an inner capital. "Smelling Salt" and "Smelling Salts"
        ' return 0, and the exact text gives 10.
        If move = "SmellingSalt" Then
            N = " 10"
        End If
        If move = "Follow Me" Then
            N = " 20"
        End If
        If move = "Nature Power" Then
            N = " 20"
        End If
        If move = "Charge" Then
            N = " 20"
        End If
        If move = "Taunt" Then
            N = " 20"
        End If
        If move = "Helping Hand" Then
            N = " 20"
        End If
        If move = "Trick" Then
            N = " 10"
        End If
        If move = "Role Play" Then
            N = " 10"
        End If
        If move = "Wish" Then
            N = " 10"
        End If
        If move = "Assist" Then
            N = " 20"
        End If
        If move = "Ingrain" Then
            N = " 20"
        End If
        If move = "Superpower" Then
            N = " 5"
        End If
        If move = "Magic Coat" Then
            N = " 15"
        End If
        If move = "Recycle" Then
            N = " 10"
        End If
        If move = "Revenge" Then
            N = " 10"
        End If
        If move = "Brick Break" Then
            N = " 15"
        End If
        If move = "Yawn" Then
            N = " 10"
        End If
        If move = "Knock Off" Then
            N = " 20"
        End If
        If move = "Endeavor" Then
            N = " 5"
        End If
        If move = "Eruption" Then
            N = " 5"
        End If
        If move = "Skill Swap" Then
            N = " 10"
        End If
        If move = "Imprison" Then
            N = " 10"
        End If
        If move = "Refresh" Then
            N = " 20"
        End If
        If move = "Grudge" Then
            N = " 5"
        End If
        If move = "Snatch" Then
            N = " 10"
        End If
        If move = "Secret Power" Then
            N = " 20"
        End If
        If move = "Dive" Then
            N = " 10"
        End If
        If move = "Arm Thrust" Then
            N = " 20"
        End If
        If move = "Camouflage" Then
            N = " 20"
        End If
        If move = "Tail Glow" Then
            N = " 20"
        End If
        If move = "Luster Purge" Then
            N = " 5"
        End If
        If move = "Mist Ball" Then
            N = " 5"
        End If
        ' "FeatherDance" is run together, while "Teeter Dance", the very next entry, is spaced.
        ' The two give 15 and 20, and a neighbouring entry is no guide to spelling.
        If move = "FeatherDance" Then
            N = " 15"
        End If
        If move = "Teeter Dance" Then
            N = " 20"
        End If
        If move = "Blaze Kick" Then
            N = " 10"
        End If
        If move = "Mud Sport" Then
            N = " 15"
        End If
        If move = "Ice Ball" Then
            N = " 20"
        End If
        If move = "Needle Arm" Then
            N = " 15"
        End If
        If move = "Slack Off" Then
            N = " 10"
        End If
        If move = "Hyper Voice" Then
            N = " 10"
        End If
        If move = "Poison Fang" Then
            N = " 15"
        End If
        If move = "Crush Claw" Then
            N = " 10"
        End If
        If move = "Blast Burn" Then
            N = " 5"
        End If
        If move = "Hydro Cannon" Then
            N = " 5"
        End If
        If move = "Meteor Mash" Then
            N = " 10"
        End If
        If move = "Astonish" Then
            N = " 15"
        End If
        If move = "Weather Ball" Then
            N = " 10"
        End If
        If move = "Aromatherapy" Then
            N = " 5"
        End If
        If move = "Fake Tears" Then
            N = " 20"
        End If
        If move = "Air Cutter" Then
            N = " 25"
        End If
        If move = "Overheat" Then
            N = " 5"
        End If
        If move = "Odor Sleuth" Then
            N = " 40"
        End If
        If move = "Rock Tomb" Then
            N = " 10"
        End If
        If move = "Silver Wind" Then
            N = " 5"
        End If
        ' Every call compares the argument with each entry in turn. A name near the top, a name
        ' near the bottom and an unknown name all cost the same number of comparisons, so where an
        ' entry sits affects only which duplicate would win, not speed.
        If move = "Metal Sound" Then
            N = " 40"
        End If
        ' "GrassWhistle" is run together and gives 15, while "Grass Knot" and "Grass Pledge" are
        ' spaced and give 20 and 10.
        If move = "GrassWhistle" Then
            N = " 15"
        End If
        If move = "Tickle" Then
            N = " 20"
        End If
        If move = "Cosmic Power" Then
            N = " 20"
        End If
        If move = "Water Spout" Then
            N = " 5"
        End If
        If move = "Signal Beam" Then
            N = " 15"
        End If
        If move = "Shadow Punch" Then
            N = " 20"
        End If
        If move = "Extrasensory" Then
            N = " 30"
        End If
        If move = "Sky Uppercut" Then
            N = " 15"
        End If
        If move = "Sand Tomb" Then
            N = " 15"
        End If
        If move = "Sheer Cold" Then
            N = " 5"
        End If
        If move = "Muddy Water" Then
            N = " 10"
        End If
        If move = "Bullet Seed" Then
            N = " 30"
        End If
        If move = "Aerial Ace" Then
            N = " 20"
        End If
        If move = "Icicle Spear" Then
            N = " 30"
        End If
        If move = "Iron Defense" Then
            N = " 15"
        End If
        If move = "Block" Then
            N = " 5"
        End If
        If move = "Howl" Then
            N = " 40"
        End If
        If move = "Dragon Claw" Then
            N = " 15"
        End If
        If move = "Frenzy Plant" Then
            N = " 5"
        End If
        If move = "Bulk Up" Then
            N = " 20"
        End If
        If move = "Bounce" Then
            N = " 5"
        End If
        If move = "Mud Shot" Then
            N = " 15"
        End If
        If move = "Poison Tail" Then
            N = " 25"
        End If
        If move = "Covet" Then
            N = " 40"
        End If
        If move = "Volt Tackle" Then
            N = " 15"
        End If
        If move = "Magical Leaf" Then
            N = " 20"
        End If
        If move = "Water Sport" Then
            N = " 15"
        End If
        If move = "Calm Mind" Then
            N = " 20"
        End If
        If move = "Leaf Blade" Then
            N = " 15"
        End If
        If move = "Dragon Dance" Then
            N = " 20"
        End If
        If move = "Rock Blast" Then
            N = " 10"
        End If
        If move = "Shock Wave" Then
            N = " 20"
        End If
        If move = "Water Pulse" Then
            N = " 20"
        End If
        If move = "Doom Desire" Then
            N = " 5"
        End If
        If move = "Psycho Boost" Then
            N = " 5"
        End If
        If move = "Roost" Then
            N = " 10"
        End If
        If move = "Gravity" Then
            N = " 5"
        End If
        If move = "Miracle Eye" Then
            N = " 40"
        End If
        ' "Wake-Up Slap" needs a capital U after the hyphen. "Wake-up Slap" returns 0, and the
        ' exact form gives 10.
        If move = "Wake-Up Slap" Then
            N = " 10"
        End If
        If move = "Hammer Arm" Then
            N = " 10"
        End If
        If move = "Gyro Ball" Then
            N = " 5"
        End If
        If move = "Healing Wish" Then
            N = " 10"
        End If
        If move = "Brine" Then
            N = " 10"
        End If
        If move = "Natural Gift" Then
            N = " 15"
        End If
        If move = "Feint" Then
            N = " 10"
        End If
        If move = "Pluck" Then
            N = " 20"
        End If
        If move = "Tailwind" Then
            N = " 30"
        End If
        If move = "Acupressure" Then
            N = " 30"
        End If
        If move = "Metal Burst" Then
            N = " 10"
        End If
        ' "U-turn" has a lower-case t. "U-Turn" returns 0, so the capitalization after a hyphen
        ' differs between entries such as this one and "Wake-Up Slap".
        If move = "U-turn" Then
            N = " 20"
        End If
        If move = "Close Combat" Then
            N = " 5"
        End If
        If move = "Payback" Then
            N = " 10"
        End If
        If move = "Assurance" Then
            N = " 10"
        End If
        If move = "Embargo" Then
            N = " 15"
        End If
        If move = "Fling" Then
            N = " 10"
        End If
        If move = "Psycho Shift" Then
            N = " 10"
        End If
        If move = "Trump Card" Then
            N = " 5"
        End If
        If move = "Heal Block" Then
            N = " 15"
        End If
        If move = "Wring Out" Then
            N = " 5"
        End If
        If move = "Power Trick" Then
            N = " 10"
        End If
        If move = "Gastro Acid" Then
            N = " 10"
        End If
        If move = "Lucky Chant" Then
            N = " 30"
        End If
        If move = "Me First" Then
            N = " 20"
        End If
        If move = "Copycat" Then
            N = " 20"
        End If
        ' "Power Swap", "Guard Swap" and "Heart Swap" all give 10 through three separate entries.
        ' "Power Split" and "Guard Split", listed later, also give 10.
        If move = "Power Swap" Then
            N = " 10"
        End If
        If move = "Guard Swap" Then
            N = " 10"
        End If
        If move = "Punishment" Then
            N = " 5"
        End If
        If move = "Last Resort" Then
            N = " 5"
        End If
        If move = "Worry Seed" Then
            N = " 10"
        End If
        If move = "Sucker Punch" Then
            N = " 5"
        End If
        If move = "Toxic Spikes" Then
            N = " 20"
        End If
        If move = "Heart Swap" Then
            N = " 10"
        End If
        If move = "Aqua Ring" Then
            N = " 20"
        End If
        If move = "Magnet Rise" Then
            N = " 10"
        End If
        If move = "Flare Blitz" Then
            N = " 15"
        End If
        If move = "Force Palm" Then
            N = " 10"
        End If
        If move = "Aura Sphere" Then
            N = " 20"
        End If
        If move = "Rock Polish" Then
            N = " 20"
        End If
        If move = "Poison Jab" Then
            N = " 20"
        End If
        If move = "Dark Pulse" Then
            N = " 15"
        End If
        If move = "Night Slash" Then
            N = " 15"
        End If
        If move = "Aqua Tail" Then
            N = " 10"
        End If
        If move = "Seed Bomb" Then
            N = " 15"
        End If
        If move = "Air Slash" Then
            N = " 20"
        End If
        ' "X-Scissor" gives 15. The single letter before the hyphen is part of the key, as with
        ' "U-turn" and "V-Create", so dropping it or the hyphen returns 0.
        If move = "X-Scissor" Then
            N = " 15"
        End If
        If move = "Bug Buzz" Then
            N = " 10"
        End If
        If move = "Dragon Pulse" Then
            N = " 10"
        End If
        If move = "Dragon Rush" Then
            N = " 10"
        End If
        If move = "Power Gem" Then
            N = " 20"
        End If
        If move = "Drain Punch" Then
            N = " 10"
        End If
        If move = "Vacuum Wave" Then
            N = " 30"
        End If
        If move = "Focus Blast" Then
            N = " 5"
        End If
        If move = "Energy Ball" Then
            N = " 10"
        End If
        If move = "Brave Bird" Then
            N = " 15"
        End If
        If move = "Earth Power" Then
            N = " 10"
        End If
        If move = "Switcheroo" Then
            N = " 10"
        End If
        If move = "Giga Impact" Then
            N = " 5"
        End If
        If move = "Nasty Plot" Then
            N = " 20"
        End If
        If move = "Bullet Punch" Then
            N = " 30"
        End If
        If move = "Avalanche" Then
            N = " 10"
        End If
        If move = "Ice Shard" Then
            N = " 30"
        End If
        If move = "Shadow Claw" Then
            N = " 15"
        End If
        If move = "Thunder Fang" Then
            N = " 15"
        End If
        If move = "Ice Fang" Then
            N = " 15"
        End If
        If move = "Fire Fang" Then
            N = " 15"
        End If
        If move = "Shadow Sneak" Then
            N = " 30"
        End If
        If move = "Mud Bomb" Then
            N = " 10"
        End If
        If move = "Psycho Cut" Then
            N = " 20"
        End If
        If move = "Zen Headbutt" Then
            N = " 15"
        End If
        If move = "Mirror Shot" Then
            N = " 10"
        End If
        If move = "Flash Cannon" Then
            N = " 10"
        End If
        If move = "Rock Climb" Then
            N = " 20"
        End If
        If move = "Defog" Then
            N = " 15"
        End If
        If move = "Trick Room" Then
            N = " 5"
        End If
        If move = "Draco Meteor" Then
            N = " 5"
        End If
        If move = "Discharge" Then
            N = " 15"
        End If
        If move = "Lava Plume" Then
            N = " 15"
        End If
        If move = "Leaf Storm" Then
            N = " 5"
        End If
        If move = "Power Whip" Then
            N = " 10"
        End If
        If move = "Rock Wrecker" Then
            N = " 5"
        End If
        If move = "Cross Poison" Then
            N = " 20"
        End If
        If move = "Gunk Shot" Then
            N = " 5"
        End If
        If move = "Iron Head" Then
            N = " 15"
        End If
        If move = "Magnet Bomb" Then
            N = " 20"
        End If
        If move = "Stone Edge" Then
            N = " 5"
        End If
        If move = "Captivate" Then
            N = " 20"
        End If
        If move = "Stealth Rock" Then
            N = " 20"
        End If
        If move = "Grass Knot" Then
            N = " 20"
        End If
        If move = "Chatter" Then
            N = " 20"
        End If
        ' "Judgment" is matched with no e after the g. "Judgement" returns 0, while the exact text
        ' gives 10.
        If move = "Judgment" Then
            N = " 10"
        End If
        If move = "Bug Bite" Then
            N = " 20"
        End If
        If move = "Charge Beam" Then
            N = " 10"
        End If
        If move = "Wood Hammer" Then
            N = " 15"
        End If
        If move = "Aqua Jet" Then
            N = " 20"
        End If
        If move = "Attack Order" Then
            N = " 15"
        End If
        If move = "Defend Order" Then
            N = " 10"
        End If
        If move = "Heal Order" Then
            N = " 10"
        End If
        If move = "Head Smash" Then
            N = " 5"
        End If
        If move = "Double Hit" Then
            N = " 10"
        End If
        ' "Roar of Time" needs a lower-case "of". "Roar Of Time" returns 0, and plain "Roar" is a
        ' separate entry that gives 20, not this 5.
        If move = "Roar of Time" Then
            N = " 5"
        End If
        If move = "Spacial Rend" Then
            N = " 5"
        End If
        If move = "Lunar Dance" Then
            N = " 10"
        End If
        If move = "Crush Grip" Then
            N = " 5"
        End If
        If move = "Magma Storm" Then
            N = " 5"
        End If
        If move = "Dark Void" Then
            N = " 10"
        End If
        If move = "Seed Flare" Then
            N = " 5"
        End If
        If move = "Ominous Wind" Then
            N = " 5"
        End If
        If move = "Shadow Force" Then
            N = " 5"
        End If
        ' From this entry on, the values are written without a leading space. They convert the
        ' same way, so "15" here gives the same Integer 15 as " 15" earlier. Either form can be
        ' used when adding an entry.
        If move = "Hone Claws" Then
            N = "15"
        End If
        ' "Wide Guard" gives 10, and "Quick Guard" further down gives 15. Both are written without
        ' a leading space, and this makes no difference to the converted result.
        If move = "Wide Guard" Then
            N = "10"
        End If
        If move = "Guard Split" Then
            N = "10"
        End If
        If move = "Power Split" Then
            N = "10"
        End If
        If move = "Wonder Room" Then
            N = "10"
        End If
        If move = "Psyshock" Then
            N = "10"
        End If
        If move = "Venoshock" Then
            N = "10"
        End If
        If move = "Autotomize" Then
            N = "15"
        End If
        If move = "Rage Powder" Then
            N = "20"
        End If
        If move = "Telekinesis" Then
            N = "15"
        End If
        If move = "Magic Room" Then
            N = "10"
        End If
        If move = "Smack Down" Then
            N = "15"
        End If
        If move = "Storm Throw" Then
            N = "10"
        End If
        If move = "Flame Burst" Then
            N = "15"
        End If
        If move = "Sludge Wave" Then
            N = "10"
        End If
        If move = "Quiver Dance" Then
            N = "20"
        End If
        If move = "Heavy Slam" Then
            N = "10"
        End If
        If move = "Synchronoise" Then
            N = "15"
        End If
        If move = "Electro Ball" Then
            N = "10"
        End If
        If move = "Soak" Then
            N = "20"
        End If
        If move = "Flame Charge" Then
            N = "20"
        End If
        If move = "Coil" Then
            N = "20"
        End If
        If move = "Low Sweep" Then
            N = "20"
        End If
        If move = "Acid Spray" Then
            N = "20"
        End If
        If move = "Foul Play" Then
            N = "15"
        End If
        If move = "Simple Beam" Then
            N = "15"
        End If
        If move = "Entrainment" Then
            N = "15"
        End If
        If move = "After You" Then
            N = "15"
        End If
        If move = "Round" Then
            N = "15"
        End If
        If move = "Echoed Voice" Then
            N = "15"
        End If
        If move = "Chip Away" Then
            N = "20"
        End If
        If move = "Clear Smog" Then
            N = "15"
        End If
        If move = "Stored Power" Then
            N = "10"
        End If
        If move = "Quick Guard" Then
            N = "15"
        End If
        If move = "Ally Switch" Then
            N = "15"
        End If
        If move = "Scald" Then
            N = "15"
        End If
        If move = "Shell Smash" Then
            N = "15"
        End If
        If move = "Heal Pulse" Then
            N = "10"
        End If
        ' Short names such as "Hex", "Cut", "Fly" and "Dig" need no special handling. Equality
        ' treats a three-letter key like any other string, so "Hex" never matches "Hex " or "hex".
        If move = "Hex" Then
            N = "10"
        End If
        If move = "Sky Drop" Then
            N = "10"
        End If
        If move = "Shift Gear" Then
            N = "10"
        End If
        If move = "Circle Throw" Then
            N = "10"
        End If
        If move = "Incinerate" Then
            N = "15"
        End If
        If move = "Quash" Then
            N = "15"
        End If
        If move = "Acrobatics" Then
            N = "15"
        End If
        If move = "Reflect Type" Then
            N = "15"
        End If
        ' "5" converts to the Integer 5, exactly as " 5" does in the earlier entries. Trace for
        ' "Retaliate": every earlier test fails, this one sets N to 5, and no later test matches,
        ' so 5 is returned.
        If move = "Retaliate" Then
            N = "5"
        End If
        If move = "Final Gambit" Then
            N = "5"
        End If
        If move = "Bestow" Then
            N = "15"
        End If
        If move = "Inferno" Then
            N = "5"
        End If
        If move = "Water Pledge" Then
            N = "10"
        End If
        If move = "Fire Pledge" Then
            N = "10"
        End If
        If move = "Grass Pledge" Then
            N = "10"
        End If
        If move = "Volt Switch" Then
            N = "20"
        End If
        ' "Struggle Bug" is a separate key from "Struggle". The longer name gives 20, while the
        ' earlier "Struggle" entry gives 1, and neither comparison can match the other's text.
        If move = "Struggle Bug" Then
            N = "20"
        End If
        If move = "Bulldoze" Then
            N = "20"
        End If
        If move = "Frost Breath" Then
            N = "10"
        End If
        If move = "Dragon Tail" Then
            N = "10"
        End If
        If move = "Work Up" Then
            N = "30"
        End If
        If move = "Electroweb" Then
            N = "15"
        End If
        If move = "Wild Charge" Then
            N = "15"
        End If
        If move = "Drill Run" Then
            N = "10"
        End If
        If move = "Dual Chop" Then
            N = "15"
        End If
        If move = "Heart Stamp" Then
            N = "25"
        End If
        If move = "Horn Leech" Then
            N = "10"
        End If
        If move = "Sacred Sword" Then
            N = "20"
        End If
        If move = "Razor Shell" Then
            N = "10"
        End If
        If move = "Heat Crash" Then
            N = "10"
        End If
        If move = "Leaf Tornado" Then
            N = "10"
        End If
        If move = "Steamroller" Then
            N = "20"
        End If
        If move = "Cotton Guard" Then
            N = "10"
        End If
        If move = "Night Daze" Then
            N = "10"
        End If
        If move = "Psystrike" Then
            N = "10"
        End If
        If move = "Tail Slap" Then
            N = "10"
        End If
        If move = "Hurricane" Then
            N = "10"
        End If
        If move = "Head Charge" Then
            N = "15"
        End If
        If move = "Gear Grind" Then
            N = "15"
        End If
        If move = "Searing Shot" Then
            N = "5"
        End If
        If move = "Techno Blast" Then
            N = "5"
        End If
        If move = "Relic Song" Then
            N = "10"
        End If
        If move = "Secret Sword" Then
            N = "10"
        End If
        If move = "Glaciate" Then
            N = "10"
        End If
        If move = "Bolt Strike" Then
            N = "5"
        End If
        If move = "Blue Flare" Then
            N = "5"
        End If
        If move = "Fiery Dance" Then
            N = "10"
        End If
        If move = "Freeze Shock" Then
            N = "5"
        End If
        If move = "Ice Burn" Then
            N = "5"
        End If
        If move = "Snarl" Then
            N = "15"
        End If
        If move = "Icicle Crash" Then
            N = "10"
        End If
        ' "V-Create" needs the capital V, the hyphen and the capital C. "V-create" or "VCreate"
        ' returns 0, and the exact form gives 5.
        If move = "V-Create" Then
            N = "5"
        End If
        ' "Fusion Flare" and "Fusion Bolt" both give 5 through separate entries, so either can be
        ' changed without affecting the other.
        If move = "Fusion Flare" Then
            N = "5"
        End If
        ' This is the final test, so a name matched here can never be overwritten before the
        ' return. New entries added below it would take precedence in the same way over any
        ' earlier entry with an identical name.
        If move = "Fusion Bolt" Then
            N = "5"
        End If
        ' At this point N is either the value of the last matching entry or the initial 0. The
        ' Integer is returned through the Object result type, so code that needs a typed number
        ' must convert it back, for example with CInt.
        Return N
    End Function
End Module
