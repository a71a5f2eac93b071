-- The version of the base that PaquetMAJ.exe carries (Main.vb: VERSION_LOG).
INSERT INTO VERSION (NUM_VERSION) VALUES (1);
