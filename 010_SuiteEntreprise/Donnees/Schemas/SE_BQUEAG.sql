-- SE_BQUEAG.accdb: the banks and branches (programs' folder).
-- Plain Access CREATE TABLE statements, each ended by ";"; a fresh install makes its blank base
-- from them (BaseDeDonnees.TestPresenceBaseDeDonnees). Each part adds the tables it uses.
CREATE TABLE BANQUE (CODE_BANQUE TEXT(255), NOM_BANQUE TEXT(70), BIC TEXT(255));
CREATE TABLE AGENCE (CODE_BANQUE TEXT(255), CODE_AGENCE TEXT(255), LIBELLE2_AGENCE TEXT(70));
