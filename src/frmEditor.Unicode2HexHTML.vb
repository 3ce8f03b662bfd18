' Rewrites phonetic text so that each listed IPA letter, modifier letter, combining diacritic or
' arrow becomes a hexadecimal HTML numeric character reference such as "&#x0283;". The one
' function passes a single string through a fixed chain of Replace calls. Each call swaps every
' occurrence of one symbol for the reference built from its code number, and the final string is
' returned. The function keeps no state between calls and reads no form controls. Characters
' outside the chain, including plain ASCII, come back unchanged.
Partial Public Class frmEditor
    Inherits Form

#Region "Itemize IPA"


    ''' <summary>
    ''' Takes the text to convert and returns it with every listed symbol replaced. Trace for "ʃɪp":
    ''' ʃ becomes "&amp;#x0283;" because 643 is hex 283, and ɪ becomes "&amp;#x026A;" because 618 is
    ''' hex 26A. The p is not listed, so the result is "&amp;#x0283;&amp;#x026A;p". Every reference
    ''' is built only from ASCII characters, and every literal in the chain is non-ASCII. No later
    ''' Replace can therefore match text written by an earlier one, so the order of the calls does
    ''' not change the output.
    ''' </summary>
    Private Function Unicode2HexHTML(Text As String) As String
        ' Inside a VB function, the function's own name used without an argument list is its
        ' return variable, not a recursive call. Each step below reads the current value, replaces
        ' one symbol throughout, and stores the new string back. Starting from Text means an input
        ' with none of the listed symbols comes back with the same content.
        Unicode2HexHTML = Text
        ' Hex gives upper-case digits without leading zeros, so 4 - Len pads the result to four
        ' digits. For 593, Hex gives "251" and the line writes "&#x0251;". A code above 65535
        ' would make the count negative, and New String would throw. The literal and the number
        ' must name the same code point, because only the number decides what is written.
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɑ", "&#x" & New String("0", 4 - Len(Hex(593))) & Hex(593) & ";")
        ' ɐ and ɒ use the codes on either side of ɑ, 592 and 594, which give "&#x0250;" and
        ' "&#x0252;". The lines follow a letter-like order rather than code order. That is
        ' harmless, because each replacement is independent of the others.
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɐ", "&#x" & New String("0", 4 - Len(Hex(592))) & Hex(592) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɒ", "&#x" & New String("0", 4 - Len(Hex(594))) & Hex(594) & ";")
        ' Codes below 256 get two zeros: 230 gives Hex "E6" and the output "&#x00E6;".
        Unicode2HexHTML = Replace(Unicode2HexHTML, "æ", "&#x" & New String("0", 4 - Len(Hex(230))) & Hex(230) & ";")
        ' Hex of 595 is "253", one digit short of four, so a single zero is prepended and the
        ' output is "&#x0253;".
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɓ", "&#x" & New String("0", 4 - Len(Hex(595))) & Hex(595) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ʙ", "&#x" & New String("0", 4 - Len(Hex(665))) & Hex(665) & ";")
        ' Greek letters that the chain converts, namely this β and the θ and χ further down, have
        ' codes in the 900s. For 946, Hex gives "3B2" and the output is "&#x03B2;". Other Greek
        ' letters are not listed and pass through untouched.
        Unicode2HexHTML = Replace(Unicode2HexHTML, "β", "&#x" & New String("0", 4 - Len(Hex(946))) & Hex(946) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɔ", "&#x" & New String("0", 4 - Len(Hex(596))) & Hex(596) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɕ", "&#x" & New String("0", 4 - Len(Hex(597))) & Hex(597) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ç", "&#x" & New String("0", 4 - Len(Hex(231))) & Hex(231) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɗ", "&#x" & New String("0", 4 - Len(Hex(599))) & Hex(599) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɖ", "&#x" & New String("0", 4 - Len(Hex(598))) & Hex(598) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ð", "&#x" & New String("0", 4 - Len(Hex(240))) & Hex(240) & ";")
        ' ʤ is a single code point, 676, written as "&#x02A4;". A transcription that spells the
        ' same sound as the two characters d and ʒ gets only its ʒ converted, at the later ʒ step,
        ' and its d is left as typed.
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ʤ", "&#x" & New String("0", 4 - Len(Hex(676))) & Hex(676) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ə", "&#x" & New String("0", 4 - Len(Hex(601))) & Hex(601) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɘ", "&#x" & New String("0", 4 - Len(Hex(600))) & Hex(600) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɚ", "&#x" & New String("0", 4 - Len(Hex(602))) & Hex(602) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɛ", "&#x" & New String("0", 4 - Len(Hex(603))) & Hex(603) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɜ", "&#x" & New String("0", 4 - Len(Hex(604))) & Hex(604) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɝ", "&#x" & New String("0", 4 - Len(Hex(605))) & Hex(605) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɞ", "&#x" & New String("0", 4 - Len(Hex(606))) & Hex(606) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɟ", "&#x" & New String("0", 4 - Len(Hex(607))) & Hex(607) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ʄ", "&#x" & New String("0", 4 - Len(Hex(644))) & Hex(644) & ";")
        ' This literal is the code 609, hex 261, giving "&#x0261;". An ordinary keyboard g is the
        ' ASCII letter, is never matched here, and stays as typed.
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɡ", "&#x" & New String("0", 4 - Len(Hex(609))) & Hex(609) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɠ", "&#x" & New String("0", 4 - Len(Hex(608))) & Hex(608) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɢ", "&#x" & New String("0", 4 - Len(Hex(610))) & Hex(610) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ʛ", "&#x" & New String("0", 4 - Len(Hex(667))) & Hex(667) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɦ", "&#x" & New String("0", 4 - Len(Hex(614))) & Hex(614) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɧ", "&#x" & New String("0", 4 - Len(Hex(615))) & Hex(615) & ";")
        ' ħ (295, hex 127), together with ŋ and œ further down, comes from the Latin Extended-A
        ' range and needs one padding zero, for example "&#x0127;".
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ħ", "&#x" & New String("0", 4 - Len(Hex(295))) & Hex(295) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɥ", "&#x" & New String("0", 4 - Len(Hex(613))) & Hex(613) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ʜ", "&#x" & New String("0", 4 - Len(Hex(668))) & Hex(668) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɨ", "&#x" & New String("0", 4 - Len(Hex(616))) & Hex(616) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɪ", "&#x" & New String("0", 4 - Len(Hex(618))) & Hex(618) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ʝ", "&#x" & New String("0", 4 - Len(Hex(669))) & Hex(669) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɭ", "&#x" & New String("0", 4 - Len(Hex(621))) & Hex(621) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɬ", "&#x" & New String("0", 4 - Len(Hex(620))) & Hex(620) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɫ", "&#x" & New String("0", 4 - Len(Hex(619))) & Hex(619) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɮ", "&#x" & New String("0", 4 - Len(Hex(622))) & Hex(622) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ʟ", "&#x" & New String("0", 4 - Len(Hex(671))) & Hex(671) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɱ", "&#x" & New String("0", 4 - Len(Hex(625))) & Hex(625) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɯ", "&#x" & New String("0", 4 - Len(Hex(623))) & Hex(623) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɰ", "&#x" & New String("0", 4 - Len(Hex(624))) & Hex(624) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ŋ", "&#x" & New String("0", 4 - Len(Hex(331))) & Hex(331) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɳ", "&#x" & New String("0", 4 - Len(Hex(627))) & Hex(627) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɲ", "&#x" & New String("0", 4 - Len(Hex(626))) & Hex(626) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɴ", "&#x" & New String("0", 4 - Len(Hex(628))) & Hex(628) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ø", "&#x" & New String("0", 4 - Len(Hex(248))) & Hex(248) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɵ", "&#x" & New String("0", 4 - Len(Hex(629))) & Hex(629) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɸ", "&#x" & New String("0", 4 - Len(Hex(632))) & Hex(632) & ";")
        ' θ is 952, and Hex gives "3B8", so one zero pads it to "&#x03B8;".
        Unicode2HexHTML = Replace(Unicode2HexHTML, "θ", "&#x" & New String("0", 4 - Len(Hex(952))) & Hex(952) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "œ", "&#x" & New String("0", 4 - Len(Hex(339))) & Hex(339) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɶ", "&#x" & New String("0", 4 - Len(Hex(630))) & Hex(630) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ʘ", "&#x" & New String("0", 4 - Len(Hex(664))) & Hex(664) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɹ", "&#x" & New String("0", 4 - Len(Hex(633))) & Hex(633) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɺ", "&#x" & New String("0", 4 - Len(Hex(634))) & Hex(634) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɾ", "&#x" & New String("0", 4 - Len(Hex(638))) & Hex(638) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɻ", "&#x" & New String("0", 4 - Len(Hex(635))) & Hex(635) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ʀ", "&#x" & New String("0", 4 - Len(Hex(640))) & Hex(640) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ʁ", "&#x" & New String("0", 4 - Len(Hex(641))) & Hex(641) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɽ", "&#x" & New String("0", 4 - Len(Hex(637))) & Hex(637) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ʂ", "&#x" & New String("0", 4 - Len(Hex(642))) & Hex(642) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ʃ", "&#x" & New String("0", 4 - Len(Hex(643))) & Hex(643) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ʈ", "&#x" & New String("0", 4 - Len(Hex(648))) & Hex(648) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ʧ", "&#x" & New String("0", 4 - Len(Hex(679))) & Hex(679) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ʉ", "&#x" & New String("0", 4 - Len(Hex(649))) & Hex(649) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ʋ", "&#x" & New String("0", 4 - Len(Hex(651))) & Hex(651) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ʊ", "&#x" & New String("0", 4 - Len(Hex(650))) & Hex(650) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ʌ", "&#x" & New String("0", 4 - Len(Hex(652))) & Hex(652) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɣ", "&#x" & New String("0", 4 - Len(Hex(611))) & Hex(611) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɤ", "&#x" & New String("0", 4 - Len(Hex(612))) & Hex(612) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ʍ", "&#x" & New String("0", 4 - Len(Hex(653))) & Hex(653) & ";")
        ' χ is 967, hex 3C7, which gives "&#x03C7;".
        Unicode2HexHTML = Replace(Unicode2HexHTML, "χ", "&#x" & New String("0", 4 - Len(Hex(967))) & Hex(967) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ʎ", "&#x" & New String("0", 4 - Len(Hex(654))) & Hex(654) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ʏ", "&#x" & New String("0", 4 - Len(Hex(655))) & Hex(655) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ʑ", "&#x" & New String("0", 4 - Len(Hex(657))) & Hex(657) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ʐ", "&#x" & New String("0", 4 - Len(Hex(656))) & Hex(656) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ʒ", "&#x" & New String("0", 4 - Len(Hex(658))) & Hex(658) & ";")
        ' ʔ is 660, hex 294, giving "&#x0294;".
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ʔ", "&#x" & New String("0", 4 - Len(Hex(660))) & Hex(660) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ʡ", "&#x" & New String("0", 4 - Len(Hex(673))) & Hex(673) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ʕ", "&#x" & New String("0", 4 - Len(Hex(661))) & Hex(661) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ʢ", "&#x" & New String("0", 4 - Len(Hex(674))) & Hex(674) & ";")
        ' These four click letters use codes 448 to 451, hex 1C0 to 1C3, which give "&#x01C0;"
        ' through "&#x01C3;". A keyboard pipe or exclamation mark typed in their place is a
        ' different, ASCII character and is never matched.
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ǀ", "&#x" & New String("0", 4 - Len(Hex(448))) & Hex(448) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ǁ", "&#x" & New String("0", 4 - Len(Hex(449))) & Hex(449) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ǂ", "&#x" & New String("0", 4 - Len(Hex(450))) & Hex(450) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ǃ", "&#x" & New String("0", 4 - Len(Hex(451))) & Hex(451) & ";")
        ' Stress and length marks follow. ˈ is 712, and Hex gives "2C8", so the output is
        ' "&#x02C8;". Each mark is a separate character in the text, so it is replaced wherever it
        ' stands, whatever syllable it marks.
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ˈ", "&#x" & New String("0", 4 - Len(Hex(712))) & Hex(712) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ˌ", "&#x" & New String("0", 4 - Len(Hex(716))) & Hex(716) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ː", "&#x" & New String("0", 4 - Len(Hex(720))) & Hex(720) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ˑ", "&#x" & New String("0", 4 - Len(Hex(721))) & Hex(721) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ʼ", "&#x" & New String("0", 4 - Len(Hex(700))) & Hex(700) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ʴ", "&#x" & New String("0", 4 - Len(Hex(692))) & Hex(692) & ";")
        ' Superscript modifiers such as ʰ are code points of their own: 688 gives "&#x02B0;". A
        ' plain h typed after a consonant is an ordinary ASCII letter and stays as typed.
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ʰ", "&#x" & New String("0", 4 - Len(Hex(688))) & Hex(688) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ʱ", "&#x" & New String("0", 4 - Len(Hex(689))) & Hex(689) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ʲ", "&#x" & New String("0", 4 - Len(Hex(690))) & Hex(690) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ʷ", "&#x" & New String("0", 4 - Len(Hex(695))) & Hex(695) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ˠ", "&#x" & New String("0", 4 - Len(Hex(736))) & Hex(736) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ˤ", "&#x" & New String("0", 4 - Len(Hex(740))) & Hex(740) & ";")
        ' ˞ is 734, hex 2DE, giving "&#x02DE;". It is the last spacing symbol in the chain.
        Unicode2HexHTML = Replace(Unicode2HexHTML, "˞", "&#x" & New String("0", 4 - Len(Hex(734))) & Hex(734) & ";")
        ' From here on, the symbols are combining marks replaced on their own. The base letter
        ' before each mark stays in place, so "n" followed by U+0325 becomes "n&#x0325;", which
        ' decodes back to the same two-character sequence. Precomposed letters such as U+00E3 are
        ' not in the list and pass through unchanged.
        Unicode2HexHTML = Replace(Unicode2HexHTML, "̥", "&#x" & New String("0", 4 - Len(Hex(805))) & Hex(805) & ";")
        ' The ring above is 778. Hex gives "30A", and its letter digit is upper case, so the
        ' output is "&#x030A;".
        Unicode2HexHTML = Replace(Unicode2HexHTML, "̊", "&#x" & New String("0", 4 - Len(Hex(778))) & Hex(778) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "̤", "&#x" & New String("0", 4 - Len(Hex(804))) & Hex(804) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "̪", "&#x" & New String("0", 4 - Len(Hex(810))) & Hex(810) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "̬", "&#x" & New String("0", 4 - Len(Hex(812))) & Hex(812) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "̰", "&#x" & New String("0", 4 - Len(Hex(816))) & Hex(816) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "̺", "&#x" & New String("0", 4 - Len(Hex(826))) & Hex(826) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "̼", "&#x" & New String("0", 4 - Len(Hex(828))) & Hex(828) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "̻", "&#x" & New String("0", 4 - Len(Hex(827))) & Hex(827) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "̚", "&#x" & New String("0", 4 - Len(Hex(794))) & Hex(794) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "̹", "&#x" & New String("0", 4 - Len(Hex(825))) & Hex(825) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "̃", "&#x" & New String("0", 4 - Len(Hex(771))) & Hex(771) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "̜", "&#x" & New String("0", 4 - Len(Hex(796))) & Hex(796) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "̟", "&#x" & New String("0", 4 - Len(Hex(799))) & Hex(799) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "̠", "&#x" & New String("0", 4 - Len(Hex(800))) & Hex(800) & ";")
        ' The combining diaeresis, 776, is hex 308, giving "&#x0308;".
        Unicode2HexHTML = Replace(Unicode2HexHTML, "̈", "&#x" & New String("0", 4 - Len(Hex(776))) & Hex(776) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "̴", "&#x" & New String("0", 4 - Len(Hex(820))) & Hex(820) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "ɫ", "&#x" & New String("0", 4 - Len(Hex(619))) & Hex(619) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "̽", "&#x" & New String("0", 4 - Len(Hex(829))) & Hex(829) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "̝", "&#x" & New String("0", 4 - Len(Hex(797))) & Hex(797) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "̩", "&#x" & New String("0", 4 - Len(Hex(809))) & Hex(809) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "̞", "&#x" & New String("0", 4 - Len(Hex(798))) & Hex(798) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "̯", "&#x" & New String("0", 4 - Len(Hex(815))) & Hex(815) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "̘", "&#x" & New String("0", 4 - Len(Hex(792))) & Hex(792) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "̙", "&#x" & New String("0", 4 - Len(Hex(793))) & Hex(793) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "̆", "&#x" & New String("0", 4 - Len(Hex(774))) & Hex(774) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "̋", "&#x" & New String("0", 4 - Len(Hex(779))) & Hex(779) & ";")
        ' The tone diacritics use codes 768 to 783. The acute here is 769, the macron 772, the
        ' grave 768, the double grave 783, and the double acute above is 779. They map to
        ' "&#x0301;", "&#x0304;", "&#x0300;", "&#x030F;" and "&#x030B;".
        Unicode2HexHTML = Replace(Unicode2HexHTML, "́", "&#x" & New String("0", 4 - Len(Hex(769))) & Hex(769) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "̄", "&#x" & New String("0", 4 - Len(Hex(772))) & Hex(772) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "̀", "&#x" & New String("0", 4 - Len(Hex(768))) & Hex(768) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "̏", "&#x" & New String("0", 4 - Len(Hex(783))) & Hex(783) & ";")
        ' The tie bars, 860 and 865 (hex 35C and 361), stand between two letters. Replacing a bar
        ' leaves both letters in place, so "t͡s" becomes "t&#x0361;s", and the joined pair stays
        ' in its original order.
        Unicode2HexHTML = Replace(Unicode2HexHTML, "͜", "&#x" & New String("0", 4 - Len(Hex(860))) & Hex(860) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "͡", "&#x" & New String("0", 4 - Len(Hex(865))) & Hex(865) & ";")
        ' The arrow codes already have four hex digits, so no zero is added: 8595 gives
        ' "&#x2193;".
        Unicode2HexHTML = Replace(Unicode2HexHTML, "↓", "&#x" & New String("0", 4 - Len(Hex(8595))) & Hex(8595) & ";")
        ' Hex of the up arrow, 8593, is "2191", and of the right arrow, 8594, is "2192". Both
        ' already have four digits, so the padding count is zero.
        Unicode2HexHTML = Replace(Unicode2HexHTML, "↑", "&#x" & New String("0", 4 - Len(Hex(8593))) & Hex(8593) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "→", "&#x" & New String("0", 4 - Len(Hex(8594))) & Hex(8594) & ";")
        Unicode2HexHTML = Replace(Unicode2HexHTML, "↗", "&#x" & New String("0", 4 - Len(Hex(8599))) & Hex(8599) & ";")
        ' ↘ is 8600, and Hex gives "2198", so the output is "&#x2198;". This is the final
        ' assignment to the return variable, so the string it produces is what the caller
        ' receives.
        Unicode2HexHTML = Replace(Unicode2HexHTML, "↘", "&#x" & New String("0", 4 - Len(Hex(8600))) & Hex(8600) & ";")
    End Function


#End Region

End Class
