Imports System.IO

''' <summary>
''' Keeps a fixed table of interface texts in seven languages and rewrites a Windows Forms window's
''' texts into the chosen one. LoadTranslations builds the shared dictionary once. TranslateControl
''' then matches each control's current Text, and each ListBox item, against that dictionary, using
''' the index held in _selectedLanguage. ApplyLanguage sets that index, runs the translation over a
''' form and switches its layout direction. LoadSavedLanguage and SaveLanguage read and write the
''' index as text in a file next to the program. The value LoadSavedLanguage returns can be handed
''' to ApplyLanguage, but SaveLanguage only changes the field, so on-screen text changes only
''' through ApplyLanguage.
''' </summary>
Module LanguageManager

    ''' <summary>
    ''' Maps a source text to its seven translations. The array index is the language index, 0 to 6,
    ''' so every array must hold exactly seven entries. The field stays Nothing until
    ''' LoadTranslations completes.
    ''' </summary>
    Public _translations As Dictionary(Of String, String())
    ''' <summary>
    ''' Current language index. -1 means no language is chosen, and TranslateControl then leaves
    ''' every text unchanged. Valid values are -1 to 6; anything above 6 would index past the end of
    ''' each translation array.
    ''' </summary>
    Public _selectedLanguage As Integer = -1

    ''' <summary>
    ''' Builds the table once. Later calls find _translations already set and do nothing.
    ''' </summary>
    Public Sub LoadTranslations()
        ' The test is on the shared field. Once a table is published, this module never rebuilds
        ' or replaces it, and TranslateControl and every later lookup read that same instance.
        If _translations Is Nothing Then
            ' The table is filled in a local and published only at the end. If an Add throws
            ' (Dictionary.Add rejects a duplicate key with ArgumentException), _translations stays
            ' Nothing and the next call rebuilds from scratch instead of seeing a half-filled
            ' table.
            Dim translations As New Dictionary(Of String, String())()
            ' In each row, the key is the text as it appears on a control, followed by its form in
            ' languages 0 to 6 in that order. Some rows pass the same resource id in several
            ' slots, or reuse the key's id as a value; those slots then show the same text.
            translations.Add(StringResources.acl(616334001), New String() {StringResources.acl(616333995), StringResources.acl(616333989), StringResources.acl(616529246), StringResources.acl(616529239), StringResources.acl(616529218), StringResources.acl(616529275), StringResources.acl(616529256)})
            ' The key's own id fills slots 1 and 2. So under language 1 or 2 the control keeps its
            ' text, which is still a key, and a later switch to another language finds this row
            ' again.
            translations.Add(StringResources.acl(616529251), New String() {StringResources.acl(616529180), StringResources.acl(616529251), StringResources.acl(616529251), StringResources.acl(616529174), StringResources.acl(616529155), StringResources.acl(616529212), StringResources.acl(616529207)})
            translations.Add(StringResources.acl(616529186), New String() {StringResources.acl(616529375), StringResources.acl(616529357), StringResources.acl(616529404), StringResources.acl(616529386), StringResources.acl(616529309), StringResources.acl(616529288), StringResources.acl(616529337)})
            ' Slots 3, 5 and 6 use the same ids as a later row with a different key. In those
            ' languages both source texts end up showing the same string.
            translations.Add(StringResources.acl(616422964), New String() {StringResources.acl(616423130), StringResources.acl(616423105), StringResources.acl(616423144), StringResources.acl(616423058), StringResources.acl(616423093), StringResources.acl(616529334), StringResources.acl(616421711)})
            translations.Add(StringResources.acl(616528985), New String() {StringResources.acl(616528975), StringResources.acl(616529014), StringResources.acl(616528925), StringResources.acl(616528902), StringResources.acl(616529097), StringResources.acl(616529144), StringResources.acl(616529129)})
            translations.Add(StringResources.acl(616422560), New String() {StringResources.acl(616529032), StringResources.acl(616529078), StringResources.acl(616529748), StringResources.acl(616529778), StringResources.acl(616529721), StringResources.acl(616529708), StringResources.acl(616529861)})
            ' Slots 0, 3, 4, 5 and 6 share ids with a later row. The two source texts differ on
            ' screen only under languages 1 and 2.
            translations.Add(StringResources.acl(616423282), New String() {StringResources.acl(616529818), StringResources.acl(616529798), StringResources.acl(616529830), StringResources.acl(616529479), StringResources.acl(616529416), StringResources.acl(616529469), StringResources.acl(616529614)})
            translations.Add(StringResources.acl(616423393), New String() {StringResources.acl(616529633), StringResources.acl(616529544), StringResources.acl(616529599), StringResources.acl(616529575), StringResources.acl(616528240), StringResources.acl(616528239), StringResources.acl(616528134)})
            ' A later row repeats this whole seven-entry array under another key, so both keys
            ' translate identically in every language.
            translations.Add(StringResources.acl(616528165), New String() {StringResources.acl(616528342), StringResources.acl(616528383), StringResources.acl(616528280), StringResources.acl(616528258), StringResources.acl(616527961), StringResources.acl(616527944), StringResources.acl(616527983)})
            translations.Add(StringResources.acl(616527874), New String() {StringResources.acl(616527913), StringResources.acl(616528081), StringResources.acl(616528122), StringResources.acl(616528099), StringResources.acl(616528058), StringResources.acl(616528047), StringResources.acl(616528746)})
            translations.Add(StringResources.acl(616528651), New String() {StringResources.acl(616528695), StringResources.acl(616528863), StringResources.acl(616528888), StringResources.acl(616528865), StringResources.acl(616528816), StringResources.acl(616528807), StringResources.acl(616528480)})
            translations.Add(StringResources.acl(616528385), New String() {StringResources.acl(616528434), StringResources.acl(616528421), StringResources.acl(616528585), StringResources.acl(616528637), StringResources.acl(616528530), StringResources.acl(616528513), StringResources.acl(616528546)})
            translations.Add(StringResources.acl(616403853), New String() {StringResources.acl(616527177), StringResources.acl(616527230), StringResources.acl(616527206), StringResources.acl(616527118), StringResources.acl(616527149), StringResources.acl(616527324), StringResources.acl(616527357)})
            ' Slots 0 and 2 use the same id, so languages 0 and 2 show the same string for this
            ' key.
            translations.Add(StringResources.acl(616403866), New String() {StringResources.acl(616527258), StringResources.acl(616527245), StringResources.acl(616527258), StringResources.acl(616527290), StringResources.acl(616526943), StringResources.acl(616526926), StringResources.acl(616526959)})
            translations.Add(StringResources.acl(616404918), New String() {StringResources.acl(616526860), StringResources.acl(616526902), StringResources.acl(616527056), StringResources.acl(616527045), StringResources.acl(616526976), StringResources.acl(616527039), StringResources.acl(616527700)})
            translations.Add(StringResources.acl(616301352), New String() {StringResources.acl(616527735), StringResources.acl(616527627), StringResources.acl(616527661), StringResources.acl(616527823), StringResources.acl(616527758), StringResources.acl(616527797), StringResources.acl(616527486)})
            translations.Add(StringResources.acl(616373613), New String() {StringResources.acl(616373216), StringResources.acl(616373133), StringResources.acl(616373173), StringResources.acl(616372828), StringResources.acl(616372851), StringResources.acl(616372836), StringResources.acl(616372743)})
            translations.Add(StringResources.acl(616373300), New String() {StringResources.acl(616527371), StringResources.acl(616372407), StringResources.acl(616373077), StringResources.acl(616527402), StringResources.acl(616372993), StringResources.acl(616373046), StringResources.acl(616373195)})
            translations.Add(StringResources.acl(616374901), New String() {StringResources.acl(616527609), StringResources.acl(616527588), StringResources.acl(616527502), StringResources.acl(616527543), StringResources.acl(616526158), StringResources.acl(616526205), StringResources.acl(616526110)})
            translations.Add(StringResources.acl(616526141), New String() {StringResources.acl(616526117), StringResources.acl(616526275), StringResources.acl(616526310), StringResources.acl(616526214), StringResources.acl(616525899), StringResources.acl(616525950), StringResources.acl(616525835)})
            ' Slot 2 is the key itself. Choosing language 2 leaves this text unchanged and still
            ' matchable on the next switch.
            translations.Add(StringResources.acl(616525858), New String() {StringResources.acl(616526045), StringResources.acl(616526027), StringResources.acl(616525858), StringResources.acl(616526073), StringResources.acl(616526056), StringResources.acl(616526051), StringResources.acl(616525968)})
            translations.Add(StringResources.acl(616525967), New String() {StringResources.acl(616526010), StringResources.acl(616526007), StringResources.acl(616525988), StringResources.acl(616526675), StringResources.acl(616526708), StringResources.acl(616526703), StringResources.acl(616526608)})
            translations.Add(StringResources.acl(616403891), New String() {StringResources.acl(616526593), StringResources.acl(616526641), StringResources.acl(616526629), StringResources.acl(616526807), StringResources.acl(616526842), StringResources.acl(616526825), StringResources.acl(616526730)})
            translations.Add(StringResources.acl(616526769), New String() {StringResources.acl(616526754), StringResources.acl(616526419), StringResources.acl(616526406), StringResources.acl(616526441), StringResources.acl(616526352), StringResources.acl(616526351), StringResources.acl(616526382)})
            translations.Add(StringResources.acl(616526549), New String() {StringResources.acl(616526528), StringResources.acl(616526589), StringResources.acl(616526571), StringResources.acl(616526490), StringResources.acl(616526475), StringResources.acl(616526522), StringResources.acl(616526503)})
            ' Slot 2 is the key itself, as in several other rows, so language 2 keeps the original
            ' text for this entry.
            translations.Add(StringResources.acl(616525142), New String() {StringResources.acl(616525124), StringResources.acl(616525173), StringResources.acl(616525142), StringResources.acl(616525084), StringResources.acl(616525067), StringResources.acl(616525062), StringResources.acl(616525099)})
            translations.Add(StringResources.acl(616525272), New String() {StringResources.acl(616525261), StringResources.acl(616525300), StringResources.acl(616525212), StringResources.acl(616525189), StringResources.acl(616524890), StringResources.acl(616524873), StringResources.acl(616524906)})
            translations.Add(StringResources.acl(616350832), New String() {StringResources.acl(616524811), StringResources.acl(616524859), StringResources.acl(616524842), StringResources.acl(616525018), StringResources.acl(616525007), StringResources.acl(616525050), StringResources.acl(616525035)})
            translations.Add(StringResources.acl(616396092), New String() {StringResources.acl(616524952), StringResources.acl(616524929), StringResources.acl(616524969), StringResources.acl(616525648), StringResources.acl(616525685), StringResources.acl(616525670), StringResources.acl(616525627)})
            translations.Add(StringResources.acl(616396260), New String() {StringResources.acl(616525784), StringResources.acl(616525772), StringResources.acl(616525810), StringResources.acl(616525722), StringResources.acl(616525709), StringResources.acl(616525746), StringResources.acl(616525395)})
            translations.Add(StringResources.acl(616404559), New String() {StringResources.acl(616525438), StringResources.acl(616525420), StringResources.acl(616525338), StringResources.acl(616525320), StringResources.acl(616525355), StringResources.acl(616525350), StringResources.acl(616525517)})
            translations.Add(StringResources.acl(616525554), New String() {StringResources.acl(616525465), StringResources.acl(616525443), StringResources.acl(616525473), StringResources.acl(616524108), StringResources.acl(616524049), StringResources.acl(616524038), StringResources.acl(616524245)})
            translations.Add(StringResources.acl(616423183), New String() {StringResources.acl(616524278), StringResources.acl(616524185), StringResources.acl(616524172), StringResources.acl(616524166), StringResources.acl(616524193), StringResources.acl(616523868), StringResources.acl(616523845)})
            translations.Add(StringResources.acl(616523882), New String() {StringResources.acl(616523803), StringResources.acl(616523782), StringResources.acl(616523818), StringResources.acl(616523997), StringResources.acl(616524022), StringResources.acl(616524005), StringResources.acl(616523960)})
            translations.Add(StringResources.acl(616524635), New String() {StringResources.acl(616524609), StringResources.acl(616524649), StringResources.acl(616524575), StringResources.acl(616524600), StringResources.acl(616524767), StringResources.acl(616524736), StringResources.acl(616524689)})
            ' Slot 2 here is the key of the next row. After a switch to language 2, the control
            ' shows that key, and a later switch looks it up in the next row instead of this one.
            ' Both rows share slot 4, but the other slots can differ.
            translations.Add(StringResources.acl(616524726), New String() {StringResources.acl(616524708), StringResources.acl(616524374), StringResources.acl(616524400), StringResources.acl(616524397), StringResources.acl(616524290), StringResources.acl(616524349), StringResources.acl(616524498)})
            ' Slot 2 is this row's own key, so text that reached this string from the previous row
            ' stays put under language 2 and remains a key for later switches.
            translations.Add(StringResources.acl(616524400), New String() {StringResources.acl(616524487), StringResources.acl(616524520), StringResources.acl(616524400), StringResources.acl(616524433), StringResources.acl(616524290), StringResources.acl(616524470), StringResources.acl(616523095)})
            translations.Add(StringResources.acl(616375210), New String() {StringResources.acl(616523128), StringResources.acl(616523127), StringResources.acl(616523109), StringResources.acl(616523028), StringResources.acl(616523065), StringResources.acl(616523060), StringResources.acl(616523227)})
            translations.Add(StringResources.acl(616375286), New String() {StringResources.acl(616523212), StringResources.acl(616523252), StringResources.acl(616523164), StringResources.acl(616523141), StringResources.acl(616522846), StringResources.acl(616522829), StringResources.acl(616522852)})
            translations.Add(StringResources.acl(616365566), New String() {StringResources.acl(616522767), StringResources.acl(616522796), StringResources.acl(616522958), StringResources.acl(616522987), StringResources.acl(616522930), StringResources.acl(616522917), StringResources.acl(616523638)})
            translations.Add(StringResources.acl(616365455), New String() {StringResources.acl(616523533), StringResources.acl(616523573), StringResources.acl(616523740), StringResources.acl(616523726), StringResources.acl(616523745), StringResources.acl(616523664), StringResources.acl(616523697)})
            translations.Add(StringResources.acl(616374825), New String() {StringResources.acl(616523354), StringResources.acl(616523342), StringResources.acl(616523377), StringResources.acl(616523363), StringResources.acl(616523278), StringResources.acl(616523321), StringResources.acl(616523310)})
            translations.Add(StringResources.acl(616523473), New String() {StringResources.acl(616523461), StringResources.acl(616523489), StringResources.acl(616523402), StringResources.acl(616523445), StringResources.acl(616522060), StringResources.acl(616522107), StringResources.acl(616522010)})
            translations.Add(StringResources.acl(616301329), New String() {StringResources.acl(616521991), StringResources.acl(616522028), StringResources.acl(616522195), StringResources.acl(616522183), StringResources.acl(616522138), StringResources.acl(616522121), StringResources.acl(616522164)})
            translations.Add(StringResources.acl(616403785), New String() {StringResources.acl(616521823), StringResources.acl(616521796), StringResources.acl(616521836), StringResources.acl(616521747), StringResources.acl(616521782), StringResources.acl(616521765), StringResources.acl(616521920)})
            translations.Add(StringResources.acl(616301198), New String() {StringResources.acl(616521963), StringResources.acl(616521877), StringResources.acl(616521905), StringResources.acl(616521895), StringResources.acl(616522618), StringResources.acl(616522601), StringResources.acl(616522518)})
            translations.Add(StringResources.acl(616522539), New String() {StringResources.acl(616522709), StringResources.acl(616522730), StringResources.acl(616522630), StringResources.acl(616522659), StringResources.acl(616522342), StringResources.acl(616522249), StringResources.acl(616522450)})
            translations.Add(StringResources.acl(616522467), New String() {StringResources.acl(616522376), StringResources.acl(616522431), StringResources.acl(616522404), StringResources.acl(616521036), StringResources.acl(616521061), StringResources.acl(616520982), StringResources.acl(616521007)})
            translations.Add(StringResources.acl(616404974), New String() {StringResources.acl(616521166), StringResources.acl(616521210), StringResources.acl(616521206), StringResources.acl(616521187), StringResources.acl(616521100), StringResources.acl(616521095), StringResources.acl(616521130)})
            translations.Add(StringResources.acl(616521127), New String() {StringResources.acl(616520780), StringResources.acl(616520819), StringResources.acl(616520732), StringResources.acl(616520708), StringResources.acl(616520927), StringResources.acl(616520906), StringResources.acl(616520939)})
            ' Slots 0 and 2 repeat one id. A later row shares slots 0, 2, 3, 5 and 6 with this one
            ' but has its own slots 1 and 4.
            translations.Add(StringResources.acl(616397432), New String() {StringResources.acl(616520846), StringResources.acl(616520882), StringResources.acl(616520846), StringResources.acl(616521560), StringResources.acl(616521595), StringResources.acl(616521580), StringResources.acl(616521473)})
            translations.Add(StringResources.acl(616521506), New String() {StringResources.acl(616521685), StringResources.acl(616521714), StringResources.acl(616521629), StringResources.acl(616521606), StringResources.acl(616521301), StringResources.acl(616521284), StringResources.acl(616521313)})
            translations.Add(StringResources.acl(616422932), New String() {StringResources.acl(616521220), StringResources.acl(616521269), StringResources.acl(616521433), StringResources.acl(616521418), StringResources.acl(616521443), StringResources.acl(616521362), StringResources.acl(616521399)})
            translations.Add(StringResources.acl(616422540), New String() {StringResources.acl(616520012), StringResources.acl(616520062), StringResources.acl(616520035), StringResources.acl(616519945), StringResources.acl(616519974), StringResources.acl(616520149), StringResources.acl(616520168)})
            ' Only slots 0 to 2 and 4 are specific to this key. Slots 3, 5 and 6 are the same as
            ' an earlier row's.
            translations.Add(StringResources.acl(616520075), New String() {StringResources.acl(616520121), StringResources.acl(616520104), StringResources.acl(616520103), StringResources.acl(616423058), StringResources.acl(616519765), StringResources.acl(616529334), StringResources.acl(616421711)})
            translations.Add(StringResources.acl(616397755), New String() {StringResources.acl(616519748), StringResources.acl(616519793), StringResources.acl(616519787), StringResources.acl(616519782), StringResources.acl(616519701), StringResources.acl(616519680), StringResources.acl(616519731)})
            translations.Add(StringResources.acl(616396057), New String() {StringResources.acl(616519712), StringResources.acl(616519894), StringResources.acl(616519931), StringResources.acl(616519905), StringResources.acl(616519814), StringResources.acl(616519861), StringResources.acl(616520526)})
            translations.Add(StringResources.acl(616520559), New String() {StringResources.acl(616520468), StringResources.acl(616520510), StringResources.acl(616520485), StringResources.acl(616520654), StringResources.acl(616520677), StringResources.acl(616520598), StringResources.acl(616520631)})
            ' Slots 4 and 6 share ids with an earlier row, so under languages 4 and 6 both keys
            ' show the same text.
            translations.Add(StringResources.acl(616520276), New String() {StringResources.acl(616520313), StringResources.acl(616520293), StringResources.acl(616520194), StringResources.acl(616520236), StringResources.acl(616521301), StringResources.acl(616520441), StringResources.acl(616521313)})
            ' This row's slot 0 and slots 3 to 6 match an earlier row, so the two keys differ only
            ' in languages 1 and 2.
            translations.Add(StringResources.acl(616422621), New String() {StringResources.acl(616529818), StringResources.acl(616520350), StringResources.acl(616520326), StringResources.acl(616529479), StringResources.acl(616529416), StringResources.acl(616529469), StringResources.acl(616529614)})
            translations.Add(StringResources.acl(616403238), New String() {StringResources.acl(616520366), StringResources.acl(616519005), StringResources.acl(616518989), StringResources.acl(616519037), StringResources.acl(616518940), StringResources.acl(616518935), StringResources.acl(616518970)})
            translations.Add(StringResources.acl(616518955), New String() {StringResources.acl(616519129), StringResources.acl(616519113), StringResources.acl(616519152), StringResources.acl(616519150), StringResources.acl(616519069), StringResources.acl(616519048), StringResources.acl(616519095)})
            translations.Add(StringResources.acl(616373564), New String() {StringResources.acl(616518744), StringResources.acl(616518730), StringResources.acl(616518779), StringResources.acl(616518763), StringResources.acl(616518674), StringResources.acl(616518671), StringResources.acl(616518710)})
            translations.Add(StringResources.acl(616403739), New String() {StringResources.acl(616518873), StringResources.acl(616518856), StringResources.acl(616518909), StringResources.acl(616518881), StringResources.acl(616518794), StringResources.acl(616518789), StringResources.acl(616518826)})
            translations.Add(StringResources.acl(616519515), New String() {StringResources.acl(616519503), StringResources.acl(616519542), StringResources.acl(616519441), StringResources.acl(616519486), StringResources.acl(616519637), StringResources.acl(616519620), StringResources.acl(616519651)})
            translations.Add(StringResources.acl(616375183), New String() {StringResources.acl(616519566), StringResources.acl(616519602), StringResources.acl(616519258), StringResources.acl(616519247), StringResources.acl(616519192), StringResources.acl(616519191), StringResources.acl(616519208)})
            translations.Add(StringResources.acl(616519379), New String() {StringResources.acl(616519420), StringResources.acl(616519325), StringResources.acl(616519358), StringResources.acl(616422383), StringResources.acl(616517983), StringResources.acl(616421965), StringResources.acl(616517954)})
            translations.Add(StringResources.acl(616423342), New String() {StringResources.acl(616517907), StringResources.acl(616517947), StringResources.acl(616517923), StringResources.acl(616518089), StringResources.acl(616518040), StringResources.acl(616518025), StringResources.acl(616518056)})
            ' Slots 1 and 2 hold the same id, so languages 1 and 2 share one string for this key.
            translations.Add(StringResources.acl(616423368), New String() {StringResources.acl(616517713), StringResources.acl(616517697), StringResources.acl(616517697), StringResources.acl(616517744), StringResources.acl(616517657), StringResources.acl(616517652), StringResources.acl(616517693)})
            translations.Add(StringResources.acl(616517664), New String() {StringResources.acl(616517853), StringResources.acl(616517835), StringResources.acl(616517835), StringResources.acl(616517881), StringResources.acl(616517870), StringResources.acl(616517785), StringResources.acl(616517772)})
            translations.Add(StringResources.acl(616423032), New String() {StringResources.acl(616517821), StringResources.acl(616518494), StringResources.acl(616518522), StringResources.acl(616518499), StringResources.acl(616518432), StringResources.acl(616518613), StringResources.acl(616518554)})
            translations.Add(StringResources.acl(616397663), New String() {StringResources.acl(616518561), StringResources.acl(616518223), StringResources.acl(616518249), StringResources.acl(616518161), StringResources.acl(616518192), StringResources.acl(616518191), StringResources.acl(616518348)})
            translations.Add(StringResources.acl(616403075), New String() {StringResources.acl(616518387), StringResources.acl(616518374), StringResources.acl(616518284), StringResources.acl(616518320), StringResources.acl(616516955), StringResources.acl(616516950), StringResources.acl(616516991)})
            translations.Add(StringResources.acl(616403037), New String() {StringResources.acl(616516964), StringResources.acl(616516866), StringResources.acl(616516901), StringResources.acl(616517060), StringResources.acl(616517023), StringResources.acl(616517006), StringResources.acl(616517039)})
            translations.Add(StringResources.acl(616301130), New String() {StringResources.acl(616516728), StringResources.acl(616516705), StringResources.acl(616301085), StringResources.acl(616516610), StringResources.acl(616516823), StringResources.acl(616516850), StringResources.acl(616516743)})
            translations.Add(StringResources.acl(616404500), New String() {StringResources.acl(616517464), StringResources.acl(616517451), StringResources.acl(616517498), StringResources.acl(616517495), StringResources.acl(616517398), StringResources.acl(616517377), StringResources.acl(616517420)})
            translations.Add(StringResources.acl(616406994), New String() {StringResources.acl(616517585), StringResources.acl(616517627), StringResources.acl(616517607), StringResources.acl(616406944), StringResources.acl(616406651), StringResources.acl(616517507), StringResources.acl(616406533)})
            translations.Add(StringResources.acl(616517540), New String() {StringResources.acl(616517207), StringResources.acl(616517244), StringResources.acl(616517221), StringResources.acl(616517130), StringResources.acl(616517161), StringResources.acl(616517336), StringResources.acl(616517319)})
            translations.Add(StringResources.acl(616301221), New String() {StringResources.acl(616517344), StringResources.acl(616517261), StringResources.acl(616517288), StringResources.acl(616515933), StringResources.acl(616515868), StringResources.acl(616515851), StringResources.acl(616516060)})
            ' Same seven values as an earlier row under a different key, so both source texts end
            ' up displaying identically in every language.
            translations.Add(StringResources.acl(616403925), New String() {StringResources.acl(616525261), StringResources.acl(616525300), StringResources.acl(616525212), StringResources.acl(616525189), StringResources.acl(616524890), StringResources.acl(616524873), StringResources.acl(616524906)})
            translations.Add(StringResources.acl(616373264), New String() {StringResources.acl(616516039), StringResources.acl(616516084), StringResources.acl(616516065), StringResources.acl(616515986), StringResources.acl(616515973), StringResources.acl(616516016), StringResources.acl(616516003)})
            translations.Add(StringResources.acl(616373467), New String() {StringResources.acl(616515668), StringResources.acl(616515708), StringResources.acl(616515683), StringResources.acl(616515593), StringResources.acl(616515628), StringResources.acl(616515805), StringResources.acl(616515782)})
            translations.Add(StringResources.acl(616301436), New String() {StringResources.acl(616515823), StringResources.acl(616515734), StringResources.acl(616515773), StringResources.acl(616515746), StringResources.acl(616516427), StringResources.acl(616516476), StringResources.acl(616516379)})
            ' Slots 0 and 1 are identical, so switching between languages 0 and 1 shows no change
            ' for this text.
            translations.Add(StringResources.acl(616332037), New String() {StringResources.acl(616516358), StringResources.acl(616516358), StringResources.acl(616516402), StringResources.acl(616516399), StringResources.acl(616516566), StringResources.acl(616516545), StringResources.acl(616516604)})
            ' The key's own id is in slot 1. Under language 1 this control keeps its original text
            ' and stays matchable.
            translations.Add(StringResources.acl(616300773), New String() {StringResources.acl(616516587), StringResources.acl(616300773), StringResources.acl(616516508), StringResources.acl(616516494), StringResources.acl(616516521), StringResources.acl(616516188), StringResources.acl(616516203)})
            translations.Add(StringResources.acl(616300741), New String() {StringResources.acl(616516116), StringResources.acl(616516101), StringResources.acl(616516150), StringResources.acl(616516312), StringResources.acl(616516345), StringResources.acl(616516332), StringResources.acl(616516231)})
            translations.Add(StringResources.acl(616365063), New String() {StringResources.acl(616516256), StringResources.acl(616514910), StringResources.acl(616514891), StringResources.acl(616514936), StringResources.acl(616514921), StringResources.acl(616514916), StringResources.acl(616514825)})
            ' Slots 1 and 2 repeat one id, so these two languages render this key alike.
            translations.Add(StringResources.acl(616403762), New String() {StringResources.acl(616514876), StringResources.acl(616514850), StringResources.acl(616514850), StringResources.acl(616515016), StringResources.acl(616515053), StringResources.acl(616514952), StringResources.acl(616514999)})
            ' Slots 0, 1 and 2 all hold the key's own id. With language 0, 1 or 2 the control's
            ' text does not change, and only languages 3 to 6 replace it.
            translations.Add(StringResources.acl(616404088), New String() {StringResources.acl(616404088), StringResources.acl(616404088), StringResources.acl(616404088), StringResources.acl(616404072), StringResources.acl(616403985), StringResources.acl(616403970), StringResources.acl(616404005)})
            ' The key's own id fills slots 1 and 2, while slot 0 differs, so only language 0 among
            ' the first three changes this text.
            translations.Add(StringResources.acl(616404674), New String() {StringResources.acl(616514632), StringResources.acl(616404674), StringResources.acl(616404674), StringResources.acl(616514631), StringResources.acl(616514658), StringResources.acl(616514591), StringResources.acl(616514622)})
            translations.Add(StringResources.acl(616352566), New String() {StringResources.acl(616514595), StringResources.acl(616514769), StringResources.acl(616514752), StringResources.acl(616514814), StringResources.acl(616514789), StringResources.acl(616514706), StringResources.acl(616514695)})
            translations.Add(StringResources.acl(616351179), New String() {StringResources.acl(616514730), StringResources.acl(616515420), StringResources.acl(616515404), StringResources.acl(616515452), StringResources.acl(616515425), StringResources.acl(616515356), StringResources.acl(616515341)})
            translations.Add(StringResources.acl(616515390), New String() {StringResources.acl(616515370), StringResources.acl(616515544), StringResources.acl(616515539), StringResources.acl(616515534), StringResources.acl(616515569), StringResources.acl(616515564), StringResources.acl(616515487)})
            translations.Add(StringResources.acl(616395851), New String() {StringResources.acl(616515470), StringResources.acl(616515504), StringResources.acl(616515504), StringResources.acl(616515490), StringResources.acl(616515151), StringResources.acl(616515194), StringResources.acl(616515097)})
            translations.Add(StringResources.acl(616395960), New String() {StringResources.acl(616515072), StringResources.acl(616515121), StringResources.acl(616515108), StringResources.acl(616515286), StringResources.acl(616515315), StringResources.acl(616515298), StringResources.acl(616515205)})
            ' Slot 0 and slot 2 share one id, and this array also shares slots 0, 2, 3, 5 and 6
            ' with an earlier row.
            translations.Add(StringResources.acl(616515234), New String() {StringResources.acl(616520846), StringResources.acl(616513878), StringResources.acl(616520846), StringResources.acl(616521560), StringResources.acl(616513916), StringResources.acl(616521580), StringResources.acl(616521473)})
            translations.Add(StringResources.acl(616397053), New String() {StringResources.acl(616513901), StringResources.acl(616513802), StringResources.acl(616513846), StringResources.acl(616514003), StringResources.acl(616514018), StringResources.acl(616513937), StringResources.acl(616513960)})
            ' Slot 2 reuses the slot-2 id of an earlier row, so both keys show the same string
            ' under language 2.
            translations.Add(StringResources.acl(616396162), New String() {StringResources.acl(616513623), StringResources.acl(616513663), StringResources.acl(616525810), StringResources.acl(616513638), StringResources.acl(616513595), StringResources.acl(616513568), StringResources.acl(616513785)})
            translations.Add(StringResources.acl(616397498), New String() {StringResources.acl(616513762), StringResources.acl(616513687), StringResources.acl(616513727), StringResources.acl(616513702), StringResources.acl(616514431), StringResources.acl(616514400), StringResources.acl(616514365)})
            ' The whole array equals an earlier row's, so both keys produce the same text in every
            ' language.
            translations.Add(StringResources.acl(616514526), New String() {StringResources.acl(616528342), StringResources.acl(616528383), StringResources.acl(616528280), StringResources.acl(616528258), StringResources.acl(616527961), StringResources.acl(616527944), StringResources.acl(616527983)})
            ' This key is the same string as the language 2 entry of an earlier row, and its array
            ' matches that row. So text already showing in language 2 is still found and
            ' re-translated on a later switch.
            translations.Add(StringResources.acl(616301085), New String() {StringResources.acl(616516728), StringResources.acl(616516705), StringResources.acl(616301085), StringResources.acl(616516610), StringResources.acl(616516823), StringResources.acl(616516850), StringResources.acl(616516743)})
            translations.Add(StringResources.acl(616351031), New String() {StringResources.acl(616514511), StringResources.acl(616514550), StringResources.acl(616514461), StringResources.acl(616514435), StringResources.acl(616514138), StringResources.acl(616514121), StringResources.acl(616514148)})
            ' Slot 0 is the key's own id, so only language 0 leaves this control's text as it was.
            translations.Add(StringResources.acl(616352325), New String() {StringResources.acl(616352325), StringResources.acl(616514051), StringResources.acl(616514097), StringResources.acl(616514080), StringResources.acl(616514259), StringResources.acl(616514254), StringResources.acl(616514299)})
            translations.Add(StringResources.acl(616514284), New String() {StringResources.acl(616514203), StringResources.acl(616514188), StringResources.acl(616514238), StringResources.acl(616514223), StringResources.acl(616512890), StringResources.acl(616512885), StringResources.acl(616512794)})
            translations.Add(StringResources.acl(616512779), New String() {StringResources.acl(616512830), StringResources.acl(616512985), StringResources.acl(616512961), StringResources.acl(616513007), StringResources.acl(616512902), StringResources.acl(616512949), StringResources.acl(616512598)})
            translations.Add(StringResources.acl(616352505), New String() {StringResources.acl(616512625), StringResources.acl(616512540), StringResources.acl(616512515), StringResources.acl(616512567), StringResources.acl(616512706), StringResources.acl(616512753), StringResources.acl(616512668)})
            translations.Add(StringResources.acl(616350811), New String() {StringResources.acl(616512697), StringResources.acl(616512675), StringResources.acl(616513352), StringResources.acl(616513405), StringResources.acl(616513288), StringResources.acl(616513337), StringResources.acl(616513318)})
            translations.Add(StringResources.acl(616351004), New String() {StringResources.acl(616513475), StringResources.acl(616513513), StringResources.acl(616513437), StringResources.acl(616513411), StringResources.acl(616513442), StringResources.acl(616513105), StringResources.acl(616513138)})
            translations.Add(StringResources.acl(616351070), New String() {StringResources.acl(616513053), StringResources.acl(616513028), StringResources.acl(616513065), StringResources.acl(616513233), StringResources.acl(616513268), StringResources.acl(616513251), StringResources.acl(616513158)})
            translations.Add(StringResources.acl(616352648), New String() {StringResources.acl(616513187), StringResources.acl(616511813), StringResources.acl(616511846), StringResources.acl(616511806), StringResources.acl(616511995), StringResources.acl(616511982), StringResources.acl(616511927)})
            translations.Add(StringResources.acl(616350738), New String() {StringResources.acl(616511566), StringResources.acl(616511607), StringResources.acl(616511505), StringResources.acl(616511549), StringResources.acl(616511686), StringResources.acl(616511723), StringResources.acl(616511678)})
            translations.Add(StringResources.acl(616352493), New String() {StringResources.acl(616512331), StringResources.acl(616512365), StringResources.acl(616512269), StringResources.acl(616512303), StringResources.acl(616512490), StringResources.acl(616512413), StringResources.acl(616512432)})
            ' Publishing the finished table is the only step that touches the shared field.
            _translations = translations
        End If
    End Sub

    ''' <summary>
    ''' Walks the control and all its descendants depth-first. It replaces Text and ListBox entries
    ''' whose current text is a key, using an exact, case-sensitive match (the default Dictionary
    ''' comparer). Text with no row is left as it is. After one switch, a later switch finds a row
    ''' only if the text now on screen is itself a key.
    ''' </summary>
    Public Sub TranslateControl(ByVal control As Control)
        ' Loads lazily, so callers need not call LoadTranslations first.
        If _translations Is Nothing Then
            ' This call fills _translations before the lookups below read it. If LoadTranslations
            ' throws, nothing here catches it, and the exception leaves TranslateControl before
            ' any control is changed.
            LoadTranslations()
        End If
        ' The range check runs first, so with -1 no lookup happens. An index above 6 would throw
        ' IndexOutOfRangeException here, because every array holds seven entries.
        If _selectedLanguage >= 0 AndAlso _translations.ContainsKey(control.Text) Then
            ' Traced with _selectedLanguage at 3: a control whose Text equals a key receives the
            ' fourth entry of that key's array. If the index is 7, the first matching control
            ' throws. Controls already visited keep their new text, and the rest stay unchanged.
            control.Text = _translations(control.Text)(_selectedLanguage)
        End If
        ' ListBox entries are not child controls, so they need this separate pass. Other
        ' list-style controls only have their own Text translated, not their entries.
        If TypeOf control Is ListBox Then
            ' The cast cannot fail, because the TypeOf test above has already confirmed the type.
            Dim listBox As ListBox = CType(control, ListBox)
            ' With an empty list, Count - 1 is -1, so the loop body never runs.
            For i As Integer = 0 To listBox.Items.Count - 1
                ' Items may be any object and are matched by ToString. A matched item is replaced
                ' by a plain string, so the original object is gone from that slot afterwards.
                Dim itemText As String = listBox.Items(i).ToString()
                ' The language check is repeated for each item, but _selectedLanguage is read from
                ' the shared field and is not changed during this call, so every item sees the
                ' same index.
                If _selectedLanguage >= 0 AndAlso _translations.ContainsKey(itemText) Then
                    ' Assigning by index keeps Items.Count unchanged, so the loop bounds computed
                    ' at the start stay valid.
                    listBox.Items(i) = _translations(itemText)(_selectedLanguage)
                End If
            Next
        End If
        ' Recursion depth equals the nesting depth of containers on the form.
        For Each child As Control In control.Controls
            ' Each control's own Text and items are handled before its children. A ListBox's
            ' children, if any, are visited after its entries.
            TranslateControl(child)
        Next
    End Sub

    ''' <summary>
    ''' languageIndex must be -1 to 6. It is stored before translating because TranslateControl
    ''' reads the field, not a parameter. This does not persist the choice; SaveLanguage does that.
    ''' </summary>
    Public Sub ApplyLanguage(ByVal form As Form, ByVal languageIndex As Integer)
        ' The index is stored before validation. A value outside -1 to 6 stays in the field even
        ' if the translation below throws.
        _selectedLanguage = languageIndex
        ' The form's own Text is translated too, since TranslateControl starts with the control it
        ' is given before descending.
        TranslateControl(form)
        ' Languages 5 and 6 are laid out right to left. Or evaluates both sides, which is harmless
        ' with plain comparisons.
        If languageIndex = 5 Or languageIndex = 6 Then
            ' Example: index 5 sets right-to-left here. A later call with index 3 takes the path
            ' below and switches the form back to left-to-right.
            form.RightToLeft = RightToLeft.Yes
            ' In Windows Forms, RightToLeftLayout mirrors the form only while RightToLeft is Yes,
            ' so both are set together.
            form.RightToLeftLayout = True
            ' Returning here skips the left-to-right reset below, which would otherwise undo the
            ' two settings just made.
            Return
        End If
        ' Every other index, including -1, restores left-to-right, so switching away from 5 or 6
        ' undoes the mirroring.
        form.RightToLeft = RightToLeft.No
        ' With index -1, no text is replaced, but the layout is still forced to left-to-right.
        form.RightToLeftLayout = False
    End Sub

    ''' <summary>
    ''' Returns the saved index and sets _selectedLanguage only when the file's text parses as a
    ''' whole number from -1 to 6. A missing, empty, non-numeric or out-of-range file yields -1 and
    ''' leaves _selectedLanguage unchanged. Example: "6" followed by a newline returns 6 after Trim,
    ''' while "7" returns -1.
    ''' </summary>
    Public Function LoadSavedLanguage() As Integer
        ' Both the existence check and the read are inside the Try, so a file that vanishes or is
        ' locked between them lands in the Catch.
        Try
            ' Joined by plain concatenation rather than Path.Combine, so the appended string alone
            ' determines what sits between the program folder and the file name.
            Dim filePath As String = Application.StartupPath & StringResources.acl(616332965)
            ' TryParse sets value to 0 on failure, but that 0 is never used, because the condition
            ' fails and the function falls through to return -1.
            Dim value As Integer
            ' AndAlso short-circuits, so the file is read only if it exists, and the range test
            ' runs only on a successfully parsed number.
            If File.Exists(filePath) AndAlso Integer.TryParse(File.ReadAllText(filePath).Trim(), value) AndAlso value >= -1 AndAlso value <= 6 Then
                ' A saved -1 also reaches this line. It returns the same -1 as a failure, but it
                ' writes -1 into the field explicitly, which callers can't tell apart from the
                ' return value alone.
                _selectedLanguage = value
                Return value
            End If
        Catch ex As Exception
            ' Read errors, such as access being denied, show a message and then fall through to
            ' return -1, so startup continues with no language selected.
            MessageBox.Show(StringResources.acl(616512073) & ex.Message)
        End Try
        ' Reached when the file is missing, when its content is rejected, or after a caught
        ' exception. In every such case _selectedLanguage keeps whatever value it had.
        Return -1
    End Function

    ''' <summary>
    ''' Writes the index as plain decimal text, replacing the whole file. There is no range check
    ''' here. A value outside -1 to 6 is written, but LoadSavedLanguage rejects it on the next start
    ''' and returns -1.
    ''' </summary>
    Public Sub SaveLanguage(ByVal languageIndex As Integer)
        ' Path building, file creation and writing all sit inside this Try, so any of them failing
        ' ends in the same message.
        Try
            ' This must stay identical to the path in LoadSavedLanguage so that a save is read
            ' back on the next start.
            Dim filePath As String = Application.StartupPath & StringResources.acl(616332965)
            ' Only a missing file is created here. An existing file is left for WriteAllText,
            ' which replaces its whole contents.
            If Not File.Exists(filePath) Then
                ' Dispose closes the handle that File.Create returns. Without it the file stays
                ' open, and WriteAllText would fail with a sharing violation.
                File.Create(filePath).Dispose()
            End If
            ' Example: index 5 writes the single character 5, and -1 writes -1. With no newline
            ' added, LoadSavedLanguage parses the text directly.
            File.WriteAllText(filePath, languageIndex.ToString())
            ' Set only after the write succeeds, so a failed save leaves the in-memory choice as
            ' it was. This does not re-translate any open form; ApplyLanguage does that.
            _selectedLanguage = languageIndex
        Catch ex As Exception
            ' Failures are reported to the user and swallowed, so callers get no indication that
            ' the choice was not saved.
            MessageBox.Show(StringResources.acl(616512104) & ex.Message)
        End Try
    End Sub

End Module
