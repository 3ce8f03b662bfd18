-- The desktop word database. The build writes it with sqlite3 into PhoTransEditDB.mdb beside
-- PhoTransEdit.exe, where the Jet stand-in (stubs/OleDb) opens it.
-- Transcriptions: RP in BrE, General American in AmE; syllables split by ".", stress marks ˈ ˌ
-- at the start of a syllable (none on monosyllables), affricates written ʧ ʤ. The extra- words
-- keep ekstrə whole with its secondary stress unmarked, as the pattern "ekstrə*" reads them.
CREATE TABLE words (
    word TEXT NOT NULL,
    BrE TEXT NOT NULL,
    BrE2 TEXT NOT NULL DEFAULT '',
    AmE TEXT NOT NULL,
    AmE2 TEXT NOT NULL DEFAULT '',
    BrEChecked BOOLEAN NOT NULL DEFAULT 0,
    AmEChecked BOOLEAN NOT NULL DEFAULT 0,
    HideRhyme BOOLEAN NOT NULL DEFAULT 0
);

-- Read by the Sound Patterns form.
CREATE VIEW words2 AS SELECT word, BrE, AmE, HideRhyme AS hiderhyme FROM words;

INSERT INTO words (word, BrE, BrE2, AmE, AmE2, HideRhyme) VALUES
('ago', 'ə.ˈɡəʊ', '', 'ə.ˈɡoʊ', '', 0),
('athletic', 'æθ.ˈle.tɪk', '', 'æθ.ˈle.tɪk', '', 0),
('athletics', 'æθ.ˈle.tɪks', '', 'æθ.ˈle.tɪks', '', 0),
('bat', 'bæt', '', 'bæt', '', 0),
('bath', 'bɑːθ', '', 'bæθ', '', 0),
('better', 'ˈbe.tə', '', 'ˈbe.tər', '', 0),
('bobcat', 'ˈbɒb.kæt', '', 'ˈbɑːb.kæt', '', 0),
('car', 'kɑː', '', 'kɑːr', '', 0),
('cat', 'kæt', '', 'kæt', '', 0),
('church', 'ʧɜːʧ', '', 'ʧɜːrʧ', '', 0),
('coffee', 'ˈkɒ.fi', '', 'ˈkɑː.fi', 'ˈkɔː.fi', 0),
('copycat', 'ˈkɒ.pi.kæt', '', 'ˈkɑː.pi.kæt', '', 1),
('ethnicity', 'eθ.ˈnɪ.sə.ti', '', 'eθ.ˈnɪ.sə.ti', '', 0),
('extracurricular', 'ekstrə.kə.ˈrɪ.kjə.lə', '', 'ekstrə.kə.ˈrɪ.kjə.lər', '', 0),
('extramarital', 'ekstrə.ˈmæ.rɪ.tl', '', 'ekstrə.ˈme.rɪ.tl', '', 0),
('extraordinary', 'ekstrə.ˈɔː.dn.ri', 'ɪk.ˈstrɔː.dn.ri', 'ekstrə.ˈɔːr.də.ne.ri', 'ɪk.ˈstrɔːr.də.ne.ri', 0),
('extraterrestrial', 'ekstrə.tə.ˈres.tri.əl', '', 'ekstrə.tə.ˈres.tri.əl', '', 0),
('far', 'fɑː', '', 'fɑːr', '', 0),
('go', 'ɡəʊ', '', 'ɡoʊ', '', 0),
('going', 'ˈɡəʊ.ɪŋ', '', 'ˈɡoʊ.ɪŋ', '', 0),
('half', 'hɑːf', '', 'hæf', '', 0),
('hat', 'hæt', '', 'hæt', '', 0),
('king', 'kɪŋ', '', 'kɪŋ', '', 0),
('making', 'ˈmeɪ.kɪŋ', '', 'ˈmeɪ.kɪŋ', '', 0),
('morning', 'ˈmɔː.nɪŋ', '', 'ˈmɔːr.nɪŋ', '', 0),
('no', 'nəʊ', '', 'noʊ', '', 0),
('read', 'riːd', '', 'riːd', '', 0),
('read', 'red', '', 'red', '', 0),
('sat', 'sæt', '', 'sæt', '', 0),
('set', 'set', '', 'set', '', 0),
('sing', 'sɪŋ', '', 'sɪŋ', '', 0),
('sit', 'sɪt', '', 'sɪt', '', 0),
('spa', 'spɑː', '', 'spɑː', '', 0),
('that', 'ðæt', '', 'ðæt', '', 0),
('theoretical', 'ˌθɪə.ˈre.tɪ.kl', '', 'ˌθiː.ə.ˈre.tɪ.kl', '', 0),
('thing', 'θɪŋ', '', 'θɪŋ', '', 0),
('thinking', 'ˈθɪŋ.kɪŋ', '', 'ˈθɪŋ.kɪŋ', '', 0),
('tomcat', 'ˈtɒm.kæt', '', 'ˈtɑːm.kæt', '', 0),
('water', 'ˈwɔː.tə', '', 'ˈwɑː.tər', 'ˈwɔː.tər', 0),
('wildcat', 'ˈwaɪld.kæt', '', 'ˈwaɪld.kæt', '', 0);
