-- Stand-in for the ERP database CP2DD: table VKKOPF (order headers with delivery addresses)
-- and invented sample orders. Delivery notes are scanned as <vkkopf_bestellnr>|<vkkopf_eingang_nr>
-- (or with _ as separator), e.g. 100001|500001.
--
-- Sample orders:
--   100001|500001  Muster GmbH, Dresden (DE), 12.5 kg
--   100002|500002  Beispiel AG, München (DE), 230 kg
--   100003|500003 and 100003|500004  one order with two VKKOPF rows (same address), 8 + 14.25 kg
--   100004|500005  order without a delivery name (vkkopf_liefadr_name1 empty): error paths
--   100005|500006  Alpenland Handels GmbH, Wien (AT), 3.2 kg
--   100006|500007  Nordlicht KG, Hamburg (DE), 27.8 kg
--   100007|500008  Weinhaus Sonnenberg, Freiburg (DE), 5 kg

CREATE TABLE dbo.VKKOPF (
    vkkopf_bestellnr BIGINT NULL,
    vkkopf_kopfpos BIGINT NULL,
    vkkopf_projekt NVARCHAR(25) NULL,
    vkkopf_bestaetig_lang NVARCHAR(60) NULL,
    vkkopf_kunde BIGINT NULL,
    vkkopf_eingang_nr BIGINT NULL,
    vkkopf_gew_netto DECIMAL(18,3) NULL,
    vkkopf_liefadr_name1 NVARCHAR(50) NULL,
    vkkopf_liefadr_name2 NVARCHAR(50) NULL,
    vkkopf_liefadr_name3 NVARCHAR(50) NULL,
    vkkopf_liefadr_strasse NVARCHAR(50) NULL,
    vkkopf_liefadr_land_nr NVARCHAR(10) NULL,
    vkkopf_liefadr_ldplz NVARCHAR(8) NULL,
    vkkopf_liefadr_ort NVARCHAR(50) NULL,
    vkkopf_liefadr_telefon NVARCHAR(20) NULL,
    vkkopf_liefadr_email NVARCHAR(100) NULL,
    vkkopf_anspr_vorname NVARCHAR(30) NULL,
    vkkopf_anspr_name NVARCHAR(30) NULL,
    vkkopf_anspr_telefon NVARCHAR(20) NULL,
    vkkopf_anspr_email NVARCHAR(100) NULL,
    vkkopf_vertriebsweg NVARCHAR(60) NULL,
    GUID INT IDENTITY(1,1) NOT NULL PRIMARY KEY
)
GO

INSERT INTO dbo.VKKOPF (vkkopf_bestellnr, vkkopf_kopfpos, vkkopf_projekt, vkkopf_bestaetig_lang, vkkopf_kunde, vkkopf_eingang_nr, vkkopf_gew_netto, vkkopf_liefadr_name1, vkkopf_liefadr_name2, vkkopf_liefadr_name3, vkkopf_liefadr_strasse, vkkopf_liefadr_land_nr, vkkopf_liefadr_ldplz, vkkopf_liefadr_ort, vkkopf_liefadr_telefon, vkkopf_liefadr_email, vkkopf_anspr_vorname, vkkopf_anspr_name, vkkopf_anspr_telefon, vkkopf_anspr_email, vkkopf_vertriebsweg)
VALUES (100001, 1, 'P-2024-01', 'Schaumstoffzuschnitte nach Zeichnung', 20001, 500001, 12.500, 'Muster GmbH', 'Wareneingang', '', 'Industriestraße 12', 'DE', '01067', 'Dresden', '0351 123456', 'einkauf@muster.example', 'Erika', 'Musterfrau', '0351 123457', 'e.musterfrau@muster.example', 'Paket')
GO
INSERT INTO dbo.VKKOPF (vkkopf_bestellnr, vkkopf_kopfpos, vkkopf_projekt, vkkopf_bestaetig_lang, vkkopf_kunde, vkkopf_eingang_nr, vkkopf_gew_netto, vkkopf_liefadr_name1, vkkopf_liefadr_name2, vkkopf_liefadr_name3, vkkopf_liefadr_strasse, vkkopf_liefadr_land_nr, vkkopf_liefadr_ldplz, vkkopf_liefadr_ort, vkkopf_liefadr_telefon, vkkopf_liefadr_email, vkkopf_anspr_vorname, vkkopf_anspr_name, vkkopf_anspr_telefon, vkkopf_anspr_email, vkkopf_vertriebsweg)
VALUES (100002, 1, 'P-2024-02', 'Verpackungseinlagen PE-Schaum', 20002, 500002, 230.000, 'Beispiel AG', 'Lager 3', 'z. Hd. Herrn Beispiel', 'Hauptstraße 5', 'DE', '80331', 'München', '089 987654', 'lager@beispiel.example', 'Max', 'Beispiel', '089 987655', 'm.beispiel@beispiel.example', 'Spedition')
GO
INSERT INTO dbo.VKKOPF (vkkopf_bestellnr, vkkopf_kopfpos, vkkopf_projekt, vkkopf_bestaetig_lang, vkkopf_kunde, vkkopf_eingang_nr, vkkopf_gew_netto, vkkopf_liefadr_name1, vkkopf_liefadr_name2, vkkopf_liefadr_name3, vkkopf_liefadr_strasse, vkkopf_liefadr_land_nr, vkkopf_liefadr_ldplz, vkkopf_liefadr_ort, vkkopf_liefadr_telefon, vkkopf_liefadr_email, vkkopf_anspr_vorname, vkkopf_anspr_name, vkkopf_anspr_telefon, vkkopf_anspr_email, vkkopf_vertriebsweg)
VALUES (100003, 1, 'P-2024-03', 'Schaumstoffplatten 2000x1000', 20003, 500003, 8.000, 'Technik Schulz e.K.', '', '', 'Am Werkhof 7', 'DE', '04109', 'Leipzig', '0341 55501', 'info@schulz.example', 'Jonas', 'Schulz', '0341 55502', 'j.schulz@schulz.example', 'Paket')
GO
INSERT INTO dbo.VKKOPF (vkkopf_bestellnr, vkkopf_kopfpos, vkkopf_projekt, vkkopf_bestaetig_lang, vkkopf_kunde, vkkopf_eingang_nr, vkkopf_gew_netto, vkkopf_liefadr_name1, vkkopf_liefadr_name2, vkkopf_liefadr_name3, vkkopf_liefadr_strasse, vkkopf_liefadr_land_nr, vkkopf_liefadr_ldplz, vkkopf_liefadr_ort, vkkopf_liefadr_telefon, vkkopf_liefadr_email, vkkopf_anspr_vorname, vkkopf_anspr_name, vkkopf_anspr_telefon, vkkopf_anspr_email, vkkopf_vertriebsweg)
VALUES (100003, 2, 'P-2024-03', 'Schaumstoffplatten 2000x1000, Nachlieferung', 20003, 500004, 14.250, 'Technik Schulz e.K.', '', '', 'Am Werkhof 7', 'DE', '04109', 'Leipzig', '0341 55501', 'info@schulz.example', 'Jonas', 'Schulz', '0341 55502', 'j.schulz@schulz.example', 'Paket')
GO
INSERT INTO dbo.VKKOPF (vkkopf_bestellnr, vkkopf_kopfpos, vkkopf_projekt, vkkopf_bestaetig_lang, vkkopf_kunde, vkkopf_eingang_nr, vkkopf_gew_netto, vkkopf_liefadr_name1, vkkopf_liefadr_name2, vkkopf_liefadr_name3, vkkopf_liefadr_strasse, vkkopf_liefadr_land_nr, vkkopf_liefadr_ldplz, vkkopf_liefadr_ort, vkkopf_liefadr_telefon, vkkopf_liefadr_email, vkkopf_anspr_vorname, vkkopf_anspr_name, vkkopf_anspr_telefon, vkkopf_anspr_email, vkkopf_vertriebsweg)
VALUES (100004, 1, 'P-2024-04', 'Musterteile ohne Lieferadresse', 20004, 500005, 2.000, '', '', '', '', 'DE', '', '', '', '', 'Paul', 'Ohneadresse', '', '', 'Paket')
GO
INSERT INTO dbo.VKKOPF (vkkopf_bestellnr, vkkopf_kopfpos, vkkopf_projekt, vkkopf_bestaetig_lang, vkkopf_kunde, vkkopf_eingang_nr, vkkopf_gew_netto, vkkopf_liefadr_name1, vkkopf_liefadr_name2, vkkopf_liefadr_name3, vkkopf_liefadr_strasse, vkkopf_liefadr_land_nr, vkkopf_liefadr_ldplz, vkkopf_liefadr_ort, vkkopf_liefadr_telefon, vkkopf_liefadr_email, vkkopf_anspr_vorname, vkkopf_anspr_name, vkkopf_anspr_telefon, vkkopf_anspr_email, vkkopf_vertriebsweg)
VALUES (100005, 1, 'P-2024-05', 'Dichtungsstreifen', 20005, 500006, 3.200, 'Alpenland Handels GmbH', 'Abteilung Einkauf', '', 'Ringstraße 21', 'AT', '1010', 'Wien', '+43 1 234567', 'einkauf@alpenland.example', 'Anna', 'Huber', '+43 1 234568', 'a.huber@alpenland.example', 'Paket')
GO
INSERT INTO dbo.VKKOPF (vkkopf_bestellnr, vkkopf_kopfpos, vkkopf_projekt, vkkopf_bestaetig_lang, vkkopf_kunde, vkkopf_eingang_nr, vkkopf_gew_netto, vkkopf_liefadr_name1, vkkopf_liefadr_name2, vkkopf_liefadr_name3, vkkopf_liefadr_strasse, vkkopf_liefadr_land_nr, vkkopf_liefadr_ldplz, vkkopf_liefadr_ort, vkkopf_liefadr_telefon, vkkopf_liefadr_email, vkkopf_anspr_vorname, vkkopf_anspr_name, vkkopf_anspr_telefon, vkkopf_anspr_email, vkkopf_vertriebsweg)
VALUES (100006, 1, 'P-2024-06', 'Polsterelemente Transportkisten', 20006, 500007, 27.800, 'Nordlicht KG', '', '', 'Kaistraße 3', 'DE', '20457', 'Hamburg', '040 3030300', 'versand@nordlicht.example', 'Lena', 'Petersen', '040 3030301', 'l.petersen@nordlicht.example', 'Spedition')
GO
INSERT INTO dbo.VKKOPF (vkkopf_bestellnr, vkkopf_kopfpos, vkkopf_projekt, vkkopf_bestaetig_lang, vkkopf_kunde, vkkopf_eingang_nr, vkkopf_gew_netto, vkkopf_liefadr_name1, vkkopf_liefadr_name2, vkkopf_liefadr_name3, vkkopf_liefadr_strasse, vkkopf_liefadr_land_nr, vkkopf_liefadr_ldplz, vkkopf_liefadr_ort, vkkopf_liefadr_telefon, vkkopf_liefadr_email, vkkopf_anspr_vorname, vkkopf_anspr_name, vkkopf_anspr_telefon, vkkopf_anspr_email, vkkopf_vertriebsweg)
VALUES (100007, 1, 'P-2024-07', 'Flaschenschutz-Einlagen', 20007, 500008, 5.000, 'Weinhaus Sonnenberg', 'Familie Sonnenberg', '', 'Rebenweg 9', 'DE', '79098', 'Freiburg', '0761 40404', 'info@sonnenberg.example', 'Klara', 'Sonnenberg', '0761 40405', 'k.sonnenberg@sonnenberg.example', 'Paket')
GO
