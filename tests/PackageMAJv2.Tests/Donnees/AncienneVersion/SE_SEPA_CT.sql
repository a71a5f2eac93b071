-- SE_SEPA_CT.accdb of the previous version: a beneficiary still at the obsolete bank code 11907.
INSERT INTO DOMICILIATION_BENEFICIAIRE (DOB_IBAN, ID_BENEF) VALUES ('FR7611907000010000000000150', 1);
