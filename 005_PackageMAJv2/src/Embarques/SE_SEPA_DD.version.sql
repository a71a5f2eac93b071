-- The version of the base that PaquetMAJ.exe carries (Main.vb: VERSION_SDD).
INSERT INTO VERSION (NUM_VERSION) VALUES (2);
