-- SE_CUSTOM.accdb: the texts typed ahead in the search fields (programs' folder).
-- Plain Access CREATE TABLE statements, each ended by ";"; a fresh install makes its blank base
-- from them (BaseDeDonnees.TestPresenceBaseDeDonnees). Each part adds the tables it uses.
CREATE TABLE SAISIE_SEMI_AUTO (ID COUNTER PRIMARY KEY, NOM_COMPOSANT TEXT(255), TEXTE_SAISI TEXT(255), DATE_DERNIERE_SAISIE DATETIME, NB_SAISIE LONG);
CREATE TABLE GENERATION_REF_MANDAT (EXPRESSION TEXT(255));
