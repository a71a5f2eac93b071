-- SE_PaysDevise.accdb: the countries and currencies.
-- Plain Access CREATE TABLE statements, each ended by ";"; a fresh install makes its blank base
-- from them (BaseDeDonnees.TestPresenceBaseDeDonnees). Each part adds the tables it uses.
-- 005 (PackageMAJv2): the currencies and countries that the update package corrects and adds.
CREATE TABLE DEVISE (ID_DEVISE COUNTER PRIMARY KEY, DEV_INTITULE_DEVISE TEXT(50), DEV_ISO_DEVISE TEXT(3), DEV_BDF_DEVISE TEXT(3), DEV_DECIMALE LONG, DEV_TAUX DOUBLE, DEV_DATE_MAJ DATETIME);
CREATE TABLE PAYS (ID_PAYS COUNTER PRIMARY KEY, DEV_INTITULE_PAYS TEXT(50), DEV_ISO_PAYS TEXT(2), DEV_BDF_PAYS TEXT(3), ID_DEVISE LONG);
