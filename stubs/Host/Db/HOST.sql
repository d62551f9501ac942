-- Stand-in for the host program's own tables that the module reads, with only the columns its
-- code uses (the host's real database cannot be had here).

-- Companies.
CREATE TABLE IF NOT EXISTS tabanaz (
  codditt TEXT NOT NULL PRIMARY KEY,
  tb_azrags1 TEXT NOT NULL DEFAULT '',
  tb_azrags2 TEXT NOT NULL DEFAULT '',
  tb_azcodf TEXT NOT NULL DEFAULT '',
  tb_azpiva TEXT NOT NULL DEFAULT '',
  tb_azpersfg TEXT NOT NULL DEFAULT 'G',
  tb_azcognome TEXT NOT NULL DEFAULT '',
  tb_aznome TEXT NOT NULL DEFAULT '',
  tb_sesso TEXT NOT NULL DEFAULT '',
  tb_datnasc TEXT NOT NULL DEFAULT '',
  tb_locnasc TEXT NOT NULL DEFAULT '',
  tb_pronasc TEXT NOT NULL DEFAULT '',
  tb_azindir TEXT NOT NULL DEFAULT '',
  tb_azcap TEXT NOT NULL DEFAULT '',
  tb_azcitta TEXT NOT NULL DEFAULT '',
  tb_azprov TEXT NOT NULL DEFAULT '',
  tb_azcodcomu TEXT NOT NULL DEFAULT '',
  tb_aztel TEXT NOT NULL DEFAULT '',
  tb_azemail TEXT NOT NULL DEFAULT '',
  tb_azcodatt TEXT NOT NULL DEFAULT ''
);

-- Customers and suppliers (an_tipo 'F' supplier; an_persfg, like tb_azpersfg, 'F' natural person, 'G' company).
CREATE TABLE IF NOT EXISTS anagra (
  codditt TEXT NOT NULL,
  an_conto INTEGER NOT NULL,
  an_tipo TEXT NOT NULL DEFAULT 'F',
  an_descr1 TEXT NOT NULL DEFAULT '',
  an_descr2 TEXT NOT NULL DEFAULT '',
  an_persfg TEXT NOT NULL DEFAULT 'G',
  an_cognome TEXT NOT NULL DEFAULT '',
  an_nome TEXT NOT NULL DEFAULT '',
  an_codfis TEXT NOT NULL DEFAULT '',
  an_pariva TEXT NOT NULL DEFAULT '',
  an_sesso TEXT NOT NULL DEFAULT '',
  an_datnasc DATETIME,
  an_citnasc TEXT NOT NULL DEFAULT '',
  an_pronasc TEXT NOT NULL DEFAULT '',
  an_indir TEXT NOT NULL DEFAULT '',
  an_cap TEXT NOT NULL DEFAULT '',
  an_citta TEXT NOT NULL DEFAULT '',
  an_prov TEXT NOT NULL DEFAULT '',
  an_codcomu TEXT NOT NULL DEFAULT '',
  an_stato INTEGER NOT NULL DEFAULT 0,
  an_codfisest TEXT NOT NULL DEFAULT '',
  an_contatt TEXT NOT NULL DEFAULT '',
  an_email TEXT NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, an_conto)
);

-- Payees subject to withholding: pe_7tipo 1 professional, 2 agent.
CREATE TABLE IF NOT EXISTS d7percip (
  codditt TEXT NOT NULL,
  pe_conto INTEGER NOT NULL,
  pe_7tipo INTEGER NOT NULL DEFAULT 1,
  pe_causale TEXT NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, pe_conto)
);

-- Recurring withholding causali, each with its 770 causale (tb_caus770).
CREATE TABLE IF NOT EXISTS tabcrit (
  codditt TEXT NOT NULL,
  tb_codcrit INTEGER NOT NULL,
  tb_descrit TEXT NOT NULL DEFAULT '',
  tb_caus770 TEXT NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, tb_codcrit)
);

-- Payments of withholdings: the document (rt_*) and its payment instalment (rtp_*).
-- rtp_tipomov 'N' marks movements that do not go into the certification.
CREATE TABLE IF NOT EXISTS pagcomp (
  codditt TEXT NOT NULL,
  rtp_progr INTEGER NOT NULL,
  rtp_numrata INTEGER NOT NULL DEFAULT 1,
  rt_conto INTEGER NOT NULL,
  rt_codcrit INTEGER NOT NULL DEFAULT 0,
  rt_numdoc INTEGER NOT NULL DEFAULT 0,
  rt_alfdoc TEXT NOT NULL DEFAULT '',
  rt_datdoc DATETIME,
  rtp_tipomov TEXT NOT NULL DEFAULT '',
  rtp_datpag DATETIME,
  rtp_imppag DECIMAL(18,2) NOT NULL DEFAULT 0,
  rtp_7annoc INTEGER NOT NULL DEFAULT 0,
  rtp_lordocorr DECIMAL(18,2) NOT NULL DEFAULT 0,
  rtp_compens DECIMAL(18,2) NOT NULL DEFAULT 0,
  rtp_nonsogg DECIMAL(18,2) NOT NULL DEFAULT 0,
  rtp_7noncon DECIMAL(18,2) NOT NULL DEFAULT 0,
  rtp_7quopro DECIMAL(18,2) NOT NULL DEFAULT 0,
  rtp_impritenut DECIMAL(18,2) NOT NULL DEFAULT 0,
  rtp_prritendit DECIMAL(18,2) NOT NULL DEFAULT 0,
  rtp_prritenper DECIMAL(18,2) NOT NULL DEFAULT 0,
  rtp_7ritsos DECIMAL(18,2) NOT NULL DEFAULT 0,
  rtp_7regtra DECIMAL(18,2) NOT NULL DEFAULT 0,
  rtp_7regsos DECIMAL(18,2) NOT NULL DEFAULT 0,
  rtp_7impopr DECIMAL(18,2) NOT NULL DEFAULT 0,
  rtp_7ritpre DECIMAL(18,2) NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, rtp_progr, rtp_numrata)
);
