-- KHQDB: the program's database (a Jet file under Windows; here SQLite through the Jet stand-in).
-- The build makes KHQDB.CAD beside Galvilin.exe from this file when absent.
PRAGMA encoding = 'UTF-8';
BEGIN;
CREATE TABLE SysDef (
  SDNo INTEGER PRIMARY KEY,
  ViewName TEXT NOT NULL, ContentTitle TEXT NOT NULL, SuraListLang TEXT NOT NULL,
  SearResuPerPage INTEGER NOT NULL, DefaQir INTEGER NOT NULL, LSkinName TEXT NOT NULL,
  LVolume INTEGER NOT NULL, LSuraNo INTEGER NOT NULL, LAyatNo INTEGER NOT NULL,
  DefaAF INTEGER NOT NULL, AFPath TEXT NOT NULL);
CREATE TABLE ViewPrimery (
  ViewName TEXT COLLATE NOCASE PRIMARY KEY,
  ShowTableBorders INTEGER NOT NULL DEFAULT 1, SaperateAyatByHL INTEGER NOT NULL DEFAULT 0,
  ShowSideCorners INTEGER NOT NULL DEFAULT 1, optAlignText INTEGER NOT NULL DEFAULT 1,
  HLSAyat INTEGER NOT NULL DEFAULT 1,
  ArabicFontName TEXT NOT NULL, ArabicFontSize INTEGER NOT NULL, ArabicFontStyle TEXT NOT NULL,
  UrduFontName TEXT NOT NULL, UrduFontSize INTEGER NOT NULL,
  EnglishFontName TEXT NOT NULL, EnglishFontSize INTEGER NOT NULL,
  CornerFileName TEXT, ArabicSpace TEXT NOT NULL);
CREATE TABLE ContentsMaster (
  ContentTitle TEXT COLLATE NOCASE PRIMARY KEY,
  AlignmentOrder TEXT NOT NULL, ContentLanguage TEXT NOT NULL);
CREATE TABLE ContentsSetup (
  ContentTitle TEXT COLLATE NOCASE NOT NULL, EntryNo INTEGER NOT NULL,
  DisplayColumns INTEGER NOT NULL, Column1Content TEXT NOT NULL, Column1ShowRef INTEGER NOT NULL,
  Column2Content TEXT NOT NULL, Column2ShowRef INTEGER NOT NULL,
  PRIMARY KEY (ContentTitle, EntryNo));
CREATE TABLE AddonBooksInfo (
  BookTitle TEXT COLLATE NOCASE PRIMARY KEY, BookType TEXT NOT NULL, BookLang TEXT NOT NULL,
  BookFont TEXT NOT NULL, FontName TEXT NOT NULL DEFAULT '', Source TEXT);
CREATE TABLE AddonBooksText (
  BookTitle TEXT COLLATE NOCASE NOT NULL, AyatID INTEGER NOT NULL, NormalText TEXT NOT NULL, AdvText TEXT);
CREATE INDEX AddonBooksTextKey ON AddonBooksText (BookTitle, AyatID);
CREATE TABLE SurahMasterFile (
  SuraSerialNo INTEGER PRIMARY KEY, ArabicName TEXT NOT NULL, RevPlace TEXT NOT NULL,
  RevSerialNo INTEGER NOT NULL, ManzilNo INTEGER NOT NULL, ParaCovered TEXT NOT NULL,
  TotalRukoos INTEGER NOT NULL, TotalAyats INTEGER NOT NULL);
CREATE TABLE ParahMasterFile (ParaNo INTEGER PRIMARY KEY, ArabicName TEXT NOT NULL);
CREATE TABLE AyatsFile (
  ID INTEGER PRIMARY KEY, SuraSerialNo INTEGER NOT NULL, AyatNo INTEGER NOT NULL,
  ParaNo INTEGER NOT NULL, ContinueRukooNo INTEGER NOT NULL, RukooNo INTEGER NOT NULL,
  ManzilNo INTEGER NOT NULL, Sajda INTEGER NOT NULL DEFAULT 0, SajdaText TEXT);
CREATE INDEX AyatsFileRukoo ON AyatsFile (ContinueRukooNo);
CREATE TABLE ArabCount (
  AyatID INTEGER PRIMARY KEY, SuraNo INTEGER NOT NULL, ParaNo INTEGER NOT NULL,
  CRukooNo INTEGER NOT NULL, ManzilNo INTEGER NOT NULL,
  NoWords INTEGER NOT NULL, NoLetters INTEGER NOT NULL, NoAerabs INTEGER NOT NULL,
  NoTashMads INTEGER NOT NULL, NoAlamats INTEGER NOT NULL, NoNumbers INTEGER NOT NULL, NoTabds INTEGER NOT NULL,
  alif INTEGER NOT NULL DEFAULT 0,
  ba INTEGER NOT NULL DEFAULT 0,
  ta INTEGER NOT NULL DEFAULT 0,
  tha INTEGER NOT NULL DEFAULT 0,
  jeem INTEGER NOT NULL DEFAULT 0,
  hha INTEGER NOT NULL DEFAULT 0,
  kha INTEGER NOT NULL DEFAULT 0,
  dal INTEGER NOT NULL DEFAULT 0,
  dhal INTEGER NOT NULL DEFAULT 0,
  ra INTEGER NOT NULL DEFAULT 0,
  za INTEGER NOT NULL DEFAULT 0,
  seen INTEGER NOT NULL DEFAULT 0,
  sheen INTEGER NOT NULL DEFAULT 0,
  sad INTEGER NOT NULL DEFAULT 0,
  jad INTEGER NOT NULL DEFAULT 0,
  tua INTEGER NOT NULL DEFAULT 0,
  zua INTEGER NOT NULL DEFAULT 0,
  aen INTEGER NOT NULL DEFAULT 0,
  ghaen INTEGER NOT NULL DEFAULT 0,
  fa INTEGER NOT NULL DEFAULT 0,
  qaf INTEGER NOT NULL DEFAULT 0,
  kaf INTEGER NOT NULL DEFAULT 0,
  lam INTEGER NOT NULL DEFAULT 0,
  meem INTEGER NOT NULL DEFAULT 0,
  noon INTEGER NOT NULL DEFAULT 0,
  wow INTEGER NOT NULL DEFAULT 0,
  ha INTEGER NOT NULL DEFAULT 0,
  hamza INTEGER NOT NULL DEFAULT 0,
  ya INTEGER NOT NULL DEFAULT 0,
  alifmqs INTEGER NOT NULL DEFAULT 0,
  yahamzaup INTEGER NOT NULL DEFAULT 0,
  yahamzadown INTEGER NOT NULL DEFAULT 0,
  wowhamza INTEGER NOT NULL DEFAULT 0,
  twlup INTEGER NOT NULL DEFAULT 0,
  twldown INTEGER NOT NULL DEFAULT 0,
  golta INTEGER NOT NULL DEFAULT 0,
  zabar INTEGER NOT NULL DEFAULT 0,
  zer INTEGER NOT NULL DEFAULT 0,
  pesh INTEGER NOT NULL DEFAULT 0,
  dozabar INTEGER NOT NULL DEFAULT 0,
  dozer INTEGER NOT NULL DEFAULT 0,
  dopesh INTEGER NOT NULL DEFAULT 0,
  khzabar INTEGER NOT NULL DEFAULT 0,
  khzer INTEGER NOT NULL DEFAULT 0,
  ultipesh INTEGER NOT NULL DEFAULT 0,
  jazam INTEGER NOT NULL DEFAULT 0,
  siferonalif INTEGER NOT NULL DEFAULT 0,
  ayaend INTEGER NOT NULL DEFAULT 0,
  almtfive INTEGER NOT NULL DEFAULT 0,
  almtmeem INTEGER NOT NULL DEFAULT 0,
  almtta INTEGER NOT NULL DEFAULT 0,
  almtjeem INTEGER NOT NULL DEFAULT 0,
  almtza INTEGER NOT NULL DEFAULT 0,
  almtsad INTEGER NOT NULL DEFAULT 0,
  amltsle INTEGER NOT NULL DEFAULT 0,
  almtqaf INTEGER NOT NULL DEFAULT 0,
  almtquf INTEGER NOT NULL DEFAULT 0,
  almtsakta INTEGER NOT NULL DEFAULT 0,
  almtwaqfa INTEGER NOT NULL DEFAULT 0,
  almtla INTEGER NOT NULL DEFAULT 0,
  almtmaanqa INTEGER NOT NULL DEFAULT 0,
  almtrukoo INTEGER NOT NULL DEFAULT 0,
  almtsajda INTEGER NOT NULL DEFAULT 0,
  almthashia INTEGER NOT NULL DEFAULT 0,
  none INTEGER NOT NULL DEFAULT 0,
  ntwo INTEGER NOT NULL DEFAULT 0,
  nthree INTEGER NOT NULL DEFAULT 0,
  nfour INTEGER NOT NULL DEFAULT 0,
  nfive INTEGER NOT NULL DEFAULT 0,
  nsix INTEGER NOT NULL DEFAULT 0,
  nseven INTEGER NOT NULL DEFAULT 0,
  neight INTEGER NOT NULL DEFAULT 0,
  nnine INTEGER NOT NULL DEFAULT 0,
  nten INTEGER NOT NULL DEFAULT 0,
  tashdeed INTEGER NOT NULL DEFAULT 0,
  bmad INTEGER NOT NULL DEFAULT 0,
  cmad INTEGER NOT NULL DEFAULT 0,
  oseen INTEGER NOT NULL DEFAULT 0,
  omeemup INTEGER NOT NULL DEFAULT 0,
  omeemdown INTEGER NOT NULL DEFAULT 0,
  onoonup INTEGER NOT NULL DEFAULT 0,
  onoondown INTEGER NOT NULL DEFAULT 0,
  badiyaup INTEGER NOT NULL DEFAULT 0);
CREATE TABLE ArabicText (AyatID INTEGER PRIMARY KEY, ArabicText TEXT NOT NULL, ArabTextSrch TEXT);
CREATE TABLE UrduTarjuma (
  AyatID INTEGER PRIMARY KEY, UrduTarjuma TEXT, TKHStart INTEGER NOT NULL DEFAULT 0,
  TKHEnd INTEGER NOT NULL DEFAULT 0, UrduTarjSrch TEXT);
CREATE TABLE EnglishText1 (AyatID INTEGER PRIMARY KEY, EnglishText1 TEXT, EnglTextSrch TEXT);
CREATE TABLE EnglishHowTo1 (AyatID INTEGER PRIMARY KEY, EnglishHowTo1 TEXT);
CREATE TABLE TextHiLi (AyatID INTEGER NOT NULL, TextToHL TEXT NOT NULL);
CREATE TABLE KITafseerText (
  AyatID INTEGER, SuraSerialNo INTEGER NOT NULL, KITafseerNo INTEGER NOT NULL,
  KITafseerText TEXT, KITaSrch TEXT);
CREATE TABLE QIR_ABF (
  suraserialno INTEGER NOT NULL, AyatNo INTEGER NOT NULL, StartInSec INTEGER NOT NULL, EndInSec INTEGER NOT NULL,
  PRIMARY KEY (suraserialno, AyatNo));
CREATE TABLE Notes (NoteTitle TEXT COLLATE NOCASE PRIMARY KEY, SortNo INTEGER NOT NULL, HTMLContents TEXT NOT NULL);
CREATE TABLE Bookmarks (BName TEXT COLLATE NOCASE PRIMARY KEY, BRef TEXT NOT NULL);

INSERT INTO SysDef VALUES (1, 'Medium Fonts', 'Arabic, Urdu, English, Transliteration & Urdu Tafseer', 'Arabic', 11, 1, 'Caramel', 50, 1, 0, 0, '');
INSERT INTO ContentsMaster VALUES ('Al-Quran Arabic', 'rtl', 'Arabic');
INSERT INTO ContentsMaster VALUES ('Urdu Translation - Kanz-ul-iman', 'rtl', 'Urdu');
INSERT INTO ContentsMaster VALUES ('Tafseer Khazain-ul-Irfan', 'rtl', 'Urdu');
INSERT INTO ContentsMaster VALUES ('English Translation of Kanz-ul-iman', 'ltr', 'English');
INSERT INTO ContentsMaster VALUES ('English Transliteration', 'ltr', 'English');

-- Sample rows (issue 3). Views: the default "Medium Fonts" and one larger Proof Reading view.
-- Font names are the program's own choices (StylesSetup); they only go into the HTML pages, where a missing font falls back.
INSERT INTO ViewPrimery (ViewName, ShowTableBorders, SaperateAyatByHL, ShowSideCorners, optAlignText, HLSAyat, ArabicFontName, ArabicFontSize, ArabicFontStyle, UrduFontName, UrduFontSize, EnglishFontName, EnglishFontSize, CornerFileName, ArabicSpace)
  VALUES ('Medium Fonts', 1, 0, 1, 1, 1, 'Al Qalam Quran 2', 5, 'Normal', 'Nafees Web Naskh', 4, 'Arial', 3, 'corner1', 'Normal');
INSERT INTO ViewPrimery (ViewName, ShowTableBorders, SaperateAyatByHL, ShowSideCorners, optAlignText, HLSAyat, ArabicFontName, ArabicFontSize, ArabicFontStyle, UrduFontName, UrduFontSize, EnglishFontName, EnglishFontSize, CornerFileName, ArabicSpace)
  VALUES ('Large Fonts - Proof Reading', 1, 1, 1, 1, 1, 'Al Qalam Quran 2', 7, 'Normal', 'Nafees Web Naskh', 5, 'Arial', 4, 'corner2', 'Proof Reading');

-- Content layouts: the default title, one row per content in EntryNo order, and one two-column title.
INSERT INTO ContentsSetup (ContentTitle, EntryNo, DisplayColumns, Column1Content, Column1ShowRef, Column2Content, Column2ShowRef) VALUES ('Arabic, Urdu, English, Transliteration & Urdu Tafseer', 1, 1, 'Al-Quran Arabic', 1, 'None', 0);
INSERT INTO ContentsSetup (ContentTitle, EntryNo, DisplayColumns, Column1Content, Column1ShowRef, Column2Content, Column2ShowRef) VALUES ('Arabic, Urdu, English, Transliteration & Urdu Tafseer', 2, 1, 'Urdu Translation - Kanz-ul-iman', 0, 'None', 0);
INSERT INTO ContentsSetup (ContentTitle, EntryNo, DisplayColumns, Column1Content, Column1ShowRef, Column2Content, Column2ShowRef) VALUES ('Arabic, Urdu, English, Transliteration & Urdu Tafseer', 3, 1, 'English Translation of Kanz-ul-iman', 0, 'None', 0);
INSERT INTO ContentsSetup (ContentTitle, EntryNo, DisplayColumns, Column1Content, Column1ShowRef, Column2Content, Column2ShowRef) VALUES ('Arabic, Urdu, English, Transliteration & Urdu Tafseer', 4, 1, 'English Transliteration', 0, 'None', 0);
INSERT INTO ContentsSetup (ContentTitle, EntryNo, DisplayColumns, Column1Content, Column1ShowRef, Column2Content, Column2ShowRef) VALUES ('Arabic, Urdu, English, Transliteration & Urdu Tafseer', 5, 1, 'Tafseer Khazain-ul-Irfan', 0, 'None', 0);
INSERT INTO ContentsSetup (ContentTitle, EntryNo, DisplayColumns, Column1Content, Column1ShowRef, Column2Content, Column2ShowRef) VALUES ('Arabic & Urdu, Transliteration & English - Two Columns', 1, 2, 'Al-Quran Arabic', 1, 'Urdu Translation - Kanz-ul-iman', 0);
INSERT INTO ContentsSetup (ContentTitle, EntryNo, DisplayColumns, Column1Content, Column1ShowRef, Column2Content, Column2ShowRef) VALUES ('Arabic & Urdu, Transliteration & English - Two Columns', 2, 2, 'English Transliteration', 0, 'English Translation of Kanz-ul-iman', 0);
INSERT INTO ContentsSetup (ContentTitle, EntryNo, DisplayColumns, Column1Content, Column1ShowRef, Column2Content, Column2ShowRef) VALUES ('Arabic & Urdu, Transliteration & English - Two Columns', 3, 1, 'Tafseer Khazain-ul-Irfan', 0, 'None', 0);

-- Notes (the Notes window lists them by SortNo).
INSERT INTO Notes (NoteTitle, SortNo, HTMLContents) VALUES ('About this sample', 1, '<html><meta http-equiv="Content-Type" content="text/html; charset=utf-8"><body><h3>About this sample</h3><p>This database holds a sample of the text: Sura 1 (Al-Fatiha) complete and Sura 2 (Al-Baqarah), verses 1 to 20. Together they make three rukoos in para 1 and manzil 1.</p><p>Each verse has its Arabic text, an Urdu and an English translation and a transliteration; two verses carry a short tafseer note.</p></body></html>');
INSERT INTO Notes (NoteTitle, SortNo, HTMLContents) VALUES ('How to read', 2, '<html><meta http-equiv="Content-Type" content="text/html; charset=utf-8"><body><h3>How to read</h3><ul><li>Pick a sura, para or rukoo in the lists on the left, or type a reference such as <b>2.5</b>.</li><li>Choose the layout under Contents and the fonts under Views.</li><li>A red mark such as <b>(ف۱)</b> in the Urdu translation points to the tafseer note shown under the verse.</li></ul></body></html>');

-- Bookmarks, AddonBooksInfo and AddonBooksText start empty.
-- Sura, para, verse and text rows below were generated once with the program's own DataCon.CountArabicWords
-- (counts) and DataCon.GnSrSt (the *Srch columns); the Arabic is plain script with decomposed alif+maddah,
-- U+06CC for yeh and U+0643 for kaf, so every character falls in one of CountArabicWords' classes.
-- Verse IDs 1-8 are 1:0-7, IDs 9-29 are 2:0-20; AyatNo 0 is each sura's opening line (no ArabCount row).
-- QIR_ABF times are placeholders for a one-file-per-sura recitation (no audio ships with the sample).
-- Sample content: sura 1 complete and sura 2:1-20 (three rukoos, para 1, manzil 1).
INSERT INTO ParahMasterFile (ParaNo, ArabicName) VALUES (1, 'الٓمّٓ');
INSERT INTO SurahMasterFile (SuraSerialNo, ArabicName, RevPlace, RevSerialNo, ManzilNo, ParaCovered, TotalRukoos, TotalAyats) VALUES (1, 'الفاتحة', 'مکی', 1, 1, '1', 1, 7);
INSERT INTO SurahMasterFile (SuraSerialNo, ArabicName, RevPlace, RevSerialNo, ManzilNo, ParaCovered, TotalRukoos, TotalAyats) VALUES (2, 'البقرة', 'مدنی', 2, 1, '1', 2, 20);
INSERT INTO AyatsFile (ID, SuraSerialNo, AyatNo, ParaNo, ContinueRukooNo, RukooNo, ManzilNo, Sajda, SajdaText) VALUES (1, 1, 0, 1, 1, 1, 1, 0, NULL);
INSERT INTO AyatsFile (ID, SuraSerialNo, AyatNo, ParaNo, ContinueRukooNo, RukooNo, ManzilNo, Sajda, SajdaText) VALUES (2, 1, 1, 1, 1, 1, 1, 0, NULL);
INSERT INTO AyatsFile (ID, SuraSerialNo, AyatNo, ParaNo, ContinueRukooNo, RukooNo, ManzilNo, Sajda, SajdaText) VALUES (3, 1, 2, 1, 1, 1, 1, 0, NULL);
INSERT INTO AyatsFile (ID, SuraSerialNo, AyatNo, ParaNo, ContinueRukooNo, RukooNo, ManzilNo, Sajda, SajdaText) VALUES (4, 1, 3, 1, 1, 1, 1, 0, NULL);
INSERT INTO AyatsFile (ID, SuraSerialNo, AyatNo, ParaNo, ContinueRukooNo, RukooNo, ManzilNo, Sajda, SajdaText) VALUES (5, 1, 4, 1, 1, 1, 1, 0, NULL);
INSERT INTO AyatsFile (ID, SuraSerialNo, AyatNo, ParaNo, ContinueRukooNo, RukooNo, ManzilNo, Sajda, SajdaText) VALUES (6, 1, 5, 1, 1, 1, 1, 0, NULL);
INSERT INTO AyatsFile (ID, SuraSerialNo, AyatNo, ParaNo, ContinueRukooNo, RukooNo, ManzilNo, Sajda, SajdaText) VALUES (7, 1, 6, 1, 1, 1, 1, 0, NULL);
INSERT INTO AyatsFile (ID, SuraSerialNo, AyatNo, ParaNo, ContinueRukooNo, RukooNo, ManzilNo, Sajda, SajdaText) VALUES (8, 1, 7, 1, 1, 1, 1, 0, NULL);
INSERT INTO AyatsFile (ID, SuraSerialNo, AyatNo, ParaNo, ContinueRukooNo, RukooNo, ManzilNo, Sajda, SajdaText) VALUES (9, 2, 0, 1, 2, 1, 1, 0, NULL);
INSERT INTO AyatsFile (ID, SuraSerialNo, AyatNo, ParaNo, ContinueRukooNo, RukooNo, ManzilNo, Sajda, SajdaText) VALUES (10, 2, 1, 1, 2, 1, 1, 0, NULL);
INSERT INTO AyatsFile (ID, SuraSerialNo, AyatNo, ParaNo, ContinueRukooNo, RukooNo, ManzilNo, Sajda, SajdaText) VALUES (11, 2, 2, 1, 2, 1, 1, 0, NULL);
INSERT INTO AyatsFile (ID, SuraSerialNo, AyatNo, ParaNo, ContinueRukooNo, RukooNo, ManzilNo, Sajda, SajdaText) VALUES (12, 2, 3, 1, 2, 1, 1, 0, NULL);
INSERT INTO AyatsFile (ID, SuraSerialNo, AyatNo, ParaNo, ContinueRukooNo, RukooNo, ManzilNo, Sajda, SajdaText) VALUES (13, 2, 4, 1, 2, 1, 1, 0, NULL);
INSERT INTO AyatsFile (ID, SuraSerialNo, AyatNo, ParaNo, ContinueRukooNo, RukooNo, ManzilNo, Sajda, SajdaText) VALUES (14, 2, 5, 1, 2, 1, 1, 0, NULL);
INSERT INTO AyatsFile (ID, SuraSerialNo, AyatNo, ParaNo, ContinueRukooNo, RukooNo, ManzilNo, Sajda, SajdaText) VALUES (15, 2, 6, 1, 2, 1, 1, 0, NULL);
INSERT INTO AyatsFile (ID, SuraSerialNo, AyatNo, ParaNo, ContinueRukooNo, RukooNo, ManzilNo, Sajda, SajdaText) VALUES (16, 2, 7, 1, 2, 1, 1, 0, NULL);
INSERT INTO AyatsFile (ID, SuraSerialNo, AyatNo, ParaNo, ContinueRukooNo, RukooNo, ManzilNo, Sajda, SajdaText) VALUES (17, 2, 8, 1, 3, 2, 1, 0, NULL);
INSERT INTO AyatsFile (ID, SuraSerialNo, AyatNo, ParaNo, ContinueRukooNo, RukooNo, ManzilNo, Sajda, SajdaText) VALUES (18, 2, 9, 1, 3, 2, 1, 0, NULL);
INSERT INTO AyatsFile (ID, SuraSerialNo, AyatNo, ParaNo, ContinueRukooNo, RukooNo, ManzilNo, Sajda, SajdaText) VALUES (19, 2, 10, 1, 3, 2, 1, 0, NULL);
INSERT INTO AyatsFile (ID, SuraSerialNo, AyatNo, ParaNo, ContinueRukooNo, RukooNo, ManzilNo, Sajda, SajdaText) VALUES (20, 2, 11, 1, 3, 2, 1, 0, NULL);
INSERT INTO AyatsFile (ID, SuraSerialNo, AyatNo, ParaNo, ContinueRukooNo, RukooNo, ManzilNo, Sajda, SajdaText) VALUES (21, 2, 12, 1, 3, 2, 1, 0, NULL);
INSERT INTO AyatsFile (ID, SuraSerialNo, AyatNo, ParaNo, ContinueRukooNo, RukooNo, ManzilNo, Sajda, SajdaText) VALUES (22, 2, 13, 1, 3, 2, 1, 0, NULL);
INSERT INTO AyatsFile (ID, SuraSerialNo, AyatNo, ParaNo, ContinueRukooNo, RukooNo, ManzilNo, Sajda, SajdaText) VALUES (23, 2, 14, 1, 3, 2, 1, 0, NULL);
INSERT INTO AyatsFile (ID, SuraSerialNo, AyatNo, ParaNo, ContinueRukooNo, RukooNo, ManzilNo, Sajda, SajdaText) VALUES (24, 2, 15, 1, 3, 2, 1, 0, NULL);
INSERT INTO AyatsFile (ID, SuraSerialNo, AyatNo, ParaNo, ContinueRukooNo, RukooNo, ManzilNo, Sajda, SajdaText) VALUES (25, 2, 16, 1, 3, 2, 1, 0, NULL);
INSERT INTO AyatsFile (ID, SuraSerialNo, AyatNo, ParaNo, ContinueRukooNo, RukooNo, ManzilNo, Sajda, SajdaText) VALUES (26, 2, 17, 1, 3, 2, 1, 0, NULL);
INSERT INTO AyatsFile (ID, SuraSerialNo, AyatNo, ParaNo, ContinueRukooNo, RukooNo, ManzilNo, Sajda, SajdaText) VALUES (27, 2, 18, 1, 3, 2, 1, 0, NULL);
INSERT INTO AyatsFile (ID, SuraSerialNo, AyatNo, ParaNo, ContinueRukooNo, RukooNo, ManzilNo, Sajda, SajdaText) VALUES (28, 2, 19, 1, 3, 2, 1, 0, NULL);
INSERT INTO AyatsFile (ID, SuraSerialNo, AyatNo, ParaNo, ContinueRukooNo, RukooNo, ManzilNo, Sajda, SajdaText) VALUES (29, 2, 20, 1, 3, 2, 1, 0, NULL);
INSERT INTO ArabicText (AyatID, ArabicText, ArabTextSrch) VALUES (1, 'بِسْمِ اللّٰهِ الرَّحْمٰنِ الرَّحِیْمِ', 'بسماللہالرحمنالرحیم');
INSERT INTO UrduTarjuma (AyatID, UrduTarjuma, TKHStart, TKHEnd, UrduTarjSrch) VALUES (1, 'اللہ کے نام سے جو بے حد مہربان، نہایت رحم کرنے والا ہے', 0, 0, 'اللہکینامسیجوبیحدمہرباننہایترحمکرنیوالاہی');
INSERT INTO EnglishText1 (AyatID, EnglishText1, EnglTextSrch) VALUES (1, 'In the name of Allah, the Most Gracious, the Most Merciful.', 'inthenameofallahthemostgraciousthemostmerciful');
INSERT INTO EnglishHowTo1 (AyatID, EnglishHowTo1) VALUES (1, 'Bismillaahir Rahmaanir Raheem');
INSERT INTO ArabicText (AyatID, ArabicText, ArabTextSrch) VALUES (2, 'اَلْحَمْدُ لِلّٰهِ رَبِّ الْعٰلَمِیْنَ ۝۱', 'الحمدللہربالعلمین');
INSERT INTO UrduTarjuma (AyatID, UrduTarjuma, TKHStart, TKHEnd, UrduTarjSrch) VALUES (2, 'سب تعریفیں اللہ (ف۱) کے لیے ہیں جو تمام جہانوں کا پروردگار ہے', 1, 1, 'سبتعریفیاللہفکیلییہیجوتمامجہانوکاپروردارہی');
INSERT INTO EnglishText1 (AyatID, EnglishText1, EnglTextSrch) VALUES (2, 'All praise is for Allah, Lord of all the worlds,', 'allpraiseisforallahlordofalltheworlds');
INSERT INTO EnglishHowTo1 (AyatID, EnglishHowTo1) VALUES (2, 'Alhamdu lillaahi Rabbil ''aalameen');
INSERT INTO KITafseerText (AyatID, SuraSerialNo, KITafseerNo, KITafseerText, KITaSrch) VALUES (2, 1, 1, 'حمد کا مطلب ہے کسی کی خوبیوں پر اس کی تعریف کرنا۔ ہر خوبی کا مالک اللہ تعالیٰ ہے، اس لیے ہر تعریف کا حقیقی حق دار وہی ہے جو سارے جہانوں کو پیدا کرنے اور پالنے والا ہے۔', 'حمدکامطلبہیکسیکیخوبیوپراسکیتعریفکرناہرخوبیکامالکاللہتعالیہیاسلییہرتعریفکاحقیقیحقداروہیہیجوساریجہانوکوپیداکرنیاورپالنیوالاہی');
INSERT INTO ArabicText (AyatID, ArabicText, ArabTextSrch) VALUES (3, 'الرَّحْمٰنِ الرَّحِیْمِ ۝۲', 'الرحمنالرحیم');
INSERT INTO UrduTarjuma (AyatID, UrduTarjuma, TKHStart, TKHEnd, UrduTarjSrch) VALUES (3, 'جو بے حد مہربان، نہایت رحم کرنے والا ہے', 0, 0, 'جوبیحدمہرباننہایترحمکرنیوالاہی');
INSERT INTO EnglishText1 (AyatID, EnglishText1, EnglTextSrch) VALUES (3, 'the Most Gracious, the Most Merciful,', 'themostgraciousthemostmerciful');
INSERT INTO EnglishHowTo1 (AyatID, EnglishHowTo1) VALUES (3, 'Ar-Rahmaanir-Raheem');
INSERT INTO ArabicText (AyatID, ArabicText, ArabTextSrch) VALUES (4, 'مٰلِكِ یَوْمِ الدِّیْنِ ۝۳', 'ملکیومالدین');
INSERT INTO UrduTarjuma (AyatID, UrduTarjuma, TKHStart, TKHEnd, UrduTarjSrch) VALUES (4, 'جو روزِ جزا کا مالک ہے', 0, 0, 'جوروزجزاکامالکہی');
INSERT INTO EnglishText1 (AyatID, EnglishText1, EnglTextSrch) VALUES (4, 'Master of the Day of Judgement.', 'masterofthedayofjudgement');
INSERT INTO EnglishHowTo1 (AyatID, EnglishHowTo1) VALUES (4, 'Maaliki Yawmid-Deen');
INSERT INTO ArabicText (AyatID, ArabicText, ArabTextSrch) VALUES (5, 'اِیَّاكَ نَعْبُدُ وَاِیَّاكَ نَسْتَعِیْنُ ۝۴', 'ایاکنعبدوایاکنستعین');
INSERT INTO UrduTarjuma (AyatID, UrduTarjuma, TKHStart, TKHEnd, UrduTarjSrch) VALUES (5, 'ہم تیری ہی عبادت کرتے ہیں اور تجھی سے مدد مانگتے ہیں', 0, 0, 'ہمتیریہیعبادتکرتیہیاورتجہیسیمددمانتیہی');
INSERT INTO EnglishText1 (AyatID, EnglishText1, EnglTextSrch) VALUES (5, 'You alone we worship, and You alone we ask for help.', 'youaloneweworshipandyoualoneweaskforhelp');
INSERT INTO EnglishHowTo1 (AyatID, EnglishHowTo1) VALUES (5, 'Iyyaaka na''budu wa iyyaaka nasta''een');
INSERT INTO ArabicText (AyatID, ArabicText, ArabTextSrch) VALUES (6, 'اِهْدِنَا الصِّرَاطَ الْمُسْتَقِیْمَ ۝۵', 'اہدناالصراطالمستقیم');
INSERT INTO UrduTarjuma (AyatID, UrduTarjuma, TKHStart, TKHEnd, UrduTarjSrch) VALUES (6, 'ہمیں سیدھے راستے پر چلا', 0, 0, 'ہمیسیدہیراستیپرچلا');
INSERT INTO EnglishText1 (AyatID, EnglishText1, EnglTextSrch) VALUES (6, 'Guide us on the straight path,', 'guideusonthestraightpath');
INSERT INTO EnglishHowTo1 (AyatID, EnglishHowTo1) VALUES (6, 'Ihdinas-Siraatal-Mustaqeem');
INSERT INTO TextHiLi (AyatID, TextToHL) VALUES (6, 'الصِّرَاطَ الْمُسْتَقِیْمَ');
INSERT INTO ArabicText (AyatID, ArabicText, ArabTextSrch) VALUES (7, 'صِرَاطَ الَّذِیْنَ اَنْعَمْتَ عَلَیْهِمْ ۝۶', 'صراطالذینانعمتعلیہم');
INSERT INTO UrduTarjuma (AyatID, UrduTarjuma, TKHStart, TKHEnd, UrduTarjSrch) VALUES (7, 'ان لوگوں کے راستے پر جن پر تو نے انعام فرمایا', 0, 0, 'انلووکیراستیپرجنپرتونیانعامفرمایا');
INSERT INTO EnglishText1 (AyatID, EnglishText1, EnglTextSrch) VALUES (7, 'the path of those whom You have favoured,', 'thepathofthosewhomyouhavefavoured');
INSERT INTO EnglishHowTo1 (AyatID, EnglishHowTo1) VALUES (7, 'Siraatal-lazeena an''amta ''alaihim');
INSERT INTO ArabicText (AyatID, ArabicText, ArabTextSrch) VALUES (8, 'غَیْرِ الْمَغْضُوْبِ عَلَیْهِمْ وَلَا الضَّآلِّیْنَ ۝۷', 'غیرالمغضوبعلیہمولاالضالین');
INSERT INTO UrduTarjuma (AyatID, UrduTarjuma, TKHStart, TKHEnd, UrduTarjSrch) VALUES (8, 'نہ ان کے جن پر غضب ہوا اور نہ گمراہوں کے', 0, 0, 'نہانکیجنپرغضبہوااورنہمراہوکی');
INSERT INTO EnglishText1 (AyatID, EnglishText1, EnglTextSrch) VALUES (8, 'not of those who earned anger, nor of those who went astray.', 'notofthosewhoearnedangernorofthosewhowentastray');
INSERT INTO EnglishHowTo1 (AyatID, EnglishHowTo1) VALUES (8, 'Ghairil-maghdoobi ''alaihim wa lad-daaalleen');
INSERT INTO ArabicText (AyatID, ArabicText, ArabTextSrch) VALUES (9, 'بِسْمِ اللّٰهِ الرَّحْمٰنِ الرَّحِیْمِ', 'بسماللہالرحمنالرحیم');
INSERT INTO UrduTarjuma (AyatID, UrduTarjuma, TKHStart, TKHEnd, UrduTarjSrch) VALUES (9, 'اللہ کے نام سے جو بے حد مہربان، نہایت رحم کرنے والا ہے', 0, 0, 'اللہکینامسیجوبیحدمہرباننہایترحمکرنیوالاہی');
INSERT INTO EnglishText1 (AyatID, EnglishText1, EnglTextSrch) VALUES (9, 'In the name of Allah, the Most Gracious, the Most Merciful.', 'inthenameofallahthemostgraciousthemostmerciful');
INSERT INTO EnglishHowTo1 (AyatID, EnglishHowTo1) VALUES (9, 'Bismillaahir Rahmaanir Raheem');
INSERT INTO ArabicText (AyatID, ArabicText, ArabTextSrch) VALUES (10, 'الٓمّٓ ۝۱', 'الم');
INSERT INTO UrduTarjuma (AyatID, UrduTarjuma, TKHStart, TKHEnd, UrduTarjSrch) VALUES (10, 'الف، لام، میم', 0, 0, 'الفلاممیم');
INSERT INTO EnglishText1 (AyatID, EnglishText1, EnglTextSrch) VALUES (10, 'Alif Laam Meem.', 'aliflaammeem');
INSERT INTO EnglishHowTo1 (AyatID, EnglishHowTo1) VALUES (10, 'Alif-Laaam-Meeem');
INSERT INTO ArabicText (AyatID, ArabicText, ArabTextSrch) VALUES (11, 'ذٰلِكَ الْكِتٰبُ لَا رَیْبَ ۛ فِیْهِ ۛ هُدًى لِلْمُتَّقِیْنَ ۝۲', 'ذلکالکتبلاریبفیہہدیللمتقین');
INSERT INTO UrduTarjuma (AyatID, UrduTarjuma, TKHStart, TKHEnd, UrduTarjSrch) VALUES (11, 'یہ وہ کتاب ہے جس میں کوئی شک نہیں (ف۱) یہ پرہیزگاروں کے لیے ہدایت ہے', 1, 1, 'یہوہکتابہیجسمیکوییشکنہیفیہپرہیزاروکیلییہدایتہی');
INSERT INTO EnglishText1 (AyatID, EnglishText1, EnglTextSrch) VALUES (11, 'That is the Book in which there is no doubt, a guidance for the God-fearing,', 'thatisthebookinwhichthereisnodoubtaguidanceforthegodfearing');
INSERT INTO EnglishHowTo1 (AyatID, EnglishHowTo1) VALUES (11, 'Zaalikal-Kitaabu laa raiba feeh; hudal-lil-muttaqeen');
INSERT INTO KITafseerText (AyatID, SuraSerialNo, KITafseerNo, KITafseerText, KITaSrch) VALUES (11, 2, 1, 'یعنی قرآن مجید وہ کتاب ہے جس کے اللہ کی طرف سے ہونے میں شک کی کوئی گنجائش نہیں، اور اس کی ہدایت سے وہی فائدہ اٹھاتے ہیں جو اللہ سے ڈرتے ہیں۔', 'یعنیقرانمجیدوہکتابہیجسکیاللہکیطرفسیہونیمیشککیکویینجایشنہیاوراسکیہدایتسیوہیفایدہاٹہاتیہیجواللہسیڈرتیہی');
INSERT INTO ArabicText (AyatID, ArabicText, ArabTextSrch) VALUES (12, 'الَّذِیْنَ یُؤْمِنُوْنَ بِالْغَیْبِ وَیُقِیْمُوْنَ الصَّلٰوةَ وَمِمَّا رَزَقْنٰهُمْ یُنْفِقُوْنَ ۝۳', 'الذینیومنونبالغیبویقیمونالصلوتوممارزقنہمینفقون');
INSERT INTO UrduTarjuma (AyatID, UrduTarjuma, TKHStart, TKHEnd, UrduTarjSrch) VALUES (12, 'جو غیب پر ایمان لاتے ہیں، نماز قائم کرتے ہیں اور ہمارے دیے ہوئے رزق میں سے خرچ کرتے ہیں', 0, 0, 'جوغیبپرایمانلاتیہینمازقایمکرتیہیاورہماریدییہوییرزقمیسیخرچکرتیہی');
INSERT INTO EnglishText1 (AyatID, EnglishText1, EnglTextSrch) VALUES (12, 'who believe in the unseen, establish the prayer, and spend out of what We have provided for them,', 'whobelieveintheunseenestablishtheprayerandspendoutofwhatwehaveprovidedforthem');
INSERT INTO EnglishHowTo1 (AyatID, EnglishHowTo1) VALUES (12, 'Allazeena yu''minoona bilghaibi wa yuqeemoonas-Salaata wa mimmaa razaqnaahum yunfiqoon');
INSERT INTO ArabicText (AyatID, ArabicText, ArabTextSrch) VALUES (13, 'وَالَّذِیْنَ یُؤْمِنُوْنَ بِمَآ اُنْزِلَ اِلَیْكَ وَمَآ اُنْزِلَ مِنْ قَبْلِكَ وَبِالْاٰخِرَةِ هُمْ یُوْقِنُوْنَ ۝۴', 'والذینیومنونبماانزلالیکوماانزلمنقبلکوبالاخرتہمیوقنون');
INSERT INTO UrduTarjuma (AyatID, UrduTarjuma, TKHStart, TKHEnd, UrduTarjSrch) VALUES (13, 'اور جو اس پر ایمان لاتے ہیں جو تمہاری طرف اتارا گیا اور جو تم سے پہلے اتارا گیا، اور وہ آخرت پر یقین رکھتے ہیں', 0, 0, 'اورجواسپرایمانلاتیہیجوتمہاریطرفاتارایااورجوتمسیپہلیاتارایااوروہاخرتپریقینرکہتیہی');
INSERT INTO EnglishText1 (AyatID, EnglishText1, EnglTextSrch) VALUES (13, 'and who believe in what has been sent down to you and what was sent down before you, and are certain of the Hereafter.', 'andwhobelieveinwhathasbeensentdowntoyouandwhatwassentdownbeforeyouandarecertainofthehereafter');
INSERT INTO EnglishHowTo1 (AyatID, EnglishHowTo1) VALUES (13, 'Wallazeena yu''minoona bimaaa unzila ilaika wa maaa unzila min qablika wa bil-Aakhirati hum yooqinoon');
INSERT INTO ArabicText (AyatID, ArabicText, ArabTextSrch) VALUES (14, 'اُولٰٓىٕكَ عَلٰى هُدًى مِنْ رَبِّهِمْ وَاُولٰٓىٕكَ هُمُ الْمُفْلِحُوْنَ ۝۵', 'اولیکعلیہدیمنربہمواولیکہمالمفلحون');
INSERT INTO UrduTarjuma (AyatID, UrduTarjuma, TKHStart, TKHEnd, UrduTarjSrch) VALUES (14, 'یہی لوگ اپنے رب کی طرف سے ہدایت پر ہیں اور یہی فلاح پانے والے ہیں', 0, 0, 'یہیلواپنیربکیطرفسیہدایتپرہیاوریہیفلاحپانیوالیہی');
INSERT INTO EnglishText1 (AyatID, EnglishText1, EnglTextSrch) VALUES (14, 'They are upon guidance from their Lord, and they are the successful.', 'theyareuponguidancefromtheirlordandtheyarethesuccessful');
INSERT INTO EnglishHowTo1 (AyatID, EnglishHowTo1) VALUES (14, 'Ulaaa''ika ''alaa hudam-mir-Rabbihim wa ulaaa''ika humul-muflihoon');
INSERT INTO ArabicText (AyatID, ArabicText, ArabTextSrch) VALUES (15, 'اِنَّ الَّذِیْنَ كَفَرُوْا سَوَآءٌ عَلَیْهِمْ ءَاَنْذَرْتَهُمْ اَمْ لَمْ تُنْذِرْهُمْ لَا یُؤْمِنُوْنَ ۝۶', 'انالذینکفرواسواءعلیہمءانذرتہماملمتنذرہملایومنون');
INSERT INTO UrduTarjuma (AyatID, UrduTarjuma, TKHStart, TKHEnd, UrduTarjSrch) VALUES (15, 'بے شک جن لوگوں نے کفر کیا، ان کے لیے برابر ہے کہ تم انہیں ڈراؤ یا نہ ڈراؤ، وہ ایمان نہیں لائیں گے', 0, 0, 'بیشکجنلوونیکفرکیاانکیلییبرابرہیکہتمانہیڈراویانہڈراووہایماننہیلاییی');
INSERT INTO EnglishText1 (AyatID, EnglishText1, EnglTextSrch) VALUES (15, 'Indeed, for those who disbelieve it is the same whether you warn them or do not warn them: they will not believe.', 'indeedforthosewhodisbelieveitisthesamewhetheryouwarnthemordonotwarnthemtheywillnotbelieve');
INSERT INTO EnglishHowTo1 (AyatID, EnglishHowTo1) VALUES (15, 'Innal-lazeena kafaroo sawaaa''un ''alaihim ''a-anzartahum am lam tunzirhum laa yu''minoon');
INSERT INTO ArabicText (AyatID, ArabicText, ArabTextSrch) VALUES (16, 'خَتَمَ اللّٰهُ عَلٰى قُلُوْبِهِمْ وَعَلٰى سَمْعِهِمْ وَعَلٰى اَبْصَارِهِمْ غِشَاوَةٌ وَلَهُمْ عَذَابٌ عَظِیْمٌ ۝۷', 'ختماللہعلیقلوبہموعلیسمعہموعلیابصارہمغشاوتولہمعذابعظیم');
INSERT INTO UrduTarjuma (AyatID, UrduTarjuma, TKHStart, TKHEnd, UrduTarjSrch) VALUES (16, 'اللہ نے ان کے دلوں اور ان کے کانوں پر مہر لگا دی ہے، اور ان کی آنکھوں پر پردہ ہے، اور ان کے لیے بڑا عذاب ہے', 0, 0, 'اللہنیانکیدلواورانکیکانوپرمہرلادیہیاورانکیانکہوپرپردہہیاورانکیلییبڑاعذابہی');
INSERT INTO EnglishText1 (AyatID, EnglishText1, EnglTextSrch) VALUES (16, 'Allah has set a seal upon their hearts and upon their hearing, and over their eyes is a covering; and for them is a great punishment.', 'allahhassetasealupontheirheartsandupontheirhearingandovertheireyesisacoveringandforthemisagreatpunishment');
INSERT INTO EnglishHowTo1 (AyatID, EnglishHowTo1) VALUES (16, 'Khatamal-laahu ''alaa quloobihim wa ''alaa sam''ihim wa ''alaaa absaarihim ghishaawatunw wa lahum ''azaabun ''azeem');
INSERT INTO ArabicText (AyatID, ArabicText, ArabTextSrch) VALUES (17, 'وَمِنَ النَّاسِ مَنْ یَقُوْلُ اٰمَنَّا بِاللّٰهِ وَبِالْیَوْمِ الْاٰخِرِ وَمَا هُمْ بِمُؤْمِنِیْنَ ۝۸', 'ومنالناسمنیقولامناباللہوبالیومالاخروماہمبمومنین');
INSERT INTO UrduTarjuma (AyatID, UrduTarjuma, TKHStart, TKHEnd, UrduTarjSrch) VALUES (17, 'اور لوگوں میں کچھ ایسے ہیں جو کہتے ہیں کہ ہم اللہ اور آخری دن پر ایمان لائے، حالانکہ وہ ایمان والے نہیں', 0, 0, 'اورلوومیکچہایسیہیجوکہتیہیکہہماللہاوراخریدنپرایمانلاییحالانکہوہایمانوالینہی');
INSERT INTO EnglishText1 (AyatID, EnglishText1, EnglTextSrch) VALUES (17, 'And among the people are some who say, "We believe in Allah and the Last Day," yet they are not believers.', 'andamongthepeoplearesomewhosaywebelieveinallahandthelastdayyettheyarenotbelievers');
INSERT INTO EnglishHowTo1 (AyatID, EnglishHowTo1) VALUES (17, 'Wa minan-naasi mai-yaqoolu aamannaa billaahi wa bil-Yawmil-Aakhiri wa maa hum bimu''mineen');
INSERT INTO ArabicText (AyatID, ArabicText, ArabTextSrch) VALUES (18, 'یُخٰدِعُوْنَ اللّٰهَ وَالَّذِیْنَ اٰمَنُوْا وَمَا یَخْدَعُوْنَ اِلَّا اَنْفُسَهُمْ وَمَا یَشْعُرُوْنَ ۝۹', 'یخدعوناللہوالذینامنواومایخدعونالاانفسہمومایشعرون');
INSERT INTO UrduTarjuma (AyatID, UrduTarjuma, TKHStart, TKHEnd, UrduTarjSrch) VALUES (18, 'وہ اللہ اور ایمان والوں کو دھوکا دینا چاہتے ہیں، حالانکہ وہ اپنے سوا کسی کو دھوکا نہیں دیتے اور انہیں اس کا شعور نہیں', 0, 0, 'وہاللہاورایمانوالوکودہوکادیناچاہتیہیحالانکہوہاپنیسواکسیکودہوکانہیدیتیاورانہیاسکاشعورنہی');
INSERT INTO EnglishText1 (AyatID, EnglishText1, EnglTextSrch) VALUES (18, 'They seek to deceive Allah and those who believe, but they deceive none but themselves, and they do not perceive it.', 'theyseektodeceiveallahandthosewhobelievebuttheydeceivenonebutthemselvesandtheydonotperceiveit');
INSERT INTO EnglishHowTo1 (AyatID, EnglishHowTo1) VALUES (18, 'Yukhaadi''oonal-laaha wallazeena aamanoo wa maa yakhda''oona illaaa anfusahum wa maa yash''uroon');
INSERT INTO ArabicText (AyatID, ArabicText, ArabTextSrch) VALUES (19, 'فِیْ قُلُوْبِهِمْ مَرَضٌ فَزَادَهُمُ اللّٰهُ مَرَضًا وَلَهُمْ عَذَابٌ اَلِیْمٌۢ بِمَا كَانُوْا یَكْذِبُوْنَ ۝۱۰', 'فیقلوبہممرضفزادہماللہمرضاولہمعذابالیمبماکانوایکذبون');
INSERT INTO UrduTarjuma (AyatID, UrduTarjuma, TKHStart, TKHEnd, UrduTarjSrch) VALUES (19, 'ان کے دلوں میں بیماری ہے تو اللہ نے ان کی بیماری اور بڑھا دی، اور ان کے لیے دردناک عذاب ہے اس لیے کہ وہ جھوٹ بولتے تھے', 0, 0, 'انکیدلومیبیماریہیتواللہنیانکیبیماریاوربڑہادیاورانکیلییدردناکعذابہیاسلییکہوہجہوٹبولتیتہی');
INSERT INTO EnglishText1 (AyatID, EnglishText1, EnglTextSrch) VALUES (19, 'In their hearts is a sickness, and Allah has increased their sickness; and for them is a painful punishment because they used to lie.', 'intheirheartsisasicknessandallahhasincreasedtheirsicknessandforthemisapainfulpunishmentbecausetheyusedtolie');
INSERT INTO EnglishHowTo1 (AyatID, EnglishHowTo1) VALUES (19, 'Fee quloobihim maradun fazaadahumul-laahu maradanw wa lahum ''azaabun aleemum bimaa kaanoo yakziboon');
INSERT INTO ArabicText (AyatID, ArabicText, ArabTextSrch) VALUES (20, 'وَاِذَا قِیْلَ لَهُمْ لَا تُفْسِدُوْا فِی الْاَرْضِ قَالُوْا اِنَّمَا نَحْنُ مُصْلِحُوْنَ ۝۱۱', 'واذاقیللہملاتفسدوافیالارضقالواانمانحنمصلحون');
INSERT INTO UrduTarjuma (AyatID, UrduTarjuma, TKHStart, TKHEnd, UrduTarjSrch) VALUES (20, 'اور جب ان سے کہا جاتا ہے کہ زمین میں فساد نہ کرو تو کہتے ہیں کہ ہم تو صرف اصلاح کرنے والے ہیں', 0, 0, 'اورجبانسیکہاجاتاہیکہزمینمیفسادنہکروتوکہتیہیکہہمتوصرفاصلاحکرنیوالیہی');
INSERT INTO EnglishText1 (AyatID, EnglishText1, EnglTextSrch) VALUES (20, 'And when it is said to them, "Do not spread corruption in the land," they say, "We are only reformers."', 'andwhenitissaidtothemdonotspreadcorruptioninthelandtheysayweareonlyreformers');
INSERT INTO EnglishHowTo1 (AyatID, EnglishHowTo1) VALUES (20, 'Wa izaa qeela lahum laa tufsidoo fil-ardi qaalooo innamaa nahnu muslihoon');
INSERT INTO ArabicText (AyatID, ArabicText, ArabTextSrch) VALUES (21, 'اَلَآ اِنَّهُمْ هُمُ الْمُفْسِدُوْنَ وَلٰكِنْ لَا یَشْعُرُوْنَ ۝۱۲', 'الاانہمہمالمفسدونولکنلایشعرون');
INSERT INTO UrduTarjuma (AyatID, UrduTarjuma, TKHStart, TKHEnd, UrduTarjSrch) VALUES (21, 'سن لو! یہی لوگ فساد کرنے والے ہیں، مگر انہیں شعور نہیں', 0, 0, 'سنلویہیلوفسادکرنیوالیہیمرانہیشعورنہی');
INSERT INTO EnglishText1 (AyatID, EnglishText1, EnglTextSrch) VALUES (21, 'Beware, it is they who are the corrupters, but they do not perceive it.', 'bewareitistheywhoarethecorruptersbuttheydonotperceiveit');
INSERT INTO EnglishHowTo1 (AyatID, EnglishHowTo1) VALUES (21, 'Alaaa innahum humul-mufsidoona wa laakil-laa yash''uroon');
INSERT INTO ArabicText (AyatID, ArabicText, ArabTextSrch) VALUES (22, 'وَاِذَا قِیْلَ لَهُمْ اٰمِنُوْا كَمَآ اٰمَنَ النَّاسُ قَالُوْا اَنُؤْمِنُ كَمَآ اٰمَنَ السُّفَهَآءُ اَلَآ اِنَّهُمْ هُمُ السُّفَهَآءُ وَلٰكِنْ لَا یَعْلَمُوْنَ ۝۱۳', 'واذاقیللہمامنواکماامنالناسقالواانومنکماامنالسفہاءالاانہمہمالسفہاءولکنلایعلمون');
INSERT INTO UrduTarjuma (AyatID, UrduTarjuma, TKHStart, TKHEnd, UrduTarjSrch) VALUES (22, 'اور جب ان سے کہا جاتا ہے کہ ایمان لاؤ جیسے اور لوگ ایمان لائے، تو کہتے ہیں: کیا ہم بے وقوفوں کی طرح ایمان لائیں؟ سن لو! بے وقوف تو یہی ہیں، مگر جانتے نہیں', 0, 0, 'اورجبانسیکہاجاتاہیکہایمانلاوجیسیاورلوایمانلاییتوکہتیہیکیاہمبیوقوفوکیطرحایمانلاییسنلوبیوقوفتویہیہیمرجانتینہی');
INSERT INTO EnglishText1 (AyatID, EnglishText1, EnglTextSrch) VALUES (22, 'And when it is said to them, "Believe as the people have believed," they say, "Shall we believe as the foolish have believed?" Beware, it is they who are the foolish, but they do not know.', 'andwhenitissaidtothembelieveasthepeoplehavebelievedtheysayshallwebelieveasthefoolishhavebelievedbewareitistheywhoarethefoolishbuttheydonotknow');
INSERT INTO EnglishHowTo1 (AyatID, EnglishHowTo1) VALUES (22, 'Wa izaa qeela lahum aaminoo kamaaa aamanan-naasu qaalooo anu''minu kamaaa aamanas-sufahaaa''; alaaa innahum humus-sufahaaa''u wa laakil-laa ya''lamoon');
INSERT INTO ArabicText (AyatID, ArabicText, ArabTextSrch) VALUES (23, 'وَاِذَا لَقُوا الَّذِیْنَ اٰمَنُوْا قَالُوْا اٰمَنَّا وَاِذَا خَلَوْا اِلٰى شَیٰطِیْنِهِمْ قَالُوْا اِنَّا مَعَكُمْ اِنَّمَا نَحْنُ مُسْتَهْزِءُوْنَ ۝۱۴', 'واذالقواالذینامنواقالواامناواذاخلواالیشیطینہمقالواانامعکمانمانحنمستہزءون');
INSERT INTO UrduTarjuma (AyatID, UrduTarjuma, TKHStart, TKHEnd, UrduTarjSrch) VALUES (23, 'اور جب ایمان والوں سے ملتے ہیں تو کہتے ہیں کہ ہم ایمان لائے، اور جب اپنے شیطانوں کے پاس اکیلے ہوتے ہیں تو کہتے ہیں کہ ہم تمہارے ساتھ ہیں، ہم تو صرف مذاق کرتے ہیں', 0, 0, 'اورجبایمانوالوسیملتیہیتوکہتیہیکہہمایمانلاییاورجباپنیشیطانوکیپاساکیلیہوتیہیتوکہتیہیکہہمتمہاریساتہہیہمتوصرفمذاقکرتیہی');
INSERT INTO EnglishText1 (AyatID, EnglishText1, EnglTextSrch) VALUES (23, 'And when they meet those who believe, they say, "We believe"; but when they are alone with their devils, they say, "We are with you; we were only mocking."', 'andwhentheymeetthosewhobelievetheysaywebelievebutwhentheyarealonewiththeirdevilstheysaywearewithyouwewereonlymocking');
INSERT INTO EnglishHowTo1 (AyatID, EnglishHowTo1) VALUES (23, 'Wa izaa laqul-lazeena aamanoo qaalooo aamannaa wa izaa khalaw ilaa shayaateenihim qaalooo innaa ma''akum innamaa nahnu mustahzi''oon');
INSERT INTO ArabicText (AyatID, ArabicText, ArabTextSrch) VALUES (24, 'اَللّٰهُ یَسْتَهْزِئُ بِهِمْ وَیَمُدُّهُمْ فِیْ طُغْیَانِهِمْ یَعْمَهُوْنَ ۝۱۵', 'اللہیستہزیبہمویمدہمفیطغیانہمیعمہون');
INSERT INTO UrduTarjuma (AyatID, UrduTarjuma, TKHStart, TKHEnd, UrduTarjSrch) VALUES (24, 'اللہ انہیں ان کے مذاق کا بدلہ دیتا ہے اور انہیں ڈھیل دیتا ہے کہ وہ اپنی سرکشی میں بھٹکتے رہیں', 0, 0, 'اللہانہیانکیمذاقکابدلہدیتاہیاورانہیڈہیلدیتاہیکہوہاپنیسرکشیمیبہٹکتیرہی');
INSERT INTO EnglishText1 (AyatID, EnglishText1, EnglTextSrch) VALUES (24, 'Allah mocks them and leaves them to wander blindly in their transgression.', 'allahmocksthemandleavesthemtowanderblindlyintheirtransgression');
INSERT INTO EnglishHowTo1 (AyatID, EnglishHowTo1) VALUES (24, 'Allaahu yastahzi''u bihim wa yamudduhum fee tughyaanihim ya''mahoon');
INSERT INTO ArabicText (AyatID, ArabicText, ArabTextSrch) VALUES (25, 'اُولٰٓىٕكَ الَّذِیْنَ اشْتَرَوُا الضَّلٰلَةَ بِالْهُدٰى فَمَا رَبِحَتْ تِجَارَتُهُمْ وَمَا كَانُوْا مُهْتَدِیْنَ ۝۱۶', 'اولیکالذیناشترواالضللتبالہدیفماربحتتجارتہموماکانوامہتدین');
INSERT INTO UrduTarjuma (AyatID, UrduTarjuma, TKHStart, TKHEnd, UrduTarjSrch) VALUES (25, 'یہی وہ لوگ ہیں جنہوں نے ہدایت کے بدلے گمراہی خریدی، تو ان کی تجارت نے نفع نہ دیا اور وہ راہ پانے والے نہ ہوئے', 0, 0, 'یہیوہلوہیجنہونیہدایتکیبدلیمراہیخریدیتوانکیتجارتنینفعنہدیااوروہراہپانیوالینہہویی');
INSERT INTO EnglishText1 (AyatID, EnglishText1, EnglTextSrch) VALUES (25, 'Those are the ones who bought error in exchange for guidance, so their trade brought no profit, nor were they rightly guided.', 'thosearetheoneswhoboughterrorinexchangeforguidancesotheirtradebroughtnoprofitnorweretheyrightlyguided');
INSERT INTO EnglishHowTo1 (AyatID, EnglishHowTo1) VALUES (25, 'Ulaaa''ikal-lazeenash-tarawud-dalaalata bilhudaa famaa rabihat tijaaratuhum wa maa kaanoo muhtadeen');
INSERT INTO ArabicText (AyatID, ArabicText, ArabTextSrch) VALUES (26, 'مَثَلُهُمْ كَمَثَلِ الَّذِی اسْتَوْقَدَ نَارًا فَلَمَّآ اَضَآءَتْ مَا حَوْلَهٗ ذَهَبَ اللّٰهُ بِنُوْرِهِمْ وَتَرَكَهُمْ فِیْ ظُلُمٰتٍ لَا یُبْصِرُوْنَ ۝۱۷', 'مثلہمکمثلالذیاستوقدنارافلمااضاءتماحولہذہباللہبنورہموترکہمفیظلمتلایبصرون');
INSERT INTO UrduTarjuma (AyatID, UrduTarjuma, TKHStart, TKHEnd, UrduTarjSrch) VALUES (26, 'ان کی مثال اس شخص کی سی ہے جس نے آگ روشن کی، پھر جب اس نے اس کے آس پاس کو روشن کر دیا تو اللہ ان کا نور لے گیا اور انہیں اندھیروں میں چھوڑ دیا کہ انہیں کچھ دکھائی نہیں دیتا', 0, 0, 'انکیمثالاسشخصکیسیہیجسنیاروشنکیپہرجباسنیاسکیاسپاسکوروشنکردیاتواللہانکانورلییااورانہیاندہیرومیچہوڑدیاکہانہیکچہدکہایینہیدیتا');
INSERT INTO EnglishText1 (AyatID, EnglishText1, EnglTextSrch) VALUES (26, 'Their example is that of one who kindled a fire; when it lit up all around him, Allah took away their light and left them in darkness, unable to see.', 'theirexampleisthatofonewhokindledafirewhenitlitupallaroundhimallahtookawaytheirlightandleftthemindarknessunabletosee');
INSERT INTO EnglishHowTo1 (AyatID, EnglishHowTo1) VALUES (26, 'Masaluhum kamasalil-lazis-tawqada naaran falammaaa adaaa''at maa hawlahoo zahabal-laahu binoorihim wa tarakahum fee zulumaatil-laa yubsiroon');
INSERT INTO ArabicText (AyatID, ArabicText, ArabTextSrch) VALUES (27, 'صُمٌّۢ بُكْمٌ عُمْیٌ فَهُمْ لَا یَرْجِعُوْنَ ۝۱۸', 'صمبکمعمیفہملایرجعون');
INSERT INTO UrduTarjuma (AyatID, UrduTarjuma, TKHStart, TKHEnd, UrduTarjSrch) VALUES (27, 'بہرے، گونگے، اندھے ہیں، سو وہ لوٹنے والے نہیں', 0, 0, 'بہریونیاندہیہیسووہلوٹنیوالینہی');
INSERT INTO EnglishText1 (AyatID, EnglishText1, EnglTextSrch) VALUES (27, 'Deaf, dumb and blind, so they will not return.', 'deafdumbandblindsotheywillnotreturn');
INSERT INTO EnglishHowTo1 (AyatID, EnglishHowTo1) VALUES (27, 'Summum bukmun ''umyun fahum laa yarji''oon');
INSERT INTO ArabicText (AyatID, ArabicText, ArabTextSrch) VALUES (28, 'اَوْ كَصَیِّبٍ مِنَ السَّمَآءِ فِیْهِ ظُلُمٰتٌ وَرَعْدٌ وَبَرْقٌ یَجْعَلُوْنَ اَصَابِعَهُمْ فِیْ اٰذَانِهِمْ مِنَ الصَّوَاعِقِ حَذَرَ الْمَوْتِ وَاللّٰهُ مُحِیْطٌۢ بِالْكٰفِرِیْنَ ۝۱۹', 'اوکصیبمنالسماءفیہظلمتورعدوبرقیجعلوناصابعہمفیاذانہممنالصواعقحذرالموتواللہمحیطبالکفرین');
INSERT INTO UrduTarjuma (AyatID, UrduTarjuma, TKHStart, TKHEnd, UrduTarjSrch) VALUES (28, 'یا جیسے آسمان سے برستی بارش، جس میں اندھیرے، گرج اور چمک ہے؛ وہ کڑک کے سبب موت کے ڈر سے اپنی انگلیاں اپنے کانوں میں ٹھونس لیتے ہیں، اور اللہ کافروں کو گھیرے ہوئے ہے', 0, 0, 'یاجیسیاسمانسیبرستیبارشجسمیاندہیریرجاورچمکہیوہکڑککیسببموتکیڈرسیاپنیانلیااپنیکانومیٹہونسلیتیہیاوراللہکافروکوہیریہوییہی');
INSERT INTO EnglishText1 (AyatID, EnglishText1, EnglTextSrch) VALUES (28, 'Or like a rainstorm from the sky, in it darkness, thunder and lightning; they put their fingers in their ears against the thunderclaps, for fear of death. And Allah encompasses the disbelievers.', 'orlikearainstormfromtheskyinitdarknessthunderandlightningtheyputtheirfingersintheirearsagainstthethunderclapsforfearofdeathandallahencompassesthedisbelievers');
INSERT INTO EnglishHowTo1 (AyatID, EnglishHowTo1) VALUES (28, 'Aw kasaiyibim-minas-samaaa''i feehi zulumaatunw wa ra''dunw wa barq, yaj''aloona asaabi''ahum feee aazaanihim minas-sawaa''iqi hazaral-mawt; wallaahu muheetum bilkaafireen');
INSERT INTO ArabicText (AyatID, ArabicText, ArabTextSrch) VALUES (29, 'یَكَادُ الْبَرْقُ یَخْطَفُ اَبْصَارَهُمْ كُلَّمَآ اَضَآءَ لَهُمْ مَشَوْا فِیْهِ وَاِذَآ اَظْلَمَ عَلَیْهِمْ قَامُوْا وَلَوْ شَآءَ اللّٰهُ لَذَهَبَ بِسَمْعِهِمْ وَاَبْصَارِهِمْ اِنَّ اللّٰهَ عَلٰى كُلِّ شَیْءٍ قَدِیْرٌ ۝۲۰', 'یکادالبرقیخطفابصارہمکلمااضاءلہممشوافیہواذااظلمعلیہمقامواولوشاءاللہلذہببسمعہموابصارہماناللہعلیکلشیءقدیر');
INSERT INTO UrduTarjuma (AyatID, UrduTarjuma, TKHStart, TKHEnd, UrduTarjSrch) VALUES (29, 'قریب ہے کہ بجلی ان کی نگاہیں اچک لے؛ جب ان کے لیے چمکتی ہے تو اس میں چل پڑتے ہیں اور جب ان پر اندھیرا ہو جاتا ہے تو کھڑے رہ جاتے ہیں، اور اگر اللہ چاہتا تو ان کے کان اور آنکھیں لے جاتا، بے شک اللہ ہر چیز پر قادر ہے', 0, 0, 'قریبہیکہبجلیانکیناہیاچکلیجبانکیلییچمکتیہیتواسمیچلپڑتیہیاورجبانپراندہیراہوجاتاہیتوکہڑیرہجاتیہیاوراراللہچاہتاتوانکیکاناورانکہیلیجاتابیشکاللہہرچیزپرقادرہی');
INSERT INTO EnglishText1 (AyatID, EnglishText1, EnglTextSrch) VALUES (29, 'The lightning almost snatches away their sight; whenever it lights the way for them they walk in it, and when darkness falls upon them they stand still. Had Allah willed, He would have taken away their hearing and their sight. Indeed, Allah has power over all things.', 'thelightningalmostsnatchesawaytheirsightwheneveritlightsthewayforthemtheywalkinitandwhendarknessfallsuponthemtheystandstillhadallahwilledhewouldhavetakenawaytheirhearingandtheirsightindeedallahhaspoweroverallthings');
INSERT INTO EnglishHowTo1 (AyatID, EnglishHowTo1) VALUES (29, 'Yakaadul-barqu yakhtafu absaarahum kullamaaa adaaa''a lahum mashaw feehi wa izaaa azlama ''alaihim qaamoo; wa law shaaa''al-laahu lazahaba bisam''ihim wa absaarihim; innal-laaha ''alaa kulli shai''in qadeer');
INSERT INTO ArabCount (AyatID, SuraNo, ParaNo, CRukooNo, ManzilNo, NoWords, NoLetters, NoAerabs, NoTashMads, NoAlamats, NoNumbers, NoTabds, alif, ba, ta, tha, jeem, hha, kha, dal, dhal, ra, za, seen, sheen, sad, jad, tua, zua, aen, ghaen, fa, qaf, kaf, lam, meem, noon, wow, ha, hamza, ya, alifmqs, yahamzaup, yahamzadown, wowhamza, twlup, twldown, golta, zabar, zer, pesh, dozabar, dozer, dopesh, khzabar, khzer, ultipesh, jazam, siferonalif, tashdeed, bmad, cmad, ayaend, almtfive, almtmeem, almtta, almtjeem, almtza, almtsad, amltsle, almtqaf, almtquf, almtsakta, almtwaqfa, almtla, almtmaanqa, almtrukoo, almtsajda, almthashia, none, ntwo, nthree, nfour, nfive, nsix, nseven, neight, nnine, nten, oseen, omeemup, omeemdown, onoonup, onoondown, badiyaup) VALUES (2, 1, 1, 1, 1, 4, 17, 16, 2, 1, 1, 0, 2, 1, 0, 0, 0, 1, 0, 1, 0, 1, 0, 0, 0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 5, 2, 1, 0, 1, 0, 1, 0, 0, 0, 0, 0, 0, 0, 5, 4, 1, 0, 0, 0, 2, 0, 0, 4, 0, 2, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO ArabCount (AyatID, SuraNo, ParaNo, CRukooNo, ManzilNo, NoWords, NoLetters, NoAerabs, NoTashMads, NoAlamats, NoNumbers, NoTabds, alif, ba, ta, tha, jeem, hha, kha, dal, dhal, ra, za, seen, sheen, sad, jad, tua, zua, aen, ghaen, fa, qaf, kaf, lam, meem, noon, wow, ha, hamza, ya, alifmqs, yahamzaup, yahamzadown, wowhamza, twlup, twldown, golta, zabar, zer, pesh, dozabar, dozer, dopesh, khzabar, khzer, ultipesh, jazam, siferonalif, tashdeed, bmad, cmad, ayaend, almtfive, almtmeem, almtta, almtjeem, almtza, almtsad, amltsle, almtqaf, almtquf, almtsakta, almtwaqfa, almtla, almtmaanqa, almtrukoo, almtsajda, almthashia, none, ntwo, nthree, nfour, nfive, nsix, nseven, neight, nnine, nten, oseen, omeemup, omeemdown, onoonup, onoondown, badiyaup) VALUES (3, 1, 1, 1, 1, 2, 12, 8, 2, 1, 1, 0, 2, 0, 0, 0, 0, 2, 0, 0, 0, 2, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 2, 2, 1, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 2, 3, 0, 0, 0, 0, 1, 0, 0, 2, 0, 2, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO ArabCount (AyatID, SuraNo, ParaNo, CRukooNo, ManzilNo, NoWords, NoLetters, NoAerabs, NoTashMads, NoAlamats, NoNumbers, NoTabds, alif, ba, ta, tha, jeem, hha, kha, dal, dhal, ra, za, seen, sheen, sad, jad, tua, zua, aen, ghaen, fa, qaf, kaf, lam, meem, noon, wow, ha, hamza, ya, alifmqs, yahamzaup, yahamzadown, wowhamza, twlup, twldown, golta, zabar, zer, pesh, dozabar, dozer, dopesh, khzabar, khzer, ultipesh, jazam, siferonalif, tashdeed, bmad, cmad, ayaend, almtfive, almtmeem, almtta, almtjeem, almtza, almtsad, amltsle, almtqaf, almtquf, almtsakta, almtwaqfa, almtla, almtmaanqa, almtrukoo, almtsajda, almthashia, none, ntwo, nthree, nfour, nfive, nsix, nseven, neight, nnine, nten, oseen, omeemup, omeemdown, onoonup, onoondown, badiyaup) VALUES (4, 1, 1, 1, 1, 3, 11, 9, 1, 1, 1, 0, 1, 0, 0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 2, 2, 1, 1, 0, 0, 2, 0, 0, 0, 0, 0, 0, 0, 1, 5, 0, 0, 0, 0, 1, 0, 0, 2, 0, 1, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO ArabCount (AyatID, SuraNo, ParaNo, CRukooNo, ManzilNo, NoWords, NoLetters, NoAerabs, NoTashMads, NoAlamats, NoNumbers, NoTabds, alif, ba, ta, tha, jeem, hha, kha, dal, dhal, ra, za, seen, sheen, sad, jad, tua, zua, aen, ghaen, fa, qaf, kaf, lam, meem, noon, wow, ha, hamza, ya, alifmqs, yahamzaup, yahamzadown, wowhamza, twlup, twldown, golta, zabar, zer, pesh, dozabar, dozer, dopesh, khzabar, khzer, ultipesh, jazam, siferonalif, tashdeed, bmad, cmad, ayaend, almtfive, almtmeem, almtta, almtjeem, almtza, almtsad, amltsle, almtqaf, almtquf, almtsakta, almtwaqfa, almtla, almtmaanqa, almtrukoo, almtsajda, almthashia, none, ntwo, nthree, nfour, nfive, nsix, nseven, neight, nnine, nten, oseen, omeemup, omeemdown, onoonup, onoondown, badiyaup) VALUES (5, 1, 1, 1, 1, 4, 19, 17, 2, 1, 1, 0, 4, 1, 1, 0, 0, 0, 0, 1, 0, 0, 0, 1, 0, 0, 0, 0, 0, 2, 0, 0, 0, 2, 0, 0, 3, 1, 0, 0, 3, 0, 0, 0, 0, 0, 0, 0, 8, 3, 3, 0, 0, 0, 0, 0, 0, 3, 0, 2, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO ArabCount (AyatID, SuraNo, ParaNo, CRukooNo, ManzilNo, NoWords, NoLetters, NoAerabs, NoTashMads, NoAlamats, NoNumbers, NoTabds, alif, ba, ta, tha, jeem, hha, kha, dal, dhal, ra, za, seen, sheen, sad, jad, tua, zua, aen, ghaen, fa, qaf, kaf, lam, meem, noon, wow, ha, hamza, ya, alifmqs, yahamzaup, yahamzadown, wowhamza, twlup, twldown, golta, zabar, zer, pesh, dozabar, dozer, dopesh, khzabar, khzer, ultipesh, jazam, siferonalif, tashdeed, bmad, cmad, ayaend, almtfive, almtmeem, almtta, almtjeem, almtza, almtsad, amltsle, almtqaf, almtquf, almtsakta, almtwaqfa, almtla, almtmaanqa, almtrukoo, almtsajda, almthashia, none, ntwo, nthree, nfour, nfive, nsix, nseven, neight, nnine, nten, oseen, omeemup, omeemdown, onoonup, onoondown, badiyaup) VALUES (6, 1, 1, 1, 1, 3, 19, 14, 1, 1, 1, 0, 5, 0, 1, 0, 0, 0, 0, 1, 0, 1, 0, 1, 0, 1, 0, 1, 0, 0, 0, 0, 1, 0, 2, 2, 1, 0, 1, 0, 1, 0, 0, 0, 0, 0, 0, 0, 5, 4, 1, 0, 0, 0, 0, 0, 0, 4, 0, 1, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO ArabCount (AyatID, SuraNo, ParaNo, CRukooNo, ManzilNo, NoWords, NoLetters, NoAerabs, NoTashMads, NoAlamats, NoNumbers, NoTabds, alif, ba, ta, tha, jeem, hha, kha, dal, dhal, ra, za, seen, sheen, sad, jad, tua, zua, aen, ghaen, fa, qaf, kaf, lam, meem, noon, wow, ha, hamza, ya, alifmqs, yahamzaup, yahamzadown, wowhamza, twlup, twldown, golta, zabar, zer, pesh, dozabar, dozer, dopesh, khzabar, khzer, ultipesh, jazam, siferonalif, tashdeed, bmad, cmad, ayaend, almtfive, almtmeem, almtta, almtjeem, almtza, almtsad, amltsle, almtqaf, almtquf, almtsakta, almtwaqfa, almtla, almtmaanqa, almtrukoo, almtsajda, almthashia, none, ntwo, nthree, nfour, nfive, nsix, nseven, neight, nnine, nten, oseen, omeemup, omeemdown, onoonup, onoondown, badiyaup) VALUES (7, 1, 1, 1, 1, 4, 19, 17, 1, 1, 1, 0, 3, 0, 1, 0, 0, 0, 0, 0, 1, 1, 0, 0, 0, 1, 0, 1, 0, 2, 0, 0, 0, 0, 2, 2, 2, 0, 1, 0, 2, 0, 0, 0, 0, 0, 0, 0, 9, 3, 0, 0, 0, 0, 0, 0, 0, 5, 0, 1, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO ArabCount (AyatID, SuraNo, ParaNo, CRukooNo, ManzilNo, NoWords, NoLetters, NoAerabs, NoTashMads, NoAlamats, NoNumbers, NoTabds, alif, ba, ta, tha, jeem, hha, kha, dal, dhal, ra, za, seen, sheen, sad, jad, tua, zua, aen, ghaen, fa, qaf, kaf, lam, meem, noon, wow, ha, hamza, ya, alifmqs, yahamzaup, yahamzadown, wowhamza, twlup, twldown, golta, zabar, zer, pesh, dozabar, dozer, dopesh, khzabar, khzer, ultipesh, jazam, siferonalif, tashdeed, bmad, cmad, ayaend, almtfive, almtmeem, almtta, almtjeem, almtza, almtsad, amltsle, almtqaf, almtquf, almtsakta, almtwaqfa, almtla, almtmaanqa, almtrukoo, almtsajda, almthashia, none, ntwo, nthree, nfour, nfive, nsix, nseven, neight, nnine, nten, oseen, omeemup, omeemdown, onoonup, onoondown, badiyaup) VALUES (8, 1, 1, 1, 1, 5, 25, 20, 3, 1, 1, 0, 4, 1, 0, 0, 0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 2, 0, 0, 1, 2, 0, 0, 0, 5, 2, 1, 2, 1, 0, 3, 0, 0, 0, 0, 0, 0, 0, 8, 4, 1, 0, 0, 0, 0, 0, 0, 7, 0, 2, 1, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO ArabCount (AyatID, SuraNo, ParaNo, CRukooNo, ManzilNo, NoWords, NoLetters, NoAerabs, NoTashMads, NoAlamats, NoNumbers, NoTabds, alif, ba, ta, tha, jeem, hha, kha, dal, dhal, ra, za, seen, sheen, sad, jad, tua, zua, aen, ghaen, fa, qaf, kaf, lam, meem, noon, wow, ha, hamza, ya, alifmqs, yahamzaup, yahamzadown, wowhamza, twlup, twldown, golta, zabar, zer, pesh, dozabar, dozer, dopesh, khzabar, khzer, ultipesh, jazam, siferonalif, tashdeed, bmad, cmad, ayaend, almtfive, almtmeem, almtta, almtjeem, almtza, almtsad, amltsle, almtqaf, almtquf, almtsakta, almtwaqfa, almtla, almtmaanqa, almtrukoo, almtsajda, almthashia, none, ntwo, nthree, nfour, nfive, nsix, nseven, neight, nnine, nten, oseen, omeemup, omeemdown, onoonup, onoondown, badiyaup) VALUES (10, 2, 1, 2, 1, 1, 3, 0, 3, 1, 1, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 2, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO ArabCount (AyatID, SuraNo, ParaNo, CRukooNo, ManzilNo, NoWords, NoLetters, NoAerabs, NoTashMads, NoAlamats, NoNumbers, NoTabds, alif, ba, ta, tha, jeem, hha, kha, dal, dhal, ra, za, seen, sheen, sad, jad, tua, zua, aen, ghaen, fa, qaf, kaf, lam, meem, noon, wow, ha, hamza, ya, alifmqs, yahamzaup, yahamzadown, wowhamza, twlup, twldown, golta, zabar, zer, pesh, dozabar, dozer, dopesh, khzabar, khzer, ultipesh, jazam, siferonalif, tashdeed, bmad, cmad, ayaend, almtfive, almtmeem, almtta, almtjeem, almtza, almtsad, amltsle, almtqaf, almtquf, almtsakta, almtwaqfa, almtla, almtmaanqa, almtrukoo, almtsajda, almthashia, none, ntwo, nthree, nfour, nfive, nsix, nseven, neight, nnine, nten, oseen, omeemup, omeemdown, onoonup, onoondown, badiyaup) VALUES (11, 2, 1, 2, 1, 7, 26, 23, 1, 3, 1, 0, 2, 2, 2, 0, 0, 0, 0, 1, 1, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 1, 2, 5, 1, 1, 0, 2, 0, 3, 1, 0, 0, 0, 0, 0, 0, 6, 6, 3, 1, 0, 0, 2, 0, 0, 5, 0, 1, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 2, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO ArabCount (AyatID, SuraNo, ParaNo, CRukooNo, ManzilNo, NoWords, NoLetters, NoAerabs, NoTashMads, NoAlamats, NoNumbers, NoTabds, alif, ba, ta, tha, jeem, hha, kha, dal, dhal, ra, za, seen, sheen, sad, jad, tua, zua, aen, ghaen, fa, qaf, kaf, lam, meem, noon, wow, ha, hamza, ya, alifmqs, yahamzaup, yahamzadown, wowhamza, twlup, twldown, golta, zabar, zer, pesh, dozabar, dozer, dopesh, khzabar, khzer, ultipesh, jazam, siferonalif, tashdeed, bmad, cmad, ayaend, almtfive, almtmeem, almtta, almtjeem, almtza, almtsad, amltsle, almtqaf, almtquf, almtsakta, almtwaqfa, almtla, almtmaanqa, almtrukoo, almtsajda, almthashia, none, ntwo, nthree, nfour, nfive, nsix, nseven, neight, nnine, nten, oseen, omeemup, omeemdown, onoonup, onoondown, badiyaup) VALUES (12, 2, 1, 2, 1, 8, 46, 40, 3, 1, 1, 0, 4, 2, 0, 0, 0, 0, 0, 0, 1, 1, 1, 0, 0, 1, 0, 0, 0, 0, 1, 1, 3, 0, 4, 5, 7, 6, 1, 0, 6, 0, 0, 0, 1, 0, 0, 1, 13, 7, 7, 0, 0, 0, 2, 0, 0, 11, 0, 3, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO ArabCount (AyatID, SuraNo, ParaNo, CRukooNo, ManzilNo, NoWords, NoLetters, NoAerabs, NoTashMads, NoAlamats, NoNumbers, NoTabds, alif, ba, ta, tha, jeem, hha, kha, dal, dhal, ra, za, seen, sheen, sad, jad, tua, zua, aen, ghaen, fa, qaf, kaf, lam, meem, noon, wow, ha, hamza, ya, alifmqs, yahamzaup, yahamzadown, wowhamza, twlup, twldown, golta, zabar, zer, pesh, dozabar, dozer, dopesh, khzabar, khzer, ultipesh, jazam, siferonalif, tashdeed, bmad, cmad, ayaend, almtfive, almtmeem, almtta, almtjeem, almtza, almtsad, amltsle, almtqaf, almtquf, almtsakta, almtwaqfa, almtla, almtmaanqa, almtrukoo, almtsajda, almthashia, none, ntwo, nthree, nfour, nfive, nsix, nseven, neight, nnine, nten, oseen, omeemup, omeemdown, onoonup, onoondown, badiyaup) VALUES (13, 2, 1, 2, 1, 12, 52, 48, 3, 1, 1, 0, 8, 3, 0, 0, 0, 0, 1, 0, 1, 1, 2, 0, 0, 0, 0, 0, 0, 0, 0, 0, 2, 2, 6, 5, 8, 6, 1, 0, 4, 0, 0, 0, 1, 0, 0, 1, 16, 12, 7, 0, 0, 0, 1, 0, 0, 12, 0, 1, 2, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO ArabCount (AyatID, SuraNo, ParaNo, CRukooNo, ManzilNo, NoWords, NoLetters, NoAerabs, NoTashMads, NoAlamats, NoNumbers, NoTabds, alif, ba, ta, tha, jeem, hha, kha, dal, dhal, ra, za, seen, sheen, sad, jad, tua, zua, aen, ghaen, fa, qaf, kaf, lam, meem, noon, wow, ha, hamza, ya, alifmqs, yahamzaup, yahamzadown, wowhamza, twlup, twldown, golta, zabar, zer, pesh, dozabar, dozer, dopesh, khzabar, khzer, ultipesh, jazam, siferonalif, tashdeed, bmad, cmad, ayaend, almtfive, almtmeem, almtta, almtjeem, almtza, almtsad, amltsle, almtqaf, almtquf, almtsakta, almtwaqfa, almtla, almtmaanqa, almtrukoo, almtsajda, almthashia, none, ntwo, nthree, nfour, nfive, nsix, nseven, neight, nnine, nten, oseen, omeemup, omeemdown, onoonup, onoondown, badiyaup) VALUES (14, 2, 1, 2, 1, 8, 33, 26, 3, 1, 1, 0, 3, 1, 0, 0, 0, 1, 0, 1, 0, 1, 0, 0, 0, 0, 0, 0, 0, 1, 0, 1, 0, 2, 5, 4, 2, 4, 3, 0, 0, 2, 0, 2, 0, 0, 0, 0, 6, 4, 7, 1, 0, 0, 3, 0, 0, 5, 0, 1, 2, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO ArabCount (AyatID, SuraNo, ParaNo, CRukooNo, ManzilNo, NoWords, NoLetters, NoAerabs, NoTashMads, NoAlamats, NoNumbers, NoTabds, alif, ba, ta, tha, jeem, hha, kha, dal, dhal, ra, za, seen, sheen, sad, jad, tua, zua, aen, ghaen, fa, qaf, kaf, lam, meem, noon, wow, ha, hamza, ya, alifmqs, yahamzaup, yahamzadown, wowhamza, twlup, twldown, golta, zabar, zer, pesh, dozabar, dozer, dopesh, khzabar, khzer, ultipesh, jazam, siferonalif, tashdeed, bmad, cmad, ayaend, almtfive, almtmeem, almtta, almtjeem, almtza, almtsad, amltsle, almtqaf, almtquf, almtsakta, almtwaqfa, almtla, almtmaanqa, almtrukoo, almtsajda, almthashia, none, ntwo, nthree, nfour, nfive, nsix, nseven, neight, nnine, nten, oseen, omeemup, omeemdown, onoonup, onoondown, badiyaup) VALUES (15, 2, 1, 2, 1, 11, 47, 43, 3, 1, 1, 0, 7, 0, 2, 0, 0, 0, 0, 0, 3, 3, 0, 1, 0, 0, 0, 0, 0, 1, 0, 1, 0, 1, 4, 6, 6, 3, 3, 2, 3, 0, 0, 0, 1, 0, 0, 0, 17, 5, 6, 0, 0, 1, 0, 0, 0, 14, 0, 2, 1, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO ArabCount (AyatID, SuraNo, ParaNo, CRukooNo, ManzilNo, NoWords, NoLetters, NoAerabs, NoTashMads, NoAlamats, NoNumbers, NoTabds, alif, ba, ta, tha, jeem, hha, kha, dal, dhal, ra, za, seen, sheen, sad, jad, tua, zua, aen, ghaen, fa, qaf, kaf, lam, meem, noon, wow, ha, hamza, ya, alifmqs, yahamzaup, yahamzadown, wowhamza, twlup, twldown, golta, zabar, zer, pesh, dozabar, dozer, dopesh, khzabar, khzer, ultipesh, jazam, siferonalif, tashdeed, bmad, cmad, ayaend, almtfive, almtmeem, almtta, almtjeem, almtza, almtsad, amltsle, almtqaf, almtquf, almtsakta, almtwaqfa, almtla, almtmaanqa, almtrukoo, almtsajda, almthashia, none, ntwo, nthree, nfour, nfive, nsix, nseven, neight, nnine, nten, oseen, omeemup, omeemdown, onoonup, onoondown, badiyaup) VALUES (16, 2, 1, 2, 1, 12, 53, 45, 1, 1, 1, 0, 5, 3, 1, 0, 0, 0, 1, 0, 1, 1, 0, 1, 1, 1, 0, 0, 1, 6, 1, 0, 1, 0, 7, 7, 0, 5, 5, 0, 1, 3, 0, 0, 0, 0, 0, 1, 18, 8, 4, 0, 0, 3, 4, 0, 0, 8, 0, 1, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO ArabCount (AyatID, SuraNo, ParaNo, CRukooNo, ManzilNo, NoWords, NoLetters, NoAerabs, NoTashMads, NoAlamats, NoNumbers, NoTabds, alif, ba, ta, tha, jeem, hha, kha, dal, dhal, ra, za, seen, sheen, sad, jad, tua, zua, aen, ghaen, fa, qaf, kaf, lam, meem, noon, wow, ha, hamza, ya, alifmqs, yahamzaup, yahamzadown, wowhamza, twlup, twldown, golta, zabar, zer, pesh, dozabar, dozer, dopesh, khzabar, khzer, ultipesh, jazam, siferonalif, tashdeed, bmad, cmad, ayaend, almtfive, almtmeem, almtta, almtjeem, almtza, almtsad, amltsle, almtqaf, almtquf, almtsakta, almtwaqfa, almtla, almtmaanqa, almtrukoo, almtsajda, almthashia, none, ntwo, nthree, nfour, nfive, nsix, nseven, neight, nnine, nten, oseen, omeemup, omeemdown, onoonup, onoondown, badiyaup) VALUES (17, 2, 1, 3, 1, 11, 47, 38, 3, 1, 1, 0, 9, 3, 0, 0, 0, 0, 1, 0, 0, 1, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 1, 0, 6, 8, 6, 5, 2, 0, 3, 0, 0, 0, 1, 0, 0, 0, 12, 11, 4, 0, 0, 0, 3, 0, 0, 8, 0, 3, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO ArabCount (AyatID, SuraNo, ParaNo, CRukooNo, ManzilNo, NoWords, NoLetters, NoAerabs, NoTashMads, NoAlamats, NoNumbers, NoTabds, alif, ba, ta, tha, jeem, hha, kha, dal, dhal, ra, za, seen, sheen, sad, jad, tua, zua, aen, ghaen, fa, qaf, kaf, lam, meem, noon, wow, ha, hamza, ya, alifmqs, yahamzaup, yahamzadown, wowhamza, twlup, twldown, golta, zabar, zer, pesh, dozabar, dozer, dopesh, khzabar, khzer, ultipesh, jazam, siferonalif, tashdeed, bmad, cmad, ayaend, almtfive, almtmeem, almtta, almtjeem, almtza, almtsad, amltsle, almtqaf, almtquf, almtsakta, almtwaqfa, almtla, almtmaanqa, almtrukoo, almtsajda, almthashia, none, ntwo, nthree, nfour, nfive, nsix, nseven, neight, nnine, nten, oseen, omeemup, omeemdown, onoonup, onoondown, badiyaup) VALUES (18, 2, 1, 3, 1, 10, 48, 41, 3, 1, 1, 0, 9, 0, 0, 0, 0, 0, 2, 2, 1, 1, 0, 1, 1, 0, 0, 0, 0, 3, 0, 1, 0, 0, 4, 4, 6, 7, 2, 0, 4, 0, 0, 0, 0, 0, 0, 0, 18, 3, 8, 0, 0, 0, 3, 0, 0, 9, 0, 3, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO ArabCount (AyatID, SuraNo, ParaNo, CRukooNo, ManzilNo, NoWords, NoLetters, NoAerabs, NoTashMads, NoAlamats, NoNumbers, NoTabds, alif, ba, ta, tha, jeem, hha, kha, dal, dhal, ra, za, seen, sheen, sad, jad, tua, zua, aen, ghaen, fa, qaf, kaf, lam, meem, noon, wow, ha, hamza, ya, alifmqs, yahamzaup, yahamzadown, wowhamza, twlup, twldown, golta, zabar, zer, pesh, dozabar, dozer, dopesh, khzabar, khzer, ultipesh, jazam, siferonalif, tashdeed, bmad, cmad, ayaend, almtfive, almtmeem, almtta, almtjeem, almtza, almtsad, amltsle, almtqaf, almtquf, almtsakta, almtwaqfa, almtla, almtmaanqa, almtrukoo, almtsajda, almthashia, none, ntwo, nthree, nfour, nfive, nsix, nseven, neight, nnine, nten, oseen, omeemup, omeemdown, onoonup, onoondown, badiyaup) VALUES (19, 2, 1, 3, 1, 12, 51, 43, 1, 1, 2, 1, 8, 4, 0, 0, 0, 0, 0, 1, 2, 2, 1, 0, 0, 0, 2, 0, 0, 1, 0, 2, 1, 2, 5, 7, 2, 4, 4, 0, 3, 0, 0, 0, 0, 0, 0, 0, 16, 6, 8, 1, 0, 3, 1, 0, 0, 8, 0, 1, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 1, 0, 1, 0, 0, 0, 0);
INSERT INTO ArabCount (AyatID, SuraNo, ParaNo, CRukooNo, ManzilNo, NoWords, NoLetters, NoAerabs, NoTashMads, NoAlamats, NoNumbers, NoTabds, alif, ba, ta, tha, jeem, hha, kha, dal, dhal, ra, za, seen, sheen, sad, jad, tua, zua, aen, ghaen, fa, qaf, kaf, lam, meem, noon, wow, ha, hamza, ya, alifmqs, yahamzaup, yahamzadown, wowhamza, twlup, twldown, golta, zabar, zer, pesh, dozabar, dozer, dopesh, khzabar, khzer, ultipesh, jazam, siferonalif, tashdeed, bmad, cmad, ayaend, almtfive, almtmeem, almtta, almtjeem, almtza, almtsad, amltsle, almtqaf, almtquf, almtsakta, almtwaqfa, almtla, almtmaanqa, almtrukoo, almtsajda, almthashia, none, ntwo, nthree, nfour, nfive, nsix, nseven, neight, nnine, nten, oseen, omeemup, omeemdown, onoonup, onoondown, badiyaup) VALUES (20, 2, 1, 3, 1, 11, 43, 35, 1, 1, 2, 0, 10, 0, 1, 0, 0, 2, 0, 1, 1, 1, 0, 1, 0, 1, 1, 0, 0, 0, 0, 2, 2, 0, 6, 3, 4, 4, 1, 0, 2, 0, 0, 0, 0, 0, 0, 0, 11, 7, 7, 0, 0, 0, 0, 0, 0, 10, 0, 1, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 2, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO ArabCount (AyatID, SuraNo, ParaNo, CRukooNo, ManzilNo, NoWords, NoLetters, NoAerabs, NoTashMads, NoAlamats, NoNumbers, NoTabds, alif, ba, ta, tha, jeem, hha, kha, dal, dhal, ra, za, seen, sheen, sad, jad, tua, zua, aen, ghaen, fa, qaf, kaf, lam, meem, noon, wow, ha, hamza, ya, alifmqs, yahamzaup, yahamzadown, wowhamza, twlup, twldown, golta, zabar, zer, pesh, dozabar, dozer, dopesh, khzabar, khzer, ultipesh, jazam, siferonalif, tashdeed, bmad, cmad, ayaend, almtfive, almtmeem, almtta, almtjeem, almtza, almtsad, amltsle, almtqaf, almtquf, almtsakta, almtwaqfa, almtla, almtmaanqa, almtrukoo, almtsajda, almthashia, none, ntwo, nthree, nfour, nfive, nsix, nseven, neight, nnine, nten, oseen, omeemup, omeemdown, onoonup, onoondown, badiyaup) VALUES (21, 2, 1, 3, 1, 7, 29, 26, 2, 1, 2, 0, 5, 0, 0, 0, 0, 0, 0, 1, 0, 1, 0, 1, 1, 0, 0, 0, 0, 1, 0, 1, 0, 1, 4, 3, 4, 3, 2, 0, 1, 0, 0, 0, 0, 0, 0, 0, 8, 3, 7, 0, 0, 0, 1, 0, 0, 7, 0, 1, 1, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO ArabCount (AyatID, SuraNo, ParaNo, CRukooNo, ManzilNo, NoWords, NoLetters, NoAerabs, NoTashMads, NoAlamats, NoNumbers, NoTabds, alif, ba, ta, tha, jeem, hha, kha, dal, dhal, ra, za, seen, sheen, sad, jad, tua, zua, aen, ghaen, fa, qaf, kaf, lam, meem, noon, wow, ha, hamza, ya, alifmqs, yahamzaup, yahamzadown, wowhamza, twlup, twldown, golta, zabar, zer, pesh, dozabar, dozer, dopesh, khzabar, khzer, ultipesh, jazam, siferonalif, tashdeed, bmad, cmad, ayaend, almtfive, almtmeem, almtta, almtjeem, almtza, almtsad, amltsle, almtqaf, almtquf, almtsakta, almtwaqfa, almtla, almtmaanqa, almtrukoo, almtsajda, almthashia, none, ntwo, nthree, nfour, nfive, nsix, nseven, neight, nnine, nten, oseen, omeemup, omeemdown, onoonup, onoondown, badiyaup) VALUES (22, 2, 1, 3, 1, 19, 77, 60, 9, 1, 2, 0, 21, 0, 0, 0, 0, 0, 0, 0, 1, 0, 0, 3, 0, 0, 0, 0, 0, 1, 0, 2, 2, 3, 10, 10, 9, 5, 5, 2, 2, 0, 0, 0, 1, 0, 0, 0, 27, 6, 14, 0, 0, 0, 4, 0, 0, 9, 0, 4, 5, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO ArabCount (AyatID, SuraNo, ParaNo, CRukooNo, ManzilNo, NoWords, NoLetters, NoAerabs, NoTashMads, NoAlamats, NoNumbers, NoTabds, alif, ba, ta, tha, jeem, hha, kha, dal, dhal, ra, za, seen, sheen, sad, jad, tua, zua, aen, ghaen, fa, qaf, kaf, lam, meem, noon, wow, ha, hamza, ya, alifmqs, yahamzaup, yahamzadown, wowhamza, twlup, twldown, golta, zabar, zer, pesh, dozabar, dozer, dopesh, khzabar, khzer, ultipesh, jazam, siferonalif, tashdeed, bmad, cmad, ayaend, almtfive, almtmeem, almtta, almtjeem, almtza, almtsad, amltsle, almtqaf, almtquf, almtsakta, almtwaqfa, almtla, almtmaanqa, almtrukoo, almtsajda, almthashia, none, ntwo, nthree, nfour, nfive, nsix, nseven, neight, nnine, nten, oseen, omeemup, omeemdown, onoonup, onoondown, badiyaup) VALUES (23, 2, 1, 3, 1, 16, 72, 57, 4, 1, 2, 0, 20, 0, 1, 0, 0, 1, 1, 0, 3, 0, 1, 1, 1, 0, 0, 1, 0, 1, 0, 0, 3, 1, 6, 7, 9, 8, 2, 1, 3, 1, 0, 0, 0, 0, 0, 0, 23, 10, 8, 0, 0, 0, 4, 0, 0, 12, 0, 4, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO ArabCount (AyatID, SuraNo, ParaNo, CRukooNo, ManzilNo, NoWords, NoLetters, NoAerabs, NoTashMads, NoAlamats, NoNumbers, NoTabds, alif, ba, ta, tha, jeem, hha, kha, dal, dhal, ra, za, seen, sheen, sad, jad, tua, zua, aen, ghaen, fa, qaf, kaf, lam, meem, noon, wow, ha, hamza, ya, alifmqs, yahamzaup, yahamzadown, wowhamza, twlup, twldown, golta, zabar, zer, pesh, dozabar, dozer, dopesh, khzabar, khzer, ultipesh, jazam, siferonalif, tashdeed, bmad, cmad, ayaend, almtfive, almtmeem, almtta, almtjeem, almtza, almtsad, amltsle, almtqaf, almtquf, almtsakta, almtwaqfa, almtla, almtmaanqa, almtrukoo, almtsajda, almthashia, none, ntwo, nthree, nfour, nfive, nsix, nseven, neight, nnine, nten, oseen, omeemup, omeemdown, onoonup, onoondown, badiyaup) VALUES (24, 2, 1, 3, 1, 7, 34, 32, 2, 1, 2, 0, 2, 1, 1, 0, 0, 0, 0, 1, 0, 0, 1, 1, 0, 0, 0, 1, 0, 1, 1, 1, 0, 0, 2, 5, 2, 2, 6, 0, 5, 0, 1, 0, 0, 0, 0, 0, 9, 6, 7, 0, 0, 0, 1, 0, 0, 9, 0, 2, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO ArabCount (AyatID, SuraNo, ParaNo, CRukooNo, ManzilNo, NoWords, NoLetters, NoAerabs, NoTashMads, NoAlamats, NoNumbers, NoTabds, alif, ba, ta, tha, jeem, hha, kha, dal, dhal, ra, za, seen, sheen, sad, jad, tua, zua, aen, ghaen, fa, qaf, kaf, lam, meem, noon, wow, ha, hamza, ya, alifmqs, yahamzaup, yahamzadown, wowhamza, twlup, twldown, golta, zabar, zer, pesh, dozabar, dozer, dopesh, khzabar, khzer, ultipesh, jazam, siferonalif, tashdeed, bmad, cmad, ayaend, almtfive, almtmeem, almtta, almtjeem, almtza, almtsad, amltsle, almtqaf, almtquf, almtsakta, almtwaqfa, almtla, almtmaanqa, almtrukoo, almtsajda, almthashia, none, ntwo, nthree, nfour, nfive, nsix, nseven, neight, nnine, nten, oseen, omeemup, omeemdown, onoonup, onoondown, badiyaup) VALUES (25, 2, 1, 3, 1, 11, 56, 42, 3, 1, 2, 0, 11, 2, 5, 0, 1, 1, 0, 2, 1, 3, 0, 0, 1, 0, 1, 0, 0, 0, 0, 1, 0, 2, 6, 4, 3, 4, 3, 0, 2, 1, 0, 1, 0, 0, 0, 1, 19, 5, 7, 0, 0, 0, 3, 0, 0, 8, 0, 2, 1, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO ArabCount (AyatID, SuraNo, ParaNo, CRukooNo, ManzilNo, NoWords, NoLetters, NoAerabs, NoTashMads, NoAlamats, NoNumbers, NoTabds, alif, ba, ta, tha, jeem, hha, kha, dal, dhal, ra, za, seen, sheen, sad, jad, tua, zua, aen, ghaen, fa, qaf, kaf, lam, meem, noon, wow, ha, hamza, ya, alifmqs, yahamzaup, yahamzadown, wowhamza, twlup, twldown, golta, zabar, zer, pesh, dozabar, dozer, dopesh, khzabar, khzer, ultipesh, jazam, siferonalif, tashdeed, bmad, cmad, ayaend, almtfive, almtmeem, almtta, almtjeem, almtza, almtsad, amltsle, almtqaf, almtquf, almtsakta, almtwaqfa, almtla, almtmaanqa, almtrukoo, almtsajda, almthashia, none, ntwo, nthree, nfour, nfive, nsix, nseven, neight, nnine, nten, oseen, omeemup, omeemdown, onoonup, onoondown, badiyaup) VALUES (26, 2, 1, 3, 1, 17, 71, 60, 5, 1, 2, 0, 10, 3, 4, 2, 0, 1, 0, 1, 2, 4, 0, 1, 0, 1, 1, 0, 1, 0, 0, 2, 1, 2, 9, 8, 3, 5, 6, 1, 3, 0, 0, 0, 0, 0, 0, 0, 28, 7, 9, 1, 1, 0, 2, 0, 1, 11, 0, 3, 2, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO ArabCount (AyatID, SuraNo, ParaNo, CRukooNo, ManzilNo, NoWords, NoLetters, NoAerabs, NoTashMads, NoAlamats, NoNumbers, NoTabds, alif, ba, ta, tha, jeem, hha, kha, dal, dhal, ra, za, seen, sheen, sad, jad, tua, zua, aen, ghaen, fa, qaf, kaf, lam, meem, noon, wow, ha, hamza, ya, alifmqs, yahamzaup, yahamzadown, wowhamza, twlup, twldown, golta, zabar, zer, pesh, dozabar, dozer, dopesh, khzabar, khzer, ultipesh, jazam, siferonalif, tashdeed, bmad, cmad, ayaend, almtfive, almtmeem, almtta, almtjeem, almtza, almtsad, amltsle, almtqaf, almtquf, almtsakta, almtwaqfa, almtla, almtmaanqa, almtrukoo, almtsajda, almthashia, none, ntwo, nthree, nfour, nfive, nsix, nseven, neight, nnine, nten, oseen, omeemup, omeemdown, onoonup, onoondown, badiyaup) VALUES (27, 2, 1, 3, 1, 6, 19, 18, 1, 1, 2, 1, 1, 1, 0, 0, 1, 0, 0, 0, 0, 1, 0, 0, 0, 1, 0, 0, 0, 2, 0, 1, 0, 1, 1, 4, 1, 1, 1, 0, 2, 0, 0, 0, 0, 0, 0, 0, 4, 1, 5, 0, 0, 3, 0, 0, 0, 5, 0, 1, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0, 1, 0, 0, 0, 1, 0, 0, 0, 0);
INSERT INTO ArabCount (AyatID, SuraNo, ParaNo, CRukooNo, ManzilNo, NoWords, NoLetters, NoAerabs, NoTashMads, NoAlamats, NoNumbers, NoTabds, alif, ba, ta, tha, jeem, hha, kha, dal, dhal, ra, za, seen, sheen, sad, jad, tua, zua, aen, ghaen, fa, qaf, kaf, lam, meem, noon, wow, ha, hamza, ya, alifmqs, yahamzaup, yahamzadown, wowhamza, twlup, twldown, golta, zabar, zer, pesh, dozabar, dozer, dopesh, khzabar, khzer, ultipesh, jazam, siferonalif, tashdeed, bmad, cmad, ayaend, almtfive, almtmeem, almtta, almtjeem, almtza, almtsad, amltsle, almtqaf, almtquf, almtsakta, almtwaqfa, almtla, almtmaanqa, almtrukoo, almtsajda, almthashia, none, ntwo, nthree, nfour, nfive, nsix, nseven, neight, nnine, nten, oseen, omeemup, omeemdown, onoonup, onoondown, badiyaup) VALUES (28, 2, 1, 3, 1, 19, 84, 72, 5, 1, 2, 1, 12, 4, 2, 0, 1, 2, 0, 1, 2, 4, 0, 1, 0, 3, 0, 1, 1, 4, 0, 3, 2, 2, 8, 8, 5, 7, 4, 1, 6, 0, 0, 0, 0, 0, 0, 0, 26, 17, 6, 0, 1, 4, 4, 0, 0, 14, 0, 4, 1, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 1, 0, 0, 1, 0, 0, 0, 0);
INSERT INTO ArabCount (AyatID, SuraNo, ParaNo, CRukooNo, ManzilNo, NoWords, NoLetters, NoAerabs, NoTashMads, NoAlamats, NoNumbers, NoTabds, alif, ba, ta, tha, jeem, hha, kha, dal, dhal, ra, za, seen, sheen, sad, jad, tua, zua, aen, ghaen, fa, qaf, kaf, lam, meem, noon, wow, ha, hamza, ya, alifmqs, yahamzaup, yahamzadown, wowhamza, twlup, twldown, golta, zabar, zer, pesh, dozabar, dozer, dopesh, khzabar, khzer, ultipesh, jazam, siferonalif, tashdeed, bmad, cmad, ayaend, almtfive, almtmeem, almtta, almtjeem, almtza, almtsad, amltsle, almtqaf, almtquf, almtsakta, almtwaqfa, almtla, almtmaanqa, almtrukoo, almtsajda, almthashia, none, ntwo, nthree, nfour, nfive, nsix, nseven, neight, nnine, nten, oseen, omeemup, omeemdown, onoonup, onoondown, badiyaup) VALUES (29, 2, 1, 3, 1, 25, 102, 86, 9, 1, 2, 0, 19, 5, 0, 0, 0, 0, 1, 2, 2, 4, 0, 1, 3, 2, 1, 1, 1, 3, 0, 2, 3, 3, 13, 10, 1, 6, 9, 3, 6, 1, 0, 0, 0, 0, 0, 0, 41, 12, 9, 0, 1, 1, 3, 0, 0, 19, 0, 5, 4, 0, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0);
INSERT INTO QIR_ABF (suraserialno, AyatNo, StartInSec, EndInSec) VALUES (1, 0, 0, 5);
INSERT INTO QIR_ABF (suraserialno, AyatNo, StartInSec, EndInSec) VALUES (1, 1, 6, 11);
INSERT INTO QIR_ABF (suraserialno, AyatNo, StartInSec, EndInSec) VALUES (1, 2, 12, 15);
INSERT INTO QIR_ABF (suraserialno, AyatNo, StartInSec, EndInSec) VALUES (1, 3, 16, 20);
INSERT INTO QIR_ABF (suraserialno, AyatNo, StartInSec, EndInSec) VALUES (1, 4, 21, 26);
INSERT INTO QIR_ABF (suraserialno, AyatNo, StartInSec, EndInSec) VALUES (1, 5, 27, 31);
INSERT INTO QIR_ABF (suraserialno, AyatNo, StartInSec, EndInSec) VALUES (1, 6, 32, 37);
INSERT INTO QIR_ABF (suraserialno, AyatNo, StartInSec, EndInSec) VALUES (1, 7, 38, 44);
INSERT INTO QIR_ABF (suraserialno, AyatNo, StartInSec, EndInSec) VALUES (2, 0, 0, 5);
INSERT INTO QIR_ABF (suraserialno, AyatNo, StartInSec, EndInSec) VALUES (2, 1, 6, 8);
INSERT INTO QIR_ABF (suraserialno, AyatNo, StartInSec, EndInSec) VALUES (2, 2, 9, 17);
INSERT INTO QIR_ABF (suraserialno, AyatNo, StartInSec, EndInSec) VALUES (2, 3, 18, 27);
INSERT INTO QIR_ABF (suraserialno, AyatNo, StartInSec, EndInSec) VALUES (2, 4, 28, 41);
INSERT INTO QIR_ABF (suraserialno, AyatNo, StartInSec, EndInSec) VALUES (2, 5, 42, 51);
INSERT INTO QIR_ABF (suraserialno, AyatNo, StartInSec, EndInSec) VALUES (2, 6, 52, 64);
INSERT INTO QIR_ABF (suraserialno, AyatNo, StartInSec, EndInSec) VALUES (2, 7, 65, 78);
INSERT INTO QIR_ABF (suraserialno, AyatNo, StartInSec, EndInSec) VALUES (2, 8, 79, 91);
INSERT INTO QIR_ABF (suraserialno, AyatNo, StartInSec, EndInSec) VALUES (2, 9, 92, 103);
INSERT INTO QIR_ABF (suraserialno, AyatNo, StartInSec, EndInSec) VALUES (2, 10, 104, 117);
INSERT INTO QIR_ABF (suraserialno, AyatNo, StartInSec, EndInSec) VALUES (2, 11, 118, 130);
INSERT INTO QIR_ABF (suraserialno, AyatNo, StartInSec, EndInSec) VALUES (2, 12, 131, 139);
INSERT INTO QIR_ABF (suraserialno, AyatNo, StartInSec, EndInSec) VALUES (2, 13, 140, 160);
INSERT INTO QIR_ABF (suraserialno, AyatNo, StartInSec, EndInSec) VALUES (2, 14, 161, 178);
INSERT INTO QIR_ABF (suraserialno, AyatNo, StartInSec, EndInSec) VALUES (2, 15, 179, 187);
INSERT INTO QIR_ABF (suraserialno, AyatNo, StartInSec, EndInSec) VALUES (2, 16, 188, 200);
INSERT INTO QIR_ABF (suraserialno, AyatNo, StartInSec, EndInSec) VALUES (2, 17, 201, 219);
INSERT INTO QIR_ABF (suraserialno, AyatNo, StartInSec, EndInSec) VALUES (2, 18, 220, 227);
INSERT INTO QIR_ABF (suraserialno, AyatNo, StartInSec, EndInSec) VALUES (2, 19, 228, 248);
INSERT INTO QIR_ABF (suraserialno, AyatNo, StartInSec, EndInSec) VALUES (2, 20, 249, 275);
COMMIT;
