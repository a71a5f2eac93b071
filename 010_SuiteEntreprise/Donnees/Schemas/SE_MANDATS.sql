-- SE_MANDATS.accdb: the mandates.
-- Plain Access CREATE TABLE statements, each ended by ";"; a fresh install makes its blank base
-- from them (BaseDeDonnees.TestPresenceBaseDeDonnees). Each part adds the tables it uses.
-- 013 (ImportExport): the tables and columns that the import and export program writes and reads.
CREATE TABLE MANDATS (ID COUNTER PRIMARY KEY, MANDAT_DEMATERIALISE MEMO, NOM_FICHIER TEXT(255));
-- 010 (Suite Entreprise): the scanned mandates (DebitDirect.AjoutMandatDemat) are kept with the day they were added and
-- the quick hash of their file, by which the mandate form's file browser knows the files already kept.
ALTER TABLE MANDATS ADD COLUMN DATE_AJOUT DATETIME;
ALTER TABLE MANDATS ADD COLUMN HASH_RAPIDE TEXT(255);
