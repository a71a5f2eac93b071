-- SE_MANDATS.accdb: the mandates.
-- Plain Access CREATE TABLE statements, each ended by ";"; a fresh install makes its blank base
-- from them (BaseDeDonnees.TestPresenceBaseDeDonnees). Each part adds the tables it uses.
-- 013 (ImportExport): the tables and columns that the import and export program writes and reads.
CREATE TABLE MANDATS (ID COUNTER PRIMARY KEY, MANDAT_DEMATERIALISE MEMO, NOM_FICHIER TEXT(255));
