Partial Public Class frmEditor
    Inherits Form

    ''' <summary>
    ''' Converts Braille-cell phonetic text to Unicode phonetic symbols by running many whole-string
    ''' replacements in a fixed order. Each step works on the output of all earlier steps, and no
    ''' output symbol is a Braille cell, so a converted symbol is never matched again. Cells with no
    ''' entry pass through unchanged.
    ''' </summary>
    Public Function Braille2Unicode(ByVal Text As String) As String
        Dim result As String = Text
        'order of multi-byte conversion is important!
        result = Replace(result, "⠇⠐⠮", "ɮ") '   'alveolar lateral fricative
        ' This must precede the two-cell "⠖⠆" line. Run the other way round, "⠖⠆" would become "ʕ"
        ' and leave "⠈" in front of it.
        result = Replace(result, "⠈⠖⠆", "ˤ") '   'pharyngeal tongue position
        result = Replace(result, "⠈⠠⠌", "̋") '   'Extra High Tone
        result = Replace(result, "⠈⠠⠡", "̏") '   'Extra Low Tone
        ' This contains the two-cell "⠨⠛" (ɣ), so it has to be matched first to yield "ˠ".
        result = Replace(result, "⠈⠨⠛", "ˠ") '   'velarization
        result = Replace(result, "⠙⠐⠮", "ʤ") '   'voiced postalveolar affricate
        result = Replace(result, "⠞⠐⠱", "ʧ") '   'voiceless postalveolar affricate
        result = Replace(result, "⠠⠖⠹", "̺") '   'apical articulation
        ' This contains the two-cell "⠐⠗". Converting that first would give "ə" followed by "˞",
        ' which differs from the precomposed "ɚ".
        result = Replace(result, "⠢⠐⠗", "ɚ") '   'rhotacized schwa
        ' This contains the two-cell "⠔⠚" (ɟ), so it must stay ahead of it, as must "⠦⠔⠛" ahead of
        ' "⠔⠛".
        result = Replace(result, "⠦⠔⠚", "ʄ") '   'voiced palatal implosive
        result = Replace(result, "⠦⠔⠛", "ʛ") '   'voiced uvular implosive
        result = Replace(result, "⠸⠈⠉", "˥") '   'extra high pitch
        ' This must come before both "⠠⠤" (retracted) and "⠸⠤" (low level pitch), since each of
        ' them overlaps part of this sequence.
        result = Replace(result, "⠸⠠⠤", "˩") '   'extra low pitch
        ' Two-cell sequences run before single cells because most of them start with a cell that
        ' also has a single-cell entry. For example, "⠈⠓" must become "ʰ" before "⠓" alone becomes
        ' "h".
        result = Replace(result, "⠈⠇", "ˡ") '   'lateral release
        ' Outputs such as this are combining marks. They render on whatever character precedes
        ' them in the result, so the mark lands where its cells stood in the input.
        result = Replace(result, "⠈⠉", "̄") '   'Mid Level Tone; diacritical macron
        result = Replace(result, "⠈⠊", "᷄") '   'High Rising Tone
        result = Replace(result, "⠈⠌", "́") '   'High Tone; diacritical acute accent
        result = Replace(result, "⠈⠒", "̈") '   'diacritical diaeresis
        result = Replace(result, "⠈⠓", "ʰ") '   'aspiration
        result = Replace(result, "⠈⠔", "᷅") '   'low rising tone
        result = Replace(result, "⠈⠙", "̚") '   'no audible release
        result = Replace(result, "⠈⠚", "ʲ") '   'palatalization
        result = Replace(result, "⠈⠝", "ⁿ") '   'nasal release
        result = Replace(result, "⠈⠡", "̀") '   'Low Tone; diacritical grave accent
        result = Replace(result, "⠈⠦", "̌") '   'rising tone; diacritical caron
        result = Replace(result, "⠈⠫", "̊") '   'diacritical ring above
        result = Replace(result, "⠈⠭", "̽") '   'diacritical x above
        result = Replace(result, "⠈⠲", "᷈") '   'rising-falling tone
        result = Replace(result, "⠈⠷", "̆") '   'extra-short
        result = Replace(result, "⠈⠺", "ʷ") '   'labialization
        result = Replace(result, "⠈⠻", "̃") '   'nasalization; diacritical tilde
        result = Replace(result, "⠐⠂", "ˑ") '   'half-length
        result = Replace(result, "⠐⠄", "ʼ") '   'diacritical apostrophe
        result = Replace(result, "⠐⠆", "̩") '   'syllabicity
        result = Replace(result, "⠐⠗", "˞") '   'rhotacization
        result = Replace(result, "⠐⠜", "̝") '   'raised
        result = Replace(result, "⠐⠣", "̞") '   'lowered
        result = Replace(result, "⠐⠻", "̴") '   'velarization or pharyngealization
        result = Replace(result, "⠐⠾", "̯") '   'non-syllabicity
        result = Replace(result, "⠔⠃", "ʙ") '   'bilabial trill
        result = Replace(result, "⠔⠆", "ʢ") '   'voiced epiglottal fricative
        result = Replace(result, "⠔⠇", "ʟ") '   'voiced velar lateral
        result = Replace(result, "⠔⠓", "ʜ") '   'voiceless epiglottal fricative
        result = Replace(result, "⠔⠗", "ʀ") '   'uvular trill
        result = Replace(result, "⠔⠚", "ɟ") '   'voiced palatal stop
        result = Replace(result, "⠔⠛", "ɢ") '   'voiced uvular stop
        result = Replace(result, "⠔⠝", "ɴ") '   'uvular nasal
        result = Replace(result, "⠔⠪", "ɶ") '   'open front rounded vowel
        result = Replace(result, "⠔⠼", "ʁ") '   'voiced uvular fricative
        result = Replace(result, "⠔⠽", "ʏ") '   'near-close front rounded vowel
        result = Replace(result, "⠖⠁", "ɐ") '   'near-open central vowel
        result = Replace(result, "⠖⠆", "ʕ") '   'voiced phary3ngal fricative
        result = Replace(result, "⠖⠇", "ɫ") '   'velarized alveolar lateral
        result = Replace(result, "⠖⠉", "ç") '   'voiceless palatal fricative
        result = Replace(result, "⠖⠍", "ɱ") '   'labiodental nasal
        result = Replace(result, "⠖⠑", "ɘ") '   'close-mid central vowel
        result = Replace(result, "⠖⠓", "ħ") '   'voiceless pharyngal fricative
        result = Replace(result, "⠖⠕", "ɤ") '   'close-mid back unrounded vowel
        result = Replace(result, "⠖⠗", "ɾ") '   'alveolar tap
        result = Replace(result, "⠖⠜", "ɜ") '   'open-mid central unrounded vowel
        result = Replace(result, "⠖⠡", "ɒ") '   'open back rounded vowel
        result = Replace(result, "⠖⠥", "ɯ") '   'close back unrounded vowel
        result = Replace(result, "⠖⠧", "ⱱ") '   'labiodental flap
        result = Replace(result, "⠖⠺", "ʍ") '   'voiceless labial-velar fricative
        result = Replace(result, "⠠⠎", "̙") '   'retracted tongue root
        result = Replace(result, "⠠⠒", "̤") '   'diacritical diaeresis
        result = Replace(result, "⠠⠕", "̹") '   'diacritical small circle below
        result = Replace(result, "⠠⠤", "̠") '   'retracted
        result = Replace(result, "⠠⠦", "̬") '   'voiced
        result = Replace(result, "⠠⠪", "̜") '   'less rounded
        result = Replace(result, "⠠⠫", "̥") '   'voiceless; diacritical ring below
        result = Replace(result, "⠠⠬", "̟") '   'advanced
        result = Replace(result, "⠠⠯", "̼") '   'linguolabial articulation
        result = Replace(result, "⠠⠱", "̘") '   'advanced tongue root
        result = Replace(result, "⠠⠶", "̻") '   'laminal articulation
        result = Replace(result, "⠠⠹", "̪") '   'dental; diacritical open rectangle below
        result = Replace(result, "⠠⠻", "̰") '   'creaky or laryngealized voice
        result = Replace(result, "⠦⠃", "ɓ") '  voiced bilabial implosive
        result = Replace(result, "⠦⠆", "ʡ") '   'epiglottal plosive
        result = Replace(result, "⠦⠇", "ɬ") '   'voiceless alveolar lateral fricative
        result = Replace(result, "⠦⠉", "ɕ") '   'voiceless alveolo-palatal fricative
        result = Replace(result, "⠦⠍", "ɰ") '   'velar approximant
        result = Replace(result, "⠦⠓", "ɦ") '   'voiced glottal fricative or aspirantannah
        result = Replace(result, "⠦⠙", "ɗ") '   'voiced alveolar implosive
        result = Replace(result, "⠦⠚", "ʝ") '   'voiced palatal fricative
        result = Replace(result, "⠦⠛", "ɠ") '   'voiced velar implosive
        result = Replace(result, "⠦⠜", "ɞ") '   'open-mid central rounded vowel
        result = Replace(result, "⠦⠧", "ʋ") '   'labiodental approximantv
        result = Replace(result, "⠦⠫", "ɧ") '   'simultaneous ʃ and x
        result = Replace(result, "⠦⠵", "ʑ") '   'voiced-alveolopalatal fricative
        result = Replace(result, "⠦⠼", "ɺ") '   'alveolar lateral flap
        result = Replace(result, "⠦⠽", "ʎ") '   'palatal lateralw
        result = Replace(result, "⠨⠃", "β") '   'voiced bilabial fricative
        result = Replace(result, "⠨⠋", "ɸ") '   'voiceless bilabial fricative
        result = Replace(result, "⠨⠛", "ɣ") '   'voiced velar fricative
        result = Replace(result, "⠨⠯", "χ") '   'voiceless uvular fricativex
        result = Replace(result, "⠨⠹", "θ") '   'voiceless dental fricativeg
        result = Replace(result, "⠯⠇", "ǁ") '   'alveolar lateral click
        result = Replace(result, "⠯⠏", "ʘ") '   'bilabial click
        result = Replace(result, "⠯⠞", "ǃ") '   'alveolar (post-alveolar) click
        result = Replace(result, "⠯⠱", "ǂ") '   'palato-alveolar click
        result = Replace(result, "⠯⠹", "ǀ") '   'dental click
        result = Replace(result, "⠲⠞", "ʈ") '   'voiceless retroflex stop
        result = Replace(result, "⠲⠇", "ɭ") '   'voiced retroflex lateral
        result = Replace(result, "⠲⠎", "ʂ") '   'voiceless retroflex fricative
        result = Replace(result, "⠲⠓", "ɥ") '   'labial-palatal semivowel
        result = Replace(result, "⠲⠗", "ɽ") '   'voiced retroflex flap
        result = Replace(result, "⠲⠙", "ɖ") '   'voiced retroflex stop
        result = Replace(result, "⠲⠝", "ɳ") '   'retroflex nasal
        result = Replace(result, "⠲⠵", "ʐ") '   'voiced retroflex fricative
        result = Replace(result, "⠲⠼", "ɻ") '   'retroflex approximant
        result = Replace(result, "⠴⠊", "ɨ") '   'close central unrounded vowel
        result = Replace(result, "⠴⠕", "ɵ") '   'close-mid central rounded vowel
        result = Replace(result, "⠴⠥", "ʉ") '   'close central rounded vowel
        result = Replace(result, "⠸⠃", "ˈ") '   'primary stress
        result = Replace(result, "⠸⠆", "ˌ") '   'secondary stress
        result = Replace(result, "⠸⠇", "‿") '   'linking tie bar
        result = Replace(result, "⠸⠉", "˦") '   'high level pitch
        result = Replace(result, "⠸⠊", "˧") '   'mid level pitch
        result = Replace(result, "⠸⠕", "→")
        result = Replace(result, "⠸⠙", "↗") '   'global rise
        result = Replace(result, "⠸⠤", "˨") '   'low level pitch
        result = Replace(result, "⠸⠫", "↑") '   'upstep
        result = Replace(result, "⠸⠮", "↓") '   'downstep
        result = Replace(result, "⠸⠳", "|") '   'minor (foot) group
        result = Replace(result, "⠸⠴", "↘") '   'global fall
        result = Replace(result, "⠸⠿", "‖") '   'major (intonation) group
        'finally, convert single braille cells
        result = Replace(result, "⠁", "a")
        ' From here on a cell is converted no matter what follows it. Prefix cells such as ⠈, ⠔,
        ' ⠦, ⠨, ⠠, ⠸, ⠯, ⠲, ⠴ and ⠖ have no single-cell entry, so any left unpaired by the lines
        ' above stay as Braille in the result.
        result = Replace(result, "⠂", ",")
        result = Replace(result, "⠃", "b")
        result = Replace(result, "⠄", ".")
        result = Replace(result, "⠅", "k")
        result = Replace(result, "⠆", "ʔ")
        result = Replace(result, "⠇", "l")
        result = Replace(result, "⠉", "c")
        result = Replace(result, "⠊", "i")
        result = Replace(result, "⠋", "f")
        result = Replace(result, "⠌", "ɪ")
        result = Replace(result, "⠍", "m")
        result = Replace(result, "⠎", "s")
        result = Replace(result, "⠏", "p")
        ' A lone "⠐" becomes a tie bar only if no sequence above claimed it, such as "⠐⠂" or "⠐⠗".
        result = Replace(result, "⠐", "͡")
        result = Replace(result, "⠑", "e")
        result = Replace(result, "⠒", "ː")
        result = Replace(result, "⠓", "h")
        result = Replace(result, "⠕", "o")
        result = Replace(result, "⠗", "r")
        result = Replace(result, "⠙", "d")
        result = Replace(result, "⠚", "j")
        result = Replace(result, "⠛", "ɡ")
        result = Replace(result, "⠛", "g")
        result = Replace(result, "⠜", "ɛ")
        result = Replace(result, "⠝", "n")
        result = Replace(result, "⠞", "t")
        result = Replace(result, "⠟", "q")
        result = Replace(result, "⠡", "ɑ")
        result = Replace(result, "⠢", "ə")
        result = Replace(result, "⠣", "ɔ")
        result = Replace(result, "⠤", "-")
        result = Replace(result, "⠥", "u")
        result = Replace(result, "⠧", "v")
        result = Replace(result, "⠩", "æ")
        result = Replace(result, "⠪", "œ")
        result = Replace(result, "⠫", "ŋ")
        result = Replace(result, "⠬", "ʌ")
        result = Replace(result, "⠭", "x")
        result = Replace(result, "⠮", "ʒ")
        result = Replace(result, "⠱", "ʃ")
        result = Replace(result, "⠳", "ø")
        result = Replace(result, "⠵", "z")
        result = Replace(result, "⠷", "ʊ")
        result = Replace(result, "⠺", "w")
        result = Replace(result, "⠻", "ð")
        result = Replace(result, "⠼", "ɹ")
        result = Replace(result, "⠽", "y")
        result = Replace(result, "⠿", "ɲ")
        Return result
    End Function

End Class
