-- Sample data for the English reader.
-- Build it by feeding this script to the database command-line shell on a fresh, empty file.
-- The verse sentences below are short sample wording written for testing only;
-- they are not taken from any published translation.

PRAGMA foreign_keys = OFF;
BEGIN TRANSACTION;

DROP TABLE IF EXISTS AEVQ;
DROP TABLE IF EXISTS AEVQSch;
DROP TABLE IF EXISTS AEVQ1;
DROP TABLE IF EXISTS DistinctWords;
DROP TABLE IF EXISTS AppDistinctWords;
DROP TABLE IF EXISTS sample;

-- Staging table: one row per verse; note is the footnote (NULL when none).
CREATE TABLE sample (sura INTEGER, verse INTEGER, text TEXT, note TEXT);

INSERT INTO sample (sura, verse, text, note) VALUES
 (1, 1, 'Begin with the name of GOD, the All-Kind, the Merciful.',
        'This opening line is a sample footnote; it shows how a note sits under its verse.'),
 (1, 2, 'All thanks belong to GOD, Lord of every world.', NULL),
 (1, 3, 'The All-Kind, the Merciful, whose mercy reaches all.', NULL),
 (1, 4, 'Master of the Day of Judgment.', NULL),
 (1, 5, 'You alone we worship; You alone we ask for help.', NULL),
 (1, 6, 'Lead us along the straight road; that is the guidance we ask for:', NULL),
 (1, 7, 'the road of those You have blessed, not of those who earned anger, nor of those who lost their way.', NULL),
 (2, 1, 'A. L. M.',
        'Some chapters open with single letters like these; the appendices say more about them.'),
 (2, 2, 'This is GOD''s book, beyond all doubt; it is guidance for those who keep their duty.', NULL),
 (2, 3, 'They trust in what they cannot see, keep up worship and prayer, and give from what We have provided for them.', NULL),
 (2, 4, 'They trust in what came down to you, and in what came down before you, and they are sure of the Hereafter.', NULL),
 (2, 5, 'These people follow guidance from their Lord, the Merciful; they have found success and mercy.', NULL),
 (2, 6, 'As for those who reject, it is the same to them whether you warn them or not; they will not believe.', NULL),
 (2, 7, 'GOD has sealed their hearts and their hearing, and a cover lies over their eyes; a heavy penalty waits for them.', NULL),
 (112, 1, 'Say, "He is GOD, the One and Only.',
        'The quotation runs through the four verses of this short chapter.'),
 (112, 2, '"GOD, the Self-Sufficient; GOD is the One on whom all depend.', NULL),
 (112, 3, '"He does not father anyone, nor was He fathered.', NULL),
 (112, 4, '"And there is nothing equal to Him."', NULL),
 (113, 1, 'Say, "I seek shelter with the Lord of the daybreak,', NULL),
 (113, 2, '"from the harm of what He has made,', NULL),
 (113, 3, '"from the harm of the dark when it settles,', NULL),
 (113, 4, '"from the harm of those who blow on knots,', NULL),
 (113, 5, '"and from the harm of the envious one when he envies."', NULL),
 (114, 1, 'Say, "I seek shelter with the Lord of the people,', NULL),
 (114, 2, '"the King of the people,', NULL),
 (114, 3, '"the God of the people,', NULL),
 (114, 4, '"from the harm of the sneaking whisperer,', NULL),
 (114, 5, '"who whispers into the hearts of the people,', NULL),
 (114, 6, '"whether they be jinn or people."', NULL);

-- Verse 1 of every other sura is a plain placeholder.
WITH RECURSIVE n(s) AS (SELECT 1 UNION ALL SELECT s + 1 FROM n WHERE s < 114)
INSERT INTO sample (sura, verse, text, note)
SELECT s, 1, 'Sample data: no text for ' || s || ':1.', NULL
FROM n WHERE s NOT IN (SELECT DISTINCT sura FROM sample);

-- Plain text of each verse: reference, text, '*' and the footnote on its own line.
CREATE TEMP VIEW plain AS
SELECT sura, verse,
       '[' || sura || ':' || verse || '] ' || text
       || CASE WHEN note IS NULL THEN '' ELSE '*' END AS vtext,
       CASE WHEN note IS NULL THEN NULL
            ELSE '*' || sura || ':' || verse || ' ' || note END AS ftext,
       text
FROM sample;

-- 1. Search table: plain text.
CREATE TABLE AEVQSch (sura INTEGER, verse INTEGER, Words TEXT);
INSERT INTO AEVQSch (sura, verse, Words)
SELECT sura, verse,
       vtext || CASE WHEN ftext IS NULL THEN '' ELSE CHAR(13) || CHAR(10) || ftext END
FROM plain ORDER BY sura, verse;

-- 2. Display table: rich text, with running count of the word GOD and running
--    sum of the verse numbers of the verses that contain it.
CREATE TABLE AEVQ (sura INTEGER, verse INTEGER, Words TEXT, count INTEGER, sum INTEGER);
INSERT INTO AEVQ (sura, verse, Words, count, sum)
SELECT sura, verse,
       '{\rtf1\ansi\deff0{\fonttbl{\f0 Times New Roman;}}\f0\fs24 ' || vtext || '\par'
       || CASE WHEN ftext IS NULL THEN '' ELSE '\fs20 ' || ftext || '\par' END
       || '}',
       SUM((length(text) - length(replace(text, 'GOD', ''))) / 3)
           OVER (ORDER BY sura, verse ROWS UNBOUNDED PRECEDING),
       SUM(CASE WHEN instr(text, 'GOD') > 0 THEN verse ELSE 0 END)
           OVER (ORDER BY sura, verse ROWS UNBOUNDED PRECEDING)
FROM plain ORDER BY sura, verse;

-- 3. Search table without special characters (letters, digits, spaces only).
CREATE TABLE AEVQ1 (sura INTEGER, verse INTEGER, Words TEXT);
INSERT INTO AEVQ1 (sura, verse, Words)
SELECT sura, verse,
  replace(replace(replace(replace(replace(replace(replace(replace(
  replace(replace(replace(replace(replace(
    Words,
    CHAR(13) || CHAR(10), ' '), CHAR(13), ' '), CHAR(10), ' '),
    '[', ''), ']', ''), ':', ''), '.', ''), ',', ''), ';', ''),
    '''', ''), '"', ''), '-', ''), '*', '')
FROM AEVQSch ORDER BY sura, verse;

-- 4. Distinct words of the verse texts with their counts.
CREATE TABLE DistinctWords (Words TEXT, Cnt INTEGER);
WITH RECURSIVE split(word, rest) AS (
  SELECT '', lower(Words) || ' ' FROM AEVQ1
  UNION ALL
  SELECT substr(rest, 1, instr(rest, ' ') - 1), substr(rest, instr(rest, ' ') + 1)
  FROM split WHERE rest <> ''
)
INSERT INTO DistinctWords (Words, Cnt)
SELECT word, COUNT(*) FROM split
WHERE word <> '' AND word NOT GLOB '*[^a-z]*'
GROUP BY word ORDER BY word;

-- 5. Distinct words of the appendix pages (Files/Appendices/01.htm to 38.htm),
--    heading and text line, special characters removed, lower case.
CREATE TABLE AppDistinctWords (Words TEXT, Cnt INTEGER);
INSERT INTO AppDistinctWords (Words, Cnt) VALUES
 ('a', 24),
 ('about', 1),
 ('abraham', 1),
 ('added', 1),
 ('after', 1),
 ('age', 2),
 ('alcohol', 1),
 ('all', 2),
 ('allowed', 1),
 ('alone', 1),
 ('and', 11),
 ('angel', 1),
 ('any', 1),
 ('apart', 1),
 ('arabic', 1),
 ('are', 2),
 ('as', 4),
 ('asked', 1),
 ('at', 2),
 ('basmalah', 1),
 ('beforehand', 1),
 ('book', 4),
 ('born', 1),
 ('brief', 1),
 ('by', 1),
 ('came', 1),
 ('changes', 1),
 ('chapter', 1),
 ('chapters', 1),
 ('charity', 1),
 ('choice', 1),
 ('chronological', 1),
 ('cloud', 1),
 ('control', 1),
 ('controlled', 1),
 ('covenant', 1),
 ('created', 1),
 ('creators', 1),
 ('criminal', 1),
 ('crucial', 1),
 ('customs', 1),
 ('day', 2),
 ('death', 1),
 ('describe', 1),
 ('description', 1),
 ('did', 1),
 ('dietary', 1),
 ('divine', 1),
 ('divinely', 1),
 ('down', 3),
 ('drugs', 1),
 ('duties', 2),
 ('early', 1),
 ('easy', 1),
 ('end', 3),
 ('evolution', 1),
 ('fair', 2),
 ('fallen', 1),
 ('features', 1),
 ('first', 3),
 ('foods', 1),
 ('for', 2),
 ('forgiveness', 1),
 ('from', 2),
 ('full', 1),
 ('fully', 1),
 ('gift', 2),
 ('god', 7),
 ('gods', 4),
 ('great', 2),
 ('greatness', 2),
 ('growth', 1),
 ('guide', 1),
 ('hadith', 1),
 ('hand', 2),
 ('handed', 1),
 ('happens', 1),
 ('harm', 1),
 ('heaven', 1),
 ('held', 1),
 ('hell', 1),
 ('help', 1),
 ('hereafter', 1),
 ('his', 1),
 ('in', 11),
 ('intercession', 1),
 ('is', 6),
 ('islam', 3),
 ('its', 1),
 ('jesus', 1),
 ('judgment', 1),
 ('justice', 1),
 ('knowledge', 1),
 ('language', 2),
 ('life', 2),
 ('line', 1),
 ('list', 1),
 ('listeners', 1),
 ('living', 1),
 ('loss', 1),
 ('made', 1),
 ('make', 1),
 ('makes', 1),
 ('mark', 1),
 ('marriage', 1),
 ('mary', 1),
 ('matters', 1),
 ('mercy', 3),
 ('message', 3),
 ('messenger', 7),
 ('messengers', 2),
 ('mind', 1),
 ('miracles', 1),
 ('missing', 1),
 ('more', 1),
 ('muhammad', 2),
 ('myth', 1),
 ('named', 2),
 ('nation', 2),
 ('need', 1),
 ('nineteen', 1),
 ('not', 1),
 ('note', 8),
 ('now', 1),
 ('number', 2),
 ('of', 31),
 ('on', 30),
 ('one', 3),
 ('oneness', 1),
 ('opens', 1),
 ('or', 1),
 ('order', 1),
 ('original', 1),
 ('other', 1),
 ('own', 1),
 ('page', 1),
 ('passing', 1),
 ('patterns', 1),
 ('people', 1),
 ('person', 2),
 ('pillar', 2),
 ('plain', 2),
 ('plural', 1),
 ('polygamy', 1),
 ('power', 1),
 ('practices', 1),
 ('prayer', 1),
 ('predestination', 1),
 ('price', 1),
 ('prohibitions', 1),
 ('prophet', 1),
 ('punishment', 1),
 ('purity', 1),
 ('purpose', 1),
 ('quran', 4),
 ('reading', 1),
 ('reason', 1),
 ('recent', 1),
 ('religious', 1),
 ('responsible', 1),
 ('resurrection', 1),
 ('revealed', 1),
 ('revelation', 1),
 ('revelations', 2),
 ('reward', 1),
 ('role', 1),
 ('salvation', 1),
 ('sample', 38),
 ('satan', 1),
 ('sayings', 1),
 ('see', 2),
 ('send', 1),
 ('sent', 1),
 ('sequence', 1),
 ('serves', 1),
 ('set', 1),
 ('shared', 1),
 ('short', 4),
 ('signature', 1),
 ('signs', 1),
 ('speaks', 1),
 ('starting', 1),
 ('strong', 1),
 ('sunna', 1),
 ('tampering', 1),
 ('task', 1),
 ('tense', 1),
 ('test', 1),
 ('text', 43),
 ('than', 1),
 ('that', 5),
 ('the', 52),
 ('their', 1),
 ('things', 2),
 ('this', 4),
 ('thoughts', 1),
 ('three', 2),
 ('times', 1),
 ('title', 1),
 ('to', 4),
 ('tried', 1),
 ('truly', 1),
 ('under', 1),
 ('unlike', 1),
 ('usage', 1),
 ('use', 1),
 ('virginity', 1),
 ('was', 2),
 ('we', 3),
 ('were', 2),
 ('what', 5),
 ('when', 1),
 ('which', 2),
 ('whispers', 1),
 ('who', 3),
 ('whose', 1),
 ('why', 4),
 ('wife', 1),
 ('with', 3),
 ('without', 1),
 ('word', 2),
 ('world', 3),
 ('would', 1),
 ('writing', 1),
 ('written', 1),
 ('wrote', 1),
 ('you', 1),
 ('your', 1)
;

DROP VIEW plain;
DROP TABLE sample;

COMMIT;
