-- SE_BICSEPA.accdb: the BICs reachable in SEPA (programs' folder).
-- Plain Access CREATE TABLE statements, each ended by ";"; a fresh install makes its blank base
-- from them (BaseDeDonnees.TestPresenceBaseDeDonnees). Each part adds the tables it uses.
CREATE TABLE LISTE_BIC_SEPA (CODE_BIC TEXT(255), SCHEME TEXT(255), DATE_VALIDITE DATETIME);
