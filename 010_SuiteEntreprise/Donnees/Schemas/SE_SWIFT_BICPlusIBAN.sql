-- SE_SWIFT_BICPlusIBAN.accdb: the SWIFT BIC and IBAN directory (programs' folder).
-- Plain Access CREATE TABLE statements, each ended by ";"; a fresh install makes its blank base
-- from them (BaseDeDonnees.TestPresenceBaseDeDonnees). Each part adds the tables it uses.
CREATE TABLE BANQUE (ID COUNTER PRIMARY KEY, IbanCountryCode TEXT(255), UniqueIbanNationalId TEXT(255), IbanBicCode TEXT(255), UniqueBicCode TEXT(255), ParentBankCode TEXT(255), InstitutionName TEXT(255));
CREATE TABLE TAILLE_CODE_BANQUE (CODE_PAYS TEXT(2), TAILLE LONG, BankIdentifierPosition LONG);
CREATE TABLE DATE_REFERENTIEL (DATE_REFERENTIEL TEXT(255));
