-- SE_BPEURO.accdb: the parameters of the suite (programs' folder).
-- Plain Access CREATE TABLE statements, each ended by ";"; a fresh install makes its blank base
-- from them (BaseDeDonnees.TestPresenceBaseDeDonnees). Each part adds the tables it uses.
CREATE TABLE MOTIF_REJET (ECR_MOTIF_REJET TEXT(10), ECR_EQUIVALENCE_CFONB TEXT(10), LIBELLE TEXT(255));
CREATE TABLE CODE_PAYS (FOR_CODE TEXT(2), FOR_LIBELLE TEXT(70));
CREATE TABLE REFBIP (BIC TEXT(11));
