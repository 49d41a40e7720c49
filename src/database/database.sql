CREATE TABLE T_setting (
  key INTEGER PRIMARY KEY,
  registrar TEXT NOT NULL DEFAULT '',
  password TEXT NOT NULL DEFAULT '',
  eppurl TEXT NOT NULL DEFAULT '',
  ns1 TEXT NOT NULL DEFAULT '',
  ns2 TEXT NOT NULL DEFAULT '',
  ns3 TEXT NOT NULL DEFAULT '',
  ns4 TEXT NOT NULL DEFAULT '',
  ns5 TEXT NOT NULL DEFAULT '',
  ns6 TEXT NOT NULL DEFAULT '',
  autologin YESNO NOT NULL DEFAULT 0,
  chkmsg YESNO NOT NULL DEFAULT 0,
  lingua TEXT NOT NULL DEFAULT '',
  inoltra YESNO NOT NULL DEFAULT 0,
  not_mittente TEXT NOT NULL DEFAULT '',
  not_destinatario TEXT NOT NULL DEFAULT '',
  not_smtp TEXT NOT NULL DEFAULT '',
  autenticazione YESNO NOT NULL DEFAULT 0,
  not_user TEXT NOT NULL DEFAULT '',
  not_password TEXT NOT NULL DEFAULT '',
  not_porta TEXT NOT NULL DEFAULT '',
  utilizzaSSL INTEGER NOT NULL DEFAULT 0,
  attivo INTEGER NOT NULL DEFAULT 4,
  dataabbonamento DATETIME,
  dataverifica DATETIME,
  tentativi INTEGER NOT NULL DEFAULT 0,
  codice TEXT NOT NULL DEFAULT ''
);
INSERT INTO T_setting (key, registrar, password, lingua, not_password, dataabbonamento, dataverifica, codice)
VALUES (1, 'NOME-REG', 'Hrg6Mk43UJs=', 'IT', 'Hrg6Mk43UJs=', '1970-01-01', '1970-01-01', 'dhWAsMRC8U8Kddba4JfcWBYw5pb1mwcXJfq6ebc4YNULYG80MSbvM1rO4PClVbEnIZwHY27V5T8=');
CREATE TABLE T_messaggi (
  keyMessaggio INTEGER PRIMARY KEY AUTOINCREMENT,
  id TEXT,
  msg TEXT,
  data DATETIME,
  xml TEXT,
  rif TEXT
);
