-- SE_CONNEXION.accdb: the locks of the workstations sharing the data folder (CONNEXION, see
-- BaseDeDonnees.Verrous) and the workstations alive (ALIVE).
-- Plain Access CREATE TABLE statements, each ended by ";"; a fresh install makes its blank base
-- from them (BaseDeDonnees.TestPresenceBaseDeDonnees). Each part adds the tables it uses.
CREATE TABLE CONNEXION (IdConnexion COUNTER PRIMARY KEY, idUtilisateur TEXT(20), idModule TEXT(10), idSociete LONG, AccesSociete LONG, idElement LONG, TypeElement LONG, EtatVerrou LONG, idUtilModif TEXT(20), Heure DATETIME);
CREATE TABLE ALIVE (ID_UTILISATEUR TEXT(20), PROFIL_SE TEXT(50), HEURE_POINTAGE DATETIME DEFAULT Now());
CREATE TABLE TRAITEMENT_EN_COURS (TRAITEMENT TEXT(20), ETAT TEXT(20), ID_UTILISATEUR TEXT(20), HEURE DATETIME);
