-- ConfigSettings\Config.mdb: settings keys read by SubMain.GetConSet/SetConSet, backup passwords.
-- make-data.sh sets keys 1, 6, 10, 11 and 13 to the run folder.
CREATE TABLE MSysDbPassword(PWD TEXT);
INSERT INTO MSysDbPassword VALUES('vjconfig');
CREATE TABLE CONFIG_SETTINGS(KeyID INTEGER PRIMARY KEY, KeyValue TEXT COLLATE NOCASE);
CREATE TABLE BACKUP_PASSWORDS(DBFileName TEXT COLLATE NOCASE, DBPassword TEXT COLLATE NOCASE);
INSERT INTO CONFIG_SETTINGS VALUES(1,''),(2,'vjdata'),(3,'vjdata'),(6,''),(7,'True'),(8,'True'),(10,''),(11,''),(13,''),(14,'True');
