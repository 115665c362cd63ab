Partial Public NotInheritable Class DilSecimi


#Region "Fields"

 ''' <summary>
 ''' The file is read once, when the instance is created, and every text below comes from this
 ''' single tree, so later edits to the file are not seen by an existing instance. The field
 ''' initializer runs before the body of Sub New, so a missing or malformed file throws here and no
 ''' instance is built. The folder path and kaynak070 are joined by plain concatenation, with no
 ''' separator added between them.
 ''' </summary>
 Private xml As XElement = XElement.Load(My.Application.Info.DirectoryPath + kaynak070)

    ''' <summary>
    ''' Fills each text field from the entry at a fixed position in the chosen language's list.
    ''' Positions are zero-based and count only kaynak629 elements, so inserting, removing or
    ''' reordering one entry in the file shifts every text after it. Positions 0, 1 and 3 to 10 are
    ''' not read here. The highest position read is 137, so each language needs at least 138
    ''' entries. Past the end, ElementAtOrDefault gives Nothing and reading Value on it throws a
    ''' NullReferenceException, which aborts the whole constructor rather than leaving one text
    ''' empty.
    ''' </summary>
    Sub New()

        ' Every assignment in this constructor walks the same path. The value of the first
        ' kaynak585 under kaynak584 names the language, LCase lowers it, that name picks the
        ' language element under kaynak628, and its kaynak629 children are indexed. Position 2 is
        ' the lowest index read. When the chosen language has no element in the file, the sequence
        ' is empty and this first assignment throws before any other text is set.
        AnaSayfa_Text = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(2).Value
        ' Hata1 to Hata3 sit at positions 11 to 13, which puts HataN at N + 10.
        Hata1 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(11).Value
        ' Unread positions still count. If one of the unread entries below 11 is deleted, Hata1
        ' reads the entry that used to be at 12, which is Hata2's text. Every later field moves up
        ' by one in the same way.
        Hata2 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(12).Value
        ' When kaynak584 or kaynak585 is missing, Value on the empty sequence gives Nothing and
        ' ToString throws a NullReferenceException on the first assignment. The selector therefore
        ' has to exist even though it is not one of the texts. When several kaynak585 elements are
        ' present, only the first one's value picks the language.
        Hata3 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(13).Value
        ' MsgN is at position N + 13; for example, Msg1 is 14 and Msg24 is 37.
        Msg1 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(14).Value
        ' Names are matched exactly, and the selector value is lowered before the lookup. So the
        ' language element names in the file must be written in lower case. A selector value
        ' written in upper or mixed case still finds the same lowercase element.
        Msg2 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(15).Value
        Msg3 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(16).Value
        ' Plain string names convert to XName values with no namespace. If the file declares a
        ' default xmlns, its elements carry that namespace and none of these names match, so
        ' construction fails at the first read. It still works if the kaynak values themselves
        ' hold the namespace in braces.
        Msg4 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(17).Value
        Msg5 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(18).Value
        ' The Elements calls flatten their results. If the chosen language element appears twice,
        ' or under two kaynak628 elements, the kaynak629 lists join in document order. For
        ' example, if the first list holds 100 entries, position 100 is the first entry of the
        ' second list.
        Msg6 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(19).Value
        Msg7 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(20).Value
        Msg8 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(21).Value
        ' Elements returns direct children only. A kaynak629 wrapped inside another element under
        ' the language element is not counted, and it does not shift any position.
        Msg9 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(22).Value
        Msg10 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(23).Value
        Msg11 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(24).Value
        ' Value on an element joins the text of all its descendant text nodes, so any markup
        ' inside an entry is dropped and its pieces run together. An entry that is present but has
        ' no text gives an empty string and does not throw.
        Msg12 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(25).Value
        Msg13 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(26).Value
        Msg14 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(27).Value
        Msg15 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(28).Value
        ' Each assignment starts again from the root, and ElementAtOrDefault steps through the
        ' sequence from its start. Reaching position 137 therefore passes over the 137 entries
        ' before it, so later texts cost more to read than earlier ones.
        Msg16 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(29).Value
        Msg17 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(30).Value
        Msg18 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(31).Value
        Msg19 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(32).Value
        ' The order of these assignments does not change which text a field gets, because each one
        ' does its own full lookup. Only the index counts. The order decides only which assignment
        ' raises the exception when the file is short.
        Msg20 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(33).Value
        Msg21 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(34).Value
        Msg22 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(35).Value
        Msg23 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(36).Value
        ' The Msg run ends here at 37, and TabloText1 takes 38 with no unread position between
        ' them. An entry inserted anywhere in the Msg range moves every TabloText and Yazi text
        ' one position later. AnaSayfa_Text and the Hata texts stay where they are.
        Msg24 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(37).Value
        ' TabloTextN is at position N + 37, so TabloText1 is 38 and TabloText16 is 53.
        TabloText1 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(38).Value
        ' The language name comes from the same loaded tree as the texts. Changing the selected
        ' language means changing that value in the file and creating a new instance. An instance
        ' that already exists keeps the texts of the language it was built with.
        TabloText2 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(39).Value
        TabloText3 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(40).Value
        TabloText4 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(41).Value
        TabloText5 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(42).Value
        TabloText6 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(43).Value
        TabloText7 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(44).Value
        TabloText8 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(45).Value
        ' The xml field belongs to each instance. Each new instance therefore loads and parses the
        ' file again and walks it once per assignment here. No tree is shared between instances.
        TabloText9 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(46).Value
        TabloText10 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(47).Value
        TabloText11 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(48).Value
        TabloText12 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(49).Value
        TabloText13 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(50).Value
        TabloText14 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(51).Value
        TabloText15 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(52).Value
        ' TabloText16 closes its run at 53, and Yazi1 follows at 54. The TabloText and Yazi texts
        ' share one unbroken list, so inserting an entry after 53 moves only the Yazi texts.
        TabloText16 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(53).Value
        ' YaziN is at N + 53, up to Yazi50 at 103. Field numbers and positions drift apart after
        ' that, so the name alone does not give the position.
        Yazi1 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(54).Value
        ' As a check of the Yazi rule, Yazi2 is at 2 + 53 = 55.
        Yazi2 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(55).Value
        Yazi3 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(56).Value
        Yazi4 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(57).Value
        Yazi5 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(58).Value
        Yazi6 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(59).Value
        Yazi7 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(60).Value
        Yazi8 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(61).Value
        Yazi9 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(62).Value
        Yazi10 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(63).Value
        Yazi11 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(64).Value
        Yazi12 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(65).Value
        Yazi13 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(66).Value
        Yazi14 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(67).Value
        ' Yazi15 is at 15 + 53 = 68.
        Yazi15 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(68).Value
        Yazi16 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(69).Value
        Yazi17 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(70).Value
        Yazi18 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(71).Value
        Yazi19 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(72).Value
        Yazi20 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(73).Value
        Yazi21 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(74).Value
        Yazi22 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(75).Value
        Yazi23 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(76).Value
        Yazi24 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(77).Value
        ' Each language's list has to keep the same order, entry for entry. If one language leaves
        ' out an entry before this point, its later positions slide down by one. Yazi25 would then
        ' show the text meant for Yazi26 in that language.
        Yazi25 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(78).Value
        Yazi26 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(79).Value
        Yazi27 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(80).Value
        Yazi28 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(81).Value
        Yazi29 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(82).Value
        Yazi30 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(83).Value
        Yazi31 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(84).Value
        Yazi32 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(85).Value
        Yazi33 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(86).Value
        Yazi34 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(87).Value
        ' Yazi35 is at 35 + 53 = 88.
        Yazi35 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(88).Value
        Yazi36 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(89).Value
        Yazi37 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(90).Value
        Yazi38 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(91).Value
        Yazi39 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(92).Value
        Yazi40 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(93).Value
        Yazi41 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(94).Value
        Yazi42 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(95).Value
        Yazi43 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(96).Value
        Yazi44 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(97).Value
        Yazi45 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(98).Value
        Yazi46 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(99).Value
        Yazi47 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(100).Value
        Yazi48 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(101).Value
        Yazi49 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(102).Value
        ' This is the last field where the N + 53 rule holds. The next position, 104, goes to
        ' Yazi58.
        Yazi50 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(103).Value
        ' The fields jump from Yazi50 to Yazi58 while the positions simply continue from 103 to
        ' 104. From here YaziN is at N + 46; for example, Yazi58 is at 104 and Yazi82 is at 128.
        Yazi58 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(104).Value
        ' Under the shifted rule, Yazi59 is at 59 + 46 = 105.
        Yazi59 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(105).Value
        Yazi60 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(106).Value
        Yazi61 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(107).Value
        Yazi62 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(108).Value
        Yazi63 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(109).Value
        Yazi64 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(110).Value
        Yazi65 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(111).Value
        Yazi66 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(112).Value
        Yazi67 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(113).Value
        Yazi68 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(114).Value
        Yazi69 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(115).Value
        ' Yazi70 is at 70 + 46 = 116.
        Yazi70 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(116).Value
        Yazi71 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(117).Value
        Yazi72 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(118).Value
        Yazi73 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(119).Value
        Yazi74 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(120).Value
        Yazi75 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(121).Value
        Yazi76 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(122).Value
        Yazi77 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(123).Value
        Yazi78 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(124).Value
        Yazi79 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(125).Value
        Yazi80 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(126).Value
        Yazi81 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(127).Value
        ' This ends the N + 46 run at 128. Giving a skipped name such as Yazi83 a text would need
        ' a new entry. Inserting that entry right after 128 would push Yazi89 to Yazi97 one
        ' position on, so each of their indexes would have to rise by one to keep their texts.
        Yazi82 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(128).Value
        ' The names skip from Yazi82 to Yazi89 while the positions go on from 128 to 129. From
        ' here YaziN is at N + 40, ending with Yazi97 at 137.
        Yazi89 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(129).Value
        ' Yazi90 is at 90 + 40 = 130.
        Yazi90 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(130).Value
        Yazi91 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(131).Value
        Yazi92 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(132).Value
        Yazi93 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(133).Value
        ' Each value is read at once. So a language list with 135 entries fills every field up to
        ' Yazi94 at 134, then throws at Yazi95, whose position is 135. The texts already set are
        ' lost with the instance that is never built.
        Yazi94 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(134).Value
        Yazi95 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(135).Value
        ' Only the selected language's list is walked. A list that is too short in any other
        ' language goes unnoticed until that language is selected, and only then does construction
        ' fail.
        Yazi96 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(136).Value
        ' This is the last position read. Entries after it in the file are ignored, so a text
        ' appended to the list would sit at position 138.
        Yazi97 = xml.Elements(kaynak628).Elements(LCase(xml.Elements(kaynak584).Elements(kaynak585).Value.ToString)).Elements(kaynak629).ElementAtOrDefault(137).Value
    End Sub


#End Region

End Class
