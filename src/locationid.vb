''' <summary>
''' Translates between numeric location codes and display names in both directions, using two long
''' chains of independent If tests that hold the same table of pairs written twice. locid turns a
''' code into a name and also leaves a status string in Form1.invalidlocation: "Invalid" for code 0,
''' "Unknown" for a code with no name, and "Valid" otherwise. idloc turns a name back into its code,
''' returns 0 for any name it does not recognise, and touches no shared state. Both tables must be
''' edited together, because a pair present in only one of them breaks the trip from code to name
''' and back. The Integer-to-String comparisons and the undeclared return types compile only with
''' Option Strict Off.
''' </summary>
Module locationid
    ''' <summary>
    ''' Returns the name as an Object holding a String, since no return type is declared. Each test
    ''' compares the Integer argument with a string literal, which Visual Basic settles numerically,
    ''' so location = "40002" is true for the value 40002. No test exits early, so every comparison
    ''' runs on each call and a later matching assignment would overwrite an earlier one; because
    ''' each code appears once, at most one assignment fires. Form1.invalidlocation is written on
    ''' every call, first by the 0 test and possibly again by the empty-name check at the end.
    ''' </summary>
    Public Function locid(ByVal location As Integer)
        ' An empty name is the no-match marker that the check before returning uses to mark a code
        ' as Unknown, so no entry may ever map to an empty string.
        Dim loc As String = ""
        ' The status is decided in two passes: this test sets "Invalid" for 0 and "Valid" for
        ' every other code, even codes with no entry, and the empty-name check later downgrades
        ' unmatched codes to "Unknown". Code 0 still gets a name here, so it keeps "Invalid"
        ' rather than becoming "Unknown".
        If location = "0" Then
            loc = "Mystery Zone"
            Form1.invalidlocation = "Invalid"
        Else
            Form1.invalidlocation = "Valid"
        End If
        ' Codes 0 and 1 share this name, so the name alone cannot tell them apart; idloc resolves
        ' it to 1, which means a 0 sent through locid and then idloc comes back as 1.
        If location = "1" Then
            loc = "Mystery Zone"
        End If
        ' This entry sits out of numeric order; the order does not matter because the tests are
        ' independent and each code is distinct.
        If location = "40002" Then
            loc = "Faraway Place"
        End If
        ' Codes 2 and 3 have no entry, so for example locid(2) is first marked "Valid", matches
        ' nothing, and ends as "Unknown" with an empty name.
        If location = "4" Then
            loc = "Nuvema Town"
        End If
        If location = "5" Then
            loc = "Accumula Town"
        End If
        If location = "6" Then
            loc = "Striaton City"
        End If
        If location = "7" Then
            loc = "Nacrene City"
        End If
        If location = "8" Then
            loc = "Castelia City"
        End If
        If location = "9" Then
            loc = "Nimbasa City"
        End If
        If location = "10" Then
            loc = "Driftveil City"
        End If
        If location = "11" Then
            loc = "Mistralton City"
        End If
        If location = "12" Then
            loc = "Icirrus City"
        End If
        If location = "13" Then
            loc = "Opelucid City"
        End If
        ' Route codes run from 14 to 31 in step with the route numbers, so code = route number +
        ' 13; for example 20 gives Route 7 and 31 gives Route 18.
        If location = "14" Then
            loc = "Route 1"
        End If
        If location = "15" Then
            loc = "Route 2"
        End If
        If location = "16" Then
            loc = "Route 3"
        End If
        If location = "17" Then
            loc = "Route 4"
        End If
        If location = "18" Then
            loc = "Route 5"
        End If
        If location = "19" Then
            loc = "Route 6"
        End If
        If location = "20" Then
            loc = "Route 7"
        End If
        If location = "21" Then
            loc = "Route 8"
        End If
        If location = "22" Then
            loc = "Route 9"
        End If
        If location = "23" Then
            loc = "Route 10"
        End If
        If location = "24" Then
            loc = "Route 11"
        End If
        If location = "25" Then
            loc = "Route 12"
        End If
        If location = "26" Then
            loc = "Route 13"
        End If
        If location = "27" Then
            loc = "Route 14"
        End If
        If location = "28" Then
            loc = "Route 15"
        End If
        If location = "29" Then
            loc = "Route 16"
        End If
        If location = "30" Then
            loc = "Route 17"
        End If
        If location = "31" Then
            loc = "Route 18"
        End If
        If location = "32" Then
            loc = "Dreamyard"
        End If
        If location = "33" Then
            loc = "Pinwheel Forest"
        End If
        If location = "34" Then
            loc = "Desert Resort"
        End If
        If location = "35" Then
            loc = "Relic Castle"
        End If
        If location = "36" Then
            loc = "Cold Storage"
        End If
        If location = "37" Then
            loc = "Chargestone Cave"
        End If
        If location = "38" Then
            loc = "Twist Mountain"
        End If
        If location = "39" Then
            loc = "Dragonspiral Tower"
        End If
        If location = "40" Then
            loc = "Victory Road"
        End If
        If location = "41" Then
            loc = "Lacunosa Town"
        End If
        If location = "42" Then
            loc = "Undella Town"
        End If
        If location = "43" Then
            loc = "Anville Town"
        End If
        If location = "44" Then
            ' The accented é is part of the literal, and idloc holds the same literal, so the name
            ' survives the round trip only if the caller keeps that character.
            loc = "Pokémon League"
        End If
        If location = "45" Then
            loc = "N's Castle"
        End If
        If location = "46" Then
            loc = "Royal Unova"
        End If
        If location = "47" Then
            loc = "Gear Station"
        End If
        If location = "48" Then
            loc = "Battle Subway"
        End If
        If location = "49" Then
            loc = "Musical Theater"
        End If
        If location = "50" Then
            loc = "Black City"
        End If
        If location = "51" Then
            loc = "White Forest"
        End If
        If location = "52" Then
            loc = "Unity Tower"
        End If
        If location = "53" Then
            loc = "Wellspring Cave"
        End If
        If location = "54" Then
            loc = "Mistralton Cave"
        End If
        If location = "55" Then
            loc = "Rumination Field"
        End If
        If location = "56" Then
            loc = "Celestial Tower"
        End If
        If location = "57" Then
            loc = "Moor of Icirrus"
        End If
        If location = "58" Then
            loc = "Shopping Mall"
        End If
        If location = "59" Then
            loc = "Challenger's Cave"
        End If
        If location = "60" Then
            loc = "Poké Transfer Lab"
        End If
        If location = "61" Then
            loc = "Giant Chasm"
        End If
        If location = "62" Then
            loc = "Liberty Garden"
        End If
        If location = "63" Then
            loc = "P2 Laboratory"
        End If
        If location = "64" Then
            loc = "Skyarrow Bridge"
        End If
        If location = "65" Then
            loc = "Driftveil Drawbridge"
        End If
        If location = "66" Then
            loc = "Tubeline Bridge"
        End If
        If location = "67" Then
            loc = "Village Bridge"
        End If
        If location = "68" Then
            loc = "Marvelous Bridge"
        End If
        If location = "69" Then
            loc = "Entralink"
        End If
        If location = "70" Then
            loc = "Abundant Shrine"
        End If
        If location = "71" Then
            loc = "Undella Bay"
        End If
        If location = "72" Then
            loc = "Lostlorn Forest"
        End If
        If location = "73" Then
            loc = "Trial Chamber"
        End If
        If location = "74" Then
            loc = "Guidance Chamber"
        End If
        If location = "75" Then
            loc = "Entree Forest"
        End If
        ' Codes 76 to 105 reuse earlier place names with a "(2)" suffix and no space before the
        ' parenthesis; the suffix keeps every name unique, which idloc depends on to map each name
        ' back to exactly one code.
        If location = "76" Then
            loc = "Nimbasa City(2)"
        End If
        If location = "77" Then
            loc = "Driftveil City(2)"
        End If
        If location = "78" Then
            loc = "Mistralton City(2)"
        End If
        If location = "79" Then
            loc = "Icirrus City(2)"
        End If
        If location = "80" Then
            loc = "Opelucid City(2)"
        End If
        If location = "81" Then
            loc = "Nuvema Town(2)"
        End If
        If location = "82" Then
            loc = "White Forest(2)"
        End If
        If location = "83" Then
            loc = "Black City(2)"
        End If
        If location = "84" Then
            loc = "Cold Storage(2)"
        End If
        If location = "85" Then
            loc = "Chargestone Cave(2)"
        End If
        If location = "86" Then
            loc = "Twist Mountain(2)"
        End If
        If location = "87" Then
            loc = "Dragonspiral Tower(2)"
        End If
        If location = "88" Then
            loc = "Giant Chasm(2)"
        End If
        If location = "89" Then
            loc = "Driftveil Drawbridge(2)"
        End If
        If location = "90" Then
            loc = "Tubeline Bridge(2)"
        End If
        If location = "91" Then
            loc = "Village Bridge(2)"
        End If
        If location = "92" Then
            loc = "Marvelous Bridge(2)"
        End If
        If location = "93" Then
            loc = "Route 5(2)"
        End If
        If location = "94" Then
            loc = "Route 6(2)"
        End If
        If location = "95" Then
            loc = "Route 7(2)"
        End If
        If location = "96" Then
            loc = "Route 8(2)"
        End If
        If location = "97" Then
            loc = "Route 9(2)"
        End If
        ' The suffixed route series jumps from Route 9(2) at 97 to Route 11(2) at 98, so there is
        ' no Route 10(2) name and the offset between route number and code differs on either side
        ' of the gap.
        If location = "98" Then
            loc = "Route 11(2)"
        End If
        If location = "99" Then
            loc = "Route 12(2)"
        End If
        If location = "100" Then
            loc = "Route 13(2)"
        End If
        If location = "101" Then
            loc = "Route 14(2)"
        End If
        If location = "102" Then
            loc = "Route 15(2)"
        End If
        If location = "103" Then
            loc = "Route 16(2)"
        End If
        If location = "104" Then
            loc = "Lacunosa Town(2)"
        End If
        If location = "105" Then
            loc = "Undella Town(2)"
        End If
        ' Codes 106 to 116 close the unbroken run that starts at 4; any code from 117 upward that
        ' is not one of the scattered codes below ends as Unknown.
        If location = "106" Then
            loc = "Accumula Gate"
        End If
        If location = "107" Then
            loc = "Undella Gate"
        End If
        If location = "108" Then
            loc = "Nacrene Gate"
        End If
        If location = "109" Then
            loc = "Castelia Gate"
        End If
        If location = "110" Then
            loc = "Nimbasa Gate"
        End If
        If location = "111" Then
            loc = "Opelucid Gate"
        End If
        If location = "112" Then
            loc = "Black Gate"
        End If
        If location = "113" Then
            loc = "White Gate"
        End If
        If location = "114" Then
            loc = "Bridge Gate"
        End If
        If location = "115" Then
            loc = "Route Gate"
        End If
        If location = "116" Then
            loc = "Abyssal Ruins"
        End If
        ' The remaining codes lie outside the 4 to 116 run; 143 is the only one below 2000, and
        ' the largest, 60002, still fits the UShort that idloc returns.
        If location = "60002" Then
            loc = "Day-Care Couple"
        End If
        If location = "30001" Then
            loc = "Poketransfer"
        End If
        If location = "2000" Then
            loc = "Day-Care Couple (D/P/Pt/HG/SS)"
        End If
        If location = "30002" Then
            loc = "Link Trade"
        End If
        If location = "40006" Then
            loc = "Pokémon Movie 12"
        End If
        If location = "143" Then
            loc = "Hidden Hollow"
        End If
        If location = "30015" Then
            loc = "Pokémon Dream Radar"
        End If
        If location = "40001" Then
            loc = "Lovely Place"
        End If
        If location = "40069" Then
            loc = "Wi-Fi Gift"
        End If
        If location = "40059" Then
            loc = "Pokémon Event"
        End If
        If location = "40050" Then
            loc = "VGE 2012"
        End If
        ' Only codes that matched nothing reach this with loc empty. Trace: locid(117) sets
        ' "Valid", assigns no name, then becomes "Unknown"; locid(30002) stays "Valid" with "Link
        ' Trade"; locid(0) stays "Invalid" because its name is not empty.
        If loc = "" Then
            Form1.invalidlocation = "Unknown"
        End If
        ' The empty string returned for Unknown codes yields 0 if passed to idloc.
        Return loc
    End Function
    ''' <summary>
    ''' Inverse of locid: the name is compared against the same list of strings and the matching
    ''' code is returned as an Object holding a UShort. As in locid, every test runs and nothing
    ''' exits early, so if two entries ever shared a name the later one would win. Unlike locid, it
    ''' leaves Form1.invalidlocation alone, so a caller that needs a status must check for the 0
    ''' result itself.
    ''' </summary>
    Public Function idloc(ByVal location As String)
        ' 0 is the result for any name that matches none of the strings below, including the empty
        ' name locid returns for Unknown codes; 0 is also the code locid reports as Invalid, so an
        ' unrecognised name turns into an Invalid status if looked up again.
        Dim loc As UShort = 0
        ' locid gives this name for 0 and 1; it maps back to 1, the code that locid counts as
        ' Valid.
        If location = "Mystery Zone" Then
            loc = "1"
        End If
        ' Each code is written as a string literal and converted to UShort on assignment; values
        ' up to 65535 convert, so 40002 is fine, but an entry above that range would throw an
        ' OverflowException when its name is matched.
        If location = "Faraway Place" Then
            loc = "40002"
        End If
        If location = "Nuvema Town" Then
            loc = "4"
        End If
        If location = "Accumula Town" Then
            loc = "5"
        End If
        If location = "Striaton City" Then
            loc = "6"
        End If
        If location = "Nacrene City" Then
            loc = "7"
        End If
        If location = "Castelia City" Then
            loc = "8"
        End If
        If location = "Nimbasa City" Then
            loc = "9"
        End If
        If location = "Driftveil City" Then
            loc = "10"
        End If
        If location = "Mistralton City" Then
            loc = "11"
        End If
        If location = "Icirrus City" Then
            loc = "12"
        End If
        If location = "Opelucid City" Then
            loc = "13"
        End If
        ' Mirrors the route offset in locid: Route N gives N + 13, so Route 1 gives 14 and Route
        ' 18 gives 31.
        If location = "Route 1" Then
            loc = "14"
        End If
        If location = "Route 2" Then
            loc = "15"
        End If
        If location = "Route 3" Then
            loc = "16"
        End If
        If location = "Route 4" Then
            loc = "17"
        End If
        If location = "Route 5" Then
            loc = "18"
        End If
        If location = "Route 6" Then
            loc = "19"
        End If
        If location = "Route 7" Then
            loc = "20"
        End If
        If location = "Route 8" Then
            loc = "21"
        End If
        If location = "Route 9" Then
            loc = "22"
        End If
        If location = "Route 10" Then
            loc = "23"
        End If
        If location = "Route 11" Then
            loc = "24"
        End If
        If location = "Route 12" Then
            loc = "25"
        End If
        If location = "Route 13" Then
            loc = "26"
        End If
        If location = "Route 14" Then
            loc = "27"
        End If
        If location = "Route 15" Then
            loc = "28"
        End If
        If location = "Route 16" Then
            loc = "29"
        End If
        If location = "Route 17" Then
            loc = "30"
        End If
        If location = "Route 18" Then
            loc = "31"
        End If
        If location = "Dreamyard" Then
            loc = "32"
        End If
        If location = "Pinwheel Forest" Then
            loc = "33"
        End If
        If location = "Desert Resort" Then
            loc = "34"
        End If
        If location = "Relic Castle" Then
            loc = "35"
        End If
        If location = "Cold Storage" Then
            loc = "36"
        End If
        If location = "Chargestone Cave" Then
            loc = "37"
        End If
        If location = "Twist Mountain" Then
            loc = "38"
        End If
        If location = "Dragonspiral Tower" Then
            loc = "39"
        End If
        If location = "Victory Road" Then
            loc = "40"
        End If
        If location = "Lacunosa Town" Then
            loc = "41"
        End If
        If location = "Undella Town" Then
            loc = "42"
        End If
        If location = "Anville Town" Then
            loc = "43"
        End If
        If location = "Pokémon League" Then
            loc = "44"
        End If
        If location = "N's Castle" Then
            loc = "45"
        End If
        If location = "Royal Unova" Then
            loc = "46"
        End If
        If location = "Gear Station" Then
            loc = "47"
        End If
        If location = "Battle Subway" Then
            loc = "48"
        End If
        If location = "Musical Theater" Then
            loc = "49"
        End If
        If location = "Black City" Then
            loc = "50"
        End If
        If location = "White Forest" Then
            loc = "51"
        End If
        If location = "Unity Tower" Then
            loc = "52"
        End If
        If location = "Wellspring Cave" Then
            loc = "53"
        End If
        If location = "Mistralton Cave" Then
            loc = "54"
        End If
        If location = "Rumination Field" Then
            loc = "55"
        End If
        If location = "Celestial Tower" Then
            loc = "56"
        End If
        If location = "Moor of Icirrus" Then
            loc = "57"
        End If
        If location = "Shopping Mall" Then
            loc = "58"
        End If
        If location = "Challenger's Cave" Then
            loc = "59"
        End If
        If location = "Poké Transfer Lab" Then
            loc = "60"
        End If
        If location = "Giant Chasm" Then
            loc = "61"
        End If
        If location = "Liberty Garden" Then
            loc = "62"
        End If
        If location = "P2 Laboratory" Then
            loc = "63"
        End If
        If location = "Skyarrow Bridge" Then
            loc = "64"
        End If
        If location = "Driftveil Drawbridge" Then
            loc = "65"
        End If
        If location = "Tubeline Bridge" Then
            loc = "66"
        End If
        If location = "Village Bridge" Then
            loc = "67"
        End If
        If location = "Marvelous Bridge" Then
            loc = "68"
        End If
        If location = "Entralink" Then
            loc = "69"
        End If
        If location = "Abundant Shrine" Then
            loc = "70"
        End If
        If location = "Undella Bay" Then
            loc = "71"
        End If
        If location = "Lostlorn Forest" Then
            loc = "72"
        End If
        If location = "Trial Chamber" Then
            loc = "73"
        End If
        If location = "Guidance Chamber" Then
            loc = "74"
        End If
        If location = "Entree Forest" Then
            loc = "75"
        End If
        ' The suffixed names must match locid's spelling character for character, including the
        ' missing space before "(2)", or the name falls through to 0.
        If location = "Nimbasa City(2)" Then
            loc = "76"
        End If
        If location = "Driftveil City(2)" Then
            loc = "77"
        End If
        If location = "Mistralton City(2)" Then
            loc = "78"
        End If
        If location = "Icirrus City(2)" Then
            loc = "79"
        End If
        If location = "Opelucid City(2)" Then
            loc = "80"
        End If
        If location = "Nuvema Town(2)" Then
            loc = "81"
        End If
        If location = "White Forest(2)" Then
            loc = "82"
        End If
        If location = "Black City(2)" Then
            loc = "83"
        End If
        If location = "Cold Storage(2)" Then
            loc = "84"
        End If
        If location = "Chargestone Cave(2)" Then
            loc = "85"
        End If
        If location = "Twist Mountain(2)" Then
            loc = "86"
        End If
        If location = "Dragonspiral Tower(2)" Then
            loc = "87"
        End If
        If location = "Giant Chasm(2)" Then
            loc = "88"
        End If
        If location = "Driftveil Drawbridge(2)" Then
            loc = "89"
        End If
        If location = "Tubeline Bridge(2)" Then
            loc = "90"
        End If
        If location = "Village Bridge(2)" Then
            loc = "91"
        End If
        If location = "Marvelous Bridge(2)" Then
            loc = "92"
        End If
        If location = "Route 5(2)" Then
            loc = "93"
        End If
        If location = "Route 6(2)" Then
            loc = "94"
        End If
        If location = "Route 7(2)" Then
            loc = "95"
        End If
        If location = "Route 8(2)" Then
            loc = "96"
        End If
        If location = "Route 9(2)" Then
            loc = "97"
        End If
        ' No Route 10(2) name exists here either, matching the gap in locid, so 97 is followed
        ' directly by 98 for Route 11(2).
        If location = "Route 11(2)" Then
            loc = "98"
        End If
        If location = "Route 12(2)" Then
            loc = "99"
        End If
        If location = "Route 13(2)" Then
            loc = "100"
        End If
        If location = "Route 14(2)" Then
            loc = "101"
        End If
        If location = "Route 15(2)" Then
            loc = "102"
        End If
        If location = "Route 16(2)" Then
            loc = "103"
        End If
        If location = "Lacunosa Town(2)" Then
            loc = "104"
        End If
        If location = "Undella Town(2)" Then
            loc = "105"
        End If
        If location = "Accumula Gate" Then
            loc = "106"
        End If
        If location = "Undella Gate" Then
            loc = "107"
        End If
        If location = "Nacrene Gate" Then
            loc = "108"
        End If
        If location = "Castelia Gate" Then
            loc = "109"
        End If
        If location = "Nimbasa Gate" Then
            loc = "110"
        End If
        If location = "Opelucid Gate" Then
            loc = "111"
        End If
        If location = "Black Gate" Then
            loc = "112"
        End If
        If location = "White Gate" Then
            loc = "113"
        End If
        If location = "Bridge Gate" Then
            loc = "114"
        End If
        If location = "Route Gate" Then
            loc = "115"
        End If
        If location = "Abyssal Ruins" Then
            loc = "116"
        End If
        ' The names from here on belong to the scattered codes outside the 4 to 116 run; a new
        ' pair must be added to locid as well, with a name no other entry uses.
        If location = "Day-Care Couple" Then
            loc = "60002"
        End If
        If location = "Poketransfer" Then
            loc = "30001"
        End If
        ' The whole string, parentheses and slashes included, is one literal compared as a unit;
        ' no part of it is parsed.
        If location = "Day-Care Couple (D/P/Pt/HG/SS)" Then
            loc = "2000"
        End If
        If location = "Link Trade" Then
            loc = "30002"
        End If
        If location = "Pokémon Movie 12" Then
            loc = "40006"
        End If
        If location = "Hidden Hollow" Then
            loc = "143"
        End If
        If location = "Pokémon Dream Radar" Then
            loc = "30015"
        End If
        If location = "Lovely Place" Then
            loc = "40001"
        End If
        If location = "Wi-Fi Gift" Then
            loc = "40069"
        End If
        If location = "Pokémon Event" Then
            loc = "40059"
        End If
        If location = "VGE 2012" Then
            loc = "40050"
        End If
        ' Returns the matched code, or 0 when no name matched.
        Return loc
    End Function
End Module
