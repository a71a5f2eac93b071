-- SE_LOGW.accdb in version 0 (the package carries version 1).
INSERT INTO VERSION (NUM_VERSION) VALUES (0);
