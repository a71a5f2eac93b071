-- SE_BQUEINT.accdb: the international banks (programs' folder).
-- Plain Access CREATE TABLE statements, each ended by ";"; a fresh install makes its blank base
-- from them (BaseDeDonnees.TestPresenceBaseDeDonnees). Each part adds the tables it uses.
CREATE TABLE BANQUE (BQE_BIC TEXT(255), BQE_CODEPAYS TEXT(255), BQE_NOM TEXT(70), BQE_AD1 TEXT(255), BQE_AD2 TEXT(255), BQE_AD3 TEXT(255));
