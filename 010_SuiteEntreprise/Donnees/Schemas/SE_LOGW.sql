-- SE_LOGW.accdb: the journal of the actions (LOG, written by GestionLog.InsertLog) and the
-- attachments of the files.
-- Plain Access CREATE TABLE statements, each ended by ";"; a fresh install makes its blank base
-- from them (BaseDeDonnees.TestPresenceBaseDeDonnees). Each part adds the tables it uses.
CREATE TABLE LOG (ID_ACTION COUNTER PRIMARY KEY, CODE_ACTION LONG, MODULE_ACTION TEXT(50), TYPE_ELEMENT LONG, FICHIER_ACTION MEMO, LIBELLE_ACTION MEMO, SUCCES YESNO, PRIORITAIRE YESNO, HASH_FICHIER TEXT(255), PROFIL TEXT(50), NOM_MACHINE TEXT(50), ID_UTILISATEUR TEXT(20), DATE_ACTION DATETIME);
CREATE TABLE PIECE_JOINTE (HASH_FICHIER TEXT(255), PATH_FICHIER MEMO, NOM_PIECE TEXT(255), DATA_PIECE MEMO, TEXTE_PIECE MEMO, HASH_RAPIDE_PJ TEXT(255));
CREATE TABLE Contenu_Fichier (HASH TEXT(255), HASH_RAPIDE TEXT(255), HASH_EBICS TEXT(255), REFERENCE TEXT(255), EMETTEUR TEXT(255), DATE_ANALYSE DATETIME, Contenu_Fichier MEMO);
-- 005 (PackageMAJv2): the version of the base, which the update package compares with its own.
CREATE TABLE VERSION (NUM_VERSION LONG);
