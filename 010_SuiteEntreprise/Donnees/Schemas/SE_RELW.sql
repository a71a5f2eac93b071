-- SE_RELW.accdb: the bank statements, their entries and the treasury.
-- Plain Access CREATE TABLE statements, each ended by ";"; a fresh install makes its blank base
-- from them (BaseDeDonnees.TestPresenceBaseDeDonnees). Each part adds the tables it uses.
CREATE TABLE ECRITURE (ECR_NUM COUNTER PRIMARY KEY, DOS_CODE LONG, REL_NUM LONG, ECR_DATEOPE DATETIME, ECR_DATEVAL DATETIME, ECR_CODEOPE TEXT(4), ECR_LIBELLE TEXT(255), ECR_MONTANT CURRENCY, ECR_MONTANT_TRANSMIS CURRENCY, ECR_PREV YESNO DEFAULT False, ECR_05 YESNO DEFAULT False, ECR_COMMENTAIRE YESNO DEFAULT False);
