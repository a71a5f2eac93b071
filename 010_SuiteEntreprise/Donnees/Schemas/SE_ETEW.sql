-- SE_ETEW.accdb: the teletransmission and the signing book.
-- Plain Access CREATE TABLE statements, each ended by ";"; a fresh install makes its blank base
-- from them (BaseDeDonnees.TestPresenceBaseDeDonnees). Each part adds the tables it uses.
CREATE TABLE PROFILS (ID_PROFIL LONG, NOM_PROFIL_SE TEXT(255), CONFIG_CERT_AUTH TEXT(255), CONFIG_CERT_ENCR TEXT(255), CONFIG_CERT_SIGN TEXT(255));
