Partial Public Class frmEditor
    Inherits Form

    ''' <summary>
    ''' Turns the HTML decimal character codes listed below back into the symbols they stand for and
    ''' returns the result. Only the exact forms written here are matched, such as "&amp;#593;",
    ''' with the trailing semicolon and no leading zeros. "&amp;#593" without the semicolon, the
    ''' hexadecimal form "&amp;#x251;", zero-padded digits and named entities are all left as they
    ''' are. Each code is handled by its own Replace call, and each call walks the whole string and
    ''' builds a new one, so the cost grows with both the text length and the number of entries. The
    ''' Text argument itself is never changed. An empty or Nothing input comes back as Nothing from
    ''' Microsoft.VisualBasic Replace, not as an empty string. Callers that need a string should
    ''' check for this.
    ''' </summary>
    Public Function HTMLDecimal2Unicode(ByVal Text As String) As String
        'ɑ	Latin Small Letter Alpha
        Dim sBuff As String = Text
        ' The order of these Replace calls does not matter. Every search string starts with "&#"
        ' and ends with ";", so no pattern can sit inside another one. No replacement text
        ' contains "&" or "#", so one step's output can never form a code that a later step would
        ' decode. New entries keep this property as long as the replacement contains neither
        ' character. Two entries break the one-code-to-one-character pattern: "&#676;" becomes the
        ' two letters "dʒ" and "&#679;" becomes "tʃ", not the single digraph characters named in
        ' their comments. The decoded text can therefore be longer than a per-code count suggests.
        ' Encoding those letters again will not give back the original single code. The combining
        ' marks further down are inserted on their own, so each one attaches to whatever character
        ' comes before it in the decoded text.
        sBuff = Replace(sBuff, "&#593;", "ɑ")
        'ɐ	Latin Small Letter Turned A
        sBuff = Replace(sBuff, "&#592;", "ɐ")
        'ɒ	Latin Small Letter Turned Alpha
        sBuff = Replace(sBuff, "&#594;", "ɒ")
        'æ	Latin Small Letter Ae
        sBuff = Replace(sBuff, "&#230;", "æ")
        'ɓ	Latin Small Letter B Hook
        sBuff = Replace(sBuff, "&#595;", "ɓ")
        'ʙ	Latin Letter Small Capital B
        sBuff = Replace(sBuff, "&#665;", "ʙ")
        'β	Greek Small Letter Beta
        sBuff = Replace(sBuff, "&#946;", "β")
        'ɔ	Latin Small Letter Open O
        sBuff = Replace(sBuff, "&#596;", "ɔ")
        'ɕ	Latin Small Letter C Curl
        sBuff = Replace(sBuff, "&#597;", "ɕ")
        'ç	Latin Small Letter C Cedilla
        sBuff = Replace(sBuff, "&#231;", "ç")
        'ɗ	Latin Small Letter D Hook
        sBuff = Replace(sBuff, "&#599;", "ɗ")
        'ɖ	Latin Small Letter D Tail
        sBuff = Replace(sBuff, "&#598;", "ɖ")
        'ð	Latin Small Letter Eth
        sBuff = Replace(sBuff, "&#240;", "ð")
        'ʤ	Latin Small Letter Dezh Digraph
        sBuff = Replace(sBuff, "&#676;", "dʒ")
        'ə	Latin Small Letter Schwa
        sBuff = Replace(sBuff, "&#601;", "ə")
        'ɘ	Latin Small Letter Closed Barred Rev Epsilon
        sBuff = Replace(sBuff, "&#600;", "ɘ")
        'ɚ	Schwa With Hook
        sBuff = Replace(sBuff, "&#602;", "ɚ")
        'ɛ	Latin Small Letter Open E
        sBuff = Replace(sBuff, "&#603;", "ɛ")
        'ɜ	Latin Small Letter Reversed Open E
        sBuff = Replace(sBuff, "&#604;", "ɜ")
        'ɝ	Reversed Open E With Hook
        sBuff = Replace(sBuff, "&#605;", "ɝ")
        'ɞ	Latin Small Letter Closed Rev Open E
        sBuff = Replace(sBuff, "&#606;", "ɞ")
        'ɟ	Latin Small Letter Dotless J With Stroke
        sBuff = Replace(sBuff, "&#607;", "ɟ")
        'ʄ	Latin Small Letter Dotless J With Stroke And Hook
        sBuff = Replace(sBuff, "&#644;", "ʄ")
        'ɡ	Latin Small Letter Script G
        sBuff = Replace(sBuff, "&#609;", "ɡ")
        'ɠ	Latin Small Letter G Hook
        sBuff = Replace(sBuff, "&#608;", "ɠ")
        'ɢ	Latin Letter Small Capital G
        sBuff = Replace(sBuff, "&#610;", "ɢ")
        'ʛ	Latin Letter Small Capital G With Hook
        sBuff = Replace(sBuff, "&#667;", "ʛ")
        'ɦ	Latin Small Letter H With Hook
        sBuff = Replace(sBuff, "&#614;", "ɦ")
        'ɧ	Latin Small Ligature Heng
        sBuff = Replace(sBuff, "&#615;", "ɧ")
        'ħ	Latin Small Letter H With Stroke
        sBuff = Replace(sBuff, "&#295;", "ħ")
        'ɥ	Latin Small Letter Turned H
        sBuff = Replace(sBuff, "&#613;", "ɥ")
        'ʜ	Latin Letter Small Capital H
        sBuff = Replace(sBuff, "&#668;", "ʜ")
        'ɨ	Latin Small Letter I With Stroke
        sBuff = Replace(sBuff, "&#616;", "ɨ")
        'ɪ	Latin Letter Small Capital I
        sBuff = Replace(sBuff, "&#618;", "ɪ")
        'ʝ	Latin Small Letter J With Curl
        sBuff = Replace(sBuff, "&#669;", "ʝ")
        'ɭ	Latin Small Letter L With Retroflex Hook
        sBuff = Replace(sBuff, "&#621;", "ɭ")
        'ɬ	Latin Small Letter Lezh
        sBuff = Replace(sBuff, "&#620;", "ɬ")
        'ɫ	Latin Small Letter L With Middle Tilde L
        sBuff = Replace(sBuff, "&#619;", "ɫ")
        'ɮ	Latin Small Letter L With Belt
        sBuff = Replace(sBuff, "&#622;", "ɮ")
        'ʟ	Letter Small Capital L
        sBuff = Replace(sBuff, "&#671;", "ʟ")
        'ɱ	Latin Small Letter M With Hook
        sBuff = Replace(sBuff, "&#625;", "ɱ")
        'ɯ	Latin Small Letter Turned M
        sBuff = Replace(sBuff, "&#623;", "ɯ")
        'ɰ	Latin Small Letter Turned M With Long Leg
        sBuff = Replace(sBuff, "&#624;", "ɰ")
        'ŋ	Latin Small Letter Eng
        sBuff = Replace(sBuff, "&#331;", "ŋ")
        'ɳ	Latin Small Letter N With Long Right Leg
        sBuff = Replace(sBuff, "&#627;", "ɳ")
        'ɲ	Latin Small Letter N With Left Hook
        sBuff = Replace(sBuff, "&#626;", "ɲ")
        'ɴ	Latin Letter Small Capital N
        sBuff = Replace(sBuff, "&#628;", "ɴ")
        'ø	Latin Small Letter O With Stroke
        sBuff = Replace(sBuff, "&#248;", "ø")
        'ɵ	Latin Small Letter Barred O
        sBuff = Replace(sBuff, "&#629;", "ɵ")
        'ɸ	Latin Small Letter Phi
        sBuff = Replace(sBuff, "&#632;", "ɸ")
        'θ	Greek Small Letter Theta
        sBuff = Replace(sBuff, "&#952;", "θ")
        'œ	Latin Small Ligature Oe
        sBuff = Replace(sBuff, "&#339;", "œ")
        'ɶ	Latin Letter Small Capital Oe
        sBuff = Replace(sBuff, "&#630;", "ɶ")
        'ʘ	Latin Letter Bilabial Click
        sBuff = Replace(sBuff, "&#664;", "ʘ")
        'ɹ	Latin Small Letter Turned R
        sBuff = Replace(sBuff, "&#633;", "ɹ")
        'ɺ	Latin Small Letter Turned R With Long Leg
        sBuff = Replace(sBuff, "&#634;", "ɺ")
        'ɾ	Latin Small Letter R With Fishhook
        sBuff = Replace(sBuff, "&#638;", "ɾ")
        'ɻ	Latin Small Letter Turned R With Hook
        sBuff = Replace(sBuff, "&#635;", "ɻ")
        'ʀ	Latin Letter Small Capital R
        sBuff = Replace(sBuff, "&#640;", "ʀ")
        'ʁ	Latin Letter Inverted Small Capital R
        sBuff = Replace(sBuff, "&#641;", "ʁ")
        'ɽ	Latin Small Letter R With Tail
        sBuff = Replace(sBuff, "&#637;", "ɽ")
        'ʂ	Latin Small Letter S With Hook
        sBuff = Replace(sBuff, "&#642;", "ʂ")
        'ʃ	Latin Small Letter Esh
        sBuff = Replace(sBuff, "&#643;", "ʃ")
        'ʈ	Latin Small Letter T With Retroflex Hook
        sBuff = Replace(sBuff, "&#648;", "ʈ")
        'ʧ	Latin Small Letter Tesh Digraph
        sBuff = Replace(sBuff, "&#679;", "tʃ")
        'ʉ	Latin Small Letter U Bar
        sBuff = Replace(sBuff, "&#649;", "ʉ")
        'ʋ	Latin Small Letter V With Hook
        sBuff = Replace(sBuff, "&#651;", "ʋ")
        'ʊ	Latin Small Letter Upsilon
        sBuff = Replace(sBuff, "&#650;", "ʊ")
        'ʌ	Latin Small Letter Turned V
        sBuff = Replace(sBuff, "&#652;", "ʌ")
        'ɣ	Latin Small Letter Gamma
        sBuff = Replace(sBuff, "&#611;", "ɣ")
        'ɤ	Latin Small Letter Rams Horn
        sBuff = Replace(sBuff, "&#612;", "ɤ")
        'ʍ	Latin Small Letter Turned W
        sBuff = Replace(sBuff, "&#653;", "ʍ")
        'χ	Greek Letter Chi
        sBuff = Replace(sBuff, "&#967;", "χ")
        'ʎ	Latin Small Letter Turned Y
        sBuff = Replace(sBuff, "&#654;", "ʎ")
        'ʏ	Latin Letter Small Capital Y
        sBuff = Replace(sBuff, "&#655;", "ʏ")
        'ʑ	Latin Small Letter Z With Curl
        sBuff = Replace(sBuff, "&#657;", "ʑ")
        'ʐ	Latin Small Letter Z With Retroflex Hook
        sBuff = Replace(sBuff, "&#656;", "ʐ")
        'ʒ	Yogh
        sBuff = Replace(sBuff, "&#658;", "ʒ")
        'ʔ	Glottal Stop
        sBuff = Replace(sBuff, "&#660;", "ʔ")
        'ʡ	Latin Letter Glottal Stop With Stroke
        sBuff = Replace(sBuff, "&#673;", "ʡ")
        'ʕ	Latin Letter Pharyngeal Voiced Fricative
        sBuff = Replace(sBuff, "&#661;", "ʕ")
        'ʢ	Latin Letter Reversed Glottal Stop With Stroke
        sBuff = Replace(sBuff, "&#674;", "ʢ")
        'ǀ	Latin Letter Dental Click
        sBuff = Replace(sBuff, "&#448;", "ǀ")
        'ǁ	Latin Letter Lateral Click
        sBuff = Replace(sBuff, "&#449;", "ǁ")
        'ǂ	Latin Letter Alveolar Click
        sBuff = Replace(sBuff, "&#450;", "ǂ")
        'ǃ	Latin Letter Retroflex Click
        sBuff = Replace(sBuff, "&#451;", "ǃ")
        'ˈ	Modifier Letter Vertical Line
        sBuff = Replace(sBuff, "&#712;", "ˈ")
        'ˌ	Modifier Letter Low Vertical Line
        sBuff = Replace(sBuff, "&#716;", "ˌ")
        'ː	Modifier Letter Triangular Colon
        sBuff = Replace(sBuff, "&#720;", "ː")
        'ˑ	Modifier Letter Half Triangular Colon
        sBuff = Replace(sBuff, "&#721;", "ˑ")
        'ʼ	Modifier Letter Apostrophe
        sBuff = Replace(sBuff, "&#700;", "ʼ")
        'ʴ	Modifier Letter Small Turned R
        sBuff = Replace(sBuff, "&#692;", "ʴ")
        'ʰ	Modifier Letter Small H
        sBuff = Replace(sBuff, "&#688;", "ʰ")
        'ʱ	Modifier Letter Small H With Hook
        sBuff = Replace(sBuff, "&#689;", "ʱ")
        'ʲ	Modifier Letter Small J
        sBuff = Replace(sBuff, "&#690;", "ʲ")
        'ʷ	Modifier Letter Small W
        sBuff = Replace(sBuff, "&#695;", "ʷ")
        'ˠ	Modifier Letter Small Gamma
        sBuff = Replace(sBuff, "&#736;", "ˠ")
        'ˤ	Modifier Letter Small Reversed Glottal Stop
        sBuff = Replace(sBuff, "&#740;", "ˤ")
        '˞	Modifier Letter Turned Comma
        sBuff = Replace(sBuff, "&#734;", "˞")
        ''	Combining Diacritical Marks
        '̥	Combining Ring Below
        sBuff = Replace(sBuff, "&#805;", "̥")
        ' ̊ Combining Ring Above
        sBuff = Replace(sBuff, "&#778;", "̊")
        ''	Combining Diacritics Added 2.0
        '̤	Combining Diaeresis Below
        sBuff = Replace(sBuff, "&#804;", "̤")
        '̪	Combining Bridge Below
        sBuff = Replace(sBuff, "&#810;", "̪")
        '̬	Combining Caron Below
        sBuff = Replace(sBuff, "&#812;", "̬")
        '̰	Combining Tilde Below
        sBuff = Replace(sBuff, "&#816;", "̰")
        '̺	Combining Inverted Bridge Below
        sBuff = Replace(sBuff, "&#826;", "̺")
        '̼	Combining Seagull Below
        sBuff = Replace(sBuff, "&#828;", "̼")
        '̻	Combining Square Below
        sBuff = Replace(sBuff, "&#827;", "̻")
        '̚	Combining Left Angle Above
        sBuff = Replace(sBuff, "&#794;", "̚")
        '̹	Combining Right Half Ring Below
        sBuff = Replace(sBuff, "&#825;", "̹")
        ''	Combining Diacritics Added 3.0
        '̃	Combining Tilde
        sBuff = Replace(sBuff, "&#771;", "̃")
        '̜	Combining Left Half Ring Below
        sBuff = Replace(sBuff, "&#796;", "̜")
        '̟	Combining Plus Sign Below
        sBuff = Replace(sBuff, "&#799;", "̟")
        '̠	Combining Minus Sign Below
        sBuff = Replace(sBuff, "&#800;", "̠")
        '̈	Combining Diaeresis
        sBuff = Replace(sBuff, "&#776;", "̈")
        '̴	Combining Tilde Overlay
        sBuff = Replace(sBuff, "&#820;", "̴")
        'ɫ Combining Velarized Latin Small Letter L*
        sBuff = Replace(sBuff, "&#619;", "ɫ")
        '̽	Combining X Above
        sBuff = Replace(sBuff, "&#829;", "̽")
        '̝	Combining Up Tack Below
        sBuff = Replace(sBuff, "&#797;", "̝")
        '̩	Combining Vertical Line Below
        sBuff = Replace(sBuff, "&#809;", "̩")
        '̞	Combining Down Tack Below
        sBuff = Replace(sBuff, "&#798;", "̞")
        '̯	Combining Inverted Breve Below
        sBuff = Replace(sBuff, "&#815;", "̯")
        '̘	Combining Left Tack Below
        sBuff = Replace(sBuff, "&#792;", "̘")
        '̙	Combining Right Tack Below
        sBuff = Replace(sBuff, "&#793;", "̙")
        '̆	Combining Breve
        sBuff = Replace(sBuff, "&#774;", "̆")
        '̋	Combining Double Acute Accent
        sBuff = Replace(sBuff, "&#779;", "̋")
        '́	Combining Acute Accen
        sBuff = Replace(sBuff, "&#769;", "́")
        '̄	Combining Macron
        sBuff = Replace(sBuff, "&#772;", "̄")
        '̀	Combining Grave Accent
        sBuff = Replace(sBuff, "&#768;", "̀")
        '̏	Combining Double Grave Accent
        sBuff = Replace(sBuff, "&#783;", "̏")
        ''	Allophonic diacritics not already present
        '͜	Combining Double Inverted Breve Below
        sBuff = Replace(sBuff, "&#860;", "͜")
        '͡	Combining Double Inverted Breve Above
        sBuff = Replace(sBuff, "&#865;", "͡")
        'Arrows
        ' ↓	DOWNWARDS ARROW
        sBuff = Replace(sBuff, "&#8595;", "↓")
        ' ↑	UPWARDS ARROW
        sBuff = Replace(sBuff, "&#8593;", "↑")
        ' →	Rightwards Arrow
        sBuff = Replace(sBuff, "&#8594;", "→")
        ' ↗	NORTH EAST ARROW
        sBuff = Replace(sBuff, "&#8599;", "↗")
        ' ↘	SOUTH EAST ARROW
        sBuff = Replace(sBuff, "&#8600;", "↘")
        ' Any numeric code not listed above stays in the returned text as literal "&#...;"
        ' characters. Adding support for a new symbol means adding another Replace call before
        ' this line.
        Return sBuff
    End Function

End Class
