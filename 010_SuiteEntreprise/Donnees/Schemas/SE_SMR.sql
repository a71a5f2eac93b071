-- SE_SMR.accdb: SEPAmail RUBIS.
-- Plain Access CREATE TABLE statements, each ended by ";"; a fresh install makes its blank base
-- from them (BaseDeDonnees.TestPresenceBaseDeDonnees). Each part adds the tables it uses.
CREATE TABLE SMR_MISSIVE_RECUE (ID COUNTER PRIMARY KEY, NOM_FICHIER TEXT(255), MSV_TYP TEXT(50), MSG_TYP TEXT(50), SND_IBAN TEXT(34), SND_BIC TEXT(11), SND_DATE DATETIME, DATE_INTEGRATION DATETIME, ETAT TEXT(20), CONTENU MEMO);
