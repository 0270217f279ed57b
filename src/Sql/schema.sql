-- ValneFen company database: the tables and columns that the program reads and writes.

-- Planned payments and collections (one row per plan line; FINPLNTOPID groups a repeating set).
CREATE TABLE FINPLN (
    FINPLNID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    FINPLNFIRMA int NULL,
    FINPLNTAR datetime NULL,
    FINPLNTOPID int NULL DEFAULT 0,
    FINPLNKATEGORI int NULL,
    FINPLNISLEM nvarchar(20) NULL,
    FINPLNKARTTIPI nvarchar(10) NULL,
    FINPLNKARTKODU nvarchar(40) NULL,
    FINPLNKARTUNVAN nvarchar(100) NULL,
    FINPLNCARKOD nvarchar(40) NULL,
    FINPLNCARUNVAN nvarchar(100) NULL,
    FINPLNODEMESEKLI nvarchar(30) NULL,
    FINPLNVADETAR datetime NULL,
    FINPLNFATVADETAR date NULL,
    FINPLNACIKLAMA nvarchar(250) NULL,
    FINPLNTUTAR numeric(18,2) NULL,
    FINPLNDDOVIZKODU nvarchar(10) NULL,
    FINPLNDOVIZTURU nvarchar(20) NULL,
    FINPLNODEMETAR datetime NULL,
    FINPLNODENENTUTAR numeric(18,2) NULL,
    FINPLNODENDIFLAG bit NULL,
    FINPLNTEKRARTIPI nvarchar(20) NULL,
    FINPLNTEKRARSAYISI int NULL,
    FINPLNTEKRARHSONU bit NULL,
    FINPLNILKKULKOD nvarchar(50) NULL,
    FINPLNILKTAR datetime NULL,
    FINPLNSONKULKOD nvarchar(50) NULL,
    FINPLNSONTAR datetime NULL,
    FINPLNOZKOD1 nvarchar(40) NULL,
    FINPLNOZKOD2 nvarchar(40) NULL,
    FINPLNOZKOD3 nvarchar(40) NULL,
    FINPLNKAYNAK int NULL,
    FINPLNKAYNAKID int NULL
);

-- Plan categories.
CREATE TABLE FINPLANKAT (
    PLANKATID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    PLANKATADI nvarchar(80) NULL,
    PLANKATBASLIK nvarchar(80) NULL
);

-- Payment follow-up entries written against invoices (FINFATREFNO = FATFIS.FATFISREFNO).
CREATE TABLE TFINFAT (
    FINFATREFNO int NULL,
    FINFATEVRAKNO nvarchar(30) NULL,
    FINFATISLEMTIPI int NULL,
    FINFATVADETAR datetime NULL,
    FINFATVADEGUN int NULL,
    FINFATODEMESEKLI nvarchar(30) NULL,
    FINFATACIKLAMA nvarchar(250) NULL,
    FINFATILKTAR datetime NULL,
    FINFATILKKULKOD nvarchar(50) NULL,
    FINFATILKPCNAME nvarchar(100) NULL
);

-- Account budget amounts (one row per ledger account code).
CREATE TABLE TF_BUTCE (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    HESAPKODU nvarchar(30) NULL,
    HESAPADI nvarchar(100) NULL,
    BUTCE_TUTARI numeric(18,2) NULL
);

-- Customer (cari) accounts.
CREATE TABLE CARKART (
    CARKOD nvarchar(40) NULL,
    CARUNVAN nvarchar(100) NULL
);

-- Bank accounts.
CREATE TABLE BANKHESAP (
    BANHESKOD nvarchar(40) NULL,
    BANHESADI nvarchar(100) NULL,
    BANHESBANKOD nvarchar(20) NULL,
    BANHESOZKOD2 nvarchar(40) NULL,
    BANHESOZKOD3 nvarchar(40) NULL
);

-- Cash accounts.
CREATE TABLE KASAKART (
    KASKOD nvarchar(40) NULL,
    KASADI nvarchar(100) NULL
);

-- Invoice headers.
CREATE TABLE FATFIS (
    FATFISREFNO int NULL,
    FATFISTAR datetime NULL,
    FATFISTIPI int NULL,
    FATFISCARKOD nvarchar(40) NULL,
    FATFISCARUNVAN nvarchar(100) NULL,
    FATFISEVRAKNO1 nvarchar(30) NULL,
    FATFISEVRAKNO2 nvarchar(30) NULL,
    FATFISOZKOD1 nvarchar(40) NULL,
    FATFISOZKOD2 nvarchar(40) NULL,
    FATFISOZKOD3 nvarchar(40) NULL,
    FATFISANADEPO nvarchar(20) NULL,
    FATFISIPTALFLAG bit NULL,
    FATFISKAYNAK int NULL,
    FATFISIRSTAR datetime NULL,
    FATFISIRSNO nvarchar(30) NULL,
    FATFISMALTOP numeric(18,2) NULL,
    FATFISKDVTUTARI numeric(18,2) NULL,
    FATFISTEVTUTAR numeric(18,4) NULL,
    FATFISGENTOPLAM numeric(18,2) NULL,
    FATFTACIKLAMA nvarchar(100) NULL,
    FATFISVADETAR datetime NULL,
    FATFISEFATFLAG bit NULL,
    FATFISKDVMATRAHI numeric(18,2) NULL,
    FATFISGENDOVTOP numeric(18,2) NULL,
    FATFISDOVKUR numeric(18,4) NULL,
    FATFISDOVKOD nvarchar(10) NULL,
    FATFISGENINDTOP numeric(18,2) NULL,
    FATFISSATKOD nvarchar(20) NULL,
    FATFISMASMER nvarchar(20) NULL,
    FATFISSEVNO int NULL
);

-- Invoice lines (FATHARREFNO = FATFIS.FATFISREFNO).
CREATE TABLE FATHAR (
    FATHARREFNO int NULL,
    FATHARSIRANO int NULL,
    FATHARBARKOD nvarchar(50) NULL,
    FATHARKODTIP int NULL,
    FATHARSTKKOD nvarchar(40) NULL,
    FATHARSTKCINS nvarchar(100) NULL,
    FATHARMIKTAR numeric(18,4) NULL,
    FATHARMIKTAR2 numeric(18,4) NULL,
    FATHARMIKTAR3 numeric(18,4) NULL,
    FATHARMIKTAR4 numeric(18,4) NULL,
    FATHARMIKTAR5 numeric(18,4) NULL,
    FATHARNETFIYAT numeric(18,4) NULL,
    FATHARFIYAT numeric(18,4) NULL,
    FATHARTUTAR numeric(18,2) NULL,
    FATHARKDVYUZ numeric(18,2) NULL,
    FATHARNETTUTAR numeric(18,2) NULL,
    FATHARISKYUZ1 numeric(18,2) NULL,
    FATHARISKYUZ2 numeric(18,2) NULL,
    FATHARISKYUZ3 numeric(18,2) NULL,
    FATHARISKYUZ4 numeric(18,2) NULL,
    FATHARISKYUZ5 numeric(18,2) NULL,
    FATHAREBTEN numeric(18,4) NULL,
    FATHAREBTBOY numeric(18,4) NULL,
    FATHAREBTYUK numeric(18,4) NULL,
    FATHARDEPOKOD nvarchar(20) NULL,
    FATHARPARTINO nvarchar(30) NULL,
    FATHARBENZERKOD nvarchar(40) NULL,
    FATHAROZDESKOD nvarchar(40) NULL,
    FATHARMASMER nvarchar(20) NULL,
    FATHARACIKLAMA nvarchar(250) NULL,
    FATHARACIKLAMA1 nvarchar(250) NULL,
    FATHARACIKLAMA2 nvarchar(250) NULL,
    FATHARACIKLAMA3 nvarchar(250) NULL,
    FATHAREKCHAR1 nvarchar(20) NULL,
    FATHARKDVTUTAR numeric(18,2) NULL,
    FATHARKDVMATRAH numeric(18,2) NULL
);

-- Bank account movements (BANHARGCFLAG 1 = in, 2 = out).
CREATE TABLE BANKAHAR (
    BANHARHESKOD nvarchar(40) NULL,
    BANHARTAR datetime NULL,
    BANHARGCFLAG int NULL,
    BANHARTUTAR numeric(18,2) NULL,
    BANHARDOVTUTAR numeric(18,2) NULL
);

-- Ledger accounts (chart of accounts).
CREATE TABLE MUHHESAP (
    MUHKOD nvarchar(30) NULL,
    MUHADI1 nvarchar(100) NULL
);

-- Ledger postings (MUHHARBATIPI 1 = debit, otherwise credit).
CREATE TABLE MUHHAR (
    MUHHARMUHKOD nvarchar(30) NULL,
    MUHHARTAR datetime NULL,
    MUHHARBATIPI int NULL,
    MUHHARTUTAR numeric(18,2) NULL
);

-- Special codes per module and subject.
CREATE TABLE OZELKOD (
    OZKODMODUL int NULL,
    OZKODKONU int NULL,
    OZKODKODU nvarchar(40) NULL,
    OZKODACIKLAMA nvarchar(100) NULL
);

-- Order headers that plans may come from (FINPLNKAYNAKID/FINPLNKAYNAK).
CREATE TABLE SIPFIS (
    SIPFISREFNO int NULL,
    SIPFISKAYNAK int NULL,
    SIPFISEVRAKNO1 nvarchar(30) NULL
);

-- Special-code titles per module (OZBASMODUL: Obredex.Enums.Moduller) and kind (OZBASTIP: Titles.Type, 0 GetData, 1 Titles, 2 H_Fin).
CREATE TABLE OZKODBASLIK (
    OZBASID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    OZBASMODUL int NULL,
    OZBASTIP int NULL,
    OZBASSAHA1 nvarchar(40) NULL,
    OZBASSAHA2 nvarchar(40) NULL,
    OZBASSAHA3 nvarchar(40) NULL
);

-- Customer account movements (CARHARBATIPI 1 = debit, otherwise credit).
CREATE TABLE CARHAR (
    CARHARID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    CARHARCARKOD nvarchar(40) NULL,
    CARHARTAR datetime NULL,
    CARHARBATIPI int NULL,
    CARHARTUTAR numeric(18,2) NULL,
    CARHARACIKLAMA nvarchar(250) NULL
);

-- Activities noted against a card (AKTTIPI: the type the opening screen gives).
CREATE TABLE AKTIVITE (
    AKTID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    AKTKARTKODU nvarchar(40) NULL,
    AKTTIPI int NULL,
    AKTTAR datetime NULL,
    AKTKONU nvarchar(100) NULL,
    AKTNOT nvarchar(1000) NULL,
    AKTKULKOD nvarchar(50) NULL,
    AKTILKTAR datetime NULL
);
