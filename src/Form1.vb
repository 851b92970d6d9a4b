''' <summary>
''' Converts text between a Roman-letter spelling and Unified Canadian Aboriginal Syllabics, and
''' keeps two RichTextBox panes in step. A key released in either pane reconverts that pane's whole
''' text and overwrites the other pane. Both converters are fixed chains of ordinal, case-sensitive
''' String.Replace calls in which longer patterns must run before the shorter ones inside them, so
''' moving a line changes results. Several Roman spellings fold into one glyph (b and p, d and t, f
''' and v, e and i, o and u), so the trip back yields only one of each. Menu items act on one pane
''' each and never trigger a reconversion; Save and Open keep the panes as a pair of RTF files
''' sharing one base name.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Each pattern is one full pass over the string. Every pattern is syllabic and every output is
    ''' Roman, so no output can be matched again. Order therefore matters only for the two-glyph
    ''' patterns that start with ᖅ, which must run before the lone k-syllable lines and the lone ᖅ
    ''' line. Characters with no line, such as spaces, digits and punctuation, pass through
    ''' unchanged, and an empty string comes back empty.
    ''' </summary>
    Private Function SyllabicsToRoman(ByVal s As String) As String
        ' =====Double Characters=====
        s = s.Replace("ᙲ", "nngii")
        s = s.Replace("ᙴ", "nnguu")
        s = s.Replace("ᙶ", "nngaa")

        s = s.Replace("ᙱ", "nngi")
        s = s.Replace("ᙳ", "nngu")
        s = s.Replace("ᙵ", "nnga")

        s = s.Replace("ᖐ", "ngii")
        s = s.Replace("ᖒ", "nguu")
        s = s.Replace("ᖔ", "ngaa")

        ' Example: ᖅᑳ becomes qqaa here. If the lone ᑳ line ran first, the pair would become ᖅkaa
        ' and then qkaa.
        s = s.Replace("ᖅᑳ", "qqaa")
        s = s.Replace("ᖅᑰ", "qquu")
        s = s.Replace("ᖅᑮ", "qqii")

        s = s.Replace("ᖡ", "qlii")
        s = s.Replace("ᖣ", "qluu")
        s = s.Replace("ᖥ", "qlaa")

        s = s.Replace("ᖠ", "qli")
        s = s.Replace("ᖢ", "qlu")
        s = s.Replace("ᖤ", "qla")

        s = s.Replace("ᖅᑲ", "qqa")
        s = s.Replace("ᖅᑯ", "qqu")
        s = s.Replace("ᖅᑭ", "qqi")

        s = s.Replace("ᖀ", "qii")
        s = s.Replace("ᖂ", "quu")
        s = s.Replace("ᖄ", "qaa")

        s = s.Replace("ᕖ", "vii")
        s = s.Replace("ᕘ", "vuu")
        s = s.Replace("ᕚ", "vaa")

        s = s.Replace("ᕇ", "rii")
        s = s.Replace("ᕉ", "ruu")
        s = s.Replace("ᕌ", "raa")


        s = s.Replace("ᔩ", "jii")
        s = s.Replace("ᔫ", "juu")
        s = s.Replace("ᔮ", "jaa")

        s = s.Replace("ᓖ", "lii")
        s = s.Replace("ᓘ", "luu")
        s = s.Replace("ᓛ", "laa")

        s = s.Replace("ᓰ", "sii")
        s = s.Replace("ᓲ", "suu")
        s = s.Replace("ᓵ", "saa")

        s = s.Replace("ᓃ", "nii")
        s = s.Replace("ᓅ", "nuu")
        s = s.Replace("ᓈ", "naa")

        s = s.Replace("ᒦ", "mii")
        s = s.Replace("ᒨ", "muu")
        s = s.Replace("ᒫ", "maa")

        s = s.Replace("ᒌ", "gii")
        s = s.Replace("ᒎ", "guu")
        s = s.Replace("ᒑ", "gaa")

        s = s.Replace("ᑮ", "kii")
        s = s.Replace("ᑰ", "kuu")
        s = s.Replace("ᑳ", "kaa")

        s = s.Replace("ᑏ", "tii")
        s = s.Replace("ᑑ", "tuu")
        s = s.Replace("ᑖ", "taa")

        s = s.Replace("ᐲ", "pii")
        s = s.Replace("ᐴ", "puu")
        s = s.Replace("ᐹ", "paa")

        s = s.Replace("ᐲ", "bii")
        s = s.Replace("ᐴ", "buu")
        s = s.Replace("ᐹ", "baa")


        ' ᖏ, ᖑ and ᖓ are single glyphs distinct from the g-row, so their place in the order does
        ' not change results.
        s = s.Replace("ᖏ", "ngi")
        s = s.Replace("ᖑ", "ngu")
        s = s.Replace("ᖓ", "nga")

        s = s.Replace("ᖠ", "qli")
        s = s.Replace("ᖢ", "qlu")
        s = s.Replace("ᖤ", "qla")

        s = s.Replace("ᖖ", "nng")

        s = s.Replace("ᐄ", "ii")
        s = s.Replace("ᐆ", "uu")
        s = s.Replace("ᐋ", "aa")

        s = s.Replace("ᐱ", "pi")
        s = s.Replace("ᐳ", "pu")
        s = s.Replace("ᐸ", "pa")

        s = s.Replace("ᐱ", "bi")
        s = s.Replace("ᐳ", "bu")
        s = s.Replace("ᐸ", "ba")

        s = s.Replace("ᑎ", "ti")
        s = s.Replace("ᑐ", "tu")
        s = s.Replace("ᑕ", "ta")

        s = s.Replace("ᑭ", "ki")
        s = s.Replace("ᑯ", "ku")
        s = s.Replace("ᑲ", "ka")

        s = s.Replace("ᒋ", "gi")
        s = s.Replace("ᒍ", "gu")
        s = s.Replace("ᒐ", "ga")

        s = s.Replace("ᒥ", "mi")
        s = s.Replace("ᒧ", "mu")
        s = s.Replace("ᒪ", "ma")

        s = s.Replace("ᓂ", "ni")
        s = s.Replace("ᓄ", "nu")
        s = s.Replace("ᓇ", "na")

        s = s.Replace("ᓯ", "si")
        s = s.Replace("ᓱ", "su")
        s = s.Replace("ᓴ", "sa")

        s = s.Replace("ᓕ", "li")
        s = s.Replace("ᓗ", "lu")
        s = s.Replace("ᓚ", "la")

        s = s.Replace("ᔨ", "ji")
        s = s.Replace("ᔪ", "ju")
        s = s.Replace("ᔭ", "ja")

        s = s.Replace("ᔨ", "yi")
        s = s.Replace("ᔪ", "yu")
        s = s.Replace("ᔭ", "ya")

        s = s.Replace("ᕆ", "ri")
        s = s.Replace("ᕈ", "ru")
        s = s.Replace("ᕋ", "ra")


        s = s.Replace("ᕕ", "vi")
        s = s.Replace("ᕗ", "vu")
        s = s.Replace("ᕙ", "va")

        s = s.Replace("ᕿ", "qi")
        s = s.Replace("ᖁ", "qu")
        s = s.Replace("ᖃ", "qa")

        s = s.Replace("ᖕ", "ng")

        s = s.Replace("ᖦ", "ql")

        ' ᐁ yields ai. On the Roman side only Ai or AI produce ᐁ, and lowercase ai becomes ᐊᐃ. A ᐁ
        ' sent to the Roman pane therefore comes back as ᐊᐃ the next time a key is released there.
        s = s.Replace("ᐁ", "ai")
        s = s.Replace("ᐃ", "i")
        s = s.Replace("ᐅ", "u")
        s = s.Replace("ᐊ", "a")

        s = s.Replace("ᑉ", "p")
        s = s.Replace("ᑉ", "b")
        s = s.Replace("ᑦ", "t")
        s = s.Replace("ᒃ", "k")
        s = s.Replace("ᒡ", "g")
        s = s.Replace("ᒻ", "m")
        s = s.Replace("ᓐ", "n")
        s = s.Replace("ᔅ", "s")
        s = s.Replace("ᓪ", "l")

        ' ᔾ comes back as j. On the Roman side a lone j gives ᔾ, but a lone y gives the vowel ᐃ,
        ' so j survives a round trip and y does not.
        s = s.Replace("ᔾ", "j")
        s = s.Replace("ᔾ", "y")
        s = s.Replace("ᕐ", "r")
        s = s.Replace("ᕝ", "v")
        ' This runs after the ᖅ-pair lines, so it sees only a ᖅ that is not followed by a
        ' k-syllable.
        s = s.Replace("ᖅ", "q")

        Return s
    End Function
    ''' <summary>
    ''' Runs from the longest patterns to the shortest: consonant clusters with long vowels,
    ''' consonant plus long vowel, bare long vowels, consonant plus short vowel, then single vowels
    ''' and single consonants. Each replacement writes a glyph that no later Roman pattern can
    ''' match, so a letter group that has been taken stays fixed. Capitalised and all-caps forms
    ''' have their own sections after the lowercase ones. Letters with no line (c, h, w, x, z) and
    ''' all non-letters stay as typed.
    ''' </summary>
    Private Function RomanToSyllabics(ByVal s As String) As String
        ' =====Double Characters Uppercase=====
        ' A capital consonant before a long vowel ("Kii", "KII") is lowered first, so that the
        ' lowercase patterns below take it before the bare "ii" line does. "Ng" and "Ql" are lowered
        ' too, so that "Nga" meets "nga" before "ga" takes its g.
        For Each c As Char In "PBTDKGMNSLJYRVFQ"
            For Each v As String In {"ii", "ee", "uu", "oo", "aa"}
                ' 16 consonants times 5 long vowels gives 80 pairs, each tried in title form (Kaa)
                ' and all caps (KAA). A lone capital vowel pair such as Aa is not touched here and
                ' is handled in the capitalised section.
                s = s.Replace(c & v, Char.ToLower(c) & v).Replace(c & v.ToUpper(), Char.ToLower(c) & v)
            Next
        Next
        s = s.Replace("Ng", "ng")
        s = s.Replace("Ql", "ql")

        ' nng with a long vowel must come before the ng lines. Otherwise nngii would become n plus
        ' ᖐ, and the lone n line would then give ᓐᖐ.
        s = s.Replace("nngii", "ᙲ")
        ' e and o are accepted as spellings of i and u throughout, so nngee gives the same glyph
        ' as nngii.
        s = s.Replace("nngee", "ᙲ")

        s = s.Replace("nnguu", "ᙴ")
        s = s.Replace("nngoo", "ᙴ")

        s = s.Replace("nngaa", "ᙶ")

        s = s.Replace("nngi", "ᙱ")
        s = s.Replace("nnge", "ᙱ")

        s = s.Replace("nngu", "ᙳ")
        s = s.Replace("nngo", "ᙳ")

        s = s.Replace("nnga", "ᙵ")

        ' ng with a long vowel must come before gii and the n lines. Otherwise ngii would split
        ' into n plus ᒌ and end as ᓐᒌ.
        s = s.Replace("ngii", "ᖐ")
        s = s.Replace("ngee", "ᖐ")

        s = s.Replace("nguu", "ᖒ")
        s = s.Replace("ngoo", "ᖒ")

        s = s.Replace("ngaa", "ᖔ")


        s = s.Replace("qlii", "ᖡ")
        s = s.Replace("qlee", "ᖡ")

        s = s.Replace("qluu", "ᖣ")
        s = s.Replace("qloo", "ᖣ")

        s = s.Replace("qlaa", "ᖥ")

        ' qq plus a vowel is written as two glyphs, a final ᖅ and a k-syllable, which is the pair
        ' the reverse direction matches. This must run before qii, or qqii would become q plus ᖀ
        ' and then ᖅᖀ.
        s = s.Replace("qqii", "ᖅᑮ")
        s = s.Replace("qqee", "ᖅᑮ")

        s = s.Replace("qquu", "ᖅᑰ")
        s = s.Replace("qqoo", "ᖅᑰ")

        s = s.Replace("qqaa", "ᖅᑳ")

        s = s.Replace("qqi", "ᖅᑭ")
        s = s.Replace("qqe", "ᖅᑭ")

        s = s.Replace("qqu", "ᖅᑯ")
        s = s.Replace("qqo", "ᖅᑯ")

        s = s.Replace("qqa", "ᖅᑲ")

        s = s.Replace("qii", "ᖀ")
        s = s.Replace("qee", "ᖀ")

        s = s.Replace("quu", "ᖂ")
        s = s.Replace("qoo", "ᖂ")

        s = s.Replace("qaa", "ᖄ")

        s = s.Replace("vii", "ᕖ")
        s = s.Replace("vee", "ᕖ")

        s = s.Replace("vuu", "ᕘ")
        s = s.Replace("voo", "ᕘ")

        s = s.Replace("vaa", "ᕚ")

        ' f folds into v here, and further down d folds into t and b into p, so the trip back
        ' yields v, t and p.
        s = s.Replace("fii", "ᕖ")
        s = s.Replace("fee", "ᕖ")

        s = s.Replace("fuu", "ᕘ")
        s = s.Replace("foo", "ᕘ")

        s = s.Replace("faa", "ᕚ")

        s = s.Replace("rii", "ᕇ")
        s = s.Replace("ree", "ᕇ")

        s = s.Replace("ruu", "ᕉ")
        s = s.Replace("roo", "ᕉ")

        s = s.Replace("raa", "ᕌ")

        ' Before a vowel, j and y are interchangeable and both give the same row of glyphs.
        s = s.Replace("jii", "ᔩ")
        s = s.Replace("yii", "ᔩ")
        s = s.Replace("jee", "ᔩ")
        s = s.Replace("yee", "ᔩ")

        s = s.Replace("juu", "ᔫ")
        s = s.Replace("joo", "ᔫ")
        s = s.Replace("yuu", "ᔫ")
        s = s.Replace("yoo", "ᔫ")

        s = s.Replace("jaa", "ᔮ")
        s = s.Replace("yaa", "ᔮ")

        s = s.Replace("lii", "ᓖ")
        s = s.Replace("lee", "ᓖ")

        s = s.Replace("luu", "ᓘ")
        s = s.Replace("loo", "ᓘ")

        s = s.Replace("laa", "ᓛ")

        s = s.Replace("sii", "ᓰ")
        s = s.Replace("see", "ᓰ")

        s = s.Replace("suu", "ᓲ")
        s = s.Replace("soo", "ᓲ")

        s = s.Replace("saa", "ᓵ")

        s = s.Replace("nii", "ᓃ")
        s = s.Replace("nee", "ᓃ")

        s = s.Replace("nuu", "ᓅ")
        s = s.Replace("noo", "ᓅ")

        s = s.Replace("naa", "ᓈ")

        s = s.Replace("mii", "ᒦ")
        s = s.Replace("mee", "ᒦ")

        s = s.Replace("muu", "ᒨ")
        s = s.Replace("moo", "ᒨ")

        s = s.Replace("maa", "ᒫ")

        s = s.Replace("gii", "ᒌ")
        s = s.Replace("gee", "ᒌ")

        s = s.Replace("guu", "ᒎ")
        s = s.Replace("goo", "ᒎ")

        s = s.Replace("gaa", "ᒑ")

        s = s.Replace("kii", "ᑮ")
        s = s.Replace("kee", "ᑮ")

        s = s.Replace("kuu", "ᑰ")
        s = s.Replace("koo", "ᑰ")

        s = s.Replace("kaa", "ᑳ")

        s = s.Replace("tii", "ᑏ")
        s = s.Replace("tee", "ᑏ")

        s = s.Replace("tuu", "ᑑ")
        s = s.Replace("too", "ᑑ")

        s = s.Replace("taa", "ᑖ")

        s = s.Replace("dii", "ᑏ")
        s = s.Replace("dee", "ᑏ")

        s = s.Replace("duu", "ᑑ")
        s = s.Replace("doo", "ᑑ")

        s = s.Replace("daa", "ᑖ")

        s = s.Replace("pii", "ᐲ")
        s = s.Replace("pee", "ᐲ")

        s = s.Replace("puu", "ᐴ")
        s = s.Replace("poo", "ᐴ")

        s = s.Replace("paa", "ᐹ")

        s = s.Replace("bii", "ᐲ")
        s = s.Replace("bee", "ᐲ")

        s = s.Replace("buu", "ᐴ")
        s = s.Replace("boo", "ᐴ")

        s = s.Replace("baa", "ᐹ")

        ' Short-vowel ng syllables must come before the g and n syllables. Otherwise nga would
        ' become n plus ᒐ and end as ᓐᒐ.
        s = s.Replace("ngi", "ᖏ")
        s = s.Replace("nge", "ᖏ")

        s = s.Replace("ngu", "ᖑ")
        s = s.Replace("ngo", "ᖑ")

        s = s.Replace("nga", "ᖓ")

        ' This must come before la, or qla would become q plus ᓚ.
        s = s.Replace("qli", "ᖠ")
        s = s.Replace("qle", "ᖠ")

        s = s.Replace("qlu", "ᖢ")
        s = s.Replace("qlo", "ᖢ")

        s = s.Replace("qla", "ᖤ")

        ' An nng with no vowel after it becomes the single final ᖖ. Running this before ng keeps
        ' it from becoming n plus ᖕ.
        s = s.Replace("nng", "ᖖ")


        ' Bare long vowels run after every consonant plus long-vowel line, which have already
        ' taken their pairs. They run before the single-vowel lines, which would otherwise split
        ' aa into ᐊᐊ.
        s = s.Replace("ii", "ᐄ")
        s = s.Replace("ee", "ᐄ")

        s = s.Replace("uu", "ᐆ")
        s = s.Replace("oo", "ᐆ")
        ' The vowel pairs uo and ou are also read as the long u.
        s = s.Replace("uo", "ᐆ")
        s = s.Replace("ou", "ᐆ")

        s = s.Replace("aa", "ᐋ")

        ' Example: in nunavut, the nu line takes the first nu, the na line takes na and the vu
        ' line takes vu, leaving ᓄᓇᕗt. The lone t line near the end then gives ᓄᓇᕗᑦ.
        s = s.Replace("pi", "ᐱ")
        s = s.Replace("pe", "ᐱ")

        s = s.Replace("pu", "ᐳ")
        s = s.Replace("po", "ᐳ")

        s = s.Replace("pa", "ᐸ")

        s = s.Replace("bi", "ᐱ")
        s = s.Replace("be", "ᐱ")

        s = s.Replace("bu", "ᐳ")
        s = s.Replace("bo", "ᐳ")

        s = s.Replace("ba", "ᐸ")

        s = s.Replace("ti", "ᑎ")
        s = s.Replace("te", "ᑎ")

        s = s.Replace("tu", "ᑐ")
        s = s.Replace("to", "ᑐ")

        s = s.Replace("ta", "ᑕ")

        s = s.Replace("di", "ᑎ")
        s = s.Replace("de", "ᑎ")

        s = s.Replace("du", "ᑐ")
        s = s.Replace("do", "ᑐ")

        s = s.Replace("da", "ᑕ")

        s = s.Replace("ki", "ᑭ")
        s = s.Replace("ke", "ᑭ")

        s = s.Replace("ku", "ᑯ")
        s = s.Replace("ko", "ᑯ")

        s = s.Replace("ka", "ᑲ")

        s = s.Replace("gi", "ᒋ")
        s = s.Replace("ge", "ᒋ")

        s = s.Replace("gu", "ᒍ")
        s = s.Replace("go", "ᒍ")

        s = s.Replace("ga", "ᒐ")

        s = s.Replace("mi", "ᒥ")
        s = s.Replace("me", "ᒥ")

        s = s.Replace("mu", "ᒧ")
        s = s.Replace("mo", "ᒧ")

        s = s.Replace("ma", "ᒪ")

        s = s.Replace("ni", "ᓂ")
        s = s.Replace("ne", "ᓂ")

        s = s.Replace("nu", "ᓄ")
        s = s.Replace("no", "ᓄ")

        s = s.Replace("na", "ᓇ")

        s = s.Replace("si", "ᓯ")
        s = s.Replace("se", "ᓯ")

        s = s.Replace("su", "ᓱ")
        s = s.Replace("so", "ᓱ")

        s = s.Replace("sa", "ᓴ")

        s = s.Replace("li", "ᓕ")
        s = s.Replace("le", "ᓕ")

        s = s.Replace("lu", "ᓗ")
        s = s.Replace("lo", "ᓗ")

        s = s.Replace("la", "ᓚ")

        s = s.Replace("ji", "ᔨ")
        s = s.Replace("je", "ᔨ")

        s = s.Replace("yi", "ᔨ")
        s = s.Replace("ye", "ᔨ")

        s = s.Replace("ju", "ᔪ")
        s = s.Replace("yu", "ᔪ")

        s = s.Replace("jo", "ᔪ")
        s = s.Replace("yo", "ᔪ")

        s = s.Replace("ja", "ᔭ")
        s = s.Replace("ya", "ᔭ")

        s = s.Replace("ri", "ᕆ")
        s = s.Replace("re", "ᕆ")

        s = s.Replace("ru", "ᕈ")
        s = s.Replace("ro", "ᕈ")

        s = s.Replace("ra", "ᕋ")

        s = s.Replace("vi", "ᕕ")
        s = s.Replace("ve", "ᕕ")

        s = s.Replace("vu", "ᕗ")
        s = s.Replace("vo", "ᕗ")

        s = s.Replace("va", "ᕙ")

        s = s.Replace("fi", "ᕕ")
        s = s.Replace("fe", "ᕕ")

        s = s.Replace("fu", "ᕗ")
        s = s.Replace("fo", "ᕗ")

        s = s.Replace("fa", "ᕙ")

        s = s.Replace("qi", "ᕿ")
        s = s.Replace("qe", "ᕿ")

        s = s.Replace("qu", "ᖁ")
        s = s.Replace("qo", "ᖁ")

        s = s.Replace("qa", "ᖃ")

        ' Any lowercase ng still here has none of a, e, i, o or u after it. It becomes the final ᖕ
        ' rather than ᓐᒡ.
        s = s.Replace("ng", "ᖕ")

        s = s.Replace("ql", "ᖦ")

        '===============Uppercase Period==========='

        s = s.Replace("Ai", "ᐁ")

        ' Capitalised pairs reach this point untouched because the lowercase patterns are
        ' case-sensitive. Example: Taqa keeps its T while the qa line takes qa, and the Ta line
        ' here gives ᑕᖃ.
        s = s.Replace("Ii", "ᐄ")
        s = s.Replace("Ee", "ᐄ")

        s = s.Replace("Uu", "ᐆ")
        s = s.Replace("Uo", "ᐆ")
        s = s.Replace("Oo", "ᐆ")
        s = s.Replace("Ou", "ᐆ")

        s = s.Replace("Aa", "ᐋ")

        s = s.Replace("Pi", "ᐱ")
        s = s.Replace("Pu", "ᐳ")
        s = s.Replace("Pe", "ᐱ")
        s = s.Replace("Po", "ᐳ")
        s = s.Replace("Pa", "ᐸ")

        s = s.Replace("Bi", "ᐱ")
        s = s.Replace("Bu", "ᐳ")
        s = s.Replace("Be", "ᐱ")
        s = s.Replace("Bo", "ᐳ")
        s = s.Replace("Ba", "ᐸ")

        s = s.Replace("Ti", "ᑎ")
        s = s.Replace("Tu", "ᑐ")
        s = s.Replace("Te", "ᑎ")
        s = s.Replace("To", "ᑐ")
        s = s.Replace("Ta", "ᑕ")

        s = s.Replace("Di", "ᑎ")
        s = s.Replace("Du", "ᑐ")
        s = s.Replace("De", "ᑎ")
        s = s.Replace("Do", "ᑐ")
        s = s.Replace("Da", "ᑕ")

        s = s.Replace("Ki", "ᑭ")
        s = s.Replace("Ku", "ᑯ")
        s = s.Replace("Ke", "ᑭ")
        s = s.Replace("Ko", "ᑯ")
        s = s.Replace("Ka", "ᑲ")

        s = s.Replace("Gi", "ᒋ")
        s = s.Replace("Gu", "ᒍ")
        s = s.Replace("Ge", "ᒋ")
        s = s.Replace("Go", "ᒍ")
        s = s.Replace("Ga", "ᒐ")

        s = s.Replace("Mi", "ᒥ")
        s = s.Replace("Mu", "ᒧ")
        s = s.Replace("Me", "ᒥ")
        s = s.Replace("Mo", "ᒧ")
        s = s.Replace("Ma", "ᒪ")

        s = s.Replace("Ni", "ᓂ")
        s = s.Replace("Nu", "ᓄ")
        s = s.Replace("Ne", "ᓂ")
        s = s.Replace("No", "ᓄ")
        s = s.Replace("Na", "ᓇ")

        s = s.Replace("Si", "ᓯ")
        s = s.Replace("Su", "ᓱ")
        s = s.Replace("Se", "ᓯ")
        s = s.Replace("So", "ᓱ")
        s = s.Replace("Sa", "ᓴ")

        s = s.Replace("Li", "ᓕ")
        s = s.Replace("Lu", "ᓗ")
        s = s.Replace("Le", "ᓕ")
        s = s.Replace("Lo", "ᓗ")
        s = s.Replace("La", "ᓚ")

        s = s.Replace("Ji", "ᔨ")
        s = s.Replace("Ju", "ᔪ")
        s = s.Replace("Je", "ᔨ")
        s = s.Replace("Jo", "ᔪ")
        s = s.Replace("Ja", "ᔭ")

        s = s.Replace("Yi", "ᔨ")
        s = s.Replace("Yu", "ᔪ")
        s = s.Replace("Ye", "ᔨ")
        s = s.Replace("Yo", "ᔪ")
        s = s.Replace("Ya", "ᔭ")

        s = s.Replace("Ri", "ᕆ")
        s = s.Replace("Ru", "ᕈ")
        s = s.Replace("Re", "ᕆ")
        s = s.Replace("Ro", "ᕈ")
        s = s.Replace("Ra", "ᕋ")

        s = s.Replace("Vi", "ᕕ")
        s = s.Replace("Vu", "ᕗ")
        s = s.Replace("Ve", "ᕕ")
        s = s.Replace("Vo", "ᕗ")
        s = s.Replace("Va", "ᕙ")

        s = s.Replace("Fi", "ᕕ")
        s = s.Replace("Fu", "ᕗ")
        s = s.Replace("Fe", "ᕕ")
        s = s.Replace("Fo", "ᕗ")
        s = s.Replace("Fa", "ᕙ")

        s = s.Replace("Qi", "ᕿ")
        s = s.Replace("Qu", "ᖁ")
        s = s.Replace("Qe", "ᕿ")
        s = s.Replace("Qo", "ᖁ")
        s = s.Replace("Qa", "ᖃ")

        s = s.Replace("Ng", "ᖕ")

        s = s.Replace("Ql", "ᖦ")

        '============ALL CAPS=================================

        s = s.Replace("AI", "ᐁ")

        ' All-caps pairs come after the capitalised ones. A word typed wholly in capitals is taken
        ' two letters at a time: TAQA meets TA and then QA, giving ᑕᖃ.
        s = s.Replace("II", "ᐄ")
        s = s.Replace("EE", "ᐄ")

        s = s.Replace("UU", "ᐆ")
        s = s.Replace("OO", "ᐆ")

        s = s.Replace("AA", "ᐋ")

        s = s.Replace("PI", "ᐱ")
        s = s.Replace("PU", "ᐳ")
        s = s.Replace("PE", "ᐱ")
        s = s.Replace("PO", "ᐳ")
        s = s.Replace("PA", "ᐸ")

        s = s.Replace("BI", "ᐱ")
        s = s.Replace("BU", "ᐳ")
        s = s.Replace("BE", "ᐱ")
        s = s.Replace("BO", "ᐳ")
        s = s.Replace("BA", "ᐸ")

        s = s.Replace("TI", "ᑎ")
        s = s.Replace("TU", "ᑐ")
        s = s.Replace("TE", "ᑎ")
        s = s.Replace("TO", "ᑐ")
        s = s.Replace("TA", "ᑕ")

        s = s.Replace("DI", "ᑎ")
        s = s.Replace("DU", "ᑐ")
        s = s.Replace("DE", "ᑎ")
        s = s.Replace("DO", "ᑐ")
        s = s.Replace("DA", "ᑕ")

        s = s.Replace("KI", "ᑭ")
        s = s.Replace("KU", "ᑯ")
        s = s.Replace("KE", "ᑭ")
        s = s.Replace("KO", "ᑯ")
        s = s.Replace("KA", "ᑲ")

        s = s.Replace("GI", "ᒋ")
        s = s.Replace("GU", "ᒍ")
        s = s.Replace("GE", "ᒋ")
        s = s.Replace("GO", "ᒍ")
        s = s.Replace("GA", "ᒐ")

        s = s.Replace("MI", "ᒥ")
        s = s.Replace("MU", "ᒧ")
        s = s.Replace("ME", "ᒥ")
        s = s.Replace("MO", "ᒧ")
        s = s.Replace("MA", "ᒪ")

        s = s.Replace("NI", "ᓂ")
        s = s.Replace("NU", "ᓄ")
        s = s.Replace("NE", "ᓂ")
        s = s.Replace("NO", "ᓄ")
        s = s.Replace("NA", "ᓇ")

        s = s.Replace("SI", "ᓯ")
        s = s.Replace("SU", "ᓱ")
        s = s.Replace("SE", "ᓯ")
        s = s.Replace("SO", "ᓱ")
        s = s.Replace("SA", "ᓴ")

        s = s.Replace("LI", "ᓕ")
        s = s.Replace("LU", "ᓗ")
        s = s.Replace("LE", "ᓕ")
        s = s.Replace("LO", "ᓗ")
        s = s.Replace("LA", "ᓚ")

        s = s.Replace("JI", "ᔨ")
        s = s.Replace("JU", "ᔪ")
        s = s.Replace("JE", "ᔨ")
        s = s.Replace("JO", "ᔪ")
        s = s.Replace("JA", "ᔭ")

        s = s.Replace("YI", "ᔨ")
        s = s.Replace("YU", "ᔪ")
        s = s.Replace("YE", "ᔨ")
        s = s.Replace("YO", "ᔪ")
        s = s.Replace("YA", "ᔭ")

        s = s.Replace("RI", "ᕆ")
        s = s.Replace("RU", "ᕈ")
        s = s.Replace("RE", "ᕆ")
        s = s.Replace("RO", "ᕈ")
        s = s.Replace("RA", "ᕋ")

        s = s.Replace("VI", "ᕕ")
        s = s.Replace("VU", "ᕗ")
        s = s.Replace("VE", "ᕕ")
        s = s.Replace("VO", "ᕗ")
        s = s.Replace("VA", "ᕙ")

        s = s.Replace("FI", "ᕕ")
        s = s.Replace("FU", "ᕗ")
        s = s.Replace("FE", "ᕕ")
        s = s.Replace("FO", "ᕗ")
        s = s.Replace("FA", "ᕙ")

        s = s.Replace("QI", "ᕿ")
        s = s.Replace("QU", "ᖁ")
        s = s.Replace("QE", "ᕿ")
        s = s.Replace("QO", "ᖁ")
        s = s.Replace("QA", "ᖃ")

        s = s.Replace("NG", "ᖕ")

        s = s.Replace("QL", "ᖦ")

        '=====================

        s = s.Replace("i", "ᐃ")
        s = s.Replace("e", "ᐃ")
        ' A lone y is read as the vowel i, while a lone j becomes the final ᔾ below.
        s = s.Replace("y", "ᐃ")
        s = s.Replace("u", "ᐅ")
        s = s.Replace("o", "ᐅ")
        s = s.Replace("a", "ᐊ")

        ' Single consonants come last among the lowercase lines, after the syllable patterns have
        ' taken consonants followed by a lowercase vowel. What remains is written with the small
        ' final glyphs.
        s = s.Replace("p", "ᑉ")
        s = s.Replace("b", "ᑉ")
        s = s.Replace("t", "ᑦ")
        s = s.Replace("d", "ᑦ")
        s = s.Replace("k", "ᒃ")
        s = s.Replace("g", "ᒡ")
        s = s.Replace("m", "ᒻ")
        s = s.Replace("n", "ᓐ")
        s = s.Replace("s", "ᔅ")
        s = s.Replace("l", "ᓪ")

        s = s.Replace("j", "ᔾ")
        s = s.Replace("r", "ᕐ")
        s = s.Replace("f", "ᕝ")
        s = s.Replace("v", "ᕝ")
        s = s.Replace("q", "ᖅ")

        '=============Uppercase Conversion=================

        s = s.Replace("I", "ᐃ")
        s = s.Replace("E", "ᐃ")
        s = s.Replace("Y", "ᐃ")
        s = s.Replace("U", "ᐅ")
        s = s.Replace("O", "ᐅ")
        s = s.Replace("A", "ᐊ")

        s = s.Replace("P", "ᑉ")
        s = s.Replace("B", "ᑉ")
        s = s.Replace("T", "ᑦ")
        s = s.Replace("D", "ᑦ")
        s = s.Replace("K", "ᒃ")
        s = s.Replace("G", "ᒡ")
        s = s.Replace("M", "ᒻ")
        s = s.Replace("N", "ᓐ")
        s = s.Replace("S", "ᔅ")
        s = s.Replace("L", "ᓪ")

        s = s.Replace("J", "ᔾ")
        s = s.Replace("R", "ᕐ")
        s = s.Replace("F", "ᕝ")
        s = s.Replace("V", "ᕝ")
        s = s.Replace("Q", "ᖅ")

        Return s
    End Function
    ''' <summary>
    ''' Each keystroke in the Roman pane, once its key is up and its character is in, reconverts its
    ''' whole text and replaces the whole syllabic pane. Anything typed directly in RichTextBox2 is
    ''' therefore overwritten. Setting Text from code does not raise KeyUp, so the two handlers never
    ''' trigger each other. Each key runs several hundred Replace passes over the full text, so the
    ''' time taken grows with the text length.
    ''' </summary>
    Private Sub RichTextBox1_KeyUp(sender As Object, e As KeyEventArgs) Handles RichTextBox1.KeyUp
        RichTextBox2.Text = RomanToSyllabics(RichTextBox1.Text)
    End Sub

    ''' <summary>
    ''' This is the mirror of the Roman-pane handler. Assigning Text replaces the whole Roman pane
    ''' with plain text, so Roman spellings typed as b, d, f, e, o or y come back as p, t, v, i, u
    ''' or i.
    ''' </summary>
    Private Sub RichTextBox2_KeyUp(sender As Object, e As KeyEventArgs) Handles RichTextBox2.KeyUp
        RichTextBox1.Text = SyllabicsToRoman(RichTextBox2.Text)
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub


    Private Sub NotePad4ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NotePad4ToolStripMenuItem.Click
        ' Hides this form instead of closing it, so both panes keep their contents while
        ' SplashScreen1 is shown.
        SplashScreen1.Show()
        Me.Visible = False
    End Sub

    Private Sub CopyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem.Click
        RichTextBox1.Copy()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PasteToolStripMenuItem.Click
        ' Paste, like the other edit items, is not a key event, so the syllabic pane stays as it
        ' was until the next key is released in the Roman pane.
        RichTextBox1.Paste()
    End Sub

    Private Sub CutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CutToolStripMenuItem.Click
        RichTextBox1.Cut()
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllToolStripMenuItem.Click
        RichTextBox1.SelectAll()
    End Sub

    ''' <summary>
    ''' Writes RichText format: the Roman pane to the chosen file, and the syllabic pane beside it
    ''' under the same name with the extension .syllabics. Any exception from the dialog or from
    ''' SaveFile is shown in a message box.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem.Click
        Try
            Dim sav As New SaveFileDialog
            sav.Title = "Save your work"
            sav.Filter = "Roman Orthography (*.roman)|*.roman"
            If sav.ShowDialog = Windows.Forms.DialogResult.OK Then
                RichTextBox1.SaveFile(sav.FileName, RichTextBoxStreamType.RichText)
                ' ChangeExtension pairs story.roman with story.syllabics in the same folder. The
                ' Roman file is written first, so if this second write fails, the .roman file
                ' already exists when the message box appears.
                RichTextBox2.SaveFile(IO.Path.ChangeExtension(sav.FileName, "syllabics"), RichTextBoxStreamType.RichText)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' LoadFile with no stream type expects RTF, the format Save writes; the syllabic pane is read
    ''' from the .syllabics file that Save writes beside the chosen one. A file that cannot be read
    ''' raises an exception, which is shown in a message box.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenToolStripMenuItem.Click
        Try
            Dim op As New OpenFileDialog
            op.Title = "Open your work"
            op.Filter = "Roman Orthography (*. roman)|*.roman"
            If (op.ShowDialog = Windows.Forms.DialogResult.OK) Then
                RichTextBox1.LoadFile(op.FileName)
                ' The panes load one after the other. If the .syllabics partner cannot be read,
                ' the Roman pane already holds the new file and the syllabic pane keeps its old
                ' text. Neither pane is reconverted after loading.
                RichTextBox2.LoadFile(IO.Path.ChangeExtension(op.FileName, "syllabics"))
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub UndoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UndoToolStripMenuItem.Click
        ' Undo and Redo work on the Roman pane's own history, and the syllabic pane is not
        ' recomputed until the next key in the Roman pane.
        RichTextBox1.Undo()
    End Sub

    Private Sub RedoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RedoToolStripMenuItem.Click
        RichTextBox1.Redo()
    End Sub

    Private Sub FontToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FontToolStripMenuItem.Click
        Dim font As New FontDialog
        ' SelectionFont is Nothing when the selection mixes fonts, and the dialog then opens on
        ' its default. The chosen font applies only to the selection or the insertion point.
        font.Font = RichTextBox1.SelectionFont
        If font.ShowDialog = Windows.Forms.DialogResult.OK Then
            RichTextBox1.SelectionFont = font.Font
        End If
    End Sub

    Private Sub UndoToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles UndoToolStripMenuItem1.Click
        ' Acts on the syllabic pane only, with no reconversion of the Roman pane.
        RichTextBox2.Undo()
    End Sub

    Private Sub RedoToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles RedoToolStripMenuItem1.Click
        RichTextBox2.Redo()
    End Sub

    Private Sub SelectAllToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SelectAllToolStripMenuItem1.Click
        RichTextBox2.SelectAll()
    End Sub

    Private Sub CopyToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem1.Click
        RichTextBox2.Copy()
    End Sub

    Private Sub CutToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles CutToolStripMenuItem1.Click
        RichTextBox2.Cut()
    End Sub

    Private Sub PasteToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PasteToolStripMenuItem1.Click
        RichTextBox2.Paste()
    End Sub

    Private Sub FontToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles FontToolStripMenuItem1.Click
        Dim font As New FontDialog
        ' Same as the Roman pane's Font item, applied to the syllabic pane's selection.
        font.Font = RichTextBox2.SelectionFont
        If font.ShowDialog = Windows.Forms.DialogResult.OK Then
            RichTextBox2.SelectionFont = font.Font
        End If
    End Sub
End Class
