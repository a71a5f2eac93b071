-- SE_PJ_SMR.accdb: the attachments of SEPAmail RUBIS.
-- Plain Access CREATE TABLE statements, each ended by ";"; a fresh install makes its blank base
-- from them (BaseDeDonnees.TestPresenceBaseDeDonnees). Each part adds the tables it uses.
CREATE TABLE SMR (ID COUNTER PRIMARY KEY, PIECE_JOINTE MEMO, NOM_FICHIER TEXT(255), DATE_AJOUT DATETIME, HASH_RAPIDE TEXT(255));
